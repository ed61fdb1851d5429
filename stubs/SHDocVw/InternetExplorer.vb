' Stand-in for SHDocVw.InternetExplorer, the Internet Explorer browser program driven through
' COM (there is no COM and no browser here). Navigate writes the address it is sent to as one
' line "InternetExplorer: <address>" to standard output, so a user and a test can see which page
' was opened. Built as the program iexplore.exe too: "iexplore.exe <address>" does the same.

Namespace SHDocVw

    Public Class InternetExplorer

        Public Property Visible As Boolean

        Public Sub Navigate(ByVal URL As String)
            Console.WriteLine("InternetExplorer: " & URL)
        End Sub

    End Class

    Module Program

        Sub Main(ByVal args As String())
            Dim ie As New InternetExplorer
            ie.Visible = True
            ie.Navigate(String.Join(" ", args))
        End Sub

    End Module

End Namespace
