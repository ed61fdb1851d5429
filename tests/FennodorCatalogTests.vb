Imports fennodor
Imports fennodor.startup

Public Class FennodorCatalogTests

    ''' <summary>Behind the licence check, with two pages catalogued by the crawl's own record writers.</summary>
    Private Shared Sub Start()
        FennodorStart.Prepare()
        ' The first record has no category and the second has cat=7, so the submission can show a
        ' layout's own category against the record's category.
        Catalogue("todo", "", "http://a.example/", "Alpha site title", "Alpha description", "alpha, beta", "a@a.example")
        Catalogue("shops", "cat=7", "http://b.example/x.html", "Bravo", "Bravo text", "bravo", "")
    End Sub

    Private Shared Sub Catalogue(ByVal list As String, ByVal category As String, ByVal url As String, ByVal title As String, ByVal des As String, ByVal keyw As String, ByVal email As String)
        action_vari_leeren()
        cAktTodoFile = list : cTodoCategory = category : action_url = url
        v_caeinturl = url : v_catitel = title : v_cakdes = des : v_cades = des : v_cakeyw = keyw : v_caemail = email
        ' save_catalog's result goes to save_Sidecat, so the catalog record is written first and
        ' the sidecat line after it.
        save_Sidecat(save_catalog())
        action_vari_leeren()
    End Sub

    ''' <summary>Opens the dialog as the main window does, letting work use it.</summary>
    Private Shared Sub Open(ByVal dialog As Form, ByVal work As Action(Of Form))
        Using d As New Dialogs(onDialog:=work)
            dialog.ShowDialog()
        End Using
    End Sub

    <Fact>
    Public Sub EditRecords_SavesTheEditsAndDeletesTheRecordsDeleted()
        Start()
        Open(New frmeditsidecat(), Sub(f)
                                       Dim e = CType(f, frmeditsidecat)
                                       ' The list shows the URLs in the order they were
                                       ' catalogued, and TxFeld(0) starts with the first record's
                                       ' title.
                                       Assert.Equal({"http://a.example/", "http://b.example/x.html"}, e.LvwRec.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                                       Assert.Equal("Alpha site title", e.TxFeld(0).Text)
                                       ' The edits are made while record 2 is selected and must
                                       ' stay with it when the selection moves back to record 1.
                                       ' The CRLF in the text comes back as one space, which keeps
                                       ' each record on one tab-separated line.
                                       e.LvwRec.Items(1).Selected = True
                                       e.TxFeld(0).Text = "Bravo shop"
                                       e.TxFeld(2).Text = "New" & vbCrLf & "text"
                                       e.LvwRec.Items(0).Selected = True
                                       ' The Del key in the list deletes the record selected.
                                       GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(e.LvwRec, {New KeyEventArgs(Keys.Delete)})
                                       ' OK writes both files. Only the record numbered 2 remains,
                                       ' and it keeps its number 2 after record 1 is deleted.
                                       e.BtnOk.PerformClick()
                                   End Sub)
        Assert.Equal({"2" & vbTab & "http://b.example/x.html"}, File.ReadAllLines(datei_sidecat))
        ' Of the twelve fields, index 2 is the title, 3 the short description, 4 the long one, 5
        ' the keywords, 9 the category, 10 the address and 11 the email.
        Assert.Equal({"2", "http://b.example/x.html", "Bravo shop", "Bravo text", "New text", "bravo", "", "", "", "cat=7", "http://b.example/x.html", ""},
                     File.ReadAllLines(datei_catalog).Single().Split(ControlChars.Tab))
    End Sub

    <Fact>
    Public Sub Submit_SendsEachRecordToTheChosenLayout_MyEnginesAndIndexU()
        Dim dir = Path.Combine(Path.GetTempPath(), "engine-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Start()
        ' An options file holding one empty record is written before either dialog opens.
        _OptiondatSys.Optiondat_Clear() : _OptiondatSys.AddOptiondat(New optiondat()) : _OptiondatSys.SaveOptionDat()
        ' MyEngines layout, picked by User_Export 2. A title max of 5 cuts Alpha site title to
        ' Alpha. keywords=nothing drops that field, and the wait of 1 makes the two requests take
        ' at least a second.
        v_cEngUrl = "http://engine.example/add.php?" : v_cEngVbZ = "&" : v_cEngTi = "title=" : v_cEngTiMax = "5"
        v_cEngDesc = "description=" : v_cEngDescMax = "250" : v_cEngKeyw = "keywords=nothing" : v_cEngKeywMax = "100"
        v_cEngCate = "category=3" : v_cEngAddUrl = "url=" : v_cEngEmail = "email=" : v_cEngPass = "password=pw" : v_cEngAgb = "agb=1" : v_cEngWaitTime = "1"
        cIu_GoUrl = "http://links.example/add.php?action=add" : cIu_Verbz = ";" : cIu_Title = "title=" : cIu_Title_Maxz = "100"
        cIu_Description = "description=" : cIu_Description_Maxz = "8" : cIu_Keywords = "keywords=" : cIu_Keywords_Maxz = "5"
        cIu_Category = "category_id=5" : cIu_Op_1_Category = "nothing" : cIu_Op_2_Category = "Nothing" : cIu_Name = "name=Web"
        cIu_Email = "email=me@site.example" : cIu_address = "nothing" : cIu_Eintrurl = "url=" : cIu_City = "" : cIu_DownLoadUrl = "nothing"
        cIu_Hidden = "hidden=1" : cIu_Wait = "0"
        Dim shown As New List(Of String)
        Dim took As TimeSpan
        Using server As New StandInServer(dir)
            ' Each layout sends both records, so four requests reach the server.
            For Each nr In {2, 5}
                User_Export = nr
                Open(New frmuebergabe(), Sub(f)
                                             Dim u = CType(f, frmuebergabe)
                                             Dim t = DateTime.Now
                                             u.BtnGo.PerformClick()
                                             If nr = 2 Then took = DateTime.Now - t
                                             shown.AddRange(u.LbxResult.Items.Cast(Of String))
                                             u.Close()
                                         End Sub)
            Next
        End Using
        ' These are the requests the server logged, in order. Values are URL-encoded with + for
        ' spaces. The record's cat=7 replaces category=3 and category_id=5. An empty record email
        ' still sends email=, while cIu_Email keeps its fixed value. A keywords max of 5 cuts
        ' alpha, beta to alpha.
        Assert.Equal({"GET http://engine.example/add.php?title=Alpha&description=Alpha+description&category=3&url=http%3A%2F%2Fa.example%2F&email=a%40a.example&password=pw&agb=1",
                      "GET http://engine.example/add.php?title=Bravo&description=Bravo+text&cat=7&url=http%3A%2F%2Fb.example%2Fx.html&email=&password=pw&agb=1",
                      "GET http://links.example/add.php?action=add;title=Alpha+site+title;description=Alpha+de;keywords=alpha;category_id=5;name=Web;email=me@site.example;url=http%3A%2F%2Fa.example%2F;hidden=1",
                      "GET http://links.example/add.php?action=add;title=Bravo;description=Bravo+te;keywords=bravo;cat=7;name=Web;email=me@site.example;url=http%3A%2F%2Fb.example%2Fx.html;hidden=1"},
                     File.ReadAllLines(Path.Combine(dir, "requests.log")).Where(Function(l) l <> ""))
        Assert.Equal(4, shown.Count)
        ' Each request goes to an unknown host, which the server logs and answers with 200, so
        ' every result line ends in 200 OK.
        Assert.All(shown, Sub(s) Assert.EndsWith("200 OK", s))
        Assert.True(took.TotalSeconds >= 1)
    End Sub

    <Fact>
    Public Sub RequestBuilding_CatalogExportFieldsCutSkippedAndJoined()
        ' The record uses the catalog layout: index 6 holds the date and index 9 the category,
        ' here empty.
        Dim rec = {"1", "http://a.example/", "Title", "Short", "Long text", "k1, k2", "2004-01-01", "", "", "", "", ""}
        ' A max of 0 leaves the title whole, and a max of 3 cuts Short to Sho. d=Nothing and the
        ' empty v_cemail are left out. With no record category, c=9 is kept. The fields follow the
        ' & that v_curl ends with, with no second separator added.
        v_curl = "http://cat.example/add.cgi?x=1&" : v_cverb = "&" : v_ctitel = "t" : v_ctimax = "0" : v_cdeslit = "s=" : v_cdeslitmax = "3"
        v_cdes = "d=Nothing" : v_cdesmax = "9" : v_ckeyw = "k=" : v_ckeywmax = "100" : v_ccatkz = "c=9" : v_cxdate = "date="
        v_cname = "n=Me" : v_cemail = "" : v_ceinturl = "u=" : v_cwtime = "2"
        Dim adr = "", verb = "", wait = ""
        ' cUbgLayout fills adr, verb and wait through its ByRef arguments. wait takes v_cwtime,
        ' here 2, and layout 0 gives Nothing.
        Dim layout = cUbgLayout(1, adr, verb, wait)
        Assert.Equal("http://cat.example/add.cgi?x=1&t=Title&s=Sho&k=k1%2C+k2&c=9&date=2004-01-01&n=Me&u=http%3A%2F%2Fa.example%2F", cUbgRequest(layout, adr, verb, rec))
        Assert.Equal("2", wait)
        Assert.Null(cUbgLayout(0, adr, verb, wait))
        ' The crawl cuts its records to these lengths too.
        v_ctimax = "" : v_cdeslitmax = "" : v_cdesmax = "" : v_ckeywmax = ""
    End Sub

End Class
