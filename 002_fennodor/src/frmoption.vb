Partial Public Class frmoption
    Inherits System.Windows.Forms.Form

#Region " Vom Windows Form Designer generierter Code "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'GBTxname
        '
        Me.GBTxname.Size = New System.Drawing.Size(270, 20)
        Me.GBTxname.TabIndex = 21
        Me.GBTxname.TabStop = False
        Me.GBTxname.Text = ""
        '
        'lblname
        '
        Me.lblname.AutoSize = True
        Me.lblname.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblname.Location = New System.Drawing.Point(10, 136)
        Me.lblname.Name = "lblname"
        Me.lblname.Size = New System.Drawing.Size(38, 16)
        Me.lblname.TabIndex = 20
        Me.lblname.Text = "Name:"
        Me.lblname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GBTxsidedate
        '
        Me.GBTxsidedate.Location = New System.Drawing.Point(328, 113)
        Me.GBTxsidedate.Name = "GBTxsidedate"
        Me.GBTxsidedate.Size = New System.Drawing.Size(64, 20)
        Me.GBTxsidedate.TabIndex = 19
        Me.GBTxsidedate.Text = ""
        '
        'lblsidedate
        '
        Me.lblsidedate.AutoSize = True
        Me.lblsidedate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblsidedate.Location = New System.Drawing.Point(220, 113)
        Me.lblsidedate.Name = "lblsidedate"
        Me.lblsidedate.Size = New System.Drawing.Size(71, 16)
        Me.lblsidedate.TabIndex = 18
        Me.lblsidedate.Text = "Seitendatum:"
        Me.lblsidedate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GBTxcatkz
        '
        Me.GBTxcatkz.Location = New System.Drawing.Point(122, 113)
        Me.GBTxcatkz.Name = "GBTxcatkz"
        Me.GBTxcatkz.Size = New System.Drawing.Size(90, 20)
        Me.GBTxcatkz.TabIndex = 17
        Me.GBTxcatkz.TabStop = False
        Me.GBTxcatkz.Text = ""
        '
        'lblcatkz
        '
        Me.lblcatkz.AutoSize = True
        Me.lblcatkz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblcatkz.Location = New System.Drawing.Point(10, 113)
        Me.lblcatkz.Name = "lblcatkz"
        Me.lblcatkz.Size = New System.Drawing.Size(66, 16)
        Me.lblcatkz.TabIndex = 16
        Me.lblcatkz.Text = "Catalog Kz.:"
        Me.lblcatkz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GBTxkeymax
        '
        Me.GBTxkeymax.Location = New System.Drawing.Point(360, 90)
        Me.GBTxkeymax.MaxLength = 5
        Me.GBTxkeymax.Name = "GBTxkeymax"
        Me.GBTxkeymax.Size = New System.Drawing.Size(32, 20)
        Me.GBTxkeymax.TabIndex = 15
        Me.GBTxkeymax.TabStop = False
        Me.GBTxkeymax.Text = ""
        '
        'lblkeymax
        '
        Me.lblkeymax.AutoSize = True
        Me.lblkeymax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblkeymax.Location = New System.Drawing.Point(265, 90)
        Me.lblkeymax.Name = "lblkeymax"
        Me.lblkeymax.Size = New System.Drawing.Size(75, 16)
        Me.lblkeymax.TabIndex = 14
        Me.lblkeymax.Text = "max. Zeichen:"
        Me.lblkeymax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GBTxkey
        '
        Me.GBTxkey.Location = New System.Drawing.Point(122, 90)
        Me.GBTxkey.Name = "GBTxkey"
        Me.GBTxkey.Size = New System.Drawing.Size(140, 20)
        Me.GBTxkey.TabIndex = 13
        Me.GBTxkey.TabStop = False
        Me.GBTxkey.Text = ""
        '
        'lblkey
        '
        Me.lblkey.AutoSize = True
        Me.lblkey.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblkey.Location = New System.Drawing.Point(10, 90)
        Me.lblkey.Name = "lblkey"
        Me.lblkey.Size = New System.Drawing.Size(57, 16)
        Me.lblkey.TabIndex = 12
        Me.lblkey.Text = "Keywords:"
        Me.lblkey.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GBTxbesmax
        '
        Me.GBTxbesmax.Location = New System.Drawing.Point(360, 67)
        Me.GBTxbesmax.MaxLength = 5
        Me.GBTxbesmax.Name = "GBTxbesmax"
        Me.GBTxbesmax.Size = New System.Drawing.Size(32, 20)
        Me.GBTxbesmax.TabIndex = 11
        Me.GBTxbesmax.TabStop = False
        Me.GBTxbesmax.Text = ""
        '
        'lblbesmax
        '
        Me.lblbesmax.AutoSize = True
        Me.lblbesmax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblbesmax.Location = New System.Drawing.Point(265, 67)
        Me.lblbesmax.Name = "lblbesmax"
        Me.lblbesmax.Size = New System.Drawing.Size(75, 16)
        Me.lblbesmax.TabIndex = 10
        Me.lblbesmax.Text = "max. Zeichen:"
        Me.lblbesmax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GBTxbes
        '
        Me.GBTxbes.Location = New System.Drawing.Point(122, 67)
        Me.GBTxbes.Name = "GBTxbes"
        Me.GBTxbes.Size = New System.Drawing.Size(140, 20)
        Me.GBTxbes.TabIndex = 9
        Me.GBTxbes.TabStop = False
        Me.GBTxbes.Text = ""
        '
        'lblbes
        '
        Me.lblbes.AutoSize = True
        Me.lblbes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblbes.Location = New System.Drawing.Point(10, 67)
        Me.lblbes.Name = "lblbes"
        Me.lblbes.Size = New System.Drawing.Size(77, 16)
        Me.lblbes.TabIndex = 8
        Me.lblbes.Text = "Beschreibung:"
        Me.lblbes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GBTxkbzmax
        '
        Me.GBTxkbzmax.Location = New System.Drawing.Point(360, 44)
        Me.GBTxkbzmax.MaxLength = 5
        Me.GBTxkbzmax.Name = "GBTxkbzmax"
        Me.GBTxkbzmax.Size = New System.Drawing.Size(32, 20)
        Me.GBTxkbzmax.TabIndex = 7
        Me.GBTxkbzmax.TabStop = False
        Me.GBTxkbzmax.Text = ""
        '
        'lblkbzmax
        '
        Me.lblkbzmax.AutoSize = True
        Me.lblkbzmax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblkbzmax.Location = New System.Drawing.Point(265, 44)
        Me.lblkbzmax.Name = "lblkbzmax"
        Me.lblkbzmax.Size = New System.Drawing.Size(75, 16)
        Me.lblkbzmax.TabIndex = 6
        Me.lblkbzmax.Text = "max. Zeichen:"
        Me.lblkbzmax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GBTxkbz
        '
        Me.GBTxkbz.Location = New System.Drawing.Point(122, 44)
        Me.GBTxkbz.Name = "GBTxkbz"
        Me.GBTxkbz.Size = New System.Drawing.Size(140, 20)
        Me.GBTxkbz.TabIndex = 5
        Me.GBTxkbz.TabStop = False
        Me.GBTxkbz.Text = ""
        '
        'lblkbz
        '
        Me.lblkbz.AutoSize = True
        Me.lblkbz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblkbz.Location = New System.Drawing.Point(10, 44)
        Me.lblkbz.Name = "lblkbz"
        Me.lblkbz.Size = New System.Drawing.Size(78, 16)
        Me.lblkbz.TabIndex = 4
        Me.lblkbz.Text = "Kurze Beschr.:"
        Me.lblkbz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GBTxtittmaxz
        '
        Me.GBTxtittmaxz.Location = New System.Drawing.Point(360, 21)
        Me.GBTxtittmaxz.MaxLength = 5
        Me.GBTxtittmaxz.Name = "GBTxtittmaxz"
        Me.GBTxtittmaxz.Size = New System.Drawing.Size(32, 20)
        Me.GBTxtittmaxz.TabIndex = 3
        Me.GBTxtittmaxz.TabStop = False
        Me.GBTxtittmaxz.Text = ""
        '
        'lbltitmax
        '
        Me.lbltitmax.AutoSize = True
        Me.lbltitmax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbltitmax.Location = New System.Drawing.Point(265, 21)
        Me.lbltitmax.Name = "lbltitmax"
        Me.lbltitmax.Size = New System.Drawing.Size(75, 16)
        Me.lbltitmax.TabIndex = 2
        Me.lbltitmax.Text = "max. Zeichen:"
        Me.lbltitmax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GBTxtit
        '
        Me.GBTxtit.Location = New System.Drawing.Point(122, 21)
        Me.GBTxtit.Name = "GBTxtit"
        Me.GBTxtit.Size = New System.Drawing.Size(140, 20)
        Me.GBTxtit.TabIndex = 1
        Me.GBTxtit.TabStop = False
        Me.GBTxtit.Text = ""
        '
        'lbltit
        '
        Me.lbltit.AutoSize = True
        Me.lbltit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbltit.Location = New System.Drawing.Point(10, 21)
        Me.lbltit.Name = "lbltit"
        Me.lbltit.Size = New System.Drawing.Size(29, 16)
        Me.lbltit.TabIndex = 0
        Me.lbltit.Text = "Titel:"
        Me.lbltit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GBueb
        '
        Me.GBueb.Controls.Add(Me.GBTxverb)
        Me.GBueb.Controls.Add(Me.lblverb)
        Me.GBueb.Controls.Add(Me.GBTxurl)
        Me.GBueb.Controls.Add(Me.lblurl)
        Me.GBueb.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GBueb.Location = New System.Drawing.Point(8, 8)
        Me.GBueb.Name = "GBueb"
        Me.GBueb.Size = New System.Drawing.Size(424, 80)
        Me.GBueb.TabIndex = 0
        Me.GBueb.TabStop = False
        Me.GBueb.Text = "Übergabe URL"
        '
        'GBTxverb
        '
        Me.GBTxverb.Location = New System.Drawing.Point(367, 48)
        Me.GBTxverb.Name = "GBTxverb"
        Me.GBTxverb.Size = New System.Drawing.Size(20, 20)
        Me.GBTxverb.TabIndex = 3
        Me.GBTxverb.TabStop = False
        Me.GBTxverb.Text = ""
        '
        'lblverb
        '
        Me.lblverb.AutoSize = True
        Me.lblverb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblverb.Location = New System.Drawing.Point(10, 48)
        Me.lblverb.Name = "lblverb"
        Me.lblverb.Size = New System.Drawing.Size(191, 16)
        Me.lblverb.TabIndex = 2
        Me.lblverb.Text = "Verbindungszeichen der Datenfelder:"
        Me.lblverb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GBTxurl
        '
        Me.GBTxurl.Location = New System.Drawing.Point(88, 21)
        Me.GBTxurl.Name = "GBTxurl"
        Me.GBTxurl.Size = New System.Drawing.Size(300, 20)
        Me.GBTxurl.TabIndex = 1
        Me.GBTxurl.TabStop = False
        Me.GBTxurl.Text = ""
        '
        'lblurl
        '
        Me.lblurl.AutoSize = True
        Me.lblurl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblurl.Location = New System.Drawing.Point(10, 21)
        Me.lblurl.Name = "lblurl"
        Me.lblurl.Size = New System.Drawing.Size(22, 16)
        Me.lblurl.TabIndex = 0
        Me.lblurl.Text = "Url:"
        Me.lblurl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TPmyEngines
        '
        Me.TPmyEngines.ContextMenu = Me.ConMenu_MyEngines
        Me.TPmyEngines.Controls.Add(Me.GroupBox4)
        Me.TPmyEngines.Controls.Add(Me.GroupBox5)
        Me.TPmyEngines.Controls.Add(Me.GroupBox6)
        Me.TPmyEngines.Location = New System.Drawing.Point(4, 40)
        Me.TPmyEngines.Name = "TPmyEngines"
        Me.TPmyEngines.Size = New System.Drawing.Size(440, 412)
        Me.TPmyEngines.TabIndex = 8
        Me.TPmyEngines.Text = "myEngines"
        Me.TPmyEngines.Visible = False
        '
        'ConMenu_MyEngines
        '
        Me.ConMenu_MyEngines.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ConMenu_MyEngines_1})
        '
        'ConMenu_MyEngines_1
        '
        Me.ConMenu_MyEngines_1.Index = 0
        Me.ConMenu_MyEngines_1.Text = "Variablen für MyEngines"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.TxEngWtime)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GroupBox4.Location = New System.Drawing.Point(8, 318)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(424, 56)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Wartezeit"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(300, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(58, 16)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Sekunden."
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxEngWtime
        '
        Me.TxEngWtime.Location = New System.Drawing.Point(260, 24)
        Me.TxEngWtime.MaxLength = 3
        Me.TxEngWtime.Name = "TxEngWtime"
        Me.TxEngWtime.Size = New System.Drawing.Size(32, 20)
        Me.TxEngWtime.TabIndex = 1
        Me.TxEngWtime.TabStop = False
        Me.TxEngWtime.Text = ""
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(10, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(177, 16)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Wartezeit zwischen der Übergabe:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TxEngAgb)
        Me.GroupBox5.Controls.Add(Me.TxEngPass)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.TxEngeMail)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.TxEngAddUrl)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.TxEngCategorie)
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.TxEngKeywMax)
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Controls.Add(Me.TxEngKeyw)
        Me.GroupBox5.Controls.Add(Me.Label26)
        Me.GroupBox5.Controls.Add(Me.TxEngDescMax)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.TxEngDesc)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.TxEngTiMax)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.TxEngTi)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GroupBox5.Location = New System.Drawing.Point(8, 94)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(424, 216)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Datenfelder für die Übergabe"
        '
        'TxEngAgb
        '
        Me.TxEngAgb.Location = New System.Drawing.Point(122, 182)
        Me.TxEngAgb.Name = "TxEngAgb"
        Me.TxEngAgb.Size = New System.Drawing.Size(270, 20)
        Me.TxEngAgb.TabIndex = 26
        Me.TxEngAgb.Text = ""
        '
        'TxEngPass
        '
        Me.TxEngPass.Location = New System.Drawing.Point(122, 159)
        Me.TxEngPass.Name = "TxEngPass"
        Me.TxEngPass.Size = New System.Drawing.Size(270, 20)
        Me.TxEngPass.TabIndex = 25
        Me.TxEngPass.Text = ""
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(10, 182)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(33, 16)
        Me.Label18.TabIndex = 24
        Me.Label18.Text = "Agbs:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxEngeMail
        '
        Me.TxEngeMail.Location = New System.Drawing.Point(122, 136)
        Me.TxEngeMail.Name = "TxEngeMail"
        Me.TxEngeMail.Size = New System.Drawing.Size(270, 20)
        Me.TxEngeMail.TabIndex = 23
        Me.TxEngeMail.TabStop = False
        Me.TxEngeMail.Text = ""
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(10, 159)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(57, 16)
        Me.Label19.TabIndex = 22
        Me.Label19.Text = "Password:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxEngAddUrl
        '
        Me.TxEngAddUrl.Location = New System.Drawing.Point(122, 113)
        Me.TxEngAddUrl.Name = "TxEngAddUrl"
        Me.TxEngAddUrl.Size = New System.Drawing.Size(270, 20)
        Me.TxEngAddUrl.TabIndex = 21
        Me.TxEngAddUrl.TabStop = False
        Me.TxEngAddUrl.Text = ""
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(10, 136)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(35, 16)
        Me.Label20.TabIndex = 20
        Me.Label20.Text = "eMail:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(10, 113)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(22, 16)
        Me.Label22.TabIndex = 16
        Me.Label22.Text = "Url:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxEngCategorie
        '
        Me.TxEngCategorie.Location = New System.Drawing.Point(122, 90)
        Me.TxEngCategorie.Name = "TxEngCategorie"
        Me.TxEngCategorie.Size = New System.Drawing.Size(270, 20)
        Me.TxEngCategorie.TabIndex = 13
        Me.TxEngCategorie.TabStop = False
        Me.TxEngCategorie.Text = ""
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(10, 90)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 16)
        Me.Label24.TabIndex = 12
        Me.Label24.Text = "Categorie:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxEngKeywMax
        '
        Me.TxEngKeywMax.Location = New System.Drawing.Point(360, 67)
        Me.TxEngKeywMax.MaxLength = 5
        Me.TxEngKeywMax.Name = "TxEngKeywMax"
        Me.TxEngKeywMax.Size = New System.Drawing.Size(32, 20)
        Me.TxEngKeywMax.TabIndex = 11
        Me.TxEngKeywMax.TabStop = False
        Me.TxEngKeywMax.Text = ""
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(265, 67)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(75, 16)
        Me.Label25.TabIndex = 10
        Me.Label25.Text = "max. Zeichen:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxEngKeyw
        '
        Me.TxEngKeyw.Location = New System.Drawing.Point(122, 67)
        Me.TxEngKeyw.Name = "TxEngKeyw"
        Me.TxEngKeyw.Size = New System.Drawing.Size(140, 20)
        Me.TxEngKeyw.TabIndex = 9
        Me.TxEngKeyw.TabStop = False
        Me.TxEngKeyw.Text = ""
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(10, 67)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(57, 16)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "Keywords:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxEngDescMax
        '
        Me.TxEngDescMax.Location = New System.Drawing.Point(360, 44)
        Me.TxEngDescMax.MaxLength = 5
        Me.TxEngDescMax.Name = "TxEngDescMax"
        Me.TxEngDescMax.Size = New System.Drawing.Size(32, 20)
        Me.TxEngDescMax.TabIndex = 7
        Me.TxEngDescMax.TabStop = False
        Me.TxEngDescMax.Text = ""
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(265, 44)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(75, 16)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "max. Zeichen:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxEngDesc
        '
        Me.TxEngDesc.Location = New System.Drawing.Point(122, 44)
        Me.TxEngDesc.Name = "TxEngDesc"
        Me.TxEngDesc.Size = New System.Drawing.Size(140, 20)
        Me.TxEngDesc.TabIndex = 5
        Me.TxEngDesc.TabStop = False
        Me.TxEngDesc.Text = ""
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(10, 44)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(77, 16)
        Me.Label28.TabIndex = 4
        Me.Label28.Text = "Beschreibung:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxEngTiMax
        '
        Me.TxEngTiMax.Location = New System.Drawing.Point(360, 21)
        Me.TxEngTiMax.MaxLength = 5
        Me.TxEngTiMax.Name = "TxEngTiMax"
        Me.TxEngTiMax.Size = New System.Drawing.Size(32, 20)
        Me.TxEngTiMax.TabIndex = 3
        Me.TxEngTiMax.TabStop = False
        Me.TxEngTiMax.Text = ""
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(265, 21)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(75, 16)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "max. Zeichen:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxEngTi
        '
        Me.TxEngTi.Location = New System.Drawing.Point(122, 21)
        Me.TxEngTi.Name = "TxEngTi"
        Me.TxEngTi.Size = New System.Drawing.Size(140, 20)
        Me.TxEngTi.TabIndex = 1
        Me.TxEngTi.TabStop = False
        Me.TxEngTi.Text = ""
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(10, 21)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(29, 16)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Titel:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TxEngVbZ)
        Me.GroupBox6.Controls.Add(Me.Label31)
        Me.GroupBox6.Controls.Add(Me.TxEngUrl)
        Me.GroupBox6.Controls.Add(Me.Label32)
        Me.GroupBox6.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GroupBox6.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(424, 80)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Übergabe URL"
        '
        'TxEngVbZ
        '
        Me.TxEngVbZ.Location = New System.Drawing.Point(367, 48)
        Me.TxEngVbZ.Name = "TxEngVbZ"
        Me.TxEngVbZ.Size = New System.Drawing.Size(20, 20)
        Me.TxEngVbZ.TabIndex = 3
        Me.TxEngVbZ.TabStop = False
        Me.TxEngVbZ.Text = ""
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(10, 48)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(191, 16)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "Verbindungszeichen der Datenfelder:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxEngUrl
        '
        Me.TxEngUrl.Location = New System.Drawing.Point(88, 21)
        Me.TxEngUrl.Name = "TxEngUrl"
        Me.TxEngUrl.Size = New System.Drawing.Size(300, 20)
        Me.TxEngUrl.TabIndex = 1
        Me.TxEngUrl.TabStop = False
        Me.TxEngUrl.Text = ""
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(10, 21)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(22, 16)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Url:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TPpowerSeek
        '
        Me.TPpowerSeek.Controls.Add(Me.GB_Ps_Wzeit)
        Me.TPpowerSeek.Controls.Add(Me.GB_Ps_Feld)
        Me.TPpowerSeek.Controls.Add(Me.GB_Ps_Url)
        Me.TPpowerSeek.Location = New System.Drawing.Point(4, 40)
        Me.TPpowerSeek.Name = "TPpowerSeek"
        Me.TPpowerSeek.Size = New System.Drawing.Size(440, 412)
        Me.TPpowerSeek.TabIndex = 10
        Me.TPpowerSeek.Text = "PowerSeek SQL"
        '
        'GB_Ps_Wzeit
        '
        Me.GB_Ps_Wzeit.Controls.Add(Me.Lbl_Ps_WSec)
        Me.GB_Ps_Wzeit.Controls.Add(Me.Tx_Ps_Wait)
        Me.GB_Ps_Wzeit.Controls.Add(Me.Lbl_Ps_Wz)
        Me.GB_Ps_Wzeit.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GB_Ps_Wzeit.Location = New System.Drawing.Point(8, 318)
        Me.GB_Ps_Wzeit.Name = "GB_Ps_Wzeit"
        Me.GB_Ps_Wzeit.Size = New System.Drawing.Size(424, 56)
        Me.GB_Ps_Wzeit.TabIndex = 8
        Me.GB_Ps_Wzeit.TabStop = False
        Me.GB_Ps_Wzeit.Text = "Wartezeit"
        '
        'Lbl_Ps_WSec
        '
        Me.Lbl_Ps_WSec.AutoSize = True
        Me.Lbl_Ps_WSec.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ps_WSec.Location = New System.Drawing.Point(300, 26)
        Me.Lbl_Ps_WSec.Name = "Lbl_Ps_WSec"
        Me.Lbl_Ps_WSec.Size = New System.Drawing.Size(58, 16)
        Me.Lbl_Ps_WSec.TabIndex = 2
        Me.Lbl_Ps_WSec.Text = "Sekunden."
        Me.Lbl_Ps_WSec.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Ps_Wait
        '
        Me.Tx_Ps_Wait.Location = New System.Drawing.Point(260, 24)
        Me.Tx_Ps_Wait.Name = "Tx_Ps_Wait"
        Me.Tx_Ps_Wait.Size = New System.Drawing.Size(32, 20)
        Me.Tx_Ps_Wait.TabIndex = 1
        Me.Tx_Ps_Wait.Text = ""
        Me.Tx_Ps_Wait.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Ps_Wz
        '
        Me.Lbl_Ps_Wz.AutoSize = True
        Me.Lbl_Ps_Wz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ps_Wz.Location = New System.Drawing.Point(10, 26)
        Me.Lbl_Ps_Wz.Name = "Lbl_Ps_Wz"
        Me.Lbl_Ps_Wz.Size = New System.Drawing.Size(177, 16)
        Me.Lbl_Ps_Wz.TabIndex = 0
        Me.Lbl_Ps_Wz.Text = "Wartezeit zwischen der Übergabe:"
        Me.Lbl_Ps_Wz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GB_Ps_Feld
        '
        Me.GB_Ps_Feld.Controls.Add(Me.Tx_PS_Mailing)
        Me.GB_Ps_Feld.Controls.Add(Me.Lbl_PS_Mailing)
        Me.GB_Ps_Feld.Controls.Add(Me.Tx_Ps_Hidden)
        Me.GB_Ps_Feld.Controls.Add(Me.Tx_Ps_Reserve_2)
        Me.GB_Ps_Feld.Controls.Add(Me.Lbl_Ps_Hidden)
        Me.GB_Ps_Feld.Controls.Add(Me.Lbl_Ps_Reserve_2)
        Me.GB_Ps_Feld.Controls.Add(Me.Tx_Ps_Eintrurl)
        Me.GB_Ps_Feld.Controls.Add(Me.Lbl_Ps_Eintrurl)
        Me.GB_Ps_Feld.Controls.Add(Me.Tx_Ps_Reserve_1)
        Me.GB_Ps_Feld.Controls.Add(Me.Lbl_Ps_Reserve_1)
        Me.GB_Ps_Feld.Controls.Add(Me.Tx_Ps_Name)
        Me.GB_Ps_Feld.Controls.Add(Me.Lbl_Ps_Name)
        Me.GB_Ps_Feld.Controls.Add(Me.Tx_Ps_Email)
        Me.GB_Ps_Feld.Controls.Add(Me.Lbl_Ps_Email)
        Me.GB_Ps_Feld.Controls.Add(Me.Tx_Ps_Pass_1)
        Me.GB_Ps_Feld.Controls.Add(Me.Lbl_Ps_Pass_1)
        Me.GB_Ps_Feld.Controls.Add(Me.Tx_Ps_Category)
        Me.GB_Ps_Feld.Controls.Add(Me.Lbl_Ps_Category)
        Me.GB_Ps_Feld.Controls.Add(Me.Tx_Ps_Keywords_Maxz)
        Me.GB_Ps_Feld.Controls.Add(Me.Lbl_Ps_Keywords_Maxz)
        Me.GB_Ps_Feld.Controls.Add(Me.Tx_Ps_Keywords)
        Me.GB_Ps_Feld.Controls.Add(Me.Lbl_Ps_Keywords)
        Me.GB_Ps_Feld.Controls.Add(Me.Tx_Ps_Description_Maxz)
        Me.GB_Ps_Feld.Controls.Add(Me.Lbl_Ps_Des_Maxz)
        Me.GB_Ps_Feld.Controls.Add(Me.Tx_Ps_Description)
        Me.GB_Ps_Feld.Controls.Add(Me.Lbl_Ps_Description)
        Me.GB_Ps_Feld.Controls.Add(Me.Tx_Ps_Title_Maxz)
        Me.GB_Ps_Feld.Controls.Add(Me.Lbl_Ps_Title_Maxz)
        Me.GB_Ps_Feld.Controls.Add(Me.Tx_Ps_Title)
        Me.GB_Ps_Feld.Controls.Add(Me.Lbl_Ps_Title)
        Me.GB_Ps_Feld.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GB_Ps_Feld.Location = New System.Drawing.Point(8, 94)
        Me.GB_Ps_Feld.Name = "GB_Ps_Feld"
        Me.GB_Ps_Feld.Size = New System.Drawing.Size(424, 216)
        Me.GB_Ps_Feld.TabIndex = 7
        Me.GB_Ps_Feld.TabStop = False
        Me.GB_Ps_Feld.Text = "Datenfelder für die Übergabe"
        '
        'Tx_PS_Mailing
        '
        Me.Tx_PS_Mailing.Location = New System.Drawing.Point(122, 182)
        Me.Tx_PS_Mailing.Name = "Tx_PS_Mailing"
        Me.Tx_PS_Mailing.Size = New System.Drawing.Size(90, 20)
        Me.Tx_PS_Mailing.TabIndex = 21
        Me.Tx_PS_Mailing.Text = ""
        '
        'Lbl_PS_Mailing
        '
        Me.Lbl_PS_Mailing.AutoSize = True
        Me.Lbl_PS_Mailing.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_PS_Mailing.Location = New System.Drawing.Point(10, 184)
        Me.Lbl_PS_Mailing.Name = "Lbl_PS_Mailing"
        Me.Lbl_PS_Mailing.Size = New System.Drawing.Size(43, 16)
        Me.Lbl_PS_Mailing.TabIndex = 20
        Me.Lbl_PS_Mailing.Text = "Mailing:"
        '
        'Tx_Ps_Hidden
        '
        Me.Tx_Ps_Hidden.Location = New System.Drawing.Point(302, 182)
        Me.Tx_Ps_Hidden.Name = "Tx_Ps_Hidden"
        Me.Tx_Ps_Hidden.Size = New System.Drawing.Size(108, 20)
        Me.Tx_Ps_Hidden.TabIndex = 29
        Me.Tx_Ps_Hidden.Text = ""
        '
        'Tx_Ps_Reserve_2
        '
        Me.Tx_Ps_Reserve_2.Location = New System.Drawing.Point(302, 159)
        Me.Tx_Ps_Reserve_2.Name = "Tx_Ps_Reserve_2"
        Me.Tx_Ps_Reserve_2.Size = New System.Drawing.Size(108, 20)
        Me.Tx_Ps_Reserve_2.TabIndex = 27
        Me.Tx_Ps_Reserve_2.Text = ""
        '
        'Lbl_Ps_Hidden
        '
        Me.Lbl_Ps_Hidden.AutoSize = True
        Me.Lbl_Ps_Hidden.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ps_Hidden.Location = New System.Drawing.Point(220, 184)
        Me.Lbl_Ps_Hidden.Name = "Lbl_Ps_Hidden"
        Me.Lbl_Ps_Hidden.Size = New System.Drawing.Size(43, 16)
        Me.Lbl_Ps_Hidden.TabIndex = 28
        Me.Lbl_Ps_Hidden.Text = "Hidden:"
        '
        'Lbl_Ps_Reserve_2
        '
        Me.Lbl_Ps_Reserve_2.AutoSize = True
        Me.Lbl_Ps_Reserve_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ps_Reserve_2.Location = New System.Drawing.Point(220, 161)
        Me.Lbl_Ps_Reserve_2.Name = "Lbl_Ps_Reserve_2"
        Me.Lbl_Ps_Reserve_2.Size = New System.Drawing.Size(59, 16)
        Me.Lbl_Ps_Reserve_2.TabIndex = 26
        Me.Lbl_Ps_Reserve_2.Text = "Reserve 2:"
        '
        'Tx_Ps_Eintrurl
        '
        Me.Tx_Ps_Eintrurl.Location = New System.Drawing.Point(122, 159)
        Me.Tx_Ps_Eintrurl.Name = "Tx_Ps_Eintrurl"
        Me.Tx_Ps_Eintrurl.Size = New System.Drawing.Size(90, 20)
        Me.Tx_Ps_Eintrurl.TabIndex = 19
        Me.Tx_Ps_Eintrurl.Text = ""
        '
        'Lbl_Ps_Eintrurl
        '
        Me.Lbl_Ps_Eintrurl.AutoSize = True
        Me.Lbl_Ps_Eintrurl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ps_Eintrurl.Location = New System.Drawing.Point(10, 161)
        Me.Lbl_Ps_Eintrurl.Name = "Lbl_Ps_Eintrurl"
        Me.Lbl_Ps_Eintrurl.Size = New System.Drawing.Size(22, 16)
        Me.Lbl_Ps_Eintrurl.TabIndex = 18
        Me.Lbl_Ps_Eintrurl.Text = "Url:"
        Me.Lbl_Ps_Eintrurl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Ps_Reserve_1
        '
        Me.Tx_Ps_Reserve_1.Location = New System.Drawing.Point(302, 136)
        Me.Tx_Ps_Reserve_1.Name = "Tx_Ps_Reserve_1"
        Me.Tx_Ps_Reserve_1.Size = New System.Drawing.Size(108, 20)
        Me.Tx_Ps_Reserve_1.TabIndex = 25
        Me.Tx_Ps_Reserve_1.Text = ""
        '
        'Lbl_Ps_Reserve_1
        '
        Me.Lbl_Ps_Reserve_1.AutoSize = True
        Me.Lbl_Ps_Reserve_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ps_Reserve_1.Location = New System.Drawing.Point(220, 138)
        Me.Lbl_Ps_Reserve_1.Name = "Lbl_Ps_Reserve_1"
        Me.Lbl_Ps_Reserve_1.Size = New System.Drawing.Size(59, 16)
        Me.Lbl_Ps_Reserve_1.TabIndex = 24
        Me.Lbl_Ps_Reserve_1.Text = "Reserve 1:"
        Me.Lbl_Ps_Reserve_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Ps_Name
        '
        Me.Tx_Ps_Name.Location = New System.Drawing.Point(122, 136)
        Me.Tx_Ps_Name.Name = "Tx_Ps_Name"
        Me.Tx_Ps_Name.Size = New System.Drawing.Size(90, 20)
        Me.Tx_Ps_Name.TabIndex = 17
        Me.Tx_Ps_Name.Text = ""
    End Sub

#End Region

End Class
