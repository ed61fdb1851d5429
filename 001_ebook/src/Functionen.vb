Module Functionen

    Public Sub _vari_ini()

        ' The paths follow the current directory when this runs.
        InstPath = CurDir()
        HelpPath = InstPath & "\help\"
        FileNodeTxT = InstPath & "\help" & "\" & "node.dat"
        FileHelpStart = InstPath & "\help" & "\" & "inhalt.html"
        FileError = InstPath & "\help" & "\" & "error.html"

    End Sub

End Module
