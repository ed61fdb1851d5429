''' <summary>
''' E-mail > Liste bearbeiten/Export: the collected addresses, one per line, to edit and save;
''' Export writes them to the export file joined by the separator of the e-mail options.
''' </summary>
Public Class frmeditemail
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxList As System.Windows.Forms.TextBox
    Friend WithEvents LblCount As System.Windows.Forms.Label
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnExport As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(424, 337)
        Me.TxList = New System.Windows.Forms.TextBox
        Me.LblCount = New System.Windows.Forms.Label
        Me.BtnSave = New System.Windows.Forms.Button
        Me.BtnExport = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        Me.TxList.Multiline = True
        Me.TxList.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TxList.WordWrap = False
        Me.TxList.Location = New System.Drawing.Point(12, 12)
        Me.TxList.Size = New System.Drawing.Size(400, 280)
        Me.TxList.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.LblCount.Location = New System.Drawing.Point(12, 305)
        Me.LblCount.Size = New System.Drawing.Size(150, 20)
        Me.LblCount.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.BtnSave.Location = New System.Drawing.Point(175, 302)
        Me.BtnSave.Text = "&Speichern"
        Me.BtnExport.Location = New System.Drawing.Point(256, 302)
        Me.BtnExport.Text = "&Exportieren"
        Me.BtnClose.Location = New System.Drawing.Point(337, 302)
        Me.BtnClose.Text = "S&chließen"
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        For Each b As System.Windows.Forms.Button In New System.Windows.Forms.Button() {BtnSave, BtnExport, BtnClose}
            b.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Next
        Me.Controls.AddRange(New System.Windows.Forms.Control() {TxList, LblCount, BtnSave, BtnExport, BtnClose})
        Me.CancelButton = Me.BtnClose
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "frmeditemail"
    End Sub

    Private Sub frmeditemail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Replace(ResString("11406", Select_Language) & " - " & ResString("11408", Select_Language), "&", "")
        ' The file is shown line by line as stored. When the file is missing, the box stays empty.
        If IO.File.Exists(datei_email_dat) Then TxList.Text = Join(IO.File.ReadAllLines(datei_email_dat), vbCrLf)
        ' Puts the caret at the start with no text selected.
        TxList.Select(0, 0)
        ' The count covers only non-blank lines, so it can be lower than the number of lines in
        ' the box.
        LblCount.Text = CStr(cAdressen().Length)
    End Sub

    ''' <summary>The non-blank lines of the list, trimmed.</summary>
    Private Function cAdressen() As String()
        ' Each non-blank line is added once per occurrence, so duplicates are kept in their
        ' original order.
        Dim list As New ArrayList()
        For Each line As String In TxList.Lines
            If Trim(line) <> "" Then list.Add(Trim(line))
        Next
        Return CType(list.ToArray(GetType(String)), String())
    End Function

    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Dim adressen As String() = cAdressen()
        ' Saving writes the cleaned lines, not the raw box text. The box keeps its blank lines;
        ' only the count is refreshed.
        IO.File.WriteAllLines(datei_email_dat, adressen)
        LblCount.Text = CStr(adressen.Length)
    End Sub

    Private Sub BtnExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        Dim adressen As String() = cAdressen()
        ' Replaces the export file with the addresses joined by cEmailTrenn, so "a" and "b" with
        ' ";" give "a;b". The export does not save the list file.
        IO.File.WriteAllText(datei_email_xp, Join(adressen, cEmailTrenn))
        MessageBox.Show(adressen.Length & " -> " & datei_email_xp, Replace(ResString("11408", Select_Language), "&", ""), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
