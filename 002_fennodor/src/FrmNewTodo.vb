''' <summary>
''' Data > Todo Liste anlegen: a new to-do list, its name (a file name; not "todo") and the
''' category ("field=value") its catalogue records get. Naming an existing list gives it the new
''' category and keeps its URLs.
''' </summary>
Public Class FrmNewTodo
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents TxName As System.Windows.Forms.TextBox
    Friend WithEvents LblCategory As System.Windows.Forms.Label
    Friend WithEvents TxCategory As System.Windows.Forms.TextBox
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.LblName = New System.Windows.Forms.Label()
        Me.TxName = New System.Windows.Forms.TextBox()
        Me.LblCategory = New System.Windows.Forms.Label()
        Me.TxCategory = New System.Windows.Forms.TextBox()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.LblName.AutoSize = True
        Me.LblName.Location = New System.Drawing.Point(12, 15)
        Me.LblName.Name = "LblName"
        Me.LblName.Text = "Name:"
        Me.TxName.Location = New System.Drawing.Point(120, 12)
        Me.TxName.Name = "TxName"
        Me.TxName.Size = New System.Drawing.Size(228, 20)
        Me.TxName.TabIndex = 0
        Me.LblCategory.AutoSize = True
        Me.LblCategory.Location = New System.Drawing.Point(12, 45)
        Me.LblCategory.Name = "LblCategory"
        Me.LblCategory.Text = "Kategorie:"
        Me.TxCategory.Location = New System.Drawing.Point(120, 42)
        Me.TxCategory.Name = "TxCategory"
        Me.TxCategory.Size = New System.Drawing.Size(228, 20)
        Me.TxCategory.TabIndex = 1
        Me.TxCategory.Text = "category="
        Me.BtnOk.Enabled = False
        Me.BtnOk.Location = New System.Drawing.Point(192, 78)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 24)
        Me.BtnOk.TabIndex = 2
        Me.BtnOk.Text = "OK"
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(273, 78)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 24)
        Me.BtnCancel.TabIndex = 3
        Me.BtnCancel.Text = "Cancel"
        Me.AcceptButton = Me.BtnOk
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(360, 114)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblName, Me.TxName, Me.LblCategory, Me.TxCategory, Me.BtnOk, Me.BtnCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmNewTodo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Todo Liste anlegen"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ''' <summary>
    ''' Replaces the built-in captions with the ResString texts for Select_Language. The "&amp;"
    ''' marks are removed from the title text because a title bar shows them literally.
    ''' </summary>
    Private Sub FrmNewTodo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Replace(ResString("11817", Select_Language), "&", "")
        LblName.Text = ResString("1358", Select_Language)
        LblCategory.Text = ResString("1372", Select_Language)
        BtnOk.Text = ResString("1309", Select_Language)
        BtnCancel.Text = ResString("1310", Select_Language)
    End Sub

    ''' <summary>OK needs a name that can be a file name, other than "todo" (and without "=", the list index's separator).</summary>
    Private Sub TxName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxName.TextChanged
        Dim name As String = Trim(TxName.Text)
        BtnOk.Enabled = name <> "" And LCase(name) <> "todo" And name.IndexOfAny("\/:*?""<>|=".ToCharArray()) < 0
    End Sub

    ''' <summary>The category must be "field=value" with a value, as the crawl's start requires.</summary>
    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Dim category As String = Trim(TxCategory.Text)
        ' InStr is 1-based and returns 0 when "=" is missing, so a result below 2 means there is
        ' no "=" or the field part is empty. For example, "=x" fails on the position, "category="
        ' fails on the trailing "=", and "category=books" passes.
        If InStr(category, "=") < 2 Or category.EndsWith("=") Then
            MessageBox.Show(ResString("21040", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The name goes to cNewItemTodo as typed, untrimmed, while the category is passed trimmed.
        cNewItemTodo(TxName.Text, category)
        Me.Close()
    End Sub

End Class
