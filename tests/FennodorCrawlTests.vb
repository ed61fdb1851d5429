Imports fennodor
Imports fennodor.startup

Public Class FennodorCrawlTests

    ''' <summary>Behind the licence check, with the built-in list "todo" active and holding urls.</summary>
    Private Shared Sub Start(ParamArray ByVal urls As String())
        FennodorStart.Prepare()
        File.WriteAllLines(datei_todo, urls)
        cAktTodoFile = "todo"
        lese_ToDo(datei_todo)
    End Sub

    <Fact>
    Public Sub AddToTodoList_QueuesTheUrlsAndAppendsThemToTheActiveList()
        Start("http://a.example/")
        Dim f As New frmaddtodo()
        f.Show()
        f.TxUrls.Text = "www.b.example" & vbCrLf & vbCrLf & "http://c.example/x.html"
        f.BtnOk.PerformClick()
        Dim expected = {"http://a.example/", "http://www.b.example", "http://c.example/x.html"}
        Assert.Equal(expected, todogo.Cast(Of String))
        Assert.Equal(expected, File.ReadAllLines(datei_todo))
        ' toz is checked against the three entries now queued: one from Start plus the two
        ' non-blank lines.
        Assert.True(ok_fl)
        Assert.Equal(3, toz)
    End Sub

    <Fact>
    Public Sub EditTodoList_SavesTheEditedListToTheActiveFile()
        Start("http://a.example/", "http://b.example/")
        Dim f As New frmeditTodo()
        f.Show()
        ' Showing the form loads the active list's file into TxTodo, one url per line.
        Assert.Equal({"http://a.example/", "http://b.example/"}, f.TxTodo.Lines)
        f.TxTodo.Text = "http://b.example/" & vbCrLf & "http://d.example/"
        f.BtnOk.PerformClick()
        ' The file is read again so the check covers what OK wrote to disk, not only what is in
        ' memory.
        lese_ToDo(datei_todo)
        Assert.Equal({"http://b.example/", "http://d.example/"}, todogo.Cast(Of String))
    End Sub

    <Fact>
    Public Sub CreateTodoList_NeedsANameAndACategory_ThenTheWindowSwitchesToItAndDelDeletesIt()
        Start()
        Dim f As New FrmNewTodo()
        f.Show()
        f.TxName.Text = "todo"
        Assert.False(f.BtnOk.Enabled)
        f.TxName.Text = "shops"
        ' A category with nothing after "=" gets through the enabled button. The click only shows
        ' message 21040, and the form stays open.
        f.TxCategory.Text = "cat="
        Using d As New Dialogs()
            f.BtnOk.PerformClick()
            Assert.Equal({ResString("21040", Select_Language)}, d.Seen)
        End Using
        Assert.True(f.Visible)
        f.TxCategory.Text = "cat=Shopping"
        f.BtnOk.PerformClick()
        Assert.False(f.Visible)
        ' A user list lives in cMyTodoPath as its name plus ".dat".
        Assert.True(File.Exists(cMyTodoPath & "shops.dat"))
        File.WriteAllLines(cMyTodoPath & "shops.dat", {"http://s.example/"})
        ' The main window offers the list; choosing it makes it active, Del deletes it after Yes, and the built-in list never.
        Dim w As New frmmain()
        w.Show()
        ' Pumping lets the window finish loading, so CB_MyTodo is filled before it is read.
        Pump()
        Assert.Equal({"todo", "shops"}, w.CB_MyTodo.Items.Cast(Of String))
        w.CB_MyTodo.SelectedItem = "shops"
        ' Selecting "shops" loads the active name, its category and the one url written into its
        ' file just before.
        Assert.Equal({"shops", "cat=Shopping", "1"}, {cAktTodoFile, cTodoCategory, CStr(todogo.Count)})
        ' Delete is raised through the protected OnKeyDown, as a key press on the combo box would
        ' raise it.
        Dim del = Sub() GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(w.CB_MyTodo, {New KeyEventArgs(Keys.Delete)})
        Using d As New Dialogs(DialogResult.Yes)
            del()
            Assert.Equal({"todo"}, w.CB_MyTodo.Items.Cast(Of String))
            Assert.Equal("todo", cAktTodoFile)
            Assert.False(File.Exists(cMyTodoPath & "shops.dat"))
            del()
            Assert.Equal({ResString("11807", Select_Language), ResString("11805", Select_Language)}, d.Seen)
        End Using
        w.Close()
    End Sub

    <Fact>
    Public Sub TodoListHelpers_ReadWriteBackSwitchAndDelete()
        Start("http://a.example/", "http://b.example/")
        lese_ToDo(datei_todo)
        Assert.Equal(2, todogo.Count)
        ' A crawl worked through the first entry and queued a link: the rest is written back.
        todogo.Add("http://b.example/c.html")
        ' Index 1 means the first entry is done. schreibe_ToDo writes from that index on, so [a,
        ' b, b/c.html] becomes the two-line file [b, b/c.html]. It also leaves toz at 2 and the
        ' index back at 0.
        _akt_rec_doto = 1
        schreibe_ToDo(_akt_rec_doto)
        Assert.Equal({"http://b.example/", "http://b.example/c.html"}, File.ReadAllLines(datei_todo))
        Assert.Equal({2, 0}, {toz, _akt_rec_doto})
        ' Two user lists; the active one is chosen again after a refill, and deleting it goes back to "todo".
        cNewItemTodo("news", "cat=News")
        cNewItemTodo("shops", "cat=Shops")
        File.WriteAllLines(cMyTodoPath & "shops.dat", {"http://s.example/"})
        cAktTodoFile = "shops"
        Dim cb As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        ' The handler copies the selection into cAktTodoFile, as the main window does, so the
        ' refill and the delete can be seen to move it.
        AddHandler cb.SelectedIndexChanged, Sub() cAktTodoFile = cb.Text
        cFillCbTodo(cb, cTodoFileIni, 1)
        Assert.Equal("shops", cb.SelectedItem)
        cDelItemTodo(cb, "shops")
        Assert.Equal({"todo", "news"}, cb.Items.Cast(Of String))
        Assert.Equal("todo", cAktTodoFile)
        Assert.False(File.Exists(cMyTodoPath & "shops.dat"))
        Assert.Equal({"news=cat=News"}, File.ReadAllLines(cTodoFileIni))
        cFillCbTodo(cb, cTodoFileIni, 0)
        Assert.Equal({"news"}, cb.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub LinksAndUrlGates()
        Start()
        ' Only scheme and host are kept, with no trailing slash.
        Assert.Equal("http://www.site.example", hole_url("http://www.site.example/dir/page.html"))
        action_url = "http://www.site.example"
        ' Double quotes, single quotes holding a space, and an unquoted value ended by ">" are all
        ' handled.
        Assert.Equal({"p.htm", "a b.htm", "/x.html"}, {cExtractLink("href=""p.htm"" target=x>"), cExtractLink("HREF='a b.htm'>"), cExtractLink("href=/x.html>")})
        ' The relative link resolves under /dir/ with its fragment cut, a root link goes under the
        ' host, and an absolute url is kept. mailto, javascript and a bare fragment give "".
        Assert.Equal({"http://www.site.example/dir/sub/p.htm", "http://www.site.example/x.html", "http://other.example/", "", "", ""},
                     {Urls_Bilden("sub/p.htm#top"), Urls_Bilden("/x.html"), Urls_Bilden("http://other.example/"), Urls_Bilden("mailto:a@b.example"), Urls_Bilden("javascript:go()"), Urls_Bilden("#top")})
        Assert.Equal({True, True, False, False}, {cUrlCheck("http://site.example/a"), cUrlCheck("http://www.site.example/b"), cUrlCheck("http://other.example/"), cUrlCheck("")})
        ' Only a "_vti_cnf" path segment counts, not "vti" inside a file name.
        Assert.Equal({True, True, False}, {CheckFrontpage("http://s.example/_vti_cnf/a.htm"), cCheckCgiBin("http://s.example/cgi-bin/x.pl"), CheckFrontpage("http://s.example/vti.htm")})
        ' The options: file extensions, domain extensions, query strings, directory depth.
        v_IndEx = "htm, .html;php" : v_DomEx = ".example de" : v_cBoxquery = "Ja" : v_GBTxvz = "2"
        Dim gate = Function(u As String) ptCheck_Url(u, False)
        ' These pass: a host alone, PHP matched against "php" regardless of case, and paths two
        ' folders deep. A third folder level, a query string with v_cBoxquery at "Ja", another
        ' domain, another extension and ftp are refused.
        Assert.Equal({True, True, True, True}, {gate("http://s.example/"), gate("http://s.de/a/b/p.PHP"), gate("http://s.example/a/b/"), gate("http://s.example/a/b/page")})
        Assert.Equal({False, False, False, False, False}, {gate("http://s.example/x.pdf"), gate("http://s.com/"), gate("http://s.example/p.php?id=1"), gate("http://s.example/a/b/c/p.htm"), gate("ftp://s.example/")})
        v_IndEx = "" : v_DomEx = "" : v_cBoxquery = "Nein" : v_GBTxvz = "0"
        ' With every option empty, "Nein" and depth "0", neither extension, domain, query nor
        ' depth refuses a url.
        Assert.Equal({True, True}, {gate("http://s.com/x.pdf"), gate("http://s.com/a/b/c/d/p.php?id=1")})
        ' Known URLs are not queued again.
        todogo.Add("http://q.example/a")
        save_indexed_url("http://i.example/")
        Assert.Equal({True, True, False}, {pruefe_url("HTTP://q.example/a/"), pruefe_url("http://i.example"), pruefe_url("http://n.example/")})
    End Sub

    <Fact>
    Public Sub MetaAndDublinCoreTags_AndTheYearLimit()
        Start()
        Dim page = "<html><head><TITLE>Shop &amp; more</TITLE><meta name=""description"" content=""All things""><META content='b1, b2 , b3' name=keywords>" &
                   "<meta name=""date"" content=""2003-05-01""><meta name=abstract content=""Short""></head></html>"
        ' With v_GTxkeyanz at "2", "b1, b2 , b3" keeps its first two keywords, trimmed. The
        ' title's &amp; is decoded. Attribute order and quoting do not matter.
        v_GTxkeyanz = "2"
        Assert.True(find_meta(page))
        Assert.Equal({"Shop & more", "All things", "b1, b2", "2003-05-01"}, {v_catitel, v_cades, v_cakeyw, v_cadate})
        Assert.False(find_meta("<title>Only a title</title>"))
        ' Meta names from the options; the year limit refuses older pages.
        v_GTxdes = "abstract"
        Assert.True(find_meta(page))
        Assert.Equal("Short", v_cades)
        ' The page is dated 2003, so a limit of 2004 refuses it and a limit of 2003 lets it
        ' through.
        v_GTxdes = "" : v_CBoxjahr = "Ja" : v_GBTjahr = "2004"
        Assert.False(find_meta(page))
        v_GBTjahr = "2003"
        Assert.True(find_meta(page))
        Dim dc = "<title>T</title><meta name=""DC.title"" content=""DC Title""><meta name=""DC.description"" content=""About it""><meta name=""DC.subject"" content=""k1"">"
        ' Dublin Core names are read only by find_meta_dc, and find_meta_dc refuses a page without
        ' them.
        Assert.False(find_meta(dc))
        Assert.True(find_meta_dc(dc))
        Assert.Equal({"DC Title", "About it", "k1"}, {v_catitel, v_cades, v_cakeyw})
        Assert.False(find_meta_dc(page))
    End Sub

    <Fact>
    Public Sub KeywordAndDomainFilters()
        Start()
        Dim page = "<p>Cheap garden tools and seeds</p>"
        KeywArray_ein.AddRange({"garden", "tools"})
        KeywArray_aus.Add("casino")
        ' With KeywFilter off, the page passes whatever the lists hold.
        Assert.True(SideKeyw_Filter(page))
        KeywFilter = True
        Assert.True(SideKeyw_Filter(page))
        ' The exclusion word matches regardless of case.
        Assert.False(SideKeyw_Filter(page & " CASINO"))
        ' A page holding "garden" but not "tools" is refused, so here both include words are
        ' needed.
        Assert.False(SideKeyw_Filter("<p>garden</p>"))
        DomArray_aus.AddRange({"spam.example", "http://www.s.example/private"})
        DomFilter = True
        Assert.Equal({False, False, False, True, True}, {SideDom_Filter("http://spam.example/"), SideDom_Filter("http://www.spam.example/a"),
                     SideDom_Filter("http://www.s.example/private/x.htm"), SideDom_Filter("http://www.s.example/public/"), SideDom_Filter("http://nospam.example/")})
        ' The filter switches are shared, so they are turned off for the other tests.
        KeywFilter = False : DomFilter = False
    End Sub

    <Fact>
    Public Sub RecordFiles_BackupCatalogueIndexAndSideCatalogue()
        Start("http://a.example/")
        File.WriteAllText(datei_catalog, "")
        ' Backups of the list and the catalogue are written, and beArb_Todo is set.
        sichere_dateien()
        Assert.True(File.Exists(datei_todo_sich) And File.Exists(datei_cata_sich))
        Assert.True(beArb_Todo)
        ' A page of the user list "shops", cleaned and cut to the Catalog Export's lengths.
        cAktTodoFile = "shops" : cTodoCategory = "cat=Shops" : action_url = "http://a.example"
        ' With v_ctimax at "5", the tabbed title comes back as "Long". The description's line
        ' break and space become one space.
        v_ctimax = "5" : v_catitel = "Long" & vbTab & "title" : v_cades = "All" & vbCrLf & " things" : v_caeinturl = "http://a.example/"
        variablen_bereinigen()
        Assert.Equal({"Long", "All things"}, {v_catitel, v_cades})
        Dim key = save_catalog()
        save_indexed_url(v_caeinturl)
        save_indexd()
        save_Sidecat(key)
        Assert.Equal("1", key)
        ' A record is 12 tab-separated fields: the key first, then url and title, the description
        ' at index 4, the category at 9 and action_url at 10.
        Assert.Equal({"1", "http://a.example/", "Long", "", "All things", "", "", "", "", "cat=Shops", "http://a.example", ""}, File.ReadAllLines(datei_catalog)(0).Split(ControlChars.Tab))
        Assert.Equal({"1" & vbTab & "http://a.example/"}, File.ReadAllLines(datei_sidecat))
        Assert.Contains("<a href=""http://a.example/"">Long</a><br>All things", File.ReadAllText(datei_indexed))
        ' The same page again: no second record; the next crawl knows it is indexed.
        Assert.Equal("", save_catalog())
        action_vari_leeren()
        Assert.Equal("", v_caeinturl & v_catitel & v_cano)
        Indexed_Url_list.Clear()
        sichere_dateien()
        ' The in-memory list was cleared, yet the url is still found, with a capital in the host
        ' and no trailing slash.
        Assert.True(Control_Index_url("http://A.example"))
    End Sub

End Class
