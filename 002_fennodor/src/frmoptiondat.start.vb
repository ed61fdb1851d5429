''' <summary>
''' The start of the program: texts, language, folders and file names, the licence and the trial.
''' </summary>
Partial Public Module frmoptiondat

    Private ReadOnly ResDe As New Resources.ResourceManager("fennodor.deres", GetType(frmoptiondat).Assembly)
    Private ReadOnly ResUs As New Resources.ResourceManager("fennodor.usres", GetType(frmoptiondat).Assembly)

    ''' <summary>
    ''' The text of key rIndex: German for de-DE, English for any other language. "Error" when the
    ''' key has no text (missing or blank) or the texts cannot be read.
    ''' </summary>
    Public Function ResString(ByVal rIndex As String, ByVal LgManuel As String) As String
        Try
            Dim t As String
            If LgManuel = CDe Then
                t = ResDe.GetString(rIndex)
            Else
                t = ResUs.GetString(rIndex)
            End If
            If Trim(t) <> "" Then Return t
        Catch ex As Exception
        End Try
        Return "Error"
    End Function

    Public Sub XpMsgInfo(ByVal caption As String, ByVal text As String)
        MessageBox.Show(text, caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>The code hides some of its strings as ciphertexts passed through here: this decodes nothing and hands the text back as it is.</summary>
    Public Function cStrGo(ByVal s As String) As String
        Return s
    End Function

    ''' <summary>German on a German (de-DE) system, English on any other.</summary>
    Public Sub Language_Ini()
        If Trim(Threading.Thread.CurrentThread.CurrentCulture.Name) = CDe Then
            Select_Language = CDe
        Else
            Select_Language = CUs
        End If
    End Sub

    ''' <summary>
    ''' The licence found for the product collection cCollection; 0 = none (demo). The program
    ''' holds no key scheme and nothing in it stores a licence, so none is found.
    ''' </summary>
    Public Function ptLicenseManager(ByVal cCollection As String) As Long
        Return 0
    End Function

    ''' <summary>
    ''' Sets up the licence state before the start checks it: whatever ptLicenseManager found, the
    ''' program starts as the trial (buy menu, document limit) of the basic edition; only the
    ''' licence check in main (cSkinBorderLine) lifts that.
    ''' </summary>
    Public Sub var_ini(ByVal demo As Long)
        cWinPanelPosX = True
        cXpColorStyle_No = cXpColorStyle_Top
    End Sub

    ''' <summary>
    ''' The XP colour scheme (a ThemeStyle name: NormalColor, HomeStead, Metallic) and its border
    ''' colour; Unthemed with the window frame colour where visual styles are off.
    ''' </summary>
    Public Sub cXpSubStyleIni()
        If VisualStyles.VisualStyleRenderer.IsSupported Then
            cVisuaStyle = VisualStyles.VisualStyleInformation.ColorScheme
            cBorderColorFg = ColorTranslator.ToHtml(VisualStyles.VisualStyleInformation.TextControlBorder)
        Else
            cVisuaStyle = "Unthemed"
            cBorderColorFg = ColorTranslator.ToHtml(SystemColors.WindowFrame)
        End If
    End Sub

    ''' <summary>The number of the colour scheme (ThemeStyle) of cVisuaStyle; Unthemed for any other name.</summary>
    Public Function cGetSkinsettings() As Integer
        Dim t As ptxp1102.ThemeStyle
        If [Enum].TryParse(cVisuaStyle, t) Then Return t
        Return ptxp1102.ThemeStyle.Unthemed
    End Function

    ''' <summary>
    ''' The program folder (the current directory: the program is started from its install folder),
    ''' and the folder of the user's own to-do lists with the file that lists them.
    ''' </summary>
    Public Sub cMyTodoVzIni()
        instpfad = CurDir()
        cMyTodoDir = instpfad & "\daten\mytodo"
        cMyTodoPath = cMyTodoDir & "\"
        cMyTodoFile = "mytodo.ini"
        cTodoFileIni = cMyTodoPath & cMyTodoFile
    End Sub

    ''' <summary>
    ''' Sets the names of the program's files. The data folder is the one a line "datpfad=folder"
    ''' of the configuration file names (the folder chosen in the options), else daten in the
    ''' program folder. The data and to-do folders are made where missing; where that fails the
    ''' reason is shown and the result is False.
    ''' </summary>
    Public Function file_check() As Boolean
        Datai_Option_Ini = instpfad & "\fennodor.ini"
        datpfad = instpfad & "\daten"
        Try
            Dim chosen As String = IniValue(Datai_Option_Ini, "datpfad")
            If chosen IsNot Nothing AndAlso IO.Directory.Exists(chosen) Then datpfad = chosen
            IO.Directory.CreateDirectory(datpfad)
            IO.Directory.CreateDirectory(cMyTodoDir)
        Catch ex As Exception
            XpMsgInfo(ResString("10002", Select_Language), ex.Message)
            Return False
        End Try
        ' A path with the system's separator, so that the help book finds its libraries beside it.
        datei_help = IO.Path.Combine(instpfad, "ebook.exe")
        datei_update = instpfad & "\upgrade\"
        datei_indexedview = instpfad & "\iexplore.exe"
        datei_option = datpfad & "\options.dat"
        datei_todo = datpfad & "\todo.dat"
        datei_todo_sich = datpfad & "\todo_sich.dat"
        datei_indexed = datpfad & "\indexed.dat"
        datei_indexed_sich = datpfad & "\indexed_sich.dat"
        indexed_html = datpfad & "\indexed.html"
        datei_index_control = datpfad & "\index_control.dat"
        datei_catalog = datpfad & "\catalog.dat"
        datei_cata_sich = datpfad & "\catalog_sich.dat"
        datei_sidecat = datpfad & "\sidecat.dat"
        datei_sidecat_sich = datpfad & "\sidecat_sich.dat"
        datei_session = datpfad & "\session.log"
        datei_error = datpfad & "\error.log"
        datei_email_ini = datpfad & "\email.ini"
        datei_email_dat = datpfad & "\email.dat"
        datei_email_ctr = datpfad & "\email_ctr.dat"
        datei_email_xp = datpfad & "\email_export.txt"
        Return True
    End Function

    ''' <summary>
    ''' The licence check: True only for a stored licence whose key passes the key check. No
    ''' licence is stored (see ptLicenseManager) and the program holds no key check, so this is
    ''' False and the start goes on to the trial.
    ''' </summary>
    Public Function cSkinBorderLine() As Boolean
        Return False
    End Function

    ''' <summary>Reads the catalogue data: caz counts its records (0 where there is no catalogue yet).</summary>
    Public Sub Read_CatDat()
        If IO.File.Exists(datei_catalog) Then
            caz = IO.File.ReadAllLines(datei_catalog).Length
        Else
            caz = 0
        End If
    End Sub

    ''' <summary>
    ''' The trial check. FixxStart finds the stored trial or registers a new one with the trial
    ''' server. The trial counts (cSkinColorBack) only when both dates are dates, the start is not
    ''' after today (a clock set back) and the end has not passed; cWinTopPos is then the days left.
    ''' Without a valid trial the order form is offered.
    ''' </summary>
    Public Sub cWinToBorder()
        cWinPanelPosX = True
        cSkinColorBack = False
        If FixxStart() AndAlso ptDateString(xpStartDate) <> "" AndAlso ptDateString(xpEndDate) <> "" _
            AndAlso ptDayDiff(xpStartDate, ptDateNow()) >= 0 AndAlso ptTrialRest(xpEndDate) >= 0 Then
            cWinTopPos = CStr(ptTrialRest(xpEndDate))
            cSkinColorBack = True
        Else
            FixxOrder()
        End If
    End Sub

    ''' <summary>Opens the main window and runs it until it closes.</summary>
    Public Sub cWinSettings()
        _frmmain = New frmmain
        Application.Run(_frmmain)
    End Sub

End Module
