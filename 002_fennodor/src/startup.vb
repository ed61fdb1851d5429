' Holds the program's shared state as public module fields and provides the entry point main,
' which runs on an STA thread. main first creates the shared ArrayLists, the connection checker,
' the options object and the timer. It then takes a value from ptLicenseManager, hands it to
' var_ini, and runs the language, style and folder set-up calls in a fixed order. The result of
' file_check decides whether start-up goes on; after that, two empty-value checks can end it with
' a localized message, and the skin border result decides whether the settings window opens
' directly or catalog data is read first. Every path that does not reach cWinSettings calls
' Application.Exit.
Option Strict Off
Option Explicit On 
Imports Microsoft.VisualBasic.Compatibility
Module startup

#Region "Variablen_Para_Set"

    ' Main Ressourcen
    ' "XP" ComctlLib.PanelAut true = "WinXp" false = "Win2k"
    Public cXpActivation As Integer = 2

    ' -X
    Public cXpColorStyle_No As Integer
    ' XP Std Style
    Public cActAdv As Boolean = True
    ''' <summary>
    ''' Because Option Strict is Off, the string literals on these four lines are converted to
    ''' Integer when the module initializes, so "301" becomes 301. A non-numeric literal would throw
    ''' at that point rather than fail to compile.
    ''' </summary>
    Public cXpColorStyle_Top As Integer = "301"
    Public cXpColorStyle_Bottom As Integer = "202"
    Public cXpColorStyle_Left As Integer = "603"
    Public cXpColorStyle_Right As Integer = "404"
    Public cXPColorStyleName As String

    ''' <summary>
    ''' These four fields have no As clause, so they are Object and hold boxed ptxp1102.ThemeStyle
    ''' values. Enum.Parse matches the name case-sensitively and throws ArgumentException for a name
    ''' that is not a member, which would stop the module from initializing.
    ''' </summary>
    Public style_1 = [Enum].Parse(GetType(ptxp1102.ThemeStyle), "NormalColor")
    Public style_2 = [Enum].Parse(GetType(ptxp1102.ThemeStyle), "HomeStead")
    Public style_3 = [Enum].Parse(GetType(ptxp1102.ThemeStyle), "Metallic")
    Public style_4 = [Enum].Parse(GetType(ptxp1102.ThemeStyle), "Unthemed")
    ''' <summary>
    ''' ptcResource stays Nothing until main assigns it as its first step.
    ''' </summary>
    Public ptcResource As System.Reflection.Assembly
    Public cXPFind As Boolean = False

    ' Internionalsing
    Public CDe As String = "de-DE"
    Public CUs As String = "en-US"
    Public CFr As String = "fr-FR"
    Public CEs As String = "es-ES"

    ' Getfiles Nr
    Public cWin_Goog_Open As Boolean = False
    Public cPx As Integer = 218
    Public cPy As Integer = 746
    Public cPj As Integer = 639
    Public cPv As Integer = 274
    Public cPk As String = "-"
    Public cFm As String = ""
    Public cFn As Integer = 0
    Public cFo As String = "p"
    Public cFp As Integer = 1

    ' Demo Mode
    Public cIsTrueCollection As String = "214774556357"
    ''' <summary>
    ''' Holds the Long returned by ptLicenseManager in main; var_ini receives the same value.
    ''' </summary>
    Public isDemoPrg As Long


    ' XP Onlinehilfe
    Public cAktTodoFile As String
    Public cNewVisualStyle As String

    ''' <summary>
    ''' Aktuel_Style has no As clause, so it is an Object and is used late-bound under Option Strict
    ''' Off.
    ''' </summary>
    Public Aktuel_Style
    Public cSkinStyle As Boolean
    Public cSkinColorBack As Boolean = False
    Public vStyleColor As String
    Public cSkinSettingsColor As Integer

    Public cWinPosX As String = ""
    Public cWinPosY As String = ""
    Public cWinTopPos As String = "0"
    Public cWinPanelPosX As Boolean
    Public cWinPanelPosLeft As Integer = 4
    Public cWinPanelPostBottom As Integer = 5
    Public cWinPanelTopPos As Integer
    Public cWinBorderPosLeft As Integer = 0
    Public cProAnzWin As Integer
    Public cSkinFrame As Boolean
    Public cWinOpenPrint As String = "15"
    Public cWinPBoxPos As Boolean = False
    Public cButtonColourBorder As String
    Public cPrWin_1 As String = "Project"
    Public cPrWin_2 As String = "quickhelp"
    Public cPrWin_3 As String = "QuickHelp-English"

    ' Suchergebnis oberes Winfenster GetTyp =
    Public cSearchGetType As String
    Public cXpScreen_Cat As String
    Public cXpScreen_Vz As String

    Public cMyTodoDir As String = ""
    Public cMyTodoPath As String = ""
    Public cMyTodoFile As String = ""

    ' Internionalsing
    Public Select_Language As String
    Public cTodoCategory As String = ""

