Partial Module frmoptiondat

    ' Error box of the options dialog (frmoption.Btnok_Click): text cErrorPrefix & stage & detail &
    ' cErrorSuffix, title cErrorTitle. cError_No is the stage code the dialog sets as it goes.
    Public cError_No As String = ""
    Public cError_Msg As String = ""
    Public cErrorPrefix As String = "Fennodor error "
    Public cErrorSuffix As String = ""
    Public cErrorTitle As String = "Fennodor"

    ''' <summary>
    ''' Reads the options file (datei_option) back into the globals; keeps them as they are where
    ''' it does not exist. Then reads the four submission layouts and sets the crawl's time-out
    ''' (milliseconds) and size limit (bytes) from the options.
    ''' </summary>
    Public Sub option_ini()
        Dim a As optiondat = _OptiondatSys.ReadOptionDat()
        If a IsNot Nothing Then
            v_GBTjahr = a.indjahr
            v_CBoxjahr = a.jahractiv
            v_GBTpfad = a.datpfad
            v_IndEx = a.idatex
            v_DomEx = a.idatdom
            v_cBoxquery = a.iquery
            v_CBoxfpage = a.ispez
            v_CBoxcgi = a.icgi
            v_CBoxurl = a.iallurl
            v_CBoxrobot = a.irobot
            v_GBTxconec = a.itimeout
            v_GBTxwarte = a.iwtime
            v_GBTxagent = a.iuagent
            v_GBcBupdate = a.iupd
            v_GBTxvz = a.imaxurl
            v_GBTxsmax = a.imaxside
            v_GBTxmsize = a.imaxdat
            v_GTxtitel = a.ititel
            v_GTxdes = a.ides
            v_GTxdate = a.idate
            v_GTxkeyw = a.ikeyw
            v_GTxkeyanz = a.ikanz
            v_curl = a.curl
            v_cverb = a.cverb
            v_ctitel = a.ctitel
            v_ctimax = a.ctimax
            v_cdeslit = a.cdeslit
            v_cdeslitmax = a.cdeslitmax
            v_cdes = a.cdes
            v_cdesmax = a.cdesmax
            v_ckeyw = a.ckeyw
            v_ckeywmax = a.ckeywmax
            v_ccatkz = a.ccatkz
            v_cxdate = a.cxdate
            v_cname = a.cname
            v_cemail = a.cemail
            v_cwtime = a.cwtime
            v_ceinturl = a.ceinturl
            v_fikeyword = a.fikeyword
            v_fidomain = a.fidomain
            User_Export = a.usr_export
            v_cGoosTitle = a.cGoosTitle
            v_cGoosTitle_Maxc = a.cGoosTitle_Maxc
            v_cGoosUrl = a.cGoosUrl
            v_cGoosCat = a.cGoosCat
            v_cGoosDesc = a.cGoosDesc
            v_cGoosDesc_Maxc = a.cGoosDesc_Maxc
            v_cGoosCName = a.cGoosCName
            v_cGoosCMail = a.cGoosCMail
            v_cGoosAdd = a.cGoosAdd
            v_cGoosA_UBG_Url = a.cGoosA_UBG_Url
            v_cGoosVbz = a.cGoosVbz
            v_cGoosWaitTime = a.cGoosWaitTime
        End If
        If v_fikeyword Is Nothing Then v_fikeyword = New String() {}
        If v_fidomain Is Nothing Then v_fidomain = New String() {}
        ReadLayout(cEngFile, "v_cEng")
        ReadLayout(cPsFile, "cPs_")
        ReadLayout(cIuFile, "cIu_")
        ReadLayout(cEyFile, "cEy_")
        action_timout = Val(v_GBTxconec) * 1000
        maxFileKb = Val(v_GBTxmsize) * 1024
    End Sub

    ''' <summary>Keyword filter of the crawl: "+word" lines to KeywArray_ein, "-word" lines to KeywArray_aus.</summary>
    Public Sub UbKwFilter()
        FillFilter(v_fikeyword, "+", KeywArray_ein)
        FillFilter(v_fikeyword, "-", KeywArray_aus)
        KeywFilter = KeywArray_ein.Count + KeywArray_aus.Count > 0
    End Sub

    ''' <summary>Domain filter of the crawl: "-url" lines to DomArray_aus.</summary>
    Public Sub UbDomFilter()
        FillFilter(v_fidomain, "-", DomArray_aus)
        DomFilter = DomArray_aus.Count > 0
    End Sub

    ''' <summary>Refills list with the lines that start with sign, without the sign, trimmed.</summary>
    Private Sub FillFilter(ByVal lines() As String, ByVal sign As String, ByVal list As ArrayList)
        list.Clear()
        If lines Is Nothing Then Exit Sub
        For Each s As String In lines
            s = Trim(s)
            If Len(s) > 1 And Left(s, 1) = sign Then list.Add(Trim(Mid(s, 2)))
        Next
    End Sub

    ' The submission layouts not held in the options record, one file each in the data folder:
    ' lines "global=value" for every startup global of the layout (named by its prefix).
    Private Const cEngFile As String = "myengines.dat"
    Private Const cPsFile As String = "powerseek.dat"
    Private Const cIuFile As String = "indexu.dat"
    Private Const cEyFile As String = "easylink.dat"

    Public Sub cEngWriteFile()
        WriteLayout(cEngFile, "v_cEng")
    End Sub

    Public Sub cPsWriteFile()
        WriteLayout(cPsFile, "cPs_")
    End Sub

    Public Sub cIuWriteFile()
        WriteLayout(cIuFile, "cIu_")
    End Sub

    Public Sub cEyWriteFile()
        WriteLayout(cEyFile, "cEy_")
    End Sub

    Private Function LayoutFields(ByVal prefix As String) As ArrayList
        Dim felder As New ArrayList
        For Each f As Reflection.FieldInfo In GetType(startup).GetFields()
            If f.Name.StartsWith(prefix, StringComparison.OrdinalIgnoreCase) Then felder.Add(f)
        Next
        Return felder
    End Function

    Private Sub WriteLayout(ByVal name As String, ByVal prefix As String)
        Dim text As New System.Text.StringBuilder
        For Each f As Reflection.FieldInfo In LayoutFields(prefix)
            text.AppendLine(f.Name & "=" & CStr(f.GetValue(Nothing)))
        Next
        System.IO.File.WriteAllText(datpfad & "\" & name, text.ToString())
    End Sub

    Private Sub ReadLayout(ByVal name As String, ByVal prefix As String)
        For Each f As Reflection.FieldInfo In LayoutFields(prefix)
            Dim value As String = IniValue(datpfad & "\" & name, f.Name)
            If value IsNot Nothing Then f.SetValue(Nothing, value)
        Next
    End Sub

    ''' <summary>The value of "key=value" in a file of such lines; Nothing when the file or the key is missing.</summary>
    Private Function IniValue(ByVal file As String, ByVal key As String) As String
        If System.IO.File.Exists(file) Then
            For Each line As String In System.IO.File.ReadAllLines(file)
                If line.StartsWith(key & "=", StringComparison.Ordinal) Then Return line.Substring(key.Length + 1)
            Next
        End If
        Return Nothing
    End Function

    ''' <summary>Sets key=value in the configuration file Datai_Option_Ini, keeping its other lines.</summary>
    Private Sub IniWrite(ByVal key As String, ByVal value As String)
        Dim lines As New Generic.List(Of String)
        If System.IO.File.Exists(Datai_Option_Ini) Then
            For Each line As String In System.IO.File.ReadAllLines(Datai_Option_Ini)
                If Not line.StartsWith(key & "=", StringComparison.Ordinal) Then lines.Add(line)
            Next
        End If
        lines.Add(key & "=" & value)
        System.IO.File.WriteAllLines(Datai_Option_Ini, lines)
    End Sub

    ''' <summary>Value under the numeric key in a preset source of the program folder (cResFile*); "" on a miss.</summary>
    Public Function StrFromRes(ByVal key As String, ByVal res As String) As String
        Dim value As String = IniValue(System.IO.Path.Combine(instpfad, res), key)
        If value Is Nothing Then Return ""
        Return value
    End Function

    ''' <summary>Remembers the chosen data folder for the next start and uses it from now on.</summary>
    Public Sub SavePfadIni(ByVal folder As String)
        datpfad = folder
        IniWrite("datpfad", folder)
    End Sub

    ''' <summary>Remembers the chosen style (style_1 to style_3).</summary>
    Public Sub SaveStyleIni(ByVal style As Object)
        IniWrite("style", CStr(CInt(style)))
    End Sub

    ''' <summary>Restores the remembered style into Aktuel_Style and vStyleColor (blue when none is stored).</summary>
    Public Sub ReadStyleIni()
        Select Case Val(IniValue(Datai_Option_Ini, "style"))
            Case CInt(style_2)
                Aktuel_Style = style_2
                vStyleColor = "LunaOlive"
            Case CInt(style_3)
                Aktuel_Style = style_3
                vStyleColor = "LunaSilver"
            Case Else
                Aktuel_Style = style_1
                vStyleColor = "LunaBlue"
        End Select
    End Sub

    ''' <summary>Opens the help book: starts datei_help (ebook.exe in the program folder).</summary>
    Public Sub dc_help()
        Try
            Shell(datei_help, AppWinStyle.NormalFocus)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>True for the keys a number field takes: the digits and Backspace.</summary>
    Public Function NumTextBox_0_9(ByVal keyAscii As Integer) As Boolean
        Return (keyAscii >= 48 And keyAscii <= 57) Or keyAscii = 8
    End Function

    ''' <summary>True when the text is a number greater than zero.</summary>
    Public Function cNotZero(ByVal text As String) As Boolean
        Return IsNumeric(text) AndAlso Val(text) > 0
    End Function

End Module
