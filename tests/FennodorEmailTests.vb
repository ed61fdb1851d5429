''' <summary>
''' Exercises the e-mail side of fennodor: the options dialog, the address list editor and export,
''' the search-result extract into a to-do list, the about box, and the address finder with its
''' filter, export and control helpers. Tests that touch files first call FennodorStart.Prepare with
''' an edition constant. The options pass through the shared fields cEmailTrenn and cEmailFilter.
''' These are set or cleared directly so a later form has to load what the dialog saved rather than
''' what memory still holds. Forms are driven by their buttons, and messages are collected by
''' Dialogs.
''' </summary>
Public Class FennodorEmailTests

    <Fact>
    Public Sub EmailOptions_AreSavedAndComeBack()
        FennodorStart.Prepare(fennodor.startup.cXpColorStyle_Bottom)
        ' The callback runs when the modal form shows. It fills the form and clicks OK, which lets
        ' ShowDialog return.
        Using New Dialogs(onDialog:=Sub(f)
                                       CType(f, fennodor.frmemail).CbTrenn.Text = "CRLF"
                                       ' The blank line is dropped and the spaces around the
                                       ' second entry are trimmed, giving two filter entries.
                                       CType(f, fennodor.frmemail).TxFilter.Text = "noreply" & vbCrLf & vbCrLf & " @spam.example "
                                       CType(f, fennodor.frmemail).BtnOk.PerformClick()
                                   End Sub)
            Dim frm As New fennodor.frmemail()
            frm.ShowDialog()
        End Using
        Assert.Equal(vbCrLf, fennodor.cEmailTrenn)
        Assert.Equal({"noreply", "@spam.example"}, fennodor.cEmailFilter)
        ' Clearing both fields makes the second form show what was saved, not what is still in
        ' memory.
        fennodor.cEmailTrenn = Nothing
        fennodor.cEmailFilter = Nothing
        Dim again As New fennodor.frmemail()
        again.Show()
        Pump()
        Assert.Equal("CRLF", again.CbTrenn.Text)
        Assert.Equal({"noreply", "@spam.example"}, again.TxFilter.Lines)
        again.Close()
    End Sub

    <Fact>
    Public Sub AddressList_IsEditedAndExported()
        FennodorStart.Prepare(fennodor.startup.cXpColorStyle_Right)
        File.WriteAllLines(fennodor.datei_email_dat, {"a@x.example", "b@y.example"})
        fennodor.cEmailTrenn = ","
        Dim frm As New fennodor.frmeditemail()
        frm.Show()
        Pump()
        Assert.Equal({"a@x.example", "b@y.example"}, frm.TxList.Lines)
        ' Saving drops the blank line and trims the leading space.
        frm.TxList.Text = "a@x.example" & vbCrLf & vbCrLf & " c@z.example"
        frm.BtnSave.PerformClick()
        Assert.Equal({"a@x.example", "c@z.example"}, File.ReadAllLines(fennodor.datei_email_dat))
        Using d As New Dialogs()
            frm.BtnExport.PerformClick()
            ' The export reports the address count and the target file.
            Assert.Equal({"2 -> " & fennodor.datei_email_xp}, d.Seen)
        End Using
        ' The addresses are joined with cEmailTrenn, here ",", with no separator at the end.
        Assert.Equal("a@x.example,c@z.example", File.ReadAllText(fennodor.datei_email_xp))
        frm.Close()
    End Sub

    <Fact>
    Public Sub GoogleExtract_AppendsTheResultUrlsToTheChosenList()
        Dim dir = FennodorStart.Prepare(fennodor.startup.cXpColorStyle_Left)
        Dim www = Path.Combine(dir, "srv", "www")
        Directory.CreateDirectory(Path.Combine(www, "a.example"))
        Directory.CreateDirectory(Path.Combine(www, "b.example"))
        File.WriteAllText(Path.Combine(www, "a.example", "index.html"), "<title>Fennodor</title> a web spider")
        File.WriteAllText(Path.Combine(www, "a.example", "other.html"), "a spider")
        File.WriteAllText(Path.Combine(www, "b.example", "p.html"), "spider and fennodor")
        fennodor.cNewItemTodo("mine", "cat=1")
        fennodor.cNewItemTodo("active", "cat=2")
        fennodor.cAktTodoFile = "active"
        File.WriteAllLines(fennodor.cTodoDatei("mine"), {"http://b.example/p.html"})
        Dim frm As New fennodor.frmextract()
        frm.Show()
        Pump()
        ' The combo box offers the user lists other than the active one, so only "mine" appears.
        Assert.Equal({"mine"}, frm.CbTodo.Items.Cast(Of String))
        frm.TxWords.Text = "spider fennodor"
        Using New StandInServer(Path.Combine(dir, "srv"))
            frm.BtnGo.PerformClick()
        End Using
        Assert.Equal({"http://b.example/p.html", "http://a.example/index.html"}, File.ReadAllLines(fennodor.cTodoDatei("mine")))
        Assert.Equal("1 -> mine", frm.LblStatus.Text)
        ' The active list is left untouched.
        Assert.Equal("", File.ReadAllText(fennodor.cTodoDatei("active")))
        ' The search flag is back to False once the search has ended.
        Assert.False(fennodor.cWin_Goog_Open)
        frm.Close()
    End Sub

    <Fact>
    Public Sub About_ShowsNameAndVersion()
        Dim frm As New fennodor.FrmAbout()
        frm.Show()
        Pump()
        Assert.Equal({"Fennodor", "Version 3.1.0.0"}, {frm.LblName.Text, frm.LblVersion.Text})
        frm.Close()
    End Sub

    <Fact>
    Public Sub Addresses_AreFoundOnceEachWithTheirDomain()
        Dim page = "<a href=""mailto:Info@Site.example"">Info@Site.example</a>, or a.b-c@mail.site.example. Not @x nor y@z"
        ' The repeated address is found once with its case kept, and results are joined with ";".
        ' "@x" and "y@z" are not taken as addresses.
        Assert.Equal("Info@Site.example;a.b-c@mail.site.example", New fennodor.EmailFinder().Addresses(page))
        Assert.Equal("", New fennodor.EmailFinder().Addresses("no address"))
        ' cMdom gives the part after "@", or "" when there is none.
        Assert.Equal("mail.site.example", fennodor.cMdom("a.b-c@mail.site.example"))
        Assert.Equal("", fennodor.cMdom("nobody"))
    End Sub

    <Fact>
    Public Sub Addresses_AreFilteredCheckedExportedAndControlled()
        FennodorStart.Prepare(fennodor.startup.cXpColorStyle_Bottom)
        fennodor.cEmailFilter = {"noreply", "@spam.example"}
        ' The filter entries match as parts of the address, regardless of case.
        Assert.True(fennodor.cEmailToFilter("NoReply@site.example"))
        Assert.True(fennodor.cEmailToFilter("x@spam.example"))
        Assert.False(fennodor.cEmailToFilter("info@site.example"))
        Assert.False(fennodor.cEmailCheck("info@site.example"))
        fennodor.cEmailToExport("info@site.example")
        fennodor.cEmailToControl("info@site.example")
        fennodor.cEmailToExport("b@site.example")
        ' Only cEmailToControl makes cEmailCheck true, matched regardless of case; exporting alone
        ' does not.
        Assert.True(fennodor.cEmailCheck("INFO@site.example"))
        Assert.False(fennodor.cEmailCheck("b@site.example"))
        Assert.Equal({"info@site.example", "b@site.example"}, File.ReadAllLines(fennodor.datei_email_dat))
        Dim lv As New ListView()
        lv.Items.Add("a@site.example")
        ' cEmailCheckTr looks the address up among the ListView's items.
        Assert.True(fennodor.cEmailCheckTr("a@site.example", lv))
        Assert.False(fennodor.cEmailCheckTr("b@site.example", lv))
    End Sub

End Class
