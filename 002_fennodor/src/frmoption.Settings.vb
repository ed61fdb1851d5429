' Keeps the settings fields on frmjeanie in step with the options form's controls and moves them
' to and from an options file in a folder the user picks. Each text box and check box change
' handler copies its control's value into one frmjeanie field and calls save_button, which enables
' Btnok on the first edit. Check boxes are stored as the strings "Ja" or "Nein", and the export
' choice is stored as a number in User_Export. Btnpfad_Click takes one of two paths. If
' options.dat already exists in the chosen folder, frmoptiondat.option_ini reads it and load_data
' fills the controls. Otherwise new_data builds a record from frmjeanie and the layout boxes, and
' writes it through frmjeanie._OptiondatSys and the frmoptiondat write calls.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Public Class frmoption
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Lets the user pick a data folder, stores it, and either reloads the options file found there
	''' or writes the current settings to it. Any error jumps to err_Rtn, which shows it and ends the
	''' handler, so any steps after the failing one are skipped.
	''' </summary>
	Private Sub Btnpfad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnpfad.Click
        On Error GoTo err_Rtn
        Dim folder As String
        Dim dFileBrowser As Windows.Forms.FolderBrowserDialog

        ' A new dialog is created on each click, and it opens at the path held in
        ' frmjeanie.datpfad.
        dFileBrowser = New FolderBrowserDialog
        dFileBrowser.SelectedPath = frmjeanie.datpfad
        ' Only OK changes anything. On Cancel the handler falls through to Exit Sub, and the path
        ' box, the frmjeanie fields and the files stay as they were.
        If dFileBrowser.ShowDialog = DialogResult.OK Then
            folder = dFileBrowser.SelectedPath
            ' Setting GBTpfad.Text raises GBTpfad_TextChanged, which already stores the folder in
            ' v_GBTpfad and calls save_button. The next line assigns the same value again, so both
            ' paths leave the two equal.
            GBTpfad.Text = folder
            frmjeanie.v_GBTpfad = folder
            ' The options file name is joined with a backslash, so a chosen folder C:\Data gives
            ' C:\Data\options.dat. Only this handler recomputes datei_option; typing in GBTpfad
            ' does not change it.
            frmjeanie.datei_option = frmjeanie.v_GBTpfad & "\" & "options.dat"
            ' The folder goes to SavePfadIni before the existence check, so it is passed on even
            ' if the load or write that follows fails.
            frmoptiondat.SavePfadIni(folder)
            ' Btnok is enabled here even when the chosen folder is the same one as before.
            save_button()
            ' An options file already in the folder is loaded; otherwise the current settings are
            ' written there.
            If System.IO.File.Exists(frmjeanie.datei_option) Then
                ' option_ini runs before load_data, so the controls are filled from the values it
                ' read into frmjeanie.
                frmoptiondat.option_ini()
                load_data()
                ' The two filter calls come after load_data has set TxKfilter.Lines and
                ' TxFilter.Lines. The handlers for those boxes have already stored the arrays in
                ' v_fikeyword and v_fidomain.
                frmoptiondat.UbKwFilter()
                frmoptiondat.UbDomFilter()
            Else
                ' With no options file in the folder, new_data writes the general options and runs
                ' each layout write call from the current values.
                new_data()
            End If
        End If
        ' Exit Sub keeps the normal path from falling into err_Rtn.
        Exit Sub
err_Rtn:
        ' The box shows only Err.Description, with a title taken from resource key 10002 in the
        ' language in Select_Language. The handler then returns without retrying.
        MsgBox(Err.Description, MsgBoxStyle.Critical, ResString("10002", Select_Language))
        Exit Sub
	End Sub
	
	Private Sub Btncanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btncanel.Click
        ' editFlag is cleared so that the next change calls save_button, which enables Btnok
        ' again. The change handlers already copied the edits into frmjeanie, so the saved
        ' settings are read back to discard them.
        editFlag = False
        frmoptiondat.option_ini()
        Close()
    End Sub
	
	Private Sub Btnhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnhelp.Click
        frmoptiondat.dc_help()
    End Sub
	
	Private Sub GBTjahr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBTjahr.TextChanged
		' The text is stored exactly as typed, with no parsing or range check here. An empty or
		' non-numeric entry therefore reaches v_GBTjahr, and new_data later puts it into the
		' record as indjahr.
		frmjeanie.v_GBTjahr = GBTjahr.Text
        save_button()
	End Sub
	
	''' <summary>
	''' load_data maps these strings back by comparing the right-trimmed value with "Ja". Any other
	''' stored value, including an empty one, shows as unchecked.
	''' </summary>
	Private Sub CBoxjahr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBoxjahr.CheckedChanged
		If CBoxjahr.Checked Then
			frmjeanie.v_CBoxjahr = "Ja"
		Else
			frmjeanie.v_CBoxjahr = "Nein"
		End If
        save_button()
	End Sub
	
	Private Sub GBTpfad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBTpfad.TextChanged
		' This also runs when Btnpfad_Click or load_data sets the box, so v_GBTpfad follows
		' GBTpfad whether the user typed the value or the code set it.
		frmjeanie.v_GBTpfad = GBTpfad.Text
        save_button()
	End Sub
	
	Private Sub GTxtitel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GTxtitel.TextChanged
		frmjeanie.v_GTxtitel = GTxtitel.Text
        save_button()
	End Sub
	
	Private Sub GTxdes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GTxdes.TextChanged
		frmjeanie.v_GTxdes = GTxdes.Text
        save_button()
	End Sub
	
	Private Sub GTxdate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GTxdate.TextChanged
		frmjeanie.v_GTxdate = GTxdate.Text
        save_button()
	End Sub
	
	Private Sub GTxkeyw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GTxkeyw.TextChanged
		frmjeanie.v_GTxkeyw = GTxkeyw.Text
        save_button()
	End Sub
	
	Private Sub GTxkeyanz_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GTxkeyanz.TextChanged
		' Like the other count and limit boxes, the value is kept as raw text. Nothing here checks
		' that it is a number.
		frmjeanie.v_GTxkeyanz = GTxkeyanz.Text
        save_button()
	End Sub
	
	Private Sub IndEx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndEx.TextChanged
		frmjeanie.v_IndEx = IndEx.Text
        save_button()
	End Sub
	
	Private Sub DomEx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DomEx.TextChanged
		frmjeanie.v_DomEx = DomEx.Text
        save_button()
	End Sub
	
	Private Sub cBoxquery_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxquery.CheckedChanged
		If cBoxquery.Checked Then
			frmjeanie.v_cBoxquery = "Ja"
		Else
			frmjeanie.v_cBoxquery = "Nein"
		End If
        save_button()
	End Sub
	
	Private Sub CBoxfpage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBoxfpage.CheckedChanged
		If CBoxfpage.Checked Then
			frmjeanie.v_CBoxfpage = "Ja"
		Else
			frmjeanie.v_CBoxfpage = "Nein"
		End If
        save_button()
	End Sub
	
	Private Sub CBoxcgi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBoxcgi.CheckedChanged
		If CBoxcgi.Checked Then
			frmjeanie.v_CBoxcgi = "Ja"
		Else
			frmjeanie.v_CBoxcgi = "Nein"
		End If
        save_button()
	End Sub
	
	Private Sub CBoxurl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBoxurl.CheckedChanged
		If CBoxurl.Checked Then
			frmjeanie.v_CBoxurl = "Ja"
		Else
			frmjeanie.v_CBoxurl = "Nein"
		End If
        save_button()
	End Sub
	
    Private Sub CBoxrobot_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBoxrobot.CheckedChanged
		If CBoxrobot.Checked Then
			frmjeanie.v_CBoxrobot = "Ja"
		Else
			frmjeanie.v_CBoxrobot = "Nein"
		End If
        save_button()
	End Sub
	
	Private Sub TxKfilter_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxKfilter.TextChanged
		' Lines splits the text at line breaks, so v_fikeyword gets one entry per line of the box.
		frmjeanie.v_fikeyword = TxKfilter.Lines
        save_button()
	End Sub
	
	Private Sub GBTxurl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBTxurl.TextChanged
		frmjeanie.v_curl = GBTxurl.Text
        save_button()
	End Sub
	
	Private Sub GBTxverb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBTxverb.TextChanged
		frmjeanie.v_cverb = GBTxverb.Text
        save_button()
	End Sub
	
	Private Sub GBTxtit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBTxtit.TextChanged
		frmjeanie.v_ctitel = GBTxtit.Text
        save_button()
	End Sub
	
	Private Sub GBTxtittmaxz_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBTxtittmaxz.TextChanged
		' The max boxes hold limits, but they are stored as plain text like the rest. A typed
		' value of 60 reaches v_ctimax as the string "60", and so does anything non-numeric.
		frmjeanie.v_ctimax = GBTxtittmaxz.Text
        save_button()
	End Sub
	
	Private Sub GBTxkbz_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBTxkbz.TextChanged
        frmjeanie.v_cdeslit = GBTxkbz.Text
        save_button()
	End Sub
	
	Private Sub GBTxkbzmax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBTxkbzmax.TextChanged
		frmjeanie.v_cdeslitmax = GBTxkbzmax.Text
        save_button()
	End Sub
	
	Private Sub GBTxbes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBTxbes.TextChanged
		frmjeanie.v_cdes = GBTxbes.Text
        save_button()
	End Sub
	
	Private Sub GBTxbesmax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBTxbesmax.TextChanged
		frmjeanie.v_cdesmax = GBTxbesmax.Text
        save_button()
	End Sub
	
	Private Sub GBTxkey_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBTxkey.TextChanged
		frmjeanie.v_ckeyw = GBTxkey.Text
        save_button()
	End Sub
	
	Private Sub GBTxkeymax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBTxkeymax.TextChanged
		frmjeanie.v_ckeywmax = GBTxkeymax.Text
        save_button()
	End Sub
	
	Private Sub GBTxcatkz_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBTxcatkz.TextChanged
		frmjeanie.v_ccatkz = GBTxcatkz.Text
        save_button()
	End Sub
	
	Private Sub GBTxsidedate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBTxsidedate.TextChanged
		frmjeanie.v_cxdate = GBTxsidedate.Text
        save_button()
	End Sub
	
	Private Sub GBTxname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBTxname.TextChanged
		frmjeanie.v_cname = GBTxname.Text
        save_button()
	End Sub
	
	Private Sub GBTxemail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBTxemail.TextChanged
		frmjeanie.v_cemail = GBTxemail.Text
        save_button()
	End Sub
	
	Private Sub GBTxwz_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBTxwz.TextChanged
		frmjeanie.v_cwtime = GBTxwz.Text
        save_button()
	End Sub
	
	Private Sub GBTxconec_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBTxconec.TextChanged
		' GBTxconec and GBTxwarte end up as itimeout and iwtime in the record built by new_data.
		frmjeanie.v_GBTxconec = GBTxconec.Text
        save_button()
	End Sub
	
	Private Sub GBTxwarte_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBTxwarte.TextChanged
		frmjeanie.v_GBTxwarte = GBTxwarte.Text
        save_button()
	End Sub
	
	Private Sub GBTxagent_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBTxagent.TextChanged
		' The agent text is copied as typed and written as iuagent by new_data.
		frmjeanie.v_GBTxagent = GBTxagent.Text
        save_button()
	End Sub
	
	Private Sub GBcBupdate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBcBupdate.CheckedChanged
		
		' This box feeds iupd in the saved record, using the same "Ja"/"Nein" strings as the other
		' check boxes.
		If GBcBupdate.Checked Then
			frmjeanie.v_GBcBupdate = "Ja"
		Else
			frmjeanie.v_GBcBupdate = "Nein"
		End If
        save_button()
	End Sub
	
	Private Sub GBTxvz_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBTxvz.TextChanged
		' GBTxvz, GBTxsmax and GBTxmsize become imaxurl, imaxside and imaxdat in new_data, still
		' as text.
		frmjeanie.v_GBTxvz = GBTxvz.Text
        save_button()
	End Sub
	
	Private Sub GBTxsmax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBTxsmax.TextChanged
		frmjeanie.v_GBTxsmax = GBTxsmax.Text
        save_button()
	End Sub
	
	Private Sub GBTxmsize_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBTxmsize.TextChanged
		frmjeanie.v_GBTxmsize = GBTxmsize.Text
        save_button()
	End Sub
	
	Private Sub TxFilter_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxFilter.TextChanged
		' Same one-entry-per-line rule as the keyword filter. Like the other change handlers, it
		' also runs when load_data assigns TxFilter.Lines.
		frmjeanie.v_fidomain = TxFilter.Lines
        save_button()
	End Sub
	
	Private Sub save_button()
		' editFlag works as a one-way latch. The first change of any control enables Btnok and
		' later calls do nothing. Only Btncanel_Click clears the flag, and nothing in this code
		' disables Btnok again.
		If editFlag = False Then
			editFlag = True
			Btnok.Enabled = True
		End If
	End Sub
	
	
	''' <summary>
	''' Copies the values held in frmjeanie into the controls. Each assignment that alters a control
	''' raises its change handler, which writes the same value back and calls save_button, so Btnok
	''' can be enabled during loading.
	''' </summary>
	Private Sub load_data()
		
		' Each text assignment that changes a box runs its handler, which writes the same value
		' back into the same frmjeanie field. The field therefore ends up with the value it
		' already had.
		GBTjahr.Text = frmjeanie.v_GBTjahr
		
		' RTrim means "Ja  " with trailing spaces still counts as checked, but " Ja" or "ja" do
		' not. If a stored "nein" unchecks a box that was checked, the handler rewrites the field
		' as "Nein". If the box was already unchecked, no event fires and the field keeps "nein".
		If RTrim(frmjeanie.v_CBoxjahr) = "Ja" Then
			CBoxjahr.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CBoxjahr.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		GBTpfad.Text = frmjeanie.v_GBTpfad
		IndEx.Text = frmjeanie.v_IndEx
		DomEx.Text = frmjeanie.v_DomEx
		
		If RTrim(frmjeanie.v_cBoxquery) = "Ja" Then
			cBoxquery.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			cBoxquery.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If RTrim(frmjeanie.v_CBoxfpage) = "Ja" Then
			CBoxfpage.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CBoxfpage.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If RTrim(frmjeanie.v_CBoxcgi) = "Ja" Then
			CBoxcgi.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CBoxcgi.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If RTrim(frmjeanie.v_CBoxurl) = "Ja" Then
			CBoxurl.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CBoxurl.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If RTrim(frmjeanie.v_CBoxrobot) = "Ja" Then
			CBoxrobot.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CBoxrobot.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		GBTxconec.Text = frmjeanie.v_GBTxconec
		GBTxwarte.Text = frmjeanie.v_GBTxwarte
		GBTxagent.Text = frmjeanie.v_GBTxagent
		
		If RTrim(frmjeanie.v_GBcBupdate) = "Ja" Then
			GBcBupdate.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			GBcBupdate.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		' Values 1 to 6 each check one radio button, and that button's handler then stores the
		' same number back. Any other value, such as 0, matches no Case and leaves the radio
		' buttons as they were.
		Select Case frmjeanie.User_Export
			
			Case 1
				RB_Export.Checked = True
			Case 2
				RB_MyEngines.Checked = True
			Case 3
				RB_Gossamer.Checked = True
			Case 4
				RB_PowerSeek.Checked = True
			Case 5
				RB_IndexU.Checked = True
			Case 6
				RB_EasyLink.Checked = True
				
		End Select
		
		GBTxvz.Text = frmjeanie.v_GBTxvz
		GBTxsmax.Text = frmjeanie.v_GBTxsmax
		GBTxmsize.Text = frmjeanie.v_GBTxmsize
		GTxtitel.Text = frmjeanie.v_GTxtitel
		GTxdes.Text = frmjeanie.v_GTxdes
		GTxdate.Text = frmjeanie.v_GTxdate
		GTxkeyw.Text = frmjeanie.v_GTxkeyw
		GTxkeyanz.Text = frmjeanie.v_GTxkeyanz
		GBTxurl.Text = frmjeanie.v_curl
		GBTxverb.Text = frmjeanie.v_cverb
		GBTxtit.Text = frmjeanie.v_ctitel
		GBTxtittmaxz.Text = frmjeanie.v_ctimax
		GBTxkbz.Text = frmjeanie.v_cdeslit
		GBTxkbzmax.Text = frmjeanie.v_cdeslitmax
		GBTxbes.Text = frmjeanie.v_cdes
		GBTxbesmax.Text = frmjeanie.v_cdesmax
		GBTxkey.Text = frmjeanie.v_ckeyw
		GBTxkeymax.Text = frmjeanie.v_ckeywmax
		GBTxcatkz.Text = frmjeanie.v_ccatkz
		GBTxsidedate.Text = frmjeanie.v_cxdate
		GBTxname.Text = frmjeanie.v_cname
		GBTxemail.Text = frmjeanie.v_cemail
		' GBTxeinturl is handled by GBTxeinturl_TextChanged, which keeps v_ceinturl in step.
		GBTxeinturl.Text = frmjeanie.v_ceinturl
		GBTxwz.Text = frmjeanie.v_cwtime
		' Assigning Lines replaces the whole text of the box. TxKfilter_TextChanged then stores in
		' v_fikeyword the array read back from the box.
		TxKfilter.Lines = frmjeanie.v_fikeyword
		TxFilter.Lines = frmjeanie.v_fidomain
		' new_data copies these Eng boxes straight back into frmjeanie before cEngWriteFile, so
		' what is loaded here is what gets written unless the user edits it.
		TxEngUrl.Text = frmjeanie.v_cEngUrl
		TxEngVbZ.Text = frmjeanie.v_cEngVbZ
		TxEngTi.Text = frmjeanie.v_cEngTi
		TxEngTiMax.Text = frmjeanie.v_cEngTiMax
		TxEngDesc.Text = frmjeanie.v_cEngDesc
		TxEngDescMax.Text = frmjeanie.v_cEngDescMax
		TxEngKeyw.Text = frmjeanie.v_cEngKeyw
		TxEngKeywMax.Text = frmjeanie.v_cEngKeywMax
		TxEngCategorie.Text = frmjeanie.v_cEngCate
		TxEngAddUrl.Text = frmjeanie.v_cEngAddUrl
		TxEngeMail.Text = frmjeanie.v_cEngEmail
		TxEngPass.Text = frmjeanie.v_cEngPass
		TxEngAgb.Text = frmjeanie.v_cEngAgb
		TxEngWtime.Text = frmjeanie.v_cEngWaitTime
		' new_data takes the Goos values from the frmjeanie fields, not from these TxGoss boxes.
		TxGoss_Ubg_Url.Text = frmjeanie.v_cGoosA_UBG_Url
		TxGoss_Vbz.Text = frmjeanie.v_cGoosVbz
		TxGoss_Title.Text = frmjeanie.v_cGoosTitle
		TxGoss_Title_Maxc.Text = frmjeanie.v_cGoosTitle_Maxc
		TxGoss_Desc.Text = frmjeanie.v_cGoosDesc
		TxGoss_Desc_Maxc.Text = frmjeanie.v_cGoosDesc_Maxc
		TxGoss_Cat.Text = frmjeanie.v_cGoosCat
		TxGoss_Add_Url.Text = frmjeanie.v_cGoosUrl
		TxGoss_CName.Text = frmjeanie.v_cGoosCName
		TxGoss_CMail.Text = frmjeanie.v_cGoosCMail
		TxGoss_Add.Text = frmjeanie.v_cGoosAdd
		TxGoss_WaitTime.Text = frmjeanie.v_cGoosWaitTime
        ' PowerSeek
        Tx_Ps_GoUrl.Text = frmjeanie.cPs_GoUrl
        Tx_Ps_Verbz.Text = frmjeanie.cPs_Verbz
        Tx_Ps_Title.Text = frmjeanie.cPs_Title
        Tx_Ps_Title_Maxz.Text = frmjeanie.cPs_Title_Maxz
        Tx_Ps_Description.Text = frmjeanie.cPs_Description
        Tx_Ps_Description_Maxz.Text = frmjeanie.cPs_Description_Maxz
        Tx_Ps_Keywords.Text = frmjeanie.cPs_Keywords
        Tx_Ps_Keywords_Maxz.Text = frmjeanie.cPs_Keywords_Maxz
        Tx_Ps_Category.Text = frmjeanie.cPs_Category
        Tx_Ps_Pass_1.Text = frmjeanie.cPs_Pass_1
        Tx_Ps_Name.Text = frmjeanie.cPs_Name
        Tx_Ps_Email.Text = frmjeanie.cPs_Email
        Tx_Ps_Eintrurl.Text = frmjeanie.cPs_Eintrurl
        Tx_Ps_Reserve_1.Text = frmjeanie.cPs_Reserve_1
        Tx_Ps_Reserve_2.Text = frmjeanie.cPs_Reserve_2
        Tx_Ps_Hidden.Text = frmjeanie.cPs_Hidden
        Tx_PS_Mailing.Text = frmjeanie.cPS_Mailing
        Tx_Ps_Wait.Text = frmjeanie.cPs_Wait
        ' Indexu
        Tx_Iu_GoUrl.Text = frmjeanie.cIu_GoUrl
        Tx_Iu_Verbz.Text = frmjeanie.cIu_Verbz
        Tx_Iu_Title.Text = frmjeanie.cIu_Title
        Tx_Iu_Title_Maxz.Text = frmjeanie.cIu_Title_Maxz
        Tx_Iu_Description.Text = frmjeanie.cIu_Description
        Tx_Iu_Description_Maxz.Text = frmjeanie.cIu_Description_Maxz
        Tx_Iu_Keywords.Text = frmjeanie.cIu_Keywords
        Tx_Iu_Keywords_Maxz.Text = frmjeanie.cIu_Keywords_Maxz
        Tx_Iu_Category.Text = frmjeanie.cIu_Category
        Tx_Iu_Op_1_Category.Text = frmjeanie.cIu_Op_1_Category
        Tx_Iu_Op_2_Category.Text = frmjeanie.cIu_Op_2_Category
        Tx_Iu_Name.Text = frmjeanie.cIu_Name
        Tx_Iu_Email.Text = frmjeanie.cIu_Email
        Tx_Iu_address.Text = frmjeanie.cIu_address
        Tx_Iu_Eintrurl.Text = frmjeanie.cIu_Eintrurl
        Tx_Iu_City.Text = frmjeanie.cIu_City
        Tx_Iu_DownLoadUrl.Text = frmjeanie.cIu_DownLoadUrl
        Tx_Iu_Hidden.Text = frmjeanie.cIu_Hidden
        Tx_Iu_Wait.Text = frmjeanie.cIu_Wait
        ' The Ey layout boxes follow, and new_data writes them through cEyWriteFile.
        Tx_Ey_GoUrl.Text = frmjeanie.cEy_GoUrl
        Tx_Ey_Verbz.Text = frmjeanie.cEy_Verbz
        Tx_Ey_Title.Text = frmjeanie.cEy_Title
        Tx_Ey_Title_Maxz.Text = frmjeanie.cEy_Title_Maxz
        Tx_Ey_Description.Text = frmjeanie.cEy_Description
        Tx_Ey_Description_Maxz.Text = frmjeanie.cEy_Description_Maxz
        Tx_Ey_Keywords.Text = frmjeanie.cEy_Keywords
        Tx_Ey_Keywords_MaxAnz.Text = frmjeanie.cEy_Keywords_MaxAnz
        Tx_Ey_Category.Text = frmjeanie.cEy_Category
        Tx_Ey_Import_Key.Text = frmjeanie.cEy_Import_Key
        Tx_Ey_Land.Text = frmjeanie.cEy_Land
        Tx_Ey_Email.Text = frmjeanie.cEy_Email
        Tx_Ey_Eintrurl.Text = frmjeanie.cEy_Eintrurl
        Tx_Ey_PassWord.Text = frmjeanie.cEy_PassWord
        Tx_Ey_Wait.Text = frmjeanie.cEy_Wait
	End Sub
	
	
	''' <summary>
	''' Writes the current settings out. The general options come from frmjeanie fields, which the
	''' change handlers keep in step with the controls. The per-format layouts are read straight
	''' from the controls and copied into frmjeanie before each write. Any error is shown and ends
	''' the routine, so files later in the order are not written.
	''' </summary>
	Private Sub new_data()
        On Error GoTo err_Rtn
        ' UbKwFilter runs before the record is built. An error in it sends new_data to err_Rtn
        ' before any file is written.
        frmoptiondat.UbKwFilter()
		
		' A single optiondat record gathers the general options and the Goos values. It is saved
		' through frmjeanie._OptiondatSys further down.
		Dim aOptiondat As optiondat = New optiondat
		
		' v_GBTpfad is set to the full file path. For the folder C:\Data, the record's datpfad is
		' therefore C:\Data\options.dat, while the GBTpfad box still shows C:\Data.
		frmjeanie.v_GBTpfad = frmjeanie.datei_option
		
		aOptiondat.indjahr = frmjeanie.v_GBTjahr
		aOptiondat.jahractiv = frmjeanie.v_CBoxjahr
        aOptiondat.datpfad = frmjeanie.v_GBTpfad
		aOptiondat.idatex = frmjeanie.v_IndEx
        aOptiondat.idatdom = frmjeanie.v_DomEx
		aOptiondat.iquery = frmjeanie.v_cBoxquery
        aOptiondat.ispez = frmjeanie.v_CBoxfpage
        aOptiondat.icgi = frmjeanie.v_CBoxcgi
        aOptiondat.iallurl = frmjeanie.v_CBoxurl
		aOptiondat.irobot = frmjeanie.v_CBoxrobot
		aOptiondat.itimeout = frmjeanie.v_GBTxconec
		aOptiondat.iwtime = frmjeanie.v_GBTxwarte
		aOptiondat.iuagent = frmjeanie.v_GBTxagent
		aOptiondat.iupd = frmjeanie.v_GBcBupdate
        aOptiondat.imaxurl = frmjeanie.v_GBTxvz
		aOptiondat.imaxside = frmjeanie.v_GBTxsmax
		aOptiondat.imaxdat = frmjeanie.v_GBTxmsize
		aOptiondat.ititel = frmjeanie.v_GTxtitel
		aOptiondat.ides = frmjeanie.v_GTxdes
		aOptiondat.idate = frmjeanie.v_GTxdate
		aOptiondat.ikeyw = frmjeanie.v_GTxkeyw
		aOptiondat.ikanz = frmjeanie.v_GTxkeyanz
		aOptiondat.curl = frmjeanie.v_curl
		aOptiondat.cverb = frmjeanie.v_cverb
		aOptiondat.ctitel = frmjeanie.v_ctitel
		aOptiondat.ctimax = frmjeanie.v_ctimax
		aOptiondat.cdeslit = frmjeanie.v_cdeslit
		aOptiondat.cdeslitmax = frmjeanie.v_cdeslitmax
		aOptiondat.cdes = frmjeanie.v_cdes
		aOptiondat.cdesmax = frmjeanie.v_cdesmax
		aOptiondat.ckeyw = frmjeanie.v_ckeyw
		aOptiondat.ckeywmax = frmjeanie.v_ckeywmax
		aOptiondat.ccatkz = frmjeanie.v_ccatkz
		aOptiondat.cxdate = frmjeanie.v_cxdate
		aOptiondat.cname = frmjeanie.v_cname
		aOptiondat.cemail = frmjeanie.v_cemail
		aOptiondat.cwtime = frmjeanie.v_cwtime
		aOptiondat.ceinturl = frmjeanie.v_ceinturl
		aOptiondat.fikeyword = frmjeanie.v_fikeyword
		aOptiondat.fidomain = frmjeanie.v_fidomain
		' usr_export takes User_Export as last set by a radio button handler or load_data, for
		' example 3 after RB_Gossamer was checked.
		aOptiondat.usr_export = frmjeanie.User_Export
		
		' The Eng boxes are copied into frmjeanie just before cEngWriteFile, so the write sees
		' what is on screen at that moment. This write happens before SaveOptionDat, so if it
		' fails, options.dat is not saved.
		frmjeanie.v_cEngUrl = TxEngUrl.Text
		frmjeanie.v_cEngVbZ = TxEngVbZ.Text
		frmjeanie.v_cEngTi = TxEngTi.Text
		frmjeanie.v_cEngTiMax = TxEngTiMax.Text
		frmjeanie.v_cEngDesc = TxEngDesc.Text
		frmjeanie.v_cEngDescMax = TxEngDescMax.Text
		frmjeanie.v_cEngKeyw = TxEngKeyw.Text
		frmjeanie.v_cEngKeywMax = TxEngKeywMax.Text
		frmjeanie.v_cEngCate = TxEngCategorie.Text
		frmjeanie.v_cEngAddUrl = TxEngAddUrl.Text
		frmjeanie.v_cEngEmail = TxEngeMail.Text
		frmjeanie.v_cEngPass = TxEngPass.Text
		frmjeanie.v_cEngAgb = TxEngAgb.Text
		frmjeanie.v_cEngWaitTime = TxEngWtime.Text
		frmoptiondat.cEngWriteFile()
		
        ' The Goos values join the same record, so SaveOptionDat writes them together with the
        ' general options.
        aOptiondat.cGoosTitle = frmjeanie.v_cGoosTitle
        aOptiondat.cGoosTitle_Maxc = frmjeanie.v_cGoosTitle_Maxc
        aOptiondat.cGoosUrl = frmjeanie.v_cGoosUrl
        aOptiondat.cGoosCat = frmjeanie.v_cGoosCat
        aOptiondat.cGoosDesc = frmjeanie.v_cGoosDesc
        aOptiondat.cGoosDesc_Maxc = frmjeanie.v_cGoosDesc_Maxc
        aOptiondat.cGoosCName = frmjeanie.v_cGoosCName
        aOptiondat.cGoosCMail = frmjeanie.v_cGoosCMail
        aOptiondat.cGoosAdd = frmjeanie.v_cGoosAdd
		aOptiondat.cGoosA_UBG_Url = frmjeanie.v_cGoosA_UBG_Url
        aOptiondat.cGoosVbz = frmjeanie.v_cGoosVbz
        aOptiondat.cGoosWaitTime = frmjeanie.v_cGoosWaitTime
        ' The record must be fully filled before these calls. It is added only after
        ' Optiondat_Clear, and SaveOptionDat runs last.
        frmjeanie._OptiondatSys.Optiondat_Clear()
        frmjeanie._OptiondatSys.AddOptiondat(aOptiondat)
        frmjeanie._OptiondatSys.SaveOptionDat()

        ' PowerSeek follows the same pattern: copy the boxes into frmjeanie, then call
        ' cPsWriteFile. Indexu and Ey then repeat it with cIuWriteFile and cEyWriteFile.
        frmjeanie.cPs_GoUrl = Tx_Ps_GoUrl.Text
        frmjeanie.cPs_Verbz = Tx_Ps_Verbz.Text
        frmjeanie.cPs_Title = Tx_Ps_Title.Text
        frmjeanie.cPs_Title_Maxz = Tx_Ps_Title_Maxz.Text
        frmjeanie.cPs_Description = Tx_Ps_Description.Text
        frmjeanie.cPs_Description_Maxz = Tx_Ps_Description_Maxz.Text
        frmjeanie.cPs_Keywords = Tx_Ps_Keywords.Text
        frmjeanie.cPs_Keywords_Maxz = Tx_Ps_Keywords_Maxz.Text
        frmjeanie.cPs_Category = Tx_Ps_Category.Text
        frmjeanie.cPs_Pass_1 = Tx_Ps_Pass_1.Text
        frmjeanie.cPs_Name = Tx_Ps_Name.Text
        frmjeanie.cPs_Email = Tx_Ps_Email.Text
        frmjeanie.cPs_Eintrurl = Tx_Ps_Eintrurl.Text
        frmjeanie.cPs_Reserve_1 = Tx_Ps_Reserve_1.Text
        frmjeanie.cPs_Reserve_2 = Tx_Ps_Reserve_2.Text
        frmjeanie.cPs_Hidden = Tx_Ps_Hidden.Text
        frmjeanie.cPS_Mailing = Tx_PS_Mailing.Text
        frmjeanie.cPs_Wait = Tx_Ps_Wait.Text
        frmoptiondat.cPsWriteFile()

        frmjeanie.cIu_GoUrl = Tx_Iu_GoUrl.Text
        frmjeanie.cIu_Verbz = Tx_Iu_Verbz.Text
        frmjeanie.cIu_Title = Tx_Iu_Title.Text
        frmjeanie.cIu_Title_Maxz = Tx_Iu_Title_Maxz.Text
        frmjeanie.cIu_Description = Tx_Iu_Description.Text
        frmjeanie.cIu_Description_Maxz = Tx_Iu_Description_Maxz.Text
        frmjeanie.cIu_Keywords = Tx_Iu_Keywords.Text
        frmjeanie.cIu_Keywords_Maxz = Tx_Iu_Keywords_Maxz.Text
        frmjeanie.cIu_Category = Tx_Iu_Category.Text
        frmjeanie.cIu_Op_1_Category = Tx_Iu_Op_1_Category.Text
        frmjeanie.cIu_Op_2_Category = Tx_Iu_Op_2_Category.Text
        frmjeanie.cIu_Name = Tx_Iu_Name.Text
        frmjeanie.cIu_Email = Tx_Iu_Email.Text
        frmjeanie.cIu_address = Tx_Iu_address.Text
        frmjeanie.cIu_Eintrurl = Tx_Iu_Eintrurl.Text
        frmjeanie.cIu_City = Tx_Iu_City.Text
        frmjeanie.cIu_DownLoadUrl = Tx_Iu_DownLoadUrl.Text
        frmjeanie.cIu_Hidden = Tx_Iu_Hidden.Text
        frmjeanie.cIu_Wait = Tx_Iu_Wait.Text
        frmoptiondat.cIuWriteFile()

        frmjeanie.cEy_GoUrl = Tx_Ey_GoUrl.Text
        frmjeanie.cEy_Verbz = Tx_Ey_Verbz.Text
        frmjeanie.cEy_Title = Tx_Ey_Title.Text
        frmjeanie.cEy_Title_Maxz = Tx_Ey_Title_Maxz.Text
        frmjeanie.cEy_Description = Tx_Ey_Description.Text
        frmjeanie.cEy_Description_Maxz = Tx_Ey_Description_Maxz.Text
        frmjeanie.cEy_Keywords = Tx_Ey_Keywords.Text
        frmjeanie.cEy_Keywords_MaxAnz = Tx_Ey_Keywords_MaxAnz.Text
        frmjeanie.cEy_Category = Tx_Ey_Category.Text
        frmjeanie.cEy_Import_Key = Tx_Ey_Import_Key.Text
        frmjeanie.cEy_Land = Tx_Ey_Land.Text
        frmjeanie.cEy_Email = Tx_Ey_Email.Text
        frmjeanie.cEy_Eintrurl = Tx_Ey_Eintrurl.Text
        frmjeanie.cEy_PassWord = Tx_Ey_PassWord.Text
        frmjeanie.cEy_Wait = Tx_Ey_Wait.Text
        frmoptiondat.cEyWriteFile()

        Exit Sub
