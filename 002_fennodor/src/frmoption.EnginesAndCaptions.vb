' Keeps the shared settings on frmjeanie in step with the options form as the user edits it. Each
' text box handler copies the box's whole text into a matching frmjeanie field and then calls
' save_button. Three radio buttons write a numeric code into frmjeanie.User_Export when they
' become checked. Language_Frmoption sets the caption of every tab, group box, label, button and
' menu item from frmoptiondat.ResString, keyed by a numeric string id and
' frmjeanie.Select_Language. A set of KeyPress handlers lets a keystroke reach its box only when
' NumTextBox_0_9 accepts the character code.
#Region "Imports"

Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.io
Imports System.net
Imports System.net.Sockets

#End Region

Partial Public Class frmoption
    Inherits System.Windows.Forms.Form

#Region "Code"

    ''' <summary>
    ''' CheckedChanged fires both when this button becomes checked and when it is unchecked because
    ''' a sibling was picked, so the handler runs on each transition and has to test Checked itself.
    ''' </summary>
    Private Sub RB_PowerSeek_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_PowerSeek.CheckedChanged
        ' Only the checked state writes the code, so unchecking never overwrites the value that
        ' the newly checked button stores.
        If RB_PowerSeek.Checked Then
            frmjeanie.User_Export = 4
        End If
        ' save_button sits outside the If, so a switch from PowerSeek to IndexU calls it twice:
        ' once from the button losing its check and once from the button gaining it.
        save_button()
    End Sub

    ''' <summary>
    ''' Same pattern as PowerSeek, with code 5, so these three buttons store 4, 5 and 6 in
    ''' User_Export.
    ''' </summary>
    Private Sub RB_IndexU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_IndexU.CheckedChanged
        If RB_IndexU.Checked Then
            frmjeanie.User_Export = 5
        End If
        save_button()
    End Sub

    ''' <summary>
    ''' Same pattern with code 6; if two buttons in the group shared a code, User_Export could not
    ''' tell them apart.
    ''' </summary>
    Private Sub RB_EasyLink_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_EasyLink.CheckedChanged
        If RB_EasyLink.Checked Then
            frmjeanie.User_Export = 6
        End If
        save_button()
    End Sub


    ''' <summary>
    ''' Each engine field handler copies the whole current Text on every change, so the frmjeanie
    ''' field always holds the latest string. TextChanged also fires when code assigns a different
    ''' Text, so filling these boxes from stored values writes the values straight back and calls
    ''' save_button.
    ''' </summary>
    Private Sub TxEngUrl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxEngUrl.TextChanged
        frmjeanie.v_cEngUrl = TxEngUrl.Text
        save_button()
    End Sub

    Private Sub TxEngVbZ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxEngVbZ.TextChanged
        frmjeanie.v_cEngVbZ = TxEngVbZ.Text
        save_button()
    End Sub

    Private Sub TxEngTi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxEngTi.TextChanged
        frmjeanie.v_cEngTi = TxEngTi.Text
        save_button()
    End Sub

    ''' <summary>
    ''' No parsing or range check happens here, so the box's text goes across as typed; an emptied
    ''' box passes an empty string.
    ''' </summary>
    Private Sub TxEngTiMax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxEngTiMax.TextChanged
        frmjeanie.v_cEngTiMax = TxEngTiMax.Text
        save_button()
    End Sub

    Private Sub TxEngDesc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxEngDesc.TextChanged
        frmjeanie.v_cEngDesc = TxEngDesc.Text
        save_button()
    End Sub

    ''' <summary>
    ''' Same copy-then-save_button pattern as the title limit, for the description limit.
    ''' </summary>
    Private Sub TxEngDescMax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxEngDescMax.TextChanged
        frmjeanie.v_cEngDescMax = TxEngDescMax.Text
        save_button()
    End Sub

    Private Sub TxEngKeyw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxEngKeyw.TextChanged
        frmjeanie.v_cEngKeyw = TxEngKeyw.Text
        save_button()
    End Sub

    ''' <summary>
    ''' Same pattern for the keyword limit; the text is stored exactly as typed.
    ''' </summary>
    Private Sub TxEngKeywMax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxEngKeywMax.TextChanged
        frmjeanie.v_cEngKeywMax = TxEngKeywMax.Text
        save_button()
    End Sub

    Private Sub TxEngCategorie_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxEngCategorie.TextChanged
        frmjeanie.v_cEngCate = TxEngCategorie.Text
        save_button()
    End Sub

    ''' <summary>
    ''' Same pattern for the add URL field.
    ''' </summary>
    Private Sub TxEngAddUrl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxEngAddUrl.TextChanged
        frmjeanie.v_cEngAddUrl = TxEngAddUrl.Text
        save_button()
    End Sub

    Private Sub TxEngeMail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxEngeMail.TextChanged
        frmjeanie.v_cEngEmail = TxEngeMail.Text
        save_button()
    End Sub

    ''' <summary>
    ''' The password is copied as plain text into frmjeanie.v_cEngPass on every keystroke, just like
    ''' the other fields.
    ''' </summary>
    Private Sub TxEngPass_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxEngPass.TextChanged
        frmjeanie.v_cEngPass = TxEngPass.Text
        save_button()
    End Sub

    Private Sub TxEngAgb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxEngAgb.TextChanged
        frmjeanie.v_cEngAgb = TxEngAgb.Text
        save_button()
    End Sub

    ''' <summary>
    ''' The wait time also arrives as raw text, with no conversion to seconds here.
    ''' </summary>
    Private Sub TxEngWtime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxEngWtime.TextChanged
        frmjeanie.v_cEngWaitTime = TxEngWtime.Text
        save_button()
    End Sub


    ''' <summary>
    ''' Relabels the form for the language in frmjeanie.Select_Language, one ResString lookup per
    ''' control. None of the controls captioned here is a text box whose TextChanged handler in this
    ''' file writes into frmjeanie. Setting a radio button's Text does not change its Checked state.
    ''' So relabeling neither changes User_Export nor calls save_button. Each assignment stands
    ''' alone, so the order of the lines carries no meaning.
    ''' </summary>
    Private Sub Language_Frmoption()
        ' Ids are passed as strings, and the same language value goes with every lookup, so all
        ' captions switch language together.
        TPind.Text = frmoptiondat.ResString("1300", frmjeanie.Select_Language)
        GBoxalter.Text = frmoptiondat.ResString("1312", frmjeanie.Select_Language)
        GBlblalter.Text = frmoptiondat.ResString("1313", frmjeanie.Select_Language)
        CBoxjahr.Text = frmoptiondat.ResString("1314", frmjeanie.Select_Language)
        GBpfad.Text = frmoptiondat.ResString("1315", frmjeanie.Select_Language)
        GBlblpfad.Text = frmoptiondat.ResString("1316", frmjeanie.Select_Language)
        GroupBox1.Text = frmoptiondat.ResString("1317", frmjeanie.Select_Language)
        RB_Export.Text = frmoptiondat.ResString("1318", frmjeanie.Select_Language)
        RB_MyEngines.Text = frmoptiondat.ResString("1319", frmjeanie.Select_Language)
        ' RB_Gossamer and the TPGosshamer tab both read id 11000, so they always show the same
        ' text; PowerSeek (20000) and IndexU (21005) pair their radio button and tab the same way.
        RB_Gossamer.Text = frmoptiondat.ResString("11000", frmjeanie.Select_Language)
        RB_PowerSeek.Text = frmoptiondat.ResString("20000", frmjeanie.Select_Language)
        RB_IndexU.Text = frmoptiondat.ResString("21005", frmjeanie.Select_Language)
        RB_EasyLink.Text = frmoptiondat.ResString("22001", frmjeanie.Select_Language)

        TPmeta.Text = frmoptiondat.ResString("1301", frmjeanie.Select_Language)
        GBoxmeta.Text = frmoptiondat.ResString("1320", frmjeanie.Select_Language)
        lblmeta.Text = frmoptiondat.ResString("1321", frmjeanie.Select_Language)
        lbltitel.Text = frmoptiondat.ResString("1322", frmjeanie.Select_Language)
        lbldes.Text = frmoptiondat.ResString("1323", frmjeanie.Select_Language)
        lbldate.Text = frmoptiondat.ResString("1324", frmjeanie.Select_Language)
        lblkeyw.Text = frmoptiondat.ResString("1325", frmjeanie.Select_Language)
        lblanz.Text = frmoptiondat.ResString("1326", frmjeanie.Select_Language)
        lblanzmax.Text = frmoptiondat.ResString("1327", frmjeanie.Select_Language)

        TPber.Text = frmoptiondat.ResString("1302", frmjeanie.Select_Language)
        GBoxdat.Text = frmoptiondat.ResString("1328", frmjeanie.Select_Language)
        GBoxlbl.Text = frmoptiondat.ResString("1329", frmjeanie.Select_Language)
        GBoxdom.Text = frmoptiondat.ResString("1330", frmjeanie.Select_Language)
        GBoxdomlbl.Text = frmoptiondat.ResString("1331", frmjeanie.Select_Language)
        GBoxver.Text = frmoptiondat.ResString("1332", frmjeanie.Select_Language)
        cBoxquery.Text = frmoptiondat.ResString("1333", frmjeanie.Select_Language)
        CBoxfpage.Text = frmoptiondat.ResString("1334", frmjeanie.Select_Language)
        CBoxcgi.Text = frmoptiondat.ResString("1335", frmjeanie.Select_Language)
        CBoxurl.Text = frmoptiondat.ResString("1336", frmjeanie.Select_Language)
        CBoxrobot.Text = frmoptiondat.ResString("1337", frmjeanie.Select_Language)

        TPcon.Text = frmoptiondat.ResString("1303", frmjeanie.Select_Language)
        GBtime.Text = frmoptiondat.ResString("1338", frmjeanie.Select_Language)
        lblcon.Text = frmoptiondat.ResString("1339", frmjeanie.Select_Language)
        lblsec1.Text = frmoptiondat.ResString("1340", frmjeanie.Select_Language)
        lblout.Text = frmoptiondat.ResString("1341", frmjeanie.Select_Language)
        lblsec2.Text = frmoptiondat.ResString("1342", frmjeanie.Select_Language)
        GBmisc.Text = frmoptiondat.ResString("1343", frmjeanie.Select_Language)
        lblagent.Text = frmoptiondat.ResString("1392", frmjeanie.Select_Language)
        GBcBupdate.Text = frmoptiondat.ResString("1344", frmjeanie.Select_Language)

        Tbkeyb.Text = frmoptiondat.ResString("1304", frmjeanie.Select_Language)
        GBoxKfilter.Text = frmoptiondat.ResString("1345", frmjeanie.Select_Language)
        LblKfilter.Text = frmoptiondat.ResString("1346", frmjeanie.Select_Language)

        TPimp.Text = frmoptiondat.ResString("1305", frmjeanie.Select_Language)
        GBueb.Text = frmoptiondat.ResString("1347", frmjeanie.Select_Language)
        lblurl.Text = frmoptiondat.ResString("1348", frmjeanie.Select_Language)
        lblverb.Text = frmoptiondat.ResString("1349", frmjeanie.Select_Language)
        GBfeld.Text = frmoptiondat.ResString("1350", frmjeanie.Select_Language)
        lbltit.Text = frmoptiondat.ResString("1351", frmjeanie.Select_Language)
        ' Id 1355 serves all four limit labels on this tab (title, short description, description,
        ' keywords); editing that resource string changes all four at once.
        lbltitmax.Text = frmoptiondat.ResString("1355", frmjeanie.Select_Language)
        lblkbz.Text = frmoptiondat.ResString("1352", frmjeanie.Select_Language)
        lblkbzmax.Text = frmoptiondat.ResString("1355", frmjeanie.Select_Language)
        lblbes.Text = frmoptiondat.ResString("1353", frmjeanie.Select_Language)
        lblbesmax.Text = frmoptiondat.ResString("1355", frmjeanie.Select_Language)
        lblkey.Text = frmoptiondat.ResString("1354", frmjeanie.Select_Language)
        lblkeymax.Text = frmoptiondat.ResString("1355", frmjeanie.Select_Language)
        lblcatkz.Text = frmoptiondat.ResString("1356", frmjeanie.Select_Language)
        lblsidedate.Text = frmoptiondat.ResString("1357", frmjeanie.Select_Language)
        lblname.Text = frmoptiondat.ResString("1358", frmjeanie.Select_Language)
        lblemail.Text = frmoptiondat.ResString("1359", frmjeanie.Select_Language)
        lbleinturl.Text = frmoptiondat.ResString("1360", frmjeanie.Select_Language)
        GBWzeit.Text = frmoptiondat.ResString("1361", frmjeanie.Select_Language)
        lblwz.Text = frmoptiondat.ResString("1362", frmjeanie.Select_Language)
        lblwzeit.Text = frmoptiondat.ResString("1363", frmjeanie.Select_Language)

        TPmyEngines.Text = frmoptiondat.ResString("1306", frmjeanie.Select_Language)
        GroupBox6.Text = frmoptiondat.ResString("1364", frmjeanie.Select_Language)
        ' The Label numbers do not follow the id order; each label is tied to its text only by the
        ' id written on its line.
        Label32.Text = frmoptiondat.ResString("1365", frmjeanie.Select_Language)
        Label31.Text = frmoptiondat.ResString("1366", frmjeanie.Select_Language)
        GroupBox5.Text = frmoptiondat.ResString("1367", frmjeanie.Select_Language)
        Label30.Text = frmoptiondat.ResString("1368", frmjeanie.Select_Language)
        Label29.Text = frmoptiondat.ResString("1369", frmjeanie.Select_Language)
        Label28.Text = frmoptiondat.ResString("1370", frmjeanie.Select_Language)
        ' Id 1369 is reused for every maximum-characters label, here and on the Gossamer,
        ' PowerSeek, IndexU and EasyLink tabs.
        Label27.Text = frmoptiondat.ResString("1369", frmjeanie.Select_Language)
        Label26.Text = frmoptiondat.ResString("1371", frmjeanie.Select_Language)
        Label25.Text = frmoptiondat.ResString("1369", frmjeanie.Select_Language)
        Label24.Text = frmoptiondat.ResString("1372", frmjeanie.Select_Language)
        Label22.Text = frmoptiondat.ResString("1373", frmjeanie.Select_Language)
        Label20.Text = frmoptiondat.ResString("1374", frmjeanie.Select_Language)
        Label19.Text = frmoptiondat.ResString("1375", frmjeanie.Select_Language)
        Label18.Text = frmoptiondat.ResString("1376", frmjeanie.Select_Language)
        GroupBox4.Text = frmoptiondat.ResString("1377", frmjeanie.Select_Language)
        Label17.Text = frmoptiondat.ResString("1378", frmjeanie.Select_Language)
        ' Id 1363 labels the seconds unit next to every wait time box across the tabs.
        Label16.Text = frmoptiondat.ResString("1363", frmjeanie.Select_Language)


        ' The limits tab follows the same pattern, with ids 1379 to 1387, and id 1308 then starts
        ' the domain filter tab.
        TPlim.Text = frmoptiondat.ResString("1307", frmjeanie.Select_Language)
        GBtiefe.Text = frmoptiondat.ResString("1379", frmjeanie.Select_Language)
        lblvz.Text = frmoptiondat.ResString("1380", frmjeanie.Select_Language)
        lnllim1.Text = frmoptiondat.ResString("1381", frmjeanie.Select_Language)
        GBdmax.Text = frmoptiondat.ResString("1382", frmjeanie.Select_Language)
        lblsmax.Text = frmoptiondat.ResString("1383", frmjeanie.Select_Language)
        lbllim2.Text = frmoptiondat.ResString("1384", frmjeanie.Select_Language)
        GBsize.Text = frmoptiondat.ResString("1385", frmjeanie.Select_Language)
        lblmsize.Text = frmoptiondat.ResString("1386", frmjeanie.Select_Language)
        lblkilo.Text = frmoptiondat.ResString("1387", frmjeanie.Select_Language)
        TPdom.Text = frmoptiondat.ResString("1308", frmjeanie.Select_Language)
        GBoxfilter.Text = frmoptiondat.ResString("1388", frmjeanie.Select_Language)
        lblfilter.Text = frmoptiondat.ResString("1389", frmjeanie.Select_Language)

        ' The three Gossamer group boxes reuse ids 1364, 1367 and 1377 from the GroupBox6,
        ' GroupBox5 and GroupBox4 captions on the MyEngines tab, so these sections read the same
        ' on both tabs.
        TPGosshamer.Text = frmoptiondat.ResString("11000", frmjeanie.Select_Language)
        GB_1_GossA.Text = frmoptiondat.ResString("1364", frmjeanie.Select_Language)
        GB_2_GossA.Text = frmoptiondat.ResString("1367", frmjeanie.Select_Language)
        GB_3_GossA.Text = frmoptiondat.ResString("1377", frmjeanie.Select_Language)

        Lbl_GossA_Ubg_Url.Text = frmoptiondat.ResString("1373", frmjeanie.Select_Language)
        Lbl_GossA_Vbz.Text = frmoptiondat.ResString("1366", frmjeanie.Select_Language)
        Lbl_GossA_Title.Text = frmoptiondat.ResString("1368", frmjeanie.Select_Language)
        Lbl_GossA_Title_MaxC.Text = frmoptiondat.ResString("1369", frmjeanie.Select_Language)
        Lbl_GossA_Desc.Text = frmoptiondat.ResString("1370", frmjeanie.Select_Language)
        Lbl_GossA_Desc_MaxC.Text = frmoptiondat.ResString("1369", frmjeanie.Select_Language)
        Lbl_GossA_Cat.Text = frmoptiondat.ResString("1372", frmjeanie.Select_Language)
        ' Lbl_GossA_Url and Lbl_GossA_Ubg_Url both read id 1373, so the two URL labels always show
        ' identical text.
        Lbl_GossA_Url.Text = frmoptiondat.ResString("1373", frmjeanie.Select_Language)
        ' Ids from 11001 upward are read only by the Gossamer tab in this method.
        Lbl_GossA_Name.Text = frmoptiondat.ResString("11001", frmjeanie.Select_Language)
        Lbl_GossA_Mail.Text = frmoptiondat.ResString("11002", frmjeanie.Select_Language)
        Lbl_GossA_LAdd.Text = frmoptiondat.ResString("11003", frmjeanie.Select_Language)
        Lbl_GossA_WaitTime.Text = frmoptiondat.ResString("1378", frmjeanie.Select_Language)
        Lbl_GossA_Sec.Text = frmoptiondat.ResString("1363", frmjeanie.Select_Language)

        TPpowerSeek.Text = frmoptiondat.ResString("20000", frmjeanie.Select_Language)
        GB_Ps_Url.Text = frmoptiondat.ResString("1364", frmjeanie.Select_Language)
        Lbl_Ps_url.Text = frmoptiondat.ResString("1365", frmjeanie.Select_Language)
        Lbl_Ps_verb.Text = frmoptiondat.ResString("1366", frmjeanie.Select_Language)
        GB_Ps_Feld.Text = frmoptiondat.ResString("1367", frmjeanie.Select_Language)
        Lbl_Ps_Title.Text = frmoptiondat.ResString("1368", frmjeanie.Select_Language)
        Lbl_Ps_Title_Maxz.Text = frmoptiondat.ResString("1369", frmjeanie.Select_Language)
        Lbl_Ps_Description.Text = frmoptiondat.ResString("1370", frmjeanie.Select_Language)
        Lbl_Ps_Des_Maxz.Text = frmoptiondat.ResString("1369", frmjeanie.Select_Language)
        Lbl_Ps_Keywords.Text = frmoptiondat.ResString("1371", frmjeanie.Select_Language)
        ' The PowerSeek and IndexU keyword limit labels read id 20062, while EasyLink's keyword
        ' limit label reads 1369, so those captions can differ between tabs.
        Lbl_Ps_Keywords_Maxz.Text = frmoptiondat.ResString("20062", frmjeanie.Select_Language)
        Lbl_Ps_Category.Text = frmoptiondat.ResString("1372", frmjeanie.Select_Language)
        ' Ids 20001 to 20005 are read only on the PowerSeek tab, except 20004, which the IndexU
        ' hidden label also reads.
        Lbl_Ps_Pass_1.Text = frmoptiondat.ResString("20001", frmjeanie.Select_Language)
        Lbl_Ps_Reserve_1.Text = frmoptiondat.ResString("20002", frmjeanie.Select_Language)
        Lbl_Ps_Name.Text = frmoptiondat.ResString("1358", frmjeanie.Select_Language)
        Lbl_Ps_Email.Text = frmoptiondat.ResString("1359", frmjeanie.Select_Language)
        Lbl_Ps_Eintrurl.Text = frmoptiondat.ResString("1360", frmjeanie.Select_Language)
        Lbl_Ps_Reserve_2.Text = frmoptiondat.ResString("20003", frmjeanie.Select_Language)
        Lbl_Ps_Hidden.Text = frmoptiondat.ResString("20004", frmjeanie.Select_Language)
        Lbl_PS_Mailing.Text = frmoptiondat.ResString("20005", frmjeanie.Select_Language)
        GB_Ps_Wzeit.Text = frmoptiondat.ResString("1361", frmjeanie.Select_Language)
        Lbl_Ps_Wz.Text = frmoptiondat.ResString("1362", frmjeanie.Select_Language)
        Lbl_Ps_WSec.Text = frmoptiondat.ResString("1363", frmjeanie.Select_Language)

        TPIndexU.Text = frmoptiondat.ResString("21005", frmjeanie.Select_Language)
        GB_Iu_Url.Text = frmoptiondat.ResString("1364", frmjeanie.Select_Language)
        Lbl_Iu_url.Text = frmoptiondat.ResString("1365", frmjeanie.Select_Language)
        Lbl_Iu_verb.Text = frmoptiondat.ResString("1366", frmjeanie.Select_Language)
        GB_Iu_Feld.Text = frmoptiondat.ResString("1367", frmjeanie.Select_Language)
        Lbl_Iu_title.Text = frmoptiondat.ResString("1368", frmjeanie.Select_Language)
        Lbl_Iu_Title_max.Text = frmoptiondat.ResString("1369", frmjeanie.Select_Language)
        Lbl_Iu_Description.Text = frmoptiondat.ResString("1370", frmjeanie.Select_Language)
        Lbl_Iu_Description_max.Text = frmoptiondat.ResString("1369", frmjeanie.Select_Language)
        Lbl_Iu_Keywords.Text = frmoptiondat.ResString("1371", frmjeanie.Select_Language)
        Lbl_Iu_Keywords_max.Text = frmoptiondat.ResString("20062", frmjeanie.Select_Language)
        Lbl_Iu_Category.Text = frmoptiondat.ResString("1372", frmjeanie.Select_Language)
        ' IndexU-only captions come from the 21000 to 21004 range; the rest of this tab reuses the
        ' shared engine ids.
        Lbl_Iu_Op_1_Category.Text = frmoptiondat.ResString("21000", frmjeanie.Select_Language)
        Lbl_Iu_Op_2_Category.Text = frmoptiondat.ResString("21001", frmjeanie.Select_Language)
        Lbl_Iu_name.Text = frmoptiondat.ResString("1358", frmjeanie.Select_Language)
        Lbl_Iu_email.Text = frmoptiondat.ResString("1359", frmjeanie.Select_Language)
        Lbl_Iu_address.Text = frmoptiondat.ResString("21002", frmjeanie.Select_Language)
        Lbl_Iu_City.Text = frmoptiondat.ResString("21003", frmjeanie.Select_Language)
        Lbl_Iu_einturl.Text = frmoptiondat.ResString("1360", frmjeanie.Select_Language)
        Lbl_Iu_DownLoadUrl.Text = frmoptiondat.ResString("21004", frmjeanie.Select_Language)
        Lbl_Iu_Hidden.Text = frmoptiondat.ResString("20004", frmjeanie.Select_Language)
        GB_Iu_Wzeit.Text = frmoptiondat.ResString("1361", frmjeanie.Select_Language)
        Lbl_Iu_wz.Text = frmoptiondat.ResString("1362", frmjeanie.Select_Language)
        Lbl_Iu_Wsec.Text = frmoptiondat.ResString("1363", frmjeanie.Select_Language)

        ' The EasyLink tab reads id 22000, while RB_EasyLink reads 22001, so the tab and its radio
        ' button can carry different captions.
        TPEasyLink.Text = frmoptiondat.ResString("22000", frmjeanie.Select_Language)
        GB_Ey_Url.Text = frmoptiondat.ResString("1364", frmjeanie.Select_Language)
        Lbl_Ey_url.Text = frmoptiondat.ResString("1365", frmjeanie.Select_Language)
        Lbl_Ey_verb.Text = frmoptiondat.ResString("1366", frmjeanie.Select_Language)
        GB_Ey_Feld.Text = frmoptiondat.ResString("1367", frmjeanie.Select_Language)
        Lbl_Ey_title.Text = frmoptiondat.ResString("1368", frmjeanie.Select_Language)
        Lbl_Ey_titmax.Text = frmoptiondat.ResString("1369", frmjeanie.Select_Language)
        Lbl_Ey_Description.Text = frmoptiondat.ResString("1370", frmjeanie.Select_Language)
        Lbl_Ey_kbzmax.Text = frmoptiondat.ResString("1369", frmjeanie.Select_Language)
        Lbl_Ey_Keywords.Text = frmoptiondat.ResString("1371", frmjeanie.Select_Language)
        Lbl_Ey_KeyWord_Max.Text = frmoptiondat.ResString("1369", frmjeanie.Select_Language)
        Lbl_Ey_Category.Text = frmoptiondat.ResString("1372", frmjeanie.Select_Language)
        Lbl_Ey_Import_Key.Text = frmoptiondat.ResString("22002", frmjeanie.Select_Language)
        ' The country label reads id 1105, the only id in this method below the 1300 range.
        Lbl_Ey_Land.Text = frmoptiondat.ResString("1105", frmjeanie.Select_Language)
        Lbl_Ey_email.Text = frmoptiondat.ResString("1359", frmjeanie.Select_Language)
        Lbl_Ey_einturl.Text = frmoptiondat.ResString("1360", frmjeanie.Select_Language)
        ' The EasyLink password label reads 1375, the same id as Label19 on the MyEngines tab.
        Lbl_Ey_PassWord.Text = frmoptiondat.ResString("1375", frmjeanie.Select_Language)
        GB_Ey_Wzeit.Text = frmoptiondat.ResString("1361", frmjeanie.Select_Language)
        Lbl_Ey_wz.Text = frmoptiondat.ResString("1362", frmjeanie.Select_Language)
        Lbl_Ey_wzeit.Text = frmoptiondat.ResString("1363", frmjeanie.Select_Language)

        ' Context menu item captions are set here too, from the 21029 to 21031 and 22003 to 22007
        ' ids, so the menus switch language together with the tabs.
        ConMenu_Indexu_3.Text = frmoptiondat.ResString("21029", frmjeanie.Select_Language)
        ConMenu_IndexU_Free.Text = frmoptiondat.ResString("21030", frmjeanie.Select_Language)
        ConMenu_MyEngines_1.Text = frmoptiondat.ResString("21031", frmjeanie.Select_Language)
        ConMenu_EasyLink_1.Text = frmoptiondat.ResString("22003", frmjeanie.Select_Language)
        ConMenu_EasyLink_2.Text = frmoptiondat.ResString("22006", frmjeanie.Select_Language)
        ConMenu_EasyLink_3.Text = frmoptiondat.ResString("22007", frmjeanie.Select_Language)


        ' The OK, cancel and help buttons come last and use ids 1309 to 1311, which follow
        ' directly after the tab page ids 1300 to 1308.
        Btnok.Text = frmoptiondat.ResString("1309", frmjeanie.Select_Language)
        Btncanel.Text = frmoptiondat.ResString("1310", frmjeanie.Select_Language)
        Btnhelp.Text = frmoptiondat.ResString("1311", frmjeanie.Select_Language)
    End Sub


    ''' <summary>
    ''' The Gossamer handlers repeat the engine pattern: copy the whole Text into a frmjeanie field
    ''' whose name is spelled with Goos, then call save_button. They also fire when code fills the
    ''' boxes.
    ''' </summary>
    Private Sub TxGoss_Ubg_Url_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxGoss_Ubg_Url.TextChanged
        frmjeanie.v_cGoosA_UBG_Url = TxGoss_Ubg_Url.Text
        save_button()
    End Sub

    Private Sub TxGoss_Vbz_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxGoss_Vbz.TextChanged
        frmjeanie.v_cGoosVbz = TxGoss_Vbz.Text
        save_button()
    End Sub

    Private Sub TxGoss_Title_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxGoss_Title.TextChanged
        frmjeanie.v_cGoosTitle = TxGoss_Title.Text
        save_button()
    End Sub

    ''' <summary>
    ''' The title limit is stored as raw text, with no numeric check at this point.
    ''' </summary>
    Private Sub TxGoss_Title_Maxc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxGoss_Title_Maxc.TextChanged
        frmjeanie.v_cGoosTitle_Maxc = TxGoss_Title_Maxc.Text
        save_button()
    End Sub

    Private Sub TxGoss_Desc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxGoss_Desc.TextChanged
        frmjeanie.v_cGoosDesc = TxGoss_Desc.Text
        save_button()
    End Sub

    ''' <summary>
    ''' The description limit is stored the same way as the title limit, as raw text.
    ''' </summary>
    Private Sub TxGoss_Desc_Maxc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxGoss_Desc_Maxc.TextChanged
        frmjeanie.v_cGoosDesc_Maxc = TxGoss_Desc_Maxc.Text
        save_button()
    End Sub

    Private Sub TxGoss_Cat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxGoss_Cat.TextChanged
        frmjeanie.v_cGoosCat = TxGoss_Cat.Text
        save_button()
    End Sub

    Private Sub TxGoss_Add_Url_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxGoss_Add_Url.TextChanged
        frmjeanie.v_cGoosUrl = TxGoss_Add_Url.Text
        save_button()
    End Sub

    Private Sub TxGoss_CName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxGoss_CName.TextChanged
        frmjeanie.v_cGoosCName = TxGoss_CName.Text
        save_button()
    End Sub

    Private Sub TxGoss_CMail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxGoss_CMail.TextChanged
        frmjeanie.v_cGoosCMail = TxGoss_CMail.Text
        save_button()
    End Sub

    ''' <summary>
    ''' TxGoss_Add feeds v_cGoosAdd, a field separate from v_cGoosUrl, which TxGoss_Add_Url feeds.
    ''' </summary>
    Private Sub TxGoss_Add_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxGoss_Add.TextChanged
        frmjeanie.v_cGoosAdd = TxGoss_Add.Text
        save_button()
    End Sub

    ''' <summary>
    ''' The wait time is copied as typed; any conversion to a number is not done in this handler.
    ''' </summary>
    Private Sub TxGoss_WaitTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxGoss_WaitTime.TextChanged
        frmjeanie.v_cGoosWaitTime = TxGoss_WaitTime.Text
        save_button()
    End Sub


    ''' <summary>
    ''' KeyPress filters single typed characters before they reach the box. Setting e.Handled to
    ''' True drops the character, and False lets it through. Control keys such as Backspace (code 8)
    ''' also pass through this event, so whether they work depends on NumTextBox_0_9.
    ''' </summary>
    Private Sub GBTjahr_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GBTjahr.KeyPress
        ' Asc turns the typed character into its code, so typing 7 passes 55 to NumTextBox_0_9.
        ' The character is kept only when that call returns True.
        If NumTextBox_0_9(Asc(e.KeyChar)) = True Then
            e.Handled = False
        Else
            ' A rejected character is swallowed silently, with no message, and the box text stays
            ' unchanged.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit filter, applied to the title limit box.
    ''' </summary>
    Private Sub GBTxtittmaxz_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GBTxtittmaxz.KeyPress
        If NumTextBox_0_9(Asc(e.KeyChar)) = True Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit filter, applied to the short description limit box.
    ''' </summary>
    Private Sub GBTxkbzmax_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GBTxkbzmax.KeyPress
        If NumTextBox_0_9(Asc(e.KeyChar)) = True Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit filter, applied to the description limit box.
    ''' </summary>
    Private Sub GBTxbesmax_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GBTxbesmax.KeyPress
        If NumTextBox_0_9(Asc(e.KeyChar)) = True Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit filter, applied to the keyword limit box.
    ''' </summary>
    Private Sub GBTxkeymax_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GBTxkeymax.KeyPress
        If NumTextBox_0_9(Asc(e.KeyChar)) = True Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit filter, applied to the wait time box, so only characters accepted by
    ''' NumTextBox_0_9 can be typed into it.
    ''' </summary>
    Private Sub GBTxwz_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GBTxwz.KeyPress
        If NumTextBox_0_9(Asc(e.KeyChar)) = True Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

#End Region

End Class
