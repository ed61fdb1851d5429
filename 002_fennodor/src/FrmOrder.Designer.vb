Option Strict Off
Option Explicit On
Partial Class FrmOrder
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents TxtStrasse As System.Windows.Forms.TextBox
    Friend WithEvents TxtOrt As System.Windows.Forms.TextBox
    Friend WithEvents TxtLand As System.Windows.Forms.TextBox
    Friend WithEvents TxtEmail As System.Windows.Forms.TextBox
    Friend WithEvents TxtTelefon As System.Windows.Forms.TextBox
    Friend WithEvents Rd_01 As System.Windows.Forms.RadioButton
    Friend WithEvents Rd_02 As System.Windows.Forms.RadioButton
    Friend WithEvents BtnSend As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmOrder))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label15 = New System.Windows.Forms.Label
        Me.Rd_02 = New System.Windows.Forms.RadioButton
        Me.Rd_01 = New System.Windows.Forms.RadioButton
        Me.TxtTelefon = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TxtEmail = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TxtLand = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TxtOrt = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TxtStrasse = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TxtName = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.BtnSend = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(114, 438)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Rd_02)
        Me.Panel1.Controls.Add(Me.Rd_01)
        Me.Panel1.Controls.Add(Me.TxtTelefon)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.TxtEmail)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.TxtLand)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.TxtOrt)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.TxtStrasse)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.TxtName)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(114, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(494, 392)
        Me.Panel1.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(32, 360)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(448, 20)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "SOURCE code is purely Visual basic Net version 2003"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Rd_02
        '
        Me.Rd_02.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Rd_02.Location = New System.Drawing.Point(16, 344)
        Me.Rd_02.Name = "Rd_02"
        Me.Rd_02.Size = New System.Drawing.Size(472, 16)
        Me.Rd_02.TabIndex = 21
        Me.Rd_02.Text = "Fennodor Professional 3.1 mit Sourcecode - Specially price 495,- Euro / 600,- US D" & _
        "ollar"
        '
        'Rd_01
        '
        Me.Rd_01.Checked = True
        Me.Rd_01.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Rd_01.Location = New System.Drawing.Point(16, 328)
        Me.Rd_01.Name = "Rd_01"
        Me.Rd_01.Size = New System.Drawing.Size(464, 16)
        Me.Rd_01.TabIndex = 20
        Me.Rd_01.TabStop = True
        Me.Rd_01.Text = "Fennodor Professional 3.1 - Specially price 65,- Euro / 79,- US Dollar"
        '
        'TxtTelefon
        '
        Me.TxtTelefon.Location = New System.Drawing.Point(184, 304)
        Me.TxtTelefon.Name = "TxtTelefon"
        Me.TxtTelefon.Size = New System.Drawing.Size(296, 20)
        Me.TxtTelefon.TabIndex = 19
        Me.TxtTelefon.Text = ""
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 304)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(128, 20)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "Telephone number:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEmail
        '
        Me.TxtEmail.Location = New System.Drawing.Point(184, 280)
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.Size = New System.Drawing.Size(296, 20)
        Me.TxtEmail.TabIndex = 17
        Me.TxtEmail.Text = ""
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 280)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(128, 20)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Email address:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtLand
        '
        Me.TxtLand.Location = New System.Drawing.Point(184, 256)
        Me.TxtLand.Name = "TxtLand"
        Me.TxtLand.Size = New System.Drawing.Size(296, 20)
        Me.TxtLand.TabIndex = 15
        Me.TxtLand.Text = ""
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 256)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(128, 20)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Staat / Country:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtOrt
        '
        Me.TxtOrt.Location = New System.Drawing.Point(184, 232)
        Me.TxtOrt.Name = "TxtOrt"
        Me.TxtOrt.Size = New System.Drawing.Size(296, 20)
        Me.TxtOrt.TabIndex = 13
        Me.TxtOrt.Text = ""
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 232)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(128, 20)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Postal zip code / City:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtStrasse
        '
        Me.TxtStrasse.Location = New System.Drawing.Point(184, 208)
        Me.TxtStrasse.Name = "TxtStrasse"
        Me.TxtStrasse.Size = New System.Drawing.Size(296, 20)
        Me.TxtStrasse.TabIndex = 11
        Me.TxtStrasse.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 208)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(128, 20)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Road / House number:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtName
        '
        Me.TxtName.Location = New System.Drawing.Point(184, 184)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(296, 20)
        Me.TxtName.TabIndex = 9
        Me.TxtName.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 184)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 20)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "First name / Surname:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(32, 148)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(440, 20)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Supply after payment by Download, Program activation key by email"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(32, 131)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(448, 20)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "(Instructions for Moneybookers.com take place with the confirmation of order)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(32, 115)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(448, 20)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Payment over Moneybookers.com"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(24, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(456, 20)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "2) Order outside of Germany"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(32, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(448, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Supply by cash on delivery with the DHL"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(24, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(456, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "1) Order within Germany"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(464, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Supply conditions:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(472, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Order Fennodor Professional"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnSend
        '
        Me.BtnSend.Location = New System.Drawing.Point(360, 400)
        Me.BtnSend.Name = "BtnSend"
        Me.BtnSend.Size = New System.Drawing.Size(100, 25)
        Me.BtnSend.TabIndex = 2
        Me.BtnSend.Text = "&Order sending"
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(480, 400)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(100, 25)
        Me.BtnExit.TabIndex = 3
        Me.BtnExit.Text = "&Abort"
        '
        'FrmOrder
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(608, 438)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnSend)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmOrder"
        Me.Text = "Order Fennodor Professional"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
