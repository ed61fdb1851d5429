Imports System.Drawing.Font
Imports System.Convert
Imports System.Net.Sockets
Imports System.EnterpriseServices
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports fennodor.frmjeanie
Imports fennodor.frmoptiondat

Partial Public Class frmmain
    Inherits System.Windows.Forms.Form

#Region " Vom Anwender erzeugten Code "

#End Region

    ''' <summary>
    ''' Any stored value other than "Ja" leaves the matching menu item unchecked.
    ''' </summary>
    Private Sub Option_Checked()
        ' The first two stored values are trimmed before the comparison, while the third and
        ' fourth are compared as stored, so "Ja " with a trailing space checks items 1 and 2 but
        ' would leave items 3 and 4 unchecked.
        If Trim(v_cBoxquery) = "Ja" Then
            Mnu_Option_1.Checked = True
        Else
            Mnu_Option_1.Checked = False
        End If
        If Trim(v_CBoxfpage) = "Ja" Then
            Mnu_Option_2.Checked = True
        Else
            Mnu_Option_2.Checked = False
        End If
        If v_CBoxcgi = "Ja" Then
            Mnu_Option_3.Checked = True
        Else
            Mnu_Option_3.Checked = False
        End If
        If v_CBoxurl = "Ja" Then
            Mnu_Option_4.Checked = True
        Else
            Mnu_Option_4.Checked = False
        End If
        ' Option 5 is backed by the Boolean cXPFind rather than a "Ja"/"Nein" string.
        If cXPFind = True Then
            Mnu_Option_5.Checked = True
        Else
            Mnu_Option_5.Checked = False
        End If
    End Sub

    Private Sub Mnu_Option_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Option_1.Click
        ' The current check mark decides the new value, and the stored string is set together with
        ' it so that Option_Checked reads the same state back.
        If Mnu_Option_1.Checked = False Then
            v_cBoxquery = "Ja"
            Mnu_Option_1.Checked = True
        Else
            v_cBoxquery = "Nein"
            Mnu_Option_1.Checked = False
        End If
    End Sub

    Private Sub Mnu_Option_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Option_2.Click
        ' Unchecking stores "Nein", which Option_Checked reads as unchecked like any other
        ' non-"Ja" value.
        If Mnu_Option_2.Checked = False Then
            v_CBoxfpage = "Ja"
            Mnu_Option_2.Checked = True
        Else
            v_CBoxfpage = "Nein"
            Mnu_Option_2.Checked = False
        End If
    End Sub

    Private Sub Mnu_Option_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Option_3.Click
        If Mnu_Option_3.Checked = False Then
            v_CBoxcgi = "Ja"
            Mnu_Option_3.Checked = True
        Else
            v_CBoxcgi = "Nein"
            Mnu_Option_3.Checked = False
        End If
    End Sub

    Private Sub Mnu_Option_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Option_4.Click
        If Mnu_Option_4.Checked = False Then
            v_CBoxurl = "Ja"
            Mnu_Option_4.Checked = True
        Else
            v_CBoxurl = "Nein"
            Mnu_Option_4.Checked = False
        End If
    End Sub

    Private Sub Mnu_Option_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Option_5.Click
        ' The flag is a Boolean here, so the menu state and cXPFind can only be True/True or
        ' False/False after a click.
        If Mnu_Option_5.Checked = False Then
            cXPFind = True
            Mnu_Option_5.Checked = True
        Else
            cXPFind = False
            Mnu_Option_5.Checked = False
        End If
    End Sub

    Private Sub Style_Checked()
        ' A style name other than these three leaves every check mark as it was.
        Select Case vStyleColor
            ' Each matching case sets all three marks, so exactly one style item is checked after
            ' a recognised name.
            Case "LunaBlue"
                Mnu_Style_Blue.Checked = True
                Mnu_Style_Olive.Checked = False
                Mnu_Style_Silver.Checked = False
            Case "LunaOlive"
                Mnu_Style_Blue.Checked = False
                Mnu_Style_Olive.Checked = True
                Mnu_Style_Silver.Checked = False
            Case "LunaSilver"
                Mnu_Style_Blue.Checked = False
                Mnu_Style_Olive.Checked = False
                Mnu_Style_Silver.Checked = True
        End Select
    End Sub

    Private Sub mGoogle_Extract_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mGoogle_Extract.Click
        ' Any exception raised while counting items or showing the dialog is caught and dropped
        ' without a message.
        Try
            Dim IndexTodo As Integer = CB_MyTodo.Items.Count
            IndexTodo = IndexTodo - 1
            If Trim(cAktTodoFile) <> "todo" Then
                IndexTodo = IndexTodo - 1
            End If
            If IndexTodo >= 1 Then
                Dim newextract As New frmextract()
                newextract.ShowDialog(Me)
            Else
                Dim Msg As String
                ' The message joins two resource strings in the current language with a CR LF pair
                ' between them.
                Msg = ResString("11827", Select_Language) & vbCr & vbLf & ResString("11828", Select_Language)
                MessageBox.Show(Msg, ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CB_MyTodo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_MyTodo.SelectedIndexChanged
        Try
            ' The combo text is trimmed before the comparison, so surrounding spaces do not count
            ' as a different list.
            Dim MyTodoNewFile As String = Trim(CB_MyTodo.Text)
            ' Picking the list that is already active returns here, so its counters are not reset.
            If Trim(cAktTodoFile) = Trim(MyTodoNewFile) Then
                Exit Sub
            Else
                cAktTodoFile = Trim(CB_MyTodo.Text)
                If Trim(cAktTodoFile) = "todo" Then
                    lese_ToDo(datei_todo)
                    option_ini()
                Else
                    lese_ToDo(cMyTodoPath & cAktTodoFile & ".dat")
                    cMyTodoCategory(cAktTodoFile) 'Kategorie mit gleichen Namen ohne ".dat" anlegen
                End If
                ' Rows 0 to 4 of lvw must exist. If one is missing, the empty Catch stops the
                ' resets after it without any message. Row 3 shows toz, which is not reset here.
                visitz = 0
                lvw.Items(0).SubItems(1).Text = CStr(visitz)
                indexz = 0
                lvw.Items(1).SubItems(1).Text = CStr(indexz)
                failedz = 0
                lvw.Items(2).SubItems(1).Text = CStr(failedz)
                lvw.Items(3).SubItems(1).Text = CStr(toz)
                ' Row 2 is written a second time with the same zero, so the displayed value does
                ' not change.
                failedz = 0
                lvw.Items(2).SubItems(1).Text = CStr(failedz)
                totalz = 0
                lvw.Items(4).SubItems(1).Text = CStr(totalz)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CB_MyTodo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CB_MyTodo.KeyDown
        ' Only the Delete key is handled; every other key is left to the combo box.
        If e.KeyCode = Keys.Delete Then
            ' The check uses the active list name, untrimmed, while the deletion below uses the
            ' combo box text, so the two can name different lists.
            If cAktTodoFile = "todo" Then
                MessageBox.Show(ResString("11805", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Dim answer As Int32
                answer = MessageBox.Show(ResString("11807", Select_Language), ResString("11808", Select_Language), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                ' No and Cancel both keep the list.
                If answer = Windows.Forms.DialogResult.Yes Then
                    ' After the entry is removed, the combo text is cleared and redrawn so the
                    ' deleted name no longer shows.
                    cDelItemTodo(CB_MyTodo, CB_MyTodo.Text)
                    CB_MyTodo.Text = ""
                    CB_MyTodo.Refresh()
                End If
            End If
        End If
    End Sub

    Private Sub mDtodo_Create_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mDtodo_Create.Click
        ' ShowDialog blocks until the form closes, so the refill below always sees whatever the
        ' dialog saved.
        Dim newtodo As FrmNewTodo = New FrmNewTodo()
        newtodo.ShowDialog(Me)
        ' The combo box is refilled after the dialog closes so that a newly created list shows up
        ' in it.
        cFillCbTodo(CB_MyTodo, cTodoFileIni, 1)
    End Sub

    Private Sub Menu_Buy_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Buy_2.Click
        ' The form is shown modally with this form as owner, and nothing is read back from it
        ' afterwards.
        Dim Value_Up As New FrmHoly
        Value_Up.ShowDialog(Me)
    End Sub

End Class
