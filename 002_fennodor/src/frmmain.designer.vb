Partial Public Class frmmain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmmain))
        Me.tbar = New System.Windows.Forms.StatusBar()
        Me.tbarp1 = New System.Windows.Forms.StatusBarPanel()
        Me.tbarp2 = New System.Windows.Forms.StatusBarPanel()
        Me.pbar = New System.Windows.Forms.ProgressBar()
        Me.mainM = New System.Windows.Forms.MainMenu()
        Me.mFile = New System.Windows.Forms.MenuItem()
        Me.mFopt = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.mFupdate = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.mFexit = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.Menu_Buy_1 = New System.Windows.Forms.MenuItem()
        Me.Menu_Buy_2 = New System.Windows.Forms.MenuItem()
        Me.mData = New System.Windows.Forms.MenuItem()
        Me.mDadd = New System.Windows.Forms.MenuItem()
        Me.mDsep4 = New System.Windows.Forms.MenuItem()
        Me.mDtodo = New System.Windows.Forms.MenuItem()
        Me.mDtodo_Create = New System.Windows.Forms.MenuItem()
        Me.mDsep1 = New System.Windows.Forms.MenuItem()
        Me.Mnu_Option = New System.Windows.Forms.MenuItem()
        Me.Mnu_Option_1 = New System.Windows.Forms.MenuItem()
        Me.Mnu_Option_2 = New System.Windows.Forms.MenuItem()
        Me.Mnu_Option_3 = New System.Windows.Forms.MenuItem()
        Me.Mnu_Option_4 = New System.Windows.Forms.MenuItem()
        Me.Mnu_Option_5 = New System.Windows.Forms.MenuItem()
        Me.mDsep2 = New System.Windows.Forms.MenuItem()
        Me.mDemp = New System.Windows.Forms.MenuItem()
        Me.mDempall = New System.Windows.Forms.MenuItem()
        Me.mDemptodo = New System.Windows.Forms.MenuItem()
        Me.mDempind = New System.Windows.Forms.MenuItem()
        Me.mDsep3 = New System.Windows.Forms.MenuItem()
        Me.mCat = New System.Windows.Forms.MenuItem()
        Me.mCrec = New System.Windows.Forms.MenuItem()
        Me.mCsep1 = New System.Windows.Forms.MenuItem()
        Me.mCtocat = New System.Windows.Forms.MenuItem()
        Me.mCsep2 = New System.Windows.Forms.MenuItem()
        Me.mEmail = New System.Windows.Forms.MenuItem()
        Me.mEmail_Options = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.mEmail_Edit = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.mGoogle = New System.Windows.Forms.MenuItem()
        Me.mGoogle_Extract = New System.Windows.Forms.MenuItem()
        Me.mLanguage = New System.Windows.Forms.MenuItem()
        Me.mGerman = New System.Windows.Forms.MenuItem()
        Me.mEnglisch = New System.Windows.Forms.MenuItem()
        Me.mStyle = New System.Windows.Forms.MenuItem()
        Me.Mnu_Style_Blue = New System.Windows.Forms.MenuItem()
        Me.Mnu_Style_Olive = New System.Windows.Forms.MenuItem()
        Me.Mnu_Style_Silver = New System.Windows.Forms.MenuItem()
        Me.mHelp = New System.Windows.Forms.MenuItem()
        Me.mHelpcon = New System.Windows.Forms.MenuItem()
        Me.mHelpstart = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.mHelpReg = New System.Windows.Forms.MenuItem()
        Me.mHelpsep1 = New System.Windows.Forms.MenuItem()
        Me.mHelpabout = New System.Windows.Forms.MenuItem()
        Me.mHelpsep2 = New System.Windows.Forms.MenuItem()
        Me.XpPanel_Left = New ptxp1102.XPTaskPanel()
        Me.XpBox_eMail = New ptxp1102.XPTaskBox()
        Me.lbl_foundcount = New System.Windows.Forms.Label()
        Me.lbl_found = New System.Windows.Forms.Label()
        Me.lvw_email = New System.Windows.Forms.ListView()
        Me.XpBox_Extra = New ptxp1102.XPTaskBox()
        Me.CB_MyTodo = New System.Windows.Forms.ComboBox()
        Me.Lbl_Todo = New System.Windows.Forms.Label()
        Me.XpLink_View = New ptxp1102.XPLinkedLabelIcon()
        Me.XpLink_Uebergabe = New ptxp1102.XPLinkedLabelIcon()
        Me.XpLink_Options = New ptxp1102.XPLinkedLabelIcon()
        Me.XpBox_Spider = New ptxp1102.XPTaskBox()
        Me.XpLink_Stop = New ptxp1102.XPLinkedLabelIcon()
        Me.XpLink_Go = New ptxp1102.XPLinkedLabelIcon()
        Me.XpSplit = New System.Windows.Forms.Splitter()
        Me.XpPanel_Right = New ptxp1102.XPSoftBarrier()
        Me.XpBox_Log = New ptxp1102.XPTaskBox()
        Me.lbx = New System.Windows.Forms.ListBox()
        Me.XpBox_Stat = New ptxp1102.XPTaskBox()
        Me.lvw = New System.Windows.Forms.ListView()
        CType(Me.tbarp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbarp2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XpPanel_Left.SuspendLayout()
        Me.XpBox_eMail.SuspendLayout()
        Me.XpBox_Extra.SuspendLayout()
        Me.XpBox_Spider.SuspendLayout()
        Me.XpPanel_Right.SuspendLayout()
        Me.XpBox_Log.SuspendLayout()
        Me.XpBox_Stat.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbar
        '
        Me.tbar.Location = New System.Drawing.Point(0, 478)
        Me.tbar.Name = "tbar"
        Me.tbar.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.tbarp1, Me.tbarp2})
        Me.tbar.ShowPanels = True
        Me.tbar.Size = New System.Drawing.Size(688, 24)
        Me.tbar.TabIndex = 7
        '
        'tbarp1
        '
        Me.tbarp1.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.Raised
        Me.tbarp1.Width = 10
        '
        'tbarp2
        '
        Me.tbarp2.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.tbarp2.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.Raised
        Me.tbarp2.Width = 662
        '
        'pbar
        '
        Me.pbar.Location = New System.Drawing.Point(336, 485)
        Me.pbar.Name = "pbar"
        Me.pbar.Size = New System.Drawing.Size(330, 13)
        Me.pbar.TabIndex = 11
        Me.pbar.Visible = False
        '
        'mainM
        '
        Me.mainM.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mFile, Me.Menu_Buy_1, Me.mData, Me.mCat, Me.mEmail, Me.mGoogle, Me.mLanguage, Me.mStyle, Me.mHelp})
        '
        'mFile
        '
        Me.mFile.Index = 0
        Me.mFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mFopt, Me.MenuItem1, Me.mFupdate, Me.MenuItem4, Me.mFexit, Me.MenuItem5})
        Me.mFile.Text = "&File"
        '
        'mFopt
        '
        Me.mFopt.Index = 0
        Me.mFopt.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.mFopt.Text = "&Options"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.Text = "-"
        '
        'mFupdate
        '
        Me.mFupdate.Index = 2
        Me.mFupdate.Text = "&Update-Manager"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.Text = "-"
        '
        'mFexit
        '
        Me.mFexit.Index = 4
        Me.mFexit.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Me.mFexit.Text = "&Exit"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 5
        Me.MenuItem5.Text = "-"
        '
        'Menu_Buy_1
        '
        Me.Menu_Buy_1.Index = 1
        Me.Menu_Buy_1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Menu_Buy_2})
        Me.Menu_Buy_1.Text = "&Kaufen"
        Me.Menu_Buy_1.Visible = False
        '
        'Menu_Buy_2
        '
        Me.Menu_Buy_2.Index = 0
        Me.Menu_Buy_2.Text = "Kaufen &Sie jetzt"
        '
        'mData
        '
        Me.mData.Index = 2
        Me.mData.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mDadd, Me.mDsep4, Me.mDtodo, Me.mDtodo_Create, Me.mDsep1, Me.Mnu_Option, Me.mDsep2, Me.mDemp, Me.mDsep3})
        Me.mData.Text = "&Database"
        '
        'mDadd
        '
        Me.mDadd.Index = 0
        Me.mDadd.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.mDadd.Text = "&Add to Todo List"
        '
        'mDsep4
        '
        Me.mDsep4.Index = 1
        Me.mDsep4.Text = "-"
        '
        'mDtodo
        '
        Me.mDtodo.Index = 2
        Me.mDtodo.Text = "&Todo Liste bearbeiten"
        '
        'mDtodo_Create
        '
        Me.mDtodo_Create.Index = 3
        Me.mDtodo_Create.Text = "Todo &Liste anlegen"
        '
        'mDsep1
        '
        Me.mDsep1.Index = 4
        Me.mDsep1.Text = "-"
        '
        'Mnu_Option
        '
        Me.Mnu_Option.Index = 5
        Me.Mnu_Option.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Mnu_Option_1, Me.Mnu_Option_2, Me.Mnu_Option_3, Me.Mnu_Option_4, Me.Mnu_Option_5})
        Me.Mnu_Option.Text = "&Berücksichtigen"
        '
        'Mnu_Option_1
        '
        Me.Mnu_Option_1.Index = 0
        Me.Mnu_Option_1.Text = "Alle URLs mit Query Strings nicht berücksichtigen"
        '
        'Mnu_Option_2
        '
        Me.Mnu_Option_2.Index = 1
        Me.Mnu_Option_2.Text = "Speziell Verz. von Frontpage (_vti_cnf, etc.) nicht berücksichtigen"
        '
        'Mnu_Option_3
        '
        Me.Mnu_Option_3.Index = 2
        Me.Mnu_Option_3.Text = "CGI-BIN Verzeichnisse nicht berücksichtigen"
        '
        'Mnu_Option_4
        '
        Me.Mnu_Option_4.Index = 3
        Me.Mnu_Option_4.Text = "Finde alle URLs im indexierendem Dokument"
        '
        'Mnu_Option_5
        '
        Me.Mnu_Option_5.Index = 4
        Me.Mnu_Option_5.Text = "Finde eMailadressen"
        Me.Mnu_Option_5.Visible = False
        '
        'mDsep2
        '
        Me.mDsep2.Index = 6
        Me.mDsep2.Text = "-"
        '
        'mDemp
        '
        Me.mDemp.Index = 7
        Me.mDemp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mDempall, Me.mDemptodo, Me.mDempind})
        Me.mDemp.Text = "&Dateien leeren"
        '
        'mDempall
        '
        Me.mDempall.Index = 0
        Me.mDempall.Text = "&Alle leeren"
        '
        'mDemptodo
        '
        Me.mDemptodo.Index = 1
        Me.mDemptodo.Text = "&Todo List"
        '
        'mDempind
        '
        Me.mDempind.Index = 2
        Me.mDempind.Text = "&Index Datei"
        '
        'mDsep3
        '
        Me.mDsep3.Index = 8
        Me.mDsep3.Text = "-"
        '
        'mCat
        '
        Me.mCat.Index = 3
        Me.mCat.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mCrec, Me.mCsep1, Me.mCtocat, Me.mCsep2})
        Me.mCat.Text = "&Übergabe"
        '
        'mCrec
        '
        Me.mCrec.Index = 0
        Me.mCrec.Text = "&Datensätze bearbeiten"
        '
        'mCsep1
        '
        Me.mCsep1.Index = 1
        Me.mCsep1.Text = "-"
        '
        'mCtocat
        '
        Me.mCtocat.Index = 2
        Me.mCtocat.Text = "Ü&bergabe"
        '
        'mCsep2
        '
        Me.mCsep2.Index = 3
        Me.mCsep2.Text = "-"
        '
        'mEmail
        '
        Me.mEmail.Index = 4
        Me.mEmail.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mEmail_Options, Me.MenuItem7, Me.mEmail_Edit, Me.MenuItem9})
        Me.mEmail.Text = "&eMail"
        Me.mEmail.Visible = False
        '
        'mEmail_Options
        '
        Me.mEmail_Options.Index = 0
        Me.mEmail_Options.Text = "&Options"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 1
        Me.MenuItem7.Text = "-"
        '
        'mEmail_Edit
        '
        Me.mEmail_Edit.Index = 2
        Me.mEmail_Edit.Text = "Liste bearbeiten/Export"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 3
        Me.MenuItem9.Text = "-"
        '
        'mGoogle
        '
        Me.mGoogle.Index = 5
        Me.mGoogle.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mGoogle_Extract})
        Me.mGoogle.Text = "&Google"
        Me.mGoogle.Visible = False
        '
        'mGoogle_Extract
        '
        Me.mGoogle_Extract.Index = 0
        Me.mGoogle_Extract.Text = "Google &Url Extract"
        '
        'mLanguage
        '
        Me.mLanguage.Index = 6
        Me.mLanguage.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mGerman, Me.mEnglisch})
        Me.mLanguage.Text = "&Sprache"
        '
        'mGerman
        '
        Me.mGerman.Index = 0
        Me.mGerman.Text = "&Deutsch"
        '
        'mEnglisch
        '
        Me.mEnglisch.Index = 1
        Me.mEnglisch.Text = "&Englisch"
        '
        'mStyle
        '
        Me.mStyle.Index = 7
        Me.mStyle.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Mnu_Style_Blue, Me.Mnu_Style_Olive, Me.Mnu_Style_Silver})
        Me.mStyle.Text = "Style"
        '
        'Mnu_Style_Blue
        '
        Me.Mnu_Style_Blue.Index = 0
        Me.Mnu_Style_Blue.Text = "Blue Style"
        '
        'Mnu_Style_Olive
        '
        Me.Mnu_Style_Olive.Index = 1
        Me.Mnu_Style_Olive.Text = "Olive Style"
        '
        'Mnu_Style_Silver
        '
        Me.Mnu_Style_Silver.Index = 2
        Me.Mnu_Style_Silver.Text = "Silver Style"
        '
        'mHelp
        '
        Me.mHelp.Index = 8
        Me.mHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mHelpcon, Me.mHelpstart, Me.MenuItem3, Me.mHelpReg, Me.mHelpsep1, Me.mHelpabout, Me.mHelpsep2})
        Me.mHelp.Text = "&Info"
        '
        'mHelpcon
        '
        Me.mHelpcon.Index = 0
        Me.mHelpcon.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.mHelpcon.Text = "&Handbuch"
        '
        'mHelpstart
        '
        Me.mHelpstart.Index = 1
        Me.mHelpstart.Text = "&Zum Start"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "-"
        '
        'mHelpReg
        '
        Me.mHelpReg.Index = 3
        Me.mHelpReg.Text = "&Registrierung"
        Me.mHelpReg.Visible = False
        '
        'mHelpsep1
        '
        Me.mHelpsep1.Index = 4
        Me.mHelpsep1.Text = "-"
        Me.mHelpsep1.Visible = False
        '
        'mHelpabout
        '
        Me.mHelpabout.Index = 5
        Me.mHelpabout.Text = "&About"
        '
        'mHelpsep2
        '
        Me.mHelpsep2.Index = 6
        Me.mHelpsep2.Text = "-"
        '
        'XpPanel_Left
        '
        Me.XpPanel_Left.AutoScroll = True
        Me.XpPanel_Left.BackColor = System.Drawing.Color.Transparent
        Me.XpPanel_Left.Controls.Add(Me.XpBox_eMail)
        Me.XpPanel_Left.Controls.Add(Me.XpBox_Extra)
        Me.XpPanel_Left.Controls.Add(Me.XpBox_Spider)
        Me.XpPanel_Left.Dock = System.Windows.Forms.DockStyle.Left
        Me.XpPanel_Left.DockPadding.Bottom = 8
        Me.XpPanel_Left.DockPadding.Left = 8
        Me.XpPanel_Left.DockPadding.Right = 8
        Me.XpPanel_Left.Location = New System.Drawing.Point(0, 0)
        Me.XpPanel_Left.Name = "XpPanel_Left"
        Me.XpPanel_Left.Size = New System.Drawing.Size(216, 478)
        Me.XpPanel_Left.TabIndex = 12
        '
        'XpBox_eMail
        '
        Me.XpBox_eMail.BackColor = System.Drawing.Color.Transparent
        Me.XpBox_eMail.Controls.Add(Me.lbl_foundcount)
        Me.XpBox_eMail.Controls.Add(Me.lbl_found)
        Me.XpBox_eMail.Controls.Add(Me.lvw_email)
        Me.XpBox_eMail.Dock = System.Windows.Forms.DockStyle.Top
        Me.XpBox_eMail.DockPadding.Bottom = 25
        Me.XpBox_eMail.DockPadding.Left = 6
        Me.XpBox_eMail.DockPadding.Right = 6
        Me.XpBox_eMail.DockPadding.Top = 46
        Me.XpBox_eMail.HeaderText = "eMail Extract List"
        Me.XpBox_eMail.Icon = CType(resources.GetObject("XpBox_eMail.Icon"), System.Drawing.Icon)
        Me.XpBox_eMail.Location = New System.Drawing.Point(8, 272)
        Me.XpBox_eMail.Name = "XpBox_eMail"
        Me.XpBox_eMail.Size = New System.Drawing.Size(200, 176)
        Me.XpBox_eMail.TabIndex = 2
        Me.XpBox_eMail.TabStop = False
        Me.XpBox_eMail.Visible = False
        '
        'lbl_foundcount
        '
        Me.lbl_foundcount.AutoSize = True
        Me.lbl_foundcount.Location = New System.Drawing.Point(90, 155)
        Me.lbl_foundcount.Name = "lbl_foundcount"
        Me.lbl_foundcount.Size = New System.Drawing.Size(10, 16)
        Me.lbl_foundcount.TabIndex = 2
        Me.lbl_foundcount.Text = "0"
        Me.lbl_foundcount.UseMnemonic = False
        '
        'lbl_found
        '
        Me.lbl_found.AutoSize = True
        Me.lbl_found.Location = New System.Drawing.Point(6, 155)
        Me.lbl_found.Name = "lbl_found"
        Me.lbl_found.Size = New System.Drawing.Size(57, 16)
        Me.lbl_found.TabIndex = 1
        Me.lbl_found.Text = "Gefunden:"
        Me.lbl_found.UseMnemonic = False
        '
        'lvw_email
        '
        Me.lvw_email.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvw_email.FullRowSelect = True
        Me.lvw_email.GridLines = True
        Me.lvw_email.Location = New System.Drawing.Point(6, 46)
        Me.lvw_email.Name = "lvw_email"
        Me.lvw_email.Size = New System.Drawing.Size(188, 105)
        Me.lvw_email.TabIndex = 0
        Me.lvw_email.TabStop = False
        Me.lvw_email.View = System.Windows.Forms.View.Details
        Me.lvw_email.Visible = False
        '
        'XpBox_Extra
        '
        Me.XpBox_Extra.BackColor = System.Drawing.Color.Transparent
        Me.XpBox_Extra.Controls.Add(Me.CB_MyTodo)
        Me.XpBox_Extra.Controls.Add(Me.Lbl_Todo)
        Me.XpBox_Extra.Controls.Add(Me.XpLink_View)
        Me.XpBox_Extra.Controls.Add(Me.XpLink_Uebergabe)
        Me.XpBox_Extra.Controls.Add(Me.XpLink_Options)
        Me.XpBox_Extra.Dock = System.Windows.Forms.DockStyle.Top
        Me.XpBox_Extra.DockPadding.Bottom = 12
        Me.XpBox_Extra.DockPadding.Left = 16
        Me.XpBox_Extra.DockPadding.Right = 16
        Me.XpBox_Extra.DockPadding.Top = 44
        Me.XpBox_Extra.HeaderText = "Extras"
        Me.XpBox_Extra.Icon = CType(resources.GetObject("XpBox_Extra.Icon"), System.Drawing.Icon)
        Me.XpBox_Extra.Location = New System.Drawing.Point(8, 104)
        Me.XpBox_Extra.Name = "XpBox_Extra"
        Me.XpBox_Extra.Size = New System.Drawing.Size(200, 168)
        Me.XpBox_Extra.TabIndex = 1
        Me.XpBox_Extra.TabStop = False
        '
        'CB_MyTodo
        '
        Me.CB_MyTodo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CB_MyTodo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_MyTodo.Location = New System.Drawing.Point(16, 135)
        Me.CB_MyTodo.Name = "CB_MyTodo"
        Me.CB_MyTodo.Size = New System.Drawing.Size(168, 21)
        Me.CB_MyTodo.TabIndex = 4
        '
        'Lbl_Todo
        '
        Me.Lbl_Todo.AutoSize = True
        Me.Lbl_Todo.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Lbl_Todo.Location = New System.Drawing.Point(16, 120)
        Me.Lbl_Todo.Name = "Lbl_Todo"
        Me.Lbl_Todo.Size = New System.Drawing.Size(79, 16)
        Me.Lbl_Todo.TabIndex = 3
        Me.Lbl_Todo.Text = "Todo Auswahl:"
        Me.Lbl_Todo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl_Todo.UseMnemonic = False
        '
        'XpLink_View
        '
        Me.XpLink_View.BackColor = System.Drawing.Color.Transparent
        Me.XpLink_View.DisabledLinkColor = System.Drawing.SystemColors.Highlight
        Me.XpLink_View.Icon = CType(resources.GetObject("XpLink_View.Icon"), System.Drawing.Icon)
        Me.XpLink_View.LinkArea = New System.Windows.Forms.LinkArea(0, 200)
        Me.XpLink_View.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.XpLink_View.LinkColor = System.Drawing.SystemColors.Highlight
        Me.XpLink_View.Location = New System.Drawing.Point(16, 100)
        Me.XpLink_View.Name = "XpLink_View"
        Me.XpLink_View.Size = New System.Drawing.Size(78, 16)
        Me.XpLink_View.TabIndex = 2
        Me.XpLink_View.Text = "Index View"
        Me.XpLink_View.VisitedLinkColor = System.Drawing.SystemColors.Highlight
        '
        'XpLink_Uebergabe
        '
        Me.XpLink_Uebergabe.BackColor = System.Drawing.Color.Transparent
        Me.XpLink_Uebergabe.DisabledLinkColor = System.Drawing.SystemColors.Highlight
        Me.XpLink_Uebergabe.Icon = CType(resources.GetObject("XpLink_Uebergabe.Icon"), System.Drawing.Icon)
        Me.XpLink_Uebergabe.LinkArea = New System.Windows.Forms.LinkArea(0, 200)
        Me.XpLink_Uebergabe.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.XpLink_Uebergabe.LinkColor = System.Drawing.SystemColors.Highlight
        Me.XpLink_Uebergabe.Location = New System.Drawing.Point(16, 75)
        Me.XpLink_Uebergabe.Name = "XpLink_Uebergabe"
        Me.XpLink_Uebergabe.Size = New System.Drawing.Size(72, 16)
        Me.XpLink_Uebergabe.TabIndex = 1
        Me.XpLink_Uebergabe.Text = "Übergabe"
        Me.XpLink_Uebergabe.VisitedLinkColor = System.Drawing.SystemColors.Highlight
        '
        'XpLink_Options
        '
        Me.XpLink_Options.BackColor = System.Drawing.Color.Transparent
        Me.XpLink_Options.DisabledLinkColor = System.Drawing.SystemColors.Highlight
        Me.XpLink_Options.Icon = CType(resources.GetObject("XpLink_Options.Icon"), System.Drawing.Icon)
        Me.XpLink_Options.LinkArea = New System.Windows.Forms.LinkArea(0, 200)
        Me.XpLink_Options.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.XpLink_Options.LinkColor = System.Drawing.SystemColors.Highlight
        Me.XpLink_Options.Location = New System.Drawing.Point(16, 52)
        Me.XpLink_Options.Name = "XpLink_Options"
        Me.XpLink_Options.Size = New System.Drawing.Size(61, 16)
        Me.XpLink_Options.TabIndex = 0
        Me.XpLink_Options.Text = "Options"
        Me.XpLink_Options.VisitedLinkColor = System.Drawing.SystemColors.Highlight
        '
        'XpBox_Spider
        '
        Me.XpBox_Spider.BackColor = System.Drawing.Color.Transparent
        Me.XpBox_Spider.Controls.Add(Me.XpLink_Stop)
        Me.XpBox_Spider.Controls.Add(Me.XpLink_Go)
        Me.XpBox_Spider.Dock = System.Windows.Forms.DockStyle.Top
        Me.XpBox_Spider.DockPadding.Bottom = 4
        Me.XpBox_Spider.DockPadding.Left = 4
        Me.XpBox_Spider.DockPadding.Right = 4
        Me.XpBox_Spider.DockPadding.Top = 44
        Me.XpBox_Spider.HeaderText = "Fennodor"
        Me.XpBox_Spider.Icon = CType(resources.GetObject("XpBox_Spider.Icon"), System.Drawing.Icon)
        Me.XpBox_Spider.Location = New System.Drawing.Point(8, 0)
        Me.XpBox_Spider.Name = "XpBox_Spider"
        Me.XpBox_Spider.Size = New System.Drawing.Size(200, 104)
        Me.XpBox_Spider.TabIndex = 0
        Me.XpBox_Spider.TabStop = False
        '
        'XpLink_Stop
        '
        Me.XpLink_Stop.BackColor = System.Drawing.Color.Transparent
        Me.XpLink_Stop.DisabledLinkColor = System.Drawing.SystemColors.Highlight
        Me.XpLink_Stop.Icon = CType(resources.GetObject("XpLink_Stop.Icon"), System.Drawing.Icon)
        Me.XpLink_Stop.LinkArea = New System.Windows.Forms.LinkArea(0, 200)
        Me.XpLink_Stop.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.XpLink_Stop.LinkColor = System.Drawing.SystemColors.Highlight
        Me.XpLink_Stop.Location = New System.Drawing.Point(16, 75)
        Me.XpLink_Stop.Name = "XpLink_Stop"
        Me.XpLink_Stop.Size = New System.Drawing.Size(82, 16)
        Me.XpLink_Stop.TabIndex = 1
        Me.XpLink_Stop.Text = "Fennodor Stop"
        Me.XpLink_Stop.UseMnemonic = False
        Me.XpLink_Stop.VisitedLinkColor = System.Drawing.SystemColors.Highlight
        '
        'XpLink_Go
        '
        Me.XpLink_Go.BackColor = System.Drawing.Color.Transparent
        Me.XpLink_Go.DisabledLinkColor = System.Drawing.SystemColors.Highlight
        Me.XpLink_Go.ForeColor = System.Drawing.SystemColors.Highlight
        Me.XpLink_Go.Icon = CType(resources.GetObject("XpLink_Go.Icon"), System.Drawing.Icon)
        Me.XpLink_Go.LinkArea = New System.Windows.Forms.LinkArea(0, 200)
        Me.XpLink_Go.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.XpLink_Go.LinkColor = System.Drawing.SystemColors.Highlight
        Me.XpLink_Go.Location = New System.Drawing.Point(16, 52)
        Me.XpLink_Go.Name = "XpLink_Go"
        Me.XpLink_Go.Size = New System.Drawing.Size(74, 16)
        Me.XpLink_Go.TabIndex = 0
        Me.XpLink_Go.Text = "Fennodor Go"
        Me.XpLink_Go.VisitedLinkColor = System.Drawing.SystemColors.Highlight
        '
        'XpSplit
        '
        Me.XpSplit.Location = New System.Drawing.Point(216, 0)
        Me.XpSplit.Name = "XpSplit"
        Me.XpSplit.Size = New System.Drawing.Size(1, 478)
        Me.XpSplit.TabIndex = 13
        Me.XpSplit.TabStop = False
        '
        'XpPanel_Right
        '
        Me.XpPanel_Right.BackColor = System.Drawing.Color.Transparent
        Me.XpPanel_Right.Controls.Add(Me.XpBox_Log)
        Me.XpPanel_Right.Controls.Add(Me.XpBox_Stat)
        Me.XpPanel_Right.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XpPanel_Right.DockPadding.Left = 8
        Me.XpPanel_Right.DockPadding.Right = 8
        Me.XpPanel_Right.DockPadding.Top = 48
        Me.XpPanel_Right.HeaderText = "Url Spider Fennodor"
        Me.XpPanel_Right.Icon = CType(resources.GetObject("XpPanel_Right.Icon"), System.Drawing.Icon)
        Me.XpPanel_Right.Location = New System.Drawing.Point(217, 0)
        Me.XpPanel_Right.Name = "XpPanel_Right"
        Me.XpPanel_Right.Size = New System.Drawing.Size(471, 478)
        Me.XpPanel_Right.TabIndex = 14
        '
        'XpBox_Log
        '
        Me.XpBox_Log.BackColor = System.Drawing.Color.Transparent
        Me.XpBox_Log.Controls.Add(Me.lbx)
        Me.XpBox_Log.Dock = System.Windows.Forms.DockStyle.Top
        Me.XpBox_Log.DockPadding.Bottom = 4
        Me.XpBox_Log.DockPadding.Left = 6
        Me.XpBox_Log.DockPadding.Right = 6
        Me.XpBox_Log.DockPadding.Top = 44
        Me.XpBox_Log.HeaderText = "Connection Log"
        Me.XpBox_Log.Location = New System.Drawing.Point(8, 223)
        Me.XpBox_Log.Name = "XpBox_Log"
        Me.XpBox_Log.Size = New System.Drawing.Size(455, 225)
        Me.XpBox_Log.TabIndex = 1
        '
        'lbx
        '
        Me.lbx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lbx.ForeColor = System.Drawing.Color.Black
        Me.lbx.HorizontalScrollbar = True
        Me.lbx.ItemHeight = 16
        Me.lbx.Location = New System.Drawing.Point(6, 44)
        Me.lbx.Name = "lbx"
        Me.lbx.ScrollAlwaysVisible = True
        Me.lbx.Size = New System.Drawing.Size(443, 164)
        Me.lbx.TabIndex = 6
        Me.lbx.TabStop = False
        Me.lbx.UseTabStops = False
        '
        'XpBox_Stat
        '
        Me.XpBox_Stat.BackColor = System.Drawing.Color.Transparent
        Me.XpBox_Stat.Controls.Add(Me.lvw)
        Me.XpBox_Stat.Dock = System.Windows.Forms.DockStyle.Top
        Me.XpBox_Stat.DockPadding.Bottom = 6
        Me.XpBox_Stat.DockPadding.Left = 6
        Me.XpBox_Stat.DockPadding.Right = 6
        Me.XpBox_Stat.DockPadding.Top = 44
        Me.XpBox_Stat.HeaderText = "Connection Statistics"
        Me.XpBox_Stat.Location = New System.Drawing.Point(8, 48)
        Me.XpBox_Stat.Name = "XpBox_Stat"
        Me.XpBox_Stat.Size = New System.Drawing.Size(455, 175)
        Me.XpBox_Stat.TabIndex = 0
        '
        'lvw
        '
        Me.lvw.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lvw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lvw.ForeColor = System.Drawing.Color.Black
        Me.lvw.GridLines = True
        Me.lvw.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvw.HideSelection = False
        Me.lvw.LabelWrap = False
        Me.lvw.Location = New System.Drawing.Point(6, 44)
        Me.lvw.MultiSelect = False
        Me.lvw.Name = "lvw"
        Me.lvw.Scrollable = False
        Me.lvw.Size = New System.Drawing.Size(443, 125)
        Me.lvw.TabIndex = 4
        Me.lvw.TabStop = False
        Me.lvw.View = System.Windows.Forms.View.Details
        '
        'frmmain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Highlight
        Me.ClientSize = New System.Drawing.Size(688, 502)
        Me.Controls.Add(Me.XpPanel_Right)
        Me.Controls.Add(Me.XpSplit)
        Me.Controls.Add(Me.XpPanel_Left)
        Me.Controls.Add(Me.pbar)
        Me.Controls.Add(Me.tbar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.mainM
        Me.MinimumSize = New System.Drawing.Size(696, 536)
        Me.Name = "frmmain"
        Me.Text = "Url Spider Fennodor"
        CType(Me.tbarp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbarp2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XpPanel_Left.ResumeLayout(False)
        Me.XpBox_eMail.ResumeLayout(False)
        Me.XpBox_Extra.ResumeLayout(False)
        Me.XpBox_Spider.ResumeLayout(False)
        Me.XpPanel_Right.ResumeLayout(False)
        Me.XpBox_Log.ResumeLayout(False)
        Me.XpBox_Stat.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
