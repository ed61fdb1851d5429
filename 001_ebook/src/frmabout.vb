''' <summary>
''' The about box of Info > About: shows what Assem reads from the assembly's attributes.
''' </summary>
Public Class frmabout
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblVersion As System.Windows.Forms.Label
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents LblCopyright As System.Windows.Forms.Label
    Friend WithEvents LblCompany As System.Windows.Forms.Label
    Friend WithEvents BtnOk As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.LblTitle = New System.Windows.Forms.Label
        Me.LblVersion = New System.Windows.Forms.Label
        Me.LblDescription = New System.Windows.Forms.Label
        Me.LblCopyright = New System.Windows.Forms.Label
        Me.LblCompany = New System.Windows.Forms.Label
        Me.BtnOk = New System.Windows.Forms.Button
        Dim y As Integer = 12
        For Each lbl As System.Windows.Forms.Label In New System.Windows.Forms.Label() {LblTitle, LblVersion, LblDescription, LblCopyright, LblCompany}
            lbl.Location = New System.Drawing.Point(12, y)
            lbl.Size = New System.Drawing.Size(340, 20)
            Me.Controls.Add(lbl)
            y += 24
        Next
        Me.LblTitle.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
        Me.BtnOk.Text = "OK"
        Me.BtnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOk.Location = New System.Drawing.Point(277, y + 4)
        Me.Controls.Add(Me.BtnOk)
        Me.AcceptButton = Me.BtnOk
        Me.ClientSize = New System.Drawing.Size(364, y + 40)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "frmabout"
        Me.Text = "About"
    End Sub

    ''' <summary>
    ''' Reads the texts once per load from a new Assem instance. Each value goes through CStr, so
    ''' every label shows the string form of what Assem returns.
    ''' </summary>
    Private Sub frmabout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim info As New Assem
        LblTitle.Text = CStr(info.Title)
        LblVersion.Text = "Version " & CStr(info.Version)
        LblDescription.Text = CStr(info.ProjectDescription)
        LblCopyright.Text = CStr(info.Copyright)
        LblCompany.Text = CStr(info.Company)
        ' The title bar repeats the title label, so a title X gives "About X".
        Me.Text = "About " & LblTitle.Text
        ' The Assem instance is released once all five values have been copied into the labels.
        info.Dispose()
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Me.Close()
    End Sub

End Class
