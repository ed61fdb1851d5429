Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports Microsoft.Win32
Imports System.Threading
Imports System.Security.Principal
Imports System.DirectoryServices
Imports System.Net
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.Page
Imports System.IO
Imports System.Text

Partial Public Class frmmain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns nothing useful to callers. cs is the page text and cdo is the page it came from,
    ''' which is stored beside each address. The addresses go through four checks in this order:
    ''' empty, filtered domain, already known, and, when cWinPanelPosX is True, already in the list.
    ''' Only an address that passes all of them becomes a row in lvw_email.
    ''' </summary>
    Private Function cEmailSearch(ByVal cs As String, ByVal cdo As String, ByVal cDoName As String)
        ' The crawl calls this from its own thread; the e-mail list is filled on the window's thread.
        If InvokeRequired Then Return Invoke(New Func(Of String, String, String, Object)(AddressOf cEmailSearch), cs, cdo, cDoName)
        ' Any runtime error jumps to Fehler, which simply leaves. Addresses handled before the
        ' error stay in the list, and the rest of the split are dropped.
        On Error GoTo Fehler
        ' The code treats the result of Addresses as one semicolon-separated string. It is
        ' lowercased, so the duplicate checks further down compare addresses in lowercase.
        Dim cL As New EmailFinder
        Dim sx As String
        Dim m1() As String
        Dim i As Integer
        Dim t, zi As String
        Dim idx As Integer
        ' Set by the first address that matches the page's domain. After that, cMdom is not called
        ' again for this page, so v_caemail keeps the first match.
        Dim sft As Boolean = False

        Call Status_Fuss_Zeile(28, 0)

        'in kleinbuschstaben umwandeln
        sx = VB.LCase(cL.Addresses(cs))

        ' Blank or whitespace-only output means no addresses were found, and the function returns
        ' without touching the list or the counters.
        If Trim(sx) = "" Then
            'nichts zu suchen
            Exit Function
        End If

        Call Status_Fuss_Zeile(29, 0)
        m1 = Split(sx, ";")
        For i = 0 To m1.Length - 1
            t = m1(i)
            If Trim(t) = "" Then
                GoTo next_me
            End If
            If sft = False Then
                zi = frmoptiondat.cMdom(t)
                If zi <> "" Then
                    idx = InStr(cdo, zi, CompareMethod.Text)
                    If idx > 0 Then
                        v_caemail = t
                        sft = True
                    End If
                End If
            End If

            ' The session log gets every non-blank address before filtering, so it also records
            ' the ones rejected below.
            Call Status_Fuss_Zeile(30, 0)

            'schreibe Emailadresse in sessionlog
            Call Status_Log_Session(27, 0, t)

            'handelt es sich um ein zu filterndes dom
            If frmoptiondat.cEmailToFilter(t) = True Then
                'emailadresse wird nicht gespeichert
                Call Status_Fuss_Zeile(31, 0)
                Call Status_Log_Session(28, 0, t)
                GoTo next_me
            End If

            Call Status_Fuss_Zeile(32, 0)

            ' A True result means the address was seen before, and it is only logged. Because this
            ' check comes first, the list-based check below runs only for addresses that
            ' cEmailCheck lets through.
            If frmoptiondat.cEmailCheck(t) = True Then
                'emailadresse ist bereits bekannt
                Call Status_Fuss_Zeile(33, 0)
                'schreibe Emailadresse nach email.log
                Call Status_Log_Session(29, 0, t)
                GoTo next_me
            End If


            ' The two branches add the row in the same way. Only the Else branch also passes the
            ' address to cEmailToExport and cEmailToControl, while the True branch checks
            ' lvw_email itself through cEmailCheckTr instead.
            If cWinPanelPosX = True Then
                '############################################################
                'welch wunder wieder ein wenig filtern ob die adresse schon da ist
                'da keine verzweigung in der batchdatei vorgesehen ist.
                If frmoptiondat.cEmailCheckTr(t, lvw_email) = True Then
                    'emailadresse ist bereits bekannt
                    'schreibe Emailadresse nach email.log
                    Call Status_Log_Session(29, 0, t)
                    GoTo next_me
                End If


                Call Status_Fuss_Zeile(34, 0)

                'email in log schreiben
                Call Status_Log_Session(30, 0, t)
                '-----------------------------------------------------
                '       lvw_email füllen
                '-----------------------------------------------------

                lvw_email.BeginUpdate()
                ' Column 0 holds the address and the first sub-item holds the page URL cdo.
                ' mainSprache labels these two columns.
                Dim lvwItemx As New ListViewItem(t)
                lvwItemx.SubItems.Add(cdo)
                idx = lvw_email.Items.Add(lvwItemx).Index
                lvw_email.EndUpdate()
                '-----------------------------------------------------

                cEcont = cEcont + 1
                lbl_foundcount.Text = CStr(cEcont)

                Call Status_Fuss_Zeile(35, 0)
                Call Status_Fuss_Zeile(36, 0)
            Else
                ' Same list update as above; the addresses are exported and written to the control
                ' file only in this mode.
                Call Status_Fuss_Zeile(34, 0)

                'email in log schreiben
                Call Status_Log_Session(30, 0, t)
                '-----------------------------------------------------
                '       lvw_email füllen
                '-----------------------------------------------------

                lvw_email.BeginUpdate()
                Dim lvwItemx As New ListViewItem(t)
                lvwItemx.SubItems.Add(cdo)
                idx = lvw_email.Items.Add(lvwItemx).Index
                lvw_email.EndUpdate()
                '-----------------------------------------------------

                cEcont = cEcont + 1
                lbl_foundcount.Text = CStr(cEcont)

                Call Status_Fuss_Zeile(35, 0)

                'email exportieren
                Call frmoptiondat.cEmailToExport(t)
                ' The address is exported before it is written to the control file, and both
                ' happen after it is shown in the list.
                Call Status_Fuss_Zeile(36, 0)
                'email in kontrolldatei schreiben
                Call frmoptiondat.cEmailToControl(t)

            End If

            '############################################################

