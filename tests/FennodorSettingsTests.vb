''' <summary>
''' fennodor's settings: the options dialog as the program opens it (New frmoption, shown), the
''' options file and the layout files behind it, the data folder and the style.
''' </summary>
Public Class FennodorSettingsTests

    ''' <summary>Behind the licence check, with the options read as the main window's Load reads them.</summary>
    Private Function Start() As String
        Dim dir = FennodorStart.Prepare()
        fennodor.option_ini()
        Return dir
    End Function

    Private Function Open() As fennodor.frmoption
        Dim frm As New fennodor.frmoption
        frm.Show()
        Pump()
        Return frm
    End Function

    ''' <summary>The controls of type T under c, the data folder box left out (saving puts the options file's path there).</summary>
    Private Function All(Of T As Control)(ByVal c As Control) As List(Of T)
        Dim found As New List(Of T)
        For Each child As Control In c.Controls
            ' Matching controls are added and also searched, so text boxes inside tab pages and
            ' group boxes are found depth first; both opens of the dialog list them in the same
            ' order, which the index-based comparison after Cancel relies on.
            If TypeOf child Is T AndAlso child.Name <> "GBTpfad" Then found.Add(CType(child, T))
            found.AddRange(All(Of T)(child))
        Next
        Return found
    End Function

    ''' <summary>
    ''' The saved values are scaled: 30 becomes action_timout 30000 (30 × 1000) and 200 becomes
    ''' maxFileKb 204800 (200 × 1024), as the first test asserts after Ok.
    ''' </summary>
    Private Sub SetLimits(ByVal frm As fennodor.frmoption, ByVal timeout As String, ByVal size As String)
        frm.GBTxconec.Text = timeout
        frm.GBTxwarte.Text = "0"
        frm.GBTxmsize.Text = size
    End Sub

    Private Function Msg(ByVal key As String) As String
        Return fennodor.ResString(key, fennodor.startup.Select_Language)
    End Function

    Private Function Setting(ByVal name As String) As Object
        ' Reads a shared field of startup by name through reflection, so the first test can pair a
        ' control with the setting it feeds; an unknown name gives Nothing from GetField and the
        ' call throws instead of failing an assertion.
        Return GetType(fennodor.startup).GetField(name).GetValue(Nothing)
    End Function

    <Fact>
    Public Sub EditsReachTheirSettings_OkSavesThem_CancelReadsTheSavedOnesBack()
        Start()
        ' 0 is outside the values 1 to 6 that the layout choices produce in the third test, so no
        ' layout is chosen for this Ok.
        fennodor.startup.User_Export = 0
        Dim frm = Open()
        ' Each box gets its own text ("v0", "v1", …), so a value copied into the wrong setting
        ' shows up.
        Dim boxes = All(Of TextBoxBase)(frm)
        For i = 0 To boxes.Count - 1
            boxes(i).Text = "v" & i
        Next
        ' Overwrites the numbered texts in the limit boxes with valid numbers, since Ok refuses an
        ' empty or zero timeout or size.
        SetLimits(frm, "30", "200")
        frm.TxKfilter.Lines = {"+spider", "-casino"}
        frm.TxFilter.Lines = {"-http://spam.example"}
        For Each c In All(Of CheckBox)(frm)
            c.Checked = True
        Next
        ' Edits reach the startup fields at once, before Ok; each pair names the control and the
        ' field its text lands in, for example GBTxname feeds v_cname.
        For Each r In {(frm.GBTjahr, "v_GBTjahr"), (frm.GTxdes, "v_GTxdes"), (frm.GBTxagent, "v_GBTxagent"), (frm.GBTxvz, "v_GBTxvz"),
                       (frm.IndEx, "v_IndEx"), (frm.GBTxname, "v_cname"), (frm.TxEngWtime, "v_cEngWaitTime"), (frm.TxGoss_CName, "v_cGoosCName"),
                       (frm.Tx_Ps_Name, "cPs_Name"), (frm.Tx_Iu_City, "cIu_City"), (frm.Tx_Ey_Land, "cEy_Land")}
            Assert.Equal(r.Item1.Text, Setting(r.Item2))
        Next
        ' A ticked box is stored as "Ja" and an unticked one as "Nein".
        Assert.Equal({"Ja", "Ja"}, {fennodor.startup.v_CBoxrobot, fennodor.startup.v_GBcBupdate})
        ' v_fidomain keeps the lines as typed, with their sign; only Ok splits them into the
        ' arrays without it.
        Assert.Equal({"-http://spam.example"}, fennodor.startup.v_fidomain)
        Dim saved = boxes.Select(Function(b) b.Text).ToList()

        ' Ok passes its checks here, writes the files and disposes the dialog.
        frm.Btnok.PerformClick()
        Assert.True(frm.IsDisposed)
        Assert.Equal({30000, 204800}, {fennodor.startup.action_timout, fennodor.startup.maxFileKb})
        Assert.Equal({"spider", "casino", "http://spam.example"}, {fennodor.startup.KeywArray_ein(0), fennodor.startup.KeywArray_aus(0), fennodor.startup.DomArray_aus(0)})

        ' Emptied in a new dialog, then cancelled: the settings come back from the files.
        frm = Open()
        For Each b In All(Of TextBoxBase)(frm)
            b.Text = ""
        Next
        For Each c In All(Of CheckBox)(frm)
            c.Checked = False
        Next
        Assert.Equal({"", "Nein"}, {fennodor.startup.cIu_City, fennodor.startup.v_CBoxrobot})
        ' Cancel reads the settings back from the files Ok wrote, so the emptied and unticked
        ' values are dropped.
        frm.Btncanel.PerformClick()
        frm = Open()
        Assert.Equal(saved, All(Of TextBoxBase)(frm).Select(Function(b) b.Text))
        Assert.True(All(Of CheckBox)(frm).All(Function(c) c.Checked))
        frm.Close()
    End Sub

    <Fact>
    Public Sub Ok_RefusesAnEmptyOrZeroTimeoutOrSize_AndSavesNothing()
        Start()
        Using d As New Dialogs()
            Dim frm = Open()
            ' Each case is timeout, size, expected message key and the tab the dialog turns to: an
            ' empty or zero timeout sends the user to tab 2, an empty or zero size to tab 3, and
            ' zero gives the same message, 21028, for both.
            For Each c In {("", "200", "21034", 2), ("0", "200", "21028", 2), ("30", "", "21035", 3), ("30", "0", "21028", 3)}
                SetLimits(frm, c.Item1, c.Item2)
                frm.Btnok.PerformClick()
                Assert.Equal({Msg(c.Item3), c.Item4.ToString()}, {d.Seen.Last(), frm.Tabopt.SelectedIndex.ToString()})
            Next
            ' Exactly one message per refused click.
            Assert.Equal(4, d.Seen.Count)
            Assert.True(frm.Visible)
            ' A refused Ok writes no options file.
            Assert.False(File.Exists(fennodor.startup.datei_option))
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub OkChecksTheChosenLayout_AndThePresetsFillTheirTabs()
        Start()
        Using d As New Dialogs()
            Dim frm = Open()
            SetLimits(frm, "30", "200")
            Dim radios = {frm.RB_Export, frm.RB_MyEngines, frm.RB_Gossamer, frm.RB_PowerSeek, frm.RB_IndexU, frm.RB_EasyLink}
            Dim urls = {frm.GBTxurl, frm.TxEngUrl, frm.TxGoss_Ubg_Url, frm.Tx_Ps_GoUrl, frm.Tx_Iu_GoUrl, frm.Tx_Ey_GoUrl}
            ' For i = 0 the export layout is chosen: Ok sets User_Export to 1, is still refused
            ' with message 20007, and turns to tab 6; the layout at index 5 gives 6 and tab 11.
            For i = 0 To 5
                radios(i).Checked = True
                urls(i).Text = "http://www.example.com/add.php"
                frm.Btnok.PerformClick()
                Assert.Equal({i + 1, i + 6}, {fennodor.startup.User_Export, frm.Tabopt.SelectedIndex})
            Next
            Assert.Equal(Enumerable.Repeat(Msg("20007"), 6), d.Seen)

            ' The preset menus fill the layout's boxes; IndexU Free also writes some startup
            ' fields directly, and EasyLink 2 puts a text in the user's language into the country
            ' box.
            frm.ConMenu_MyEngines_1.PerformClick()
            Assert.Equal({"http://www.example.com/add.php?", "title=", "5"}, {frm.TxEngUrl.Text, frm.TxEngTi.Text, frm.TxEngWtime.Text})
            frm.ConMenu_IndexU_Free.PerformClick()
            Assert.Equal({"keywords=", "keywords=", "nothing", "download_url="}, {frm.Tx_Iu_Keywords.Text, fennodor.startup.cIu_Keywords, frm.Tx_Iu_City.Text, fennodor.startup.cIu_DownLoadUrl})
            frm.ConMenu_Indexu_3.PerformClick()
            Assert.Equal({"address=", "city=", "download_url="}, {frm.Tx_Iu_address.Text, frm.Tx_Iu_City.Text, frm.Tx_Iu_DownLoadUrl.Text})
            frm.ConMenu_EasyLink_2.PerformClick()
            Assert.Equal({"http://www.example.com/easylink/addlink.php?", Msg("22004")}, {frm.Tx_Ey_GoUrl.Text, frm.Tx_Ey_Land.Text})

            ' EasyLink 1.3.5 with the user's own values passes and is saved, "=" added where missing.
            frm.ConMenu_EasyLink_1.PerformClick()
            frm.Tx_Ey_Category.Text = "category=3"
            frm.Tx_Ey_Import_Key.Text = "import_key=K1"
            frm.Tx_Ey_Land.Text = "country=DE"
            frm.Tx_Ey_PassWord.Text = "password=pw"
            frm.Tx_Ey_Email.Text = "email"
            ' This time Ok passes without a new message: "email" is saved as "email=",
            ' "country=DE" stays as typed and the wait comes out as "5".
            frm.Btnok.PerformClick()
            Assert.True(frm.IsDisposed)
            Assert.Equal(6, d.Seen.Count)
            Assert.Equal({"email=", "country=DE", "5"}, {fennodor.startup.cEy_Email, fennodor.startup.cEy_Land, fennodor.startup.cEy_Wait})
        End Using
    End Sub

    <Fact>
    Public Sub ChosenDataFolderAndStyle_AreKeptForTheNextStart()
        Dim dir = Start()
        Dim other = Path.Combine(dir, "other")
        Directory.CreateDirectory(other)
        Dim own = fennodor.startup.datei_option
        ' datei_option is pointed at the other folder only while a file with iuagent "theirs" is
        ' written there, then set back, and "mine" is put in memory, so the test can tell which
        ' source the dialog shows.
        fennodor.startup.datei_option = Path.Combine(other, "options.dat")
        Dim store As New fennodor.optiondataction()
        store.AddOptiondat(New fennodor.optiondat With {.iuagent = "theirs"})
        store.SaveOptionDat()
        fennodor.startup.datei_option = own
        fennodor.startup.v_GBTxagent = "mine"
        fennodor.startup.datpfad = other

        ' The folder dialog opens at datpfad and is confirmed: the options found there are loaded, not overwritten.
        Using d As New Dialogs(onDialog:=Sub(f) f.DialogResult = DialogResult.OK)
            Dim frm = Open()
            ' The folder button opens its dialog at datpfad; confirming loads the options file
            ' found there instead of writing the current ones over it.
            frm.Btnpfad.PerformClick()
            Assert.Equal("theirs", frm.GBTxagent.Text)
            frm.Close()
        End Using
        Assert.Equal("theirs", store.ReadOptionDat().iuagent)

        fennodor.SaveStyleIni(fennodor.startup.style_3)
        ' A different style in memory, so ReadStyleIni has to bring style_3 back from the file.
        fennodor.startup.Aktuel_Style = fennodor.startup.style_1
        Assert.True(fennodor.file_check())
        fennodor.ReadStyleIni()
        ' Replace turns any backslashes in the stored path into the platform separator before
        ' comparing.
        Assert.Equal({other, Path.Combine(other, "options.dat")}, {fennodor.startup.datpfad, fennodor.startup.datei_option.Replace("\", Path.DirectorySeparatorChar)})
        Assert.Equal({fennodor.startup.style_3, "LunaSilver"}, {fennodor.startup.Aktuel_Style, fennodor.startup.vStyleColor})
    End Sub

End Class
