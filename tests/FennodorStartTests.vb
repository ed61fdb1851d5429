Imports Microsoft.Win32

''' <summary>
''' Drives the licence and trial path, with the trial state kept in the current user's registry keys
''' xpwinstart and xpwinend and the vendor's server played by StandInServer.
''' </summary>
Public Class FennodorStartTests

    ''' <summary>A server folder for this test, and no trial stored yet.</summary>
    Private Shared Function FreshStart() As String
        Dim dir = NewInstall()
        ' Cleared so that the check that no main window was made does not see one left by an
        ' earlier test.
        fennodor.startup._frmmain = Nothing
        NoTrial()
        Directory.CreateDirectory(Path.Combine(dir, "server"))
        Return Path.Combine(dir, "server")
    End Function

    Private Shared Sub NoTrial()
        ' Passing False makes a missing key no error, so this works on a clean registry.
        Registry.CurrentUser.DeleteSubKeyTree("xpwinstart", False)
        Registry.CurrentUser.DeleteSubKeyTree("xpwinend", False)
    End Sub

    Private Shared Sub Fill(ByVal boxes As TextBox(), ByVal text As String)
        For Each b In boxes
            b.Text = text
        Next
    End Sub

    <Fact>
    Public Sub FreshStart_TrialFormChecksItsFields_TheServerRefuses_NoMainWindow()
        Dim orderOffered = False
        Using server As New StandInServer(FreshStart())
            ' BeginInvoke defers the handler until the modal form's own loop runs, so clicks and
            ' field edits happen on a shown form.
            Using d As New Dialogs(onDialog:=Sub(f) f.BeginInvoke(Sub()
                                                 If TypeOf f Is fennodor.FrmOrder Then
                                                     orderOffered = True
                                                 Else
                                                     Dim t = CType(f, fennodor.frmTrialreg)
                                                     t.TxVorName.Text = "Erika Muster"
                                                     ' The first Send has only the name filled and is
                                                     ' refused; the second has every field filled and
                                                     ' goes to the server, which refuses, and the form
                                                     ' stays open.
                                                     t.BtnSend.PerformClick()
                                                     Fill({t.TxStrasse, t.TxPlz, t.TxOrt, t.TxLand, t.TxRuf, t.TxeMail}, "x")
                                                     t.BtnSend.PerformClick()
                                                     Assert.True(t.Visible)
                                                 End If
                                                 f.Close()
                                             End Sub))
                fennodor.startup.main()
                ' main ends with Application.Exit, which leaves a quit message behind; Pump takes it,
                ' so that the next modal dialog of a later test runs.
                Pump()
                ' The messages come in order: key 1116 first, then 1122 and 1123 joined into one
                ' text.
                Assert.Equal({Res("1116"), Res("1122") & Res("1123")}, d.Seen)
            End Using
        End Using
        Assert.True(orderOffered)
        ' cSkinColorBack stays False and no trial keys are written after the refusal.
        Assert.False(fennodor.startup.cSkinColorBack)
        Assert.Null(fennodor.startup._frmmain)
        Assert.Null(Registry.CurrentUser.OpenSubKey("xpwinstart"))
    End Sub

    <Fact>
    Public Sub OrderForm_ChecksItsFields_TheServerAnswersUnpaid()
        Dim folder = FreshStart()
        ' FreshStart does not run Prepare, so the connection checker is made here.
        fennodor.startup.CheckConn = New fennodor.CheckInternetConnection()
        Dim stillOpen = False
        Using server As New StandInServer(folder)
            Using d As New Dialogs(onDialog:=Sub(f) f.BeginInvoke(Sub()
                                                 Dim o = CType(f, fennodor.FrmOrder)
                                                 o.BtnSend.PerformClick()
                                                 Fill({o.TxtName, o.TxtStrasse, o.TxtOrt, o.TxtLand, o.TxtEmail, o.TxtTelefon}, "x")
                                                 o.BtnSend.PerformClick()
                                                 stillOpen = o.Visible
                                                 o.Close()
                                             End Sub))
                fennodor.FixxOrder()
                ' The first message answers the empty name; the second is shown after the server's
                ' answer.
                Assert.Equal({"please: First name / Surname", "Windows error - attempts it it later again"}, d.Seen)
            End Using
        End Using
        Assert.True(stillOpen)
        ' The request is form-encoded, so "+" is turned back into a space before unescaping.
        Dim order = Uri.UnescapeDataString(File.ReadAllText(Path.Combine(folder, "requests.log")).Replace("+", " "))
        Assert.Contains("vupdates.vendor.example", order)
        Assert.Contains("Bestellte Version: Fennodor Professional 3.1 - Specially price", order)
    End Sub

    <Fact>
    Public Sub TrialCheck_OnlyAStoredTrialThatHasNotEnded_OpensTheWindow_ElseTheOrderFormIsOffered()
        FreshStart()
        Dim today = fennodor.ptDateNow()
        ' Each case holds start and end dates and whether the window opens: today to today + 30
        ' opens it; a trial that has ended, one starting in two days, or an empty end date each
        ' lead to the order form.
        For Each c In {({today, fennodor.ptFutureDate(today, 30)}, True), ({fennodor.ptFutureDate(today, -31), fennodor.ptFutureDate(today, -1)}, False),
                       ({fennodor.ptFutureDate(today, 2), fennodor.ptFutureDate(today, 32)}, False), ({today, ""}, False)}
            Registry.CurrentUser.CreateSubKey("xpwinstart").SetValue("xpwinone", c.Item1(0))
            Registry.CurrentUser.CreateSubKey("xpwinend").SetValue("xpwintwo", c.Item1(1))
            Dim offered = False
            Using d As New Dialogs(onDialog:=Sub(f)
                                                 offered = TypeOf f Is fennodor.FrmOrder
                                                 f.Close()
                                             End Sub)
                fennodor.cWinToBorder()
            End Using
            ' cSkinColorBack is True exactly in the case where the window opens.
            Assert.Equal(c.Item2, fennodor.startup.cSkinColorBack)
            Assert.Equal(Not c.Item2, offered)
        Next
        Assert.Equal("30", fennodor.startup.cWinTopPos)
        ' Removes the keys so later tests start without a trial.
        NoTrial()
    End Sub

    <Fact>
    Public Sub MainWindow_OpensBehindTheLicenceCheck()
        FennodorStart.Prepare()
        Dim shown = False
        ' Idle comes only once the window is shown and its loop waits (Load pumps messages itself).
        Dim onIdle As EventHandler = Sub()
                                         Dim frm = fennodor.startup._frmmain
                                         ' Idle can come while no window exists yet, so the check
                                         ' waits for a visible main window.
                                         If frm IsNot Nothing AndAlso frm.Visible Then
                                             shown = frm.XpPanel_Left.Visible AndAlso frm.XpPanel_Right.Visible
                                             frm.Close()
                                         End If
                                     End Sub
        AddHandler Application.Idle, onIdle
        ' Returns only after the window is closed; the handler is then removed so it cannot close
        ' windows in later tests.
        fennodor.cWinSettings()
        RemoveHandler Application.Idle, onIdle
        Assert.True(shown)
    End Sub

End Class
