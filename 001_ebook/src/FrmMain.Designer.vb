Partial Class FrmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents TPinhalt As System.Windows.Forms.TabPage
    Friend WithEvents ImgList As System.Windows.Forms.ImageList
    Public WithEvents TrV As System.Windows.Forms.TreeView
    Public WithEvents TabC As System.Windows.Forms.TabControl
    Public WithEvents AxWebBrowser1 As AxSHDocVw.AxWebBrowser
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Public WithEvents MainMenu As System.Windows.Forms.MainMenu
    Friend WithEvents MnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents MnuAbout As System.Windows.Forms.MenuItem

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmMain))
        Me.AxWebBrowser1 = New AxSHDocVw.AxWebBrowser
        Me.TabC = New System.Windows.Forms.TabControl
        Me.TPinhalt = New System.Windows.Forms.TabPage
        Me.TrV = New System.Windows.Forms.TreeView
        Me.ImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.MainMenu = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MnuExit = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MnuAbout = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        CType(Me.AxWebBrowser1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabC.SuspendLayout()
        Me.TPinhalt.SuspendLayout()
        Me.SuspendLayout()
        '
        'AxWebBrowser1
        '
        Me.AxWebBrowser1.AllowDrop = True
        Me.AxWebBrowser1.Anchor = CType(15, System.Windows.Forms.AnchorStyles)
        Me.AxWebBrowser1.Enabled = True
        Me.AxWebBrowser1.Location = New System.Drawing.Point(277, 26)
        Me.AxWebBrowser1.OcxState = CType(resources.GetObject("AxWebBrowser1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWebBrowser1.Size = New System.Drawing.Size(465, 442)
        Me.AxWebBrowser1.TabIndex = 3
        Me.AxWebBrowser1.TabStop = False
        '
        'TabC
        '
        Me.TabC.Controls.Add(Me.TPinhalt)
        Me.TabC.ImageList = Me.ImgList
        Me.TabC.Location = New System.Drawing.Point(3, 7)
        Me.TabC.Name = "TabC"
        Me.TabC.SelectedIndex = 0
        Me.TabC.Size = New System.Drawing.Size(272, 466)
        Me.TabC.TabIndex = 4
        '
        'TPinhalt
        '
        Me.TPinhalt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TPinhalt.Controls.Add(Me.TrV)
        Me.TPinhalt.ImageIndex = 0
        Me.TPinhalt.Location = New System.Drawing.Point(4, 23)
        Me.TPinhalt.Name = "TPinhalt"
        Me.TPinhalt.Size = New System.Drawing.Size(264, 439)
        Me.TPinhalt.TabIndex = 0
        Me.TPinhalt.Text = "Inhalt"
        '
        'TrV
        '
        Me.TrV.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.TrV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrV.HideSelection = False
        Me.TrV.ImageIndex = 3
        Me.TrV.ImageList = Me.ImgList
        Me.TrV.Indent = 19
        Me.TrV.Location = New System.Drawing.Point(0, 0)
        Me.TrV.Name = "TrV"
        Me.TrV.Nodes.AddRange(New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Knoten0", 3, 3)})
        Me.TrV.SelectedImageIndex = 4
        Me.TrV.Size = New System.Drawing.Size(260, 435)
        Me.TrV.TabIndex = 0
        Me.TrV.TabStop = False
        '
        'ImgList
        '
        Me.ImgList.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImgList.ImageStream = CType(resources.GetObject("ImgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgList.TransparentColor = System.Drawing.Color.Transparent
        '
        'MainMenu
        '
        Me.MainMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem5})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MnuExit, Me.MenuItem4})
        Me.MenuItem1.Text = "&Datei"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "-"
        '
        'MnuExit
        '
        Me.MnuExit.Index = 1
        Me.MnuExit.Text = "&Exit"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 2
        Me.MenuItem4.Text = "-"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 1
        Me.MenuItem5.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem7, Me.MnuAbout, Me.MenuItem9})
        Me.MenuItem5.Text = "&Info"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 0
        Me.MenuItem7.Text = "-"
        '
        'MnuAbout
        '
        Me.MnuAbout.Index = 1
        Me.MnuAbout.Text = "&About"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 2
        Me.MenuItem9.Text = "-"
        '
        'FrmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(752, 471)
        Me.Controls.Add(Me.TabC)
        Me.Controls.Add(Me.AxWebBrowser1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu
        Me.Name = "FrmMain"
        Me.Text = "Help eBook Fennodor EvroFen Dot Net"
        CType(Me.AxWebBrowser1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabC.ResumeLayout(False)
        Me.TPinhalt.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
