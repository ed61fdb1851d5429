Partial Public Class frmoption
    Inherits System.Windows.Forms.Form

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()

        Me.TxGoss_Title_Maxc.Text = ""
        '
        'Lbl_GossA_Title_MaxC
        '
        Me.Lbl_GossA_Title_MaxC.AutoSize = True
        Me.Lbl_GossA_Title_MaxC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_GossA_Title_MaxC.Location = New System.Drawing.Point(265, 23)
        Me.Lbl_GossA_Title_MaxC.Name = "Lbl_GossA_Title_MaxC"
        Me.Lbl_GossA_Title_MaxC.Size = New System.Drawing.Size(75, 16)
        Me.Lbl_GossA_Title_MaxC.TabIndex = 2
        Me.Lbl_GossA_Title_MaxC.Text = "max. Zeichen:"
        Me.Lbl_GossA_Title_MaxC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxGoss_Title
        '
        Me.TxGoss_Title.Location = New System.Drawing.Point(122, 21)
        Me.TxGoss_Title.Name = "TxGoss_Title"
        Me.TxGoss_Title.Size = New System.Drawing.Size(140, 20)
        Me.TxGoss_Title.TabIndex = 1
        Me.TxGoss_Title.TabStop = False
        Me.TxGoss_Title.Text = ""
        '
        'Lbl_GossA_Title
        '
        Me.Lbl_GossA_Title.AutoSize = True
        Me.Lbl_GossA_Title.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_GossA_Title.Location = New System.Drawing.Point(10, 23)
        Me.Lbl_GossA_Title.Name = "Lbl_GossA_Title"
        Me.Lbl_GossA_Title.Size = New System.Drawing.Size(29, 16)
        Me.Lbl_GossA_Title.TabIndex = 0
        Me.Lbl_GossA_Title.Text = "Titel:"
        Me.Lbl_GossA_Title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GB_3_GossA
        '
        Me.GB_3_GossA.Controls.Add(Me.Lbl_GossA_Sec)
        Me.GB_3_GossA.Controls.Add(Me.TxGoss_WaitTime)
        Me.GB_3_GossA.Controls.Add(Me.Lbl_GossA_WaitTime)
        Me.GB_3_GossA.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GB_3_GossA.Location = New System.Drawing.Point(8, 307)
        Me.GB_3_GossA.Name = "GB_3_GossA"
        Me.GB_3_GossA.Size = New System.Drawing.Size(424, 56)
        Me.GB_3_GossA.TabIndex = 11
        Me.GB_3_GossA.TabStop = False
        Me.GB_3_GossA.Text = "Wartezeit"
        '
        'Lbl_GossA_Sec
        '
        Me.Lbl_GossA_Sec.AutoSize = True
        Me.Lbl_GossA_Sec.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_GossA_Sec.Location = New System.Drawing.Point(300, 26)
        Me.Lbl_GossA_Sec.Name = "Lbl_GossA_Sec"
        Me.Lbl_GossA_Sec.Size = New System.Drawing.Size(58, 16)
        Me.Lbl_GossA_Sec.TabIndex = 2
        Me.Lbl_GossA_Sec.Text = "Sekunden."
        Me.Lbl_GossA_Sec.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxGoss_WaitTime
        '
        Me.TxGoss_WaitTime.Location = New System.Drawing.Point(260, 24)
        Me.TxGoss_WaitTime.MaxLength = 3
        Me.TxGoss_WaitTime.Name = "TxGoss_WaitTime"
        Me.TxGoss_WaitTime.Size = New System.Drawing.Size(32, 20)
        Me.TxGoss_WaitTime.TabIndex = 1
        Me.TxGoss_WaitTime.TabStop = False
        Me.TxGoss_WaitTime.Text = ""
        '
        'Lbl_GossA_WaitTime
        '
        Me.Lbl_GossA_WaitTime.AutoSize = True
        Me.Lbl_GossA_WaitTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_GossA_WaitTime.Location = New System.Drawing.Point(10, 26)
        Me.Lbl_GossA_WaitTime.Name = "Lbl_GossA_WaitTime"
        Me.Lbl_GossA_WaitTime.Size = New System.Drawing.Size(177, 16)
        Me.Lbl_GossA_WaitTime.TabIndex = 0
        Me.Lbl_GossA_WaitTime.Text = "Wartezeit zwischen der Übergabe:"
        Me.Lbl_GossA_WaitTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TPmeta
        '
        Me.TPmeta.Controls.Add(Me.GBoxmeta)
        Me.TPmeta.Location = New System.Drawing.Point(4, 22)
        Me.TPmeta.Name = "TPmeta"
        Me.TPmeta.Size = New System.Drawing.Size(440, 430)
        Me.TPmeta.TabIndex = 4
        Me.TPmeta.Text = "Meta"
        Me.TPmeta.Visible = False
        '
        'GBoxmeta
        '
        Me.GBoxmeta.Controls.Add(Me.lblanzmax)
        Me.GBoxmeta.Controls.Add(Me.GTxkeyanz)
        Me.GBoxmeta.Controls.Add(Me.lblanz)
        Me.GBoxmeta.Controls.Add(Me.GTxkeyw)
        Me.GBoxmeta.Controls.Add(Me.lblkeyw)
        Me.GBoxmeta.Controls.Add(Me.GTxdate)
        Me.GBoxmeta.Controls.Add(Me.lbldate)
        Me.GBoxmeta.Controls.Add(Me.GTxdes)
        Me.GBoxmeta.Controls.Add(Me.lbldes)
        Me.GBoxmeta.Controls.Add(Me.GTxtitel)
        Me.GBoxmeta.Controls.Add(Me.lbltitel)
        Me.GBoxmeta.Controls.Add(Me.lblmeta)
        Me.GBoxmeta.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GBoxmeta.Location = New System.Drawing.Point(8, 8)
        Me.GBoxmeta.Name = "GBoxmeta"
        Me.GBoxmeta.Size = New System.Drawing.Size(424, 224)
        Me.GBoxmeta.TabIndex = 0
        Me.GBoxmeta.TabStop = False
        Me.GBoxmeta.Text = "HTML Meta Tag Names"
        '
        'lblanzmax
        '
        Me.lblanzmax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblanzmax.Location = New System.Drawing.Point(150, 181)
        Me.lblanzmax.Name = "lblanzmax"
        Me.lblanzmax.Size = New System.Drawing.Size(218, 35)
        Me.lblanzmax.TabIndex = 11
        Me.lblanzmax.Text = "Max. Anzahl der einzulesenden Keywords."
        '
        'GTxkeyanz
        '
        Me.GTxkeyanz.Location = New System.Drawing.Point(110, 181)
        Me.GTxkeyanz.MaxLength = 4
        Me.GTxkeyanz.Name = "GTxkeyanz"
        Me.GTxkeyanz.Size = New System.Drawing.Size(30, 20)
        Me.GTxkeyanz.TabIndex = 10
        Me.GTxkeyanz.TabStop = False
        Me.GTxkeyanz.Text = ""
        '
        'lblanz
        '
        Me.lblanz.AutoSize = True
        Me.lblanz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblanz.Location = New System.Drawing.Point(16, 181)
        Me.lblanz.Name = "lblanz"
        Me.lblanz.Size = New System.Drawing.Size(42, 16)
        Me.lblanz.TabIndex = 9
        Me.lblanz.Text = "Anzahl:"
        Me.lblanz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GTxkeyw
        '
        Me.GTxkeyw.Location = New System.Drawing.Point(110, 149)
        Me.GTxkeyw.Name = "GTxkeyw"
        Me.GTxkeyw.Size = New System.Drawing.Size(290, 20)
        Me.GTxkeyw.TabIndex = 8
        Me.GTxkeyw.TabStop = False
        Me.GTxkeyw.Text = ""
        '
        'lblkeyw
        '
        Me.lblkeyw.AutoSize = True
        Me.lblkeyw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblkeyw.Location = New System.Drawing.Point(16, 149)
        Me.lblkeyw.Name = "lblkeyw"
        Me.lblkeyw.Size = New System.Drawing.Size(57, 16)
        Me.lblkeyw.TabIndex = 7
        Me.lblkeyw.Text = "Keywords:"
        Me.lblkeyw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GTxdate
        '
        Me.GTxdate.Location = New System.Drawing.Point(110, 116)
        Me.GTxdate.Name = "GTxdate"
        Me.GTxdate.Size = New System.Drawing.Size(290, 20)
        Me.GTxdate.TabIndex = 6
        Me.GTxdate.TabStop = False
        Me.GTxdate.Text = ""
        '
        'lbldate
        '
        Me.lbldate.AutoSize = True
        Me.lbldate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbldate.Location = New System.Drawing.Point(16, 116)
        Me.lbldate.Name = "lbldate"
        Me.lbldate.Size = New System.Drawing.Size(31, 16)
        Me.lbldate.TabIndex = 5
        Me.lbldate.Text = "Date:"
        Me.lbldate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GTxdes
        '
        Me.GTxdes.Location = New System.Drawing.Point(110, 84)
        Me.GTxdes.Name = "GTxdes"
        Me.GTxdes.Size = New System.Drawing.Size(290, 20)
        Me.GTxdes.TabIndex = 4
        Me.GTxdes.TabStop = False
        Me.GTxdes.Text = ""
        '
        'lbldes
        '
        Me.lbldes.AutoSize = True
        Me.lbldes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbldes.Location = New System.Drawing.Point(16, 84)
        Me.lbldes.Name = "lbldes"
        Me.lbldes.Size = New System.Drawing.Size(64, 16)
        Me.lbldes.TabIndex = 3
        Me.lbldes.Text = "Description:"
        Me.lbldes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GTxtitel
        '
        Me.GTxtitel.Location = New System.Drawing.Point(110, 53)
        Me.GTxtitel.Multiline = True
        Me.GTxtitel.Name = "GTxtitel"
        Me.GTxtitel.Size = New System.Drawing.Size(290, 20)
        Me.GTxtitel.TabIndex = 2
        Me.GTxtitel.TabStop = False
        Me.GTxtitel.Text = ""
        '
        'lbltitel
        '
        Me.lbltitel.AutoSize = True
        Me.lbltitel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbltitel.Location = New System.Drawing.Point(16, 53)
        Me.lbltitel.Name = "lbltitel"
        Me.lbltitel.Size = New System.Drawing.Size(29, 16)
        Me.lbltitel.TabIndex = 1
        Me.lbltitel.Text = "Titel:"
        Me.lbltitel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblmeta
        '
        Me.lblmeta.AutoSize = True
        Me.lblmeta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblmeta.Location = New System.Drawing.Point(16, 24)
        Me.lblmeta.Name = "lblmeta"
        Me.lblmeta.Size = New System.Drawing.Size(340, 16)
        Me.lblmeta.TabIndex = 0
        Me.lblmeta.Text = "Geben Sie hier die Meta Tag, die berücksichtigt werden sollen, ein."
        '
        'TPcon
        '
        Me.TPcon.Controls.Add(Me.GBmisc)
        Me.TPcon.Controls.Add(Me.GBtime)
        Me.TPcon.Location = New System.Drawing.Point(4, 22)
        Me.TPcon.Name = "TPcon"
        Me.TPcon.Size = New System.Drawing.Size(440, 430)
        Me.TPcon.TabIndex = 6
        Me.TPcon.Text = "Verbindung"
        Me.TPcon.Visible = False
        '
        'GBmisc
        '
        Me.GBmisc.Controls.Add(Me.GBcBupdate)
        Me.GBmisc.Controls.Add(Me.GBTxagent)
        Me.GBmisc.Controls.Add(Me.lblagent)
        Me.GBmisc.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GBmisc.Location = New System.Drawing.Point(8, 120)
        Me.GBmisc.Name = "GBmisc"
        Me.GBmisc.Size = New System.Drawing.Size(424, 120)
        Me.GBmisc.TabIndex = 1
        Me.GBmisc.TabStop = False
        Me.GBmisc.Text = "Verschiedenes"
        '
        'GBcBupdate
        '
        Me.GBcBupdate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GBcBupdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GBcBupdate.Location = New System.Drawing.Point(16, 84)
        Me.GBcBupdate.Name = "GBcBupdate"
        Me.GBcBupdate.Size = New System.Drawing.Size(400, 16)
        Me.GBcBupdate.TabIndex = 2
        Me.GBcBupdate.Text = "Beim Programmstart auf neue Version prüfen."
        '
        'GBTxagent
        '
        Me.GBTxagent.Location = New System.Drawing.Point(16, 48)
        Me.GBTxagent.Name = "GBTxagent"
        Me.GBTxagent.Size = New System.Drawing.Size(360, 20)
        Me.GBTxagent.TabIndex = 1
        Me.GBTxagent.TabStop = False
        Me.GBTxagent.Text = ""
        '
        'lblagent
        '
        Me.lblagent.AutoSize = True
        Me.lblagent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblagent.Location = New System.Drawing.Point(16, 24)
        Me.lblagent.Name = "lblagent"
        Me.lblagent.Size = New System.Drawing.Size(64, 16)
        Me.lblagent.TabIndex = 0
        Me.lblagent.Text = "User Agent:"
        '
        'GBtime
        '
        Me.GBtime.Controls.Add(Me.lblsec2)
        Me.GBtime.Controls.Add(Me.lblsec1)
        Me.GBtime.Controls.Add(Me.GBTxwarte)
        Me.GBtime.Controls.Add(Me.lblout)
        Me.GBtime.Controls.Add(Me.GBTxconec)
        Me.GBtime.Controls.Add(Me.lblcon)
        Me.GBtime.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GBtime.Location = New System.Drawing.Point(8, 8)
        Me.GBtime.Name = "GBtime"
        Me.GBtime.Size = New System.Drawing.Size(424, 96)
        Me.GBtime.TabIndex = 0
        Me.GBtime.TabStop = False
        Me.GBtime.Text = "Timer"
        '
        'lblsec2
        '
        Me.lblsec2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblsec2.Location = New System.Drawing.Point(285, 54)
        Me.lblsec2.Name = "lblsec2"
        Me.lblsec2.Size = New System.Drawing.Size(111, 34)
        Me.lblsec2.TabIndex = 5
        Me.lblsec2.Text = "Sekunden, 0=o. Limit"
        '
        'lblsec1
        '
        Me.lblsec1.AutoSize = True
        Me.lblsec1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblsec1.Location = New System.Drawing.Point(285, 21)
        Me.lblsec1.Name = "lblsec1"
        Me.lblsec1.Size = New System.Drawing.Size(58, 16)
        Me.lblsec1.TabIndex = 4
        Me.lblsec1.Text = "Sekunden."
        Me.lblsec1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GBTxwarte
        '
        Me.GBTxwarte.Location = New System.Drawing.Point(250, 54)
        Me.GBTxwarte.MaxLength = 3
        Me.GBTxwarte.Name = "GBTxwarte"
        Me.GBTxwarte.Size = New System.Drawing.Size(30, 20)
        Me.GBTxwarte.TabIndex = 3
        Me.GBTxwarte.TabStop = False
        Me.GBTxwarte.Text = ""
        '
        'lblout
        '
        Me.lblout.AutoSize = True
        Me.lblout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblout.Location = New System.Drawing.Point(16, 54)
        Me.lblout.Name = "lblout"
        Me.lblout.Size = New System.Drawing.Size(200, 16)
        Me.lblout.TabIndex = 2
        Me.lblout.Text = "Wartezeit zwischen den Verbindungen:"
        Me.lblout.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GBTxconec
        '
        Me.GBTxconec.Location = New System.Drawing.Point(250, 21)
        Me.GBTxconec.MaxLength = 3
        Me.GBTxconec.Name = "GBTxconec"
        Me.GBTxconec.Size = New System.Drawing.Size(30, 20)
        Me.GBTxconec.TabIndex = 1
        Me.GBTxconec.TabStop = False
        Me.GBTxconec.Text = ""
        '
        'lblcon
        '
        Me.lblcon.AutoSize = True
        Me.lblcon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblcon.Location = New System.Drawing.Point(16, 21)
        Me.lblcon.Name = "lblcon"
        Me.lblcon.Size = New System.Drawing.Size(122, 16)
        Me.lblcon.TabIndex = 0
        Me.lblcon.Text = "Verbindungs-Time-Out:"
        Me.lblcon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TPlim
        '
        Me.TPlim.Controls.Add(Me.GBsize)
        Me.TPlim.Controls.Add(Me.GBdmax)
        Me.TPlim.Controls.Add(Me.GBtiefe)
        Me.TPlim.Location = New System.Drawing.Point(4, 22)
        Me.TPlim.Name = "TPlim"
        Me.TPlim.Size = New System.Drawing.Size(440, 430)
        Me.TPlim.TabIndex = 7
        Me.TPlim.Text = "Limits"
        Me.TPlim.Visible = False
        '
        'GBsize
        '
        Me.GBsize.Controls.Add(Me.lblkilo)
        Me.GBsize.Controls.Add(Me.GBTxmsize)
        Me.GBsize.Controls.Add(Me.lblmsize)
        Me.GBsize.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GBsize.Location = New System.Drawing.Point(8, 232)
        Me.GBsize.Name = "GBsize"
        Me.GBsize.Size = New System.Drawing.Size(424, 90)
        Me.GBsize.TabIndex = 2
        Me.GBsize.TabStop = False
        Me.GBsize.Text = "Max. Seiten Grösse"
        '
        'lblkilo
        '
        Me.lblkilo.AutoSize = True
        Me.lblkilo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblkilo.Location = New System.Drawing.Point(95, 48)
        Me.lblkilo.Name = "lblkilo"
        Me.lblkilo.Size = New System.Drawing.Size(50, 16)
        Me.lblkilo.TabIndex = 2
        Me.lblkilo.Text = "Kilobytes"
        Me.lblkilo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GBTxmsize
        '
        Me.GBTxmsize.Location = New System.Drawing.Point(16, 48)
        Me.GBTxmsize.MaxLength = 3
        Me.GBTxmsize.Name = "GBTxmsize"
        Me.GBTxmsize.Size = New System.Drawing.Size(40, 20)
        Me.GBTxmsize.TabIndex = 1
        Me.GBTxmsize.TabStop = False
        Me.GBTxmsize.Text = ""
        '
        'lblmsize
        '
        Me.lblmsize.AutoSize = True
        Me.lblmsize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblmsize.Location = New System.Drawing.Point(16, 24)
        Me.lblmsize.Name = "lblmsize"
        Me.lblmsize.Size = New System.Drawing.Size(189, 16)
        Me.lblmsize.TabIndex = 0
        Me.lblmsize.Text = "Maximale Dateigrösse zum einlesen."
        '
        'GBdmax
        '
        Me.GBdmax.Controls.Add(Me.lbllim2)
        Me.GBdmax.Controls.Add(Me.GBTxsmax)
        Me.GBdmax.Controls.Add(Me.lblsmax)
        Me.GBdmax.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GBdmax.Location = New System.Drawing.Point(8, 120)
        Me.GBdmax.Name = "GBdmax"
        Me.GBdmax.Size = New System.Drawing.Size(424, 90)
        Me.GBdmax.TabIndex = 1
        Me.GBdmax.TabStop = False
        Me.GBdmax.Text = "Max. Seiten"
        '
        'lbllim2
        '
        Me.lbllim2.AutoSize = True
        Me.lbllim2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbllim2.Location = New System.Drawing.Point(95, 48)
        Me.lbllim2.Name = "lbllim2"
        Me.lbllim2.Size = New System.Drawing.Size(83, 16)
        Me.lbllim2.TabIndex = 2
        Me.lbllim2.Text = "(0 = ohne Limit)"
        Me.lbllim2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GBTxsmax
        '
        Me.GBTxsmax.Location = New System.Drawing.Point(16, 48)
        Me.GBTxsmax.MaxLength = 3
        Me.GBTxsmax.Name = "GBTxsmax"
        Me.GBTxsmax.Size = New System.Drawing.Size(40, 20)
        Me.GBTxsmax.TabIndex = 1
        Me.GBTxsmax.TabStop = False
        Me.GBTxsmax.Text = ""
        '
        'lblsmax
        '
        Me.lblsmax.AutoSize = True
        Me.lblsmax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblsmax.Location = New System.Drawing.Point(16, 24)
        Me.lblsmax.Name = "lblsmax"
        Me.lblsmax.Size = New System.Drawing.Size(181, 16)
        Me.lblsmax.TabIndex = 0
        Me.lblsmax.Text = "Max. Anzahl von Seiten zum Index."
        '
        'GBtiefe
        '
        Me.GBtiefe.Controls.Add(Me.lnllim1)
        Me.GBtiefe.Controls.Add(Me.GBTxvz)
        Me.GBtiefe.Controls.Add(Me.lblvz)
        Me.GBtiefe.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GBtiefe.Location = New System.Drawing.Point(8, 8)
        Me.GBtiefe.Name = "GBtiefe"
        Me.GBtiefe.Size = New System.Drawing.Size(424, 90)
        Me.GBtiefe.TabIndex = 0
        Me.GBtiefe.TabStop = False
        Me.GBtiefe.Text = "Tiefe"
        '
        'lnllim1
        '
        Me.lnllim1.AutoSize = True
        Me.lnllim1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lnllim1.Location = New System.Drawing.Point(95, 48)
        Me.lnllim1.Name = "lnllim1"
        Me.lnllim1.Size = New System.Drawing.Size(83, 16)
        Me.lnllim1.TabIndex = 2
        Me.lnllim1.Text = "(0 = ohne Limit)"
        Me.lnllim1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GBTxvz
        '
        Me.GBTxvz.Location = New System.Drawing.Point(16, 48)
        Me.GBTxvz.MaxLength = 3
        Me.GBTxvz.Name = "GBTxvz"
        Me.GBTxvz.Size = New System.Drawing.Size(40, 20)
        Me.GBTxvz.TabIndex = 1
        Me.GBTxvz.TabStop = False
        Me.GBTxvz.Text = ""
        '
        'lblvz
        '
        Me.lblvz.AutoSize = True
        Me.lblvz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblvz.Location = New System.Drawing.Point(16, 24)
        Me.lblvz.Name = "lblvz"
        Me.lblvz.Size = New System.Drawing.Size(222, 16)
        Me.lblvz.TabIndex = 0
        Me.lblvz.Text = "Max. Anzahl an Verzeichnissen in der URL."
        '
        'TPber
        '
        Me.TPber.Controls.Add(Me.GBoxver)
        Me.TPber.Controls.Add(Me.GBoxdom)
        Me.TPber.Controls.Add(Me.GBoxdat)
        Me.TPber.Location = New System.Drawing.Point(4, 22)
        Me.TPber.Name = "TPber"
        Me.TPber.Size = New System.Drawing.Size(440, 430)
        Me.TPber.TabIndex = 1
        Me.TPber.Text = "Berücksichtigen"
        Me.TPber.Visible = False
        '
        'GBoxver
        '
        Me.GBoxver.Controls.Add(Me.CBoxrobot)
        Me.GBoxver.Controls.Add(Me.CBoxurl)
        Me.GBoxver.Controls.Add(Me.CBoxcgi)
        Me.GBoxver.Controls.Add(Me.CBoxfpage)
        Me.GBoxver.Controls.Add(Me.cBoxquery)
        Me.GBoxver.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GBoxver.Location = New System.Drawing.Point(8, 216)
        Me.GBoxver.Name = "GBoxver"
        Me.GBoxver.Size = New System.Drawing.Size(424, 152)
        Me.GBoxver.TabIndex = 2
        Me.GBoxver.TabStop = False
        Me.GBoxver.Text = "Verschiedenes"
        '
        'CBoxrobot
        '
        Me.CBoxrobot.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CBoxrobot.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBoxrobot.Location = New System.Drawing.Point(16, 120)
        Me.CBoxrobot.Name = "CBoxrobot"
        Me.CBoxrobot.Size = New System.Drawing.Size(400, 16)
        Me.CBoxrobot.TabIndex = 4
        Me.CBoxrobot.TabStop = False
        Me.CBoxrobot.Text = "Robot.txt berücksichtigen."
        '
        'CBoxurl
        '
        Me.CBoxurl.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CBoxurl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBoxurl.Location = New System.Drawing.Point(16, 96)
        Me.CBoxurl.Name = "CBoxurl"
        Me.CBoxurl.Size = New System.Drawing.Size(400, 16)
        Me.CBoxurl.TabIndex = 3
        Me.CBoxurl.TabStop = False
        Me.CBoxurl.Text = "Finde alle URLs im indexierendem Document."
        '
        'CBoxcgi
        '
        Me.CBoxcgi.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CBoxcgi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBoxcgi.Location = New System.Drawing.Point(16, 72)
        Me.CBoxcgi.Name = "CBoxcgi"
        Me.CBoxcgi.Size = New System.Drawing.Size(400, 16)
        Me.CBoxcgi.TabIndex = 2
        Me.CBoxcgi.TabStop = False
        Me.CBoxcgi.Text = "CGI-BIN Verzeichnisse nicht berücksichtigen."
        '
        'CBoxfpage
        '
        Me.CBoxfpage.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CBoxfpage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBoxfpage.Location = New System.Drawing.Point(16, 48)
        Me.CBoxfpage.Name = "CBoxfpage"
        Me.CBoxfpage.Size = New System.Drawing.Size(400, 16)
        Me.CBoxfpage.TabIndex = 1
        Me.CBoxfpage.TabStop = False
        Me.CBoxfpage.Text = "Special Verz. von Frontpage (_vti_cnf, etc.) nicht berücksichtigen."
        '
        'cBoxquery
        '
        Me.cBoxquery.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cBoxquery.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cBoxquery.Location = New System.Drawing.Point(16, 24)
        Me.cBoxquery.Name = "cBoxquery"
        Me.cBoxquery.Size = New System.Drawing.Size(400, 16)
        Me.cBoxquery.TabIndex = 0
        Me.cBoxquery.TabStop = False
        Me.cBoxquery.Text = "Alle URLs mit Query Strings nicht berücksichtigen."
        '
        'GBoxdom
        '
        Me.GBoxdom.Controls.Add(Me.DomEx)
        Me.GBoxdom.Controls.Add(Me.GBoxdomlbl)
        Me.GBoxdom.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GBoxdom.Location = New System.Drawing.Point(8, 112)
        Me.GBoxdom.Name = "GBoxdom"
        Me.GBoxdom.Size = New System.Drawing.Size(424, 88)
        Me.GBoxdom.TabIndex = 1
        Me.GBoxdom.TabStop = False
        Me.GBoxdom.Text = "Domain Extensions"
        '
        'DomEx
        '
        Me.DomEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DomEx.Location = New System.Drawing.Point(16, 48)
        Me.DomEx.Name = "DomEx"
        Me.DomEx.Size = New System.Drawing.Size(344, 20)
        Me.DomEx.TabIndex = 1
        Me.DomEx.TabStop = False
        Me.DomEx.Text = ""
        '
        'GBoxdomlbl
        '
        Me.GBoxdomlbl.AutoSize = True
        Me.GBoxdomlbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GBoxdomlbl.Location = New System.Drawing.Point(16, 24)
        Me.GBoxdomlbl.Name = "GBoxdomlbl"
        Me.GBoxdomlbl.Size = New System.Drawing.Size(259, 16)
        Me.GBoxdomlbl.TabIndex = 0
        Me.GBoxdomlbl.Text = "Domain Extensions für die Indexierung. Leer = Alle"
        '
        'GBoxdat
        '
        Me.GBoxdat.Controls.Add(Me.IndEx)
        Me.GBoxdat.Controls.Add(Me.GBoxlbl)
        Me.GBoxdat.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GBoxdat.Location = New System.Drawing.Point(8, 8)
        Me.GBoxdat.Name = "GBoxdat"
        Me.GBoxdat.Size = New System.Drawing.Size(424, 88)
        Me.GBoxdat.TabIndex = 0
        Me.GBoxdat.TabStop = False
        Me.GBoxdat.Text = "Datei Extensions"
        '
        'IndEx
        '
        Me.IndEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IndEx.Location = New System.Drawing.Point(16, 48)
        Me.IndEx.Name = "IndEx"
        Me.IndEx.Size = New System.Drawing.Size(344, 20)
        Me.IndEx.TabIndex = 1
        Me.IndEx.TabStop = False
        Me.IndEx.Text = ""
        '
        'GBoxlbl
        '
        Me.GBoxlbl.AutoSize = True
        Me.GBoxlbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GBoxlbl.Location = New System.Drawing.Point(16, 24)
        Me.GBoxlbl.Name = "GBoxlbl"
        Me.GBoxlbl.Size = New System.Drawing.Size(189, 16)
        Me.GBoxlbl.TabIndex = 0
        Me.GBoxlbl.Text = "Datei Extensions für die Indexierung."
        '
        'Tbkeyb
        '
        Me.Tbkeyb.Controls.Add(Me.GBoxKfilter)
        Me.Tbkeyb.Location = New System.Drawing.Point(4, 22)
        Me.Tbkeyb.Name = "Tbkeyb"
        Me.Tbkeyb.Size = New System.Drawing.Size(440, 430)
        Me.Tbkeyb.TabIndex = 3
        Me.Tbkeyb.Text = "Keywords"
        Me.Tbkeyb.Visible = False
        '
        'GBoxKfilter
        '
        Me.GBoxKfilter.Controls.Add(Me.TxKfilter)
        Me.GBoxKfilter.Controls.Add(Me.LblKfilter)
        Me.GBoxKfilter.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GBoxKfilter.Location = New System.Drawing.Point(8, 8)
        Me.GBoxKfilter.Name = "GBoxKfilter"
        Me.GBoxKfilter.Size = New System.Drawing.Size(424, 360)
        Me.GBoxKfilter.TabIndex = 0
        Me.GBoxKfilter.TabStop = False
        Me.GBoxKfilter.Text = "Keywords Filtern"
        '
        'TxKfilter
        '
        Me.TxKfilter.DetectUrls = False
        Me.TxKfilter.Location = New System.Drawing.Point(16, 88)
        Me.TxKfilter.Name = "TxKfilter"
        Me.TxKfilter.Size = New System.Drawing.Size(395, 256)
        Me.TxKfilter.TabIndex = 1
        Me.TxKfilter.TabStop = False
        Me.TxKfilter.Text = ""
        '
        'LblKfilter
        '
        Me.LblKfilter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblKfilter.Location = New System.Drawing.Point(16, 24)
        Me.LblKfilter.Name = "LblKfilter"
        Me.LblKfilter.Size = New System.Drawing.Size(395, 56)
        Me.LblKfilter.TabIndex = 0
        Me.LblKfilter.Text = "Mit dem + Zeichen werden nur Seiten mit den entsprechenden Keywords berücksichtig" & _
        "t. Mit dem - Zeichen schliessen Sie die Seiten mit den entsprechenden Keywords a" & _
        "us. Siehe Help."
        Me.LblKfilter.UseMnemonic = False
        '
        'TPimp
        '
        Me.TPimp.Controls.Add(Me.GBWzeit)
        Me.TPimp.Controls.Add(Me.GBfeld)
        Me.TPimp.Controls.Add(Me.GBueb)
        Me.TPimp.Location = New System.Drawing.Point(4, 40)
        Me.TPimp.Name = "TPimp"
        Me.TPimp.Size = New System.Drawing.Size(440, 412)
        Me.TPimp.TabIndex = 5
        Me.TPimp.Text = "Catalog Export"
        Me.TPimp.Visible = False
        '
        'GBWzeit
        '
        Me.GBWzeit.Controls.Add(Me.lblwzeit)
        Me.GBWzeit.Controls.Add(Me.GBTxwz)
        Me.GBWzeit.Controls.Add(Me.lblwz)
        Me.GBWzeit.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GBWzeit.Location = New System.Drawing.Point(8, 320)
        Me.GBWzeit.Name = "GBWzeit"
        Me.GBWzeit.Size = New System.Drawing.Size(424, 56)
        Me.GBWzeit.TabIndex = 2
        Me.GBWzeit.TabStop = False
        Me.GBWzeit.Text = "Wartezeit"
        '
        'lblwzeit
        '
        Me.lblwzeit.AutoSize = True
        Me.lblwzeit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblwzeit.Location = New System.Drawing.Point(300, 24)
        Me.lblwzeit.Name = "lblwzeit"
        Me.lblwzeit.Size = New System.Drawing.Size(58, 16)
        Me.lblwzeit.TabIndex = 2
        Me.lblwzeit.Text = "Sekunden."
        Me.lblwzeit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GBTxwz
        '
        Me.GBTxwz.Location = New System.Drawing.Point(260, 24)
        Me.GBTxwz.Name = "GBTxwz"
        Me.GBTxwz.Size = New System.Drawing.Size(32, 20)
        Me.GBTxwz.TabIndex = 1
        Me.GBTxwz.TabStop = False
        Me.GBTxwz.Text = ""
        '
        'lblwz
        '
        Me.lblwz.AutoSize = True
        Me.lblwz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblwz.Location = New System.Drawing.Point(10, 24)
        Me.lblwz.Name = "lblwz"
        Me.lblwz.Size = New System.Drawing.Size(177, 16)
        Me.lblwz.TabIndex = 0
        Me.lblwz.Text = "Wartezeit zwischen der Übergabe:"
        Me.lblwz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GBfeld
        '
        Me.GBfeld.Controls.Add(Me.GBTxeinturl)
        Me.GBfeld.Controls.Add(Me.lbleinturl)
        Me.GBfeld.Controls.Add(Me.GBTxemail)
        Me.GBfeld.Controls.Add(Me.lblemail)
        Me.GBfeld.Controls.Add(Me.GBTxname)
        Me.GBfeld.Controls.Add(Me.lblname)
        Me.GBfeld.Controls.Add(Me.GBTxsidedate)
        Me.GBfeld.Controls.Add(Me.lblsidedate)
        Me.GBfeld.Controls.Add(Me.GBTxcatkz)
        Me.GBfeld.Controls.Add(Me.lblcatkz)
        Me.GBfeld.Controls.Add(Me.GBTxkeymax)
        Me.GBfeld.Controls.Add(Me.lblkeymax)
        Me.GBfeld.Controls.Add(Me.GBTxkey)
        Me.GBfeld.Controls.Add(Me.lblkey)
        Me.GBfeld.Controls.Add(Me.GBTxbesmax)
        Me.GBfeld.Controls.Add(Me.lblbesmax)
        Me.GBfeld.Controls.Add(Me.GBTxbes)
        Me.GBfeld.Controls.Add(Me.lblbes)
        Me.GBfeld.Controls.Add(Me.GBTxkbzmax)
        Me.GBfeld.Controls.Add(Me.lblkbzmax)
        Me.GBfeld.Controls.Add(Me.GBTxkbz)
        Me.GBfeld.Controls.Add(Me.lblkbz)
        Me.GBfeld.Controls.Add(Me.GBTxtittmaxz)
        Me.GBfeld.Controls.Add(Me.lbltitmax)
        Me.GBfeld.Controls.Add(Me.GBTxtit)
        Me.GBfeld.Controls.Add(Me.lbltit)
        Me.GBfeld.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GBfeld.Location = New System.Drawing.Point(8, 96)
        Me.GBfeld.Name = "GBfeld"
        Me.GBfeld.Size = New System.Drawing.Size(424, 216)
        Me.GBfeld.TabIndex = 1
        Me.GBfeld.TabStop = False
        Me.GBfeld.Text = "Datenfelder für die Übergabe"
        '
        'GBTxeinturl
        '
        Me.GBTxeinturl.Location = New System.Drawing.Point(122, 182)
        Me.GBTxeinturl.Name = "GBTxeinturl"
        Me.GBTxeinturl.Size = New System.Drawing.Size(270, 20)
        Me.GBTxeinturl.TabIndex = 25
        Me.GBTxeinturl.Text = ""
        '
        'lbleinturl
        '
        Me.lbleinturl.AutoSize = True
        Me.lbleinturl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbleinturl.Location = New System.Drawing.Point(10, 182)
        Me.lbleinturl.Name = "lbleinturl"
        Me.lbleinturl.Size = New System.Drawing.Size(22, 16)
        Me.lbleinturl.TabIndex = 24
        Me.lbleinturl.Text = "Url:"
        Me.lbleinturl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GBTxemail
        '
        Me.GBTxemail.Location = New System.Drawing.Point(122, 159)
        Me.GBTxemail.Name = "GBTxemail"
        Me.GBTxemail.Size = New System.Drawing.Size(270, 20)
        Me.GBTxemail.TabIndex = 23
        Me.GBTxemail.TabStop = False
        Me.GBTxemail.Text = ""
        '
        'lblemail
        '
        Me.lblemail.AutoSize = True
        Me.lblemail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblemail.Location = New System.Drawing.Point(10, 159)
        Me.lblemail.Name = "lblemail"
        Me.lblemail.Size = New System.Drawing.Size(35, 16)
        Me.lblemail.TabIndex = 22
        Me.lblemail.Text = "eMail:"
        Me.lblemail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GBTxname
        '
        Me.GBTxname.Location = New System.Drawing.Point(122, 136)
        Me.GBTxname.Name = "GBTxname"
    End Sub

End Class
