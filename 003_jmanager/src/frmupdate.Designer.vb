<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmupdate
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_4 As System.Windows.Forms.Label
    Friend WithEvents Lbl_3 As System.Windows.Forms.Label
    Friend WithEvents Lbl_2 As System.Windows.Forms.Label
    Friend WithEvents LBx As System.Windows.Forms.ListBox
    Friend WithEvents oProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents BtnStart As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmupdate))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Lbl_4 = New System.Windows.Forms.Label
        Me.Lbl_3 = New System.Windows.Forms.Label
        Me.Lbl_2 = New System.Windows.Forms.Label
        Me.Lbl_1 = New System.Windows.Forms.Label
        Me.LBx = New System.Windows.Forms.ListBox
        Me.oProgress = New System.Windows.Forms.ProgressBar
        Me.BtnStart = New System.Windows.Forms.Button
        Me.BtnExit = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(114, 309)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Lbl_4)
        Me.Panel1.Controls.Add(Me.Lbl_3)
        Me.Panel1.Controls.Add(Me.Lbl_2)
        Me.Panel1.Controls.Add(Me.Lbl_1)
        Me.Panel1.Controls.Add(Me.LBx)
        Me.Panel1.Controls.Add(Me.oProgress)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(114, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(324, 256)
        Me.Panel1.TabIndex = 1
        '
        'Lbl_4
        '
        Me.Lbl_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Lbl_4.ForeColor = System.Drawing.Color.Black
        Me.Lbl_4.Location = New System.Drawing.Point(4, 112)
        Me.Lbl_4.Name = "Lbl_4"
        Me.Lbl_4.Size = New System.Drawing.Size(304, 32)
        Me.Lbl_4.TabIndex = 5
        Me.Lbl_4.Text = "neue Version für Sie vorhanden ist."
        '
        'Lbl_3
        '
        Me.Lbl_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Lbl_3.ForeColor = System.Drawing.Color.Black
        Me.Lbl_3.Location = New System.Drawing.Point(4, 72)
        Me.Lbl_3.Name = "Lbl_3"
        Me.Lbl_3.Size = New System.Drawing.Size(304, 32)
        Me.Lbl_3.TabIndex = 4
        Me.Lbl_3.Text = "anschließend auf Starten um zu Prüfen ob eine"
        '
        'Lbl_2
        '
        Me.Lbl_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Lbl_2.ForeColor = System.Drawing.Color.Black
        Me.Lbl_2.Location = New System.Drawing.Point(4, 32)
        Me.Lbl_2.Name = "Lbl_2"
        Me.Lbl_2.Size = New System.Drawing.Size(304, 40)
        Me.Lbl_2.TabIndex = 3
        Me.Lbl_2.Text = "Bitte stellen Sie eine Internetverbindung her und klicken Sie"
        Me.Lbl_2.UseMnemonic = False
        '
        'Lbl_1
        '
        Me.Lbl_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Lbl_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_1.ForeColor = System.Drawing.Color.Black
        Me.Lbl_1.Location = New System.Drawing.Point(4, 8)
        Me.Lbl_1.Name = "Lbl_1"
        Me.Lbl_1.Size = New System.Drawing.Size(304, 20)
        Me.Lbl_1.TabIndex = 2
        Me.Lbl_1.Text = "Willkommen beim Online Update Manager."
        Me.Lbl_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lbl_1.UseMnemonic = False
        '
        'LBx
        '
        Me.LBx.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.LBx.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LBx.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LBx.ForeColor = System.Drawing.Color.Black
        Me.LBx.Location = New System.Drawing.Point(0, 154)
        Me.LBx.Name = "LBx"
        Me.LBx.Size = New System.Drawing.Size(320, 78)
        Me.LBx.TabIndex = 1
        Me.LBx.TabStop = False
        '
        'oProgress
        '
        Me.oProgress.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.oProgress.Location = New System.Drawing.Point(0, 232)
        Me.oProgress.Name = "oProgress"
        Me.oProgress.Size = New System.Drawing.Size(320, 20)
        Me.oProgress.TabIndex = 0
        '
        'BtnStart
        '
        Me.BtnStart.BackgroundImage = CType(resources.GetObject("BtnStart.BackgroundImage"), System.Drawing.Image)
        Me.BtnStart.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnStart.ForeColor = System.Drawing.Color.Black
        Me.BtnStart.Location = New System.Drawing.Point(216, 272)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(100, 25)
        Me.BtnStart.TabIndex = 2
        Me.BtnStart.Text = "&Starten"
        '
        'BtnExit
        '
        Me.BtnExit.BackgroundImage = CType(resources.GetObject("BtnExit.BackgroundImage"), System.Drawing.Image)
        Me.BtnExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnExit.ForeColor = System.Drawing.Color.Black
        Me.BtnExit.Location = New System.Drawing.Point(328, 272)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(100, 25)
        Me.BtnExit.TabIndex = 3
        Me.BtnExit.Text = "&Abruch"
        '
        'frmupdate
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(438, 309)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnStart)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmupdate"
        Me.Text = "Fennodor Update Manager"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
