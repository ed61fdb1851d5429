Option Strict Off
Option Explicit On
''' <summary>
''' Datensätze bearbeiten: browse, edit and delete (Del key in the list) the records of the side
''' catalogue before they are submitted. OK saves them; Cancel leaves the files as they were.
''' </summary>
Public Class frmeditsidecat
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents LvwRec As System.Windows.Forms.ListView
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    ' One box per catalogue field shown (Feld), with its caption.
    Private ReadOnly Feld() As Integer = {cCatTitel, cCatKdes, cCatDes, cCatKeyw, cCatDate, cCatUrl, cCatEmail, cCatKat}
    Friend TxFeld(7) As System.Windows.Forms.TextBox
    Private LblFeld(7) As System.Windows.Forms.Label
    ' The records as read, with the edits; the one shown in the boxes.
    Private recs As List(Of String())
    ''' <summary>
    ''' aktRec is the same array object as its list item's Tag and its entry in recs, so writing
    ''' into it changes the record in place. Nothing means no record is shown.
    ''' </summary>
    Private aktRec As String()

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.LvwRec = New System.Windows.Forms.ListView
        Me.BtnOk = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.LvwRec.Columns.Add("Url", 320)
        Me.LvwRec.Columns.Add("Titel", 290)
        Me.LvwRec.FullRowSelect = True
        Me.LvwRec.HideSelection = False
        Me.LvwRec.Location = New System.Drawing.Point(8, 8)
        Me.LvwRec.MultiSelect = False
        Me.LvwRec.Name = "LvwRec"
        Me.LvwRec.Size = New System.Drawing.Size(624, 180)
        Me.LvwRec.TabIndex = 0
        Me.LvwRec.View = System.Windows.Forms.View.Details
        Me.Controls.Add(Me.LvwRec)
        ' Description gets three lines; the page URL is shown, not edited.
        Dim y As Integer = 196
        For i As Integer = 0 To 7
            Me.LblFeld(i) = New System.Windows.Forms.Label
            Me.LblFeld(i).Location = New System.Drawing.Point(8, y + 3)
            Me.LblFeld(i).Size = New System.Drawing.Size(100, 18)
            Me.TxFeld(i) = New System.Windows.Forms.TextBox
            Me.TxFeld(i).Location = New System.Drawing.Point(112, y)
            Me.TxFeld(i).Multiline = (i = 2)
            If i = 2 Then
                Me.TxFeld(i).ScrollBars = System.Windows.Forms.ScrollBars.Vertical
                Me.TxFeld(i).Size = New System.Drawing.Size(520, 48)
            Else
                Me.TxFeld(i).ScrollBars = System.Windows.Forms.ScrollBars.None
                Me.TxFeld(i).Size = New System.Drawing.Size(520, 20)
            End If
            Me.TxFeld(i).ReadOnly = (i = 5)
            Me.TxFeld(i).TabIndex = i + 1
            Me.Controls.Add(Me.LblFeld(i))
            Me.Controls.Add(Me.TxFeld(i))
            If i = 2 Then
                y += 54
            Else
                y += 26
            End If
        Next
        Me.BtnOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnOk.Location = New System.Drawing.Point(416, y + 8)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(100, 25)
        Me.BtnOk.TabIndex = 10
        Me.BtnOk.Text = "OK"
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnCancel.Location = New System.Drawing.Point(532, y + 8)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(100, 25)
        Me.BtnCancel.TabIndex = 11
        Me.BtnCancel.Text = "Canel"
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(640, y + 42)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.BtnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmeditsidecat"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Datensätze bearbeiten"
        Me.ResumeLayout(False)
    End Sub

    Private Sub frmeditsidecat_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions of the matching fields on the options' Catalog Export tab.
        Dim keys() As String = {"1351", "1352", "1353", "1354", "1357", "1360", "1359", "1372"}
        For i As Integer = 0 To 7
            LblFeld(i).Text = ResString(keys(i), Select_Language)
        Next
        ' The list columns reuse the captions of the URL and title boxes, with the colon removed.
        LvwRec.Columns(0).Text = Replace(LblFeld(5).Text, ":", "")
        LvwRec.Columns(1).Text = Replace(LblFeld(0).Text, ":", "")
        Me.Text = Replace(ResString("301", Select_Language), "&", "")
        BtnOk.Text = ResString("1309", Select_Language)
        BtnCancel.Text = ResString("1310", Select_Language)
        recs = cCatLesen()
        ' Each item's Tag holds its record array. Later handlers find and edit records through
        ' this reference.
        For Each r As String() In recs
            Dim item As New ListViewItem(New String() {r(cCatUrl), r(cCatTitel)})
            item.Tag = r
            LvwRec.Items.Add(item)
        Next
        ' Selecting the first item raises SelectedIndexChanged, which fills the boxes.
        If LvwRec.Items.Count > 0 Then LvwRec.Items(0).Selected = True
    End Sub

    ''' <summary>Keeps the edits of the record shown so far, then shows the one selected.</summary>
    Private Sub LvwRec_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LvwRec.SelectedIndexChanged
        ' This must run before aktRec is replaced, or the edits to the previous record are lost.
        ' It also runs when the selection is only cleared.
        Uebernehmen()
        If LvwRec.SelectedItems.Count = 0 Then Exit Sub
        aktRec = LvwRec.SelectedItems(0).Tag
        For i As Integer = 0 To 7
            TxFeld(i).Text = aktRec(Feld(i))
        Next
    End Sub

    ''' <summary>
    ''' Writes the eight boxes back into aktRec and refreshes the title column of the list item
    ''' whose Tag is that same array. It does nothing when no record is shown.
    ''' </summary>
    Private Sub Uebernehmen()
        If aktRec Is Nothing Then Exit Sub
        For i As Integer = 0 To 7
            aktRec(Feld(i)) = TxFeld(i).Text
        Next
        For Each it As ListViewItem In LvwRec.Items
            If it.Tag Is aktRec Then it.SubItems(1).Text = aktRec(cCatTitel)
        Next
    End Sub

    Private Sub LvwRec_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LvwRec.KeyDown
        If e.KeyCode <> Keys.Delete Or LvwRec.SelectedItems.Count = 0 Then Exit Sub
        Dim it As ListViewItem = LvwRec.SelectedItems(0)
        ' The record is dropped from recs by reference. aktRec is cleared before the item is
        ' removed, so no later Uebernehmen writes the boxes into the removed record.
        recs.Remove(it.Tag)
        aktRec = Nothing
        it.Remove()
        For i As Integer = 0 To 7
            TxFeld(i).Text = ""
        Next
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' Takes over the open edits before cCatSchreiben writes recs. Setting DialogResult then
        ' closes the modal dialog.
        Uebernehmen()
        cCatSchreiben(recs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

End Class