err_Rtn:
        ' The error is shown here and new_data returns normally. When Btnpfad_Click calls
        ' new_data, Btnpfad_Click's own error handler is therefore not reached for errors raised
        ' inside new_data.
        MsgBox(Err.Description, MsgBoxStyle.Critical, ResString("10002", Select_Language))
        Exit Sub
	End Sub
	
	Private Sub CBoxjahr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This uses the same Checked-to-"Ja"/"Nein" mapping as CBoxjahr_CheckedChanged, but it
        ' does not call save_button.
        If CBoxjahr.Checked Then
            frmjeanie.v_CBoxjahr = "Ja"
        Else
            frmjeanie.v_CBoxjahr = "Nein"
        End If
    End Sub
	
	Private Sub CBoxfpage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This uses the same mapping as CBoxfpage_CheckedChanged, without calling save_button.
        If CBoxfpage.Checked Then
            frmjeanie.v_CBoxfpage = "Ja"
        Else
            frmjeanie.v_CBoxfpage = "Nein"
        End If
    End Sub
	
	Private Sub CBoxcgi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If CBoxcgi.Checked Then
            frmjeanie.v_CBoxcgi = "Ja"
        Else
            frmjeanie.v_CBoxcgi = "Nein"
        End If
    End Sub
	
	Private Sub CBoxurl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If CBoxurl.Checked Then
            frmjeanie.v_CBoxurl = "Ja"
        Else
            frmjeanie.v_CBoxurl = "Nein"
        End If
    End Sub
	
	Private Sub CBoxrobot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' Unlike the other _Click routines here, this one also calls save_button after setting
		' v_CBoxrobot.
		If CBoxrobot.Checked Then
			frmjeanie.v_CBoxrobot = "Ja"
		Else
			frmjeanie.v_CBoxrobot = "Nein"
		End If
        save_button()
	End Sub
	
	Private Sub GBTxeinturl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBTxeinturl.TextChanged
		' v_ceinturl is written as ceinturl in the record built by new_data.
		frmjeanie.v_ceinturl = GBTxeinturl.Text
        save_button()
	End Sub
	
	
	Private Sub RB_Export_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_Export.CheckedChanged
		
		' User_Export changes only when this button becomes checked. The handler also runs when
		' the button is unchecked because another one was picked, and then only save_button runs.
		' Switching from RB_Export to RB_Gossamer fires both handlers, and User_Export ends as 3
		' in either order.
		If RB_Export.Checked Then
			frmjeanie.User_Export = 1
		End If
        save_button()
    End Sub
	
	Private Sub RB_MyEngines_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_MyEngines.CheckedChanged
		' Checking this button sets User_Export to 2, which load_data maps back to RB_MyEngines.
		If RB_MyEngines.Checked Then
			frmjeanie.User_Export = 2
		End If
        save_button()
	End Sub
	
	Private Sub RB_Gossamer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_Gossamer.CheckedChanged
		
		' Checking this button sets User_Export to 3, which load_data maps back to RB_Gossamer.
		If RB_Gossamer.Checked Then
			frmjeanie.User_Export = 3
		End If
        save_button()
	End Sub
	
End Class