#End Region

    ' Catalog Export
    Public User_Export As Integer

    Public KeywFilter As Boolean
    ''' <summary>
    ''' These lists have no initializer and stay Nothing until main creates them, so any access
    ''' before main runs raises a NullReferenceException.
    ''' </summary>
    Public KeywArray_ein As ArrayList
    Public KeywArray_aus As ArrayList

    Public DomFilter As Boolean
    Public DomArray_aus As ArrayList

    Public cTodoFileIni As String = ""

    Public Indexed_Url_list As ArrayList
    Public FrontPage_List As ArrayList

    Public Spider_start_aktiv As Boolean
    Public vor_eintrag_url As String
    Public _akt_rec_doto As Integer

    Public beArb_Todo As Boolean
    Public azBytesRead As Int32
    Public action_timout As Integer
    Public prgStop As Boolean
    Public iCheck As Boolean
    ' noch nicht verwendet 
    Public maxFileKb As Integer

    Public ok_fl As Boolean

    ' Konfigurationsdatei
    Public Datai_Option_Ini As String

    ' BrowProject_Ini
    Public datei_todo As String

    ' SpiderFrontPARAFenster_Ini
    Public datei_todo_sich As String
    Public indexed_html As String

    ' WebChangeFrame_Ini
    Public datei_help As String

    ' Viewfenster
    Public datei_indexedview As String
    Public datei_update As String
    Public datei_email_ini As String
    Public datei_email_dat As String
    ''' <summary>
    ''' Array fields declared with empty parentheses are Nothing until an array is assigned to them.
    ''' </summary>
    Public cEmailFilter() As String
    Public cEmailTrenn As String
    Public datei_email_ctr As String
    Public datei_email_xp As String


    ' Filterwerte Keyword 
    Public v_fikeyword() As String
    Public v_fidomain() As String
    Public v_in_ As String
    Public v_b_a As String
    Public v_b_b As String
    Public v_b_c As String
    Public v_b_d As String
    ' Anzahl der Version
    Public v_b_Version As String

    ' Statistikzähler
    Public visitz As Int32
    ''' <summary>
    ''' These Int32 counters start at zero and are not reset anywhere in main.
    ''' </summary>
    Public indexz As Int32
    Public failedz As Int32
    Public toz As Int32
    Public totalz As Int32
    Public siz As Int32
    Public erz As Int32
    Public caz As Int32

    ' Zwischenergebnis_Speicher SideIndexed
    Public v_simerker As String
    Public v_sino As String
    Public v_siurl As String

    ' Zwischenergebnis_Speicher Catlog
    Public v_camerker As String
    Public v_cano As String
    Public v_catno As String
    Public v_caurl As String
    Public v_catitel As String
    Public v_cakdes As String
    Public v_cades As String
    Public v_cakeyw As String
    Public v_caname As String
    Public v_caemail As String
    Public v_cadate As String
    Public v_caverb As String
    Public v_castr As String
    Public v_carevisit As String
    Public v_caeinturl As String
    Public v_caframe As String
    Public v_cajava As String
    Public v_cagen As String
    Public v_casidebew As String
    Public v_casidegr As String
    Public v_caflash As String
    Public v_caphp As String
    Public v_caasp As String

    Public datei_option As String = ""
    Public datei_cata_sich As String = ""
    Public datei_indexed As String = ""
    Public datei_index_control As String = ""
    Public datei_indexed_sich As String = ""
    Public datei_sidecat As String = ""
    Public datei_sidecat_sich As String = ""
    Public datei_catalog As String = ""
    Public datei_session As String = ""
    Public datei_error As String = ""

    Public v_GBTjahr As String = ""
    Public v_CBoxjahr As String = ""
    Public v_GBTpfad As String = ""
    Public v_IndEx As String = ""
    Public v_DomEx As String = ""
    Public v_cBoxquery As String = ""
    Public v_CBoxfpage As String = ""
    Public v_CBoxcgi As String = ""
    Public v_CBoxurl As String = ""
    Public v_CBoxrobot As String = ""
    Public v_GBTxconec As String = ""
    Public v_GBTxwarte As String = ""
    Public v_GBTxagent As String = ""
    Public v_GBcBupdate As String = ""
    Public v_GBTxvz As String = ""
    Public v_GBTxsmax As String = ""
    Public v_GBTxmsize As String = ""
    Public v_GTxtitel As String = ""
    Public v_GTxdes As String = ""
    Public v_GTxdate As String = ""
    Public v_GTxkeyw As String = ""
    Public v_GTxkeyanz As String = ""
    Public v_GTxeinturl As String = ""

    ' ArrayFelder für Todo_Datei
    Public v_curl As String = ""
    Public v_cverb As String = ""
    Public v_ctitel As String = ""
    Public v_ctimax As String = ""
    Public v_cdeslit As String = ""
    Public v_cdeslitmax As String = ""
    Public v_cdes As String = ""
    Public v_cdesmax As String = ""
    Public v_ckeyw As String = ""
    Public v_ckeywmax As String = ""
    Public v_ccatkz As String = ""
    Public v_cxdate As String = ""
    Public v_cname As String = ""
    Public v_cemail As String = ""
    Public v_cwtime As String = ""
    Public v_ceinturl As String = ""

    Public v_b_v As String = "-"

    ' Zwischenspeicher für Neueneintrag für Todo
    Public v_ToMerker As String = ""
    Public v_tonr As String = ""
    Public v_tourl As String = ""
    Public v_hcode As String = ""

    Public v_semerker As String = ""
    Public v_selog As String = ""

    Public v_ermerker As String = ""
    Public v_erurl As String = ""

    ' Neusart Übergabe an Todo
    Public todogo As ArrayList = New ArrayList()

    Public aktuellurl As String = ""

    ' Statischer Parameter
    ' Fensterordner
    Public instpfad As String = ""
    Public datpfad As String = ""

    ' Programmstart
    Public action_url As String = ""
    Public timestart As String = ""
    Public outputfile As String = ""
    Public outputstring As String = ""

    ' Timer Searchbar
    Public _frmmain As frmmain
    ''' <summary>
    ''' CheckConn, _OptiondatSys and aTimer are each created once in main and shared through these
    ''' fields.
    ''' </summary>
    Public _OptiondatSys As optiondataction

    Public CheckConn As CheckInternetConnection
    Public aTimer As System.Timers.Timer
    Public bCancel As Boolean

    ' Show Skin 
    Public cSkinSetting As Boolean = False
    Public cSkinWindows As String = "Settings"
    Public cSkinView As String = "redmond"
    Public cSkinButton As String = "Isreg"
    Public cGetSearchString As String = "TRIAL"
    Public cWinLineBorderTo As String = "Kontrolle"
    Public cVisuaStyle As String = ""

    ''' <summary>
    ''' main first sets this to False, then to the result of file_check, which decides whether
    ''' start-up continues.
    ''' </summary>
    Public key_neustart As Boolean

    ' Order Porgrammer
    Public cNewCatCategory As String = ""
    Public isChangeCategory As Boolean = False

    ' Windows Hintergund Settings
    Public SkinColorFore As String = "20"
    Public SkinColorFont As String = "5"
    Public SkinColorBack As String = "100"
    Public SkinColorLeft As String = "1"
    Public SkinColorTop As String = "0"
    Public GoSkinColor As String = "noname"

    ' Daten Eingabe Eingabefenster
    Public v_cEngUrl As String
    Public v_cEngVbZ As String
    Public v_cEngTi As String
    Public v_cEngTiMax As String
    Public v_cEngDesc As String
    Public v_cEngDescMax As String
    Public v_cEngKeyw As String
    Public v_cEngKeywMax As String
    Public v_cEngCate As String
    Public v_cEngAddUrl As String
    Public v_cEngEmail As String
    Public v_cEngPass As String
    Public v_cEngAgb As String

    ' allgemeine Daten 
    Public v_cGoosTitle As String
    Public v_cGoosTitle_Maxc As String
    Public v_cGoosUrl As String
    Public v_cGoosCat As String
    Public v_cGoosDesc As String
    Public v_cGoosDesc_Maxc As String
    Public v_cGoosCName As String
    Public v_cGoosCMail As String
    Public v_cGoosAdd As String
    Public v_cGoosA_UBG_Url As String
    Public v_cGoosVbz As String
    Public v_cGoosWaitTime As String

    <STAThread()> _
    Sub main()
        ' This is set before any of the set-up calls below run, to the assembly that defines
        ' frmmain.
        ptcResource = GetType(frmmain).Assembly
        ' EnableVisualStyles has to run before any window or control is created, or the visual
        ' styles do not apply to them.
        Application.EnableVisualStyles()
        ' The filter flags are cleared and every list is created before the license and ini calls,
        ' so those calls find empty lists rather than Nothing.
        key_neustart = False
        KeywFilter = False
        DomFilter = False
        KeywArray_ein = New ArrayList()
        KeywArray_aus = New ArrayList()
        DomArray_aus = New ArrayList()
        Indexed_Url_list = New ArrayList()
        FrontPage_List = New ArrayList()
        CheckConn = New CheckInternetConnection
        _OptiondatSys = New optiondataction
        aTimer = New System.Timers.Timer
        ' The value returned for cIsTrueCollection is stored in isDemoPrg and passed straight to
        ' var_ini, so this call has to come before the rest of the initialization.
        isDemoPrg = ptLicenseManager(cIsTrueCollection)

        ' The calls run in this order: var_ini, Language_Ini, cXpSubStyleIni, cMyTodoVzIni and
        ' then file_check. The ResString lookups below use Select_Language, so whatever assigns it
        ' must already have run by then.
        var_ini(isDemoPrg)
        Language_Ini()
        cXpSubStyleIni()

        ' Setzen des Programmordners
        cMyTodoVzIni()

        ' Setzen der Programmdateien Namen
        key_neustart = file_check()
        ' When file_check returns False, all window set-up is skipped and the program ends at the
        ' outer Else.
        If key_neustart Then
            ' An empty cBorderColorFg ends start-up. A message built from resource keys 10002 and
            ' 10007 in Select_Language is shown, Application.Exit is called, and Return leaves
            ' main so that none of the later set-up runs.
            If cBorderColorFg = "" Then
                XpMsgInfo(ResString("10002", Select_Language), ResString("10007", Select_Language))
                Application.Exit()
                Return
            End If
            ' Trim makes a value of only spaces count as empty, so "  " fails here just as ""
            ' does. Keys 10002 and 10008 supply this message.
            If Trim(cVisuaStyle) = "" Then
                XpMsgInfo(ResString("10002", Select_Language), ResString("10008", Select_Language))
                Application.Exit()
                Return
            End If
            ' Border Skin
            cSkinSettingsColor = cGetSkinsettings()
            Application.DoEvents()
            ' A True result from cSkinBorderLine clears cWinPanelPosX and opens the settings
            ' window at once. A False result reads catalog data and runs cWinToBorder first.
            If cSkinBorderLine() Then
                ' left=140, Top=185, Width=998, Height=625
                cWinPanelPosX = False
                cWinSettings()
            Else
                ' Read_CatDat is only called in this branch; the True branch above never reaches
                ' it.
                Read_CatDat()
                cWinToBorder()
                Application.DoEvents()
                ' Windows Settings XP Galery Skin
                If cSkinColorBack Then
                    ' cSkinColorBack starts as False in this module, so this branch reaches
                    ' cWinSettings only if one of the calls above has set it to True; otherwise
                    ' Application.Exit is called.
                    cWinSettings()
                Else
                    Application.Exit()
                End If
            End If
        Else
            ' This runs when file_check returned False.
            Application.Exit()
        End If
    End Sub
End Module
