' Shows a help book, with a chapter tree on the left and an embedded browser on the right. On load
' the shared paths are set, the tree is filled from the contents file and the start page is shown.
' Selecting a tree node turns its text into an HTML file name in the help folder and opens that
' file. Resizing keeps both controls filling the window.
Imports AxSHDocVw

Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#End Region

    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any runtime error ends loading silently and leaves the form open as far as it got.
        On Error GoTo L0

        MySize()

        ' This must run before the existence check below, which reads FileNodeTxT as set here.
        _vari_ini()

        If System.IO.File.Exists(FileNodeTxT) Then
            LoadTreeViewFromFile()
            AxWebBrowser1.Navigate(FileHelpStart)
        Else
            MsgBox("Fehlerhafte Handbuchdatei!")
            Application.Exit()
        End If

L0:
        Exit Sub
    End Sub

    Private Sub LoadTreeViewFromFile()

        On Error GoTo L0

        Dim intLaenge As Integer
        Dim fs As New System.IO.FileStream(FileNodeTxT, IO.FileMode.Open, IO.FileAccess.Read)
        Dim sr As New System.IO.StreamReader(fs, System.Text.Encoding.Default)
        Dim sZeile As String
        Dim intEbene1 As Integer
        Dim intEbene2 As Integer
        Dim intEbene3 As Integer
        Dim strRest As String
        Dim nd1 As Integer
        Dim nd2 As Integer
        Dim nd3 As Integer
        Dim sUmbruch As String = Chr(149)
        Dim SchluesselStr As String
        Dim Schluessel As Integer
        Dim iLevel As Integer

        intEbene1 = 0 : intEbene2 = 0 : intEbene3 = 0
        nd1 = 0 : nd2 = 0 : nd3 = 0

        Dim iPos1 As Integer

        sr.BaseStream.Seek(0, IO.SeekOrigin.Begin)

        With TrV
            .Nodes.Clear()
            .Indent = 19
            .HideSelection = False

            Do While sr.Peek > -1
                sZeile = sr.ReadLine

                ' Positions 1, 4 and 7 hold two-digit level numbers, and Val turns blanks or text
                ' into 0; for example, a line starting 03 02 00 gives 3, 2 and 0, so it is level
                ' 2.
                intEbene1 = Val(Mid(sZeile, 1, 2))
                intEbene2 = Val(Mid(sZeile, 4, 2))
                intEbene3 = Val(Mid(sZeile, 7, 2))
                If intEbene1 > 0 Then
                    iLevel = 1
                    If intEbene2 > 0 Then
                        iLevel = 2
                        If intEbene3 > 0 Then
                            iLevel = 3
                        End If
                    End If
                End If
                SchluesselStr = CStr(intEbene1) & CStr(intEbene2) & CStr(intEbene3)
                Schluessel = CInt(SchluesselStr)
                ' The title starts after the first Chr(149) marker; if there is no marker, InStr
                ' gives 0, so iPos1 becomes 1 and the whole line is the title.
                iPos1 = InStr(sZeile, sUmbruch, CompareMethod.Text)
                iPos1 = iPos1 + 1
                intLaenge = InStrRev(sZeile, sUmbruch, -1, CompareMethod.Text)
                intLaenge = intLaenge - iPos1
                strRest = Mid(sZeile, iPos1)

                ' Lines whose first number is 0 add no node.
                If intEbene1 > 0 Then
                    Select Case iLevel
                        Case 1
                            ' Nodes.Add returns the new node's index, so nd1 tracks the latest
                            ' level-1 node and later level-2 lines attach beneath it, while nd2
                            ' indexes the latest child of that node for level-3 lines.
                            nd1 = .Nodes.Add(New TreeNode(strRest))
                        Case 2
                            nd2 = .Nodes.Item(nd1).Nodes.Add(New TreeNode(strRest))
                        Case 3
                            nd3 = .Nodes.Item(nd1).Nodes.Item(nd2).Nodes.Add(New TreeNode(strRest))
                    End Select
                End If
            Loop
        End With
        sr.Close()

L0:
        ' On an error the file is closed too, and the book says that its contents file is faulty.
        If Not sr Is Nothing Then sr.Close()
        If Err.Number <> 0 Then MsgBox("Fehlerhafte Handbuchdatei!")
        Exit Sub
    End Sub

    Private Sub FrmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        MySize()
    End Sub

    Private Sub MySize()
        ' Nothing is resized while minimized, and each size check stops a width or height from
        ' becoming zero or negative.
        If Me.WindowState <> FormWindowState.Minimized Then
            With AxWebBrowser1
                ' The browser sits 2 pixels right of the tab control and fills the rest of the
                ' client area, less a 2-pixel margin.
                .Left = TabC.Left + TabC.Width + 2
                If Me.ClientSize.Width > .Left + 2 Then
                    .Width = Me.ClientSize.Width - .Left - 2
                End If

                If Me.ClientSize.Height > .Top + 2 Then
                    .Height = Me.ClientSize.Height - .Top - 2
                End If
            End With

            With Me.TabC
                If Me.ClientSize.Height > .Top + 3 Then
                    .Height = Me.ClientSize.Height - .Top - 2
                End If
            End With
        End If
    End Sub

    Private Sub MnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuExit.Click
        Application.Exit()
    End Sub

    Private Sub MnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbout.Click
        ' Each click opens another non-modal about window.
        Dim new_frm As New frmabout
        new_frm.Show()
    End Sub

    Private Sub TrV_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TrV.AfterSelect
        HoleDatei(e.Node.Text)
    End Sub

    Public Function HoleDatei(ByVal _node_Text As String) As Object

        On Error GoTo L0

        Dim filename As String = HelpPath
        Dim Const_file As String
        ' The page name is the node text with spaces turned into underscores, lowered and given
        ' .html, so Erste Schritte opens erste_schritte.html in the help folder.
        Const_file = _node_Text.Replace(" "c, "_"c)
        Const_file = RTrim(LCase(Const_file)) & ".html"
        filename = HelpPath & Const_file
        ' If the page is missing, the error page is shown instead.
        If IO.File.Exists(filename) Then
            AxWebBrowser1.Navigate(filename)
        Else
            AxWebBrowser1.Navigate(FileError)
        End If
L0:
        Exit Function
    End Function
End Class
