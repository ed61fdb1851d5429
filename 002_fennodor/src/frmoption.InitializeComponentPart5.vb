Partial Public Class frmoption
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmoption))
        '
        'GB_Ey_Feld
        '
        Me.GB_Ey_Feld.Controls.Add(Me.Lbl_Ey_Category)
        Me.GB_Ey_Feld.Controls.Add(Me.Tx_Ey_Keywords_MaxAnz)
        Me.GB_Ey_Feld.Controls.Add(Me.Lbl_Ey_KeyWord_Max)
        Me.GB_Ey_Feld.Controls.Add(Me.Tx_Ey_Keywords)
        Me.GB_Ey_Feld.Controls.Add(Me.Lbl_Ey_Keywords)
        Me.GB_Ey_Feld.Controls.Add(Me.Tx_Ey_Description_Maxz)
        Me.GB_Ey_Feld.Controls.Add(Me.Lbl_Ey_kbzmax)
        Me.GB_Ey_Feld.Controls.Add(Me.Tx_Ey_Description)
        Me.GB_Ey_Feld.Controls.Add(Me.Lbl_Ey_Description)
        Me.GB_Ey_Feld.Controls.Add(Me.Tx_Ey_Title_Maxz)
        Me.GB_Ey_Feld.Controls.Add(Me.Lbl_Ey_titmax)
        Me.GB_Ey_Feld.Controls.Add(Me.Tx_Ey_Title)
        Me.GB_Ey_Feld.Controls.Add(Me.Lbl_Ey_title)
        Me.GB_Ey_Feld.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GB_Ey_Feld.Location = New System.Drawing.Point(8, 101)
        Me.GB_Ey_Feld.Name = "GB_Ey_Feld"
        Me.GB_Ey_Feld.Size = New System.Drawing.Size(424, 216)
        Me.GB_Ey_Feld.TabIndex = 7
        Me.GB_Ey_Feld.TabStop = False
        Me.GB_Ey_Feld.Text = "Datenfelder für die Übergabe"
        '
        'Tx_Ey_Import_Key
        '
        Me.Tx_Ey_Import_Key.Location = New System.Drawing.Point(302, 90)
        Me.Tx_Ey_Import_Key.Name = "Tx_Ey_Import_Key"
        Me.Tx_Ey_Import_Key.Size = New System.Drawing.Size(108, 20)
        Me.Tx_Ey_Import_Key.TabIndex = 15
        Me.Tx_Ey_Import_Key.Text = ""
        '
        'Lbl_Ey_Import_Key
        '
        Me.Lbl_Ey_Import_Key.AutoSize = True
        Me.Lbl_Ey_Import_Key.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ey_Import_Key.Location = New System.Drawing.Point(225, 92)
        Me.Lbl_Ey_Import_Key.Name = "Lbl_Ey_Import_Key"
        Me.Lbl_Ey_Import_Key.Size = New System.Drawing.Size(62, 16)
        Me.Lbl_Ey_Import_Key.TabIndex = 14
        Me.Lbl_Ey_Import_Key.Text = "Import Key:"
        Me.Lbl_Ey_Import_Key.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Ey_PassWord
        '
        Me.Tx_Ey_PassWord.Location = New System.Drawing.Point(122, 182)
        Me.Tx_Ey_PassWord.Name = "Tx_Ey_PassWord"
        Me.Tx_Ey_PassWord.Size = New System.Drawing.Size(140, 20)
        Me.Tx_Ey_PassWord.TabIndex = 23
        Me.Tx_Ey_PassWord.Text = ""
        '
        'Lbl_Ey_PassWord
        '
        Me.Lbl_Ey_PassWord.AutoSize = True
        Me.Lbl_Ey_PassWord.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ey_PassWord.Location = New System.Drawing.Point(10, 184)
        Me.Lbl_Ey_PassWord.Name = "Lbl_Ey_PassWord"
        Me.Lbl_Ey_PassWord.Size = New System.Drawing.Size(54, 16)
        Me.Lbl_Ey_PassWord.TabIndex = 22
        Me.Lbl_Ey_PassWord.Text = "Passwort:"
        '
        'Tx_Ey_Eintrurl
        '
        Me.Tx_Ey_Eintrurl.Location = New System.Drawing.Point(122, 159)
        Me.Tx_Ey_Eintrurl.Name = "Tx_Ey_Eintrurl"
        Me.Tx_Ey_Eintrurl.Size = New System.Drawing.Size(140, 20)
        Me.Tx_Ey_Eintrurl.TabIndex = 21
        Me.Tx_Ey_Eintrurl.Text = ""
        '
        'Lbl_Ey_einturl
        '
        Me.Lbl_Ey_einturl.AutoSize = True
        Me.Lbl_Ey_einturl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ey_einturl.Location = New System.Drawing.Point(10, 161)
        Me.Lbl_Ey_einturl.Name = "Lbl_Ey_einturl"
        Me.Lbl_Ey_einturl.Size = New System.Drawing.Size(22, 16)
        Me.Lbl_Ey_einturl.TabIndex = 20
        Me.Lbl_Ey_einturl.Text = "Url:"
        Me.Lbl_Ey_einturl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Ey_Email
        '
        Me.Tx_Ey_Email.Location = New System.Drawing.Point(122, 136)
        Me.Tx_Ey_Email.Name = "Tx_Ey_Email"
        Me.Tx_Ey_Email.Size = New System.Drawing.Size(140, 20)
        Me.Tx_Ey_Email.TabIndex = 19
        Me.Tx_Ey_Email.TabStop = False
        Me.Tx_Ey_Email.Text = ""
        '
        'Lbl_Ey_email
        '
        Me.Lbl_Ey_email.AutoSize = True
        Me.Lbl_Ey_email.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ey_email.Location = New System.Drawing.Point(10, 138)
        Me.Lbl_Ey_email.Name = "Lbl_Ey_email"
        Me.Lbl_Ey_email.Size = New System.Drawing.Size(35, 16)
        Me.Lbl_Ey_email.TabIndex = 18
        Me.Lbl_Ey_email.Text = "eMail:"
        Me.Lbl_Ey_email.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Ey_Land
        '
        Me.Tx_Ey_Land.Location = New System.Drawing.Point(122, 113)
        Me.Tx_Ey_Land.Name = "Tx_Ey_Land"
        Me.Tx_Ey_Land.Size = New System.Drawing.Size(140, 20)
        Me.Tx_Ey_Land.TabIndex = 17
        Me.Tx_Ey_Land.TabStop = False
        Me.Tx_Ey_Land.Text = ""
        '
        'Lbl_Ey_Land
        '
        Me.Lbl_Ey_Land.AutoSize = True
        Me.Lbl_Ey_Land.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ey_Land.Location = New System.Drawing.Point(10, 115)
        Me.Lbl_Ey_Land.Name = "Lbl_Ey_Land"
        Me.Lbl_Ey_Land.Size = New System.Drawing.Size(33, 16)
        Me.Lbl_Ey_Land.TabIndex = 16
        Me.Lbl_Ey_Land.Text = "Land:"
        Me.Lbl_Ey_Land.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Ey_Category
        '
        Me.Tx_Ey_Category.Location = New System.Drawing.Point(122, 90)
        Me.Tx_Ey_Category.Name = "Tx_Ey_Category"
        Me.Tx_Ey_Category.Size = New System.Drawing.Size(90, 20)
        Me.Tx_Ey_Category.TabIndex = 13
        Me.Tx_Ey_Category.TabStop = False
        Me.Tx_Ey_Category.Text = ""
        '
        'Lbl_Ey_Category
        '
        Me.Lbl_Ey_Category.AutoSize = True
        Me.Lbl_Ey_Category.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ey_Category.Location = New System.Drawing.Point(10, 92)
        Me.Lbl_Ey_Category.Name = "Lbl_Ey_Category"
        Me.Lbl_Ey_Category.Size = New System.Drawing.Size(56, 16)
        Me.Lbl_Ey_Category.TabIndex = 12
        Me.Lbl_Ey_Category.Text = "Kategorie:"
        Me.Lbl_Ey_Category.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Ey_Keywords_MaxAnz
        '
        Me.Tx_Ey_Keywords_MaxAnz.Location = New System.Drawing.Point(360, 67)
        Me.Tx_Ey_Keywords_MaxAnz.MaxLength = 5
        Me.Tx_Ey_Keywords_MaxAnz.Name = "Tx_Ey_Keywords_MaxAnz"
        Me.Tx_Ey_Keywords_MaxAnz.Size = New System.Drawing.Size(50, 20)
        Me.Tx_Ey_Keywords_MaxAnz.TabIndex = 11
        Me.Tx_Ey_Keywords_MaxAnz.TabStop = False
        Me.Tx_Ey_Keywords_MaxAnz.Text = ""
        '
        'Lbl_Ey_KeyWord_Max
        '
        Me.Lbl_Ey_KeyWord_Max.AutoSize = True
        Me.Lbl_Ey_KeyWord_Max.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ey_KeyWord_Max.Location = New System.Drawing.Point(265, 69)
        Me.Lbl_Ey_KeyWord_Max.Name = "Lbl_Ey_KeyWord_Max"
        Me.Lbl_Ey_KeyWord_Max.Size = New System.Drawing.Size(75, 16)
        Me.Lbl_Ey_KeyWord_Max.TabIndex = 10
        Me.Lbl_Ey_KeyWord_Max.Text = "max. Zeichen:"
        Me.Lbl_Ey_KeyWord_Max.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Ey_Keywords
        '
        Me.Tx_Ey_Keywords.Location = New System.Drawing.Point(122, 67)
        Me.Tx_Ey_Keywords.Name = "Tx_Ey_Keywords"
        Me.Tx_Ey_Keywords.Size = New System.Drawing.Size(140, 20)
        Me.Tx_Ey_Keywords.TabIndex = 9
        Me.Tx_Ey_Keywords.TabStop = False
        Me.Tx_Ey_Keywords.Text = ""
        '
        'Lbl_Ey_Keywords
        '
        Me.Lbl_Ey_Keywords.AutoSize = True
        Me.Lbl_Ey_Keywords.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ey_Keywords.Location = New System.Drawing.Point(10, 69)
        Me.Lbl_Ey_Keywords.Name = "Lbl_Ey_Keywords"
        Me.Lbl_Ey_Keywords.Size = New System.Drawing.Size(57, 16)
        Me.Lbl_Ey_Keywords.TabIndex = 8
        Me.Lbl_Ey_Keywords.Text = "Keywords:"
        Me.Lbl_Ey_Keywords.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Ey_Description_Maxz
        '
        Me.Tx_Ey_Description_Maxz.Location = New System.Drawing.Point(360, 44)
        Me.Tx_Ey_Description_Maxz.MaxLength = 5
        Me.Tx_Ey_Description_Maxz.Name = "Tx_Ey_Description_Maxz"
        Me.Tx_Ey_Description_Maxz.Size = New System.Drawing.Size(50, 20)
        Me.Tx_Ey_Description_Maxz.TabIndex = 7
        Me.Tx_Ey_Description_Maxz.TabStop = False
        Me.Tx_Ey_Description_Maxz.Text = ""
        '
        'Lbl_Ey_kbzmax
        '
        Me.Lbl_Ey_kbzmax.AutoSize = True
        Me.Lbl_Ey_kbzmax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ey_kbzmax.Location = New System.Drawing.Point(265, 46)
        Me.Lbl_Ey_kbzmax.Name = "Lbl_Ey_kbzmax"
        Me.Lbl_Ey_kbzmax.Size = New System.Drawing.Size(75, 16)
        Me.Lbl_Ey_kbzmax.TabIndex = 6
        Me.Lbl_Ey_kbzmax.Text = "max. Zeichen:"
        Me.Lbl_Ey_kbzmax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Ey_Description
        '
        Me.Tx_Ey_Description.Location = New System.Drawing.Point(122, 44)
        Me.Tx_Ey_Description.Name = "Tx_Ey_Description"
        Me.Tx_Ey_Description.Size = New System.Drawing.Size(140, 20)
        Me.Tx_Ey_Description.TabIndex = 5
        Me.Tx_Ey_Description.TabStop = False
        Me.Tx_Ey_Description.Text = ""
        '
        'Lbl_Ey_Description
        '
        Me.Lbl_Ey_Description.AutoSize = True
        Me.Lbl_Ey_Description.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ey_Description.Location = New System.Drawing.Point(10, 46)
        Me.Lbl_Ey_Description.Name = "Lbl_Ey_Description"
        Me.Lbl_Ey_Description.Size = New System.Drawing.Size(77, 16)
        Me.Lbl_Ey_Description.TabIndex = 4
        Me.Lbl_Ey_Description.Text = "Beschreibung:"
        Me.Lbl_Ey_Description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Ey_Title_Maxz
        '
        Me.Tx_Ey_Title_Maxz.Location = New System.Drawing.Point(360, 21)
        Me.Tx_Ey_Title_Maxz.MaxLength = 5
        Me.Tx_Ey_Title_Maxz.Name = "Tx_Ey_Title_Maxz"
        Me.Tx_Ey_Title_Maxz.Size = New System.Drawing.Size(50, 20)
        Me.Tx_Ey_Title_Maxz.TabIndex = 3
        Me.Tx_Ey_Title_Maxz.TabStop = False
        Me.Tx_Ey_Title_Maxz.Text = ""
        '
        'Lbl_Ey_titmax
        '
        Me.Lbl_Ey_titmax.AutoSize = True
        Me.Lbl_Ey_titmax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ey_titmax.Location = New System.Drawing.Point(265, 23)
        Me.Lbl_Ey_titmax.Name = "Lbl_Ey_titmax"
        Me.Lbl_Ey_titmax.Size = New System.Drawing.Size(75, 16)
        Me.Lbl_Ey_titmax.TabIndex = 2
        Me.Lbl_Ey_titmax.Text = "max. Zeichen:"
        Me.Lbl_Ey_titmax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Ey_Title
        '
        Me.Tx_Ey_Title.Location = New System.Drawing.Point(122, 21)
        Me.Tx_Ey_Title.Name = "Tx_Ey_Title"
        Me.Tx_Ey_Title.Size = New System.Drawing.Size(140, 20)
        Me.Tx_Ey_Title.TabIndex = 1
        Me.Tx_Ey_Title.TabStop = False
        Me.Tx_Ey_Title.Text = ""
        '
        'Lbl_Ey_title
        '
        Me.Lbl_Ey_title.AutoSize = True
        Me.Lbl_Ey_title.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ey_title.Location = New System.Drawing.Point(10, 23)
        Me.Lbl_Ey_title.Name = "Lbl_Ey_title"
        Me.Lbl_Ey_title.Size = New System.Drawing.Size(29, 16)
        Me.Lbl_Ey_title.TabIndex = 0
        Me.Lbl_Ey_title.Text = "Titel:"
        Me.Lbl_Ey_title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GB_Ey_Url
        '
        Me.GB_Ey_Url.Controls.Add(Me.Tx_Ey_Verbz)
        Me.GB_Ey_Url.Controls.Add(Me.Lbl_Ey_verb)
        Me.GB_Ey_Url.Controls.Add(Me.Tx_Ey_GoUrl)
        Me.GB_Ey_Url.Controls.Add(Me.Lbl_Ey_url)
        Me.GB_Ey_Url.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GB_Ey_Url.Location = New System.Drawing.Point(8, 13)
        Me.GB_Ey_Url.Name = "GB_Ey_Url"
        Me.GB_Ey_Url.Size = New System.Drawing.Size(424, 80)
        Me.GB_Ey_Url.TabIndex = 6
        Me.GB_Ey_Url.TabStop = False
        Me.GB_Ey_Url.Text = "Übergabe URL"
        '
        'Tx_Ey_Verbz
        '
        Me.Tx_Ey_Verbz.Location = New System.Drawing.Point(367, 48)
        Me.Tx_Ey_Verbz.MaxLength = 1
        Me.Tx_Ey_Verbz.Name = "Tx_Ey_Verbz"
        Me.Tx_Ey_Verbz.Size = New System.Drawing.Size(38, 20)
        Me.Tx_Ey_Verbz.TabIndex = 3
        Me.Tx_Ey_Verbz.TabStop = False
        Me.Tx_Ey_Verbz.Text = ""
        '
        'Lbl_Ey_verb
        '
        Me.Lbl_Ey_verb.AutoSize = True
        Me.Lbl_Ey_verb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ey_verb.Location = New System.Drawing.Point(10, 50)
        Me.Lbl_Ey_verb.Name = "Lbl_Ey_verb"
        Me.Lbl_Ey_verb.Size = New System.Drawing.Size(191, 16)
        Me.Lbl_Ey_verb.TabIndex = 2
        Me.Lbl_Ey_verb.Text = "Verbindungszeichen der Datenfelder:"
        Me.Lbl_Ey_verb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Ey_GoUrl
        '
        Me.Tx_Ey_GoUrl.Location = New System.Drawing.Point(88, 21)
        Me.Tx_Ey_GoUrl.Name = "Tx_Ey_GoUrl"
        Me.Tx_Ey_GoUrl.Size = New System.Drawing.Size(318, 20)
        Me.Tx_Ey_GoUrl.TabIndex = 1
        Me.Tx_Ey_GoUrl.TabStop = False
        Me.Tx_Ey_GoUrl.Text = ""
        '
        'Lbl_Ey_url
        '
        Me.Lbl_Ey_url.AutoSize = True
        Me.Lbl_Ey_url.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ey_url.Location = New System.Drawing.Point(10, 23)
        Me.Lbl_Ey_url.Name = "Lbl_Ey_url"
        Me.Lbl_Ey_url.Size = New System.Drawing.Size(22, 16)
        Me.Lbl_Ey_url.TabIndex = 0
        Me.Lbl_Ey_url.Text = "Url:"
        Me.Lbl_Ey_url.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TPdom
        '
        Me.TPdom.Controls.Add(Me.GBoxfilter)
        Me.TPdom.Location = New System.Drawing.Point(4, 58)
        Me.TPdom.Name = "TPdom"
        Me.TPdom.Size = New System.Drawing.Size(440, 394)
        Me.TPdom.TabIndex = 2
        Me.TPdom.Text = "Domains"
        Me.TPdom.Visible = False
        '
        'GBoxfilter
        '
        Me.GBoxfilter.Controls.Add(Me.TxFilter)
        Me.GBoxfilter.Controls.Add(Me.lblfilter)
        Me.GBoxfilter.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GBoxfilter.Location = New System.Drawing.Point(8, 8)
        Me.GBoxfilter.Name = "GBoxfilter"
        Me.GBoxfilter.Size = New System.Drawing.Size(424, 360)
        Me.GBoxfilter.TabIndex = 0
        Me.GBoxfilter.TabStop = False
        Me.GBoxfilter.Text = "URLs Filtern"
        '
        'TxFilter
        '
        Me.TxFilter.DetectUrls = False
        Me.TxFilter.Location = New System.Drawing.Point(16, 88)
        Me.TxFilter.Name = "TxFilter"
        Me.TxFilter.Size = New System.Drawing.Size(395, 256)
        Me.TxFilter.TabIndex = 1
        Me.TxFilter.TabStop = False
        Me.TxFilter.Text = ""
        '
        'lblfilter
        '
        Me.lblfilter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblfilter.Location = New System.Drawing.Point(16, 24)
        Me.lblfilter.Name = "lblfilter"
        Me.lblfilter.Size = New System.Drawing.Size(392, 56)
        Me.lblfilter.TabIndex = 0
        Me.lblfilter.Text = "Hier können Sie HTTP Seiten ausschliessen. Mit dem Minuszeichen vor der URL schli" & _
        "essen Sie die URL aus. Siehe Help."
        '
        'pfadsuche
        '
        Me.pfadsuche.RootFolder = System.Environment.SpecialFolder.ProgramFiles
        '
        'frmoption
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(480, 568)
        Me.Controls.Add(Me.XpLetterBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmoption"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.XpLetterBox1.ResumeLayout(False)
        Me.Tabopt.ResumeLayout(False)
        Me.TPind.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GBpfad.ResumeLayout(False)
        Me.GBoxalter.ResumeLayout(False)
        Me.TPGosshamer.ResumeLayout(False)
        Me.GB_1_GossA.ResumeLayout(False)
        Me.GB_2_GossA.ResumeLayout(False)
        Me.GB_3_GossA.ResumeLayout(False)
        Me.TPmeta.ResumeLayout(False)
        Me.GBoxmeta.ResumeLayout(False)
        Me.TPcon.ResumeLayout(False)
        Me.GBmisc.ResumeLayout(False)
        Me.GBtime.ResumeLayout(False)
        Me.TPlim.ResumeLayout(False)
        Me.GBsize.ResumeLayout(False)
        Me.GBdmax.ResumeLayout(False)
        Me.GBtiefe.ResumeLayout(False)
        Me.TPber.ResumeLayout(False)
        Me.GBoxver.ResumeLayout(False)
        Me.GBoxdom.ResumeLayout(False)
        Me.GBoxdat.ResumeLayout(False)
        Me.Tbkeyb.ResumeLayout(False)
        Me.GBoxKfilter.ResumeLayout(False)
        Me.TPimp.ResumeLayout(False)
        Me.GBWzeit.ResumeLayout(False)
        Me.GBfeld.ResumeLayout(False)
        Me.GBueb.ResumeLayout(False)
        Me.TPmyEngines.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.TPpowerSeek.ResumeLayout(False)
        Me.GB_Ps_Wzeit.ResumeLayout(False)
        Me.GB_Ps_Feld.ResumeLayout(False)
        Me.GB_Ps_Url.ResumeLayout(False)
        Me.TPIndexU.ResumeLayout(False)
        Me.GB_Iu_Wzeit.ResumeLayout(False)
        Me.GB_Iu_Feld.ResumeLayout(False)
        Me.GB_Iu_Url.ResumeLayout(False)
        Me.TPEasyLink.ResumeLayout(False)
        Me.GB_Ey_Wzeit.ResumeLayout(False)
        Me.GB_Ey_Feld.ResumeLayout(False)
        Me.GB_Ey_Url.ResumeLayout(False)
        Me.TPdom.ResumeLayout(False)
        Me.GBoxfilter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