next_me:

        Next

        Exit Function
' Reached only through On Error. The function ends with no value and no message.
Fehler:

    End Function

    Public Function cFollowLinks(ByVal cU As String)
        On Error GoTo Fehler1
        Dim pos, a_pos As Long
        Dim k, r As Integer
        Dim c_hr_name As String = ""
        Dim link_hyper As String
        Dim elink As String = ""

        ' Status codes passed to Status_Fuss_Zeile mark progress steps and are read by that
        ' routine; the numbers here are only its keys.
        Call Status_Fuss_Zeile(5, 0)


        If cU <> "" Then

            a_pos = 1

            Do
                Call Status_Fuss_Zeile(21, 0)
                ' The search runs on a lowercased copy from a_pos on, so "<A " and "<a " both
                ' match. The loop ends only when no further "<a " is found.
                a_pos = InStr(a_pos, LCase(cU), "<a ", CompareMethod.Text)

                ' Zero means no more anchors, which is the only normal way out of the loop.
                If a_pos > 0 Then
                    Call Status_Fuss_Zeile(16, 0)
                    ' This second search runs on the original cU, so its positions line up with
                    ' the lowercased copy used above. When no ">" follows, pos is 0, the length
                    ' test fails, and the scan steps one character on.
                    pos = InStr(a_pos, cU, ">", CompareMethod.Text)

                    ' A gap of at least two characters between "<" and ">" is required, so a
                    ' truncated tag at the end of the text cannot loop forever.
                    If pos - a_pos > 1 Then
                        'einsprung vom endlosschleifen
                        'wenn HRef am ende ist
                        pos = pos + 1
                        ' pos was moved past ">", so the cut keeps the whole tag. For example, cU
                        ' = x<a href="p.htm"> gives a_pos 2 and pos 18, so link_hyper is <a
                        ' href="p.htm"> (16 characters).
                        link_hyper = Mid(cU, a_pos, pos - a_pos)

                        ' A second "<" inside the cut means the ">" belonged to a later tag. Such
                        ' an anchor is skipped and a_pos only moves by one.
                        If InStr(Mid(link_hyper, 2), "<", CompareMethod.Text) = 0 Then

                            ' Drops the three characters "<a ", so <a href="p.htm"> becomes
                            ' href="p.htm">. Anchors without "href=", such as named targets, are
                            ' ignored.
                            link_hyper = Mid(link_hyper, 4)
                            k = InStr(LCase(link_hyper), "href=", CompareMethod.Text)
                            If k > 0 Then


                                Call Status_Fuss_Zeile(17, 0)

                                ' cExtractLink pulls the link out of the remaining tag text, and
                                ' Urls_Bilden turns it into the URL form used by the filters. An
                                ' empty result from either step ends up as "" and queues nothing.
                                c_hr_name = frmoptiondat.cExtractLink(link_hyper)

                                Call Status_Fuss_Zeile(18, 0)

                                elink = frmoptiondat.Urls_Bilden(c_hr_name)


                                '---------------------------------------------------
                                '  setzt elink = "" wenn frontpg
                                '  und greift Urls nicht an
                                '---------------------------------------------------
                                If v_CBoxfpage = "Ja" Then
                                    ' Each option filter marks a rejected URL by setting elink to
                                    ' "". Later checks test for that empty value, so the order of
                                    ' the filters does not change which URLs survive.
                                    If elink <> "" Then
                                        If frmoptiondat.CheckFrontpage(elink) Then
                                            elink = ""
                                        End If
                                    End If
                                End If


                                '---------------------------------------------------
                                '  setzt eLink = "" wenn cgi in url
                                '  und greift Urls nicht an
                                '---------------------------------------------------

                                If v_CBoxcgi = "Ja" Then
                                    If elink <> "" Then
                                        If frmoptiondat.cCheckCgiBin(elink) Then
                                            elink = ""
                                        End If
                                    End If
                                End If

                                '###################################################
                                'nur wenn action dom
                                If frmoptiondat.cUrlCheck(elink) = False Then
                                    ' cUrlCheck runs even when elink is already empty, and a False
                                    ' result also forces it to "".
                                    elink = ""
                                End If
                                '###################################################

                                If elink = "" Then
                                    c_hr_name = ""
                                Else
                                    c_hr_name = elink

                                    Call Status_Fuss_Zeile(19, 0)


                                    ' The checks that follow are ptCheck_Url, SideDom_Filter and
                                    ' pruefe_url, in that order. A URL is queued only when
                                    ' pruefe_url returns False, and a URL that SideDom_Filter
                                    ' rejects is logged with code 26.
                                    If frmoptiondat.ptCheck_Url(c_hr_name, False) = True Then


                                        If frmoptiondat.SideDom_Filter(c_hr_name) Then


                                            If frmoptiondat.pruefe_url(c_hr_name) = False Then
                                                Call Status_Log_Session(8, 0, c_hr_name)

                                                If Trim(vor_eintrag_url) <> "" Then

                                                    Call Status_Fuss_Zeile(19, 0)
                                                    r = VB.StrComp(UCase(Trim(vor_eintrag_url)), UCase(Trim(c_hr_name)), CompareMethod.Text)


                                                    If r = 0 Then
                                                        '#########################################################
                                                        Call Status_Log_Session(25, 0, "")

                                                        'ist schon als letzter in der todoliste
                                                        Call Status_Fuss_Zeile(20, 0)

                                                        'nicht eintragen weil schon in liste vorhanden
                                                        vor_eintrag_url = c_hr_name
                                                    Else
                                                        'hier kein follow:
                                                        todogo.Add(c_hr_name)

                                                        ' vor_eintrag_url is updated on both branches, so it
                                                        ' always holds the last URL that reached this
                                                        ' comparison.
                                                        vor_eintrag_url = c_hr_name

                                                        Call Status_Log_Session(9, 0, c_hr_name)

                                                        Call Zaehle_Todo_Hoch()

                                                        Call Status_Fuss_Zeile(16, 0)
                                                    End If
                                                End If
                                            Else
                                                Call Status_Fuss_Zeile(20, 0)
                                            End If

                                        Else
                                            Call Status_Log_Session(26, 0, c_hr_name)
                                            c_hr_name = ""
                                        End If

                                    End If

                                End If

                                ' Together with the increment below, the next search starts at
                                ' pos, which is the character after ">". In the example above,
                                ' a_pos 2 and pos 18 make the next search begin at 18.
                                a_pos = pos - 1
                            End If
                        End If
                    End If
                Else
                    Exit Do
                End If
                a_pos = a_pos + 1

            Loop
        Else
            Exit Function
        End If
        Exit Function

