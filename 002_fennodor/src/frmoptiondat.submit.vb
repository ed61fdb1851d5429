Option Strict Off
Option Explicit On
''' <summary>
''' The side catalogue's records (datei_sidecat, each pointing at its catalogue record in
''' datei_catalog) and their submission to the engine layout chosen in the options (User_Export 1
''' Catalog Export, 2 MyEngines, 3 Gossamer/Links2, 4 PowerSeek, 5 IndexU, 6 EasyLink).
''' </summary>
Partial Module frmoptiondat

    ' Fields of a catalogue record (see save_catalog) that a layout field can carry.
    Public Const cCatUrl As Integer = 1
    Public Const cCatTitel As Integer = 2
    Public Const cCatKdes As Integer = 3
    Public Const cCatDes As Integer = 4
    Public Const cCatKeyw As Integer = 5
    Public Const cCatDate As Integer = 6
    Public Const cCatEmail As Integer = 8
    Public Const cCatKat As Integer = 9
    Private Const cCatFelder As Integer = 12

    ''' <summary>The catalogue records of the side catalogue, in its order (all fields, by key).</summary>
    Public Function cCatLesen() As List(Of String())
        Dim recs As New List(Of String())
        If Not IO.File.Exists(datei_sidecat) Or Not IO.File.Exists(datei_catalog) Then Return recs
        Dim cat As New Dictionary(Of String, String())
        For Each satz As String In IO.File.ReadAllLines(datei_catalog)
            Dim feld As String() = Split(satz, vbTab)
            ReDim Preserve feld(Math.Max(feld.Length, cCatFelder) - 1)
            cat(feld(0)) = feld
        Next
        For Each satz As String In IO.File.ReadAllLines(datei_sidecat)
            Dim key As String = Split(satz, vbTab)(0)
            If cat.ContainsKey(key) Then recs.Add(cat(key))
        Next
        Return recs
    End Function

    ''' <summary>
    ''' Saves the side catalogue as recs: the catalogue takes their edits (one line, no tabs), and a
    ''' record the side catalogue held that recs no longer has is deleted from both.
    ''' </summary>
    Public Sub cCatSchreiben(ByVal recs As List(Of String()))
        Dim neu As New Dictionary(Of String, String())
        For Each r As String() In recs
            neu(r(0)) = r
        Next
        Dim weg As New List(Of String)
        If IO.File.Exists(datei_sidecat) Then
            For Each satz As String In IO.File.ReadAllLines(datei_sidecat)
                If Not neu.ContainsKey(Split(satz, vbTab)(0)) Then weg.Add(Split(satz, vbTab)(0))
            Next
        End If
        Dim cat As New List(Of String)
        If IO.File.Exists(datei_catalog) Then
            For Each satz As String In IO.File.ReadAllLines(datei_catalog)
                Dim key As String = Split(satz, vbTab)(0)
                If neu.ContainsKey(key) Then
                    Dim felder As New List(Of String)
                    For Each f As String In neu(key)
                        felder.Add(EineZeile(f))
                    Next
                    cat.Add(Join(felder.ToArray(), vbTab))
                ElseIf Not weg.Contains(key) Then
                    cat.Add(satz)
                End If
            Next
        End If
        IO.File.WriteAllLines(datei_catalog, cat)
        Dim side As New List(Of String)
        For Each r As String() In recs
            side.Add(r(0) & vbTab & r(cCatUrl))
        Next
        IO.File.WriteAllLines(datei_sidecat, side)
    End Sub

    Private Function UbgFeld(ByVal text As String, Optional ByVal feld As Integer = 0, Optional ByVal max As String = "") As String()
        Return New String() {text & "", CStr(feld), max & ""}
    End Function

    ''' <summary>
    ''' The fields of layout nr as the options hold them, in order, each {"name=value", the
    ''' catalogue field it carries (0 none), maximum length}; adr, verb and wait get the add address,
    ''' the connector and the seconds to wait between submissions. Nothing for a number that names
    ''' no layout.
    ''' </summary>
    Public Function cUbgLayout(ByVal nr As Integer, ByRef adr As String, ByRef verb As String, ByRef wait As String) As String()()
        Select Case nr
            Case 1
                adr = v_curl : verb = v_cverb : wait = v_cwtime
                Return New String()() {UbgFeld(v_ctitel, cCatTitel, v_ctimax), UbgFeld(v_cdeslit, cCatKdes, v_cdeslitmax), _
                    UbgFeld(v_cdes, cCatDes, v_cdesmax), UbgFeld(v_ckeyw, cCatKeyw, v_ckeywmax), UbgFeld(v_ccatkz, cCatKat), _
                    UbgFeld(v_cxdate, cCatDate), UbgFeld(v_cname), UbgFeld(v_cemail, cCatEmail), UbgFeld(v_ceinturl, cCatUrl)}
            Case 2
                adr = v_cEngUrl : verb = v_cEngVbZ : wait = v_cEngWaitTime
                Return New String()() {UbgFeld(v_cEngTi, cCatTitel, v_cEngTiMax), UbgFeld(v_cEngDesc, cCatDes, v_cEngDescMax), _
                    UbgFeld(v_cEngKeyw, cCatKeyw, v_cEngKeywMax), UbgFeld(v_cEngCate, cCatKat), UbgFeld(v_cEngAddUrl, cCatUrl), _
                    UbgFeld(v_cEngEmail, cCatEmail), UbgFeld(v_cEngPass), UbgFeld(v_cEngAgb)}
            Case 3
                adr = v_cGoosA_UBG_Url : verb = v_cGoosVbz : wait = v_cGoosWaitTime
                Return New String()() {UbgFeld(v_cGoosTitle, cCatTitel, v_cGoosTitle_Maxc), UbgFeld(v_cGoosDesc, cCatDes, v_cGoosDesc_Maxc), _
                    UbgFeld(v_cGoosCat, cCatKat), UbgFeld(v_cGoosUrl, cCatUrl), UbgFeld(v_cGoosCName), UbgFeld(v_cGoosCMail, cCatEmail), _
                    UbgFeld(v_cGoosAdd)}
            Case 4
                adr = cPs_GoUrl : verb = cPs_Verbz : wait = cPs_Wait
                Return New String()() {UbgFeld(cPs_Title, cCatTitel, cPs_Title_Maxz), UbgFeld(cPs_Description, cCatDes, cPs_Description_Maxz), _
                    UbgFeld(cPs_Keywords, cCatKeyw, cPs_Keywords_Maxz), UbgFeld(cPs_Category, cCatKat), UbgFeld(cPs_Pass_1), _
                    UbgFeld(cPs_Name), UbgFeld(cPs_Email, cCatEmail), UbgFeld(cPs_Eintrurl, cCatUrl), UbgFeld(cPs_Reserve_1), _
                    UbgFeld(cPs_Reserve_2), UbgFeld(cPs_Hidden), UbgFeld(cPS_Mailing)}
            Case 5
                adr = cIu_GoUrl : verb = cIu_Verbz : wait = cIu_Wait
                Return New String()() {UbgFeld(cIu_Title, cCatTitel, cIu_Title_Maxz), UbgFeld(cIu_Description, cCatDes, cIu_Description_Maxz), _
                    UbgFeld(cIu_Keywords, cCatKeyw, cIu_Keywords_Maxz), UbgFeld(cIu_Category, cCatKat), UbgFeld(cIu_Op_1_Category), _
                    UbgFeld(cIu_Op_2_Category), UbgFeld(cIu_Name), UbgFeld(cIu_Email, cCatEmail), UbgFeld(cIu_address), _
                    UbgFeld(cIu_Eintrurl, cCatUrl), UbgFeld(cIu_City), UbgFeld(cIu_DownLoadUrl), UbgFeld(cIu_Hidden)}
            Case 6
                adr = cEy_GoUrl : verb = cEy_Verbz : wait = cEy_Wait
                Return New String()() {UbgFeld(cEy_Title, cCatTitel, cEy_Title_Maxz), UbgFeld(cEy_Description, cCatDes, cEy_Description_Maxz), _
                    UbgFeld(cEy_Keywords, cCatKeyw, cEy_Keywords_MaxAnz), UbgFeld(cEy_Category, cCatKat), UbgFeld(cEy_Import_Key), _
                    UbgFeld(cEy_Land), UbgFeld(cEy_Email, cCatEmail), UbgFeld(cEy_Eintrurl, cCatUrl), UbgFeld(cEy_PassWord)}
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' The request that submits catalogue record rec: the add address, then the layout's fields
    ''' joined by the connector. A field left empty or marked "nothing" is skipped. A field that
    ''' carries a record value gets it, cut to the field's maximum length (none when 0) and
    ''' URL-encoded, after its "name=", except the e-mail where the options give one, and the
    ''' category, which the record's own "field=value" category (from a user to-do list) replaces.
    ''' Any other field goes as the options hold it.
    ''' </summary>
    Public Function cUbgRequest(ByVal layout As String()(), ByVal adr As String, ByVal verb As String, ByVal rec As String()) As String
        Dim teile As New List(Of String)
        For Each f As String() In layout
            Dim s As String = Trim(f(0))
            If s = "" Or InStr(s, "nothing", CompareMethod.Text) > 0 Then Continue For
            Dim pos As Integer = InStr(s, "=")
            Dim feld As Integer = CInt(f(1))
            Dim wert As String = rec(feld) & ""
            If feld = cCatKat And InStr(wert, "=") > 1 Then
                teile.Add(wert)
            ElseIf feld = 0 Or feld = cCatKat Or (feld = cCatEmail And pos > 0 And pos < Len(s)) Then
                teile.Add(s)
            Else
                If Val(f(2)) > 0 Then wert = Left(wert, CInt(Val(f(2))))
                If pos = 0 Then
                    teile.Add(s & "=" & System.Net.WebUtility.UrlEncode(wert))
                Else
                    teile.Add(Left(s, pos) & System.Net.WebUtility.UrlEncode(wert))
                End If
            End If
        Next
        Dim url As String = Trim(adr)
        verb = verb & ""
        If Not (url.EndsWith("?") Or url.EndsWith(verb)) Then url = url & verb
        Return url & String.Join(verb, teile.ToArray())
    End Function

End Module
