''' <summary>
''' What the crawl (frmmain.cCrawlPages, cFollowLinks, suche_link_frames) rests on: the URL gates, the links,
''' the meta tags, the filters and the record files. The files are UTF-8 text, one entry a line:
''' - datei_catalog: a catalogue record, its fields joined by a tab: key (a number), page URL,
'''   title, short description, description, keywords, date, author, e-mail, category ("field=value"
'''   of the user to-do list crawled; empty for "todo"), site (http://host), generator.
''' - datei_sidecat: a record to submit: key, tab, page URL.
''' - datei_index_control: the URL of a page indexed.
''' - datei_indexed: an HTML page (Index View shows it), a paragraph for each page indexed: its
'''   title as a link, then its description.
''' </summary>
Partial Module frmoptiondat

    ''' <summary>The clock time that starts each line of the crawl's log.</summary>
    Public Function spidertime() As String
        Return Format(Now, "HH:mm:ss")
    End Function

    ''' <summary>
    ''' Runs when a crawl starts: backs up the to-do list, index, side catalogue and catalogue
    ''' files, marks the queue as worked on (myende writes back what is left of it), and reads the
    ''' pages indexed so far from the index control.
    ''' </summary>
    Public Sub sichere_dateien()
        If IO.File.Exists(datei_todo) Then IO.File.Copy(datei_todo, datei_todo_sich, True)
        If IO.File.Exists(datei_indexed) Then IO.File.Copy(datei_indexed, datei_indexed_sich, True)
        If IO.File.Exists(datei_sidecat) Then IO.File.Copy(datei_sidecat, datei_sidecat_sich, True)
        If IO.File.Exists(datei_catalog) Then IO.File.Copy(datei_catalog, datei_cata_sich, True)
        beArb_Todo = True
        Indexed_Url_list.Clear()
        If IO.File.Exists(datei_index_control) Then
            For Each zeile As String In IO.File.ReadAllLines(datei_index_control)
                Indexed_Url_list.Add(UrlSchluessel(zeile))
            Next
        End If
    End Sub

    ''' <summary>A URL as it is compared: trimmed, lower case, without a closing "/".</summary>
    Private Function UrlSchluessel(ByVal url As String) As String
        Return LCase(Trim(url)).TrimEnd("/"c)
    End Function

    Private Function WebAdresse(ByVal url As String) As Uri
        Dim u As Uri = Nothing
        If Uri.TryCreate(Trim(url), UriKind.Absolute, u) AndAlso (u.Scheme = Uri.UriSchemeHttp Or u.Scheme = Uri.UriSchemeHttps) Then Return u
        Return Nothing
    End Function

    ''' <summary>True when wert ends in one of the extensions of liste (comma, semicolon or space apart; with or without the dot), or liste is empty.</summary>
    Private Function HatEndung(ByVal liste As String, ByVal wert As String) As Boolean
        Dim eintraege As String() = Split(Trim(liste).Replace(";", " ").Replace(",", " "))
        For Each e As String In eintraege
            If e <> "" AndAlso LCase(wert).EndsWith("." & LCase(e).TrimStart("."c)) Then Return True
        Next
        Return Trim(liste) = ""
    End Function

    ''' <summary>
    ''' The URL gate (True = the URL may be fetched or queued): an http address whose host ends in
    ''' one of the domain extensions v_DomEx, whose file, if it has an extension, has one of
    ''' v_IndEx, with no query string when v_cBoxquery is "Ja", and no more directories than
    ''' v_GBTxvz (0 = any). Every caller passes False as the second argument.
    ''' </summary>
    Public Function ptCheck_Url(ByVal url As String, ByVal bFlag As Boolean) As Boolean
        Dim u As Uri = WebAdresse(url)
        If u Is Nothing Then Return False
        If v_cBoxquery = "Ja" And u.Query <> "" Then Return False
        Dim teile As String() = u.AbsolutePath.Split("/"c)
        If Val(v_GBTxvz) > 0 And teile.Length - 2 > Val(v_GBTxvz) Then Return False
        Dim datei As String = teile(teile.Length - 1)
        If InStr(datei, ".") > 0 And Not HatEndung(v_IndEx, datei) Then Return False
        Return HatEndung(v_DomEx, u.Host)
    End Function

    ''' <summary>True when the page is in the index control already (indexed by this or an earlier crawl).</summary>
    Public Function Control_Index_url(ByVal url As String) As Boolean
        Return Indexed_Url_list.Contains(UrlSchluessel(url))
    End Function

    ''' <summary>False when the domain filter is on and the URL's site (or the address) is one it excludes.</summary>
    Public Function SideDom_Filter(ByVal url As String) As Boolean
        If Not DomFilter Then Return True
        Dim adresse As String = UrlSchluessel(url).Replace("https://", "").Replace("http://", "")
        Dim host As String = Split(adresse, "/")(0)
        For Each eintrag As String In DomArray_aus
            Dim aus As String = UrlSchluessel(eintrag).Replace("https://", "").Replace("http://", "")
            If (adresse & "/").StartsWith(aus & "/") Or host.EndsWith("." & aus) Then Return False
        Next
        Return True
    End Function

    ''' <summary>The site of a page ("http://host", no closing "/"); the page itself becomes aktuellurl, the base of its links.</summary>
    Public Function hole_url(ByVal url As String) As String
        aktuellurl = Trim(url)
        Dim u As Uri = WebAdresse(url)
        If u Is Nothing Then Return ""
        Return u.GetLeftPart(UriPartial.Authority)
    End Function

    ''' <summary>The domain of an address: its host without "www.".</summary>
    Public Function cExtrDom(ByVal siteUrl As String) As String
        Dim u As Uri = WebAdresse(siteUrl)
        If u Is Nothing Then Return ""
        If u.Host.StartsWith("www.") Then Return u.Host.Substring(4)
        Return u.Host
    End Function

    ''' <summary>True when the address lies in the domain being crawled (action_url).</summary>
    Public Function cUrlCheck(ByVal url As String) As Boolean
        Return cExtrDom(url) <> "" And cExtrDom(url) = cExtrDom(action_url)
    End Function

    ''' <summary>True when the URL is known already: queued in todogo or indexed.</summary>
    Public Function pruefe_url(ByVal url As String) As Boolean
        If Control_Index_url(url) Then Return True
        For Each eintrag As String In todogo
            If UrlSchluessel(eintrag) = UrlSchluessel(url) Then Return True
        Next
        Return False
    End Function

    ''' <summary>The value of href in the text of an anchor tag after "&lt;a " (quoted with " or ', or bare).</summary>
    Public Function cExtractLink(ByVal tag As String) As String
        Dim wert As String = LTrim(Mid(tag, InStr(1, tag, "href=", CompareMethod.Text) + 5))
        If wert.StartsWith("""") Or wert.StartsWith("'") Then
            Dim ende As Integer = InStr(2, wert, Left(wert, 1))
            If ende = 0 Then Return Mid(wert, 2)
            Return Mid(wert, 2, ende - 2)
        End If
        Dim bis As Integer = wert.IndexOfAny({" "c, ">"c, CChar(vbTab)})
        If bis < 0 Then Return wert
        Return wert.Substring(0, bis)
    End Function

    ''' <summary>The absolute http address of a link of the current page (aktuellurl), or "" for mailto:, javascript:, anchors and other schemes.</summary>
    Public Function Urls_Bilden(ByVal href As String) As String
        Dim h As String = Trim(System.Net.WebUtility.HtmlDecode(href))
        If InStr(h, "#") > 0 Then h = Left(h, InStr(h, "#") - 1)
        Dim seite As String = aktuellurl
        If seite = "" Then seite = action_url & "/"
        Dim basis As Uri = WebAdresse(seite)
        Dim u As Uri = Nothing
        If h = "" Or basis Is Nothing OrElse Not Uri.TryCreate(basis, h, u) Then Return ""
        If WebAdresse(u.AbsoluteUri) Is Nothing Then Return ""
        Return u.AbsoluteUri
    End Function

    ''' <summary>True for an address in one of FrontPage's own folders (_vti_cnf, _vti_bin, _private ...), the patterns of FrontPage_List.</summary>
    Public Function CheckFrontpage(ByVal url As String) As Boolean
        If FrontPage_List.Count = 0 Then FrontPage_List.AddRange({"/_vti_", "/_private", "/_borders", "/_derived", "/_fpclass", "/_overlay", "/_themes"})
        For Each muster As String In FrontPage_List
            If InStr(1, url, muster, CompareMethod.Text) > 0 Then Return True
        Next
        Return False
    End Function

    ''' <summary>True for an address in a CGI-BIN folder.</summary>
    Public Function cCheckCgiBin(ByVal url As String) As Boolean
        Return InStr(1, url, "/cgi-bin", CompareMethod.Text) > 0
    End Function

    ''' <summary>
    ''' Reads the title and the meta tags named in the options (Meta tab; the usual names where
    ''' blank) into the catalogue buffers. True when the page has a title and a description or
    ''' keywords, and, with the year limit on, no date from before the year v_GBTjahr.
    ''' </summary>
    Public Function find_meta(ByVal html As String) As Boolean
        Return MetaLesen(html, MetaName(v_GTxtitel, "title"), MetaName(v_GTxdes, "description"), MetaName(v_GTxkeyw, "keywords"), MetaName(v_GTxdate, "date"), "author")
    End Function

    Private Function MetaName(ByVal wert As String, ByVal vorgabe As String) As String
        If Trim(wert) = "" Then Return vorgabe
        Return Trim(wert)
    End Function

    ''' <summary>The same for the Dublin-Core tags (DC.title, DC.description, DC.subject, DC.date, DC.creator).</summary>
    Public Function find_meta_dc(ByVal html As String) As Boolean
        Return MetaLesen(html, "DC.title", "DC.description", "DC.subject", "DC.date", "DC.creator")
    End Function

    Private Function MetaLesen(ByVal html As String, ByVal titel As String, ByVal des As String, ByVal keyw As String, ByVal datum As String, ByVal autor As String) As Boolean
        Dim RO As System.Text.RegularExpressions.RegexOptions = System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Singleline
        Dim meta As New Hashtable(StringComparer.OrdinalIgnoreCase)
        For Each tag As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(html, "<meta\s[^>]*>", RO)
            Dim name As String = "", inhalt As String = ""
            For Each a As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(tag.Value, "([\w.:-]+)\s*=\s*(""[^""]*""|'[^']*'|[^\s>]+)")
                Dim wert As String = System.Net.WebUtility.HtmlDecode(a.Groups(2).Value.Trim(""""c, "'"c)).Trim()
                If LCase(a.Groups(1).Value) = "name" Then name = wert
                If LCase(a.Groups(1).Value) = "content" Then inhalt = wert
            Next
            If name <> "" And Not meta.ContainsKey(name) Then meta(name) = inhalt
        Next
        v_catitel = meta(titel) & ""
        If v_catitel = "" Then v_catitel = Trim(System.Net.WebUtility.HtmlDecode(System.Text.RegularExpressions.Regex.Match(html, "<title[^>]*>(.*?)</title>", RO).Groups(1).Value))
        v_cades = meta(des) & ""
        v_cakdes = v_cades
        v_cadate = meta(datum) & ""
        v_caname = meta(autor) & ""
        v_cagen = meta("generator") & ""
        Dim worte As New ArrayList
        For Each wort As String In Split(meta(keyw) & "", ",")
            If Trim(wort) <> "" And (Val(v_GTxkeyanz) <= 0 Or worte.Count < Val(v_GTxkeyanz)) Then worte.Add(Trim(wort))
        Next
        v_cakeyw = Join(worte.ToArray(), ", ")
        If v_catitel = "" Or (v_cades = "" And v_cakeyw = "") Then Return False
        Dim jahr As String = System.Text.RegularExpressions.Regex.Match(v_cadate, "(19|20)\d\d").Value
        Return Not (v_CBoxjahr = "Ja" And jahr <> "" AndAlso Val(jahr) < Val(v_GBTjahr))
    End Function

    ''' <summary>With the keyword filter on: True only for a page holding every word of KeywArray_ein ("+") and none of KeywArray_aus ("-").</summary>
    Public Function SideKeyw_Filter(ByVal html As String) As Boolean
        If Not KeywFilter Then Return True
        For Each wort As String In KeywArray_ein
            If InStr(1, html, wort, CompareMethod.Text) = 0 Then Return False
        Next
        For Each wort As String In KeywArray_aus
            If InStr(1, html, wort, CompareMethod.Text) > 0 Then Return False
        Next
        Return True
    End Function

    ''' <summary>Makes the catalogue buffers fit a record: one line each, no tabs, cut to the Catalog Export's maximum lengths (0 = any).</summary>
    Public Sub variablen_bereinigen()
        v_catitel = Gekappt(EineZeile(v_catitel), v_ctimax)
        v_cakdes = Gekappt(EineZeile(v_cakdes), v_cdeslitmax)
        v_cades = Gekappt(EineZeile(v_cades), v_cdesmax)
        v_cakeyw = Gekappt(EineZeile(v_cakeyw), v_ckeywmax)
        v_cadate = EineZeile(v_cadate)
        v_caname = EineZeile(v_caname)
        v_cagen = EineZeile(v_cagen)
    End Sub

    Private Function EineZeile(ByVal text As String) As String
        Return Trim(System.Text.RegularExpressions.Regex.Replace(text & "", "\s+", " "))
    End Function

    Private Function Gekappt(ByVal text As String, ByVal max As String) As String
        If Val(max) > 0 And Len(text) > Val(max) Then Return Trim(Left(text, CInt(Val(max))))
        Return text
    End Function

    ''' <summary>Empties the catalogue buffers after each page.</summary>
    Public Sub action_vari_leeren()
        v_camerker = "" : v_cano = "" : v_catno = "" : v_caurl = "" : v_catitel = "" : v_cakdes = ""
        v_cades = "" : v_cakeyw = "" : v_caname = "" : v_caemail = "" : v_cadate = "" : v_caverb = ""
        v_castr = "" : v_carevisit = "" : v_caeinturl = "" : v_caframe = "" : v_cajava = "" : v_cagen = ""
        v_casidebew = "" : v_casidegr = "" : v_caflash = "" : v_caphp = "" : v_caasp = ""
    End Sub

    ''' <summary>Appends the catalogue record of the page v_caeinturl and returns its key; "" when the catalogue holds that page already.</summary>
    Public Function save_catalog() As String
        Dim nr As Integer = 0
        If IO.File.Exists(datei_catalog) Then
            For Each satz As String In IO.File.ReadAllLines(datei_catalog)
                Dim feld As String() = Split(satz, vbTab)
                If feld.Length > cCatUrl AndAlso UrlSchluessel(feld(cCatUrl)) = UrlSchluessel(v_caeinturl) Then Return ""
                nr = Math.Max(nr, CInt(Val(feld(0))))
            Next
        End If
        v_cano = CStr(nr + 1)
        If Trim(cAktTodoFile) = "todo" Then
            v_catno = ""
        Else
            v_catno = cTodoCategory
        End If
        v_caurl = action_url
        IO.File.AppendAllLines(datei_catalog, {Join({v_cano, v_caeinturl, v_catitel, v_cakdes, v_cades, v_cakeyw, v_cadate, v_caname, v_caemail, v_catno, v_caurl, v_cagen}, vbTab)})
        Return v_cano
    End Function

    ''' <summary>Enters the page into the index control.</summary>
    Public Sub save_indexed_url(ByVal url As String)
        Indexed_Url_list.Add(UrlSchluessel(url))
        IO.File.AppendAllLines(datei_index_control, {Trim(url)})
    End Sub

    ''' <summary>Adds the page v_caeinturl to the index page (begun when missing).</summary>
    Public Sub save_indexd()
        If Not IO.File.Exists(datei_indexed) Then IO.File.WriteAllText(datei_indexed, "<html><head><meta charset=""utf-8""><title>Index</title></head><body>" & Environment.NewLine)
        IO.File.AppendAllLines(datei_indexed, {"<p><a href=""" & System.Net.WebUtility.HtmlEncode(v_caeinturl) & """>" & System.Net.WebUtility.HtmlEncode(v_catitel) & "</a><br>" & System.Net.WebUtility.HtmlEncode(v_cades) & "</p>"})
    End Sub

    ''' <summary>Puts catalogue record key (the page v_caeinturl) into the side catalogue, the records to submit.</summary>
    Public Sub save_Sidecat(ByVal key As String)
        IO.File.AppendAllLines(datei_sidecat, {key & vbTab & v_caeinturl})
    End Sub

End Module
