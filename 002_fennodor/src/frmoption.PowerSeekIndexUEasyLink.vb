' Connects the options dialog's text boxes to matching fields on frmjeanie and loads preset values
' into them. KeyPress handlers pass a typed character only when frmoptiondat.NumTextBox_0_9
' approves its code. TextChanged handlers copy each Ps, Iu and Ey box into its frmjeanie field and
' then call save_button. Context-menu handlers fill whole groups of boxes through
' frmoptiondat.StrFromRes, reading from the preset file paths held in frmjeanie.cResFileIu,
' cResFileEng and cResFileEy. Setting Text in code raises TextChanged whenever the text differs,
' so a loader's values reach frmjeanie box by box through the same handlers, in the order the
' loader assigns them.
Partial Public Class frmoption
 Inherits System.Windows.Forms.Form

''' <summary>
''' Keeps a typed key only when frmoptiondat.NumTextBox_0_9 returns True for its character code.
''' Setting e.Handled to True drops the character before the box receives it. Control keys also
''' arrive as KeyPress characters, for example Backspace as code 8, so whether they still work
''' depends on that check. Text assigned in code never raises KeyPress, so values loaded from
''' presets are never filtered here.
''' </summary>
Private Sub GBTxconec_KeyPress(ByVal sender As Object, _
                              ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GBTxconec.KeyPress
' Asc turns the character into its code in the current ANSI code page, so typing '5' passes 53 to
' the check.
If frmoptiondat.NumTextBox_0_9(Asc(e.KeyChar)) = True Then
 e.Handled = False
Else
 e.Handled = True
End If
End Sub

''' <summary>
''' Uses the same key filter as GBTxconec, applied here to GBTxwarte.
''' </summary>
Private Sub GBTxwarte_KeyPress(ByVal sender As Object, _
                              ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GBTxwarte.KeyPress
If frmoptiondat.NumTextBox_0_9(Asc(e.KeyChar)) = True Then
 e.Handled = False
Else
 e.Handled = True
End If
End Sub

''' <summary>
''' Uses the same key filter for GBTxvz.
''' </summary>
Private Sub GBTxvz_KeyPress(ByVal sender As Object, _
                           ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GBTxvz.KeyPress
If frmoptiondat.NumTextBox_0_9(Asc(e.KeyChar)) = True Then
 e.Handled = False
Else
 e.Handled = True
End If
End Sub

''' <summary>
''' Uses the same key filter for GBTxsmax.
''' </summary>
Private Sub GBTxsmax_KeyPress(ByVal sender As Object, _
                             ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GBTxsmax.KeyPress
If frmoptiondat.NumTextBox_0_9(Asc(e.KeyChar)) = True Then
 e.Handled = False
Else
 e.Handled = True
End If
End Sub

''' <summary>
''' Uses the same key filter for GBTxmsize.
''' </summary>
Private Sub GBTxmsize_KeyPress(ByVal sender As Object, _
                              ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GBTxmsize.KeyPress
If frmoptiondat.NumTextBox_0_9(Asc(e.KeyChar)) = True Then
 e.Handled = False
Else
 e.Handled = True
End If
End Sub

''' <summary>
''' Uses the same key filter for GTxkeyanz.
''' </summary>
Private Sub GTxkeyanz_KeyPress(ByVal sender As Object, _
                              ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GTxkeyanz.KeyPress
If frmoptiondat.NumTextBox_0_9(Asc(e.KeyChar)) = True Then
 e.Handled = False
Else
 e.Handled = True
End If
End Sub

''' <summary>
''' Filters keys typed into TxGoss_Title_Maxc with the same check.
''' </summary>
Private Sub TxGoss_Title_Maxc_KeyPress(ByVal sender As Object, _
                                      ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxGoss_Title_Maxc.KeyPress
If frmoptiondat.NumTextBox_0_9(Asc(e.KeyChar)) = True Then
 e.Handled = False
Else
 e.Handled = True
End If
End Sub

''' <summary>
''' Filters keys typed into TxGoss_Desc_Maxc with the same check.
''' </summary>
Private Sub TxGoss_Desc_Maxc_KeyPress(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxGoss_Desc_Maxc.KeyPress
If frmoptiondat.NumTextBox_0_9(Asc(e.KeyChar)) = True Then
 e.Handled = False
Else
 e.Handled = True
End If
End Sub

''' <summary>
''' Filters keys typed into TxGoss_WaitTime with the same check.
''' </summary>
Private Sub TxGoss_WaitTime_KeyPress(ByVal sender As Object, _
                                    ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxGoss_WaitTime.KeyPress
If frmoptiondat.NumTextBox_0_9(Asc(e.KeyChar)) = True Then
 e.Handled = False
Else
 e.Handled = True
End If
End Sub

''' <summary>
''' Filters typing in TxEngTiMax, which cVariToMyEngines fills from key "8" without passing through
''' this check.
''' </summary>
Private Sub TxEngTiMax_KeyPress(ByVal sender As Object, _
                               ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxEngTiMax.KeyPress
If frmoptiondat.NumTextBox_0_9(Asc(e.KeyChar)) = True Then
 e.Handled = False
Else
 e.Handled = True
End If
End Sub

''' <summary>
''' Filters typing in TxEngDescMax, which cVariToMyEngines fills from key "12".
''' </summary>
Private Sub TxEngDescMax_KeyPress(ByVal sender As Object, _
                                 ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxEngDescMax.KeyPress
If frmoptiondat.NumTextBox_0_9(Asc(e.KeyChar)) = True Then
 e.Handled = False
Else
 e.Handled = True
End If
End Sub

''' <summary>
''' Filters typing in TxEngKeywMax, which cVariToMyEngines fills from key "16".
''' </summary>
Private Sub TxEngKeywMax_KeyPress(ByVal sender As Object, _
                                 ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxEngKeywMax.KeyPress
If frmoptiondat.NumTextBox_0_9(Asc(e.KeyChar)) = True Then
 e.Handled = False
Else
 e.Handled = True
End If
End Sub

''' <summary>
''' Filters typing in TxEngWtime, which cVariToMyEngines fills from key "28".
''' </summary>
Private Sub TxEngWtime_KeyPress(ByVal sender As Object, _
                               ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxEngWtime.KeyPress
If frmoptiondat.NumTextBox_0_9(Asc(e.KeyChar)) = True Then
 e.Handled = False
Else
 e.Handled = True
End If
End Sub

''' <summary>
''' Copies the box into frmjeanie.cPs_GoUrl on every change, whether typed or set in code. The field
''' is written before save_button runs, so the stored value is already current when that call
''' starts.
''' </summary>
Private Sub Tx_Ps_GoUrl_TextChanged(ByVal sender As Object, _
                                   ByVal e As System.EventArgs) Handles Tx_Ps_GoUrl.TextChanged
frmjeanie.cPs_GoUrl = Me.Tx_Ps_GoUrl.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cPs_Verbz, then calls save_button.
''' </summary>
Private Sub Tx_Ps_Verbz_TextChanged(ByVal sender As Object, _
                                   ByVal e As System.EventArgs) Handles Tx_Ps_Verbz.TextChanged
frmjeanie.cPs_Verbz = Me.Tx_Ps_Verbz.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cPs_Title, then calls save_button.
''' </summary>
Private Sub Tx_Ps_Title_TextChanged(ByVal sender As Object, _
                                   ByVal e As System.EventArgs) Handles Tx_Ps_Title.TextChanged
frmjeanie.cPs_Title = Me.Tx_Ps_Title.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cPs_Title_Maxz. The text is assigned exactly as it stands, including an
''' empty box.
''' </summary>
Private Sub Tx_Ps_Title_Maxz_TextChanged(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) Handles Tx_Ps_Title_Maxz.TextChanged
frmjeanie.cPs_Title_Maxz = Me.Tx_Ps_Title_Maxz.Text
save_button()
End Sub

''' <summary>
''' Filters keys for the Ps title limit box. The TextChanged handler above stores only text that got
''' through this filter or was set in code.
''' </summary>
Private Sub Tx_Ps_Title_Maxz_KeyPress(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx_Ps_Title_Maxz.KeyPress
If frmoptiondat.NumTextBox_0_9(Asc(e.KeyChar)) = True Then
 e.Handled = False
Else
 e.Handled = True
End If
End Sub

''' <summary>
''' Copies the box into cPs_Description, then calls save_button.
''' </summary>
Private Sub Tx_Ps_Description_TextChanged(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) Handles Tx_Ps_Description.TextChanged
frmjeanie.cPs_Description = Me.Tx_Ps_Description.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cPs_Description_Maxz on each change.
''' </summary>
Private Sub Tx_Ps_Description_Maxz_TextChanged(ByVal sender As Object, _
                                              ByVal e As System.EventArgs) Handles Tx_Ps_Description_Maxz.TextChanged
frmjeanie.cPs_Description_Maxz = Me.Tx_Ps_Description_Maxz.Text
save_button()
End Sub

''' <summary>
''' Filters keys for the Ps description limit box.
''' </summary>
Private Sub Tx_Ps_Description_Maxz_KeyPress(ByVal sender As Object, _
                                           ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx_Ps_Description_Maxz.KeyPress
If frmoptiondat.NumTextBox_0_9(Asc(e.KeyChar)) = True Then
 e.Handled = False
Else
 e.Handled = True
End If
End Sub

''' <summary>
''' Copies the box into cPs_Keywords, then calls save_button.
''' </summary>
Private Sub Tx_Ps_Keywords_TextChanged(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) Handles Tx_Ps_Keywords.TextChanged
frmjeanie.cPs_Keywords = Me.Tx_Ps_Keywords.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cPs_Keywords_Maxz on each change.
''' </summary>
Private Sub Tx_Ps_Keywords_Maxz_TextChanged(ByVal sender As Object, _
                                           ByVal e As System.EventArgs) Handles Tx_Ps_Keywords_Maxz.TextChanged
frmjeanie.cPs_Keywords_Maxz = Me.Tx_Ps_Keywords_Maxz.Text
save_button()
End Sub

''' <summary>
''' Filters keys for the Ps keywords limit box.
''' </summary>
Private Sub Tx_Ps_Keywords_Maxz_KeyPress(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx_Ps_Keywords_Maxz.KeyPress
If frmoptiondat.NumTextBox_0_9(Asc(e.KeyChar)) = True Then
 e.Handled = False
Else
 e.Handled = True
End If
End Sub

''' <summary>
''' Copies the box into cPs_Category, then calls save_button.
''' </summary>
Private Sub Tx_Ps_Category_TextChanged(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) Handles Tx_Ps_Category.TextChanged
frmjeanie.cPs_Category = Me.Tx_Ps_Category.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cPs_Pass_1, then calls save_button.
''' </summary>
Private Sub Tx_Ps_Pass_1_TextChanged(ByVal sender As Object, _
                                    ByVal e As System.EventArgs) Handles Tx_Ps_Pass_1.TextChanged
frmjeanie.cPs_Pass_1 = Me.Tx_Ps_Pass_1.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cPs_Name, then calls save_button.
''' </summary>
Private Sub Tx_Ps_Name_TextChanged(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) Handles Tx_Ps_Name.TextChanged
frmjeanie.cPs_Name = Me.Tx_Ps_Name.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cPs_Email, then calls save_button.
''' </summary>
Private Sub Tx_Ps_Email_TextChanged(ByVal sender As Object, _
                                   ByVal e As System.EventArgs) Handles Tx_Ps_Email.TextChanged
frmjeanie.cPs_Email = Me.Tx_Ps_Email.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cPs_Eintrurl, then calls save_button.
''' </summary>
Private Sub Tx_Ps_Eintrurl_TextChanged(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) Handles Tx_Ps_Eintrurl.TextChanged
frmjeanie.cPs_Eintrurl = Me.Tx_Ps_Eintrurl.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cPs_Reserve_1, then calls save_button.
''' </summary>
Private Sub Tx_Ps_Reserve_1_TextChanged(ByVal sender As Object, _
                                       ByVal e As System.EventArgs) Handles Tx_Ps_Reserve_1.TextChanged
frmjeanie.cPs_Reserve_1 = Me.Tx_Ps_Reserve_1.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cPs_Reserve_2, then calls save_button.
''' </summary>
Private Sub Tx_Ps_Reserve_2_TextChanged(ByVal sender As Object, _
                                       ByVal e As System.EventArgs) Handles Tx_Ps_Reserve_2.TextChanged
frmjeanie.cPs_Reserve_2 = Me.Tx_Ps_Reserve_2.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cPs_Hidden, then calls save_button.
''' </summary>
Private Sub Tx_Ps_Hidden_TextChanged(ByVal sender As Object, _
                                    ByVal e As System.EventArgs) Handles Tx_Ps_Hidden.TextChanged
frmjeanie.cPs_Hidden = Me.Tx_Ps_Hidden.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cPS_Mailing. The field name keeps the upper-case PS spelling used by the
''' box.
''' </summary>
Private Sub Tx_PS_Mailing_TextChanged(ByVal sender As Object, _
                                     ByVal e As System.EventArgs) Handles Tx_PS_Mailing.TextChanged
frmjeanie.cPS_Mailing = Me.Tx_PS_Mailing.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cPs_Wait, then calls save_button.
''' </summary>
Private Sub Tx_Ps_Wait_TextChanged(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) Handles Tx_Ps_Wait.TextChanged
frmjeanie.cPs_Wait = Me.Tx_Ps_Wait.Text
save_button()
End Sub

''' <summary>
''' Filters keys for the Ps wait box with the same check as the limit boxes.
''' </summary>
Private Sub Tx_Ps_Wait_KeyPress(ByVal sender As Object, _
                               ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx_Ps_Wait.KeyPress
If frmoptiondat.NumTextBox_0_9(Asc(e.KeyChar)) = True Then
 e.Handled = False
Else
 e.Handled = True
End If
End Sub

''' <summary>
''' Copies the box into cIu_GoUrl. Both IndexU loaders set this box first, so its handler fires
''' before those of the other Iu boxes.
''' </summary>
Private Sub Tx_Iu_GoUrl_TextChanged(ByVal sender As Object, _
                                   ByVal e As System.EventArgs) Handles Tx_Iu_GoUrl.TextChanged
frmjeanie.cIu_GoUrl = Me.Tx_Iu_GoUrl.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cIu_Verbz, then calls save_button.
''' </summary>
Private Sub Tx_Iu_Verbz_TextChanged(ByVal sender As Object, _
                                   ByVal e As System.EventArgs) Handles Tx_Iu_Verbz.TextChanged
frmjeanie.cIu_Verbz = Me.Tx_Iu_Verbz.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cIu_Title, then calls save_button.
''' </summary>
Private Sub Tx_Iu_Title_TextChanged(ByVal sender As Object, _
                                   ByVal e As System.EventArgs) Handles Tx_Iu_Title.TextChanged
frmjeanie.cIu_Title = Me.Tx_Iu_Title.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cIu_Title_Maxz. Both loaders feed it from key "8" here.
''' </summary>
Private Sub Tx_Iu_Title_Maxz_TextChanged(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) Handles Tx_Iu_Title_Maxz.TextChanged
frmjeanie.cIu_Title_Maxz = Me.Tx_Iu_Title_Maxz.Text
save_button()
End Sub

''' <summary>
''' Filters keys for the Iu title limit box; values loaded from key "8" skip this filter.
''' </summary>
Private Sub Tx_Iu_Title_Maxz_KeyPress(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx_Iu_Title_Maxz.KeyPress
If frmoptiondat.NumTextBox_0_9(Asc(e.KeyChar)) = True Then
 e.Handled = False
Else
 e.Handled = True
End If
End Sub

''' <summary>
''' Copies the box into cIu_Description, then calls save_button.
''' </summary>
Private Sub Tx_Iu_Description_TextChanged(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) Handles Tx_Iu_Description.TextChanged
frmjeanie.cIu_Description = Me.Tx_Iu_Description.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cIu_Description_Maxz, which is loaded from key "12".
''' </summary>
Private Sub Tx_Iu_Description_Maxz_TextChanged(ByVal sender As Object, _
                                              ByVal e As System.EventArgs) Handles Tx_Iu_Description_Maxz.TextChanged
frmjeanie.cIu_Description_Maxz = Me.Tx_Iu_Description_Maxz.Text
save_button()
End Sub

''' <summary>
''' Filters keys for the Iu description limit box.
''' </summary>
Private Sub Tx_Iu_Description_Maxz_KeyPress(ByVal sender As Object, _
                                           ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx_Iu_Description_Maxz.KeyPress
If frmoptiondat.NumTextBox_0_9(Asc(e.KeyChar)) = True Then
 e.Handled = False
Else
 e.Handled = True
End If
End Sub

''' <summary>
''' Copies the box into cIu_Keywords, then calls save_button.
''' </summary>
Private Sub Tx_Iu_Keywords_TextChanged(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) Handles Tx_Iu_Keywords.TextChanged
frmjeanie.cIu_Keywords = Me.Tx_Iu_Keywords.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cIu_Keywords_Maxz, which is loaded from key "16".
''' </summary>
Private Sub Tx_Iu_Keywords_Maxz_TextChanged(ByVal sender As Object, _
                                           ByVal e As System.EventArgs) Handles Tx_Iu_Keywords_Maxz.TextChanged
frmjeanie.cIu_Keywords_Maxz = Me.Tx_Iu_Keywords_Maxz.Text
save_button()
End Sub

''' <summary>
''' Filters keys for the Iu keywords limit box.
''' </summary>
Private Sub Tx_Iu_Keywords_Maxz_KeyPress(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx_Iu_Keywords_Maxz.KeyPress
If frmoptiondat.NumTextBox_0_9(Asc(e.KeyChar)) = True Then
 e.Handled = False
Else
 e.Handled = True
End If
End Sub

''' <summary>
''' Copies the box into cIu_Category, then calls save_button.
''' </summary>
Private Sub Tx_Iu_Category_TextChanged(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) Handles Tx_Iu_Category.TextChanged
frmjeanie.cIu_Category = Me.Tx_Iu_Category.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cIu_Op_1_Category, which is loaded from key "20".
''' </summary>
Private Sub Tx_Iu_Op_1_Category_TextChanged(ByVal sender As Object, _
                                           ByVal e As System.EventArgs) Handles Tx_Iu_Op_1_Category.TextChanged
frmjeanie.cIu_Op_1_Category = Me.Tx_Iu_Op_1_Category.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cIu_Op_2_Category, which is loaded from key "22".
''' </summary>
Private Sub Tx_Iu_Op_2_Category_TextChanged(ByVal sender As Object, _
                                           ByVal e As System.EventArgs) Handles Tx_Iu_Op_2_Category.TextChanged
frmjeanie.cIu_Op_2_Category = Me.Tx_Iu_Op_2_Category.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cIu_Name, then calls save_button.
''' </summary>
Private Sub Tx_Iu_Name_TextChanged(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) Handles Tx_Iu_Name.TextChanged
frmjeanie.cIu_Name = Me.Tx_Iu_Name.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cIu_Email, then calls save_button.
''' </summary>
Private Sub Tx_Iu_Email_TextChanged(ByVal sender As Object, _
                                   ByVal e As System.EventArgs) Handles Tx_Iu_Email.TextChanged
frmjeanie.cIu_Email = Me.Tx_Iu_Email.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cIu_address. Its preset key depends on which IndexU loader runs.
''' </summary>
Private Sub Tx_Iu_address_TextChanged(ByVal sender As Object, _
                                     ByVal e As System.EventArgs) Handles Tx_Iu_address.TextChanged
frmjeanie.cIu_address = Me.Tx_Iu_address.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cIu_Eintrurl, then calls save_button.
''' </summary>
Private Sub Tx_Iu_Eintrurl_TextChanged(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) Handles Tx_Iu_Eintrurl.TextChanged
frmjeanie.cIu_Eintrurl = Me.Tx_Iu_Eintrurl.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cIu_City. As with the address box, its preset key depends on the loader.
''' </summary>
Private Sub Tx_Iu_City_TextChanged(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) Handles Tx_Iu_City.TextChanged
frmjeanie.cIu_City = Me.Tx_Iu_City.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cIu_DownLoadUrl, then calls save_button.
''' </summary>
Private Sub Tx_Iu_DownLoadUrl_TextChanged(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) Handles Tx_Iu_DownLoadUrl.TextChanged
frmjeanie.cIu_DownLoadUrl = Me.Tx_Iu_DownLoadUrl.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cIu_Hidden, then calls save_button.
''' </summary>
Private Sub Tx_Iu_Hidden_TextChanged(ByVal sender As Object, _
                                    ByVal e As System.EventArgs) Handles Tx_Iu_Hidden.TextChanged
frmjeanie.cIu_Hidden = Me.Tx_Iu_Hidden.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cIu_Wait, which both loaders fill from key "38".
''' </summary>
Private Sub Tx_Iu_Wait_TextChanged(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) Handles Tx_Iu_Wait.TextChanged
frmjeanie.cIu_Wait = Me.Tx_Iu_Wait.Text
save_button()
End Sub

''' <summary>
''' Filters keys for the Iu wait box.
''' </summary>
Private Sub Tx_Iu_Wait_KeyPress(ByVal sender As Object, _
                               ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx_Iu_Wait.KeyPress
If frmoptiondat.NumTextBox_0_9(Asc(e.KeyChar)) = True Then
 e.Handled = False
Else
 e.Handled = True
End If
End Sub

''' <summary>
''' Loads the preset through cVariToIndexU, which leaves every frmjeanie write to the TextChanged
''' handlers.
''' </summary>
Private Sub ConMenu_Indexu_3_Click(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) Handles ConMenu_Indexu_3.Click
cVariToIndexU()
End Sub

''' <summary>
''' Loads the preset through cVariToIndexUFree, which also assigns each frmjeanie field itself.
''' </summary>
Private Sub ConMenu_IndexU_Free_Click(ByVal sender As Object, _
                                     ByVal e As System.EventArgs) Handles ConMenu_IndexU_Free.Click
cVariToIndexUFree()
End Sub

''' <summary>
''' Fills every Iu box from the cResFileIu preset and copies each value straight into frmjeanie.
''' Most keys match cVariToIndexU; address and city differ, as noted on those lines.
''' </summary>
Private Sub cVariToIndexUFree()
' Each pair first sets the box, which raises its TextChanged handler if the text differs, and then
' writes the same field again. The second write matters when the box already held the preset text:
' no TextChanged fires in that case, so only this line brings the field up to date. save_button
' still runs only for boxes whose text changed.
Me.Tx_Iu_GoUrl.Text = frmoptiondat.StrFromRes("2", frmjeanie.cResFileIu)
frmjeanie.cIu_GoUrl = Me.Tx_Iu_GoUrl.Text
Me.Tx_Iu_Verbz.Text = frmoptiondat.StrFromRes("4", frmjeanie.cResFileIu)
frmjeanie.cIu_Verbz = Me.Tx_Iu_Verbz.Text
Me.Tx_Iu_Title.Text = frmoptiondat.StrFromRes("6", frmjeanie.cResFileIu)
frmjeanie.cIu_Title = Me.Tx_Iu_Title.Text
Me.Tx_Iu_Title_Maxz.Text = frmoptiondat.StrFromRes("8", frmjeanie.cResFileIu)
frmjeanie.cIu_Title_Maxz = Me.Tx_Iu_Title_Maxz.Text
Me.Tx_Iu_Description.Text = frmoptiondat.StrFromRes("10", frmjeanie.cResFileIu)
frmjeanie.cIu_Description = Me.Tx_Iu_Description.Text
Me.Tx_Iu_Description_Maxz.Text = _
   frmoptiondat.StrFromRes("12", frmjeanie.cResFileIu)
frmjeanie.cIu_Description_Maxz = Me.Tx_Iu_Description_Maxz.Text
Me.Tx_Iu_Keywords.Text = frmoptiondat.StrFromRes("14", _
                                                 frmjeanie.cResFileIu)
frmjeanie.cIu_Keywords = Me.Tx_Iu_Keywords.Text
Me.Tx_Iu_Keywords_Maxz.Text = frmoptiondat.StrFromRes("16", frmjeanie.cResFileIu)
frmjeanie.cIu_Keywords_Maxz = Me.Tx_Iu_Keywords_Maxz.Text
Me.Tx_Iu_Category.Text = frmoptiondat.StrFromRes("18", frmjeanie.cResFileIu)
frmjeanie.cIu_Category = Me.Tx_Iu_Category.Text
Me.Tx_Iu_Op_1_Category.Text = frmoptiondat.StrFromRes("20", frmjeanie.cResFileIu)
frmjeanie.cIu_Op_1_Category = Me.Tx_Iu_Op_1_Category.Text
Me.Tx_Iu_Op_2_Category.Text = frmoptiondat.StrFromRes("22", frmjeanie.cResFileIu)
frmjeanie.cIu_Op_2_Category = Me.Tx_Iu_Op_2_Category.Text
Me.Tx_Iu_Name.Text = frmoptiondat.StrFromRes("24", frmjeanie.cResFileIu)
frmjeanie.cIu_Name = Me.Tx_Iu_Name.Text
Me.Tx_Iu_Email.Text = frmoptiondat.StrFromRes("26", frmjeanie.cResFileIu)
frmjeanie.cIu_Email = Me.Tx_Iu_Email.Text
' Here the address comes from key "28"; cVariToIndexU uses "40" instead.
Me.Tx_Iu_address.Text = frmoptiondat.StrFromRes("28", frmjeanie.cResFileIu)
frmjeanie.cIu_address = Me.Tx_Iu_address.Text
Me.Tx_Iu_Eintrurl.Text = frmoptiondat.StrFromRes("30", frmjeanie.cResFileIu)
frmjeanie.cIu_Eintrurl = Me.Tx_Iu_Eintrurl.Text
' Here the city comes from key "32"; cVariToIndexU uses "41" instead.
Me.Tx_Iu_City.Text = frmoptiondat.StrFromRes("32", frmjeanie.cResFileIu)
frmjeanie.cIu_City = Me.Tx_Iu_City.Text
Me.Tx_Iu_DownLoadUrl.Text = frmoptiondat.StrFromRes("34", frmjeanie.cResFileIu)
frmjeanie.cIu_DownLoadUrl = Me.Tx_Iu_DownLoadUrl.Text
Me.Tx_Iu_Hidden.Text = frmoptiondat.StrFromRes("36", frmjeanie.cResFileIu)
frmjeanie.cIu_Hidden = Me.Tx_Iu_Hidden.Text
Me.Tx_Iu_Wait.Text = frmoptiondat.StrFromRes("38", frmjeanie.cResFileIu)
frmjeanie.cIu_Wait = Me.Tx_Iu_Wait.Text
' Leaves focus on the URL box, the first one filled.
Me.Tx_Iu_GoUrl.Focus()
End Sub

''' <summary>
''' Fills the Iu boxes from the cResFileIu preset but never writes frmjeanie itself. The stored
''' fields change only through the TextChanged handlers, and only for boxes whose text actually
''' changes.
''' </summary>
Private Sub cVariToIndexU()
' Keys go up in steps of two from "2" to "38", in the same order as the boxes, except for address
' and city below. A box whose text equals its preset value raises no TextChanged, so its frmjeanie
' field keeps whatever value it had before.
Me.Tx_Iu_GoUrl.Text = frmoptiondat.StrFromRes("2", frmjeanie.cResFileIu)
Me.Tx_Iu_Verbz.Text = frmoptiondat.StrFromRes("4", frmjeanie.cResFileIu)
Me.Tx_Iu_Title.Text = frmoptiondat.StrFromRes("6", frmjeanie.cResFileIu)
Me.Tx_Iu_Title_Maxz.Text = frmoptiondat.StrFromRes("8", frmjeanie.cResFileIu)
Me.Tx_Iu_Description.Text = frmoptiondat.StrFromRes("10", frmjeanie.cResFileIu)
Me.Tx_Iu_Description_Maxz.Text = _
   frmoptiondat.StrFromRes("12", frmjeanie.cResFileIu)
Me.Tx_Iu_Keywords.Text = frmoptiondat.StrFromRes("14", frmjeanie.cResFileIu)
Me.Tx_Iu_Keywords_Maxz.Text = frmoptiondat.StrFromRes("16", frmjeanie.cResFileIu)
Me.Tx_Iu_Category.Text = frmoptiondat.StrFromRes("18", frmjeanie.cResFileIu)
Me.Tx_Iu_Op_1_Category.Text = frmoptiondat.StrFromRes("20", frmjeanie.cResFileIu)
Me.Tx_Iu_Op_2_Category.Text = frmoptiondat.StrFromRes("22", frmjeanie.cResFileIu)
Me.Tx_Iu_Name.Text = frmoptiondat.StrFromRes("24", frmjeanie.cResFileIu)
Me.Tx_Iu_Email.Text = frmoptiondat.StrFromRes("26", frmjeanie.cResFileIu)
' Reads the address from key "40" rather than the "28" used by cVariToIndexUFree.
Me.Tx_Iu_address.Text = frmoptiondat.StrFromRes("40", frmjeanie.cResFileIu)
Me.Tx_Iu_Eintrurl.Text = frmoptiondat.StrFromRes("30", frmjeanie.cResFileIu)
' Reads the city from key "41" rather than "32", so the two loaders can fill these two boxes
' differently from the same file.
Me.Tx_Iu_City.Text = frmoptiondat.StrFromRes("41", frmjeanie.cResFileIu)
Me.Tx_Iu_DownLoadUrl.Text = frmoptiondat.StrFromRes("34", frmjeanie.cResFileIu)
Me.Tx_Iu_Hidden.Text = frmoptiondat.StrFromRes("36", frmjeanie.cResFileIu)
Me.Tx_Iu_Wait.Text = frmoptiondat.StrFromRes("38", frmjeanie.cResFileIu)
' Leaves focus on the URL box, as the other loader does.
Me.Tx_Iu_GoUrl.Focus()
End Sub

''' <summary>
''' Loads the engine preset into the TxEng boxes.
''' </summary>
Private Sub ConMenu_MyEngines_1_Click(ByVal sender As Object, _
                                     ByVal e As System.EventArgs) Handles ConMenu_MyEngines_1.Click
cVariToMyEngines()
End Sub

''' <summary>
''' Fills the engine boxes from frmjeanie.cResFileEng with keys "2" to "28" in steps of two, in box
''' order. This method assigns no frmjeanie field. The four limit and wait boxes it fills take their
''' numbers from the file here, not through their key filters.
''' </summary>
Private Sub cVariToMyEngines()
Me.TxEngUrl.Text = frmoptiondat.StrFromRes("2", frmjeanie.cResFileEng)
Me.TxEngVbZ.Text = frmoptiondat.StrFromRes("4", frmjeanie.cResFileEng)
Me.TxEngTi.Text = frmoptiondat.StrFromRes("6", frmjeanie.cResFileEng)
Me.TxEngTiMax.Text = frmoptiondat.StrFromRes("8", frmjeanie.cResFileEng)
Me.TxEngDesc.Text = frmoptiondat.StrFromRes("10", frmjeanie.cResFileEng)
Me.TxEngDescMax.Text = frmoptiondat.StrFromRes("12", frmjeanie.cResFileEng)
Me.TxEngKeyw.Text = frmoptiondat.StrFromRes("14", frmjeanie.cResFileEng)
Me.TxEngKeywMax.Text = frmoptiondat.StrFromRes("16", frmjeanie.cResFileEng)
Me.TxEngCategorie.Text = frmoptiondat.StrFromRes("18", frmjeanie.cResFileEng)
Me.TxEngAddUrl.Text = frmoptiondat.StrFromRes("20", frmjeanie.cResFileEng)
Me.TxEngeMail.Text = frmoptiondat.StrFromRes("22", frmjeanie.cResFileEng)
Me.TxEngPass.Text = frmoptiondat.StrFromRes("24", frmjeanie.cResFileEng)
Me.TxEngAgb.Text = frmoptiondat.StrFromRes("26", frmjeanie.cResFileEng)
Me.TxEngWtime.Text = frmoptiondat.StrFromRes("28", frmjeanie.cResFileEng)
' Leaves focus on the engine URL box.
Me.TxEngUrl.Focus()
End Sub

''' <summary>
''' Copies the box into cEy_GoUrl. This is the first box cVariToEasyLink sets, and its key depends
''' on the variant.
''' </summary>
Private Sub Tx_Ey_GoUrl_TextChanged(ByVal sender As Object, _
                                   ByVal e As System.EventArgs) Handles Tx_Ey_GoUrl.TextChanged
frmjeanie.cEy_GoUrl = Me.Tx_Ey_GoUrl.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cEy_Verbz, then calls save_button.
''' </summary>
Private Sub Tx_Ey_Verbz_TextChanged(ByVal sender As Object, _
                                   ByVal e As System.EventArgs) Handles Tx_Ey_Verbz.TextChanged
frmjeanie.cEy_Verbz = Me.Tx_Ey_Verbz.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cEy_Title, then calls save_button.
''' </summary>
Private Sub Tx_Ey_Title_TextChanged(ByVal sender As Object, _
                                   ByVal e As System.EventArgs) Handles Tx_Ey_Title.TextChanged
frmjeanie.cEy_Title = Me.Tx_Ey_Title.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cEy_Title_Maxz, which is loaded from key "8".
''' </summary>
Private Sub Tx_Ey_Title_Maxz_TextChanged(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) Handles Tx_Ey_Title_Maxz.TextChanged
frmjeanie.cEy_Title_Maxz = Me.Tx_Ey_Title_Maxz.Text
save_button()
End Sub

''' <summary>
''' Filters keys for the Ey title limit box.
''' </summary>
Private Sub Tx_Ey_Title_Maxz_KeyPress(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx_Ey_Title_Maxz.KeyPress
If frmoptiondat.NumTextBox_0_9(Asc(e.KeyChar)) = True Then
 e.Handled = False
Else
 e.Handled = True
End If
End Sub

''' <summary>
''' Copies the box into cEy_Description, then calls save_button.
''' </summary>
Private Sub Tx_Ey_Description_TextChanged(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) Handles Tx_Ey_Description.TextChanged
frmjeanie.cEy_Description = Me.Tx_Ey_Description.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cEy_Description_Maxz, which is loaded from key "12".
''' </summary>
Private Sub Tx_Ey_Description_Maxz_TextChanged(ByVal sender As Object, _
                                              ByVal e As System.EventArgs) Handles Tx_Ey_Description_Maxz.TextChanged
frmjeanie.cEy_Description_Maxz = Me.Tx_Ey_Description_Maxz.Text
save_button()
End Sub

''' <summary>
''' Filters keys for the Ey description limit box.
''' </summary>
Private Sub Tx_Ey_Description_Maxz_KeyPress(ByVal sender As Object, _
                                           ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx_Ey_Description_Maxz.KeyPress
If frmoptiondat.NumTextBox_0_9(Asc(e.KeyChar)) = True Then
 e.Handled = False
Else
 e.Handled = True
End If
End Sub

''' <summary>
''' Copies the box into cEy_Keywords. Variant 3 fills it from the language resource rather than from
''' the preset file.
''' </summary>
Private Sub Tx_Ey_Keywords_TextChanged(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) Handles Tx_Ey_Keywords.TextChanged
frmjeanie.cEy_Keywords = Me.Tx_Ey_Keywords.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cEy_Keywords_MaxAnz. Variant 3 sets the literal "0" through this handler.
''' </summary>
Private Sub Tx_Ey_Keywords_MaxAnz_TextChanged(ByVal sender As Object, _
                                             ByVal e As System.EventArgs) Handles Tx_Ey_Keywords_MaxAnz.TextChanged
frmjeanie.cEy_Keywords_MaxAnz = Me.Tx_Ey_Keywords_MaxAnz.Text
save_button()
End Sub

''' <summary>
''' Filters keys for the Ey keyword count box.
''' </summary>
Private Sub Tx_Ey_Keywords_MaxAnz_KeyPress(ByVal sender As Object, _
                                          ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx_Ey_Keywords_MaxAnz.KeyPress
If frmoptiondat.NumTextBox_0_9(Asc(e.KeyChar)) = True Then
 e.Handled = False
Else
 e.Handled = True
End If
End Sub

''' <summary>
''' Copies the box into cEy_Category, then calls save_button.
''' </summary>
Private Sub Tx_Ey_Category_TextChanged(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) Handles Tx_Ey_Category.TextChanged
frmjeanie.cEy_Category = Me.Tx_Ey_Category.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cEy_Import_Key, which is loaded from key "20".
''' </summary>
Private Sub Tx_Ey_Import_Key_TextChanged(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) Handles Tx_Ey_Import_Key.TextChanged
frmjeanie.cEy_Import_Key = Me.Tx_Ey_Import_Key.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cEy_Land. Only variant 1 reads it from the preset file.
''' </summary>
Private Sub Tx_Ey_Land_TextChanged(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) Handles Tx_Ey_Land.TextChanged
frmjeanie.cEy_Land = Me.Tx_Ey_Land.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cEy_Email, then calls save_button.
''' </summary>
Private Sub Tx_Ey_Email_TextChanged(ByVal sender As Object, _
                                   ByVal e As System.EventArgs) Handles Tx_Ey_Email.TextChanged
frmjeanie.cEy_Email = Me.Tx_Ey_Email.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cEy_Eintrurl, then calls save_button.
''' </summary>
Private Sub Tx_Ey_Eintrurl_TextChanged(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) Handles Tx_Ey_Eintrurl.TextChanged
frmjeanie.cEy_Eintrurl = Me.Tx_Ey_Eintrurl.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cEy_PassWord. Its key changes between variants 1 and 2 and variant 3.
''' </summary>
Private Sub Tx_Ey_PassWord_TextChanged(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) Handles Tx_Ey_PassWord.TextChanged
frmjeanie.cEy_PassWord = Me.Tx_Ey_PassWord.Text
save_button()
End Sub

''' <summary>
''' Copies the box into cEy_Wait, then calls save_button.
''' </summary>
Private Sub Tx_Ey_Wait_TextChanged(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) Handles Tx_Ey_Wait.TextChanged
frmjeanie.cEy_Wait = Me.Tx_Ey_Wait.Text
save_button()
End Sub

''' <summary>
''' Filters keys for the Ey wait box.
''' </summary>
Private Sub Tx_Ey_Wait_KeyPress(ByVal sender As Object, _
                               ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tx_Ey_Wait.KeyPress
If frmoptiondat.NumTextBox_0_9(Asc(e.KeyChar)) = True Then
 e.Handled = False
Else
 e.Handled = True
End If
End Sub

''' <summary>
''' Selects EasyLink variant 1.
''' </summary>
Private Sub ConMenu_EasyLink_1_Click(ByVal sender As Object, _
                                    ByVal e As System.EventArgs) Handles ConMenu_EasyLink_1.Click
cVariToEasyLink(1)
End Sub

''' <summary>
''' Selects EasyLink variant 2.
''' </summary>
Private Sub ConMenu_EasyLink_2_Click(ByVal sender As Object, _
                                    ByVal e As System.EventArgs) Handles ConMenu_EasyLink_2.Click
cVariToEasyLink(2)
End Sub

''' <summary>
''' Selects EasyLink variant 3.
''' </summary>
Private Sub ConMenu_EasyLink_3_Click(ByVal sender As Object, _
                                    ByVal e As System.EventArgs) Handles ConMenu_EasyLink_3.Click
cVariToEasyLink(3)
End Sub

''' <summary>
''' Fills the Ey boxes for one of three variants. Boxes common to all variants use fixed keys, and
''' the Select Case blocks choose the keys that differ. Worked case cVs = 3: GoUrl comes from "32",
''' keywords from ResString "22005" with the count set to "0", Land from ResString "22004", and the
''' password from "33". For any cVs outside 1 to 3, no Case matches, so GoUrl, Keywords,
''' Keywords_MaxAnz, Land and PassWord keep their current text while the common boxes are reloaded.
''' </summary>
Private Sub cVariToEasyLink(ByVal cVs As Integer)
' The GoUrl key depends on the variant: 1 reads "2", 2 reads "31" and 3 reads "32".
Select Case cVs
 Case Is = 1
  Me.Tx_Ey_GoUrl.Text = frmoptiondat.StrFromRes("2", frmjeanie.cResFileEy)
 Case Is = 2
  Me.Tx_Ey_GoUrl.Text = frmoptiondat.StrFromRes("31", frmjeanie.cResFileEy)
 Case Is = 3
  Me.Tx_Ey_GoUrl.Text = frmoptiondat.StrFromRes("32", frmjeanie.cResFileEy)
End Select
' Keys "4" through "12" are the same for every variant.
Me.Tx_Ey_Verbz.Text = frmoptiondat.StrFromRes("4", frmjeanie.cResFileEy)
Me.Tx_Ey_Title.Text = frmoptiondat.StrFromRes("6", frmjeanie.cResFileEy)
Me.Tx_Ey_Title_Maxz.Text = frmoptiondat.StrFromRes("8", frmjeanie.cResFileEy)
Me.Tx_Ey_Description.Text = frmoptiondat.StrFromRes("10", frmjeanie.cResFileEy)
Me.Tx_Ey_Description_Maxz.Text = _
       frmoptiondat.StrFromRes("12", frmjeanie.cResFileEy)
' Variants 1 and 2 read keys "14" and "16" alike. Variant 3 takes its keywords from the language
' resource and sets the count to "0" in code, so that value never meets the KeyPress filter.
Select Case cVs
 Case Is = 1
  Me.Tx_Ey_Keywords.Text = frmoptiondat.StrFromRes("14", frmjeanie.cResFileEy)
  Me.Tx_Ey_Keywords_MaxAnz.Text = frmoptiondat.StrFromRes("16", frmjeanie.cResFileEy)
 Case Is = 2
  Me.Tx_Ey_Keywords.Text = frmoptiondat.StrFromRes("14", frmjeanie.cResFileEy)
  Me.Tx_Ey_Keywords_MaxAnz.Text = frmoptiondat.StrFromRes("16", frmjeanie.cResFileEy)   
 Case Is = 3
   ' ResString takes frmjeanie.Select_Language instead of the preset file path.
   Me.Tx_Ey_Keywords.Text = frmoptiondat.ResString("22005", _
                                                   frmjeanie.Select_Language) 
   Me.Tx_Ey_Keywords_MaxAnz.Text = "0"
End Select
' Category and import key are the same for every variant.
Me.Tx_Ey_Category.Text = frmoptiondat.StrFromRes("18", frmjeanie.cResFileEy)
Me.Tx_Ey_Import_Key.Text = frmoptiondat.StrFromRes("20", frmjeanie.cResFileEy)
' Variant 1 reads Land from key "22" in the preset file. Variants 2 and 3 both use language
' resource "22004".
Select Case cVs
 Case Is = 1
  Me.Tx_Ey_Land.Text = frmoptiondat.StrFromRes("22", frmjeanie.cResFileEy)
 Case Is = 2
  Me.Tx_Ey_Land.Text = frmoptiondat.ResString("22004", frmjeanie.Select_Language)
 Case Is = 3
  Me.Tx_Ey_Land.Text = frmoptiondat.ResString("22004", frmjeanie.Select_Language)
End Select
' Email and entry URL are the same for every variant.
Me.Tx_Ey_Email.Text = frmoptiondat.StrFromRes("24", frmjeanie.cResFileEy)
Me.Tx_Ey_Eintrurl.Text = frmoptiondat.StrFromRes("26", frmjeanie.cResFileEy)
' Variants 1 and 2 read the password from key "28"; variant 3 reads it from "33".
Select Case cVs
 Case Is = 1
  Me.Tx_Ey_PassWord.Text = frmoptiondat.StrFromRes("28", frmjeanie.cResFileEy)
 Case Is = 2
  Me.Tx_Ey_PassWord.Text = frmoptiondat.StrFromRes("28", frmjeanie.cResFileEy)
 Case Is = 3
  Me.Tx_Ey_PassWord.Text = frmoptiondat.StrFromRes("33", frmjeanie.cResFileEy)
End Select
' The wait key "30" is shared by all variants. Each assignment in this method raises the matching
' TextChanged handler when the text differs, so the cEy fields follow the boxes one by one.
Me.Tx_Ey_Wait.Text = frmoptiondat.StrFromRes("30", frmjeanie.cResFileEy)
' Leaves focus on the GoUrl box, the first one filled.
Me.Tx_Ey_GoUrl.Focus()
End Sub

End Class
