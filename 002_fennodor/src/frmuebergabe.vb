Option Strict Off
Option Explicit On
''' <summary>
''' Übergabe: submits each record of the side catalogue to the engine layout chosen in the options
''' (User_Export), waiting the layout's seconds between submissions, and lists each result.
''' </summary>
Public Class frmuebergabe
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents LblEngine As System.Windows.Forms.Label
    Friend WithEvents LbxResult As System.Windows.Forms.ListBox
    Friend WithEvents BtnGo As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    ' bLaeuft while a run submits; bAbbruch when the window is closed meanwhile, which ends the run
    ' after the current submission.
    Private bLaeuft As Boolean
    Private bAbbruch As Boolean

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.LblEngine = New System.Windows.Forms.Label
        Me.LbxResult = New System.Windows.Forms.ListBox
        Me.BtnGo = New System.Windows.Forms.Button
        Me.BtnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.LblEngine.Location = New System.Drawing.Point(8, 8)
        Me.LblEngine.Name = "LblEngine"
        Me.LblEngine.Size = New System.Drawing.Size(560, 20)
        Me.LbxResult.BackColor = System.Drawing.SystemColors.Window
        Me.LbxResult.HorizontalScrollbar = True
        Me.LbxResult.Location = New System.Drawing.Point(8, 32)
        Me.LbxResult.Name = "LbxResult"
        Me.LbxResult.Size = New System.Drawing.Size(560, 290)
        Me.LbxResult.TabIndex = 2
        Me.BtnGo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnGo.Location = New System.Drawing.Point(352, 332)
        Me.BtnGo.Name = "BtnGo"
        Me.BtnGo.Size = New System.Drawing.Size(100, 25)
        Me.BtnGo.TabIndex = 0
        Me.BtnGo.Text = "Übergabe"
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnClose.Location = New System.Drawing.Point(468, 332)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(100, 25)
        Me.BtnClose.TabIndex = 1
        Me.BtnClose.Text = "Canel"
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(576, 366)
        Me.Controls.Add(Me.LblEngine)
        Me.Controls.Add(Me.LbxResult)
        Me.Controls.Add(Me.BtnGo)
        Me.Controls.Add(Me.BtnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmuebergabe"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Übergabe"
        Me.ResumeLayout(False)
    End Sub

    Private Sub frmuebergabe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim adr As String = "", verb As String = "", wait As String = ""
        Me.Text = Replace(ResString("302", Select_Language), "&", "")
        BtnGo.Text = Me.Text
        BtnClose.Text = ResString("1310", Select_Language)
        ' The layout names are the captions of the options' export choices.
        If cUbgLayout(User_Export, adr, verb, wait) IsNot Nothing Then
            ' cUbgLayout returned a layout, so User_Export is 1 to 6 and Choose picks that
            ' option's caption key; for example, 3 gives key "11000".
            LblEngine.Text = ResString(Choose(User_Export, "1318", "1319", "11000", "20000", "21005", "22001"), Select_Language) & ":  " & adr
        End If
        ' Nothing to submit: the side catalogue is empty.
        BtnGo.Enabled = cCatLesen().Count > 0
    End Sub

    Private Sub BtnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGo.Click
        Dim adr As String = "", verb As String = "", wait As String = ""
        Dim layout As String()() = cUbgLayout(User_Export, adr, verb, wait)
        ' A number that names no layout, or a missing options file, stops the run with message 901
        ' before anything is sent.
        If layout Is Nothing Or Not System.IO.File.Exists(datei_option) Then
            MessageBox.Show(ResString("901", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The records are read again here, so side-catalogue changes made after the window opened
        ' are submitted.
        Dim recs As List(Of String()) = cCatLesen()
        bLaeuft = True
        BtnGo.Enabled = False
        LbxResult.Items.Clear()
        For i As Integer = 0 To recs.Count - 1
            ' Every record but the first waits the layout's seconds first: with wait "5" and three
            ' records there are two 5-second pauses. A wait that Val reads as 0 gives no pause.
            ' DoEvents keeps the window responsive, so a close can set bAbbruch mid-wait.
            If i > 0 Then
                Dim bis As DateTime = DateTime.Now.AddSeconds(Val(wait))
                Do While DateTime.Now < bis And Not bAbbruch
                    Application.DoEvents()
                    System.Threading.Thread.Sleep(50)
                Loop
            End If
            ' This is checked after the pause, so closing during a wait sends nothing more.
            If bAbbruch Then Exit For
            ' Each result line is the record's URL followed by Senden's status or error text.
            LbxResult.Items.Add(recs(i)(cCatUrl) & "  " & Senden(cUbgRequest(layout, adr, verb, recs(i))))
            LbxResult.TopIndex = LbxResult.Items.Count - 1
            Application.DoEvents()
        Next
        bLaeuft = False
        BtnGo.Enabled = True
        ' The close that FormClosing refused is repeated now that bLaeuft is False, so this time
        ' it goes through.
        If bAbbruch Then Close()
    End Sub

    ''' <summary>Sends one request and gives the engine's answer status, or the error.</summary>
    Private Function Senden(ByVal url As String) As String
        Try
            ' GetResponse throws for error statuses, so those answers arrive through the Catch as
            ' their message rather than as a status code.
            Using resp As System.Net.HttpWebResponse = System.Net.WebRequest.Create(url).GetResponse()
                Return CInt(resp.StatusCode) & " " & resp.StatusDescription
            End Using
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    Private Sub frmuebergabe_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing mid-run is refused and only flagged; the loop in BtnGo_Click sees the flag,
        ' stops and closes the window itself.
        If bLaeuft Then
            bAbbruch = True
            e.Cancel = True
        End If
    End Sub

End Class
