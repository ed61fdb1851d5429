''' <summary>
''' The options store (startup._OptiondatSys): holds the records of the options file datei_option
''' and writes and reads them as XML, one optiondat element per record.
''' </summary>
Public Class optiondataction
    Private Shared ReadOnly cXml As New System.Xml.Serialization.XmlSerializer(GetType(Generic.List(Of optiondat)))
    Private ReadOnly cList As New Generic.List(Of optiondat)

    Public Sub Optiondat_Clear()
        cList.Clear()
    End Sub

    Public Sub AddOptiondat(ByVal aOptiondat As optiondat)
        cList.Add(aOptiondat)
    End Sub

    ''' <summary>Overwrites datei_option with the held records.</summary>
    Public Sub SaveOptionDat()
        Using w As New System.IO.StreamWriter(datei_option, False)
            cXml.Serialize(w, cList)
        End Using
    End Sub

    ''' <summary>
    ''' Reads datei_option into the held records and returns the first one; Nothing when the file
    ''' does not exist or holds no record.
    ''' </summary>
    Public Function ReadOptionDat() As optiondat
        cList.Clear()
        If Not System.IO.File.Exists(datei_option) Then Return Nothing
        Using r As New System.IO.StreamReader(datei_option)
            cList.AddRange(CType(cXml.Deserialize(r), Generic.List(Of optiondat)))
        End Using
        If cList.Count > 0 Then Return cList(0)
        Return Nothing
    End Function
End Class
