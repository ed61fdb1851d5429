<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrialreg
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TxOrt As System.Windows.Forms.TextBox
    Friend WithEvents TxPlz As System.Windows.Forms.TextBox
    Friend WithEvents TxStrasse As System.Windows.Forms.TextBox
    Friend WithEvents TxFirma As System.Windows.Forms.TextBox
    Friend WithEvents TxVorName As System.Windows.Forms.TextBox
    Friend WithEvents BtnSend As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents TxRuf As System.Windows.Forms.TextBox
    Friend WithEvents TxeMail As System.Windows.Forms.TextBox
    Friend WithEvents TxHttp As System.Windows.Forms.TextBox
    Friend WithEvents TxLand As System.Windows.Forms.TextBox
    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTrialreg))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TxLand = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TxHttp = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TxeMail = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TxRuf = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TxOrt = New System.Windows.Forms.TextBox
        Me.TxPlz = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxStrasse = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxFirma = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxVorName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.BtnSend = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(176, 314)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.TxLand)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.TxHttp)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.TxeMail)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.TxRuf)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.TxOrt)
        Me.Panel1.Controls.Add(Me.TxPlz)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.TxStrasse)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.TxFirma)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.TxVorName)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(176, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(382, 314)
        Me.Panel1.TabIndex = 1
        '
        'TxLand
        '
        Me.TxLand.Location = New System.Drawing.Point(120, 124)
        Me.TxLand.Name = "TxLand"
        Me.TxLand.Size = New System.Drawing.Size(248, 20)
        Me.TxLand.TabIndex = 12
        Me.TxLand.Text = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(8, 124)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(33, 16)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "Land:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxHttp
        '
        Me.TxHttp.Location = New System.Drawing.Point(120, 193)
        Me.TxHttp.Name = "TxHttp"
        Me.TxHttp.Size = New System.Drawing.Size(248, 20)
        Me.TxHttp.TabIndex = 18
        Me.TxHttp.Text = "http://www."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(8, 193)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 16)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Homepage:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxeMail
        '
        Me.TxeMail.Location = New System.Drawing.Point(120, 170)
        Me.TxeMail.Name = "TxeMail"
        Me.TxeMail.Size = New System.Drawing.Size(248, 20)
        Me.TxeMail.TabIndex = 16
        Me.TxeMail.Text = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(8, 170)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 16)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "eMail:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxRuf
        '
        Me.TxRuf.Location = New System.Drawing.Point(120, 147)
        Me.TxRuf.Name = "TxRuf"
        Me.TxRuf.Size = New System.Drawing.Size(248, 20)
        Me.TxRuf.TabIndex = 14
        Me.TxRuf.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(8, 147)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(111, 16)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Vorwahl/Rufnummer:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxOrt
        '
        Me.TxOrt.Location = New System.Drawing.Point(168, 101)
        Me.TxOrt.Name = "TxOrt"
        Me.TxOrt.Size = New System.Drawing.Size(200, 20)
        Me.TxOrt.TabIndex = 10
        Me.TxOrt.Text = ""
        '
        'TxPlz
        '
        Me.TxPlz.Location = New System.Drawing.Point(120, 101)
        Me.TxPlz.MaxLength = 10
        Me.TxPlz.Name = "TxPlz"
        Me.TxPlz.Size = New System.Drawing.Size(40, 20)
        Me.TxPlz.TabIndex = 9
        Me.TxPlz.Text = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(8, 101)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 16)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Plz/Ort:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxStrasse
        '
        Me.TxStrasse.Location = New System.Drawing.Point(120, 78)
        Me.TxStrasse.Name = "TxStrasse"
        Me.TxStrasse.Size = New System.Drawing.Size(248, 20)
        Me.TxStrasse.TabIndex = 7
        Me.TxStrasse.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(8, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Strasse/H.Nr.:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxFirma
        '
        Me.TxFirma.Location = New System.Drawing.Point(120, 55)
        Me.TxFirma.Name = "TxFirma"
        Me.TxFirma.Size = New System.Drawing.Size(248, 20)
        Me.TxFirma.TabIndex = 5
        Me.TxFirma.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(8, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Firma:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxVorName
        '
        Me.TxVorName.Location = New System.Drawing.Point(120, 32)
        Me.TxVorName.Name = "TxVorName"
        Me.TxVorName.Size = New System.Drawing.Size(248, 20)
        Me.TxVorName.TabIndex = 3
        Me.TxVorName.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Vorname/Name:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnSend
        '
        Me.BtnSend.BackColor = System.Drawing.SystemColors.HighlightText
        Me.BtnSend.BackgroundImage = CType(resources.GetObject("BtnSend.BackgroundImage"), System.Drawing.Image)
        Me.BtnSend.Location = New System.Drawing.Point(336, 328)
        Me.BtnSend.Name = "BtnSend"
        Me.BtnSend.Size = New System.Drawing.Size(100, 25)
        Me.BtnSend.TabIndex = 23
        Me.BtnSend.Text = "&Senden"
        '
        'BtnExit
        '
        Me.BtnExit.BackColor = System.Drawing.SystemColors.HighlightText
        Me.BtnExit.BackgroundImage = CType(resources.GetObject("BtnExit.BackgroundImage"), System.Drawing.Image)
        Me.BtnExit.Location = New System.Drawing.Point(448, 328)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(100, 25)
        Me.BtnExit.TabIndex = 24
        Me.BtnExit.TabStop = False
        Me.BtnExit.Text = "&Abruch"
        '
        'frmTrialreg
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(560, 364)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnSend)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTrialreg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "get trial keys of the server"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
