Option Strict Off
Option Explicit On 
Imports Microsoft.VisualBasic.Compatibility
Partial Public Class frmoption
	Inherits System.Windows.Forms.Form

    'Hinweis: Die folgenden Prozeduren sind für den Windows Form-Designer erforderlich
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        '
        'Lbl_Ps_Name
        '
        Me.Lbl_Ps_Name.AutoSize = True
        Me.Lbl_Ps_Name.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ps_Name.Location = New System.Drawing.Point(10, 138)
        Me.Lbl_Ps_Name.Name = "Lbl_Ps_Name"
        Me.Lbl_Ps_Name.Size = New System.Drawing.Size(38, 16)
        Me.Lbl_Ps_Name.TabIndex = 16
        Me.Lbl_Ps_Name.Text = "Name:"
        Me.Lbl_Ps_Name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Ps_Email
        '
        Me.Tx_Ps_Email.Location = New System.Drawing.Point(302, 113)
        Me.Tx_Ps_Email.Name = "Tx_Ps_Email"
        Me.Tx_Ps_Email.Size = New System.Drawing.Size(108, 20)
        Me.Tx_Ps_Email.TabIndex = 23
        Me.Tx_Ps_Email.Text = ""
        '
        'Lbl_Ps_Email
        '
        Me.Lbl_Ps_Email.AutoSize = True
        Me.Lbl_Ps_Email.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ps_Email.Location = New System.Drawing.Point(220, 115)
        Me.Lbl_Ps_Email.Name = "Lbl_Ps_Email"
        Me.Lbl_Ps_Email.Size = New System.Drawing.Size(35, 16)
        Me.Lbl_Ps_Email.TabIndex = 22
        Me.Lbl_Ps_Email.Text = "eMail:"
        Me.Lbl_Ps_Email.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Ps_Pass_1
        '
        Me.Tx_Ps_Pass_1.Location = New System.Drawing.Point(122, 113)
        Me.Tx_Ps_Pass_1.Name = "Tx_Ps_Pass_1"
        Me.Tx_Ps_Pass_1.Size = New System.Drawing.Size(90, 20)
        Me.Tx_Ps_Pass_1.TabIndex = 15
        Me.Tx_Ps_Pass_1.Text = ""
        '
        'Lbl_Ps_Pass_1
        '
        Me.Lbl_Ps_Pass_1.AutoSize = True
        Me.Lbl_Ps_Pass_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ps_Pass_1.Location = New System.Drawing.Point(10, 115)
        Me.Lbl_Ps_Pass_1.Name = "Lbl_Ps_Pass_1"
        Me.Lbl_Ps_Pass_1.Size = New System.Drawing.Size(57, 16)
        Me.Lbl_Ps_Pass_1.TabIndex = 14
        Me.Lbl_Ps_Pass_1.Text = "Password:"
        Me.Lbl_Ps_Pass_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Ps_Category
        '
        Me.Tx_Ps_Category.Location = New System.Drawing.Point(122, 90)
        Me.Tx_Ps_Category.Name = "Tx_Ps_Category"
        Me.Tx_Ps_Category.Size = New System.Drawing.Size(288, 20)
        Me.Tx_Ps_Category.TabIndex = 13
        Me.Tx_Ps_Category.Text = ""
        '
        'Lbl_Ps_Category
        '
        Me.Lbl_Ps_Category.AutoSize = True
        Me.Lbl_Ps_Category.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ps_Category.Location = New System.Drawing.Point(10, 92)
        Me.Lbl_Ps_Category.Name = "Lbl_Ps_Category"
        Me.Lbl_Ps_Category.Size = New System.Drawing.Size(56, 16)
        Me.Lbl_Ps_Category.TabIndex = 12
        Me.Lbl_Ps_Category.Text = "Kategorie:"
        Me.Lbl_Ps_Category.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Ps_Keywords_Maxz
        '
        Me.Tx_Ps_Keywords_Maxz.Location = New System.Drawing.Point(360, 67)
        Me.Tx_Ps_Keywords_Maxz.MaxLength = 5
        Me.Tx_Ps_Keywords_Maxz.Name = "Tx_Ps_Keywords_Maxz"
        Me.Tx_Ps_Keywords_Maxz.Size = New System.Drawing.Size(50, 20)
        Me.Tx_Ps_Keywords_Maxz.TabIndex = 11
        Me.Tx_Ps_Keywords_Maxz.Text = ""
        Me.Tx_Ps_Keywords_Maxz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Ps_Keywords_Maxz
        '
        Me.Lbl_Ps_Keywords_Maxz.AutoSize = True
        Me.Lbl_Ps_Keywords_Maxz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ps_Keywords_Maxz.Location = New System.Drawing.Point(265, 69)
        Me.Lbl_Ps_Keywords_Maxz.Name = "Lbl_Ps_Keywords_Maxz"
        Me.Lbl_Ps_Keywords_Maxz.Size = New System.Drawing.Size(85, 16)
        Me.Lbl_Ps_Keywords_Maxz.TabIndex = 10
        Me.Lbl_Ps_Keywords_Maxz.Text = "max. Keywords:"
        Me.Lbl_Ps_Keywords_Maxz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Ps_Keywords
        '
        Me.Tx_Ps_Keywords.Location = New System.Drawing.Point(122, 67)
        Me.Tx_Ps_Keywords.Name = "Tx_Ps_Keywords"
        Me.Tx_Ps_Keywords.Size = New System.Drawing.Size(140, 20)
        Me.Tx_Ps_Keywords.TabIndex = 9
        Me.Tx_Ps_Keywords.Text = ""
        '
        'Lbl_Ps_Keywords
        '
        Me.Lbl_Ps_Keywords.AutoSize = True
        Me.Lbl_Ps_Keywords.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ps_Keywords.Location = New System.Drawing.Point(10, 69)
        Me.Lbl_Ps_Keywords.Name = "Lbl_Ps_Keywords"
        Me.Lbl_Ps_Keywords.Size = New System.Drawing.Size(57, 16)
        Me.Lbl_Ps_Keywords.TabIndex = 8
        Me.Lbl_Ps_Keywords.Text = "Keywords:"
        Me.Lbl_Ps_Keywords.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Ps_Description_Maxz
        '
        Me.Tx_Ps_Description_Maxz.Location = New System.Drawing.Point(360, 44)
        Me.Tx_Ps_Description_Maxz.MaxLength = 5
        Me.Tx_Ps_Description_Maxz.Name = "Tx_Ps_Description_Maxz"
        Me.Tx_Ps_Description_Maxz.Size = New System.Drawing.Size(50, 20)
        Me.Tx_Ps_Description_Maxz.TabIndex = 7
        Me.Tx_Ps_Description_Maxz.Text = ""
        Me.Tx_Ps_Description_Maxz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Ps_Des_Maxz
        '
        Me.Lbl_Ps_Des_Maxz.AutoSize = True
        Me.Lbl_Ps_Des_Maxz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ps_Des_Maxz.Location = New System.Drawing.Point(265, 46)
        Me.Lbl_Ps_Des_Maxz.Name = "Lbl_Ps_Des_Maxz"
        Me.Lbl_Ps_Des_Maxz.Size = New System.Drawing.Size(75, 16)
        Me.Lbl_Ps_Des_Maxz.TabIndex = 6
        Me.Lbl_Ps_Des_Maxz.Text = "max. Zeichen:"
        Me.Lbl_Ps_Des_Maxz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Ps_Description
        '
        Me.Tx_Ps_Description.Location = New System.Drawing.Point(122, 44)
        Me.Tx_Ps_Description.Name = "Tx_Ps_Description"
        Me.Tx_Ps_Description.Size = New System.Drawing.Size(140, 20)
        Me.Tx_Ps_Description.TabIndex = 5
        Me.Tx_Ps_Description.Text = ""
        '
        'Lbl_Ps_Description
        '
        Me.Lbl_Ps_Description.AutoSize = True
        Me.Lbl_Ps_Description.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ps_Description.Location = New System.Drawing.Point(10, 46)
        Me.Lbl_Ps_Description.Name = "Lbl_Ps_Description"
        Me.Lbl_Ps_Description.Size = New System.Drawing.Size(77, 16)
        Me.Lbl_Ps_Description.TabIndex = 4
        Me.Lbl_Ps_Description.Text = "Beschreibung:"
        Me.Lbl_Ps_Description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Ps_Title_Maxz
        '
        Me.Tx_Ps_Title_Maxz.Location = New System.Drawing.Point(360, 21)
        Me.Tx_Ps_Title_Maxz.MaxLength = 5
        Me.Tx_Ps_Title_Maxz.Name = "Tx_Ps_Title_Maxz"
        Me.Tx_Ps_Title_Maxz.Size = New System.Drawing.Size(50, 20)
        Me.Tx_Ps_Title_Maxz.TabIndex = 3
        Me.Tx_Ps_Title_Maxz.Text = ""
        Me.Tx_Ps_Title_Maxz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Ps_Title_Maxz
        '
        Me.Lbl_Ps_Title_Maxz.AutoSize = True
        Me.Lbl_Ps_Title_Maxz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ps_Title_Maxz.Location = New System.Drawing.Point(265, 23)
        Me.Lbl_Ps_Title_Maxz.Name = "Lbl_Ps_Title_Maxz"
        Me.Lbl_Ps_Title_Maxz.Size = New System.Drawing.Size(75, 16)
        Me.Lbl_Ps_Title_Maxz.TabIndex = 2
        Me.Lbl_Ps_Title_Maxz.Text = "max. Zeichen:"
        Me.Lbl_Ps_Title_Maxz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Ps_Title
        '
        Me.Tx_Ps_Title.Location = New System.Drawing.Point(122, 21)
        Me.Tx_Ps_Title.Name = "Tx_Ps_Title"
        Me.Tx_Ps_Title.Size = New System.Drawing.Size(140, 20)
        Me.Tx_Ps_Title.TabIndex = 1
        Me.Tx_Ps_Title.Text = ""
        '
        'Lbl_Ps_Title
        '
        Me.Lbl_Ps_Title.AutoSize = True
        Me.Lbl_Ps_Title.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ps_Title.Location = New System.Drawing.Point(10, 23)
        Me.Lbl_Ps_Title.Name = "Lbl_Ps_Title"
        Me.Lbl_Ps_Title.Size = New System.Drawing.Size(29, 16)
        Me.Lbl_Ps_Title.TabIndex = 0
        Me.Lbl_Ps_Title.Text = "Titel:"
        Me.Lbl_Ps_Title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GB_Ps_Url
        '
        Me.GB_Ps_Url.Controls.Add(Me.Tx_Ps_Verbz)
        Me.GB_Ps_Url.Controls.Add(Me.Lbl_Ps_verb)
        Me.GB_Ps_Url.Controls.Add(Me.Tx_Ps_GoUrl)
        Me.GB_Ps_Url.Controls.Add(Me.Lbl_Ps_url)
        Me.GB_Ps_Url.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GB_Ps_Url.Location = New System.Drawing.Point(8, 6)
        Me.GB_Ps_Url.Name = "GB_Ps_Url"
        Me.GB_Ps_Url.Size = New System.Drawing.Size(424, 80)
        Me.GB_Ps_Url.TabIndex = 6
        Me.GB_Ps_Url.TabStop = False
        Me.GB_Ps_Url.Text = "Übergabe URL"
        '
        'Tx_Ps_Verbz
        '
        Me.Tx_Ps_Verbz.Location = New System.Drawing.Point(367, 48)
        Me.Tx_Ps_Verbz.MaxLength = 1
        Me.Tx_Ps_Verbz.Name = "Tx_Ps_Verbz"
        Me.Tx_Ps_Verbz.Size = New System.Drawing.Size(38, 20)
        Me.Tx_Ps_Verbz.TabIndex = 3
        Me.Tx_Ps_Verbz.Text = ""
        Me.Tx_Ps_Verbz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Ps_verb
        '
        Me.Lbl_Ps_verb.AutoSize = True
        Me.Lbl_Ps_verb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ps_verb.Location = New System.Drawing.Point(10, 50)
        Me.Lbl_Ps_verb.Name = "Lbl_Ps_verb"
        Me.Lbl_Ps_verb.Size = New System.Drawing.Size(191, 16)
        Me.Lbl_Ps_verb.TabIndex = 2
        Me.Lbl_Ps_verb.Text = "Verbindungszeichen der Datenfelder:"
        Me.Lbl_Ps_verb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Ps_GoUrl
        '
        Me.Tx_Ps_GoUrl.Location = New System.Drawing.Point(88, 21)
        Me.Tx_Ps_GoUrl.Name = "Tx_Ps_GoUrl"
        Me.Tx_Ps_GoUrl.Size = New System.Drawing.Size(318, 20)
        Me.Tx_Ps_GoUrl.TabIndex = 1
        Me.Tx_Ps_GoUrl.Text = ""
        '
        'Lbl_Ps_url
        '
        Me.Lbl_Ps_url.AutoSize = True
        Me.Lbl_Ps_url.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ps_url.Location = New System.Drawing.Point(10, 23)
        Me.Lbl_Ps_url.Name = "Lbl_Ps_url"
        Me.Lbl_Ps_url.Size = New System.Drawing.Size(22, 16)
        Me.Lbl_Ps_url.TabIndex = 0
        Me.Lbl_Ps_url.Text = "Url:"
        Me.Lbl_Ps_url.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TPIndexU
        '
        Me.TPIndexU.ContextMenu = Me.ConMenu_IndexU
        Me.TPIndexU.Controls.Add(Me.GB_Iu_Wzeit)
        Me.TPIndexU.Controls.Add(Me.GB_Iu_Feld)
        Me.TPIndexU.Controls.Add(Me.GB_Iu_Url)
        Me.TPIndexU.Location = New System.Drawing.Point(4, 40)
        Me.TPIndexU.Name = "TPIndexU"
        Me.TPIndexU.Size = New System.Drawing.Size(440, 412)
        Me.TPIndexU.TabIndex = 11
        Me.TPIndexU.Text = "IndexU"
        '
        'ConMenu_IndexU
        '
        Me.ConMenu_IndexU.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ConMenu_Indexu_3, Me.MenuItem1, Me.ConMenu_IndexU_Free})
        '
        'ConMenu_Indexu_3
        '
        Me.ConMenu_Indexu_3.Index = 0
        Me.ConMenu_Indexu_3.Text = "Variablen für IndexU 3.2 laden"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.Text = "-"
        '
        'ConMenu_IndexU_Free
        '
        Me.ConMenu_IndexU_Free.Index = 2
        Me.ConMenu_IndexU_Free.Text = "Variablen für IndexU Free Version laden"
        '
        'GB_Iu_Wzeit
        '
        Me.GB_Iu_Wzeit.Controls.Add(Me.Lbl_Iu_Wsec)
        Me.GB_Iu_Wzeit.Controls.Add(Me.Tx_Iu_Wait)
        Me.GB_Iu_Wzeit.Controls.Add(Me.Lbl_Iu_wz)
        Me.GB_Iu_Wzeit.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GB_Iu_Wzeit.Location = New System.Drawing.Point(8, 318)
        Me.GB_Iu_Wzeit.Name = "GB_Iu_Wzeit"
        Me.GB_Iu_Wzeit.Size = New System.Drawing.Size(424, 56)
        Me.GB_Iu_Wzeit.TabIndex = 8
        Me.GB_Iu_Wzeit.TabStop = False
        Me.GB_Iu_Wzeit.Text = "Wartezeit"
        '
        'Lbl_Iu_Wsec
        '
        Me.Lbl_Iu_Wsec.AutoSize = True
        Me.Lbl_Iu_Wsec.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Iu_Wsec.Location = New System.Drawing.Point(300, 26)
        Me.Lbl_Iu_Wsec.Name = "Lbl_Iu_Wsec"
        Me.Lbl_Iu_Wsec.Size = New System.Drawing.Size(58, 16)
        Me.Lbl_Iu_Wsec.TabIndex = 2
        Me.Lbl_Iu_Wsec.Text = "Sekunden."
        Me.Lbl_Iu_Wsec.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Iu_Wait
        '
        Me.Tx_Iu_Wait.Location = New System.Drawing.Point(260, 24)
        Me.Tx_Iu_Wait.Name = "Tx_Iu_Wait"
        Me.Tx_Iu_Wait.Size = New System.Drawing.Size(32, 20)
        Me.Tx_Iu_Wait.TabIndex = 1
        Me.Tx_Iu_Wait.TabStop = False
        Me.Tx_Iu_Wait.Text = ""
        '
        'Lbl_Iu_wz
        '
        Me.Lbl_Iu_wz.AutoSize = True
        Me.Lbl_Iu_wz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Iu_wz.Location = New System.Drawing.Point(10, 26)
        Me.Lbl_Iu_wz.Name = "Lbl_Iu_wz"
        Me.Lbl_Iu_wz.Size = New System.Drawing.Size(177, 16)
        Me.Lbl_Iu_wz.TabIndex = 0
        Me.Lbl_Iu_wz.Text = "Wartezeit zwischen der Übergabe:"
        Me.Lbl_Iu_wz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GB_Iu_Feld
        '
        Me.GB_Iu_Feld.Controls.Add(Me.Tx_Iu_City)
        Me.GB_Iu_Feld.Controls.Add(Me.Lbl_Iu_City)
        Me.GB_Iu_Feld.Controls.Add(Me.Tx_Iu_Op_1_Category)
        Me.GB_Iu_Feld.Controls.Add(Me.Lbl_Iu_Op_1_Category)
        Me.GB_Iu_Feld.Controls.Add(Me.Tx_Iu_Hidden)
        Me.GB_Iu_Feld.Controls.Add(Me.Tx_Iu_DownLoadUrl)
        Me.GB_Iu_Feld.Controls.Add(Me.Lbl_Iu_Hidden)
        Me.GB_Iu_Feld.Controls.Add(Me.Lbl_Iu_DownLoadUrl)
        Me.GB_Iu_Feld.Controls.Add(Me.Tx_Iu_Eintrurl)
        Me.GB_Iu_Feld.Controls.Add(Me.Lbl_Iu_einturl)
        Me.GB_Iu_Feld.Controls.Add(Me.Tx_Iu_address)
        Me.GB_Iu_Feld.Controls.Add(Me.Lbl_Iu_address)
        Me.GB_Iu_Feld.Controls.Add(Me.Tx_Iu_Email)
        Me.GB_Iu_Feld.Controls.Add(Me.Lbl_Iu_email)
        Me.GB_Iu_Feld.Controls.Add(Me.Tx_Iu_Name)
        Me.GB_Iu_Feld.Controls.Add(Me.Lbl_Iu_name)
        Me.GB_Iu_Feld.Controls.Add(Me.Tx_Iu_Op_2_Category)
        Me.GB_Iu_Feld.Controls.Add(Me.Lbl_Iu_Op_2_Category)
        Me.GB_Iu_Feld.Controls.Add(Me.Tx_Iu_Category)
        Me.GB_Iu_Feld.Controls.Add(Me.Lbl_Iu_Category)
        Me.GB_Iu_Feld.Controls.Add(Me.Tx_Iu_Keywords_Maxz)
        Me.GB_Iu_Feld.Controls.Add(Me.Lbl_Iu_Keywords_max)
        Me.GB_Iu_Feld.Controls.Add(Me.Tx_Iu_Keywords)
        Me.GB_Iu_Feld.Controls.Add(Me.Lbl_Iu_Keywords)
        Me.GB_Iu_Feld.Controls.Add(Me.Tx_Iu_Description_Maxz)
        Me.GB_Iu_Feld.Controls.Add(Me.Lbl_Iu_Description_max)
        Me.GB_Iu_Feld.Controls.Add(Me.Tx_Iu_Description)
        Me.GB_Iu_Feld.Controls.Add(Me.Lbl_Iu_Description)
        Me.GB_Iu_Feld.Controls.Add(Me.Tx_Iu_Title_Maxz)
        Me.GB_Iu_Feld.Controls.Add(Me.Lbl_Iu_Title_max)
        Me.GB_Iu_Feld.Controls.Add(Me.Tx_Iu_Title)
        Me.GB_Iu_Feld.Controls.Add(Me.Lbl_Iu_title)
        Me.GB_Iu_Feld.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GB_Iu_Feld.Location = New System.Drawing.Point(8, 94)
        Me.GB_Iu_Feld.Name = "GB_Iu_Feld"
        Me.GB_Iu_Feld.Size = New System.Drawing.Size(424, 216)
        Me.GB_Iu_Feld.TabIndex = 7
        Me.GB_Iu_Feld.TabStop = False
        Me.GB_Iu_Feld.Text = "Datenfelder für die Übergabe"
        '
        'Tx_Iu_City
        '
        Me.Tx_Iu_City.Location = New System.Drawing.Point(302, 159)
        Me.Tx_Iu_City.Name = "Tx_Iu_City"
        Me.Tx_Iu_City.Size = New System.Drawing.Size(108, 20)
        Me.Tx_Iu_City.TabIndex = 27
        Me.Tx_Iu_City.Text = ""
        '
        'Lbl_Iu_City
        '
        Me.Lbl_Iu_City.AutoSize = True
        Me.Lbl_Iu_City.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Iu_City.Location = New System.Drawing.Point(220, 161)
        Me.Lbl_Iu_City.Name = "Lbl_Iu_City"
        Me.Lbl_Iu_City.Size = New System.Drawing.Size(34, 16)
        Me.Lbl_Iu_City.TabIndex = 26
        Me.Lbl_Iu_City.Text = "Stadt:"
        Me.Lbl_Iu_City.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl_Iu_City.UseMnemonic = False
        '
        'Tx_Iu_Op_1_Category
        '
        Me.Tx_Iu_Op_1_Category.Location = New System.Drawing.Point(302, 90)
        Me.Tx_Iu_Op_1_Category.Name = "Tx_Iu_Op_1_Category"
        Me.Tx_Iu_Op_1_Category.Size = New System.Drawing.Size(108, 20)
        Me.Tx_Iu_Op_1_Category.TabIndex = 15
        Me.Tx_Iu_Op_1_Category.Text = ""
        '
        'Lbl_Iu_Op_1_Category
        '
        Me.Lbl_Iu_Op_1_Category.AutoSize = True
        Me.Lbl_Iu_Op_1_Category.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Iu_Op_1_Category.Location = New System.Drawing.Point(220, 92)
        Me.Lbl_Iu_Op_1_Category.Name = "Lbl_Iu_Op_1_Category"
        Me.Lbl_Iu_Op_1_Category.Size = New System.Drawing.Size(62, 16)
        Me.Lbl_Iu_Op_1_Category.TabIndex = 14
        Me.Lbl_Iu_Op_1_Category.Text = "Opt.-Kat. 1:"
        Me.Lbl_Iu_Op_1_Category.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Iu_Hidden
        '
        Me.Tx_Iu_Hidden.Location = New System.Drawing.Point(302, 182)
        Me.Tx_Iu_Hidden.Name = "Tx_Iu_Hidden"
        Me.Tx_Iu_Hidden.Size = New System.Drawing.Size(108, 20)
        Me.Tx_Iu_Hidden.TabIndex = 31
        Me.Tx_Iu_Hidden.Text = ""
        '
        'Tx_Iu_DownLoadUrl
        '
        Me.Tx_Iu_DownLoadUrl.Location = New System.Drawing.Point(122, 182)
        Me.Tx_Iu_DownLoadUrl.Name = "Tx_Iu_DownLoadUrl"
        Me.Tx_Iu_DownLoadUrl.Size = New System.Drawing.Size(90, 20)
        Me.Tx_Iu_DownLoadUrl.TabIndex = 29
        Me.Tx_Iu_DownLoadUrl.Text = ""
        '
        'Lbl_Iu_Hidden
        '
        Me.Lbl_Iu_Hidden.AutoSize = True
        Me.Lbl_Iu_Hidden.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Iu_Hidden.Location = New System.Drawing.Point(220, 184)
        Me.Lbl_Iu_Hidden.Name = "Lbl_Iu_Hidden"
        Me.Lbl_Iu_Hidden.Size = New System.Drawing.Size(43, 16)
        Me.Lbl_Iu_Hidden.TabIndex = 30
        Me.Lbl_Iu_Hidden.Text = "Hidden:"
        '
        'Lbl_Iu_DownLoadUrl
        '
        Me.Lbl_Iu_DownLoadUrl.AutoSize = True
        Me.Lbl_Iu_DownLoadUrl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Iu_DownLoadUrl.Location = New System.Drawing.Point(10, 184)
        Me.Lbl_Iu_DownLoadUrl.Name = "Lbl_Iu_DownLoadUrl"
        Me.Lbl_Iu_DownLoadUrl.Size = New System.Drawing.Size(57, 16)
        Me.Lbl_Iu_DownLoadUrl.TabIndex = 28
        Me.Lbl_Iu_DownLoadUrl.Text = "Downl.Url:"
        '
        'Tx_Iu_Eintrurl
        '
        Me.Tx_Iu_Eintrurl.Location = New System.Drawing.Point(122, 159)
        Me.Tx_Iu_Eintrurl.Name = "Tx_Iu_Eintrurl"
        Me.Tx_Iu_Eintrurl.Size = New System.Drawing.Size(90, 20)
        Me.Tx_Iu_Eintrurl.TabIndex = 25
        Me.Tx_Iu_Eintrurl.Text = ""
        '
        'Lbl_Iu_einturl
        '
        Me.Lbl_Iu_einturl.AutoSize = True
        Me.Lbl_Iu_einturl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Iu_einturl.Location = New System.Drawing.Point(10, 161)
        Me.Lbl_Iu_einturl.Name = "Lbl_Iu_einturl"
        Me.Lbl_Iu_einturl.Size = New System.Drawing.Size(22, 16)
        Me.Lbl_Iu_einturl.TabIndex = 24
        Me.Lbl_Iu_einturl.Text = "Url:"
        Me.Lbl_Iu_einturl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Iu_address
        '
        Me.Tx_Iu_address.Location = New System.Drawing.Point(302, 136)
        Me.Tx_Iu_address.Name = "Tx_Iu_address"
        Me.Tx_Iu_address.Size = New System.Drawing.Size(108, 20)
        Me.Tx_Iu_address.TabIndex = 23
        Me.Tx_Iu_address.TabStop = False
        Me.Tx_Iu_address.Text = ""
        '
        'Lbl_Iu_address
        '
        Me.Lbl_Iu_address.AutoSize = True
        Me.Lbl_Iu_address.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Iu_address.Location = New System.Drawing.Point(220, 138)
        Me.Lbl_Iu_address.Name = "Lbl_Iu_address"
        Me.Lbl_Iu_address.Size = New System.Drawing.Size(49, 16)
        Me.Lbl_Iu_address.TabIndex = 22
        Me.Lbl_Iu_address.Text = "Adresse:"
        Me.Lbl_Iu_address.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Iu_Email
        '
        Me.Tx_Iu_Email.Location = New System.Drawing.Point(122, 136)
        Me.Tx_Iu_Email.Name = "Tx_Iu_Email"
        Me.Tx_Iu_Email.Size = New System.Drawing.Size(90, 20)
        Me.Tx_Iu_Email.TabIndex = 21
        Me.Tx_Iu_Email.TabStop = False
        Me.Tx_Iu_Email.Text = ""
        '
        'Lbl_Iu_email
        '
        Me.Lbl_Iu_email.AutoSize = True
        Me.Lbl_Iu_email.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Iu_email.Location = New System.Drawing.Point(10, 138)
        Me.Lbl_Iu_email.Name = "Lbl_Iu_email"
        Me.Lbl_Iu_email.Size = New System.Drawing.Size(35, 16)
        Me.Lbl_Iu_email.TabIndex = 20
        Me.Lbl_Iu_email.Text = "eMail:"
        Me.Lbl_Iu_email.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Iu_Name
        '
        Me.Tx_Iu_Name.Location = New System.Drawing.Point(302, 113)
        Me.Tx_Iu_Name.Name = "Tx_Iu_Name"
        Me.Tx_Iu_Name.Size = New System.Drawing.Size(108, 20)
        Me.Tx_Iu_Name.TabIndex = 19
        Me.Tx_Iu_Name.Text = ""
        '
        'Lbl_Iu_name
        '
        Me.Lbl_Iu_name.AutoSize = True
        Me.Lbl_Iu_name.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Iu_name.Location = New System.Drawing.Point(220, 115)
        Me.Lbl_Iu_name.Name = "Lbl_Iu_name"
        Me.Lbl_Iu_name.Size = New System.Drawing.Size(38, 16)
        Me.Lbl_Iu_name.TabIndex = 18
        Me.Lbl_Iu_name.Text = "Name:"
        Me.Lbl_Iu_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Iu_Op_2_Category
        '
        Me.Tx_Iu_Op_2_Category.Location = New System.Drawing.Point(122, 113)
        Me.Tx_Iu_Op_2_Category.Name = "Tx_Iu_Op_2_Category"
        Me.Tx_Iu_Op_2_Category.Size = New System.Drawing.Size(90, 20)
        Me.Tx_Iu_Op_2_Category.TabIndex = 17
        Me.Tx_Iu_Op_2_Category.TabStop = False
        Me.Tx_Iu_Op_2_Category.Text = ""
        '
        'Lbl_Iu_Op_2_Category
        '
        Me.Lbl_Iu_Op_2_Category.AutoSize = True
        Me.Lbl_Iu_Op_2_Category.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Iu_Op_2_Category.Location = New System.Drawing.Point(10, 115)
        Me.Lbl_Iu_Op_2_Category.Name = "Lbl_Iu_Op_2_Category"
        Me.Lbl_Iu_Op_2_Category.Size = New System.Drawing.Size(62, 16)
        Me.Lbl_Iu_Op_2_Category.TabIndex = 16
        Me.Lbl_Iu_Op_2_Category.Text = "Opt.-Kat. 2:"
        Me.Lbl_Iu_Op_2_Category.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Iu_Category
        '
        Me.Tx_Iu_Category.Location = New System.Drawing.Point(122, 90)
        Me.Tx_Iu_Category.Name = "Tx_Iu_Category"
        Me.Tx_Iu_Category.Size = New System.Drawing.Size(90, 20)
        Me.Tx_Iu_Category.TabIndex = 13
        Me.Tx_Iu_Category.TabStop = False
        Me.Tx_Iu_Category.Text = ""
        '
        'Lbl_Iu_Category
        '
        Me.Lbl_Iu_Category.AutoSize = True
        Me.Lbl_Iu_Category.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Iu_Category.Location = New System.Drawing.Point(10, 92)
        Me.Lbl_Iu_Category.Name = "Lbl_Iu_Category"
        Me.Lbl_Iu_Category.Size = New System.Drawing.Size(56, 16)
        Me.Lbl_Iu_Category.TabIndex = 12
        Me.Lbl_Iu_Category.Text = "Kategorie:"
        Me.Lbl_Iu_Category.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Iu_Keywords_Maxz
        '
        Me.Tx_Iu_Keywords_Maxz.Location = New System.Drawing.Point(360, 67)
        Me.Tx_Iu_Keywords_Maxz.MaxLength = 5
        Me.Tx_Iu_Keywords_Maxz.Name = "Tx_Iu_Keywords_Maxz"
        Me.Tx_Iu_Keywords_Maxz.Size = New System.Drawing.Size(50, 20)
        Me.Tx_Iu_Keywords_Maxz.TabIndex = 11
        Me.Tx_Iu_Keywords_Maxz.TabStop = False
        Me.Tx_Iu_Keywords_Maxz.Text = ""
        '
        'Lbl_Iu_Keywords_max
        '
        Me.Lbl_Iu_Keywords_max.AutoSize = True
        Me.Lbl_Iu_Keywords_max.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Iu_Keywords_max.Location = New System.Drawing.Point(265, 69)
        Me.Lbl_Iu_Keywords_max.Name = "Lbl_Iu_Keywords_max"
        Me.Lbl_Iu_Keywords_max.Size = New System.Drawing.Size(75, 16)
        Me.Lbl_Iu_Keywords_max.TabIndex = 10
        Me.Lbl_Iu_Keywords_max.Text = "max. Zeichen:"
        Me.Lbl_Iu_Keywords_max.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Iu_Keywords
        '
        Me.Tx_Iu_Keywords.Location = New System.Drawing.Point(122, 67)
        Me.Tx_Iu_Keywords.Name = "Tx_Iu_Keywords"
        Me.Tx_Iu_Keywords.Size = New System.Drawing.Size(140, 20)
        Me.Tx_Iu_Keywords.TabIndex = 9
        Me.Tx_Iu_Keywords.TabStop = False
        Me.Tx_Iu_Keywords.Text = ""
        '
        'Lbl_Iu_Keywords
        '
        Me.Lbl_Iu_Keywords.AutoSize = True
        Me.Lbl_Iu_Keywords.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Iu_Keywords.Location = New System.Drawing.Point(10, 69)
        Me.Lbl_Iu_Keywords.Name = "Lbl_Iu_Keywords"
        Me.Lbl_Iu_Keywords.Size = New System.Drawing.Size(57, 16)
        Me.Lbl_Iu_Keywords.TabIndex = 8
        Me.Lbl_Iu_Keywords.Text = "Keywords:"
        Me.Lbl_Iu_Keywords.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Iu_Description_Maxz
        '
        Me.Tx_Iu_Description_Maxz.Location = New System.Drawing.Point(360, 44)
        Me.Tx_Iu_Description_Maxz.MaxLength = 5
        Me.Tx_Iu_Description_Maxz.Name = "Tx_Iu_Description_Maxz"
        Me.Tx_Iu_Description_Maxz.Size = New System.Drawing.Size(50, 20)
        Me.Tx_Iu_Description_Maxz.TabIndex = 7
        Me.Tx_Iu_Description_Maxz.TabStop = False
        Me.Tx_Iu_Description_Maxz.Text = ""
        '
        'Lbl_Iu_Description_max
        '
        Me.Lbl_Iu_Description_max.AutoSize = True
        Me.Lbl_Iu_Description_max.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Iu_Description_max.Location = New System.Drawing.Point(265, 46)
        Me.Lbl_Iu_Description_max.Name = "Lbl_Iu_Description_max"
        Me.Lbl_Iu_Description_max.Size = New System.Drawing.Size(75, 16)
        Me.Lbl_Iu_Description_max.TabIndex = 6
        Me.Lbl_Iu_Description_max.Text = "max. Zeichen:"
        Me.Lbl_Iu_Description_max.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Iu_Description
        '
        Me.Tx_Iu_Description.Location = New System.Drawing.Point(122, 44)
        Me.Tx_Iu_Description.Name = "Tx_Iu_Description"
        Me.Tx_Iu_Description.Size = New System.Drawing.Size(140, 20)
        Me.Tx_Iu_Description.TabIndex = 5
        Me.Tx_Iu_Description.TabStop = False
        Me.Tx_Iu_Description.Text = ""
        '
        'Lbl_Iu_Description
        '
        Me.Lbl_Iu_Description.AutoSize = True
        Me.Lbl_Iu_Description.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Iu_Description.Location = New System.Drawing.Point(10, 46)
        Me.Lbl_Iu_Description.Name = "Lbl_Iu_Description"
        Me.Lbl_Iu_Description.Size = New System.Drawing.Size(77, 16)
        Me.Lbl_Iu_Description.TabIndex = 4
        Me.Lbl_Iu_Description.Text = "Beschreibung:"
        Me.Lbl_Iu_Description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Iu_Title_Maxz
        '
        Me.Tx_Iu_Title_Maxz.Location = New System.Drawing.Point(360, 21)
        Me.Tx_Iu_Title_Maxz.MaxLength = 5
        Me.Tx_Iu_Title_Maxz.Name = "Tx_Iu_Title_Maxz"
        Me.Tx_Iu_Title_Maxz.Size = New System.Drawing.Size(50, 20)
        Me.Tx_Iu_Title_Maxz.TabIndex = 3
        Me.Tx_Iu_Title_Maxz.TabStop = False
        Me.Tx_Iu_Title_Maxz.Text = ""
        '
        'Lbl_Iu_Title_max
        '
        Me.Lbl_Iu_Title_max.AutoSize = True
        Me.Lbl_Iu_Title_max.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Iu_Title_max.Location = New System.Drawing.Point(265, 23)
        Me.Lbl_Iu_Title_max.Name = "Lbl_Iu_Title_max"
        Me.Lbl_Iu_Title_max.Size = New System.Drawing.Size(75, 16)
        Me.Lbl_Iu_Title_max.TabIndex = 2
        Me.Lbl_Iu_Title_max.Text = "max. Zeichen:"
        Me.Lbl_Iu_Title_max.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Iu_Title
        '
        Me.Tx_Iu_Title.Location = New System.Drawing.Point(122, 21)
        Me.Tx_Iu_Title.Name = "Tx_Iu_Title"
        Me.Tx_Iu_Title.Size = New System.Drawing.Size(140, 20)
        Me.Tx_Iu_Title.TabIndex = 1
        Me.Tx_Iu_Title.TabStop = False
        Me.Tx_Iu_Title.Text = ""
        '
        'Lbl_Iu_title
        '
        Me.Lbl_Iu_title.AutoSize = True
        Me.Lbl_Iu_title.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Iu_title.Location = New System.Drawing.Point(10, 23)
        Me.Lbl_Iu_title.Name = "Lbl_Iu_title"
        Me.Lbl_Iu_title.Size = New System.Drawing.Size(29, 16)
        Me.Lbl_Iu_title.TabIndex = 0
        Me.Lbl_Iu_title.Text = "Titel:"
        Me.Lbl_Iu_title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GB_Iu_Url
        '
        Me.GB_Iu_Url.Controls.Add(Me.Tx_Iu_Verbz)
        Me.GB_Iu_Url.Controls.Add(Me.Lbl_Iu_verb)
        Me.GB_Iu_Url.Controls.Add(Me.Tx_Iu_GoUrl)
        Me.GB_Iu_Url.Controls.Add(Me.Lbl_Iu_url)
        Me.GB_Iu_Url.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GB_Iu_Url.Location = New System.Drawing.Point(8, 6)
        Me.GB_Iu_Url.Name = "GB_Iu_Url"
        Me.GB_Iu_Url.Size = New System.Drawing.Size(424, 80)
        Me.GB_Iu_Url.TabIndex = 6
        Me.GB_Iu_Url.TabStop = False
        Me.GB_Iu_Url.Text = "Übergabe URL"
        '
        'Tx_Iu_Verbz
        '
        Me.Tx_Iu_Verbz.Location = New System.Drawing.Point(367, 48)
        Me.Tx_Iu_Verbz.MaxLength = 1
        Me.Tx_Iu_Verbz.Name = "Tx_Iu_Verbz"
        Me.Tx_Iu_Verbz.Size = New System.Drawing.Size(38, 20)
        Me.Tx_Iu_Verbz.TabIndex = 3
        Me.Tx_Iu_Verbz.TabStop = False
        Me.Tx_Iu_Verbz.Text = ""
        '
        'Lbl_Iu_verb
        '
        Me.Lbl_Iu_verb.AutoSize = True
        Me.Lbl_Iu_verb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Iu_verb.Location = New System.Drawing.Point(10, 50)
        Me.Lbl_Iu_verb.Name = "Lbl_Iu_verb"
        Me.Lbl_Iu_verb.Size = New System.Drawing.Size(191, 16)
        Me.Lbl_Iu_verb.TabIndex = 2
        Me.Lbl_Iu_verb.Text = "Verbindungszeichen der Datenfelder:"
        Me.Lbl_Iu_verb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Iu_GoUrl
        '
        Me.Tx_Iu_GoUrl.Location = New System.Drawing.Point(88, 21)
        Me.Tx_Iu_GoUrl.Name = "Tx_Iu_GoUrl"
        Me.Tx_Iu_GoUrl.Size = New System.Drawing.Size(318, 20)
        Me.Tx_Iu_GoUrl.TabIndex = 1
        Me.Tx_Iu_GoUrl.TabStop = False
        Me.Tx_Iu_GoUrl.Text = ""
        '
        'Lbl_Iu_url
        '
        Me.Lbl_Iu_url.AutoSize = True
        Me.Lbl_Iu_url.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Iu_url.Location = New System.Drawing.Point(10, 23)
        Me.Lbl_Iu_url.Name = "Lbl_Iu_url"
        Me.Lbl_Iu_url.Size = New System.Drawing.Size(22, 16)
        Me.Lbl_Iu_url.TabIndex = 0
        Me.Lbl_Iu_url.Text = "Url:"
        Me.Lbl_Iu_url.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TPEasyLink
        '
        Me.TPEasyLink.ContextMenu = Me.ConMenu_EasyLink
        Me.TPEasyLink.Controls.Add(Me.GB_Ey_Wzeit)
        Me.TPEasyLink.Controls.Add(Me.GB_Ey_Feld)
        Me.TPEasyLink.Controls.Add(Me.GB_Ey_Url)
        Me.TPEasyLink.Location = New System.Drawing.Point(4, 40)
        Me.TPEasyLink.Name = "TPEasyLink"
        Me.TPEasyLink.Size = New System.Drawing.Size(440, 412)
        Me.TPEasyLink.TabIndex = 12
        Me.TPEasyLink.Text = "EasyLink"
        '
        'ConMenu_EasyLink
        '
        Me.ConMenu_EasyLink.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ConMenu_EasyLink_1, Me.MenuItem2, Me.ConMenu_EasyLink_2, Me.MenuItem3, Me.MenuItem4, Me.ConMenu_EasyLink_3})
        '
        'ConMenu_EasyLink_1
        '
        Me.ConMenu_EasyLink_1.Index = 0
        Me.ConMenu_EasyLink_1.Text = "EasyLink 1.3.5 Variablen"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "-"
        '
        'ConMenu_EasyLink_2
        '
        Me.ConMenu_EasyLink_2.Index = 2
        Me.ConMenu_EasyLink_2.Text = "EasyLinl 1.3.4 Variablen"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 3
        Me.MenuItem3.Text = "-"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 4
        Me.MenuItem4.Text = "-"
        Me.MenuItem4.Visible = False
        '
        'ConMenu_EasyLink_3
        '
        Me.ConMenu_EasyLink_3.Index = 5
        Me.ConMenu_EasyLink_3.Text = "EasyLink 1.2.* Variablen"
        Me.ConMenu_EasyLink_3.Visible = False
        '
        'GB_Ey_Wzeit
        '
        Me.GB_Ey_Wzeit.Controls.Add(Me.Lbl_Ey_wzeit)
        Me.GB_Ey_Wzeit.Controls.Add(Me.Tx_Ey_Wait)
        Me.GB_Ey_Wzeit.Controls.Add(Me.Lbl_Ey_wz)
        Me.GB_Ey_Wzeit.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GB_Ey_Wzeit.Location = New System.Drawing.Point(8, 325)
        Me.GB_Ey_Wzeit.Name = "GB_Ey_Wzeit"
        Me.GB_Ey_Wzeit.Size = New System.Drawing.Size(424, 56)
        Me.GB_Ey_Wzeit.TabIndex = 8
        Me.GB_Ey_Wzeit.TabStop = False
        Me.GB_Ey_Wzeit.Text = "Wartezeit"
        '
        'Lbl_Ey_wzeit
        '
        Me.Lbl_Ey_wzeit.AutoSize = True
        Me.Lbl_Ey_wzeit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ey_wzeit.Location = New System.Drawing.Point(300, 26)
        Me.Lbl_Ey_wzeit.Name = "Lbl_Ey_wzeit"
        Me.Lbl_Ey_wzeit.Size = New System.Drawing.Size(58, 16)
        Me.Lbl_Ey_wzeit.TabIndex = 2
        Me.Lbl_Ey_wzeit.Text = "Sekunden."
        Me.Lbl_Ey_wzeit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tx_Ey_Wait
        '
        Me.Tx_Ey_Wait.Location = New System.Drawing.Point(260, 24)
        Me.Tx_Ey_Wait.Name = "Tx_Ey_Wait"
        Me.Tx_Ey_Wait.Size = New System.Drawing.Size(32, 20)
        Me.Tx_Ey_Wait.TabIndex = 1
        Me.Tx_Ey_Wait.TabStop = False
        Me.Tx_Ey_Wait.Text = ""
        '
        'Lbl_Ey_wz
        '
        Me.Lbl_Ey_wz.AutoSize = True
        Me.Lbl_Ey_wz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Ey_wz.Location = New System.Drawing.Point(10, 26)
        Me.Lbl_Ey_wz.Name = "Lbl_Ey_wz"
        Me.Lbl_Ey_wz.Size = New System.Drawing.Size(177, 16)
        Me.Lbl_Ey_wz.TabIndex = 0
        Me.Lbl_Ey_wz.Text = "Wartezeit zwischen der Übergabe:"
        Me.Lbl_Ey_wz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GB_Ey_Feld
        '
        Me.GB_Ey_Feld.Controls.Add(Me.Tx_Ey_Import_Key)
        Me.GB_Ey_Feld.Controls.Add(Me.Lbl_Ey_Import_Key)
        Me.GB_Ey_Feld.Controls.Add(Me.Tx_Ey_PassWord)
        Me.GB_Ey_Feld.Controls.Add(Me.Lbl_Ey_PassWord)
        Me.GB_Ey_Feld.Controls.Add(Me.Tx_Ey_Eintrurl)
        Me.GB_Ey_Feld.Controls.Add(Me.Lbl_Ey_einturl)
        Me.GB_Ey_Feld.Controls.Add(Me.Tx_Ey_Email)
        Me.GB_Ey_Feld.Controls.Add(Me.Lbl_Ey_email)
        Me.GB_Ey_Feld.Controls.Add(Me.Tx_Ey_Land)
        Me.GB_Ey_Feld.Controls.Add(Me.Lbl_Ey_Land)
        Me.GB_Ey_Feld.Controls.Add(Me.Tx_Ey_Category)
    End Sub

End Class
