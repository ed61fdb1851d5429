''' <summary>
''' E-mail > Options: the separator of the export and the filter (addresses that contain an
''' entry are not kept). OK saves them and updates the globals.
''' </summary>
Public Class frmemail
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblTrenn As System.Windows.Forms.Label
    Friend WithEvents CbTrenn As System.Windows.Forms.ComboBox
    Friend WithEvents LblFilter As System.Windows.Forms.Label
    Friend WithEvents TxFilter As System.Windows.Forms.TextBox
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.LblTrenn = New System.Windows.Forms.Label
        Me.CbTrenn = New System.Windows.Forms.ComboBox
        Me.LblFilter = New System.Windows.Forms.Label
        Me.TxFilter = New System.Windows.Forms.TextBox
        Me.BtnOk = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.LblTrenn.Location = New System.Drawing.Point(12, 15)
        Me.LblTrenn.Size = New System.Drawing.Size(150, 20)
        Me.LblTrenn.Text = "Trennzeichen Export:"
        Me.CbTrenn.Items.AddRange(New Object() {";", ",", "TAB", "CRLF"})
        Me.CbTrenn.Location = New System.Drawing.Point(170, 12)
        Me.CbTrenn.Size = New System.Drawing.Size(100, 21)
        Me.LblFilter.Location = New System.Drawing.Point(12, 45)
        Me.LblFilter.Size = New System.Drawing.Size(340, 20)
        Me.LblFilter.Text = "Filter (je Zeile eine Adresse, Domain oder ein Wort):"
        Me.TxFilter.Multiline = True
        Me.TxFilter.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxFilter.Location = New System.Drawing.Point(12, 68)
        Me.TxFilter.Size = New System.Drawing.Size(340, 160)
        Me.BtnOk.Location = New System.Drawing.Point(196, 240)
        Me.BtnOk.Text = "&OK"
        Me.BtnCancel.Location = New System.Drawing.Point(277, 240)
        Me.BtnCancel.Text = "&Abbrechen"
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Controls.AddRange(New System.Windows.Forms.Control() {LblTrenn, CbTrenn, LblFilter, TxFilter, BtnOk, BtnCancel})
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(364, 275)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "frmemail"
    End Sub

    Private Sub frmemail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Replace(ResString("11406", Select_Language) & " " & ResString("11407", Select_Language), "&", "")
        LoadEmailOptions()
        ' Tab and CR LF are shown by the names used in the list, "TAB" and "CRLF". Any other
        ' separator is shown as itself, so "," stays ",".
        Select Case cEmailTrenn
            Case vbTab : CbTrenn.Text = "TAB"
            Case vbCrLf : CbTrenn.Text = "CRLF"
            Case Else : CbTrenn.Text = cEmailTrenn
        End Select
        ' Filter entries are shown one per line.
        TxFilter.Text = Join(cEmailFilter, vbCrLf)
    End Sub

    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' The combo text is passed as chosen or typed, so a tab arrives as the name "TAB". The
        ' filter is passed as the box's lines, blank ones included.
        SaveEmailOptions(CbTrenn.Text, TxFilter.Lines)
        Me.Close()
    End Sub

End Class
