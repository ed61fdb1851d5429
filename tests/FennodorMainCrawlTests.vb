''' <summary>
''' The crawl and what runs around it, in the main window as the program opens it behind the
''' licence check, against a small site www.site.example served by the stand-in server.
''' </summary>
Public Class FennodorMainCrawlTests

    Private Const Home As String = "http://www.site.example/"

    ''' <summary>
    ''' The options saved as the dialog saves them (links followed when follow is "Ja"), the list
    ''' "todo" holding urls, the counters of a fresh start, then the main window.
    ''' </summary>
    Private Shared Function Window(ByVal edition As Integer, ByVal follow As String, ByVal urls As String(), Optional ByVal trial As Boolean = False) As fennodor.frmmain
        FennodorStart.Prepare(edition)
        fennodor.cWinPanelPosX = trial
        fennodor.cSkinColorBack = trial
        fennodor._OptiondatSys.Optiondat_Clear()
        fennodor._OptiondatSys.AddOptiondat(New fennodor.optiondat With {.itimeout = "10", .iwtime = "0", .imaxdat = "100", .iallurl = follow, .idatex = "htm html"})
        fennodor._OptiondatSys.SaveOptionDat()
        File.WriteAllLines(fennodor.datei_todo, urls)
        fennodor.visitz = 0 : fennodor.indexz = 0 : fennodor.failedz = 0 : fennodor.totalz = 0
        Dim f As New fennodor.frmmain()
        f.Show()
        Pump()
        Return f
    End Function

    ''' <summary>The stand-in server over the site: a home page, a Dublin-Core page, a page without meta tags, pages p1 ... p6.</summary>
    Private Shared Function Site() As StandInServer
        Dim www = Path.Combine(CurDir(), "server", "www", "www.site.example")
        Directory.CreateDirectory(www)
        File.WriteAllText(Path.Combine(www, "index.html"), "<title>Home</title><meta name=""description"" content=""The site""><meta name=""keywords"" content=""k1, k2"">" &
                          "Mail info@site.example <a href=""a.html"">A</a> <a href=""/b.html"">B</a> <a href=""http://other.example/"">O</a>")
        File.WriteAllText(Path.Combine(www, "a.html"), "<meta name=""DC.title"" content=""Dublin A""><meta name=""DC.description"" content=""About A"">")
        File.WriteAllText(Path.Combine(www, "b.html"), "<title>No meta</title>")
        For i = 1 To 6
            File.WriteAllText(Path.Combine(www, "p" & i & ".html"), "<title>P" & i & "</title><meta name=""description"" content=""Page " & i & """>")
        Next
        Return New StandInServer(Path.Combine(CurDir(), "server"))
    End Function

    ''' <summary>Fennodor Go, answering Yes; waits (at most 20 s) until the crawl has ended. The messages seen.</summary>
    Private Shared Function Crawl(ByVal f As fennodor.frmmain) As List(Of String)
        Using d As New Dialogs(DialogResult.Yes)
            ClickLink(f.XpLink_Go)
            Dim until = DateTime.Now.AddSeconds(20)
            Do While fennodor.Spider_start_aktiv And DateTime.Now < until
                Pump(50)
            Loop
            Pump()
            Assert.False(fennodor.Spider_start_aktiv)
            Return d.Seen
        End Using
    End Function

    Private Shared Function Records() As String()()
        Return File.ReadAllLines(fennodor.datei_catalog).Select(Function(l) l.Split(ControlChars.Tab)).ToArray()
    End Function

    Private Shared Function Row(ByVal f As fennodor.frmmain, ByVal i As Integer) As String
        Return f.lvw.Items(i).SubItems(1).Text
    End Function

    <Fact>
    Public Sub Crawl_IndexesTheSite_ReadsMetaAndDublinCore_FollowsLinks_FindsEmails()
        Dim f = Window(fennodor.startup.cXpColorStyle_Bottom, "Ja", {Home})
        Using server = Site()
            Assert.Equal({Res("22017")}, Crawl(f))
        End Using
        ' Home and A are catalogued (B has no meta tags; the other site's link is not followed).
        Assert.Equal({"1|" & Home & "|Home|The site|k1, k2|info@site.example", "2|" & Home & "a.html|Dublin A|About A||"},
                     Records().Select(Function(r) String.Join("|", r(0), r(1), r(2), r(4), r(5), r(8))))
        Assert.Equal({"1" & vbTab & Home, "2" & vbTab & Home & "a.html"}, File.ReadAllLines(fennodor.datei_sidecat))
        Assert.Contains("<a href=""" & Home & "a.html"">Dublin A</a>", File.ReadAllText(fennodor.datei_indexed))
        Assert.Equal({"3", "2", "1", "0", "2"}, Enumerable.Range(0, 5).Select(Function(i) Row(f, i)))
        Assert.Contains(f.lbx.Items.Cast(Of String), Function(l) l.EndsWith(Res("11509") & " " & Home & "a.html"))
        ' The e-mail edition lists the address with its page and hands it out.
        Assert.Equal({"info@site.example", Home}, {f.lvw_email.Items(0).Text, f.lvw_email.Items(0).SubItems(1).Text})
        Assert.Equal("1", f.lbl_foundcount.Text)
        Assert.Equal({"info@site.example"}, File.ReadAllLines(fennodor.datei_email_dat))
        ' The list is worked through: nothing is left of it.
        Assert.Empty(File.ReadAllLines(fennodor.datei_todo))
        f.Close()
    End Sub

    <Fact>
    Public Sub Stop_WritesBackTheRest_ClosingRefused_ExitLockedDuringTheCrawl()
        Dim urls = Enumerable.Range(1, 100).Select(Function(i) "http://www.none.example/p" & i & ".html").ToArray()
        Dim f = Window(fennodor.startup.cXpColorStyle_Top, "Ja", urls)
        Using server = Site(), d As New Dialogs(DialogResult.Yes)
            ClickLink(f.XpLink_Go)
            Dim until = DateTime.Now.AddSeconds(10)
            Do While fennodor.visitz < 3 And DateTime.Now < until
                Pump(20)
            Loop
            Assert.False(f.mFexit.Enabled)
            f.Close()
            Assert.True(f.Visible)
            ClickLink(f.XpLink_Stop)
            Pump()
            Assert.Equal({Res("22017"), Res("972")}, d.Seen)
        End Using
        ' Ending once more, with no crawl thread left, is harmless.
        f.myende()
        Assert.False(fennodor.Spider_start_aktiv)
        Dim rest = File.ReadAllLines(fennodor.datei_todo)
        Assert.InRange(rest.Length, 1, 97)
        Assert.Equal(urls.Skip(100 - rest.Length), rest)
        ' Stop is no connection error.
        Assert.DoesNotContain(f.lbx.Items.Cast(Of String), Function(l) l.Contains(Res("908")))
        ' Closing is refused while the Google extract searches; then Exit ends.
        Using d As New Dialogs()
            fennodor.cWin_Goog_Open = True
            f.Close()
            fennodor.cWin_Goog_Open = False
            Assert.Equal({Res("11801")}, d.Seen)
        End Using
        Assert.True(f.mFexit.Enabled)
        f.mFexit.PerformClick()
        Pump()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub StoppedInTheMiddleOfPagesAgainAndAgain_ALaterCrawlStillIndexes()
        Dim f = Window(fennodor.startup.cXpColorStyle_Top, "Ja", {Home & "n0.html"})
        Using server = Site(), d As New Dialogs(DialogResult.Yes)
            ' A chain of pages of 40 KB each: a Stop cuts into a page that is being read.
            For i = 0 To 299
                File.WriteAllText(Path.Combine(server.Folder, "www", "www.site.example", "n" & i & ".html"),
                                  "<title>N" & i & "</title><meta name=""description"" content=""N""><a href=""n" & (i + 1) & ".html"">next</a>" & New String("x"c, 40000))
            Next
            For i = 1 To 9
                Dim before = fennodor.indexz
                ClickLink(f.XpLink_Go)
                Dim until = DateTime.Now.AddSeconds(8)
                Do While fennodor.indexz < before + 2 And DateTime.Now < until
                    Pump(20)
                Loop
                Pump(37 * i)
                ClickLink(f.XpLink_Stop)
                Pump()
                Assert.True(fennodor.indexz >= before + 2, "crawl " & i & " indexed nothing")
            Next
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub TrialMode_StopsAtFourDocuments_AlsoOnASecondCrawl()
        Dim pages = Enumerable.Range(1, 6).Select(Function(i) Home & "p" & i & ".html").ToArray()
        Dim f = Window(fennodor.startup.cXpColorStyle_Top, "Nein", pages.Take(5).ToArray(), trial:=True)
        Using server = Site()
            Assert.Equal(2, Crawl(f).Count)
            Assert.Equal(4, Records().Length)
            ' A list of new pages: the next crawl stops after its first.
            File.WriteAllLines(fennodor.datei_todo, pages.Skip(4))
            fennodor.lese_ToDo(fennodor.datei_todo)
            Assert.Equal(2, Crawl(f).Count)
        End Using
        Assert.Equal(pages.Take(5), Records().Select(Function(r) r(1)))
        f.Close()
    End Sub

    <Fact>
    Public Sub ConsiderToggles_SwitchTheRulesOfTheNextCrawl()
        Dim f = Window(fennodor.startup.cXpColorStyle_Bottom, "Ja", {Home})
        For Each item In {f.Mnu_Option_1, f.Mnu_Option_2, f.Mnu_Option_3, f.Mnu_Option_4, f.Mnu_Option_5}
            item.PerformClick()
        Next
        Assert.Equal({"Ja", "Ja", "Ja", "Nein"}, {fennodor.v_cBoxquery, fennodor.v_CBoxfpage, fennodor.v_CBoxcgi, fennodor.v_CBoxurl})
        Assert.False(fennodor.cXPFind)
        Assert.Equal({True, True, True, False, False}, {f.Mnu_Option_1.Checked, f.Mnu_Option_2.Checked, f.Mnu_Option_3.Checked, f.Mnu_Option_4.Checked, f.Mnu_Option_5.Checked})
        ' No links followed, no addresses looked for.
        Using server = Site()
            Crawl(f)
        End Using
        Assert.Equal({Home}, Records().Select(Function(r) r(1)))
        Assert.Equal(0, f.lvw_email.Items.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub EmptyFiles_IndexTodoAll_OnlyAfterYes()
        Dim f = Window(fennodor.startup.cXpColorStyle_Top, "Ja", {Home})
        Dim files = {fennodor.datei_indexed, fennodor.datei_indexed_sich, fennodor.datei_catalog, fennodor.datei_cata_sich, fennodor.datei_sidecat,
                     fennodor.datei_sidecat_sich, fennodor.datei_index_control, fennodor.datei_todo_sich}
        For Each name In files
            File.WriteAllText(name, "x")
        Next
        Using d As New Dialogs(DialogResult.No)
            f.mDempall.PerformClick()
        End Using
        Assert.True(files.All(Function(n) File.Exists(n)))
        Using d As New Dialogs(DialogResult.Yes)
            f.mDempind.PerformClick()
            Assert.Equal({False, False, True}, {File.Exists(fennodor.datei_indexed), File.Exists(fennodor.datei_indexed_sich), File.Exists(fennodor.datei_catalog)})
            f.mDemptodo.PerformClick()
            Assert.Equal({False, False}, {File.Exists(fennodor.datei_todo), File.Exists(fennodor.datei_todo_sich)})
            Assert.Equal(0, fennodor.todogo.Count)
            f.mDempall.PerformClick()
            Assert.Equal({Res("963"), Res("967"), Res("962"), Res("966"), Res("961"), Res("965")}, d.Seen)
        End Using
        ' With the catalogue the index control goes too, so a new crawl takes the pages again.
        Assert.False(files.Any(Function(n) File.Exists(n)))
        f.Close()
    End Sub

    <Fact>
    Public Sub IndexView_CopiesTheIndexAndStartsTheViewer()
        Dim f = Window(fennodor.startup.cXpColorStyle_Top, "Ja", {Home})
        Using d As New Dialogs()
            ClickLink(f.XpLink_View)
            Assert.Equal({Res("904")}, d.Seen)
        End Using
        File.WriteAllText(fennodor.datei_indexed, "<p>Index</p>")
        ' The viewer: a program that notes the page it is given.
        Dim viewer = Path.Combine(CurDir(), "iexplore.exe"), shown = Path.Combine(CurDir(), "shown.txt")
        File.WriteAllText(viewer, "#!/bin/sh" & vbLf & "echo ""$1"" > '" & shown & "'" & vbLf)
        Diagnostics.Process.Start("chmod", "+x " & viewer).WaitForExit()
        ClickLink(f.XpLink_View)
        Dim until = DateTime.Now.AddSeconds(10)
        Do Until File.Exists(shown) OrElse DateTime.Now > until
            Pump(50)
        Loop
        Assert.Equal("<p>Index</p>", File.ReadAllText(fennodor.indexed_html))
        Assert.Equal(fennodor.indexed_html, File.ReadAllText(shown).Trim())
        f.Close()
    End Sub

End Class
