Imports ebook

Public Class EbookTests

    ''' <summary>The help book of the program folder (where ebook.exe lies), with one file set aside while body runs.</summary>
    Private Shared Sub Without(ByVal file As String, ByVal body As Action)
        ' The path is built from the program folder, not the current directory, so it holds even
        ' after another test has moved the current directory. The Finally moves the file back even
        ' when an assertion in body fails, so later tests see the full help book.
        Dim f = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "help", file)
        IO.File.Move(f, f & ".away")
        Try
            body()
        Finally
            IO.File.Move(f & ".away", f)
        End Try
    End Sub

    ''' <summary>
    ''' Pump lets Load and the first navigation run before the caller inspects the form.
    ''' </summary>
    Private Function Start() As FrmMain
        Dim frm As New FrmMain
        frm.Show()
        Pump()
        Return frm
    End Function

    <Fact>
    Public Sub Start_ReadsTheTreeAndOpensTheStartPage()
        ' Started from another folder (a shortcut's), while another reader holds the contents file open.
        Directory.SetCurrentDirectory(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "elsewhere-" & Guid.NewGuid().ToString("N"))).FullName)
        ' Opening node.dat with FileShare.Read lets another reader in only if it asks for read
        ' access alone. The fresh temp folder as current directory shows the help files are found
        ' from the program folder.
        Using held As New FileStream(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "help", "node.dat"), FileMode.Open, FileAccess.Read, FileShare.Read), d As New Dialogs()
            Dim frm = Start()
            Assert.Empty(d.Seen)
            ' The top level holds three topics; the next line reaches three levels down, to the
            ' first child of the second child of Erste Schritte.
            Assert.Equal({"Einleitung", "Erste Schritte", "Update Manager"}, frm.TrV.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
            Assert.Equal("Optionen", frm.TrV.Nodes(1).Nodes(1).Nodes(0).Text)
            Assert.EndsWith("inhalt.html", frm.AxWebBrowser1.LocationURL)
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub StartWithoutNodeFile_SaysSoAndEnds()
        Without("node.dat", AddressOf StartWithoutNodeFile)
    End Sub

    Private Sub StartWithoutNodeFile()
        Using d As New Dialogs()
            Dim frm As New FrmMain
            ' Application.Exit in Load disposes the form while Mono still creates it, and Mono
            ' then throws; the program ends either way.
            Try
                frm.Show()
            Catch ex As NullReferenceException
            End Try
            ' That message is the only dialog shown, and the form ends disposed rather than left
            ' half open.
            Assert.Equal({"Fehlerhafte Handbuchdatei!"}, d.Seen)
            Assert.True(frm.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub PickTopic_OpensItsPageOrTheErrorPage()
        ' With installation.html set aside, the topic whose page is missing opens error.html
        ' instead.
        Without("installation.html", AddressOf PickTopics)
    End Sub

    Private Sub PickTopics()
        Dim frm = Start()
        frm.TrV.SelectedNode = frm.TrV.Nodes(1)
        ' Replace and GetFullPath bring the browser's address to one absolute form before it is
        ' compared with the expected file.
        Assert.Equal(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "help", "erste_schritte.html"), Path.GetFullPath(frm.AxWebBrowser1.LocationURL.Replace("\", "/")))
        frm.TrV.SelectedNode = frm.TrV.Nodes(1).Nodes(0)
        Assert.EndsWith("error.html", frm.AxWebBrowser1.LocationURL)
        frm.Close()
    End Sub

    <Fact>
    Public Sub Resize_PageFillsTheRightAndTreeTheLeft()
        NewInstall()
        Dim frm = Start()
        ' Each edge keeps a 2-pixel gap. At 900 by 600 the browser's Right is 898 and the tab
        ' control's Bottom is 598, and the browser starts 2 pixels right of the tab control.
        frm.ClientSize = New Drawing.Size(900, 600)
        Pump()
        Assert.Equal(frm.TabC.Right + 2, frm.AxWebBrowser1.Left)
        Assert.Equal(frm.ClientSize.Width - 2, frm.AxWebBrowser1.Right)
        Assert.Equal(frm.ClientSize.Height - 2, frm.TabC.Bottom)
        frm.Close()
    End Sub

    <Fact>
    Public Sub DateiExit_ClosesTheWindow()
        NewInstall()
        Dim frm = Start()
        frm.MnuExit.PerformClick()
        ' The menu click is processed only once messages are pumped; the window is then hidden.
        Pump()
        Assert.False(frm.Visible)
    End Sub

    <Fact>
    Public Sub About_ShowsTheAssemblyAttributes()
        NewInstall()
        Dim frm = Start()
        frm.MnuAbout.PerformClick()
        Pump()
        Dim about = OpenForm(Of frmabout)()
        Assert.Equal("Help eBook", about.LblTitle.Text)
        Assert.Equal("Version 1.0.0.0", about.LblVersion.Text)
        Assert.Equal({"Help book viewer of the Fennodor web spider", "Copyright (c) EvroFen", "EvroFen"}, {about.LblDescription.Text, about.LblCopyright.Text, about.LblCompany.Text})
        about.Close()
        frm.Close()
    End Sub

End Class