Fehler1:


        Exit Function
    End Function

    ''' <summary>
    ''' Returns the text up to and including the first vDelimiter. For example, "abc/def" with "/"
    ''' gives InStr 4 and "abc/". When the delimiter is absent, the whole string is returned. An
    ''' empty sString yields an empty result, because Left of "" is always "".
    ''' </summary>
    Public Function strLeft(ByVal sString As String, ByVal vDelimiter As Object) As String
        On Error GoTo Fehler
        Dim lDelimiterPos As Long
        Dim strTemp As String = ""
        If sString <> "" Then
            lDelimiterPos = InStr(sString, vDelimiter)
            If lDelimiterPos = 0 Then lDelimiterPos = Len(sString)
        Else
            lDelimiterPos = Val(vDelimiter)
        End If
        strTemp = VB.Left(sString, lDelimiterPos)

        Return strTemp

Fehler:
        Return strTemp = ""

    End Function

    Public Sub myende()

        If Spider_start_aktiv = True Then

            If beArb_Todo = True Then
                Call Status_Fuss_Zeile(25, 0)
                '########################################################################
                'beenden noch  weiterhin abarbeiten falls was in array
                Call Status_Log_Session(23, 0, "")
                lbx.Refresh()

                Call frmoptiondat.schreibe_ToDo(_akt_rec_doto)
                beArb_Todo = False
            Else
            End If
        End If

        Call Status_Fuss_Zeile(15, 0)
        ' If this runs on the crawl thread itself, Abort raises ThreadAbortException here at once.
        ' ResetAbort cancels it, so the reset below still runs, and CrawlThread is not set to
        ' Nothing in that case.
        Try
            CrawlThread.Abort()
            CrawlThread = Nothing
        Catch ex As System.Threading.ThreadAbortException
            System.Threading.Thread.ResetAbort()
        Catch ex As Exception
            ' No crawl thread (Stop once more): there is nothing to end.
        End Try


        ' prgStop is set only after the thread has been aborted. Spider_start_aktiv is cleared
        ' last, after the buttons are switched back.
        pbar.Value = 0
        aTimer.Enabled = False
        prgStop = True
        Call Status_Log_Session(20, 0, "0")

        XpLink_Go.Enabled = True
        XpLink_Stop.Enabled = False
        Spider_start_aktiv = False
        Call mnu_frei()
    End Sub

    ''' <summary>
    ''' Sends a GET for action_url plus "/robots.txt" and reads the whole reply into memory. Timeout
    ''' takes action_timout in milliseconds, and a slow or missing reply ends in the Catch.
    ''' </summary>
    Public Sub Robots_lesen()
        Dim my_robot As System.Net.WebRequest
        Dim Response_robot As System.Net.WebResponse
        Dim userAgent As String = ""
        Dim Reader_robot As StreamReader
        Dim req As HttpWebRequest
        Dim datax_robot As String = ""
        Dim try_url As String = ""
        Dim dom_url As String = ""

        Dim ergebniss As String

        try_url = action_url + "/robots.txt"

        Try
            my_robot = System.Net.WebRequest.Create(try_url)
            my_robot.Method = "GET"
            my_robot.Timeout = action_timout

            Response_robot = my_robot.GetResponse()
            ProgressBarinPercent(try_url, pbar)
            ' Encoding.Default decodes the body with the system's default code page.
            Reader_robot = New StreamReader(Response_robot.GetResponseStream, System.Text.Encoding.Default)
            datax_robot = Reader_robot.ReadToEnd()
            Reader_robot.Close()
            Response_robot.Close()

            ergebniss = datax_robot
            ' azBytesRead is reset after each read, so the next progress display starts again from
            ' zero.
            azBytesRead = 0
            req = Nothing
            Response_robot = Nothing
            my_robot = Nothing

        Catch ex As Exception
            ' GetResponse throws on HTTP errors such as 404, so Response_robot may still be
            ' Nothing here. That is why it is closed only when it is set.
            pbar.Value = 0
            req = Nothing
            If Response_robot IsNot Nothing Then Response_robot.Close()
            Response_robot = Nothing
            my_robot = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Shows the transfer dialog modally, owned by this form.
    ''' </summary>
    Private Sub mCtocat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mCtocat.Click
        Dim frmUebergabe As New frmuebergabe
        frmUebergabe.ShowDialog(Me)
    End Sub

    Private Sub mDtodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mDtodo.Click
        Dim slet As New frmeditTodo
        If todogo.Count > 0 Then
            slet.ShowDialog(Me)
            todogo.Clear()

            If Trim(cAktTodoFile) = "todo" Then
                Call frmoptiondat.lese_ToDo(datei_todo)
            Else
                Call frmoptiondat.lese_ToDo(cMyTodoPath & cAktTodoFile & ".dat")
            End If

            lvw.Items.Item(3).SubItems(1).Text = Trim(Str(toz))
        Else
            Dim mdgs As String = frmoptiondat.ResString("960", Select_Language)
            MsgBox(mdgs, MsgBoxStyle.Information, frmoptiondat.ResString("10002", Select_Language))
            Exit Sub
        End If

    End Sub

    Private Sub mDempall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mDempall.Click
        Dim answer As MsgBoxResult
        Dim question As String
        Dim title As String

        question = frmoptiondat.ResString("961", Select_Language)
        title = frmoptiondat.ResString("964", Select_Language)

        'Nachfrage
        answer = MsgBox(question, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, title)

        ' Any answer but Yes deletes nothing.
        If answer = MsgBoxResult.Yes Then
            Call s_deleted_all()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub mDemptodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mDemptodo.Click
        Dim answer As MsgBoxResult
        Dim question As String
        Dim title As String

        question = frmoptiondat.ResString("962", Select_Language)
        title = frmoptiondat.ResString("964", Select_Language)

        'Nachfrage
        answer = MsgBox(question, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, title)

        If answer = MsgBoxResult.Yes Then
            Call s_deleted_todo()
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Asks before emptying only the indexed list; any answer other than Yes leaves it untouched.
    ''' </summary>
    Private Sub mDempind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mDempind.Click
        Dim answer As MsgBoxResult
        Dim question As String
        Dim title As String

        question = frmoptiondat.ResString("963", Select_Language)
        title = frmoptiondat.ResString("964", Select_Language)

        'Nachfrage
        answer = MsgBox(question, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, title)

        If answer = MsgBoxResult.Yes Then
            Call s_deleted_indexed()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub mHelpabout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mHelpabout.Click
        Dim fobj As New FrmAbout
        fobj.ShowDialog(Me)
    End Sub

    Private Sub mHelpcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mHelpcon.Click
        Call frmoptiondat.dc_help()
    End Sub

    ''' <summary>
    ''' Both help menu entries open the same help through dc_help.
    ''' </summary>
    Private Sub mHelpstart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mHelpstart.Click
        Call frmoptiondat.dc_help()
    End Sub

    Public Sub s_deleted_all()

        todogo.Clear()
        Call frmoptiondat.action_vari_leeren()
        toz = 0

        If System.IO.File.Exists(datei_todo) Then
            System.IO.File.Delete(datei_todo)
            lvw.Items.Item(3).SubItems(1).Text = "0"
        End If

        If System.IO.File.Exists(datei_todo_sich) Then
            System.IO.File.Delete(datei_todo_sich)
        End If

        If System.IO.File.Exists(datei_indexed) Then
            System.IO.File.Delete(datei_indexed)
            lvw.Items.Item(1).SubItems(1).Text = "0"
            lvw.Items.Item(4).SubItems(1).Text = "0"
        End If

        If System.IO.File.Exists(datei_indexed_sich) Then
            System.IO.File.Delete(datei_indexed_sich)
        End If

        '*********************************************************

        If System.IO.File.Exists(datei_sidecat) Then
            System.IO.File.Delete(datei_sidecat)
        End If
        If System.IO.File.Exists(datei_sidecat_sich) Then
            System.IO.File.Delete(datei_sidecat_sich)
        End If
        If System.IO.File.Exists(datei_catalog) Then
            System.IO.File.Delete(datei_catalog)
        End If
        If System.IO.File.Exists(datei_cata_sich) Then
            System.IO.File.Delete(datei_cata_sich)
        End If
        ' The index control lists the pages catalogued, so the next crawl may take them again.
        System.IO.File.Delete(datei_index_control)
        '*********************************************************
        lvw.Items.Item(0).SubItems(1).Text = "0"
        ' Rows 0 and 2 are reset every time, whether or not the catalog files existed.
        lvw.Items.Item(2).SubItems(1).Text = "0"

        MsgBox(frmoptiondat.ResString("965", Select_Language), MsgBoxStyle.Information, frmoptiondat.ResString("10002", Select_Language))
    End Sub

    Public Sub s_deleted_todo()

        If System.IO.File.Exists(datei_todo) Then
            System.IO.File.Delete(datei_todo)
            lvw.Items.Item(3).SubItems(1).Text = "0"
        End If
        If System.IO.File.Exists(datei_todo_sich) Then
            System.IO.File.Delete(datei_todo_sich)
        End If

        Call frmoptiondat.action_vari_leeren()

        toz = 0
        todogo.clear()

        MsgBox(frmoptiondat.ResString("966", Select_Language), MsgBoxStyle.Information, frmoptiondat.ResString("10002", Select_Language))

    End Sub

    Public Sub s_deleted_indexed()
        If System.IO.File.Exists(datei_indexed) Then
            System.IO.File.Delete(datei_indexed)
            lvw.Items.Item(1).SubItems(1).Text = "0"
            lvw.Items.Item(4).SubItems(1).Text = "0"
        End If
        If System.IO.File.Exists(datei_indexed_sich) Then
            System.IO.File.Delete(datei_indexed_sich)
        End If

        MsgBox(frmoptiondat.ResString("967", Select_Language), MsgBoxStyle.Information, frmoptiondat.ResString("10002", Select_Language))
    End Sub

    ''' <summary>
    ''' Looks for frame links. It searches from the first "frame" in s_text, ignoring case, so
    ''' "FRAMESET" or "iframe" also start it, and then takes up to four double-quoted src values.
    ''' Single-quoted or unquoted src attributes are not found. Text without "frame" does nothing.
    ''' </summary>
    Public Sub suche_link_frames(ByVal s_text As String)
        Dim pos, pos1, pos7 As Integer
        Dim cFrameTag As String = "frame"
        Dim r As Integer
        Dim src_quote As String = "src=" & Chr(34)
        Dim end_quote As String = Chr(34)
        Dim iGo As Integer
        Dim cut_link As String
        Dim elink As String

        pos = 1
        pos = InStr(pos, s_text, cFrameTag, CompareMethod.Text)

        Call Status_Fuss_Zeile(27, 0)
        If pos > 0 Then
            For iGo = 1 To 4

                ' In each pass, a pass that finds no src=" leaves pos unchanged, so the remaining
                ' passes repeat the same search.
                pos1 = InStr(pos, s_text, src_quote, CompareMethod.Text)

                If pos1 > 0 Then
                    ' Skips the five characters of src=". For example, <frame src="top.htm"> has
                    ' "frame" at 2 and src=" at 8, so pos1 is 13, the closing quote is at 20, and
                    ' cut_link is "top.htm".
                    pos1 = pos1 + 5
                    pos7 = InStr(pos1, s_text, end_quote, CompareMethod.Text)

                    If pos7 > 0 Then
                        'muss größer pos1 sein
                        If pos7 > pos1 Then
                            ' The cut must be at least one character long, because src="" leaves
                            ' pos7 equal to pos1.
                            cut_link = Mid(s_text, pos1, pos7 - pos1)

                            elink = frmoptiondat.Urls_Bilden(cut_link)

                            'punkt 1
                            'setzt elink = "" wenn it frontpg
                            'und greift Urls nicht an
                            If v_CBoxfpage = "Ja" Then
                                If elink <> "" Then
                                    ' Frame links pass the same frontpage, cUrlCheck, ptCheck_Url
                                    ' and pruefe_url checks as anchors. The cgi-bin option and
                                    ' SideDom_Filter are not applied here.
                                    If frmoptiondat.CheckFrontpage(elink) Then
                                        elink = ""
                                    End If
                                End If
                            End If

                            '###################################################
                            'nur wenn action dom
                            If frmoptiondat.cUrlCheck(elink) = False Then
                                elink = ""
                            End If
                            '###################################################

                            If elink = "" Then
                                cut_link = ""
                            Else
                                Call Status_Fuss_Zeile(19, 0)

                                cut_link = elink
                                'prüfe ob 1. zeichen der url am ende von action.url stimmen
                                'zeichen mit zeichen vergleichen
                                If frmoptiondat.ptCheck_Url(cut_link, False) = True Then

                                    If frmoptiondat.pruefe_url(cut_link) = False Then
                                        Call Status_Log_Session(8, 0, cut_link)

                                        If Trim(vor_eintrag_url) <> "" Then
                                            Call Status_Fuss_Zeile(19, 0)
                                            ' Same last-entry comparison as in cFollowLinks,
                                            ' ignoring case and surrounding spaces, and it uses
                                            ' the same vor_eintrag_url. A frame link equal to the
                                            ' last queued anchor is therefore not queued again.
                                            r = VB.StrComp(UCase(Trim(vor_eintrag_url)), UCase(Trim(cut_link)), CompareMethod.Text)

                                            If r = 0 Then
                                                '############################################################

                                                Call Status_Log_Session(25, 0, "")

                                                'ist schon als letzter in der todoliste
                                                Call Status_Fuss_Zeile(20, 0)

                                                'nicht eintragen weil schon in liste vorhanden
                                                vor_eintrag_url = cut_link
                                            Else
                                                'hier kein follow:
                                                todogo.Add(cut_link)

                                                vor_eintrag_url = cut_link

                                                Call Status_Log_Session(9, 0, cut_link)
                                                Call Zaehle_Todo_Hoch()

                                                Call Status_Fuss_Zeile(16, 0)
                                            End If

                                        End If
                                    Else
                                        Call Status_Fuss_Zeile(20, 0)
                                    End If


                                End If
                            End If

                            ' Moves the next search past the closing quote, so in the example the
                            ' fourth pass at most starts at 22.
                            pos = pos7 + 2
                        End If
                    End If
                End If

            Next

            '#############################################################################
            Exit Sub
            '#############################################################################
        End If
    End Sub

    Private Sub mCrec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mCrec.Click
        Dim frmECat As New frmeditsidecat
        frmECat.ShowDialog(Me)
    End Sub

    Private Sub mFupdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mFupdate.Click
        Dim shell_manager As String

        Try
            ' jmanager.exe is expected in the installation folder instpfad.
            shell_manager = IO.Path.Combine(instpfad, "jmanager.exe")
            ' NormalFocus opens jmanager.exe in a normal focused window. This form closes only if
            ' Shell succeeded, because an exception skips Me.Close.
            Shell(shell_manager, AppWinStyle.NormalFocus)
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ResString("10002", Select_Language))
        End Try

    End Sub
    ''' <summary>
    ''' Changes the interface language. It unchecks the menu item of the current language, stores
    ''' sLanguage in Select_Language, checks the new item and reloads every caption. Any error, such
    ''' as a missing control or resource, jumps to Fehler and stops the relabeling there, so later
    ''' captions keep the old language.
    ''' </summary>
    Private Sub mainSprache(ByVal sLanguage As String)
        On Error GoTo Fehler

        Select Case Select_Language
            Case CDe
                Me.mGerman.Checked = False
            Case CUs
                Me.mEnglisch.Checked = False
        End Select

        With Me

            ' Select_Language must change before the second Select, which checks the menu item for
            ' the new value. A value that is neither CDe nor CUs leaves both items unchecked.
            Select_Language = sLanguage

            Select Case Select_Language

                Case CDe
                    .mGerman.Checked = True
                Case CUs
                    .mEnglisch.Checked = True
            End Select

            .mFile.Text = frmoptiondat.ResString("100", sLanguage)
            .mFopt.Text = frmoptiondat.ResString("101", sLanguage)
            .mFupdate.Text = frmoptiondat.ResString("102", sLanguage)
            .mFexit.Text = frmoptiondat.ResString("103", sLanguage)

            ' The two buy menu items are relabeled only when cWinPanelPosX is True.
            If cWinPanelPosX = True Then
                .Menu_Buy_1.Text = frmoptiondat.ResString("30000", sLanguage)
                .Menu_Buy_2.Text = frmoptiondat.ResString("30001", sLanguage)
            End If

            .mData.Text = frmoptiondat.ResString("200", sLanguage)
            .mDadd.Text = frmoptiondat.ResString("201", sLanguage)
            .mDtodo.Text = frmoptiondat.ResString("202", sLanguage)
            .Mnu_Option.Text = frmoptiondat.ResString("1302", sLanguage)

            .Mnu_Option_1.Text = frmoptiondat.ResString("1333", sLanguage)
            .Mnu_Option_2.Text = frmoptiondat.ResString("1334", sLanguage)
            .Mnu_Option_3.Text = frmoptiondat.ResString("1335", sLanguage)
            .Mnu_Option_4.Text = frmoptiondat.ResString("1336", sLanguage)



            .mDemp.Text = frmoptiondat.ResString("206", sLanguage)
            .mDempall.Text = frmoptiondat.ResString("207", sLanguage)
            .mDemptodo.Text = frmoptiondat.ResString("208", sLanguage)
            .mDempind.Text = frmoptiondat.ResString("209", sLanguage)
            .mCat.Text = frmoptiondat.ResString("300", sLanguage)
            .mCrec.Text = frmoptiondat.ResString("301", sLanguage)
            .mCtocat.Text = frmoptiondat.ResString("302", sLanguage)
            .mLanguage.Text = frmoptiondat.ResString("550", sLanguage)
            .mGerman.Text = frmoptiondat.ResString("551", sLanguage)
            .mEnglisch.Text = frmoptiondat.ResString("552", sLanguage)

            .mHelp.Text = frmoptiondat.ResString("400", sLanguage)
            .mHelpcon.Text = frmoptiondat.ResString("401", sLanguage)
            .mHelpstart.Text = frmoptiondat.ResString("402", sLanguage)
            .mHelpReg.Text = frmoptiondat.ResString("403", sLanguage)
            .mHelpabout.Text = frmoptiondat.ResString("404", sLanguage)


            .XpLink_Go.Text = frmoptiondat.ResString("500", sLanguage)
            .XpLink_Stop.Text = frmoptiondat.ResString("501", sLanguage)
            .XpBox_Stat.HeaderText = frmoptiondat.ResString("969", sLanguage)
            .XpBox_Log.HeaderText = frmoptiondat.ResString("970", sLanguage)

            .XpBox_Extra.HeaderText = frmoptiondat.ResString("971", sLanguage)


            .XpLink_Options.Text = frmoptiondat.ResString("502", sLanguage)

            '*******************************
            .XpLink_Uebergabe.Text = frmoptiondat.ResString("504", sLanguage)
            '********************************

            .XpLink_View.Text = frmoptiondat.ResString("505", sLanguage)

        End With

        ' Assumes lvw has at least seven rows. Only column 0 is relabeled, so the counts in
        ' sub-item 1 stay as they are.
        With lvw
            .BeginUpdate()
            .Items.Item(0).SubItems.Item(0).Text = frmoptiondat.ResString("601", sLanguage)
            .Items.Item(1).SubItems.Item(0).Text = frmoptiondat.ResString("602", sLanguage)
            .Items.Item(2).SubItems.Item(0).Text = frmoptiondat.ResString("603", sLanguage)
            .Items.Item(3).SubItems.Item(0).Text = frmoptiondat.ResString("604", sLanguage)
            .Items.Item(4).SubItems.Item(0).Text = frmoptiondat.ResString("605", sLanguage)
            .Items.Item(5).SubItems.Item(0).Text = frmoptiondat.ResString("606", sLanguage)
            .Items.Item(6).SubItems.Item(0).Text = frmoptiondat.ResString("607", sLanguage)
            .EndUpdate()

        End With
        ' cXpColorStyle_No selects which extra parts get captions. Bottom and Right relabel the
        ' e-mail menu and list, Left and Right relabel the search-engine menu, and each case also
        ' sets the window title and the right panel header.
        Select Case cXpColorStyle_No
            Case cXpColorStyle_Top

                Me.Text = frmoptiondat.ResString("1801", sLanguage)
                XpPanel_Right.HeaderText = frmoptiondat.ResString("1801", sLanguage)

            Case cXpColorStyle_Bottom
                Me.mEmail.Text = frmoptiondat.ResString("11406", sLanguage)
                Me.mEmail_Options.Text = frmoptiondat.ResString("11407", sLanguage)
                Me.mEmail_Edit.Text = frmoptiondat.ResString("11408", sLanguage)
                With lvw_email
                    .BeginUpdate()
                    .Columns.Item(0).Text = frmoptiondat.ResString("11401", sLanguage) 'uri
                    .Columns.Item(1).Text = frmoptiondat.ResString("11402", sLanguage) 'url
                    .EndUpdate()
                End With
                XpBox_eMail.HeaderText = frmoptiondat.ResString("11400", sLanguage)
                Mnu_Option_5.Text = frmoptiondat.ResString("11403", sLanguage)
                Me.Text = frmoptiondat.ResString("11404", sLanguage)
                XpPanel_Right.HeaderText = frmoptiondat.ResString("11404", sLanguage)
                Me.Text = frmoptiondat.ResString("11404", sLanguage)
                lbl_found.Text = frmoptiondat.ResString("11405", sLanguage)

            Case cXpColorStyle_Left

                Me.MGoogle.Text = frmoptiondat.ResString("11613", sLanguage) 'Suchmaschine
                Me.mGoogle_Extract.Text = frmoptiondat.ResString("11614", sLanguage) 'extrahiere

                Me.Text = frmoptiondat.ResString("11427", sLanguage)
                XpPanel_Right.HeaderText = frmoptiondat.ResString("11427", sLanguage)

            Case cXpColorStyle_Right

                Me.MGoogle.Text = frmoptiondat.ResString("11613", sLanguage) 'Suchmaschine
                Me.mGoogle_Extract.Text = frmoptiondat.ResString("11614", sLanguage) 'extrahiere

                Me.mEmail.Text = frmoptiondat.ResString("11406", sLanguage)
                Me.mEmail_Options.Text = frmoptiondat.ResString("11407", sLanguage)
                Me.mEmail_Edit.Text = frmoptiondat.ResString("11408", sLanguage)
                With lvw_email
                    .BeginUpdate()
                    .Columns.Item(0).Text = frmoptiondat.ResString("11401", sLanguage) 'uri
                    .Columns.Item(1).Text = frmoptiondat.ResString("11402", sLanguage) 'url
                    .EndUpdate()
                End With
                XpBox_eMail.HeaderText = frmoptiondat.ResString("11400", sLanguage)
                Mnu_Option_5.Text = frmoptiondat.ResString("11403", sLanguage)
                Me.Text = frmoptiondat.ResString("11428", sLanguage)
                XpPanel_Right.HeaderText = frmoptiondat.ResString("11428", sLanguage)
                lbl_found.Text = frmoptiondat.ResString("11405", sLanguage)


        End Select

        Me.Lbl_Todo.Text = frmoptiondat.ResString("11802", sLanguage) 'todoliste
        Me.mDtodo_Create.Text = frmoptiondat.ResString("11817", sLanguage)

        ' Select_Language already equals sLanguage at this point, so this caption uses the new
        ' language as well.
        Me.tbarp2.Text = frmoptiondat.ResString("1208", Select_Language)


        Exit Sub

Fehler:
        Exit Sub

    End Sub

    ''' <summary>
    ''' The German and English menu items both go through mainSprache, which keeps their check marks
    ''' consistent.
    ''' </summary>
    Private Sub mGerman_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mGerman.Click
        Call mainSprache(CDe)
    End Sub

    Private Sub mEnglisch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mEnglisch.Click

        Call mainSprache(CUs)
    End Sub
End Class
