Imports ebook

Public Class EbookTests

    Private Function Start() As FrmMain
        Dim frm As New FrmMain
        frm.Show()
        Pump()
        Return frm
    End Function

    <Fact>
    Public Sub E1_Start_ReadsTheTreeAndOpensTheStartPage()
        NewInstall()
        Dim frm = Start()
        Assert.Equal({"Einleitung", "Erste Schritte", "Update Manager"}, frm.TrV.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.Equal("Optionen", frm.TrV.Nodes(1).Nodes(1).Nodes(0).Text)
        Assert.EndsWith("inhalt.html", frm.AxWebBrowser1.LocationURL)
        frm.Close()
    End Sub

    <Fact>
    Public Sub E2_StartWithoutNodeFile_SaysSoAndEnds()
        NewInstall("help" & Path.DirectorySeparatorChar & "node.dat")
        Using d As New Dialogs()
            Dim frm As New FrmMain
            ' Application.Exit in Load disposes the form while Mono still creates it, and Mono
            ' then throws; the program ends either way.
            Try
                frm.Show()
            Catch ex As NullReferenceException
            End Try
            Assert.Equal({"Fehlerhafte Handbuchdatei!"}, d.Seen)
            Assert.True(frm.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub E3_PickTopic_OpensItsPageOrTheErrorPage()
        Dim dir = NewInstall("help" & Path.DirectorySeparatorChar & "installation.html")
        Dim frm = Start()
        frm.TrV.SelectedNode = frm.TrV.Nodes(1)
        Assert.Equal(Path.Combine(dir, "help", "erste_schritte.html"), Path.GetFullPath(frm.AxWebBrowser1.LocationURL.Replace("\", "/")))
        frm.TrV.SelectedNode = frm.TrV.Nodes(1).Nodes(0)
        Assert.EndsWith("error.html", frm.AxWebBrowser1.LocationURL)
        frm.Close()
    End Sub

    <Fact>
    Public Sub E4_Resize_PageFillsTheRightAndTreeTheLeft()
        NewInstall()
        Dim frm = Start()
        frm.ClientSize = New Drawing.Size(900, 600)
        Pump()
        Assert.Equal(frm.TabC.Right + 2, frm.AxWebBrowser1.Left)
        Assert.Equal(frm.ClientSize.Width - 2, frm.AxWebBrowser1.Right)
        Assert.Equal(frm.ClientSize.Height - 2, frm.TabC.Bottom)
        frm.Close()
    End Sub

    <Fact>
    Public Sub E5_DateiExit_ClosesTheWindow()
        NewInstall()
        Dim frm = Start()
        frm.MnuExit.PerformClick()
        Pump()
        Assert.False(frm.Visible)
    End Sub

    <Fact>
    Public Sub E6_About_ShowsTheAssemblyAttributes()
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
