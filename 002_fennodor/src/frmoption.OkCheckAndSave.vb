Option Strict Off
Option Explicit On 
Imports Microsoft.VisualBasic.DateAndTime
Partial Public Class frmoption
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the options dialog is confirmed. In an edit session it checks the general settings
    ''' and then only the engine picked by User_Export, stopping at the first failing field. It
    ''' saves only when every check passed, then reloads the options and rebuilds the keyword and
    ''' domain filters before closing. Outside an edit session it just closes.
    ''' </summary>
    Private Sub Btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnok.Click
        ' Any runtime error below jumps to FehlerMelden. That handler has no Resume, so the method
        ' ends there without saving, without clearing editFlag and without closing the form.
        On Error GoTo FehlerMelden
        ' pos holds the 1-based result of each InStr call and is shared by every check below.
        ' InStr gives 0 when the searched text is absent, so "pos = 0" reads as "not found" and
        ' "pos > 0" as "found somewhere". Each test assigns pos just before reading it, so a value
        ' left over from an earlier field never decides a later one.
        Dim pos As Integer
        ' trimmedLength is filled only right before a trailing "=" test and is compared with the
        ' pos of the same field. It never carries a value from one field to the next.
        Dim trimmedLength As Integer
        ' bannedText holds the text that no engine URL may contain. Every case compares against it
        ' ignoring case.
        Dim bannedText As String = "velrevia"
        ' rwertpruf is the "=" that separates name and value in the form-field settings.
        Dim rwertpruf As String = "="
        Dim http As String = "http://"
        Dim fragez As String = "?"
        ' skipMarker is the marker that lets optional fields skip their checks. Some fields test for
        ' containment and others for equality, as noted at each use.
        Dim skipMarker As String = "nothing"

        ' cError_No is set before each stage so the error box at FehlerMelden shows which stage
        ' failed. The codes are stage labels, not an execution order; case 6, for example, uses
        ' 113.
        cError_No = "100"
        ' Only an edit session is validated and saved. With editFlag False, execution jumps to the
        ' end, where the form closes and nothing is written.
        If editFlag = True Then
            '***************************************
            '* Line 1 wird nicht im Data Grid angezeigt, da wir durch Code im Text Feld erweitern ein Hochkommata Pfad geschrieben haben.
            '* Die Speicherung in Option_Table funktioniert. Leider kein DataGrid ansicht der Union Einträge möglich.
            '* Also müssen wir vorher nachsehen, ob Inhalt vorhanden ist.
            '***************************************

            cError_No = "101"
            ' As the note above explains, an empty path box is refilled with datei_option before
            ' saving.
            If Trim(GBTpfad.Text) = "" Then
                ' The path is written into the text box itself, so the box shows datei_option from
                ' here on. The assignment stays even when a later check exits without saving.
                GBTpfad.Text = datei_option
            End If

            '* 20 --- Fennodor.mdb Datei Eintrag Prüfung

            cError_No = "102"
            ' GBTxconec and GBTxwarte sit on tab 2. Each failure leaves without saving, so the
            ' user corrects one field per confirm.
            If Trim(GBTxconec.Text) = "" Then
                ' Trim runs before the comparison, so a box holding only spaces counts as empty
                ' and gets message 21034. The same code is reused below for an empty GBTxwarte,
                ' and every box in this method takes its title from ResString("10002",
                ' Select_Language).
                MessageBox.Show(ResString("21034", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Tabopt.SelectedIndex = 2
                ' Focus is called after the tab switch so the cursor lands in the box that failed.
                ' Exit Sub then leaves with editFlag still True, and the next confirm runs the
                ' whole validation again from the top.
                GBTxconec.Focus()
                Exit Sub
            End If

            ' Acceptance here depends on cNotZero. Every cNotZero failure in this method shows the
            ' same message 21028, whichever field caused it.
            If cNotZero(GBTxconec.Text) = False Then
                ' The empty test above runs first, so cNotZero is only ever handed non-blank text
                ' from this box. It gets the untrimmed box text.
                MessageBox.Show(ResString("21028", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Tabopt.SelectedIndex = 2
                ' This is the same select, focus and exit sequence used for the empty test. The
                ' user therefore lands on GBTxconec whichever of its two checks failed.
                GBTxconec.Focus()
                Exit Sub
            End If

            ' GBTxwarte is only tested for being empty; unlike its neighbours it is not passed
            ' through cNotZero.
            If Trim(GBTxwarte.Text) = "" Then
                ' GBTxwarte is tested after both GBTxconec checks. When both boxes are empty the
                ' user is sent to GBTxconec first and sees this message only on the next confirm.
                MessageBox.Show(ResString("21034", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Tabopt.SelectedIndex = 2
                GBTxwarte.Focus()
                Exit Sub
            End If

            ' GBTxmsize sits on tab 3 and, like GBTxconec, must be non-empty and pass cNotZero.
            If Trim(GBTxmsize.Text) = "" Then
                ' Message 21035 and tab 3 set this box apart from the tab 2 boxes. Since the
                ' general checks come before the Select, any failure here is reported before a
                ' single engine field is looked at.
                MessageBox.Show(ResString("21035", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Tabopt.SelectedIndex = 3
                GBTxmsize.Focus()
                Exit Sub
            End If

            ' As with GBTxconec, the empty test before this call keeps blank text away from
            ' cNotZero.
            If cNotZero(GBTxmsize.Text) = False Then
                MessageBox.Show(ResString("21028", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Tabopt.SelectedIndex = 3
                GBTxmsize.Focus()
                Exit Sub
            End If

            '***********************
            '* Unbekannt Eintrag
            '***********************

            Select Case User_Export
                ' Only the engine chosen by User_Export is checked, on tab User_Export + 5 (1 → 6
                ' up to 6 → 11). Any other User_Export value matches no Case and goes straight to
                ' saving after the general checks.
                Case 1
                    ' cError_No changes to 104 only once case 1 is entered. A runtime error during
                    ' the general checks therefore still reports 102, and one inside this case
                    ' reports 104.
                    cError_No = "104"
                    ' The URL is refused when it contains the value of bannedText anywhere. Because of
                    ' CompareMethod.Text the match ignores letter case.
                    pos = InStr(GBTxurl.Text, bannedText, CompareMethod.Text)
                    If pos > 0 Then
                        ' The message text comes from a per-check resource code and the title from
                        ' the shared code 10002. Both are looked up for the current
                        ' Select_Language when the box opens.
                        MessageBox.Show(ResString("20006", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' The tab is selected before Focus because a box on a hidden tab page
                        ' cannot take the focus. Every failure below follows this select, focus
                        ' and exit pattern.
                        Tabopt.SelectedIndex = 6
                        GBTxurl.Focus()
                        Exit Sub
                    End If
                    pos = InStr(GBTxurl.Text, http, CompareMethod.Text)
                    If pos = 0 Then
                        MessageBox.Show(ResString("20010", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 6
                        GBTxurl.Focus()
                        Exit Sub
                    End If
                    ' The URL must contain "?" somewhere; a URL without it is refused with message
                    ' 20007.
                    pos = InStr(GBTxurl.Text, fragez, CompareMethod.Text)
                    If pos = 0 Then
                        MessageBox.Show(ResString("20007", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 6
                        GBTxurl.Focus()
                        Exit Sub
                    End If
                    ' The verb field only has to be non-empty; it gets no "=" check or repair.
                    If Trim(GBTxverb.Text) = "" Then
                        ' A verb box holding only spaces trims to "" and fails here with 20008,
                        ' the message used for an empty verb field in every case.
                        MessageBox.Show(ResString("20008", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 6
                        GBTxverb.Focus()
                        Exit Sub
                    End If
                    ' There are two outcomes here. An empty title stops with 20009, while a
                    ' non-empty one goes to the Else branch, which may change its text but never
                    ' rejects it.
                    If Trim(GBTxtit.Text) = "" Then
                        MessageBox.Show(ResString("20009", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 6
                        GBTxtit.Focus()
                        Exit Sub
                    Else
                        ' The "=" search runs on the untrimmed text, so "title = " finds it at
                        ' position 7 and the text is left unchanged.
                        pos = InStr(GBTxtit.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            ' A field entry without "=" gets one appended and written back into
                            ' the text box, so "title" becomes "title=". The box keeps this change
                            ' even if a later check exits. A second confirm will not append again,
                            ' because the "=" is then found.
                            GBTxtit.Text = GBTxtit.Text & "="
                        End If

                    End If
                    ' Each maximum field is tested for empty before cNotZero, so an empty box
                    ' shows its own message rather than the shared 21028.
                    If Trim(GBTxtittmaxz.Text) = "" Then
                        ' Message 20011 marks an empty title maximum in every case from 1 to 6,
                        ' with 21028 following for a cNotZero failure.
                        MessageBox.Show(ResString("20011", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 6
                        GBTxtittmaxz.Focus()
                        Exit Sub
                    End If

                    ' This test is reached only with a non-blank maximum. Because 21028 is shared,
                    ' the user can tell which box failed only from the selected tab and the
                    ' focused box.
                    If cNotZero(GBTxtittmaxz.Text) = False Then
                        MessageBox.Show(ResString("21028", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 6
                        GBTxtittmaxz.Focus()
                        Exit Sub
                    End If

                    ' GBTxkbz and its maximum use their own codes, 21023 and 21024. The title and
                    ' description fields use codes from the 20xxx range instead.
                    If Trim(GBTxkbz.Text) = "" Then
                        MessageBox.Show(ResString("21023", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 6
                        GBTxkbz.Focus()
                        Exit Sub
                    Else
                        ' Same repair as the title: a missing "=" is appended to the text box.
                        pos = InStr(GBTxkbz.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            ' The change shows in the box at once. "kbz" becomes "kbz=" and stays
                            ' that way even if a check further down stops this confirm.
                            GBTxkbz.Text = GBTxkbz.Text & "="
                        End If
                    End If
                    ' The maximum is checked right after its field is repaired. A field that is
                    ' only missing "=" therefore never blocks its own maximum check.
                    If Trim(GBTxkbzmax.Text) = "" Then
                        MessageBox.Show(ResString("21024", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 6
                        GBTxkbzmax.Focus()
                        Exit Sub
                    End If

                    ' Like the other maximum checks, this one runs cNotZero only on text that
                    ' already passed the empty test.
                    If cNotZero(GBTxkbzmax.Text) = False Then
                        MessageBox.Show(ResString("21028", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 6
                        GBTxkbzmax.Focus()
                        Exit Sub
                    End If

                    ' Description follows the title pattern: non-empty, then "=" appended if
                    ' absent.
                    If Trim(GBTxbes.Text) = "" Then
                        ' Message 20012 marks an empty description in all six cases.
                        MessageBox.Show(ResString("20012", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 6
                        GBTxbes.Focus()
                        Exit Sub
                    Else
                        pos = InStr(GBTxbes.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            ' Example: "desc" becomes "desc=". "desc=50" contains "=" at position
                            ' 5 and is left alone.
                            GBTxbes.Text = GBTxbes.Text & "="
                        End If
                    End If
                    If Trim(GBTxbesmax.Text) = "" Then
                        ' Message 20013 marks an empty description maximum in every case that has
                        ' one.
                        MessageBox.Show(ResString("20013", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 6
                        GBTxbesmax.Focus()
                        Exit Sub
                    End If
                    ' A failure here shows the shared 21028 with GBTxbesmax focused on tab 6.
                    If cNotZero(GBTxbesmax.Text) = False Then
                        MessageBox.Show(ResString("21028", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 6
                        GBTxbesmax.Focus()
                        Exit Sub
                    End If

                    ' Keywords follow the same pattern, and their maximum is checked right after.
                    If Trim(GBTxkey.Text) = "" Then
                        ' Message 20014 marks an empty keyword field in cases 1, 2 and 4. Cases 5
                        ' and 6 use 21019 for their skippable keyword fields.
                        MessageBox.Show(ResString("20014", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 6
                        GBTxkey.Focus()
                        Exit Sub
                    Else
                        pos = InStr(GBTxkey.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            ' "kw" becomes "kw=". This runs before the maximum check, so the
                            ' repaired text is what the user sees if the maximum then fails.
                            GBTxkey.Text = GBTxkey.Text & "="
                        End If
                    End If
                    If Trim(GBTxkeymax.Text) = "" Then
                        ' Message 20015 is the empty keyword maximum here and in cases 2, 4 and 6.
                        MessageBox.Show(ResString("20015", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 6
                        GBTxkeymax.Focus()
                        Exit Sub
                    End If
                    If cNotZero(GBTxkeymax.Text) = False Then
                        MessageBox.Show(ResString("21028", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 6
                        GBTxkeymax.Focus()
                        Exit Sub
                    End If

                    ' The category must be non-empty and contain "=" with a value after it, as
                    ' explained at the check below.
                    If Trim(GBTxcatkz.Text) = "" Then
                        ' Message 20016 marks an empty category in all six cases.
                        MessageBox.Show(ResString("20016", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 6
                        GBTxcatkz.Focus()
                        Exit Sub
                    Else
                        pos = InStr(GBTxcatkz.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            ' A category without "=" is not repaired the way title or keyword
                            ' fields are. The user has to enter the name=value pair, and both
                            ' failures show message 20017.
                            MessageBox.Show(ResString("20017", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            ' A category without "=" and a category ending in "=" both go to the
                            ' same box and message. Only the order of the two tests decides which
                            ' one fires first.
                            Tabopt.SelectedIndex = 6
                            GBTxcatkz.Focus()
                            Exit Sub
                        End If
                        ' Because the length is taken after Trim, trailing spaces cannot hide a
                        ' final "=". "cat=  " gives pos 4 and trimmedLength 4 and is rejected.
                        trimmedLength = Len(Trim(GBTxcatkz.Text))
                        ' pos is the position of the first "=" and trimmedLength is the trimmed length, so
                        ' equality means that "=" is the last character. For example, "cat=12"
                        ' gives pos 4 and trimmedLength 6 and is accepted, while "cat=" gives 4 and 4 and
                        ' is rejected. A category must therefore carry a value after its "=".
                        If pos = trimmedLength Then
                            MessageBox.Show(ResString("20017", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 6
                            GBTxcatkz.Focus()
                            Exit Sub
                        End If
                    End If

                    ' The side date field is non-empty with "=" appended if absent. No maximum
                    ' belongs to it.
                    If Trim(GBTxsidedate.Text) = "" Then
                        ' Message 21025 is used only for this side date field.
                        MessageBox.Show(ResString("21025", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 6
                        GBTxsidedate.Focus()
                        Exit Sub
                    Else
                        pos = InStr(GBTxsidedate.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            ' Example: "date" becomes "date=", while "date=today" is left as it
                            ' is.
                            GBTxsidedate.Text = GBTxsidedate.Text & "="
                        End If
                    End If

                    ' This empty test is a separate If rather than the start of an If/Else. A
                    ' non-empty name always goes on to the "=" test that follows.
                    If Trim(GBTxname.Text) = "" Then
                        MessageBox.Show(ResString("20025", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 6
                        GBTxname.Focus()
                        Exit Sub
                    End If

                    ' The contact name needs "=" with something after it. Both "name" and "name="
                    ' are rejected with the same message 20025, whereas a missing "=" in email or
                    ' title is silently appended.
                    pos = InStr(GBTxname.Text, rwertpruf, CompareMethod.Text)
                    ' The found branch checks only whether "=" is the last non-blank character.
                    ' The missing case is handled in the Else branch with the same message.
                    If pos > 0 Then
                        trimmedLength = Len(Trim(GBTxname.Text))
                        ' Example: "name=Ann" gives pos 5 and trimmedLength 8 and passes. "name="
                        ' gives 5 and 5 and is rejected. "name" gives pos 0, so the Else branch
                        ' rejects it.
                        If trimmedLength = pos Then
                            MessageBox.Show(ResString("20025", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 6
                            GBTxname.Focus()
                            Exit Sub
                        End If
                    Else
                        MessageBox.Show(ResString("20025", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 6
                        GBTxname.Focus()
                        Exit Sub
                    End If
                    ' Email only has "=" appended when missing. Unlike the name, a value after "="
                    ' is not required.
                    If Trim(GBTxemail.Text) = "" Then
                        ' Message 20019 marks an empty email in all six cases.
                        MessageBox.Show(ResString("20019", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 6
                        GBTxemail.Focus()
                        Exit Sub
                    Else
                        pos = InStr(GBTxemail.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            GBTxemail.Text = GBTxemail.Text & "="
                        End If
                    End If
                    ' The entry URL field follows the same repair rule as email.
                    If Trim(GBTxeinturl.Text) = "" Then
                        ' Message 20026 marks an empty entry or add URL field in every case, on
                        ' whichever tab the case uses.
                        MessageBox.Show(ResString("20026", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 6
                        GBTxeinturl.Focus()
                        Exit Sub
                    Else
                        pos = InStr(GBTxeinturl.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            GBTxeinturl.Text = GBTxeinturl.Text & "="
                        End If
                    End If
                    ' The wait time is copied into v_cwtime during validation. Since it is the
                    ' last check of case 1, reaching the copy means every case 1 check passed.
                    If Trim(GBTxwz.Text) = "" Then
                        ' Message 20024 marks an empty wait time in all six cases. The wait field
                        ' is always the final check of its case.
                        MessageBox.Show(ResString("20024", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 6
                        GBTxwz.Focus()
                        Exit Sub
                    Else
                        ' The raw box text is stored untrimmed and is not passed through cNotZero,
                        ' so " 5 " or "abc" is kept exactly as typed.
                        v_cwtime = GBTxwz.Text
                    End If
                    ' ***********************************************************************
                    '*               ende der Prüfung  unbekannt Eintrag
                    ' ***********************************************************************
                Case 2
                    ' Case 2 reports runtime errors under 105 and shows its failures on tab 7.
                    ' Unlike case 1 it has no contact name or side date check, but it has password
                    ' and TxEngAgb checks.
                    cError_No = "105"
                    pos = InStr(TxEngUrl.Text, bannedText, CompareMethod.Text)
                    If pos > 0 Then
                        MessageBox.Show(ResString("20006", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 7
                        TxEngUrl.Focus()
                        Exit Sub
                    End If
                    pos = InStr(TxEngUrl.Text, http, CompareMethod.Text)
                    If pos = 0 Then
                        MessageBox.Show(ResString("20010", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 7
                        TxEngUrl.Focus()
                        Exit Sub
                    End If
                    ' As in case 1, only the presence of "?" matters.
                    pos = InStr(TxEngUrl.Text, fragez, CompareMethod.Text)
                    If pos = 0 Then
                        MessageBox.Show(ResString("20007", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 7
                        TxEngUrl.Focus()
                        Exit Sub
                    End If
                    ' As in case 1, the verb field only has to be non-empty.
                    If Trim(TxEngVbZ.Text) = "" Then
                        ' Message 20008 and tab 7 are the case 2 form of the case 1 verb check.
                        MessageBox.Show(ResString("20008", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 7
                        TxEngVbZ.Focus()
                        Exit Sub
                    End If

                    ' An empty title stops here. A non-empty one is only repaired.
                    If Trim(TxEngTi.Text) = "" Then
                        MessageBox.Show(ResString("20009", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 7
                        TxEngTi.Focus()
                        Exit Sub
                    Else
                        pos = InStr(TxEngTi.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            ' Example: "ti" becomes "ti=" in the box.
                            TxEngTi.Text = TxEngTi.Text & "="
                        End If
                    End If
                    ' Empty test first, so that cNotZero below never sees blank text.
                    If Trim(TxEngTiMax.Text) = "" Then
                        MessageBox.Show(ResString("20011", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 7
                        TxEngTiMax.Focus()
                        Exit Sub
                    End If

                    ' The shared 21028 message is shown, with TxEngTiMax focused on tab 7.
                    If cNotZero(TxEngTiMax.Text) = False Then
                        MessageBox.Show(ResString("21028", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 7
                        TxEngTiMax.Focus()
                        Exit Sub
                    End If

                    ' Description empty gives 20012, and a non-empty one has "=" appended when it
                    ' lacks it.
                    If Trim(TxEngDesc.Text) = "" Then
                        MessageBox.Show(ResString("20012", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 7
                        TxEngDesc.Focus()
                        Exit Sub
                    Else
                        pos = InStr(TxEngDesc.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            ' This is the same repair as in case 1 and is kept in the box even if
                            ' a later check fails.
                            TxEngDesc.Text = TxEngDesc.Text & "="
                        End If
                    End If
                    ' Message 20013 marks an empty description maximum.
                    If Trim(TxEngDescMax.Text) = "" Then
                        MessageBox.Show(ResString("20013", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 7
                        TxEngDescMax.Focus()
                        Exit Sub
                    End If

                    ' cNotZero gets the untrimmed text of TxEngDescMax.
                    If cNotZero(TxEngDescMax.Text) = False Then
                        MessageBox.Show(ResString("21028", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 7
                        TxEngDescMax.Focus()
                        Exit Sub
                    End If

                    ' Message 20014 marks an empty keyword field. A missing "=" is repaired rather
                    ' than rejected.
                    If Trim(TxEngKeyw.Text) = "" Then
                        MessageBox.Show(ResString("20014", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 7
                        TxEngKeyw.Focus()
                        Exit Sub
                    Else
                        pos = InStr(TxEngKeyw.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            TxEngKeyw.Text = TxEngKeyw.Text & "="
                        End If
                    End If
                    ' Message 20015 marks an empty keyword maximum, followed by the cNotZero test.
                    If Trim(TxEngKeywMax.Text) = "" Then
                        MessageBox.Show(ResString("20015", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 7
                        TxEngKeywMax.Focus()
                        Exit Sub
                    End If

                    ' The shared 21028 message is shown for TxEngKeywMax.
                    If cNotZero(TxEngKeywMax.Text) = False Then
                        MessageBox.Show(ResString("21028", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 7
                        TxEngKeywMax.Focus()
                        Exit Sub
                    End If

                    ' The category rule is the same as in case 1: "=" required and not as the last
                    ' character.
                    If Trim(TxEngCategorie.Text) = "" Then
                        ' An empty category gives 20016, and a missing or trailing "=" gives
                        ' 20017.
                        MessageBox.Show(ResString("20016", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 7
                        TxEngCategorie.Focus()
                        Exit Sub
                    Else
                        pos = InStr(TxEngCategorie.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            ' Unlike the title and keyword fields, a category without "=" is
                            ' rejected.
                            MessageBox.Show(ResString("20017", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 7
                            TxEngCategorie.Focus()
                            Exit Sub
                        End If
                        trimmedLength = Len(Trim(TxEngCategorie.Text))
                        ' Example: "cat=3" gives pos 4 and trimmedLength 5 and passes, while
                        ' "cat=" gives 4 and 4 and fails.
                        If pos = trimmedLength Then
                            MessageBox.Show(ResString("20017", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 7
                            TxEngCategorie.Focus()
                            Exit Sub
                        End If
                    End If
                    ' The add URL field gets "=" appended when missing.
                    If Trim(TxEngAddUrl.Text) = "" Then
                        ' The add URL field uses the entry URL message 20026 and the same append
                        ' rule.
                        MessageBox.Show(ResString("20026", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 7
                        TxEngAddUrl.Focus()
                        Exit Sub
                    Else
                        pos = InStr(TxEngAddUrl.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            ' Example: "add" becomes "add=".
                            TxEngAddUrl.Text = TxEngAddUrl.Text & "="
                        End If
                    End If

                    ' Email here is repaired the same way, not rejected.
                    If Trim(TxEngeMail.Text) = "" Then
                        ' Message 20019 marks an empty email. A non-empty email is only repaired.
                        MessageBox.Show(ResString("20019", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 7
                        TxEngeMail.Focus()
                        Exit Sub
                    Else
                        pos = InStr(TxEngeMail.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            TxEngeMail.Text = TxEngeMail.Text & "="
                        End If
                    End If
                    ' Message 20018 covers all three password failures here: empty, missing "="
                    ' and trailing "=".
                    If Trim(TxEngPass.Text) = "" Then
                        MessageBox.Show(ResString("20018", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 7
                        TxEngPass.Focus()
                        Exit Sub
                    Else

                        ' The password entry needs "=" with a value after it. A missing "=" and a
                        ' trailing "=" both give message 20018.
                        pos = InStr(TxEngPass.Text, rwertpruf, CompareMethod.Text)
                        If pos > 0 Then
                            trimmedLength = Len(Trim(TxEngPass.Text))
                            ' Example: "pw=x" gives pos 3 and trimmedLength 4 and passes, while
                            ' "pw=" gives 3 and 3 and is rejected.
                            If trimmedLength = pos Then
                                MessageBox.Show(ResString("20018", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Tabopt.SelectedIndex = 7
                                TxEngPass.Focus()
                                Exit Sub
                            End If
                        Else
                            ' A password without any "=" reaches this Else branch and is not
                            ' repaired, unlike email or title.
                            MessageBox.Show(ResString("20018", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 7
                            TxEngPass.Focus()
                            Exit Sub
                        End If

                    End If
                    ' Message 21026 belongs only to TxEngAgb.
                    If Trim(TxEngAgb.Text) = "" Then
                        MessageBox.Show(ResString("21026", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 7
                        TxEngAgb.Focus()
                        Exit Sub
                    Else

                        ' TxEngAgb follows the password rule, "=" present and not last, with
                        ' message 21026.
                        pos = InStr(TxEngAgb.Text, rwertpruf, CompareMethod.Text)
                        If pos > 0 Then
                            trimmedLength = Len(Trim(TxEngAgb.Text))
                            ' "agb=1" gives pos 4 and trimmedLength 5 and passes, while "agb="
                            ' gives 4 and 4 and fails.
                            If trimmedLength = pos Then
                                MessageBox.Show(ResString("21026", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Tabopt.SelectedIndex = 7
                                TxEngAgb.Focus()
                                Exit Sub
                            End If
                        Else
                            ' A missing "=" in TxEngAgb is rejected, not appended.
                            MessageBox.Show(ResString("21026", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 7
                            TxEngAgb.Focus()
                            Exit Sub
                        End If

                    End If
                    ' The wait time comes last in case 2. Its empty check is the final gate before
                    ' saving.
                    If Trim(TxEngWtime.Text) = "" Then
                        MessageBox.Show(ResString("20024", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 7
                        TxEngWtime.Focus()
                        Exit Sub
                    Else
                        ' Stored in v_cEngWaitTime as the last check of case 2, so everything
                        ' before it passed.
                        v_cEngWaitTime = TxEngWtime.Text

                    End If
                ' Case 3 reports runtime errors under 106 and shows its failures on tab 8. It has
                ' title and description maxima but no keyword or password fields, and it ends with
                ' TxGoss_Add and the wait time.
                Case 3
                    '************************************************************
                    '*               Beginn der Prüfung Goossearch
                    '************************************************************
                    cError_No = "106"
                    ' Case 3 repeats the URL rules on tab 8. Unlike cases 1 and 2 it has no
                    ' keyword field.
                    pos = InStr(TxGoss_Ubg_Url.Text, bannedText, CompareMethod.Text)
                    If pos > 0 Then
                        MessageBox.Show(ResString("20006", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 8
                        TxGoss_Ubg_Url.Focus()
                        Exit Sub
                    End If
                    ' Containment test only, as in case 1.
                    pos = InStr(TxGoss_Ubg_Url.Text, http, CompareMethod.Text)
                    If pos = 0 Then
                        MessageBox.Show(ResString("20010", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 8
                        TxGoss_Ubg_Url.Focus()
                        Exit Sub
                    End If
                    ' A missing "?" gives 20007.
                    pos = InStr(TxGoss_Ubg_Url.Text, fragez, CompareMethod.Text)
                    If pos = 0 Then
                        MessageBox.Show(ResString("20007", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 8
                        TxGoss_Ubg_Url.Focus()
                        Exit Sub
                    End If
                    ' The verb field must only be non-empty.
                    If Trim(TxGoss_Vbz.Text) = "" Then
                        MessageBox.Show(ResString("20008", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 8
                        TxGoss_Vbz.Focus()
                        Exit Sub
                    End If
                    ' Title empty gives 20009, and a non-empty title has "=" appended if it lacks
                    ' one.
                    If Trim(TxGoss_Title.Text) = "" Then
                        MessageBox.Show(ResString("20009", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 8
                        TxGoss_Title.Focus()
                        Exit Sub
                    Else
                        pos = InStr(TxGoss_Title.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            TxGoss_Title.Text = TxGoss_Title.Text & "="
                        End If
                    End If
                    ' Empty maximum gives 20011.
                    If Trim(TxGoss_Title_Maxc.Text) = "" Then
                        MessageBox.Show(ResString("20011", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 8
                        TxGoss_Title_Maxc.Focus()
                        Exit Sub
                    End If
                    ' cNotZero runs on non-blank text only. On failure the shared 21028 message is
                    ' shown.
                    If cNotZero(TxGoss_Title_Maxc.Text) = False Then
                        MessageBox.Show(ResString("21028", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 8
                        TxGoss_Title_Maxc.Focus()
                        Exit Sub
                    End If
                    ' Description empty gives 20012, and a non-empty one is repaired with "=".
                    If Trim(TxGoss_Desc.Text) = "" Then
                        MessageBox.Show(ResString("20012", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 8
                        TxGoss_Desc.Focus()
                        Exit Sub
                    Else
                        pos = InStr(TxGoss_Desc.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            TxGoss_Desc.Text = TxGoss_Desc.Text & "="
                        End If
                    End If
                    ' Empty maximum gives 20013.
                    If Trim(TxGoss_Desc_Maxc.Text) = "" Then
                        MessageBox.Show(ResString("20013", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 8
                        TxGoss_Desc_Maxc.Focus()
                        Exit Sub
                    End If
                    ' Failure shows 21028 with TxGoss_Desc_Maxc focused.
                    If cNotZero(TxGoss_Desc_Maxc.Text) = False Then
                        MessageBox.Show(ResString("21028", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 8
                        TxGoss_Desc_Maxc.Focus()
                        Exit Sub
                    End If

                    ' The category rule is the same as in case 1.
                    If Trim(TxGoss_Cat.Text) = "" Then
                        ' Category empty gives 20016.
                        MessageBox.Show(ResString("20016", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 8
                        TxGoss_Cat.Focus()
                        Exit Sub
                    Else
                        pos = InStr(TxGoss_Cat.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            ' A missing "=" gives 20017 and is not repaired.
                            MessageBox.Show(ResString("20017", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 8
                            TxGoss_Cat.Focus()
                            Exit Sub
                        End If
                        trimmedLength = Len(Trim(TxGoss_Cat.Text))
                        ' "=" as the last non-blank character also gives 20017.
                        If pos = trimmedLength Then
                            MessageBox.Show(ResString("20017", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 8
                            TxGoss_Cat.Focus()
                            Exit Sub
                        End If
                    End If
                    ' Add URL empty gives 20026, and a missing "=" is appended.
                    If Trim(TxGoss_Add_Url.Text) = "" Then
                        MessageBox.Show(ResString("20026", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 8
                        TxGoss_Add_Url.Focus()
                        Exit Sub
                    Else
                        pos = InStr(TxGoss_Add_Url.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            TxGoss_Add_Url.Text = TxGoss_Add_Url.Text & "="
                        End If
                    End If
                    ' The contact name follows the case 1 name rule: "=" required with a value
                    ' after it.
                    If Trim(TxGoss_CName.Text) = "" Then
                        ' The name empty test stands on its own, and the "=" rules follow.
                        MessageBox.Show(ResString("20025", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 8
                        TxGoss_CName.Focus()
                        Exit Sub
                    End If
                    pos = InStr(TxGoss_CName.Text, rwertpruf, CompareMethod.Text)
                    If pos > 0 Then
                        trimmedLength = Len(Trim(TxGoss_CName.Text))
                        ' Example: "cn=Bo" gives pos 3 and trimmedLength 5 and passes, while "cn="
                        ' gives 3 and 3 and fails.
                        If trimmedLength = pos Then
                            MessageBox.Show(ResString("20025", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 8
                            TxGoss_CName.Focus()
                            Exit Sub
                        End If
                    Else
                        ' A name without "=" is rejected with 20025 rather than repaired.
                        MessageBox.Show(ResString("20025", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 8
                        TxGoss_CName.Focus()
                        Exit Sub
                    End If
                    ' Email empty gives 20019, and a missing "=" is appended.
                    If Trim(TxGoss_CMail.Text) = "" Then
                        MessageBox.Show(ResString("20019", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 8
                        TxGoss_CMail.Focus()
                        Exit Sub
                    Else
                        pos = InStr(TxGoss_CMail.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            TxGoss_CMail.Text = TxGoss_CMail.Text & "="
                        End If
                    End If
                    ' TxGoss_Add needs "=" with a value after it, reported as message 21027 for
                    ' empty, missing and trailing alike.
                    If Trim(TxGoss_Add.Text) = "" Then
                        ' For TxGoss_Add, emptiness, a missing "=" and a trailing "=" all end on
                        ' tab 8 with 21027.
                        MessageBox.Show(ResString("21027", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 8
                        TxGoss_Add.Focus()
                        Exit Sub
                    Else
                        pos = InStr(TxGoss_Add.Text, rwertpruf, CompareMethod.Text)
                        If pos > 0 Then
                            trimmedLength = Len(Trim(TxGoss_Add.Text))
                            ' "add=yes" gives pos 4 and trimmedLength 7 and passes, while "add= "
                            ' trims to length 4, equals pos 4 and fails.
                            If trimmedLength = pos Then
                                MessageBox.Show(ResString("21027", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Tabopt.SelectedIndex = 8
                                TxGoss_Add.Focus()
                                Exit Sub
                            End If
                        Else
                            MessageBox.Show(ResString("21027", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 8
                            TxGoss_Add.Focus()
                            Exit Sub
                        End If

                    End If
                    ' The wait time is the final check of case 3. Passing it leads straight to
                    ' saving.
                    If Trim(TxGoss_WaitTime.Text) = "" Then
                        MessageBox.Show(ResString("20024", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 8
                        TxGoss_WaitTime.Focus()
                        Exit Sub
                    Else
                        ' Stored in v_cGoosWaitTime as the last check of case 3.
                        v_cGoosWaitTime = TxGoss_WaitTime.Text
                    End If
                ' Case 4 reports runtime errors under 107 and shows its failures on tab 9. It is
                ' the only case with the skippable reserve fields and the mailing field.
                Case 4
                    cError_No = "107"
                    ' Case 4 applies the same URL rules on tab 9.
                    pos = InStr(Tx_Ps_GoUrl.Text, bannedText, CompareMethod.Text)
                    ' A URL containing bannedText is refused first, with 20006.
                    If pos > 0 Then
                        MessageBox.Show(ResString("20006", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 9
                        Tx_Ps_GoUrl.Focus()
                        Exit Sub
                    End If
                    pos = InStr(Tx_Ps_GoUrl.Text, http, CompareMethod.Text)
                    If pos = 0 Then
                        MessageBox.Show(ResString("20010", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 9
                        Tx_Ps_GoUrl.Focus()
                        Exit Sub
                    End If
                    ' A missing "?" gives 20007.
                    pos = InStr(Tx_Ps_GoUrl.Text, fragez, CompareMethod.Text)
                    If pos = 0 Then
                        MessageBox.Show(ResString("20007", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 9
                        Tx_Ps_GoUrl.Focus()
                        Exit Sub
                    End If
                    ' The verb field only has to be non-empty.
                    If Trim(Tx_Ps_Verbz.Text) = "" Then
                        MessageBox.Show(ResString("20008", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 9
                        Tx_Ps_Verbz.Focus()
                        Exit Sub
                    End If

                    ' Title empty gives 20009, and a missing "=" is appended.
                    If Trim(Tx_Ps_Title.Text) = "" Then
                        MessageBox.Show(ResString("20009", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 9
                        Tx_Ps_Title.Focus()
                        Exit Sub
                    Else
                        pos = InStr(Tx_Ps_Title.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            Tx_Ps_Title.Text = Tx_Ps_Title.Text & "="
                        End If
                    End If
                    ' Empty title maximum gives 20011.
                    If Trim(Tx_Ps_Title_Maxz.Text) = "" Then
                        MessageBox.Show(ResString("20011", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 9
                        Tx_Ps_Title_Maxz.Focus()
                        Exit Sub
                    End If
                    ' A cNotZero failure gives 21028.
                    If cNotZero(Tx_Ps_Title_Maxz.Text) = False Then
                        MessageBox.Show(ResString("21028", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 9
                        Tx_Ps_Title_Maxz.Focus()
                        Exit Sub
                    End If

                    ' Description empty gives 20012, and a missing "=" is appended.
                    If Trim(Tx_Ps_Description.Text) = "" Then
                        MessageBox.Show(ResString("20012", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 9
                        Tx_Ps_Description.Focus()
                        Exit Sub
                    Else
                        pos = InStr(Tx_Ps_Description.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            Tx_Ps_Description.Text = Tx_Ps_Description.Text & "="
                        End If
                    End If
                    ' Empty description maximum gives 20013.
                    If Trim(Tx_Ps_Description_Maxz.Text) = "" Then
                        MessageBox.Show(ResString("20013", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 9
                        Tx_Ps_Description_Maxz.Focus()
                        Exit Sub
                    End If
                    ' A cNotZero failure gives 21028.
                    If cNotZero(Tx_Ps_Description_Maxz.Text) = False Then
                        MessageBox.Show(ResString("21028", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 9
                        Tx_Ps_Description_Maxz.Focus()
                        Exit Sub
                    End If

                    ' Keywords empty gives 20014. Case 4 keywords cannot be skipped, unlike those
                    ' of cases 5 and 6.
                    If Trim(Tx_Ps_Keywords.Text) = "" Then
                        MessageBox.Show(ResString("20014", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 9
                        Tx_Ps_Keywords.Focus()
                        Exit Sub
                    Else
                        pos = InStr(Tx_Ps_Keywords.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            Tx_Ps_Keywords.Text = Tx_Ps_Keywords.Text & "="
                        End If
                    End If
                    ' Empty keyword maximum gives 20015.
                    If Trim(Tx_Ps_Keywords_Maxz.Text) = "" Then
                        MessageBox.Show(ResString("20015", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 9
                        Tx_Ps_Keywords_Maxz.Focus()
                        Exit Sub
                    End If
                    ' A cNotZero failure gives 21028.
                    If cNotZero(Tx_Ps_Keywords_Maxz.Text) = False Then
                        MessageBox.Show(ResString("21028", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 9
                        Tx_Ps_Keywords_Maxz.Focus()
                        Exit Sub
                    End If
                    ' The category rule is the same as in case 1.
                    If Trim(Tx_Ps_Category.Text) = "" Then
                        ' Category empty gives 20016, and a missing or trailing "=" gives 20017.
                        MessageBox.Show(ResString("20016", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 9
                        Tx_Ps_Category.Focus()
                        Exit Sub
                    Else
                        pos = InStr(Tx_Ps_Category.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            MessageBox.Show(ResString("20017", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 9
                            Tx_Ps_Category.Focus()
                            Exit Sub
                        End If
                        trimmedLength = Len(Trim(Tx_Ps_Category.Text))
                        ' Example: "c=9" gives pos 2 and trimmedLength 3 and passes.
                        If pos = trimmedLength Then
                            MessageBox.Show(ResString("20017", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 9
                            Tx_Ps_Category.Focus()
                            Exit Sub
                        End If
                    End If
                    ' Tx_Ps_Pass_1 follows the password rule: "=" present and not the last
                    ' character.
                    If Trim(Tx_Ps_Pass_1.Text) = "" Then
                        ' Password empty gives 20018, and the "=" rules below use the same code.
                        MessageBox.Show(ResString("20018", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 9
                        Tx_Ps_Pass_1.Focus()
                        Exit Sub
                    Else

                        pos = InStr(Tx_Ps_Pass_1.Text, rwertpruf, CompareMethod.Text)
                        If pos > 0 Then
                            trimmedLength = Len(Trim(Tx_Ps_Pass_1.Text))
                            ' "p=1" gives pos 2 and trimmedLength 3 and passes, while "p=" gives 2
                            ' and 2 and fails.
                            If trimmedLength = pos Then
                                MessageBox.Show(ResString("20018", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Tabopt.SelectedIndex = 9
                                Tx_Ps_Pass_1.Focus()
                                Exit Sub
                            End If
                        Else
                            MessageBox.Show(ResString("20018", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 9
                            Tx_Ps_Pass_1.Focus()
                            Exit Sub
                        End If

                    End If

                    ' Email is repaired, not rejected, when "=" is missing.
                    If Trim(Tx_Ps_Email.Text) = "" Then
                        ' Email empty gives 20019, and a missing "=" is appended.
                        MessageBox.Show(ResString("20019", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 9
                        Tx_Ps_Email.Focus()
                        Exit Sub
                    Else
                        pos = InStr(Tx_Ps_Email.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            Tx_Ps_Email.Text = Tx_Ps_Email.Text & "="
                        End If
                    End If

                    ' The name follows the same rule as in case 1, with message 20025.
                    If Trim(Tx_Ps_Name.Text) = "" Then
                        ' Name empty gives 20025.
                        MessageBox.Show(ResString("20025", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 9
                        Tx_Ps_Name.Focus()
                        Exit Sub
                    End If
                    pos = InStr(Tx_Ps_Name.Text, rwertpruf, CompareMethod.Text)
                    If pos > 0 Then
                        trimmedLength = Len(Trim(Tx_Ps_Name.Text))
                        ' As in case 1, "=" must be present and must not be the last non-blank
                        ' character.
                        If trimmedLength = pos Then
                            MessageBox.Show(ResString("20025", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 9
                            Tx_Ps_Name.Focus()
                            Exit Sub
                        End If
                    Else
                        MessageBox.Show(ResString("20025", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 9
                        Tx_Ps_Name.Focus()
                        Exit Sub
                    End If

                    ' Reserve 1 is skipped only when its trimmed text equals the value of skipMarker,
                    ' ignoring case, so "NOTHING " skips and "r1=nothing" does not. Any other text
                    ' must be non-empty and gets "=" appended when it has none.
                    If LCase(Trim(Tx_Ps_Reserve_1.Text)) <> LCase(skipMarker) Then
                        '* In Lcase müssen wir dieses aufbereiten.
                        'These statement will pass when you did not enter the Reserve 1. But it results error if you enter .
                        If Trim(Tx_Ps_Reserve_1.Text) = "" Then
                            ' An empty reserve box does not equal skipMarker, so it reaches this
                            ' test and fails with 20020. To leave the field out, the user enters
                            ' the marker text itself.
                            MessageBox.Show(ResString("20020", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 9
                            Tx_Ps_Reserve_1.Focus()
                            Exit Sub
                        Else
                            pos = InStr(Tx_Ps_Reserve_1.Text, rwertpruf, CompareMethod.Text)
                            If pos = 0 Then
                                ' A reserve entry without "=" is repaired. "r1" becomes "r1=".
                                Tx_Ps_Reserve_1.Text = Tx_Ps_Reserve_1.Text & "="
                            End If
                        End If

                    End If
                    ' Reserve 2 follows the Reserve 1 rule, an exact match of the value of skipMarker
                    ' to skip, with message 20021.
                    If LCase(Trim(Tx_Ps_Reserve_2.Text)) <> LCase(skipMarker) Then
                        'These statement will pass when you did not enter the Reserve 2. But it results error if you enter .
                        If Trim(Tx_Ps_Reserve_2.Text) = "" Then
                            ' Like Reserve 1, an empty box is not the marker and fails here with
                            ' 20021.
                            MessageBox.Show(ResString("20021", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 9
                            Tx_Ps_Reserve_2.Focus()
                            Exit Sub
                        Else
                            pos = InStr(Tx_Ps_Reserve_2.Text, rwertpruf, CompareMethod.Text)
                            If pos = 0 Then
                                ' A missing "=" is appended, as for Reserve 1.
                                Tx_Ps_Reserve_2.Text = Tx_Ps_Reserve_2.Text & "="
                            End If
                        End If

                    End If

                    ' The entry URL gets "=" appended when missing.
                    If Trim(Tx_Ps_Eintrurl.Text) = "" Then
                        ' Entry URL empty gives 20026.
                        MessageBox.Show(ResString("20026", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 9
                        Tx_Ps_Eintrurl.Focus()
                        Exit Sub
                    Else
                        pos = InStr(Tx_Ps_Eintrurl.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            Tx_Ps_Eintrurl.Text = Tx_Ps_Eintrurl.Text & "="
                        End If
                    End If

                    ' The mailing field must contain "=", but unlike a category it may end with
                    ' it, so "mail=" is accepted. A missing "=" is an error here, not something
                    ' repaired.
                    If Trim(Tx_PS_Mailing.Text) = "" Then
                        ' Message 20022 covers both an empty mailing field and one without "=".
                        MessageBox.Show(ResString("20022", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 9
                        Tx_PS_Mailing.Focus()
                        Exit Sub
                    Else
                        pos = InStr(Tx_PS_Mailing.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            ' No trailing "=" test follows, so "mail=" passes once "=" is found.
                            MessageBox.Show(ResString("20022", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 9
                            Tx_PS_Mailing.Focus()
                            Exit Sub
                        End If

                    End If
                    ' The hidden field has the same rule as mailing: "=" required, trailing "="
                    ' allowed, message 20023.
                    If Trim(Tx_Ps_Hidden.Text) = "" Then
                        ' Message 20023 covers both failures of the hidden field.
                        MessageBox.Show(ResString("20023", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 9
                        Tx_Ps_Hidden.Focus()
                        Exit Sub
                    Else
                        pos = InStr(Tx_Ps_Hidden.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            ' A hidden entry without "=" is refused, not appended.
                            MessageBox.Show(ResString("20023", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 9
                            Tx_Ps_Hidden.Focus()
                            Exit Sub
                        End If

                    End If
                    ' Stored in cPs_Wait as the last check of case 4.
                    If Trim(Tx_Ps_Wait.Text) = "" Then
                        ' The wait time is the final check of case 4.
                        MessageBox.Show(ResString("20024", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 9
                        Tx_Ps_Wait.Focus()
                        Exit Sub
                    Else
                        ' The untrimmed box text goes into cPs_Wait with no numeric test.
                        cPs_Wait = Tx_Ps_Wait.Text
                    End If
                ' Case 5 reports runtime errors under 108 and shows its failures on tab 10. It
                ' mixes two skip styles: containment for keywords, optional categories and
                ' address, and an exact match for city and download URL.
                Case 5
                    '************************************************************
                    '*               Beginn der Prüfung Ilseube
                    '************************************************************
                    cError_No = "108"
                    ' Case 5 applies the same URL rules on tab 10.
                    pos = InStr(Tx_Iu_GoUrl.Text, bannedText, CompareMethod.Text)
                    ' A URL containing bannedText is refused with 20006.
                    If pos > 0 Then
                        MessageBox.Show(ResString("20006", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 10
                        Tx_Iu_GoUrl.Focus()
                        Exit Sub
                    End If
                    pos = InStr(Tx_Iu_GoUrl.Text, http, CompareMethod.Text)
                    If pos = 0 Then
                        MessageBox.Show(ResString("20010", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 10
                        Tx_Iu_GoUrl.Focus()
                        Exit Sub
                    End If
                    ' A missing "?" gives 20007.
                    pos = InStr(Tx_Iu_GoUrl.Text, fragez, CompareMethod.Text)
                    If pos = 0 Then
                        MessageBox.Show(ResString("20007", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 10
                        Tx_Iu_GoUrl.Focus()
                        Exit Sub
                    End If
                    ' The verb field only has to be non-empty.
                    If Trim(Tx_Iu_Verbz.Text) = "" Then
                        MessageBox.Show(ResString("20008", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 10
                        Tx_Iu_Verbz.Focus()
                        Exit Sub
                    End If

                    ' Title empty gives 20009, and a missing "=" is appended.
                    If Trim(Tx_Iu_Title.Text) = "" Then
                        MessageBox.Show(ResString("20009", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 10
                        Tx_Iu_Title.Focus()
                        Exit Sub
                    Else
                        pos = InStr(Tx_Iu_Title.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            Tx_Iu_Title.Text = Tx_Iu_Title.Text & "="
                        End If
                    End If
                    ' Empty title maximum gives 20011.
                    If Trim(Tx_Iu_Title_Maxz.Text) = "" Then
                        MessageBox.Show(ResString("20011", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 10
                        Tx_Iu_Title_Maxz.Focus()
                        Exit Sub
                    End If
                    ' A cNotZero failure gives 21028.
                    If cNotZero(Tx_Iu_Title_Maxz.Text) = False Then
                        MessageBox.Show(ResString("21028", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 10
                        Tx_Iu_Title_Maxz.Focus()
                        Exit Sub
                    End If

                    ' Description empty gives 20012, and a missing "=" is appended.
                    If Trim(Tx_Iu_Description.Text) = "" Then
                        MessageBox.Show(ResString("20012", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 10
                        Tx_Iu_Description.Focus()
                        Exit Sub
                    Else
                        pos = InStr(Tx_Iu_Description.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            Tx_Iu_Description.Text = Tx_Iu_Description.Text & "="
                        End If
                    End If
                    ' Empty description maximum gives 20013.
                    If Trim(Tx_Iu_Description_Maxz.Text) = "" Then
                        MessageBox.Show(ResString("20013", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 10
                        Tx_Iu_Description_Maxz.Focus()
                        Exit Sub
                    End If
                    ' A cNotZero failure gives 21028.
                    If cNotZero(Tx_Iu_Description_Maxz.Text) = False Then
                        MessageBox.Show(ResString("21028", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 10
                        Tx_Iu_Description_Maxz.Focus()
                        Exit Sub
                    End If

                    ' Keyword checks are skipped when the text contains the value of skipMarker
                    ' anywhere, in any letter case, for example "Nothing" or "keywords=nothing".
                    ' This is a containment test. The Reserve, City and DownloadUrl fields instead
                    ' require the whole trimmed text to equal it.
                    pos = InStr(LCase(Tx_Iu_Keywords.Text), skipMarker, CompareMethod.Text)

                    ' pos = 0 means the marker is absent, so the full checks run. For "kw" they
                    ' run, while for "kw=Nothing" the field is skipped and no "=" is appended. An
                    ' empty box does not contain the marker and goes on to the 21019 test.
                    If pos = 0 Then
                        ' Message 21019 marks an empty keyword field that was not skipped.
                        If Trim(Tx_Iu_Keywords.Text) = "" Then
                            MessageBox.Show(ResString("21019", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 10
                            Tx_Iu_Keywords.Focus()
                            Exit Sub
                        Else
                            pos = InStr(Tx_Iu_Keywords.Text, rwertpruf, CompareMethod.Text)
                            If pos = 0 Then
                                ' This runs only for keywords that were not skipped. "kw" becomes
                                ' "kw=".
                                Tx_Iu_Keywords.Text = Tx_Iu_Keywords.Text & "="
                            End If
                            ' The keyword maximum is checked only when keywords are not skipped.
                            ' With skipped keywords an empty maximum passes unchecked. Its
                            ' messages are 21020 and 21028.
                            If Trim(Tx_Iu_Keywords_Maxz.Text) = "" Then
                                ' Message 21020 marks an empty keyword maximum, checked only on
                                ' the non-skipped path.
                                MessageBox.Show(ResString("21020", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Tabopt.SelectedIndex = 10
                                Tx_Iu_Keywords_Maxz.Focus()
                                Exit Sub
                            End If
                            ' A cNotZero failure gives 21028.
                            If cNotZero(Tx_Iu_Keywords_Maxz.Text) = False Then
                                MessageBox.Show(ResString("21028", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Tabopt.SelectedIndex = 10
                                Tx_Iu_Keywords_Maxz.Focus()
                                Exit Sub
                            End If
                        End If
                    End If

                    ' The main category cannot be skipped. Only the two optional categories below
                    ' honour the value of skipMarker.
                    If Trim(Tx_Iu_Category.Text) = "" Then
                        ' An empty main category gives 20016.
                        MessageBox.Show(ResString("20016", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 10
                        Tx_Iu_Category.Focus()
                        Exit Sub
                    Else
                        pos = InStr(Tx_Iu_Category.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            ' A missing "=" gives 20017.
                            MessageBox.Show(ResString("20017", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 10
                            Tx_Iu_Category.Focus()
                            Exit Sub
                        End If
                        trimmedLength = Len(Trim(Tx_Iu_Category.Text))
                        ' A trailing "=" gives 20017.
                        If pos = trimmedLength Then
                            MessageBox.Show(ResString("20017", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 10
                            Tx_Iu_Category.Focus()
                            Exit Sub
                        End If
                    End If

                    ' Optional category 1 is skipped when its text contains the value of skipMarker.
                    ' Otherwise it follows the category rule with its own messages, 21006 when
                    ' empty and 21007 when "=" is missing or last.
                    pos = InStr(LCase(Tx_Iu_Op_1_Category.Text), skipMarker, CompareMethod.Text)

                    ' Because the containment test looks at the whole text, "c1=nothingelse" also
                    ' counts as skipped.
                    If pos = 0 Then
                        If Trim(Tx_Iu_Op_1_Category.Text) = "" Then
                            ' Message 21006 marks an empty optional category 1 that was not
                            ' skipped.
                            MessageBox.Show(ResString("21006", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 10
                            Tx_Iu_Op_1_Category.Focus()
                            Exit Sub
                        Else
                            pos = InStr(Tx_Iu_Op_1_Category.Text, rwertpruf, CompareMethod.Text)
                            If pos = 0 Then
                                ' Message 21007 is shown when "=" is missing.
                                MessageBox.Show(ResString("21007", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Tabopt.SelectedIndex = 10
                                Tx_Iu_Op_1_Category.Focus()
                                Exit Sub
                            End If
                            trimmedLength = Len(Trim(Tx_Iu_Op_1_Category.Text))
                            ' "o1=5" gives pos 3 and trimmedLength 4 and passes, while "o1=" gives
                            ' 3 and 3 and fails with 21007.
                            If pos = trimmedLength Then
                                MessageBox.Show(ResString("21007", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Tabopt.SelectedIndex = 10
                                Tx_Iu_Op_1_Category.Focus()
                                Exit Sub
                            End If
                        End If
                    End If
                    ' Optional category 2 is handled the same way, with messages 21008 and 21009.
                    pos = InStr(LCase(Tx_Iu_Op_2_Category.Text), skipMarker, CompareMethod.Text)
                    ' Optional category 2 is skipped when the marker is found anywhere in its
                    ' lowercased text.
                    If pos = 0 Then
                        If Trim(Tx_Iu_Op_2_Category.Text) = "" Then
                            ' Message 21008 marks an empty optional category 2.
                            MessageBox.Show(ResString("21008", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 10
                            Tx_Iu_Op_2_Category.Focus()
                            Exit Sub
                        Else
                            pos = InStr(Tx_Iu_Op_2_Category.Text, rwertpruf, CompareMethod.Text)
                            If pos = 0 Then
                                ' Message 21009 marks a missing "=".
                                MessageBox.Show(ResString("21009", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Tabopt.SelectedIndex = 10
                                Tx_Iu_Op_2_Category.Focus()
                                Exit Sub
                            End If
                            trimmedLength = Len(Trim(Tx_Iu_Op_2_Category.Text))
                            ' Message 21009 also marks a trailing "=".
                            If pos = trimmedLength Then
                                MessageBox.Show(ResString("21009", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Tabopt.SelectedIndex = 10
                                Tx_Iu_Op_2_Category.Focus()
                                Exit Sub
                            End If
                        End If
                    End If

                    ' The name follows the same rule as in case 1, with message 20025.
                    If Trim(Tx_Iu_Name.Text) = "" Then
                        ' Name empty gives 20025.
                        MessageBox.Show(ResString("20025", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 10
                        Tx_Iu_Name.Focus()
                        Exit Sub
                    End If
                    pos = InStr(Tx_Iu_Name.Text, rwertpruf, CompareMethod.Text)
                    If pos > 0 Then
                        trimmedLength = Len(Trim(Tx_Iu_Name.Text))
                        ' "=" must not be the last non-blank character of the name.
                        If trimmedLength = pos Then
                            MessageBox.Show(ResString("20025", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 10
                            Tx_Iu_Name.Focus()
                            Exit Sub
                        End If
                    Else
                        MessageBox.Show(ResString("20025", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 10
                        Tx_Iu_Name.Focus()
                        Exit Sub
                    End If

                    ' Email empty gives 20019, and a missing "=" is appended.
                    If Trim(Tx_Iu_Email.Text) = "" Then
                        MessageBox.Show(ResString("20019", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 10
                        Tx_Iu_Email.Focus()
                        Exit Sub
                    Else
                        pos = InStr(Tx_Iu_Email.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            Tx_Iu_Email.Text = Tx_Iu_Email.Text & "="
                        End If
                    End If
                    ' The address is skipped when it contains the value of skipMarker. Otherwise it
                    ' needs "=" with a value after it, and all three failures give message 21011.
                    pos = InStr(LCase(Tx_Iu_address.Text), skipMarker, CompareMethod.Text)
                    ' Example: "addr=Nothing" contains the marker and skips the address checks.
                    ' "addr=Main St" does not and goes through them.
                    If pos = 0 Then
                        If Trim(Tx_Iu_address.Text) = "" Then
                            ' Message 21011 marks an empty address.
                            MessageBox.Show(ResString("21011", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 10
                            Tx_Iu_address.Focus()
                            Exit Sub
                        Else
                            pos = InStr(Tx_Iu_address.Text, rwertpruf, CompareMethod.Text)
                            If pos > 0 Then
                                trimmedLength = Len(Trim(Tx_Iu_address.Text))
                                ' "a=x" gives pos 2 and trimmedLength 3 and passes, while "a="
                                ' gives 2 and 2 and fails.
                                If trimmedLength = pos Then
                                    MessageBox.Show(ResString("21011", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Tabopt.SelectedIndex = 10
                                    Tx_Iu_address.Focus()
                                    Exit Sub

                                End If
                            Else
                                ' An address without "=" is rejected, not repaired.
                                MessageBox.Show(ResString("21011", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Tabopt.SelectedIndex = 10
                                Tx_Iu_address.Focus()
                                Exit Sub
                            End If
                        End If
                    End If
                    ' City is skipped only on an exact match after lowercasing and trimming, so
                    ' "city=nothing" is checked and accepted. Otherwise "=" with a value after it
                    ' is required, with message 21012.
                    If Trim(LCase(Tx_Iu_City.Text)) <> skipMarker Then
                        ' The exact-match test means an empty city does not skip. It reaches this
                        ' test and fails with 21012.
                        If Trim(Tx_Iu_City.Text) = "" Then
                            MessageBox.Show(ResString("21012", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 10
                            Tx_Iu_City.Focus()
                            Exit Sub
                        Else
                            pos = InStr(Tx_Iu_City.Text, rwertpruf, CompareMethod.Text)
                            If pos > 0 Then
                                trimmedLength = Len(Trim(Tx_Iu_City.Text))
                                ' "city=Rome" gives pos 5 and trimmedLength 9 and passes, while
                                ' "city=" gives 5 and 5 and fails.
                                If trimmedLength = pos Then
                                    MessageBox.Show(ResString("21012", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Tabopt.SelectedIndex = 10
                                    Tx_Iu_City.Focus()
                                    Exit Sub
                                End If
                            Else
                                ' A city without "=" is rejected with 21012.
                                MessageBox.Show(ResString("21012", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Tabopt.SelectedIndex = 10
                                Tx_Iu_City.Focus()
                                Exit Sub
                            End If
                        End If
                    End If
                    ' The entry URL gets "=" appended when missing.
                    If Trim(Tx_Iu_Eintrurl.Text) = "" Then
                        ' Entry URL empty gives 20026, and a missing "=" is appended.
                        MessageBox.Show(ResString("20026", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 10
                        Tx_Iu_Eintrurl.Focus()
                        Exit Sub
                    Else
                        pos = InStr(Tx_Iu_Eintrurl.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            Tx_Iu_Eintrurl.Text = Tx_Iu_Eintrurl.Text & "="
                        End If
                    End If
                    ' The download URL is skipped on an exact match of the value of skipMarker.
                    ' Otherwise it must contain "=" and may end with it, like the hidden field,
                    ' with message 21013.
                    If Trim(LCase(Tx_Iu_DownLoadUrl.Text)) <> skipMarker Then

                        ' Because the skip needs an exact match, an empty download URL lands here
                        ' and fails with 21013.
                        If Trim(Tx_Iu_DownLoadUrl.Text) = "" Then
                            MessageBox.Show(ResString("21013", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 10
                            Tx_Iu_DownLoadUrl.Focus()
                            Exit Sub
                        Else
                            pos = InStr(Tx_Iu_DownLoadUrl.Text, rwertpruf, CompareMethod.Text)
                            ' The download URL must contain "=". A trailing "=" is allowed because
                            ' there is no length test.
                            If pos = 0 Then
                                MessageBox.Show(ResString("21013", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Tabopt.SelectedIndex = 10
                                Tx_Iu_DownLoadUrl.Focus()
                                Exit Sub
                            End If

                        End If
                    End If
                    ' Same rule as the case 4 hidden field: "=" required, trailing "=" allowed.
                    If Trim(Tx_Iu_Hidden.Text) = "" Then
                        ' Hidden field empty gives 20023.
                        MessageBox.Show(ResString("20023", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 10
                        Tx_Iu_Hidden.Focus()
                        Exit Sub
                    Else
                        pos = InStr(Tx_Iu_Hidden.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            ' A hidden entry without "=" is refused with 20023.
                            MessageBox.Show(ResString("20023", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 10
                            Tx_Iu_Hidden.Focus()
                            Exit Sub
                        End If

                    End If
                    ' Stored in cIu_Wait as the last check of case 5.
                    If Trim(Tx_Iu_Wait.Text) = "" Then
                        ' The wait time is the final check of case 5.
                        MessageBox.Show(ResString("20024", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 10
                        Tx_Iu_Wait.Focus()
                        Exit Sub
                    Else
                        ' The untrimmed text goes into cIu_Wait as typed.
                        cIu_Wait = Tx_Iu_Wait.Text
                    End If
                ' Case 6 reports runtime errors under 113 and shows its failures on tab 11. It has
                ' no contact name or hidden field but adds an import key and a country field, both
                ' skippable by containment.
                Case 6
                    '************************************************************
                    '*               Beginn der Prüfung Eyesearch
                    '************************************************************
                    cError_No = "113"
                    ' Case 6 applies the same URL rules on tab 11.
                    pos = InStr(Tx_Ey_GoUrl.Text, bannedText, CompareMethod.Text)
                    ' A URL containing bannedText is refused with 20006.
                    If pos > 0 Then
                        MessageBox.Show(ResString("20006", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 11
                        Tx_Ey_GoUrl.Focus()
                        Exit Sub
                    End If
                    pos = InStr(Tx_Ey_GoUrl.Text, http, CompareMethod.Text)
                    If pos = 0 Then
                        MessageBox.Show(ResString("20010", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 11
                        Tx_Ey_GoUrl.Focus()
                        Exit Sub
                    End If
                    ' A missing "?" gives 20007.
                    pos = InStr(Tx_Ey_GoUrl.Text, fragez, CompareMethod.Text)
                    If pos = 0 Then
                        MessageBox.Show(ResString("20007", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 11
                        Tx_Ey_GoUrl.Focus()
                        Exit Sub
                    End If
                    ' The verb field only has to be non-empty.
                    If Trim(Tx_Ey_Verbz.Text) = "" Then
                        MessageBox.Show(ResString("20008", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 11
                        Tx_Ey_Verbz.Focus()
                        Exit Sub
                    End If

                    ' Title empty gives 20009, and a missing "=" is appended.
                    If Trim(Tx_Ey_Title.Text) = "" Then
                        MessageBox.Show(ResString("20009", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 11
                        Tx_Ey_Title.Focus()
                        Exit Sub
                    Else
                        pos = InStr(Tx_Ey_Title.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            Tx_Ey_Title.Text = Tx_Ey_Title.Text & "="
                        End If
                    End If
                    ' Empty title maximum gives 20011.
                    If Trim(Tx_Ey_Title_Maxz.Text) = "" Then
                        MessageBox.Show(ResString("20011", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 11
                        Tx_Ey_Title_Maxz.Focus()
                        Exit Sub
                    End If
                    ' A cNotZero failure gives 21028.
                    If cNotZero(Tx_Ey_Title_Maxz.Text) = False Then
                        MessageBox.Show(ResString("21028", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 11
                        Tx_Ey_Title_Maxz.Focus()
                        Exit Sub
                    End If

                    ' Description empty gives 20012, and a missing "=" is appended.
                    If Trim(Tx_Ey_Description.Text) = "" Then
                        MessageBox.Show(ResString("20012", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 11
                        Tx_Ey_Description.Focus()
                        Exit Sub
                    Else
                        pos = InStr(Tx_Ey_Description.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            Tx_Ey_Description.Text = Tx_Ey_Description.Text & "="
                        End If
                    End If
                    ' Empty description maximum gives 20013.
                    If Trim(Tx_Ey_Description_Maxz.Text) = "" Then
                        MessageBox.Show(ResString("20013", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 11
                        Tx_Ey_Description_Maxz.Focus()
                        Exit Sub
                    End If
                    ' A cNotZero failure gives 21028.
                    If cNotZero(Tx_Ey_Description_Maxz.Text) = False Then
                        MessageBox.Show(ResString("21028", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 11
                        Tx_Ey_Description_Maxz.Focus()
                        Exit Sub
                    End If

                    ' Containment skip as in case 5. A keyword entry containing the value of
                    ' skipMarker also skips its maximum.
                    pos = InStr(LCase(Tx_Ey_Keywords.Text), skipMarker, CompareMethod.Text)

                    ' Marker absent means the keyword checks run. An empty box goes on to message
                    ' 21019.
                    If pos = 0 Then
                        If Trim(Tx_Ey_Keywords.Text) = "" Then
                            ' Message 21019 marks an empty keyword field, as in case 5.
                            MessageBox.Show(ResString("21019", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 11
                            Tx_Ey_Keywords.Focus()
                            Exit Sub
                        Else
                            pos = InStr(Tx_Ey_Keywords.Text, rwertpruf, CompareMethod.Text)
                            If pos = 0 Then
                                ' "kw" becomes "kw=" on the non-skipped path.
                                Tx_Ey_Keywords.Text = Tx_Ey_Keywords.Text & "="
                            End If
                            ' This maximum uses message 20015 where case 5 uses 21020 for the same
                            ' role.
                            If Trim(Tx_Ey_Keywords_MaxAnz.Text) = "" Then
                                MessageBox.Show(ResString("20015", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Tabopt.SelectedIndex = 11
                                Tx_Ey_Keywords_MaxAnz.Focus()
                                Exit Sub
                            End If
                            ' A cNotZero failure gives 21028.
                            If cNotZero(Tx_Ey_Keywords_MaxAnz.Text) = False Then
                                MessageBox.Show(ResString("21028", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Tabopt.SelectedIndex = 11
                                Tx_Ey_Keywords_MaxAnz.Focus()
                                Exit Sub
                            End If
                        End If
                    End If

                    ' The main category follows the case 1 rule and cannot be skipped.
                    If Trim(Tx_Ey_Category.Text) = "" Then
                        ' Main category empty gives 20016.
                        MessageBox.Show(ResString("20016", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 11
                        Tx_Ey_Category.Focus()
                        Exit Sub
                    Else
                        pos = InStr(Tx_Ey_Category.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            MessageBox.Show(ResString("20017", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 11
                            Tx_Ey_Category.Focus()
                            Exit Sub
                        End If
                        trimmedLength = Len(Trim(Tx_Ey_Category.Text))
                        ' "cat=" fails with 20017 because pos equals the trimmed length.
                        If pos = trimmedLength Then
                            MessageBox.Show(ResString("20017", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 11
                            Tx_Ey_Category.Focus()
                            Exit Sub
                        End If
                    End If

                    ' The import key is skipped when it contains the value of skipMarker. Otherwise
                    ' it follows the category rule, and all three failures give message 22008.
                    pos = InStr(LCase(Tx_Ey_Import_Key.Text), skipMarker, CompareMethod.Text)

                    ' Example: "key=NOTHING" contains the marker and is skipped. "key=" does not
                    ' contain it and fails the trailing "=" test.
                    If pos = 0 Then
                        If Trim(Tx_Ey_Import_Key.Text) = "" Then
                            ' Message 22008 marks an empty import key that was not skipped.
                            MessageBox.Show(ResString("22008", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 11
                            Tx_Ey_Import_Key.Focus()
                            Exit Sub
                        Else
                            pos = InStr(Tx_Ey_Import_Key.Text, rwertpruf, CompareMethod.Text)
                            If pos = 0 Then
                                MessageBox.Show(ResString("22008", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Tabopt.SelectedIndex = 11
                                Tx_Ey_Import_Key.Focus()
                                Exit Sub
                            End If
                            trimmedLength = Len(Trim(Tx_Ey_Import_Key.Text))
                            ' "k=1" gives pos 2 and trimmedLength 3 and passes.
                            If pos = trimmedLength Then
                                MessageBox.Show(ResString("22008", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Tabopt.SelectedIndex = 11
                                Tx_Ey_Import_Key.Focus()
                                Exit Sub
                            End If
                        End If
                    End If

                    ' The country field is handled like the import key, with message 22009.
                    pos = InStr(LCase(Tx_Ey_Land.Text), skipMarker, CompareMethod.Text)

                    ' The country field is skipped when its lowercased text contains the marker.
                    If pos = 0 Then
                        If Trim(Tx_Ey_Land.Text) = "" Then
                            ' Message 22009 marks an empty country field.
                            MessageBox.Show(ResString("22009", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 11
                            Tx_Ey_Land.Focus()
                            Exit Sub
                        Else
                            pos = InStr(Tx_Ey_Land.Text, rwertpruf, CompareMethod.Text)
                            If pos = 0 Then
                                MessageBox.Show(ResString("22009", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Tabopt.SelectedIndex = 11
                                Tx_Ey_Land.Focus()
                                Exit Sub
                            End If
                            trimmedLength = Len(Trim(Tx_Ey_Land.Text))
                            ' A trailing "=" in the country field gives 22009.
                            If pos = trimmedLength Then
                                MessageBox.Show(ResString("22009", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Tabopt.SelectedIndex = 11
                                Tx_Ey_Land.Focus()
                                Exit Sub
                            End If
                        End If
                    End If

                    ' Email is repaired when "=" is missing, as elsewhere.
                    If Trim(Tx_Ey_Email.Text) = "" Then
                        ' Email empty gives 20019, and a missing "=" is appended.
                        MessageBox.Show(ResString("20019", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 11
                        Tx_Ey_Email.Focus()
                        Exit Sub
                    Else
                        pos = InStr(Tx_Ey_Email.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            Tx_Ey_Email.Text = Tx_Ey_Email.Text & "="
                        End If
                    End If

                    ' The entry URL gets "=" appended when missing.
                    If Trim(Tx_Ey_Eintrurl.Text) = "" Then
                        ' Entry URL empty gives 20026, and a missing "=" is appended.
                        MessageBox.Show(ResString("20026", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 11
                        Tx_Ey_Eintrurl.Focus()
                        Exit Sub
                    Else
                        pos = InStr(Tx_Ey_Eintrurl.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            Tx_Ey_Eintrurl.Text = Tx_Ey_Eintrurl.Text & "="
                        End If
                    End If
                    ' The password follows the category pattern here: "=" required and not last,
                    ' with 20018 for all failures.
                    If Trim(Tx_Ey_PassWord.Text) = "" Then
                        ' Password empty gives 20018.
                        MessageBox.Show(ResString("20018", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 11
                        Tx_Ey_PassWord.Focus()
                        Exit Sub
                    Else
                        pos = InStr(Tx_Ey_PassWord.Text, rwertpruf, CompareMethod.Text)
                        If pos = 0 Then
                            ' A password without "=" is refused here, not repaired.
                            MessageBox.Show(ResString("20018", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 11
                            Tx_Ey_PassWord.Focus()
                            Exit Sub
                        End If
                        trimmedLength = Len(Trim(Tx_Ey_PassWord.Text))
                        ' "pw=a" gives pos 3 and trimmedLength 4 and passes, while "pw=" gives 3
                        ' and 3 and fails.
                        If pos = trimmedLength Then
                            MessageBox.Show(ResString("20018", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Tabopt.SelectedIndex = 11
                            Tx_Ey_PassWord.Focus()
                            Exit Sub
                        End If
                    End If

                    ' Stored in cEy_Wait as the last check of case 6.
                    If Trim(Tx_Ey_Wait.Text) = "" Then
                        ' The wait time is the final check of case 6.
                        MessageBox.Show(ResString("20024", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Tabopt.SelectedIndex = 11
                        Tx_Ey_Wait.Focus()
                        Exit Sub
                    Else
                        ' The untrimmed text goes into cEy_Wait as typed.
                        cEy_Wait = Tx_Ey_Wait.Text
                    End If
                    '************************************************************
                    '* Ende der allgemeinen Prüfung, jetzt beginnt die Speicherung
                    '************************************************************
            End Select
            ' Saving is reached only after every general check and every check of the selected
            ' engine passed. new_data runs before editFlag is cleared, so an error inside new_data
            ' leaves editFlag True and the form open.
            cError_No = "109"
            ' Runtime errors during new_data report stage 109. new_data is also reached when
            ' User_Export matched no Case, after the general checks alone.
            new_data()
            cError_No = "110"
            ' Stage code 110 covers only this assignment. From here on editFlag is False, so an
            ' error in the later steps leaves a form whose next confirm closes it without any
            ' check or save.
            editFlag = False
            cError_No = "111"
            ' The keyword and domain filters are rebuilt after option_ini has run.
            Call option_ini()
            ' The keyword filter is rebuilt before the domain filter, and both report errors as
            ' stage 111.
            UbKwFilter()
            ' The domain filter is the last rebuild before the form closes.
            UbDomFilter()
            ' Stage code 112 covers the Close call.
            cError_No = "112"
            ' Exit Sub keeps execution from falling through into FehlerMelden after the form
            ' closes.
            Me.Close()
            ' Reaching this Exit Sub means the save and both filter rebuilds finished.
            Exit Sub
        End If
        ' Reached only when editFlag was already False. The form closes without any check or save.
        editFlag = False
        ' The form closes with no check and no save when editFlag was already False.
        Me.Close()
        ' This Exit Sub keeps the normal path out of the error handler below.
        Exit Sub

' Every runtime error raised after On Error lands here. After the message box the method ends, the
' form stays open and editFlag keeps whatever value it had.
FehlerMelden:
        ' The stack trace is appended to cError_Msg with +=, so the shown text also carries
        ' whatever cError_Msg held before.
        cError_Msg += Err.GetException.StackTrace
        ' The message is built from cErrorPrefix, the stage code, the accumulated text and cErrorSuffix,
        ' with cErrorTitle as the title. The form stays open afterwards.
        MessageBox.Show(cErrorPrefix & cError_No & cError_Msg & cErrorSuffix, cErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)

    End Sub

End Class
