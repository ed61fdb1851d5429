''' <summary>
''' fennodor's main window and its menus, as cWinSettings creates it behind the licence check
''' (New frmmain, shown); the dialogs its menus and links open are looked at and closed.
''' </summary>
Public Class FennodorMainTests

    ''' <summary>
    ''' The trial flag sets both cWinPanelPosX and cSkinColorBack. The first test shows these bring
    ''' up Menu_Buy_1 and mHelpReg.
    ''' </summary>
    Private Shared Function Open(Optional ByVal edition As Integer = 301, Optional ByVal trial As Boolean = False) As fennodor.frmmain
        FennodorStart.Prepare(edition)
        fennodor.startup.cWinPanelPosX = trial
        fennodor.startup.cSkinColorBack = trial
        Return Shown()
    End Function

    ''' <summary>
    ''' Opens a new window without Prepare, so it shows what the earlier window left saved.
    ''' </summary>
    Private Shared Function Shown() As fennodor.frmmain
        Dim frm As New fennodor.frmmain
        frm.Show()
        Pump()
        Return frm
    End Function

    ''' <summary>Raises a control's event as the user's click does (its On... method).</summary>
    Private Shared Sub Raise(ByVal c As Control, ByVal method As String, ByVal e As EventArgs)
        ' The On... methods are protected, so reflection is the way to raise them from outside.
        c.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>
    ''' Puts a copy of the help book (harmless, it stays until ended) into the program folder as exe,
    ''' clicks item, and tells whether a program was started from that file (its command line names
    ''' it); that program is ended.
    ''' </summary>
    Private Shared Function Starts(ByVal item As MenuItem, ByVal exe As String) As Boolean
        Dim base = AppDomain.CurrentDomain.BaseDirectory
        ' GetFiles returns full paths, so Path.Combine keeps those as given. The three literal
        ' names are joined with base. Each copy is renamed to exe where it held "ebook.exe".
        For Each f In Directory.GetFiles(base, "System.*.dll").Concat({"AxSHDocVw.dll", "ebook.exe", "ebook.exe.config"})
            File.Copy(Path.Combine(base, f), Path.Combine(fennodor.startup.instpfad, Path.GetFileName(f).Replace("ebook.exe", exe)), True)
        Next
        item.PerformClick()
        ' This polls up to 50 times, pumping 100 ms between rounds. Each process's /proc cmdline
        ' is read, and a process that vanishes or cannot be read is skipped by the empty Catch.
        For i = 1 To 50
            For Each p In Diagnostics.Process.GetProcesses()
                Try
                    If File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains(Path.Combine(fennodor.startup.instpfad, exe)) Then
                        p.Kill()
                        p.WaitForExit(5000)
                        Return True
                    End If
                Catch ex As Exception
                End Try
            Next
            Pump(100)
        Next
        Return False
    End Function

    <Fact>
    Public Sub EachEdition_HasItsPanelsMenusTitleRowsAndTheme()
        ' Each tuple holds the edition, whether the e-mail panel and menu show, whether the Google
        ' menu shows, and the caption's resource key. Only the Right edition is opened in trial
        ' mode.
        For Each c In {(fennodor.startup.cXpColorStyle_Top, False, False, "1801"), (fennodor.startup.cXpColorStyle_Bottom, True, False, "11404"), (fennodor.startup.cXpColorStyle_Left, False, True, "11427"), (fennodor.startup.cXpColorStyle_Right, True, True, "11428")}
            Dim trial = c.Item1 = fennodor.startup.cXpColorStyle_Right
            Dim frm = Open(c.Item1, trial)
            Assert.Equal({c.Item2, c.Item2, c.Item3, trial, trial}, {frm.XpBox_eMail.Visible, frm.mEmail.Visible, frm.mGoogle.Visible, frm.Menu_Buy_1.Visible, frm.mHelpReg.Visible})
            Assert.Equal({Res(c.Item4), "todo", Res("601"), Res("607")}, {frm.Text, frm.CB_MyTodo.Text, frm.lvw.Items(0).Text, frm.lvw.Items(6).Text})
            Assert.Equal(Drawing.SystemColors.Highlight, frm.BackColor)
            frm.Close()
        Next
    End Sub

    <Fact>
    Public Sub Resize_LaysOutThePanels()
        Dim frm = Open(fennodor.startup.cXpColorStyle_Bottom)
        Dim log = frm.XpBox_Log.Height
        Dim email = frm.XpBox_eMail.Height
        ' The window grows 200 pixels taller and 1100 wide. Both panels gain 200, and pbar sits
        ' 360 from the right edge: 1100 - 360 = 740.
        frm.ClientSize = New Drawing.Size(1100, frm.ClientSize.Height + 200)
        Pump()
        Assert.Equal({log + 200, email + 200, 1100 - 360}, {frm.XpBox_Log.Height, frm.XpBox_eMail.Height, frm.pbar.Left})
        frm.Close()
    End Sub

    <Fact>
    Public Sub OptionsFromMenuKeyAndLink_SettingsComeBack()
        Dim frm = Open()
        fennodor.startup.User_Export = 0
        Dim query = True
        ' BeginInvoke lets the dialog finish showing before it is filled. query is read at that
        ' moment, so each of the three openings takes the value set just before it.
        Using New Dialogs(onDialog:=Sub(f) f.BeginInvoke(Sub()
                                                            Dim o = CType(f, fennodor.frmoption)
                                                            o.cBoxquery.Checked = query
                                                            o.GBTxconec.Text = "30" : o.GBTxwarte.Text = "0" : o.GBTxmsize.Text = "200"
                                                            o.Btnok.PerformClick()
                                                        End Sub))
            ClickLink(frm.XpLink_Options)
            Assert.True(frm.Mnu_Option_1.Checked)
            query = False
            ' Ctrl+O is sent through the protected ProcessCmdKey, as a key press would send it.
            GetType(Form).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {New Message(), Keys.Control Or Keys.O})
            Assert.False(frm.Mnu_Option_1.Checked)
            query = True
            frm.mFopt.PerformClick()
        End Using
        frm.Close()
        ' The next start reads the saved setting back.
        fennodor.startup.v_cBoxquery = "Nein"
        Dim again = Shown()
        Assert.True(again.Mnu_Option_1.Checked)
        again.Close()
    End Sub

    <Fact>
    Public Sub MenusAndLinks_OpenTheirForms_RegistrationShowsVersionAndKey_BuyNowOpensTheShop()
        Dim frm = Open(fennodor.startup.cXpColorStyle_Right, trial:=True)
        Dim opened As New List(Of String)
        Dim reg As String() = Nothing
        Dim out As New StringWriter()
        Dim stdout = Console.Out
        Using d As New Dialogs(onDialog:=Sub(f) f.BeginInvoke(Sub()
                                                                  opened.Add(f.GetType().Name)
                                                                  If TypeOf f Is fennodor.frmuserreg Then reg = {CType(f, fennodor.frmuserreg).LblVersion.Text, CType(f, fennodor.frmuserreg).LblKey.Text}
                                                                  ' FrmHoly is left by clicking Lbl_6, which prints
                                                                  ' the shop address to the console; every other form
                                                                  ' is closed.
                                                                  If TypeOf f Is fennodor.FrmHoly Then Raise(CType(f, fennodor.FrmHoly).Lbl_6, "OnClick", EventArgs.Empty) Else f.Close()
                                                              End Sub))
            ' The console is redirected to catch what the shop link writes.
            Console.SetOut(out)
            ' Seven of these items open a form. The first mGoogle_Extract click only shows a
            ' message, because no list of the user's own exists yet.
            For Each item In {frm.mHelpReg, frm.Menu_Buy_2, frm.mCrec, frm.mCtocat, frm.mEmail_Options, frm.mEmail_Edit, frm.mHelpabout, frm.mGoogle_Extract}
                item.PerformClick()
            Next
            Console.SetOut(stdout)
            ' This opens the second frmuebergabe; mCtocat opened the first.
            ClickLink(frm.XpLink_Uebergabe)
            ' Google Url Extract needs an own to-do list besides the active one.
            fennodor.cNewItemTodo("mine", "cat=1")
            fennodor.cFillCbTodo(frm.CB_MyTodo, fennodor.startup.cTodoFileIni, 1)
            frm.mGoogle_Extract.PerformClick()
            Assert.Equal({Res("11827") & vbCrLf & Res("11828")}, d.Seen)
        End Using
        Assert.Equal({"frmuserreg", "FrmHoly", "frmeditsidecat", "frmuebergabe", "frmemail", "frmeditemail", "FrmAbout", "frmuebergabe", "frmextract"}, opened)
        Assert.Equal({"Version 3.1.0.0", "---"}, reg)
        Assert.Equal("InternetExplorer: http://www.promo-shop.example/newyear/eng/", out.ToString().Trim())
        frm.Close()
    End Sub

    <Fact>
    Public Sub LanguageSwitchesTheTexts_StyleIsKeptForTheNextStart()
        Dim frm = Open()
        ' Each language click retitles the File menu, the first list row and the caption from that
        ' language's resources, and checks its menu item.
        For Each c In {(frm.mGerman, fennodor.startup.CDe), (frm.mEnglisch, fennodor.startup.CUs)}
            c.Item1.PerformClick()
            Assert.Equal({fennodor.ResString("100", c.Item2), fennodor.ResString("601", c.Item2), fennodor.ResString("1801", c.Item2)}, {frm.mFile.Text, frm.lvw.Items(0).Text, frm.Text})
            Assert.True(c.Item1.Checked)
        Next
        Assert.NotEqual(fennodor.ResString("100", fennodor.startup.CDe), fennodor.ResString("100", fennodor.startup.CUs))
        frm.Mnu_Style_Olive.PerformClick()
        Assert.Equal(Drawing.Color.DarkOliveGreen, frm.BackColor)
        frm.Close()
        ' The style is reset in memory, yet the next window comes back olive, so the chosen style
        ' is saved.
        fennodor.startup.vStyleColor = "LunaBlue"
        Dim again = Shown()
        Assert.Equal({Drawing.Color.DarkOliveGreen, Drawing.Color.DarkOliveGreen}, {again.BackColor, again.XpLink_Go.LinkColor})
        Assert.True(again.Mnu_Style_Olive.Checked)
        again.Close()
    End Sub

    <Fact>
    Public Sub HelpBookAndUpdateManager_AreStartedFromTheProgramFolder()
        Dim frm = Open()
        Assert.True(Starts(frm.mHelpcon, "ebook.exe"))
        Assert.True(Starts(frm.mHelpstart, "ebook.exe"))
        Assert.True(frm.mFupdate.Visible AndAlso Not frm.IsDisposed)
        ' The update item starts jmanager.exe and closes the main window, as the IsDisposed check
        ' after it shows.
        Assert.True(Starts(frm.mFupdate, "jmanager.exe"))
        Assert.True(frm.IsDisposed)
    End Sub

End Class
