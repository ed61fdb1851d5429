''' <summary>
''' Finds the e-mail addresses in the text of a page (the crawl's e-mail search, cEmailSearch).
''' </summary>
Public Class EmailFinder

    ''' <summary>Every address in the page, each once, joined by ";" ("" when there is none).</summary>
    Public Function Addresses(ByVal cPage As String) As String
        Dim found As New ArrayList()
        For Each m As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(cPage & "", "[A-Za-z0-9._%+-]+@(?:[A-Za-z0-9-]+\.)+[A-Za-z]{2,}")
            If Not found.Contains(m.Value) Then found.Add(m.Value)
        Next
        Return String.Join(";", CType(found.ToArray(GetType(String)), String()))
    End Function

End Class
