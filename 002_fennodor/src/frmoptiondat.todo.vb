''' <summary>
''' The to-do lists. A list file holds one URL per line (plain text). The built-in list "todo" is
''' the file datei_todo; a user list NAME is the file cMyTodoPath &amp; NAME &amp; ".dat". The file
''' cTodoFileIni names the user lists, one line "NAME=CATEGORY" each, in the order they were made;
''' CATEGORY is "field=value" (the category a crawl of that list gives its catalogue records).
''' </summary>
Partial Module frmoptiondat

    ''' <summary>File of the list NAME ("todo" is the built-in list).</summary>
    Public Function cTodoDatei(ByVal name As String) As String
        If Trim(name) = "todo" Then Return datei_todo
        Return cMyTodoPath & Trim(name) & ".dat"
    End Function

    ''' <summary>Reads a list file into the queue todogo, which is emptied first; no file gives an empty queue.</summary>
    Public Sub lese_ToDo(ByVal datei As String)
        todogo.Clear()
        If IO.File.Exists(datei) Then
            For Each zeile As String In IO.File.ReadAllLines(datei)
                If Trim(zeile) <> "" Then todogo.Add(Trim(zeile))
            Next
        End If
        toz = todogo.Count
        _akt_rec_doto = 0
    End Sub

    ''' <summary>
    ''' Writes the active list back without its first erledigt entries (those the crawl has worked
    ''' through), keeping the rest and the links queued meanwhile; the queue then matches the file.
    ''' </summary>
    Public Sub schreibe_ToDo(ByVal erledigt As Integer)
        todogo.RemoveRange(0, Math.Min(Math.Max(erledigt, 0), todogo.Count))
        IO.File.WriteAllLines(cTodoDatei(cAktTodoFile), cTodoZeilen(todogo))
        toz = todogo.Count
        _akt_rec_doto = 0
    End Sub

    ''' <summary>Appends URLs to a list file, each on its own line.</summary>
    Public Sub cTodoAnhaengen(ByVal datei As String, ByVal urls As ArrayList)
        Dim alt As String = ""
        If IO.File.Exists(datei) Then alt = IO.File.ReadAllText(datei)
        If alt <> "" And Not alt.EndsWith(vbLf) Then IO.File.AppendAllText(datei, Environment.NewLine)
        IO.File.AppendAllLines(datei, cTodoZeilen(urls))
    End Sub

    Public Function cTodoZeilen(ByVal liste As ArrayList) As String()
        Return CType(liste.ToArray(GetType(String)), String())
    End Function

    ''' <summary>The lines of a list index ("NAME=CATEGORY") without blanks and without the line of list ohne.</summary>
    Private Function TodoIniZeilen(ByVal iniFile As String, Optional ByVal ohne As String = Nothing) As ArrayList
        Dim zeilen As New ArrayList
        If IO.File.Exists(iniFile) Then
            For Each zeile As String In IO.File.ReadAllLines(iniFile)
                If Trim(zeile) <> "" AndAlso TodoIniName(zeile) <> Trim(ohne) Then zeilen.Add(Trim(zeile))
            Next
        End If
        Return zeilen
    End Function

    Private Function TodoIniName(ByVal zeile As String) As String
        Return Trim(Split(zeile, "=", 2)(0))
    End Function

    ''' <summary>
    ''' Fills cb with the list names of iniFile. Mode 1 (the main window's list choice) puts "todo"
    ''' first and selects the active list again; any other mode gives the user lists only.
    ''' </summary>
    Public Sub cFillCbTodo(ByVal cb As ComboBox, ByVal iniFile As String, ByVal modus As Integer)
        cb.Items.Clear()
        If modus = 1 Then cb.Items.Add("todo")
        For Each zeile As String In TodoIniZeilen(iniFile)
            cb.Items.Add(TodoIniName(zeile))
        Next
        If modus = 1 AndAlso cAktTodoFile IsNot Nothing AndAlso cb.Items.Contains(cAktTodoFile) Then cb.SelectedItem = cAktTodoFile
    End Sub

    ''' <summary>Sets cTodoCategory to the category recorded for the user list NAME ("" if it has none).</summary>
    Public Sub cMyTodoCategory(ByVal name As String)
        cTodoCategory = ""
        For Each zeile As String In TodoIniZeilen(cTodoFileIni)
            If TodoIniName(zeile) = Trim(name) And InStr(zeile, "=") > 0 Then cTodoCategory = Trim(Split(zeile, "=", 2)(1))
        Next
    End Sub

    ''' <summary>Records the user list NAME with its category (replacing an earlier entry) and creates its file if missing.</summary>
    Public Sub cNewItemTodo(ByVal name As String, ByVal category As String)
        Dim zeilen As ArrayList = TodoIniZeilen(cTodoFileIni, name)
        zeilen.Add(Trim(name) & "=" & Trim(category))
        IO.File.WriteAllLines(cTodoFileIni, cTodoZeilen(zeilen))
        If Not IO.File.Exists(cTodoDatei(name)) Then IO.File.WriteAllText(cTodoDatei(name), "")
    End Sub

    ''' <summary>
    ''' Deletes the user list NAME: its entry in cTodoFileIni, its file and its place in cb, whose
    ''' choice then goes back to the first entry ("todo").
    ''' </summary>
    Public Sub cDelItemTodo(ByVal cb As ComboBox, ByVal name As String)
        IO.File.WriteAllLines(cTodoFileIni, cTodoZeilen(TodoIniZeilen(cTodoFileIni, name)))
        If IO.File.Exists(cTodoDatei(name)) Then IO.File.Delete(cTodoDatei(name))
        If cb.Items.Count > 0 Then cb.SelectedIndex = 0
        cb.Items.Remove(Trim(name))
    End Sub

End Module
