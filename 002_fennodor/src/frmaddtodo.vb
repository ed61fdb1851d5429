''' <summary>
''' Data > Add to Todo List: the URLs typed in (one a line; "http://" is put before an address
''' without a scheme) join the queue todogo and the active list's file. ok_fl tells the main window
''' that toz changed.
''' </summary>
Public Class frmaddtodo
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblUrls As System.Windows.Forms.Label
    Friend WithEvents TxUrls As System.Windows.Forms.TextBox
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.LblUrls = New System.Windows.Forms.Label()
        Me.TxUrls = New System.Windows.Forms.TextBox()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.LblUrls.AutoSize = True
        Me.LblUrls.Location = New System.Drawing.Point(12, 12)
        Me.LblUrls.Name = "LblUrls"
        Me.LblUrls.Text = "URLs:"
        Me.TxUrls.Location = New System.Drawing.Point(12, 32)
        Me.TxUrls.Multiline = True
        Me.TxUrls.Name = "TxUrls"
        Me.TxUrls.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TxUrls.Size = New System.Drawing.Size(416, 180)
        Me.TxUrls.TabIndex = 0
        Me.TxUrls.WordWrap = False
        Me.BtnOk.Location = New System.Drawing.Point(272, 224)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 24)
        Me.BtnOk.TabIndex = 1
        Me.BtnOk.Text = "OK"
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(353, 224)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 24)
        Me.BtnCancel.TabIndex = 2
        Me.BtnCancel.Text = "Cancel"
        Me.AcceptButton = Me.BtnOk
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(440, 260)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblUrls, Me.TxUrls, Me.BtnOk, Me.BtnCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmaddtodo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add to Todo List"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Private Sub frmaddtodo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Replace(ResString("201", Select_Language), "&", "")
        BtnOk.Text = ResString("1309", Select_Language)
        BtnCancel.Text = ResString("1310", Select_Language)
    End Sub

    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Dim neu As New ArrayList
        For Each zeile As String In TxUrls.Lines
            If Trim(zeile) <> "" Then
                If InStr(zeile, "://") > 0 Then
                    neu.Add(Trim(zeile))
                Else
                    neu.Add("http://" & Trim(zeile))
                End If
            End If
        Next
        If neu.Count > 0 Then
            cTodoAnhaengen(cTodoDatei(cAktTodoFile), neu)
            todogo.AddRange(neu)
            toz = todogo.Count
            ok_fl = True
        End If
        Me.Close()
    End Sub

End Class
