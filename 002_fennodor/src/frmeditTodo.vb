''' <summary>
''' Data > Todo Liste bearbeiten: the queue of the active list, one URL a line, to change or
''' delete; OK saves it as the active list's file (the main window reads it back afterwards).
''' </summary>
Public Class frmeditTodo
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxTodo As System.Windows.Forms.TextBox
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.TxTodo = New System.Windows.Forms.TextBox()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.TxTodo.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TxTodo.Location = New System.Drawing.Point(12, 12)
        Me.TxTodo.Multiline = True
        Me.TxTodo.Name = "TxTodo"
        Me.TxTodo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TxTodo.Size = New System.Drawing.Size(496, 300)
        Me.TxTodo.TabIndex = 0
        Me.TxTodo.WordWrap = False
        Me.BtnOk.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.BtnOk.Location = New System.Drawing.Point(352, 324)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 24)
        Me.BtnOk.TabIndex = 1
        Me.BtnOk.Text = "OK"
        Me.BtnCancel.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(433, 324)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 24)
        Me.BtnCancel.TabIndex = 2
        Me.BtnCancel.Text = "Cancel"
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(520, 360)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TxTodo, Me.BtnOk, Me.BtnCancel})
        Me.MinimizeBox = False
        Me.Name = "frmeditTodo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Todo Liste bearbeiten"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Private Sub frmeditTodo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title is resource text 202 without its "&" characters, followed by the name of the
        ' active list.
        Me.Text = Replace(ResString("202", Select_Language), "&", "") & " - " & cAktTodoFile
        BtnOk.Text = ResString("1309", Select_Language)
        BtnCancel.Text = ResString("1310", Select_Language)
        TxTodo.Lines = cTodoZeilen(todogo)
    End Sub

    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        IO.File.WriteAllLines(cTodoDatei(cAktTodoFile), TxTodo.Lines)
        Me.Close()
    End Sub

End Class
