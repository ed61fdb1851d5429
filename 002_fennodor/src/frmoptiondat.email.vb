''' <summary>
''' The e-mail part: the options (separator and filter, file datei_email_ini), the collected
''' address list (datei_email_dat), the control file of every address already taken
''' (datei_email_ctr) and the export (datei_email_xp).
''' </summary>
Partial Module frmoptiondat

    ''' <summary>
    ''' Reads the e-mail options into cEmailTrenn and cEmailFilter. The file holds the lines
    ''' "trenn=value" (";", ",", "TAB" or "CRLF") and "filter=value", one per filter entry;
    ''' without a file or a separator, the separator is ";" (and nothing is filtered).
    ''' </summary>
    Public Sub LoadEmailOptions()
        Dim filter As New ArrayList()
        cEmailTrenn = ";"
        If IO.File.Exists(datei_email_ini) Then
            For Each line As String In IO.File.ReadAllLines(datei_email_ini)
                If line.StartsWith("trenn=") AndAlso line.Length > 6 Then
                    cEmailTrenn = cEmailTrennText(line.Substring(6))
                ElseIf line.StartsWith("filter=") AndAlso Trim(line.Substring(7)) <> "" Then
                    filter.Add(Trim(line.Substring(7)))
                End If
            Next
        End If
        cEmailFilter = CType(filter.ToArray(GetType(String)), String())
    End Sub

    ''' <summary>Saves the e-mail options (the separator as its name) and loads them into the globals.</summary>
    Public Sub SaveEmailOptions(ByVal trenn As String, ByVal filter() As String)
        Dim lines As New ArrayList()
        lines.Add("trenn=" & trenn)
        For Each f As String In filter
            If Trim(f) <> "" Then lines.Add("filter=" & Trim(f))
        Next
        IO.File.WriteAllLines(datei_email_ini, CType(lines.ToArray(GetType(String)), String()))
        LoadEmailOptions()
    End Sub

    ''' <summary>The separator a name stands for ("TAB", "CRLF"); any other text is the separator itself.</summary>
    Public Function cEmailTrennText(ByVal trenn As String) As String
        Select Case trenn
            Case "TAB" : Return vbTab
            Case "CRLF" : Return vbCrLf
        End Select
        Return trenn
    End Function

    ''' <summary>The domain of an address (the part after "@"), "" when it has none.</summary>
    Public Function cMdom(ByVal cAdr As String) As String
        Dim p As Integer = InStr(cAdr, "@")
        If p = 0 Then Return ""
        Return Trim(Mid(cAdr, p + 1))
    End Function

    ''' <summary>True when the address contains an entry of the e-mail filter (not to be kept).</summary>
    Public Function cEmailToFilter(ByVal cAdr As String) As Boolean
        If cEmailFilter Is Nothing Then Return False
        For Each f As String In cEmailFilter
            If Trim(f) <> "" AndAlso InStr(cAdr, Trim(f), CompareMethod.Text) > 0 Then Return True
        Next
        Return False
    End Function

    ''' <summary>True when the address is already in the control file.</summary>
    Public Function cEmailCheck(ByVal cAdr As String) As Boolean
        If Not IO.File.Exists(datei_email_ctr) Then Return False
        For Each line As String In IO.File.ReadAllLines(datei_email_ctr)
            If String.Compare(Trim(line), Trim(cAdr), True) = 0 Then Return True
        Next
        Return False
    End Function

    ''' <summary>True when the address is already in the first column of the list.</summary>
    Public Function cEmailCheckTr(ByVal cAdr As String, ByVal lv As ListView) As Boolean
        For Each item As ListViewItem In lv.Items
            If String.Compare(Trim(item.Text), Trim(cAdr), True) = 0 Then Return True
        Next
        Return False
    End Function

    ''' <summary>Hands the address out of the session: appends it to the collected list (one per line).</summary>
    Public Sub cEmailToExport(ByVal cAdr As String)
        IO.File.AppendAllText(datei_email_dat, Trim(cAdr) & vbCrLf)
    End Sub

    ''' <summary>Appends the address to the control file, so it is not taken again.</summary>
    Public Sub cEmailToControl(ByVal cAdr As String)
        IO.File.AppendAllText(datei_email_ctr, Trim(cAdr) & vbCrLf)
    End Sub

End Module
