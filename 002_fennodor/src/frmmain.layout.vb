Imports System.IO
Imports System.Threading
Imports System.ComponentModel
Imports XpStyles
Imports ptxp1102
Imports Microsoft.Win32
Imports SHDocVw

Partial Public Class frmmain
    Inherits System.Windows.Forms.Form

    Private Sub frmmain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim XPStyleCreate As New XpStyles.Create()
        ' Six slots, indexes 0 to 5, for the statistics rows built further down.
        Dim item(5) As ListViewItem


        cEcont = 0
        cWin_Goog_Open = False


        '#########################################################
        '#   Program Layout
        '##########################################################
        Me.SuspendLayout()

        ' Each layout value picks a combination: Top hides both the email panel and mGoogle,
        ' Bottom shows only email, Left shows only mGoogle, and Right shows both. Only the two
        ' layouts that show email set up its columns and call LoadEmailOptions, and cXPFind
        ' follows the same split.
        Select Case cXpColorStyle_No

            Case cXpColorStyle_Top
                mEmail.Visible = False
                Mnu_Option_5.Visible = False

                XpBox_eMail.Visible = False
                lvw_email.Visible = False

                Mnu_Option_5.Checked = False
                cXPFind = False
                mGoogle.Visible = False

            Case cXpColorStyle_Bottom
                mGoogle.Visible = False
                mEmail.Visible = True
                Mnu_Option_5.Visible = True

                XpBox_eMail.Visible = True
                lvw_email.Visible = True

                Mnu_Option_5.Checked = True
                cXPFind = True

                '#########################################################
                '#   Email Eigenschaften
                '##########################################################
                '{ --- Email Settings ---
                lvw_email.View = View.Details
                ' The email list gets its two columns only in this branch and the Right branch; in
                ' the other layouts it stays hidden and has no columns.
                lvw_email.Columns.Add("A", 150, HorizontalAlignment.Left)
                lvw_email.Columns.Add("B", 200, HorizontalAlignment.Left)
                LoadEmailOptions()
            Case cXpColorStyle_Left

                mGoogle.Visible = True
                mEmail.Visible = False
                Mnu_Option_5.Visible = False

                XpBox_eMail.Visible = False
                lvw_email.Visible = False

                Mnu_Option_5.Checked = False
                cXPFind = False

            Case cXpColorStyle_Right
                mGoogle.Visible = True
                mEmail.Visible = True
                Mnu_Option_5.Visible = True

                XpBox_eMail.Visible = True
                lvw_email.Visible = True

                Mnu_Option_5.Checked = True
                cXPFind = True

                '#########################################################
                '#   Email Eigenschaften
                '##########################################################
                '{ --- Email Settings ---
                lvw_email.View = View.Details
                lvw_email.Columns.Add("A", 150, HorizontalAlignment.Left)
                lvw_email.Columns.Add("B", 200, HorizontalAlignment.Left)
                LoadEmailOptions()

        End Select

        ' The two Buy menu items stay hidden unless cWinPanelPosX is set; mnu_sperren and mnu_frei
        ' touch Menu_Buy_2 under the same test.
        If cWinPanelPosX Then
            Me.Menu_Buy_1.Visible = True
            Me.Menu_Buy_2.Visible = True
        End If

        cFillCbTodo(CB_MyTodo, cTodoFileIni, 1)
        CB_MyTodo.SelectedIndex = 0
        cAktTodoFile = "todo"

        'Config Options
        Call ReadStyleIni()

        tbarp2.Text = ResString("1208", Select_Language)

        Call cVi(IsTrialReg)
        Call option_ini()
        Call lese_ToDo(datei_todo)
        UbKwFilter()
        UbDomFilter()

        Call Option_Checked()
        Call Style_Checked()

        lvw.View = View.Details
        lvw.Columns.Add("Column A", 200, HorizontalAlignment.Left)
        lvw.Columns.Add("Column B", 380, HorizontalAlignment.Left)
        lvw.Columns.Add("Column B", 50, HorizontalAlignment.Left)

        item(0) = lvw.Items.Add("Documents Visited", 0)
        item(0).SubItems.Add("0")
        item(0).SubItems.Add("")

        item(1) = lvw.Items.Add("Documents Indexed", 1)
        item(1).SubItems.Add("0")
        item(1).SubItems.Add("")

        item(2) = lvw.Items.Add("Documents Failed", 2)
        item(2).SubItems.Add("0")
        item(2).SubItems.Add("")

        item(3) = lvw.Items.Add("Documents Todo", 3)
        ' Str puts a leading space before a non-negative number, so Str(12) gives " 12", which
        ' Trim removes; toz is read only after the loading calls above have run.
        item(3).SubItems.Add(Trim(Str(toz)))
        item(3).SubItems.Add("")

        item(4) = lvw.Items.Add("Total Indexed", 4)
        item(4).SubItems.Add("0")
        item(4).SubItems.Add("")

        item(5) = lvw.Items.Add("Session Start", 5)
        item(5).SubItems.Add("00:00:00")
        item(5).SubItems.Add("")

        ' The seventh row reuses the item(5) slot because the array holds six; later code depends
        ' only on its list index, 6.
        item(5) = lvw.Items.Add("Session Time", 6)
        item(5).SubItems.Add("00:00:00")
        item(5).SubItems.Add("")

        Call mainSprache(Select_Language)

        ' Flat styling and the theme are applied after all rows and texts exist, so the recursive
        ' SetThemeMain walk reaches every child control.
        XPStyleCreate.SetControlsToFlatStyle(New Control, Me, False)
        Call Me.SetThemeMain(Me, Aktuel_Style)
        Call Color_LinkLabel()

        ' Stop starts disabled; the Go handler enables it once a run starts.
        XpLink_Stop.Enabled = False

        ' DoEvents processes pending window messages while layout is still suspended; ResumeLayout
        ' then performs the layout held back since SuspendLayout.
        Windows.Forms.Application.DoEvents()
        Me.ResumeLayout()
        '############################### END Program Layout ################################

    End Sub


    ''' <summary>
    ''' The window cannot close while a run is active (Spider_start_aktiv) or while cWin_Goog_Open
    ''' is set, and each case shows its own message. Any error in the handler also cancels the
    ''' close, so a failure here keeps the window open.
    ''' </summary>
    Private Sub frmmain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        On Error GoTo Err_h

        If Spider_start_aktiv Then
            MsgBox(ResString("972", Select_Language), MsgBoxStyle.Information, ResString("10002", Select_Language))
            e.Cancel = True
        Else
            If cWin_Goog_Open Then
                MsgBox(ResString("11801", Select_Language), MsgBoxStyle.Information, ResString("10002", Select_Language))
                e.Cancel = True
            Else
                e.Cancel = False
            End If
        End If

        Exit Sub

Err_h:
        e.Cancel = True
    End Sub


    Private Sub frmmain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        Call MySize()

    End Sub


    Private Sub MySize()

        Dim X_BoxHoch, X_LblTop As Integer
        Dim FrmWd As Integer
        Dim Breite As Integer
        Dim Start As Integer


        ' Start is the toolbar's top edge; the progress bar is placed 7 pixels below it.
        Start = tbar.Location.Y

        '#################################################
        'sichere Position
        Breite = (ClientSize.Width)

        ' At a client width of 666 pixels or less, the progress bar keeps its last position.
        ' Otherwise it is placed 360 pixels in from the right edge; for example, a width of 1000
        ' puts it at x 640.
        If ClientSize.Width > 666 Then
            Start = Start + 7

            FrmWd = Breite - 30 - 330
            pbar.Location = New System.Drawing.Point(FrmWd, Start)
        End If

        Call cXpBoxResize()

        ' Only the two layouts that show the email box resize it. Its height is the left panel
        ' height less 302, and the found labels sit 19 above that: a 600 pixel panel gives a 298
        ' pixel box with the labels at y 279.
        If (cXpColorStyle_No = cXpColorStyle_Bottom) Or (cXpColorStyle_No = cXpColorStyle_Right) Then
            X_BoxHoch = (XpPanel_Left.Height - 302)
            XpBox_eMail.Size = New System.Drawing.Size(200, X_BoxHoch)
            X_LblTop = (X_BoxHoch - 19)
            lbl_found.Location = New System.Drawing.Point(6, X_LblTop)
            lbl_foundcount.Location = New System.Drawing.Point(90, X_LblTop)
        End If
    End Sub


    ''' <summary>
    ''' The log box height is the right panel's height less 78 and less the statistics box height,
    ''' at a fixed width of 455. For example, 500 less 78 less 120 gives 302.
    ''' </summary>
    Private Sub cXpBoxResize()

        Dim yXp_hoch As Integer

        ' Log 
        yXp_hoch = XpPanel_Right.Height - 78
        ' Statistic
        Dim xBoxStats As Integer = XpBox_Stat.Height

        XpBox_Log.Size = New System.Drawing.Size(455, yXp_hoch - xBoxStats)

    End Sub


    ''' <summary>
    ''' A click on either box recomputes the log size, because the statistics box height is one of
    ''' its inputs.
    ''' </summary>
    Private Sub XpBox_Stat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles XpBox_Stat.Click

        cXpBoxResize()

    End Sub

    Private Sub XpBox_Log_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles XpBox_Log.Click

        cXpBoxResize()

    End Sub

    ' Themed the App
    Private Sub SetThemeMain(ByVal ctrl As Control, ByVal theme As ThemeStyle)

        ' Only controls that implement IThemed receive the theme, but every control's children are
        ' walked, so themed controls nested inside plain containers are still reached.
        If TypeOf ctrl Is ptxp1102.IThemed Then
            CType(ctrl, ptxp1102.IThemed).Theme = theme
        End If

        Dim ctrlChild As Control

        ' Depth-first recursion over the whole tree below ctrl.
        For Each ctrlChild In ctrl.Controls
            SetThemeMain(ctrlChild, theme)
        Next
    End Sub


    ''' <summary>
    ''' Each style handler sets the two style values, applies the theme to the whole form, saves the
    ''' choice through SaveStyleIni, and then recolors the links and check marks. vStyleColor must
    ''' exactly match one of the three strings in Color_LinkLabel, or no link colors change.
    ''' </summary>
    Private Sub Mnu_Style_Blue_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles Mnu_Style_Blue.Click

        vStyleColor = "LunaBlue"
        Aktuel_Style = style_1
        Call SetThemeMain(Me, Aktuel_Style)
        Call SaveStyleIni(style_1)
        Call Color_LinkLabel()
        Call Style_Checked()
    End Sub

    Private Sub Mnu_Style_Olive_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles Mnu_Style_Olive.Click

        vStyleColor = "LunaOlive"
        Aktuel_Style = style_2
        Call SetThemeMain(Me, Aktuel_Style)
        Call SaveStyleIni(style_2)
        Call Color_LinkLabel()
        Call Style_Checked()
    End Sub

    Private Sub Mnu_Style_Silver_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles Mnu_Style_Silver.Click

        vStyleColor = "LunaSilver"
        Aktuel_Style = style_3
        Call SetThemeMain(Me, Aktuel_Style)
        Call SaveStyleIni(style_3)
        Call Color_LinkLabel()
        Call Style_Checked()
    End Sub


    ''' <summary>
    ''' Sets the form background and all four color states of each action link to a single color, so
    ''' a link looks the same whether enabled, disabled or visited. Any vStyleColor other than the
    ''' three names leaves the colors unchanged.
    ''' </summary>
    Private Sub Color_LinkLabel()

        Select Case vStyleColor

            Case "LunaBlue"
                BackColor = SystemColors.Highlight

                XpLink_Go.DisabledLinkColor = SystemColors.Highlight
                XpLink_Go.ForeColor = SystemColors.Highlight
                XpLink_Go.LinkColor = SystemColors.Highlight
                XpLink_Go.VisitedLinkColor = SystemColors.Highlight

                XpLink_Stop.DisabledLinkColor = SystemColors.Highlight
                XpLink_Stop.ForeColor = SystemColors.Highlight
                XpLink_Stop.LinkColor = SystemColors.Highlight
                XpLink_Stop.VisitedLinkColor = SystemColors.Highlight

                XpLink_Options.DisabledLinkColor = SystemColors.Highlight
                XpLink_Options.ForeColor = SystemColors.Highlight
                XpLink_Options.LinkColor = SystemColors.Highlight
                XpLink_Options.VisitedLinkColor = SystemColors.Highlight

                XpLink_Uebergabe.DisabledLinkColor = SystemColors.Highlight
                XpLink_Uebergabe.ForeColor = SystemColors.Highlight
                XpLink_Uebergabe.LinkColor = SystemColors.Highlight
                XpLink_Uebergabe.VisitedLinkColor = SystemColors.Highlight

                XpLink_View.DisabledLinkColor = SystemColors.Highlight
                XpLink_View.ForeColor = SystemColors.Highlight
                XpLink_View.LinkColor = SystemColors.Highlight
                XpLink_View.VisitedLinkColor = SystemColors.Highlight

                Lbl_Todo.ForeColor = SystemColors.Highlight

            Case "LunaOlive"
                BackColor = Color.DarkOliveGreen

                XpLink_Go.DisabledLinkColor = Color.DarkOliveGreen
                XpLink_Go.ForeColor = Color.DarkOliveGreen
                XpLink_Go.LinkColor = Color.DarkOliveGreen
                XpLink_Go.VisitedLinkColor = Color.DarkOliveGreen

                XpLink_Stop.DisabledLinkColor = Color.DarkOliveGreen
                XpLink_Stop.ForeColor = Color.DarkOliveGreen
                XpLink_Stop.LinkColor = Color.DarkOliveGreen
                XpLink_Stop.VisitedLinkColor = Color.DarkOliveGreen

                XpLink_Options.DisabledLinkColor = Color.DarkOliveGreen
                XpLink_Options.ForeColor = Color.DarkOliveGreen
                XpLink_Options.LinkColor = Color.DarkOliveGreen
                XpLink_Options.VisitedLinkColor = Color.DarkOliveGreen

                XpLink_Uebergabe.DisabledLinkColor = Color.DarkOliveGreen
                XpLink_Uebergabe.ForeColor = Color.DarkOliveGreen
                XpLink_Uebergabe.LinkColor = Color.DarkOliveGreen
                XpLink_Uebergabe.VisitedLinkColor = Color.DarkOliveGreen

                XpLink_View.DisabledLinkColor = Color.DarkOliveGreen
                XpLink_View.ForeColor = Color.DarkOliveGreen
                XpLink_View.LinkColor = Color.DarkOliveGreen
                XpLink_View.VisitedLinkColor = Color.DarkOliveGreen

                Lbl_Todo.ForeColor = Color.DarkOliveGreen

            Case "LunaSilver"
                BackColor = Color.DimGray

                XpLink_Go.DisabledLinkColor = Color.DimGray
                XpLink_Go.ForeColor = Color.DimGray
                XpLink_Go.LinkColor = Color.DimGray
                XpLink_Go.VisitedLinkColor = Color.DimGray

                XpLink_Stop.DisabledLinkColor = Color.DimGray
                XpLink_Stop.ForeColor = Color.DimGray
                XpLink_Stop.LinkColor = Color.DimGray
                XpLink_Stop.VisitedLinkColor = Color.DimGray

                XpLink_Options.DisabledLinkColor = Color.DimGray
                XpLink_Options.ForeColor = Color.DimGray
                XpLink_Options.LinkColor = Color.DimGray
                XpLink_Options.VisitedLinkColor = Color.DimGray

                XpLink_Uebergabe.DisabledLinkColor = Color.DimGray
                XpLink_Uebergabe.ForeColor = Color.DimGray
                XpLink_Uebergabe.LinkColor = Color.DimGray
                XpLink_Uebergabe.VisitedLinkColor = Color.DimGray

                XpLink_View.DisabledLinkColor = Color.DimGray
                XpLink_View.ForeColor = Color.DimGray
                XpLink_View.LinkColor = Color.DimGray
                XpLink_View.VisitedLinkColor = Color.DimGray

                Lbl_Todo.ForeColor = Color.DimGray
        End Select

    End Sub

    '########################################################################################################

    Private Sub mFexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mFexit.Click

        If Spider_start_aktiv = True Then
            If beArb_Todo = True Then
                Call Status_Fuss_Zeile(25, 0)
                Call Status_Log_Session(23, 0, "")
                Call schreibe_ToDo(_akt_rec_doto)
                beArb_Todo = False
            End If
        End If

        Application.Exit()
    End Sub

    '***** Menü

    Private Sub mFopt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mFopt.Click

        ' ShowDialog is modal, so Option_Checked runs only after the options window closes and
        ' reflects what was changed there.
        Dim frmoption1 As New frmoption()
        frmoption1.ShowDialog(Me)
        Call Option_Checked()
    End Sub

    Private Sub mEmail_Options_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mEmail_Options.Click
        Dim Mframe As New frmemail()

        Mframe.ShowDialog(Me)
    End Sub

    Private Sub mEmail_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mEmail_Edit.Click
        Dim Mframe As New frmeditemail()

        Mframe.ShowDialog(Me)
    End Sub

    Private Sub mDadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mDadd.Click
        Dim frmaddtodo3 As New frmaddtodo()

        frmaddtodo3.ShowDialog(Me)
        ' ok_fl is read after the modal dialog returns and is cleared at once, so row 3 is
        ' refreshed from toz only after a dialog that set the flag.
        If ok_fl = True Then
            ok_fl = False
            lvw.Items(3).SubItems(1).Text = Trim(Str(toz))
        End If
    End Sub

    Private Sub mnu_sperren()

        mFopt.Enabled = False
        mFexit.Enabled = False
        mFupdate.Enabled = False
        If cWinPanelPosX Then
            Menu_Buy_2.Enabled = False
        End If

        mDadd.Enabled = False
        mDtodo.Enabled = False
        mDtodo_Create.Enabled = False

        Mnu_Option_1.Enabled = False
        Mnu_Option_2.Enabled = False
        Mnu_Option_3.Enabled = False
        Mnu_Option_4.Enabled = False

        Select Case cXpColorStyle_No
            Case cXpColorStyle_Top

            Case cXpColorStyle_Bottom
                Mnu_Option_5.Enabled = False
                mEmail_Options.Enabled = False
                mEmail_Edit.Enabled = False

            Case cXpColorStyle_Left
                mGoogle.Enabled = True

            Case cXpColorStyle_Right
                mGoogle.Enabled = True
                Mnu_Option_5.Enabled = False
                mEmail_Options.Enabled = False
                mEmail_Edit.Enabled = False
        End Select

        mDempall.Enabled = False
        mDemptodo.Enabled = False
        mDempind.Enabled = False

        mGerman.Enabled = False
        mEnglisch.Enabled = False

        mCrec.Enabled = False
        mCtocat.Enabled = False

        Mnu_Style_Blue.Enabled = False
        Mnu_Style_Olive.Enabled = False
        Mnu_Style_Silver.Enabled = False

        mHelpcon.Enabled = False
        mHelpstart.Enabled = False
        mHelpabout.Enabled = False
        mHelpReg.Enabled = False

        XpLink_Options.Enabled = False
        XpLink_Uebergabe.Enabled = False
        XpLink_View.Enabled = False

        CB_MyTodo.Enabled = False

    End Sub


    ''' <summary>
    ''' Re-enables the same items as mnu_sperren under the same layout and cWinPanelPosX tests, so
    ''' the two lists must be kept in step whenever a control is added.
    ''' </summary>
    Private Sub mnu_frei()

        mFopt.Enabled = True
        mFexit.Enabled = True
        mFupdate.Enabled = True

        If cWinPanelPosX Then
            Menu_Buy_2.Enabled = True
        End If
        mDadd.Enabled = True
        mDtodo.Enabled = True
        mDtodo_Create.Enabled = True

        Mnu_Option_1.Enabled = True
        Mnu_Option_2.Enabled = True
        Mnu_Option_3.Enabled = True
        Mnu_Option_4.Enabled = True

        Select Case cXpColorStyle_No
            Case cXpColorStyle_Top

            Case cXpColorStyle_Bottom
                Mnu_Option_5.Enabled = True
                mEmail_Options.Enabled = True
                mEmail_Edit.Enabled = True

            Case cXpColorStyle_Left
                mGoogle.Enabled = True

            Case cXpColorStyle_Right
                mGoogle.Enabled = True
                Mnu_Option_5.Enabled = True
                mEmail_Options.Enabled = True
                mEmail_Edit.Enabled = True
        End Select

        mDempall.Enabled = True
        mDemptodo.Enabled = True
        mDempind.Enabled = True

        mGerman.Enabled = True
        mEnglisch.Enabled = True

        mCrec.Enabled = True
        mCtocat.Enabled = True

        Mnu_Style_Blue.Enabled = True
        Mnu_Style_Olive.Enabled = True
        Mnu_Style_Silver.Enabled = True

        mHelpcon.Enabled = True
        mHelpstart.Enabled = True
        mHelpabout.Enabled = True
        mHelpReg.Enabled = True

        XpLink_Options.Enabled = True
        XpLink_Uebergabe.Enabled = True
        XpLink_View.Enabled = True

        CB_MyTodo.Enabled = True
    End Sub


    Private Sub XpLink_Go_LinkClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles XpLink_Go.LinkClicked

        On Error GoTo Err_h

        Dim leadTZ As Integer
        Dim trailTZ As Integer
        Dim ConfirmButtons As DialogResult
        Dim strZ As String

        strZ = "="

        If Trim(cAktTodoFile) <> "todo" Then

            ' Verifikation des Todo 
            leadTZ = InStr(cTodoCategory, strZ, CompareMethod.Text)

            If leadTZ = 0 Then
                MessageBox.Show(ResString("21040", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            trailTZ = Len(Trim(cTodoCategory))

            If leadTZ = trailTZ Then
                MessageBox.Show(ResString("21040", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If

        ' Only Yes continues; No and Cancel both end the handler.
        ConfirmButtons = MessageBox.Show(ResString("22017", Select_Language), ResString("22016", Select_Language), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        If ConfirmButtons <> Windows.Forms.DialogResult.Yes Then Exit Sub

        Dim strc2 As String

        If File.Exists(datei_option) = True Then

            If todogo.Count > 0 Then
                Call Status_Log_Session(24, 0, "")
                Call Status_Fuss_Zeile(26, 0)
                ' Menus are locked and Spider_start_aktiv is set before the thread starts, so the
                ' closing handler and the exit menu already see an active run once the worker
                ' begins.
                Call mnu_sperren()
                Call session_time(True)

                XpLink_Go.Enabled = False
                XpLink_Stop.Enabled = True
                Spider_start_aktiv = True

                Call sichere_dateien()
                pbar.Value = 0
                ' Row 5 takes the clock time at the start of the run, as TimeString in hours,
                ' minutes and seconds.
                lvw.Items(5).SubItems(1).Text = Trim(TimeString)
                pbar.Visible = True

                ' cCrawlPages runs on its own thread and reaches the list only through the counter
                ' functions, which hand each update to the window's thread.
                Dim ts1 As New ThreadStart(AddressOf cCrawlPages)
                CrawlThread = New Thread(ts1)
                CrawlThread.Start()
            Else
                strc2 = ResString("900", Select_Language)
                MsgBox(strc2, MsgBoxStyle.Information, ResString("10002", Select_Language))
                Exit Sub
            End If
        Else
            strc2 = ResString("901", Select_Language)
            MsgBox(strc2, MsgBoxStyle.Information, ResString("10002", Select_Language))
            Exit Sub
        End If

        Exit Sub

' Any error between the checks and the thread start ends the handler without a message.
Err_h:

    End Sub

    ''' <summary>
    ''' Go is re-enabled and Stop disabled before myende is called.
    ''' </summary>
    Private Sub XpLink_Stop_LinkClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles XpLink_Stop.LinkClicked

        XpLink_Go.Enabled = True
        XpLink_Stop.Enabled = False

        myende()
        Call Status_Fuss_Zeile(15, 0)

        pbar.Visible = False

    End Sub

    Private Sub XpLink_Options_LinkClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles XpLink_Options.LinkClicked

        Dim Mframe As New frmoption()

        Mframe.ShowDialog(Me)
        Call Option_Checked()

    End Sub

    Private Sub XpLink_Uebergabe_LinkClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles XpLink_Uebergabe.LinkClicked

        Dim Mframe As New frmuebergabe()
        Mframe.ShowDialog(Me)

    End Sub

    Private Sub XpLink_View_LinkClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles XpLink_View.LinkClicked
        On Error GoTo Err_hXpLink_View
        Dim strc As String

        If File.Exists(datei_indexed) = True Then
            ' The indexed file is copied over indexed_html each time, so the viewer always opens
            ' the current copy.
            File.Copy(datei_indexed, indexed_html, True)
        Else
            strc = ResString("904", Select_Language)
            MsgBox(strc, MsgBoxStyle.Information, ResString("10002", Select_Language))
            Exit Sub
        End If

        If File.Exists(datei_indexedview) = True Then

            ' Shell does not wait for the viewer and returns its process id. The browser is
            ' given the page to open.
            Shell("""" & datei_indexedview & """ """ & indexed_html & """", AppWinStyle.NormalFocus, False)
        Else
            strc = ResString("905", Select_Language)
            MsgBox(strc, MsgBoxStyle.Information, ResString("10002", Select_Language))
            Exit Sub
        End If

        Exit Sub

' Any error in the handler, such as a failed copy, is shown with its description.
Err_hXpLink_View:
        MsgBox(Err.Description, MsgBoxStyle.Critical, ResString("10002", Select_Language))
    End Sub


    ''' <summary>
    ''' Passing True starts the one-second ticks and False stops them; the untyped function always
    ''' returns Nothing.
    ''' </summary>
    Public Function session_time(ByVal aaction As Boolean)
        'execute like this:  session_time (true/false)
        ' Hooked once however often a crawl starts, and ticking on the window's thread.
        RemoveHandler aTimer.Elapsed, AddressOf OnTimer
        ' Removing before adding keeps exactly one subscription, since RemoveHandler does nothing
        ' when the handler is not attached.
        AddHandler aTimer.Elapsed, AddressOf OnTimer
        aTimer.SynchronizingObject = Me
        aTimer.Interval = 1000
        aTimer.Enabled = aaction
        Return Nothing

    End Function

    Public Sub OnTimer(ByVal source As Object, ByVal e As System.Timers.ElapsedEventArgs)
        ' timestart is set on the first tick after it becomes empty and is kept after that.
        If Len(Trim(timestart)) = 0 Then
            timestart = TimeString
        End If

        ' Row 6 shows the current clock time on each tick, not an elapsed duration.
        lvw.Items(6).SubItems(1).Text = Trim(TimeString)

    End Sub

    ''' <summary>
    ''' Each counter function adds one to its global and writes it to its fixed row (on the window's
    ''' thread, also when the crawl calls it). The integer is converted to text implicitly.
    ''' </summary>
    Public Function Zaehle_Visited_Hoch()
        ' When called from another thread, Invoke runs this same function on the window's thread
        ' and waits for it, so the counter changes only there and the caller gets its Nothing
        ' back.
        If InvokeRequired Then Return Invoke(New Func(Of Object)(AddressOf Zaehle_Visited_Hoch))
        visitz = visitz + 1
        lvw.Items(0).SubItems(1).Text = visitz

        Return Nothing
    End Function

    Public Function Zaehle_Indexed_Hoch()
        If InvokeRequired Then Return Invoke(New Func(Of Object)(AddressOf Zaehle_Indexed_Hoch))
        indexz = indexz + 1
        lvw.Items(1).SubItems(1).Text = indexz

        Return Nothing
    End Function

    Public Function Zaehle_Failed_Hoch()
        If InvokeRequired Then Return Invoke(New Func(Of Object)(AddressOf Zaehle_Failed_Hoch))
        failedz = failedz + 1
        lvw.Items(2).SubItems(1).Text = failedz

        Return Nothing
    End Function

    Public Function Zaehle_Todo_Hoch()
        If InvokeRequired Then Return Invoke(New Func(Of Object)(AddressOf Zaehle_Todo_Hoch))
        toz = toz + 1
        lvw.Items(3).SubItems(1).Text = toz

        Return Nothing
    End Function

    Public Function Zaehle_Todo_Runter()
        If InvokeRequired Then Return Invoke(New Func(Of Object)(AddressOf Zaehle_Todo_Runter))
        toz = toz - 1
        lvw.Items(3).SubItems(1).Text = toz

        Return Nothing
    End Function

    ''' <summary>
    ''' Same pattern as the other counters, for the total in row 4.
    ''' </summary>
    Public Function Zaehle_Total_Hoch()
        If InvokeRequired Then Return Invoke(New Func(Of Object)(AddressOf Zaehle_Total_Hoch))
        totalz = totalz + 1
        lvw.Items(4).SubItems(1).Text = totalz

        Return Nothing
    End Function


End Class
