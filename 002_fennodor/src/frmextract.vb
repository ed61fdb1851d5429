''' <summary>
''' Google > Url Extract: searches Google for the words, takes the result URLs from the results
''' page and appends the new ones to the chosen own to-do list (never the active one, which a
''' crawl may be working on). cWin_Goog_Open is True while it works.
''' </summary>
Public Class frmextract
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblWords As System.Windows.Forms.Label
    Friend WithEvents TxWords As System.Windows.Forms.TextBox
    Friend WithEvents LblTodo As System.Windows.Forms.Label
    Friend WithEvents CbTodo As System.Windows.Forms.ComboBox
    Friend WithEvents LbxUrls As System.Windows.Forms.ListBox
    Friend WithEvents LblStatus As System.Windows.Forms.Label
    Friend WithEvents BtnGo As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.LblWords = New System.Windows.Forms.Label
        Me.TxWords = New System.Windows.Forms.TextBox
        Me.LblTodo = New System.Windows.Forms.Label
        Me.CbTodo = New System.Windows.Forms.ComboBox
        Me.LbxUrls = New System.Windows.Forms.ListBox
        Me.LblStatus = New System.Windows.Forms.Label
        Me.BtnGo = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        Me.LblWords.Location = New System.Drawing.Point(12, 15)
        Me.LblWords.Size = New System.Drawing.Size(100, 20)
        Me.LblWords.Text = "Suchbegriffe:"
        Me.TxWords.Location = New System.Drawing.Point(115, 12)
        Me.TxWords.Size = New System.Drawing.Size(297, 20)
        Me.LblTodo.Location = New System.Drawing.Point(12, 45)
        Me.LblTodo.Size = New System.Drawing.Size(100, 20)
        Me.LblTodo.Text = "Todo Liste:"
        Me.CbTodo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbTodo.Location = New System.Drawing.Point(115, 42)
        Me.CbTodo.Size = New System.Drawing.Size(297, 21)
        Me.LbxUrls.Location = New System.Drawing.Point(12, 75)
        Me.LbxUrls.Size = New System.Drawing.Size(400, 200)
        Me.LblStatus.Location = New System.Drawing.Point(12, 290)
        Me.LblStatus.Size = New System.Drawing.Size(232, 20)
        Me.BtnGo.Location = New System.Drawing.Point(256, 287)
        Me.BtnGo.Text = "&Suchen"
        Me.BtnClose.Location = New System.Drawing.Point(337, 287)
        Me.BtnClose.Text = "S&chließen"
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Controls.AddRange(New System.Windows.Forms.Control() {LblWords, TxWords, LblTodo, CbTodo, LbxUrls, LblStatus, BtnGo, BtnClose})
        Me.AcceptButton = Me.BtnGo
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(424, 322)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "frmextract"
    End Sub

    Private Sub frmextract_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Replace(ResString("11614", Select_Language), "&", "")
        ' The active list is taken out of the choices. If no other list remains, SelectedIndex
        ' stays -1 and BtnGo_Click returns at once.
        cFillCbTodo(CbTodo, cTodoFileIni, 0)
        CbTodo.Items.Remove(cAktTodoFile)
        If CbTodo.Items.Count > 0 Then CbTodo.SelectedIndex = 0
    End Sub

    Private Sub BtnGo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnGo.Click
        If Trim(TxWords.Text) = "" Or CbTodo.SelectedIndex < 0 Then Exit Sub
        ' The target file is chosen before any request, from the list selected at the moment of
        ' the click.
        Dim datei As String = cTodoDatei(CbTodo.Text)
        Dim alt As New ArrayList()
        Dim neu As New ArrayList()
        ' The flag is set before the download and reset in Finally, so it returns to False even
        ' when the request or the file access throws.
        cWin_Goog_Open = True
        Me.Cursor = Cursors.WaitCursor
        LbxUrls.Items.Clear()
        Try
            ' The trimmed words are URL-encoded into the query, so "red shoes" becomes
            ' q=red+shoes.
            Dim page As String = New System.Net.WebClient().DownloadString("http://www.google.com/search?q=" & System.Web.HttpUtility.UrlEncode(Trim(TxWords.Text)))
            ' The list's existing lines are read only after a successful download. A missing file
            ' counts as an empty list.
            If IO.File.Exists(datei) Then alt.AddRange(IO.File.ReadAllLines(datei))
            For Each url As String In cGoogleUrls(page)
                LbxUrls.Items.Add(url)
                ' Every found URL is listed in the box, but only those not already in the file by
                ' exact text are appended.
                If Not alt.Contains(url) Then neu.Add(url)
            Next
            cTodoAnhaengen(datei, neu)
            ' The status shows how many URLs were new, for example "3 -> shops".
            LblStatus.Text = neu.Count & " -> " & CbTodo.Text
        Catch ex As Exception
            ' Any error text goes to the status line, and nothing is appended.
            LblStatus.Text = ex.Message
        Finally
            Me.Cursor = Cursors.Default
            cWin_Goog_Open = False
        End Try
    End Sub

    ''' <summary>
    ''' The result URLs of a results page: every absolute http(s) link outside Google, and the
    ''' target of Google's "/url?q=" redirect links, each once.
    ''' </summary>
    Private Function cGoogleUrls(ByVal page As String) As ArrayList
        Dim urls As New ArrayList()
        Dim target As Uri = Nothing
        For Each m As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(page, "href\s*=\s*[""']?([^""'\s>]+)", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            Dim url As String = System.Web.HttpUtility.HtmlDecode(m.Groups(1).Value)
            If url.StartsWith("/url?") Then url = System.Web.HttpUtility.ParseQueryString(url.Substring(5))("q") & ""
            If Uri.TryCreate(url, UriKind.Absolute, target) AndAlso (target.Scheme = "http" Or target.Scheme = "https") _
                AndAlso InStr(target.Host, "google.", CompareMethod.Text) = 0 AndAlso Not urls.Contains(url) Then urls.Add(url)
        Next
        Return urls
    End Function

End Class
