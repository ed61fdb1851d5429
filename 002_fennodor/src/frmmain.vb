' Main window form: the constructor builds the controls through InitializeComponent, and the
' WithEvents fields hold the status bar, menus, task panels and list views that the event handlers
' bind to. Besides the controls, the form keeps a worker-thread reference and an integer counter.
' The registration menu item and its separator are shown or hidden together from a single Boolean,
' and clicking the item opens a registration dialog modally over this form.
#Region "Imports"
Imports System.Web
Imports System.Security.Permissions
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.Security.Cryptography
Imports System.ComponentModel
Imports System.Data.SqlTypes
Imports System.Web.Mail
Imports System.Net.Mail

#End Region


#Region "      FORM  Klasse      "
Partial Public Class frmmain
    Inherits System.Windows.Forms.Form

#Region " Vom Windows Form Designer generierter Code "

    ''' <summary>
    ''' The base Form is constructed first, and only then does InitializeComponent assign the
    ''' WithEvents fields; assigning them is what attaches any Handles-bound event handlers, so no
    ''' control should be touched before it runs.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Variablen Definition"
    Friend WithEvents tbar As System.Windows.Forms.StatusBar
    Friend WithEvents tbarp1 As System.Windows.Forms.StatusBarPanel
    ''' <summary>
    ''' Public rather than Friend, so code outside this form can reach the panel directly, like the
    ''' progress bar, list view and list box below.
    ''' </summary>
    Public WithEvents tbarp2 As System.Windows.Forms.StatusBarPanel
    Public WithEvents pbar As System.Windows.Forms.ProgressBar
    Friend WithEvents mainM As System.Windows.Forms.MainMenu
    ''' <summary>
    ''' One declaration can list several MenuItem fields; each still gets WithEvents and so can be
    ''' named in a Handles clause.
    ''' </summary>
    Friend WithEvents mFile, mFopt, MenuItem1, mFupdate, MenuItem4, mFexit, MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents mData, mDadd, mDtodo, mDsep1, mDsep2, mDemp, mDempall, mDemptodo, mDempind, mDsep3 As System.Windows.Forms.MenuItem
    Friend WithEvents mCat, mCrec, mCsep1, mCtocat, mCsep2, mLanguage, mGerman, mEnglisch, mStyle As System.Windows.Forms.MenuItem
    Friend WithEvents mHelp, mHelpcon, mHelpstart, MenuItem3, mHelpReg, mHelpsep1, mHelpabout, mHelpsep2 As System.Windows.Forms.MenuItem
    Friend WithEvents XpPanel_Left As ptxp1102.XPTaskPanel
    Friend WithEvents XpBox_Spider As ptxp1102.XPTaskBox
    Friend WithEvents XpPanel_Right As ptxp1102.XPSoftBarrier
    Friend WithEvents XpBox_Extra As ptxp1102.XPTaskBox
    Public WithEvents lvw As System.Windows.Forms.ListView
    Public WithEvents lbx As System.Windows.Forms.ListBox
    Friend WithEvents XpBox_Stat As ptxp1102.XPTaskBox
    Friend WithEvents XpBox_Log As ptxp1102.XPTaskBox
    Friend WithEvents XpLink_Go As ptxp1102.XPLinkedLabelIcon
    Friend WithEvents XpLink_Stop As ptxp1102.XPLinkedLabelIcon
    Friend WithEvents XpLink_Options As ptxp1102.XPLinkedLabelIcon
    Friend WithEvents XpLink_Uebergabe As ptxp1102.XPLinkedLabelIcon
    Friend WithEvents XpLink_View As ptxp1102.XPLinkedLabelIcon
    Friend WithEvents Mnu_Style_Blue As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu_Style_Olive As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu_Style_Silver As System.Windows.Forms.MenuItem
    Public WithEvents Mnu_Option_1 As System.Windows.Forms.MenuItem
    Public WithEvents Mnu_Option_2 As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu_Option_3 As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu_Option_4 As System.Windows.Forms.MenuItem
    Public WithEvents Mnu_Option As System.Windows.Forms.MenuItem
    Friend WithEvents XpBox_eMail As ptxp1102.XPTaskBox
    Friend WithEvents lvw_email As System.Windows.Forms.ListView
    Friend WithEvents Mnu_Option_5 As System.Windows.Forms.MenuItem
    Friend WithEvents lbl_found As System.Windows.Forms.Label
    Friend WithEvents lbl_foundcount As System.Windows.Forms.Label
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents mEmail As System.Windows.Forms.MenuItem
    Friend WithEvents mEmail_Options As System.Windows.Forms.MenuItem
    Friend WithEvents mEmail_Edit As System.Windows.Forms.MenuItem
    Friend WithEvents XpSplit As System.Windows.Forms.Splitter
    Friend WithEvents mGoogle As System.Windows.Forms.MenuItem
    Friend WithEvents mGoogle_Extract As System.Windows.Forms.MenuItem
    Friend WithEvents CB_MyTodo As System.Windows.Forms.ComboBox
    Friend WithEvents mDsep4 As System.Windows.Forms.MenuItem
    Friend WithEvents mDtodo_Create As System.Windows.Forms.MenuItem
    Friend WithEvents Menu_Buy_1 As System.Windows.Forms.MenuItem
    Friend WithEvents Lbl_Todo As System.Windows.Forms.Label
    Friend WithEvents Menu_Buy_2 As System.Windows.Forms.MenuItem
#End Region

    ' The crawl's worker thread, and the count of e-mail addresses found.
    Private CrawlThread As System.Threading.Thread
    ''' <summary>
    ''' An Integer field starts at 0 until something assigns it.
    ''' </summary>
    Private cEcont As Integer

    ''' <summary>True while the program runs on a registered trial (not licensed, trial valid).</summary>
    Private ReadOnly Property IsTrialReg As Boolean
        Get
            ' AndAlso short-circuits, so when cWinPanelPosX is False, cSkinColorBack is not
            ' evaluated and the result is False; both must be True to give True.
            Return cWinPanelPosX AndAlso cSkinColorBack
        End Get
    End Property

    ''' <summary>Shows the registration menu on a registered trial; it grants nothing.</summary>
    Private Sub cVi(ByVal trialReg As Boolean)
        ' The separator is toggled with the item so a lone separator never stays visible once the
        ' item is hidden.
        mHelpReg.Visible = trialReg
        mHelpsep1.Visible = trialReg
    End Sub

    Private Sub mHelpReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mHelpReg.Click
        ' A new dialog instance is made on every click, so no state carries over from an earlier
        ' opening.
        Dim reg As New frmuserreg
        ' ShowDialog with Me as owner blocks this handler until the dialog closes and keeps the
        ' dialog above this form.
        reg.ShowDialog(Me)
    End Sub


#End Region

End Class
#End Region

#Region "   Notes"


#End Region
