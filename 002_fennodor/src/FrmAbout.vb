''' <summary>
''' Help > About: the program's name and version.
''' </summary>
Public Class FrmAbout
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents LblVersion As System.Windows.Forms.Label
    Friend WithEvents BtnOk As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.LblName = New System.Windows.Forms.Label
        Me.LblVersion = New System.Windows.Forms.Label
        Me.BtnOk = New System.Windows.Forms.Button
        Me.LblName.Font = New System.Drawing.Font(Me.Font.FontFamily, 12, System.Drawing.FontStyle.Bold)
        Me.LblName.Location = New System.Drawing.Point(12, 12)
        Me.LblName.Size = New System.Drawing.Size(260, 24)
        Me.LblName.Text = "Fennodor"
        Me.LblVersion.Location = New System.Drawing.Point(12, 42)
        Me.LblVersion.Size = New System.Drawing.Size(260, 20)
        Me.BtnOk.Location = New System.Drawing.Point(197, 72)
        Me.BtnOk.Text = "&OK"
        Me.BtnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Controls.AddRange(New System.Windows.Forms.Control() {LblName, LblVersion, BtnOk})
        Me.AcceptButton = Me.BtnOk
        Me.ClientSize = New System.Drawing.Size(284, 107)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "FrmAbout"
        Me.Text = "About Fennodor"
    End Sub

    Private Sub FrmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The name label keeps its fixed text from InitializeComponent. Only the version is read
        ' at load, from a new AssemblyInfo, and it is shown after the word "Version ".
        LblVersion.Text = "Version " & New AssemblyInfo().Version
    End Sub

End Class
