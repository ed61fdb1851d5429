Partial Public Class frmoption
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmoption))
        Me.XpLetterBox1 = New ptxp1102.XPLetterBox
        Me.Btnhelp = New System.Windows.Forms.Button
        Me.Btncanel = New System.Windows.Forms.Button
        Me.Btnok = New System.Windows.Forms.Button
        Me.Tabopt = New System.Windows.Forms.TabControl
        Me.TPind = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RB_EasyLink = New System.Windows.Forms.RadioButton
        Me.RB_IndexU = New System.Windows.Forms.RadioButton
        Me.RB_PowerSeek = New System.Windows.Forms.RadioButton
        Me.RB_Gossamer = New System.Windows.Forms.RadioButton
        Me.RB_MyEngines = New System.Windows.Forms.RadioButton
        Me.RB_Export = New System.Windows.Forms.RadioButton
        Me.GBpfad = New System.Windows.Forms.GroupBox
        Me.Btnpfad = New System.Windows.Forms.Button
        Me.Ilist = New System.Windows.Forms.ImageList(Me.components)
        Me.GBTpfad = New System.Windows.Forms.TextBox
        Me.GBlblpfad = New System.Windows.Forms.Label
        Me.GBoxalter = New System.Windows.Forms.GroupBox
        Me.CBoxjahr = New System.Windows.Forms.CheckBox
        Me.GBTjahr = New System.Windows.Forms.TextBox
        Me.GBlblalter = New System.Windows.Forms.Label
        Me.TPGosshamer = New System.Windows.Forms.TabPage
        Me.GB_1_GossA = New System.Windows.Forms.GroupBox
        Me.TxGoss_Vbz = New System.Windows.Forms.TextBox
        Me.Lbl_GossA_Vbz = New System.Windows.Forms.Label
        Me.TxGoss_Ubg_Url = New System.Windows.Forms.TextBox
        Me.Lbl_GossA_Ubg_Url = New System.Windows.Forms.Label
        Me.GB_2_GossA = New System.Windows.Forms.GroupBox
        Me.TxGoss_Add = New System.Windows.Forms.TextBox
        Me.TxGoss_CMail = New System.Windows.Forms.TextBox
        Me.Lbl_GossA_LAdd = New System.Windows.Forms.Label
        Me.TxGoss_CName = New System.Windows.Forms.TextBox
        Me.Lbl_GossA_Mail = New System.Windows.Forms.Label
        Me.TxGoss_Add_Url = New System.Windows.Forms.TextBox
        Me.Lbl_GossA_Name = New System.Windows.Forms.Label
        Me.Lbl_GossA_Url = New System.Windows.Forms.Label
        Me.TxGoss_Cat = New System.Windows.Forms.TextBox
        Me.Lbl_GossA_Cat = New System.Windows.Forms.Label
        Me.TxGoss_Desc_Maxc = New System.Windows.Forms.TextBox
        Me.Lbl_GossA_Desc_MaxC = New System.Windows.Forms.Label
        Me.TxGoss_Desc = New System.Windows.Forms.TextBox
        Me.Lbl_GossA_Desc = New System.Windows.Forms.Label
        Me.TxGoss_Title_Maxc = New System.Windows.Forms.TextBox
        Me.Lbl_GossA_Title_MaxC = New System.Windows.Forms.Label
        Me.TxGoss_Title = New System.Windows.Forms.TextBox
        Me.Lbl_GossA_Title = New System.Windows.Forms.Label
        Me.GB_3_GossA = New System.Windows.Forms.GroupBox
        Me.Lbl_GossA_Sec = New System.Windows.Forms.Label
        Me.TxGoss_WaitTime = New System.Windows.Forms.TextBox
        Me.Lbl_GossA_WaitTime = New System.Windows.Forms.Label
        Me.TPmeta = New System.Windows.Forms.TabPage
        Me.GBoxmeta = New System.Windows.Forms.GroupBox
        Me.lblanzmax = New System.Windows.Forms.Label
        Me.GTxkeyanz = New System.Windows.Forms.TextBox
        Me.lblanz = New System.Windows.Forms.Label
        Me.GTxkeyw = New System.Windows.Forms.TextBox
        Me.lblkeyw = New System.Windows.Forms.Label
        Me.GTxdate = New System.Windows.Forms.TextBox
        Me.lbldate = New System.Windows.Forms.Label
        Me.GTxdes = New System.Windows.Forms.TextBox
        Me.lbldes = New System.Windows.Forms.Label
        Me.GTxtitel = New System.Windows.Forms.TextBox
        Me.lbltitel = New System.Windows.Forms.Label
        Me.lblmeta = New System.Windows.Forms.Label
        Me.TPcon = New System.Windows.Forms.TabPage
        Me.GBmisc = New System.Windows.Forms.GroupBox
        Me.GBcBupdate = New System.Windows.Forms.CheckBox
        Me.GBTxagent = New System.Windows.Forms.TextBox
        Me.lblagent = New System.Windows.Forms.Label
        Me.GBtime = New System.Windows.Forms.GroupBox
        Me.lblsec2 = New System.Windows.Forms.Label
        Me.lblsec1 = New System.Windows.Forms.Label
        Me.GBTxwarte = New System.Windows.Forms.TextBox
        Me.lblout = New System.Windows.Forms.Label
        Me.GBTxconec = New System.Windows.Forms.TextBox
        Me.lblcon = New System.Windows.Forms.Label
        Me.TPlim = New System.Windows.Forms.TabPage
        Me.GBsize = New System.Windows.Forms.GroupBox
        Me.lblkilo = New System.Windows.Forms.Label
        Me.GBTxmsize = New System.Windows.Forms.TextBox
        Me.lblmsize = New System.Windows.Forms.Label
        Me.GBdmax = New System.Windows.Forms.GroupBox
        Me.lbllim2 = New System.Windows.Forms.Label
        Me.GBTxsmax = New System.Windows.Forms.TextBox
        Me.lblsmax = New System.Windows.Forms.Label
        Me.GBtiefe = New System.Windows.Forms.GroupBox
        Me.lnllim1 = New System.Windows.Forms.Label
        Me.GBTxvz = New System.Windows.Forms.TextBox
        Me.lblvz = New System.Windows.Forms.Label
        Me.TPber = New System.Windows.Forms.TabPage
        Me.GBoxver = New System.Windows.Forms.GroupBox
        Me.CBoxrobot = New System.Windows.Forms.CheckBox
        Me.CBoxurl = New System.Windows.Forms.CheckBox
        Me.CBoxcgi = New System.Windows.Forms.CheckBox
        Me.CBoxfpage = New System.Windows.Forms.CheckBox
        Me.cBoxquery = New System.Windows.Forms.CheckBox
        Me.GBoxdom = New System.Windows.Forms.GroupBox
        Me.DomEx = New System.Windows.Forms.TextBox
        Me.GBoxdomlbl = New System.Windows.Forms.Label
        Me.GBoxdat = New System.Windows.Forms.GroupBox
        Me.IndEx = New System.Windows.Forms.TextBox
        Me.GBoxlbl = New System.Windows.Forms.Label
        Me.Tbkeyb = New System.Windows.Forms.TabPage
        Me.GBoxKfilter = New System.Windows.Forms.GroupBox
        Me.TxKfilter = New System.Windows.Forms.RichTextBox
        Me.LblKfilter = New System.Windows.Forms.Label
        Me.TPimp = New System.Windows.Forms.TabPage
        Me.GBWzeit = New System.Windows.Forms.GroupBox
        Me.lblwzeit = New System.Windows.Forms.Label
        Me.GBTxwz = New System.Windows.Forms.TextBox
        Me.lblwz = New System.Windows.Forms.Label
        Me.GBfeld = New System.Windows.Forms.GroupBox
        Me.GBTxeinturl = New System.Windows.Forms.TextBox
        Me.lbleinturl = New System.Windows.Forms.Label
        Me.GBTxemail = New System.Windows.Forms.TextBox
        Me.lblemail = New System.Windows.Forms.Label
        Me.GBTxname = New System.Windows.Forms.TextBox
        Me.lblname = New System.Windows.Forms.Label
        Me.GBTxsidedate = New System.Windows.Forms.TextBox
        Me.lblsidedate = New System.Windows.Forms.Label
        Me.GBTxcatkz = New System.Windows.Forms.TextBox
        Me.lblcatkz = New System.Windows.Forms.Label
        Me.GBTxkeymax = New System.Windows.Forms.TextBox
        Me.lblkeymax = New System.Windows.Forms.Label
        Me.GBTxkey = New System.Windows.Forms.TextBox
        Me.lblkey = New System.Windows.Forms.Label
        Me.GBTxbesmax = New System.Windows.Forms.TextBox
        Me.lblbesmax = New System.Windows.Forms.Label
        Me.GBTxbes = New System.Windows.Forms.TextBox
        Me.lblbes = New System.Windows.Forms.Label
        Me.GBTxkbzmax = New System.Windows.Forms.TextBox
        Me.lblkbzmax = New System.Windows.Forms.Label
        Me.GBTxkbz = New System.Windows.Forms.TextBox
        Me.lblkbz = New System.Windows.Forms.Label
        Me.GBTxtittmaxz = New System.Windows.Forms.TextBox
        Me.lbltitmax = New System.Windows.Forms.Label
        Me.GBTxtit = New System.Windows.Forms.TextBox
        Me.lbltit = New System.Windows.Forms.Label
        Me.GBueb = New System.Windows.Forms.GroupBox
        Me.GBTxverb = New System.Windows.Forms.TextBox
        Me.lblverb = New System.Windows.Forms.Label
        Me.GBTxurl = New System.Windows.Forms.TextBox
        Me.lblurl = New System.Windows.Forms.Label
        Me.TPmyEngines = New System.Windows.Forms.TabPage
        Me.ConMenu_MyEngines = New System.Windows.Forms.ContextMenu
        Me.ConMenu_MyEngines_1 = New System.Windows.Forms.MenuItem
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TxEngWtime = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.TxEngAgb = New System.Windows.Forms.TextBox
        Me.TxEngPass = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TxEngeMail = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.TxEngAddUrl = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.TxEngCategorie = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.TxEngKeywMax = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.TxEngKeyw = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.TxEngDescMax = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.TxEngDesc = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.TxEngTiMax = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.TxEngTi = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.TxEngVbZ = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.TxEngUrl = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.TPpowerSeek = New System.Windows.Forms.TabPage
        Me.GB_Ps_Wzeit = New System.Windows.Forms.GroupBox
        Me.Lbl_Ps_WSec = New System.Windows.Forms.Label
        Me.Tx_Ps_Wait = New System.Windows.Forms.TextBox
        Me.Lbl_Ps_Wz = New System.Windows.Forms.Label
        Me.GB_Ps_Feld = New System.Windows.Forms.GroupBox
        Me.Tx_PS_Mailing = New System.Windows.Forms.TextBox
        Me.Lbl_PS_Mailing = New System.Windows.Forms.Label
        Me.Tx_Ps_Hidden = New System.Windows.Forms.TextBox
        Me.Tx_Ps_Reserve_2 = New System.Windows.Forms.TextBox
        Me.Lbl_Ps_Hidden = New System.Windows.Forms.Label
        Me.Lbl_Ps_Reserve_2 = New System.Windows.Forms.Label
        Me.Tx_Ps_Eintrurl = New System.Windows.Forms.TextBox
        Me.Lbl_Ps_Eintrurl = New System.Windows.Forms.Label
        Me.Tx_Ps_Reserve_1 = New System.Windows.Forms.TextBox
        Me.Lbl_Ps_Reserve_1 = New System.Windows.Forms.Label
        Me.Tx_Ps_Name = New System.Windows.Forms.TextBox
        Me.Lbl_Ps_Name = New System.Windows.Forms.Label
        Me.Tx_Ps_Email = New System.Windows.Forms.TextBox
        Me.Lbl_Ps_Email = New System.Windows.Forms.Label
        Me.Tx_Ps_Pass_1 = New System.Windows.Forms.TextBox
        Me.Lbl_Ps_Pass_1 = New System.Windows.Forms.Label
        Me.Tx_Ps_Category = New System.Windows.Forms.TextBox
        Me.Lbl_Ps_Category = New System.Windows.Forms.Label
        Me.Tx_Ps_Keywords_Maxz = New System.Windows.Forms.TextBox
        Me.Lbl_Ps_Keywords_Maxz = New System.Windows.Forms.Label
        Me.Tx_Ps_Keywords = New System.Windows.Forms.TextBox
        Me.Lbl_Ps_Keywords = New System.Windows.Forms.Label
        Me.Tx_Ps_Description_Maxz = New System.Windows.Forms.TextBox
        Me.Lbl_Ps_Des_Maxz = New System.Windows.Forms.Label
        Me.Tx_Ps_Description = New System.Windows.Forms.TextBox
        Me.Lbl_Ps_Description = New System.Windows.Forms.Label
        Me.Tx_Ps_Title_Maxz = New System.Windows.Forms.TextBox
        Me.Lbl_Ps_Title_Maxz = New System.Windows.Forms.Label
        Me.Tx_Ps_Title = New System.Windows.Forms.TextBox
        Me.Lbl_Ps_Title = New System.Windows.Forms.Label
        Me.GB_Ps_Url = New System.Windows.Forms.GroupBox
        Me.Tx_Ps_Verbz = New System.Windows.Forms.TextBox
        Me.Lbl_Ps_verb = New System.Windows.Forms.Label
        Me.Tx_Ps_GoUrl = New System.Windows.Forms.TextBox
        Me.Lbl_Ps_url = New System.Windows.Forms.Label
        Me.TPIndexU = New System.Windows.Forms.TabPage
        Me.ConMenu_IndexU = New System.Windows.Forms.ContextMenu
        Me.ConMenu_Indexu_3 = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.ConMenu_IndexU_Free = New System.Windows.Forms.MenuItem
        Me.GB_Iu_Wzeit = New System.Windows.Forms.GroupBox
        Me.Lbl_Iu_Wsec = New System.Windows.Forms.Label
        Me.Tx_Iu_Wait = New System.Windows.Forms.TextBox
        Me.Lbl_Iu_wz = New System.Windows.Forms.Label
        Me.GB_Iu_Feld = New System.Windows.Forms.GroupBox
        Me.Tx_Iu_City = New System.Windows.Forms.TextBox
        Me.Lbl_Iu_City = New System.Windows.Forms.Label
        Me.Tx_Iu_Op_1_Category = New System.Windows.Forms.TextBox
        Me.Lbl_Iu_Op_1_Category = New System.Windows.Forms.Label
        Me.Tx_Iu_Hidden = New System.Windows.Forms.TextBox
        Me.Tx_Iu_DownLoadUrl = New System.Windows.Forms.TextBox
        Me.Lbl_Iu_Hidden = New System.Windows.Forms.Label
        Me.Lbl_Iu_DownLoadUrl = New System.Windows.Forms.Label
        Me.Tx_Iu_Eintrurl = New System.Windows.Forms.TextBox
        Me.Lbl_Iu_einturl = New System.Windows.Forms.Label
        Me.Tx_Iu_address = New System.Windows.Forms.TextBox
        Me.Lbl_Iu_address = New System.Windows.Forms.Label
        Me.Tx_Iu_Email = New System.Windows.Forms.TextBox
        Me.Lbl_Iu_email = New System.Windows.Forms.Label
        Me.Tx_Iu_Name = New System.Windows.Forms.TextBox
        Me.Lbl_Iu_name = New System.Windows.Forms.Label
        Me.Tx_Iu_Op_2_Category = New System.Windows.Forms.TextBox
        Me.Lbl_Iu_Op_2_Category = New System.Windows.Forms.Label
        Me.Tx_Iu_Category = New System.Windows.Forms.TextBox
        Me.Lbl_Iu_Category = New System.Windows.Forms.Label
        Me.Tx_Iu_Keywords_Maxz = New System.Windows.Forms.TextBox
        Me.Lbl_Iu_Keywords_max = New System.Windows.Forms.Label
        Me.Tx_Iu_Keywords = New System.Windows.Forms.TextBox
        Me.Lbl_Iu_Keywords = New System.Windows.Forms.Label
        Me.Tx_Iu_Description_Maxz = New System.Windows.Forms.TextBox
        Me.Lbl_Iu_Description_max = New System.Windows.Forms.Label
        Me.Tx_Iu_Description = New System.Windows.Forms.TextBox
        Me.Lbl_Iu_Description = New System.Windows.Forms.Label
        Me.Tx_Iu_Title_Maxz = New System.Windows.Forms.TextBox
        Me.Lbl_Iu_Title_max = New System.Windows.Forms.Label
        Me.Tx_Iu_Title = New System.Windows.Forms.TextBox
        Me.Lbl_Iu_title = New System.Windows.Forms.Label
        Me.GB_Iu_Url = New System.Windows.Forms.GroupBox
        Me.Tx_Iu_Verbz = New System.Windows.Forms.TextBox
        Me.Lbl_Iu_verb = New System.Windows.Forms.Label
        Me.Tx_Iu_GoUrl = New System.Windows.Forms.TextBox
        Me.Lbl_Iu_url = New System.Windows.Forms.Label
        Me.TPEasyLink = New System.Windows.Forms.TabPage
        Me.ConMenu_EasyLink = New System.Windows.Forms.ContextMenu
        Me.ConMenu_EasyLink_1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.ConMenu_EasyLink_2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.ConMenu_EasyLink_3 = New System.Windows.Forms.MenuItem
        Me.GB_Ey_Wzeit = New System.Windows.Forms.GroupBox
        Me.Lbl_Ey_wzeit = New System.Windows.Forms.Label
        Me.Tx_Ey_Wait = New System.Windows.Forms.TextBox
        Me.Lbl_Ey_wz = New System.Windows.Forms.Label
        Me.GB_Ey_Feld = New System.Windows.Forms.GroupBox
        Me.Tx_Ey_Import_Key = New System.Windows.Forms.TextBox
        Me.Lbl_Ey_Import_Key = New System.Windows.Forms.Label
        Me.Tx_Ey_PassWord = New System.Windows.Forms.TextBox
        Me.Lbl_Ey_PassWord = New System.Windows.Forms.Label
        Me.Tx_Ey_Eintrurl = New System.Windows.Forms.TextBox
        Me.Lbl_Ey_einturl = New System.Windows.Forms.Label
        Me.Tx_Ey_Email = New System.Windows.Forms.TextBox
        Me.Lbl_Ey_email = New System.Windows.Forms.Label
        Me.Tx_Ey_Land = New System.Windows.Forms.TextBox
        Me.Lbl_Ey_Land = New System.Windows.Forms.Label
        Me.Tx_Ey_Category = New System.Windows.Forms.TextBox
        Me.Lbl_Ey_Category = New System.Windows.Forms.Label
        Me.Tx_Ey_Keywords_MaxAnz = New System.Windows.Forms.TextBox
        Me.Lbl_Ey_KeyWord_Max = New System.Windows.Forms.Label
        Me.Tx_Ey_Keywords = New System.Windows.Forms.TextBox
        Me.Lbl_Ey_Keywords = New System.Windows.Forms.Label
        Me.Tx_Ey_Description_Maxz = New System.Windows.Forms.TextBox
        Me.Lbl_Ey_kbzmax = New System.Windows.Forms.Label
        Me.Tx_Ey_Description = New System.Windows.Forms.TextBox
        Me.Lbl_Ey_Description = New System.Windows.Forms.Label
        Me.Tx_Ey_Title_Maxz = New System.Windows.Forms.TextBox
        Me.Lbl_Ey_titmax = New System.Windows.Forms.Label
        Me.Tx_Ey_Title = New System.Windows.Forms.TextBox
        Me.Lbl_Ey_title = New System.Windows.Forms.Label
        Me.GB_Ey_Url = New System.Windows.Forms.GroupBox
        Me.Tx_Ey_Verbz = New System.Windows.Forms.TextBox
        Me.Lbl_Ey_verb = New System.Windows.Forms.Label
        Me.Tx_Ey_GoUrl = New System.Windows.Forms.TextBox
        Me.Lbl_Ey_url = New System.Windows.Forms.Label
        Me.TPdom = New System.Windows.Forms.TabPage
        Me.GBoxfilter = New System.Windows.Forms.GroupBox
        Me.TxFilter = New System.Windows.Forms.RichTextBox
        Me.lblfilter = New System.Windows.Forms.Label
        Me.pfadsuche = New System.Windows.Forms.FolderBrowserDialog
        Me.XpLetterBox1.SuspendLayout()
        Me.Tabopt.SuspendLayout()
        Me.TPind.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GBpfad.SuspendLayout()
        Me.GBoxalter.SuspendLayout()
        Me.TPGosshamer.SuspendLayout()
        Me.GB_1_GossA.SuspendLayout()
        Me.GB_2_GossA.SuspendLayout()
        Me.GB_3_GossA.SuspendLayout()
        Me.TPmeta.SuspendLayout()
        Me.GBoxmeta.SuspendLayout()
        Me.TPcon.SuspendLayout()
        Me.GBmisc.SuspendLayout()
        Me.GBtime.SuspendLayout()
        Me.TPlim.SuspendLayout()
        Me.GBsize.SuspendLayout()
        Me.GBdmax.SuspendLayout()
        Me.GBtiefe.SuspendLayout()
        Me.TPber.SuspendLayout()
        Me.GBoxver.SuspendLayout()
        Me.GBoxdom.SuspendLayout()
        Me.GBoxdat.SuspendLayout()
        Me.Tbkeyb.SuspendLayout()
        Me.GBoxKfilter.SuspendLayout()
        Me.TPimp.SuspendLayout()
        Me.GBWzeit.SuspendLayout()
        Me.GBfeld.SuspendLayout()
        Me.GBueb.SuspendLayout()
        Me.TPmyEngines.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TPpowerSeek.SuspendLayout()
        Me.GB_Ps_Wzeit.SuspendLayout()
        Me.GB_Ps_Feld.SuspendLayout()
        Me.GB_Ps_Url.SuspendLayout()
        Me.TPIndexU.SuspendLayout()
        Me.GB_Iu_Wzeit.SuspendLayout()
        Me.GB_Iu_Feld.SuspendLayout()
        Me.GB_Iu_Url.SuspendLayout()
        Me.TPEasyLink.SuspendLayout()
        Me.GB_Ey_Wzeit.SuspendLayout()
        Me.GB_Ey_Feld.SuspendLayout()
        Me.GB_Ey_Url.SuspendLayout()
        Me.TPdom.SuspendLayout()
        Me.GBoxfilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'XpLetterBox1
        '
        Me.XpLetterBox1.BackColor = System.Drawing.Color.Transparent
        Me.XpLetterBox1.Controls.Add(Me.Btnhelp)
        Me.XpLetterBox1.Controls.Add(Me.Btncanel)
        Me.XpLetterBox1.Controls.Add(Me.Btnok)
        Me.XpLetterBox1.Controls.Add(Me.Tabopt)
        Me.XpLetterBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XpLetterBox1.DockPadding.Bottom = 54
        Me.XpLetterBox1.DockPadding.Left = 16
        Me.XpLetterBox1.DockPadding.Right = 16
        Me.XpLetterBox1.DockPadding.Top = 58
        Me.XpLetterBox1.HeaderText = "Options"
        Me.XpLetterBox1.Icon = CType(resources.GetObject("XpLetterBox1.Icon"), System.Drawing.Icon)
        Me.XpLetterBox1.Location = New System.Drawing.Point(0, 0)
        Me.XpLetterBox1.Name = "XpLetterBox1"
        Me.XpLetterBox1.Size = New System.Drawing.Size(480, 568)
        Me.XpLetterBox1.TabIndex = 0
        '
        'Btnhelp
        '
        Me.Btnhelp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btnhelp.Location = New System.Drawing.Point(362, 533)
        Me.Btnhelp.Name = "Btnhelp"
        Me.Btnhelp.Size = New System.Drawing.Size(100, 25)
        Me.Btnhelp.TabIndex = 7
        Me.Btnhelp.Text = "Help"
        '
        'Btncanel
        '
        Me.Btncanel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btncanel.Location = New System.Drawing.Point(258, 533)
        Me.Btncanel.Name = "Btncanel"
        Me.Btncanel.Size = New System.Drawing.Size(100, 25)
        Me.Btncanel.TabIndex = 6
        Me.Btncanel.Text = "Canel"
        '
        'Btnok
        '
        Me.Btnok.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btnok.Location = New System.Drawing.Point(154, 533)
        Me.Btnok.Name = "Btnok"
        Me.Btnok.Size = New System.Drawing.Size(100, 25)
        Me.Btnok.TabIndex = 5
        Me.Btnok.Text = "OK"
        '
        'Tabopt
        '
        Me.Tabopt.Controls.Add(Me.TPind)
        Me.Tabopt.Controls.Add(Me.TPmeta)
        Me.Tabopt.Controls.Add(Me.TPcon)
        Me.Tabopt.Controls.Add(Me.TPlim)
        Me.Tabopt.Controls.Add(Me.TPber)
        Me.Tabopt.Controls.Add(Me.Tbkeyb)
        Me.Tabopt.Controls.Add(Me.TPimp)
        Me.Tabopt.Controls.Add(Me.TPmyEngines)
        Me.Tabopt.Controls.Add(Me.TPGosshamer)
        Me.Tabopt.Controls.Add(Me.TPpowerSeek)
        Me.Tabopt.Controls.Add(Me.TPIndexU)
        Me.Tabopt.Controls.Add(Me.TPEasyLink)
        Me.Tabopt.Controls.Add(Me.TPdom)
        Me.Tabopt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabopt.HotTrack = True
        Me.Tabopt.Location = New System.Drawing.Point(16, 58)
        Me.Tabopt.Multiline = True
        Me.Tabopt.Name = "Tabopt"
        Me.Tabopt.SelectedIndex = 0
        Me.Tabopt.Size = New System.Drawing.Size(448, 456)
        Me.Tabopt.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.Tabopt.TabIndex = 2
        Me.Tabopt.TabStop = False
        '
        'TPind
        '
        Me.TPind.Controls.Add(Me.GroupBox1)
        Me.TPind.Controls.Add(Me.GBpfad)
        Me.TPind.Controls.Add(Me.GBoxalter)
        Me.TPind.Location = New System.Drawing.Point(4, 58)
        Me.TPind.Name = "TPind"
        Me.TPind.Size = New System.Drawing.Size(440, 394)
        Me.TPind.TabIndex = 0
        Me.TPind.Text = "Indexierung"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RB_EasyLink)
        Me.GroupBox1.Controls.Add(Me.RB_IndexU)
        Me.GroupBox1.Controls.Add(Me.RB_PowerSeek)
        Me.GroupBox1.Controls.Add(Me.RB_Gossamer)
        Me.GroupBox1.Controls.Add(Me.RB_MyEngines)
        Me.GroupBox1.Controls.Add(Me.RB_Export)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(8, 232)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(424, 128)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Export"
        '
        'RB_EasyLink
        '
        Me.RB_EasyLink.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RB_EasyLink.Location = New System.Drawing.Point(150, 72)
        Me.RB_EasyLink.Name = "RB_EasyLink"
        Me.RB_EasyLink.Size = New System.Drawing.Size(120, 24)
        Me.RB_EasyLink.TabIndex = 5
        Me.RB_EasyLink.Text = "EasyLink"
        '
        'RB_IndexU
        '
        Me.RB_IndexU.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RB_IndexU.Location = New System.Drawing.Point(150, 48)
        Me.RB_IndexU.Name = "RB_IndexU"
        Me.RB_IndexU.Size = New System.Drawing.Size(120, 24)
        Me.RB_IndexU.TabIndex = 4
        Me.RB_IndexU.TabStop = True
        Me.RB_IndexU.Text = "IndexU"
        '
        'RB_PowerSeek
        '
        Me.RB_PowerSeek.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RB_PowerSeek.Location = New System.Drawing.Point(150, 24)
        Me.RB_PowerSeek.Name = "RB_PowerSeek"
        Me.RB_PowerSeek.Size = New System.Drawing.Size(120, 20)
        Me.RB_PowerSeek.TabIndex = 3
        Me.RB_PowerSeek.TabStop = True
        Me.RB_PowerSeek.Text = "PowerSeek SQL"
        '
        'RB_Gossamer
        '
        Me.RB_Gossamer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RB_Gossamer.Location = New System.Drawing.Point(16, 72)
        Me.RB_Gossamer.Name = "RB_Gossamer"
        Me.RB_Gossamer.Size = New System.Drawing.Size(120, 20)
        Me.RB_Gossamer.TabIndex = 2
        Me.RB_Gossamer.TabStop = True
        Me.RB_Gossamer.Text = "Gossamer/Links2"
        '
        'RB_MyEngines
        '
        Me.RB_MyEngines.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RB_MyEngines.ForeColor = System.Drawing.Color.Black
        Me.RB_MyEngines.Location = New System.Drawing.Point(16, 48)
        Me.RB_MyEngines.Name = "RB_MyEngines"
        Me.RB_MyEngines.Size = New System.Drawing.Size(120, 20)
        Me.RB_MyEngines.TabIndex = 1
        Me.RB_MyEngines.TabStop = True
        Me.RB_MyEngines.Text = "myEngines"
        '
        'RB_Export
        '
        Me.RB_Export.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RB_Export.ForeColor = System.Drawing.Color.Black
        Me.RB_Export.Location = New System.Drawing.Point(16, 24)
        Me.RB_Export.Name = "RB_Export"
        Me.RB_Export.Size = New System.Drawing.Size(120, 20)
        Me.RB_Export.TabIndex = 0
        Me.RB_Export.TabStop = True
        Me.RB_Export.Text = "Catalog Export"
        '
        'GBpfad
        '
        Me.GBpfad.Controls.Add(Me.Btnpfad)
        Me.GBpfad.Controls.Add(Me.GBTpfad)
        Me.GBpfad.Controls.Add(Me.GBlblpfad)
        Me.GBpfad.ForeColor = System.Drawing.Color.Black
        Me.GBpfad.Location = New System.Drawing.Point(8, 128)
        Me.GBpfad.Name = "GBpfad"
        Me.GBpfad.Size = New System.Drawing.Size(424, 88)
        Me.GBpfad.TabIndex = 1
        Me.GBpfad.TabStop = False
        Me.GBpfad.Text = "Datenpfad"
        '
        'Btnpfad
        '
        Me.Btnpfad.ForeColor = System.Drawing.SystemColors.Control
        Me.Btnpfad.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btnpfad.ImageIndex = 1
        Me.Btnpfad.ImageList = Me.Ilist
        Me.Btnpfad.Location = New System.Drawing.Point(296, 46)
        Me.Btnpfad.Name = "Btnpfad"
        Me.Btnpfad.Size = New System.Drawing.Size(25, 25)
        Me.Btnpfad.TabIndex = 2
        Me.Btnpfad.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Ilist
        '
        Me.Ilist.ImageSize = New System.Drawing.Size(20, 20)
        Me.Ilist.ImageStream = CType(resources.GetObject("Ilist.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Ilist.TransparentColor = System.Drawing.Color.Transparent
        '
        'GBTpfad
        '
        Me.GBTpfad.Location = New System.Drawing.Point(16, 48)
        Me.GBTpfad.Name = "GBTpfad"
        Me.GBTpfad.Size = New System.Drawing.Size(272, 20)
        Me.GBTpfad.TabIndex = 1
        Me.GBTpfad.Text = ""
        Me.GBTpfad.WordWrap = False
        '
        'GBlblpfad
        '
        Me.GBlblpfad.AutoSize = True
        Me.GBlblpfad.ForeColor = System.Drawing.Color.Black
        Me.GBlblpfad.Location = New System.Drawing.Point(16, 24)
        Me.GBlblpfad.Name = "GBlblpfad"
        Me.GBlblpfad.Size = New System.Drawing.Size(112, 16)
        Me.GBlblpfad.TabIndex = 0
        Me.GBlblpfad.Text = "Programm Datenpfad"
        '
        'GBoxalter
        '
        Me.GBoxalter.Controls.Add(Me.CBoxjahr)
        Me.GBoxalter.Controls.Add(Me.GBTjahr)
        Me.GBoxalter.Controls.Add(Me.GBlblalter)
        Me.GBoxalter.ForeColor = System.Drawing.Color.Black
        Me.GBoxalter.Location = New System.Drawing.Point(8, 8)
        Me.GBoxalter.Name = "GBoxalter"
        Me.GBoxalter.Size = New System.Drawing.Size(424, 104)
        Me.GBoxalter.TabIndex = 0
        Me.GBoxalter.TabStop = False
        Me.GBoxalter.Text = "Dokumenten Alter"
        '
        'CBoxjahr
        '
        Me.CBoxjahr.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CBoxjahr.ForeColor = System.Drawing.Color.Black
        Me.CBoxjahr.Location = New System.Drawing.Point(64, 72)
        Me.CBoxjahr.Name = "CBoxjahr"
        Me.CBoxjahr.Size = New System.Drawing.Size(352, 16)
        Me.CBoxjahr.TabIndex = 2
        Me.CBoxjahr.Text = "Jahr, ab wann die Seiten berücksichtigt werden."
        '
        'GBTjahr
        '
        Me.GBTjahr.Location = New System.Drawing.Point(16, 70)
        Me.GBTjahr.MaxLength = 4
        Me.GBTjahr.Name = "GBTjahr"
        Me.GBTjahr.Size = New System.Drawing.Size(32, 20)
        Me.GBTjahr.TabIndex = 1
        Me.GBTjahr.Text = "2004"
        '
        'GBlblalter
        '
        Me.GBlblalter.ForeColor = System.Drawing.Color.Black
        Me.GBlblalter.Location = New System.Drawing.Point(16, 16)
        Me.GBlblalter.Name = "GBlblalter"
        Me.GBlblalter.Size = New System.Drawing.Size(392, 48)
        Me.GBlblalter.TabIndex = 0
        Me.GBlblalter.Text = "Hier können Sie einstellen, ab welchem Jahr die Seiten berücksichtigt werden und i" & _
            "m Index aufgenommen werden."
        '
        'TPGosshamer
        '
        Me.TPGosshamer.Controls.Add(Me.GB_1_GossA)
        Me.TPGosshamer.Controls.Add(Me.GB_2_GossA)
        Me.TPGosshamer.Controls.Add(Me.GB_3_GossA)
        Me.TPGosshamer.Location = New System.Drawing.Point(4, 40)
        Me.TPGosshamer.Name = "TPGosshamer"
        Me.TPGosshamer.Size = New System.Drawing.Size(440, 412)
        Me.TPGosshamer.TabIndex = 9
        Me.TPGosshamer.Text = "Gosshamer/Links2"
        Me.TPGosshamer.Visible = False
        '
        'GB_1_GossA
        '
        Me.GB_1_GossA.Controls.Add(Me.TxGoss_Vbz)
        Me.GB_1_GossA.Controls.Add(Me.Lbl_GossA_Vbz)
        Me.GB_1_GossA.Controls.Add(Me.TxGoss_Ubg_Url)
        Me.GB_1_GossA.Controls.Add(Me.Lbl_GossA_Ubg_Url)
        Me.GB_1_GossA.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GB_1_GossA.Location = New System.Drawing.Point(8, 18)
        Me.GB_1_GossA.Name = "GB_1_GossA"
        Me.GB_1_GossA.Size = New System.Drawing.Size(424, 80)
        Me.GB_1_GossA.TabIndex = 9
        Me.GB_1_GossA.TabStop = False
        Me.GB_1_GossA.Text = "Übergabe URL"
        '
        'TxGoss_Vbz
        '
        Me.TxGoss_Vbz.Location = New System.Drawing.Point(367, 48)
        Me.TxGoss_Vbz.Name = "TxGoss_Vbz"
        Me.TxGoss_Vbz.Size = New System.Drawing.Size(20, 20)
        Me.TxGoss_Vbz.TabIndex = 3
        Me.TxGoss_Vbz.TabStop = False
        Me.TxGoss_Vbz.Text = ""
        '
        'Lbl_GossA_Vbz
        '
        Me.Lbl_GossA_Vbz.AutoSize = True
        Me.Lbl_GossA_Vbz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_GossA_Vbz.Location = New System.Drawing.Point(10, 50)
        Me.Lbl_GossA_Vbz.Name = "Lbl_GossA_Vbz"
        Me.Lbl_GossA_Vbz.Size = New System.Drawing.Size(191, 16)
        Me.Lbl_GossA_Vbz.TabIndex = 2
        Me.Lbl_GossA_Vbz.Text = "Verbindungszeichen der Datenfelder:"
        Me.Lbl_GossA_Vbz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxGoss_Ubg_Url
        '
        Me.TxGoss_Ubg_Url.Location = New System.Drawing.Point(88, 21)
        Me.TxGoss_Ubg_Url.Name = "TxGoss_Ubg_Url"
        Me.TxGoss_Ubg_Url.Size = New System.Drawing.Size(300, 20)
        Me.TxGoss_Ubg_Url.TabIndex = 1
        Me.TxGoss_Ubg_Url.TabStop = False
        Me.TxGoss_Ubg_Url.Text = ""
        '
        'Lbl_GossA_Ubg_Url
        '
        Me.Lbl_GossA_Ubg_Url.AutoSize = True
        Me.Lbl_GossA_Ubg_Url.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_GossA_Ubg_Url.Location = New System.Drawing.Point(10, 23)
        Me.Lbl_GossA_Ubg_Url.Name = "Lbl_GossA_Ubg_Url"
        Me.Lbl_GossA_Ubg_Url.Size = New System.Drawing.Size(22, 16)
        Me.Lbl_GossA_Ubg_Url.TabIndex = 0
        Me.Lbl_GossA_Ubg_Url.Text = "Url:"
        Me.Lbl_GossA_Ubg_Url.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GB_2_GossA
        '
        Me.GB_2_GossA.Controls.Add(Me.TxGoss_Add)
        Me.GB_2_GossA.Controls.Add(Me.TxGoss_CMail)
        Me.GB_2_GossA.Controls.Add(Me.Lbl_GossA_LAdd)
        Me.GB_2_GossA.Controls.Add(Me.TxGoss_CName)
        Me.GB_2_GossA.Controls.Add(Me.Lbl_GossA_Mail)
        Me.GB_2_GossA.Controls.Add(Me.TxGoss_Add_Url)
        Me.GB_2_GossA.Controls.Add(Me.Lbl_GossA_Name)
        Me.GB_2_GossA.Controls.Add(Me.Lbl_GossA_Url)
        Me.GB_2_GossA.Controls.Add(Me.TxGoss_Cat)
        Me.GB_2_GossA.Controls.Add(Me.Lbl_GossA_Cat)
        Me.GB_2_GossA.Controls.Add(Me.TxGoss_Desc_Maxc)
        Me.GB_2_GossA.Controls.Add(Me.Lbl_GossA_Desc_MaxC)
        Me.GB_2_GossA.Controls.Add(Me.TxGoss_Desc)
        Me.GB_2_GossA.Controls.Add(Me.Lbl_GossA_Desc)
        Me.GB_2_GossA.Controls.Add(Me.TxGoss_Title_Maxc)
        Me.GB_2_GossA.Controls.Add(Me.Lbl_GossA_Title_MaxC)
        Me.GB_2_GossA.Controls.Add(Me.TxGoss_Title)
        Me.GB_2_GossA.Controls.Add(Me.Lbl_GossA_Title)
        Me.GB_2_GossA.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GB_2_GossA.Location = New System.Drawing.Point(8, 106)
        Me.GB_2_GossA.Name = "GB_2_GossA"
        Me.GB_2_GossA.Size = New System.Drawing.Size(424, 193)
        Me.GB_2_GossA.TabIndex = 10
        Me.GB_2_GossA.TabStop = False
        Me.GB_2_GossA.Text = "Datenfelder für die Übergabe"
        '
        'TxGoss_Add
        '
        Me.TxGoss_Add.Location = New System.Drawing.Point(122, 159)
        Me.TxGoss_Add.Name = "TxGoss_Add"
        Me.TxGoss_Add.Size = New System.Drawing.Size(270, 20)
        Me.TxGoss_Add.TabIndex = 26
        Me.TxGoss_Add.Text = ""
        '
        'TxGoss_CMail
        '
        Me.TxGoss_CMail.Location = New System.Drawing.Point(122, 136)
        Me.TxGoss_CMail.Name = "TxGoss_CMail"
        Me.TxGoss_CMail.Size = New System.Drawing.Size(270, 20)
        Me.TxGoss_CMail.TabIndex = 25
        Me.TxGoss_CMail.Text = ""
        '
        'Lbl_GossA_LAdd
        '
        Me.Lbl_GossA_LAdd.AutoSize = True
        Me.Lbl_GossA_LAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_GossA_LAdd.Location = New System.Drawing.Point(10, 161)
        Me.Lbl_GossA_LAdd.Name = "Lbl_GossA_LAdd"
        Me.Lbl_GossA_LAdd.Size = New System.Drawing.Size(54, 16)
        Me.Lbl_GossA_LAdd.TabIndex = 24
        Me.Lbl_GossA_LAdd.Text = "Add. Link:"
        Me.Lbl_GossA_LAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxGoss_CName
        '
        Me.TxGoss_CName.Location = New System.Drawing.Point(122, 113)
        Me.TxGoss_CName.Name = "TxGoss_CName"
        Me.TxGoss_CName.Size = New System.Drawing.Size(270, 20)
        Me.TxGoss_CName.TabIndex = 23
        Me.TxGoss_CName.TabStop = False
        Me.TxGoss_CName.Text = ""
        '
        'Lbl_GossA_Mail
        '
        Me.Lbl_GossA_Mail.AutoSize = True
        Me.Lbl_GossA_Mail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_GossA_Mail.Location = New System.Drawing.Point(10, 138)
        Me.Lbl_GossA_Mail.Name = "Lbl_GossA_Mail"
        Me.Lbl_GossA_Mail.Size = New System.Drawing.Size(76, 16)
        Me.Lbl_GossA_Mail.TabIndex = 22
        Me.Lbl_GossA_Mail.Text = "Kontakt eMail:"
        Me.Lbl_GossA_Mail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxGoss_Add_Url
        '
        Me.TxGoss_Add_Url.Location = New System.Drawing.Point(122, 90)
        Me.TxGoss_Add_Url.Name = "TxGoss_Add_Url"
        Me.TxGoss_Add_Url.Size = New System.Drawing.Size(270, 20)
        Me.TxGoss_Add_Url.TabIndex = 21
        Me.TxGoss_Add_Url.TabStop = False
        Me.TxGoss_Add_Url.Text = ""
        '
        'Lbl_GossA_Name
        '
        Me.Lbl_GossA_Name.AutoSize = True
        Me.Lbl_GossA_Name.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_GossA_Name.Location = New System.Drawing.Point(10, 115)
        Me.Lbl_GossA_Name.Name = "Lbl_GossA_Name"
        Me.Lbl_GossA_Name.Size = New System.Drawing.Size(79, 16)
        Me.Lbl_GossA_Name.TabIndex = 20
        Me.Lbl_GossA_Name.Text = "Kontakt Name:"
        Me.Lbl_GossA_Name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl_GossA_Url
        '
        Me.Lbl_GossA_Url.AutoSize = True
        Me.Lbl_GossA_Url.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_GossA_Url.Location = New System.Drawing.Point(10, 92)
        Me.Lbl_GossA_Url.Name = "Lbl_GossA_Url"
        Me.Lbl_GossA_Url.Size = New System.Drawing.Size(22, 16)
        Me.Lbl_GossA_Url.TabIndex = 16
        Me.Lbl_GossA_Url.Text = "Url:"
        Me.Lbl_GossA_Url.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxGoss_Cat
        '
        Me.TxGoss_Cat.Location = New System.Drawing.Point(122, 67)
        Me.TxGoss_Cat.Name = "TxGoss_Cat"
        Me.TxGoss_Cat.Size = New System.Drawing.Size(270, 20)
        Me.TxGoss_Cat.TabIndex = 13
        Me.TxGoss_Cat.TabStop = False
        Me.TxGoss_Cat.Text = ""
        '
        'Lbl_GossA_Cat
        '
        Me.Lbl_GossA_Cat.AutoSize = True
        Me.Lbl_GossA_Cat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_GossA_Cat.Location = New System.Drawing.Point(10, 69)
        Me.Lbl_GossA_Cat.Name = "Lbl_GossA_Cat"
        Me.Lbl_GossA_Cat.Size = New System.Drawing.Size(56, 16)
        Me.Lbl_GossA_Cat.TabIndex = 12
        Me.Lbl_GossA_Cat.Text = "Categorie:"
        Me.Lbl_GossA_Cat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxGoss_Desc_Maxc
        '
        Me.TxGoss_Desc_Maxc.Location = New System.Drawing.Point(360, 44)
        Me.TxGoss_Desc_Maxc.MaxLength = 5
        Me.TxGoss_Desc_Maxc.Name = "TxGoss_Desc_Maxc"
        Me.TxGoss_Desc_Maxc.Size = New System.Drawing.Size(32, 20)
        Me.TxGoss_Desc_Maxc.TabIndex = 7
        Me.TxGoss_Desc_Maxc.TabStop = False
        Me.TxGoss_Desc_Maxc.Text = ""
        '
        'Lbl_GossA_Desc_MaxC
        '
        Me.Lbl_GossA_Desc_MaxC.AutoSize = True
        Me.Lbl_GossA_Desc_MaxC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_GossA_Desc_MaxC.Location = New System.Drawing.Point(265, 46)
        Me.Lbl_GossA_Desc_MaxC.Name = "Lbl_GossA_Desc_MaxC"
        Me.Lbl_GossA_Desc_MaxC.Size = New System.Drawing.Size(75, 16)
        Me.Lbl_GossA_Desc_MaxC.TabIndex = 6
        Me.Lbl_GossA_Desc_MaxC.Text = "max. Zeichen:"
        Me.Lbl_GossA_Desc_MaxC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxGoss_Desc
        '
        Me.TxGoss_Desc.Location = New System.Drawing.Point(122, 44)
        Me.TxGoss_Desc.Name = "TxGoss_Desc"
        Me.TxGoss_Desc.Size = New System.Drawing.Size(140, 20)
        Me.TxGoss_Desc.TabIndex = 5
        Me.TxGoss_Desc.TabStop = False
        Me.TxGoss_Desc.Text = ""
        '
        'Lbl_GossA_Desc
        '
        Me.Lbl_GossA_Desc.AutoSize = True
        Me.Lbl_GossA_Desc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_GossA_Desc.Location = New System.Drawing.Point(10, 46)
        Me.Lbl_GossA_Desc.Name = "Lbl_GossA_Desc"
        Me.Lbl_GossA_Desc.Size = New System.Drawing.Size(77, 16)
        Me.Lbl_GossA_Desc.TabIndex = 4
        Me.Lbl_GossA_Desc.Text = "Beschreibung:"
        Me.Lbl_GossA_Desc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxGoss_Title_Maxc
        '
        Me.TxGoss_Title_Maxc.Location = New System.Drawing.Point(360, 21)
        Me.TxGoss_Title_Maxc.MaxLength = 5
        Me.TxGoss_Title_Maxc.Name = "TxGoss_Title_Maxc"
        Me.TxGoss_Title_Maxc.Size = New System.Drawing.Size(32, 20)
        Me.TxGoss_Title_Maxc.TabIndex = 3
        Me.TxGoss_Title_Maxc.TabStop = False
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class
