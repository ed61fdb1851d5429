''' <summary>
''' The update manager's jobs through frmupdate, started with start.main's steps, against the
''' stand-in update server. The install folder holds the real fennodor.exe with its libraries; where
''' the manager starts it, the test sees it running (its trial form) and ends it.
''' </summary>
Public Class JmanagerTests
    Implements IDisposable

    ''' <summary>
    ''' Captured at construction and restored in Dispose, since Start changes the thread's culture.
    ''' </summary>
    Private ReadOnly _culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
    Private _server As StandInServer
    Private _dir As String
    Private _installed As String

    Private Function Start(Optional ByVal serverVersion As String = Nothing, Optional ByVal culture As String = "en-US") As jmanager.frmupdate
        ' Start can run several times in one test, as in the language loop, so the previous server
        ' is released first.
        If _server IsNot Nothing Then _server.Dispose()
        _dir = NewInstall()
        Dim fennodor = Path.Combine(_dir, "fennodor.exe")
        ' The libraries, fennodor.exe and its config are copied from the test's own folder by file
        ' name into the new install folder.
        For Each f In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*.dll").Concat({fennodor & ".config", fennodor})
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Path.GetFileName(f)), Path.Combine(_dir, Path.GetFileName(f)))
        Next
        _installed = Diagnostics.FileVersionInfo.GetVersionInfo(fennodor).ProductVersion
        ' The server's files sit beside the install folder, in "<install>-server\download";
        ' version.txt exists only when a version is given, ending in a line feed.
        Dim download = Directory.CreateDirectory(Path.Combine(_dir & "-server", "download")).FullName
        If serverVersion IsNot Nothing Then File.WriteAllText(Path.Combine(download, "version.txt"), serverVersion & vbLf)
        _server = New StandInServer(_dir & "-server")
        jmanager.start.instpfad = CurDir()
        jmanager.start.datei_update = jmanager.start.instpfad & "\upgrade\"
        jmanager.start.CheckConn = New jmanager.CheckInternetConnection
        ' The culture is set before Language_Ini, which picks the texts from it.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(culture)
        jmanager.ptfunctionen.Language_Ini()
        Dim frm As New jmanager.frmupdate
        frm.Show()
        Pump()
        Return frm
    End Function

    ''' <summary>Asserts that the fennodor.exe of the install folder was started there and still runs a few seconds later; ends it.</summary>
    Private Sub AssertFennodorRuns()
        ' The wait lets a program that exits right after starting disappear before the check.
        Threading.Thread.Sleep(4000)
        ' Numeric folders under /proc are processes; a process matches when its command line names
        ' both the install folder and fennodor.exe.
        Dim running = Directory.GetDirectories("/proc").Where(Function(p) File.Exists(p & "/cmdline")).Where(
            Function(p) Path.GetFileName(p).All(AddressOf Char.IsDigit) AndAlso
                SafeRead(p & "/cmdline").Contains(_dir) AndAlso SafeRead(p & "/cmdline").Contains("fennodor.exe")).ToList()
        Assert.NotEmpty(running)
        For Each p In running
            Dim cwd = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("readlink", p & "/cwd") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ' /proc/<id>/cwd links to the process's working directory, which must be the install
            ' folder even when the test's current directory is elsewhere.
            Assert.Equal(_dir, cwd.StandardOutput.ReadToEnd().Trim())
            Diagnostics.Process.GetProcessById(CInt(Path.GetFileName(p))).Kill()
        Next
    End Sub

    Private Shared Function SafeRead(ByVal file As String) As String
        Try
            Return IO.File.ReadAllText(file)
        Catch ex As IOException
            Return ""
        End Try
    End Function

    Private Function Lines(ByVal frm As jmanager.frmupdate) As String()
        Return frm.LBx.Items.Cast(Of String).ToArray()
    End Function

    <Fact>
    Public Sub Start_ListsTheInstalledVersionInTheUsersLanguage()
        Dim frm = Start(culture:="de-DE")
        Assert.Equal({" Installierte Version: " & _installed}, Lines(frm))
        Assert.Equal("&Starten", frm.BtnStart.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub StartedFromAnotherFolder_ListsTheVersionInTheProgramFolder()
        ' start.main as the program runs it, from a shortcut's folder; the window is read and closed from its loop.
        Directory.SetCurrentDirectory(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "elsewhere-" & Guid.NewGuid().ToString("N"))).FullName)
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Dim seen As String() = Nothing
        Using t As New Timer With {.Interval = 500}
            ' The timer runs inside main's message loop and polls until the window exists; it is
            ' stopped before the window is read and closed so that this happens once.
            AddHandler t.Tick, Sub()
                                   Dim frm = OpenForm(Of jmanager.frmupdate)()
                                   If frm Is Nothing Then Exit Sub
                                   t.Stop()
                                   seen = Lines(frm)
                                   frm.Close()
                               End Sub
            t.Start()
            jmanager.start.main()
        End Using
        Dim program = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "fennodor.exe")
        Assert.Equal({" Installed version: " & Diagnostics.FileVersionInfo.GetVersionInfo(program).ProductVersion}, seen)
    End Sub

    <Fact>
    Public Sub ProgramWithoutVersionResource_ListsNoVersion()
        Start().Close()
        ' A text file in place of the program has no version resource, so the line ends after the
        ' label.
        File.WriteAllText(Path.Combine(_dir, "fennodor.exe"), "no program")
        Dim frm As New jmanager.frmupdate
        frm.Show()
        Pump()
        Assert.Equal({" Installed version: "}, Lines(frm))
        frm.Close()
    End Sub

    <Fact>
    Public Sub FrenchAndSpanishHaveTheirTexts_OtherLanguagesGetEnglish()
        ' de-AT is expected to show the English label, unlike de-DE in the first test.
        For Each c In {({"fr-FR", "&Démarrer"}), ({"es-ES", "&Iniciar"}), ({"de-AT", "&Start"})}
            Dim frm = Start(culture:=c(0))
            Assert.Equal(c(1), frm.BtnStart.Text)
            frm.Close()
        Next
    End Sub

    <Fact>
    Public Sub NewerVersion_DownloadsTheListAndPutsEachFileInPlace()
        Dim frm = Start("9.9")
        Dim download = Path.Combine(_server.Folder, "download")
        ' Files are placed by kind: spider.dat in daten, update.html in help, which the manager
        ' creates, and readme.txt in the install folder itself.
        File.WriteAllText(Path.Combine(download, "updatelist.txt"), "spider.dat" & vbCrLf & "update.html" & vbCrLf & "readme.txt" & vbCrLf)
        For Each f In {"spider.dat", "update.html", "readme.txt"}
            File.WriteAllText(Path.Combine(download, f), "new " & f)
        Next
        Directory.CreateDirectory(Path.Combine(_dir, "daten"))
        ' Every message box shown here is answered Yes.
        Using d As New Dialogs(DialogResult.Yes)
            frm.BtnStart.PerformClick()
            Assert.Equal({"Do you want to download and install the new version now?", "The update has been installed. Fennodor is started now."}, d.Seen)
        End Using
        Assert.Equal("new spider.dat", File.ReadAllText(Path.Combine(_dir, "daten", "spider.dat")))
        Assert.Equal("new update.html", File.ReadAllText(Path.Combine(_dir, "help", "update.html")))
        Assert.Equal("new readme.txt", File.ReadAllText(Path.Combine(_dir, "readme.txt")))
        Assert.True(frm.IsDisposed)
        AssertFennodorRuns()
    End Sub

    <Fact>
    Public Sub NewerVersion_AnsweringNo_Closes()
        ' 10 is newer than the installed 3, compared as numbers.
        Dim frm = Start("10.0")
        Using d As New Dialogs(DialogResult.No)
            frm.BtnStart.PerformClick()
            Assert.Equal({"Do you want to download and install the new version now?"}, d.Seen)
        End Using
        Assert.True(frm.IsDisposed)
        Assert.Equal({"updatelist.txt"}, Directory.GetFiles(Path.Combine(_dir, "upgrade")).Select(Function(f) Path.GetFileName(f)))
    End Sub

    <Fact>
    Public Sub SameVersion_SaysSoAndDisablesStart()
        Dim frm = Start()
        ' Written without the line feed that Start adds, and still read as the installed version.
        File.WriteAllText(Path.Combine(_server.Folder, "download", "version.txt"), _installed)
        Using d As New Dialogs()
            frm.BtnStart.PerformClick()
            Assert.Empty(d.Seen)
        End Using
        ' Skip(1) passes over the installed version line.
        Assert.Equal({" Version on the server            : " & _installed, " You already have the latest version."}, Lines(frm).Skip(1))
        Assert.False(frm.BtnStart.Enabled)
        frm.Close()
    End Sub

    <Fact>
    Public Sub FailingServer_GivesItsMessage()
        ' No version.txt: the version query fails. Then a newer version whose update list is missing.
        Dim frm = Start()
        Using d As New Dialogs()
            frm.BtnStart.PerformClick()
            Assert.Equal({"The version query to the update server failed. Please try again later."}, d.Seen)
        End Using
        ' A failed query adds no line and leaves Start enabled, so the user can try again.
        Assert.Equal(1, frm.LBx.Items.Count)
        Assert.True(frm.BtnStart.Enabled)
        File.WriteAllText(Path.Combine(_server.Folder, "download", "version.txt"), "9.9")
        Using d As New Dialogs(DialogResult.Yes)
            frm.BtnStart.PerformClick()
            Assert.Equal("The update failed.", d.Seen.Last())
        End Using
        Assert.Equal(" The update list could not be loaded.", Lines(frm).Last())
        frm.Close()
    End Sub

    <Fact>
    Public Sub Exit_StartsFennodorAndCloses()
        Dim frm = Start()
        ' The manager itself was started from another folder.
        Directory.SetCurrentDirectory(Path.GetTempPath())
        frm.BtnExit.PerformClick()
        Assert.True(frm.IsDisposed)
        AssertFennodorRuns()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Threading.Thread.CurrentThread.CurrentCulture = _culture
        If _server IsNot Nothing Then _server.Dispose()
    End Sub

End Class
