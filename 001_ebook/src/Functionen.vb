Module Functionen

    Public Sub _vari_ini()

        ' The paths follow the program's own folder, wherever it is started from.
        InstPath = IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
        HelpPath = InstPath & "\help\"
        FileNodeTxT = InstPath & "\help" & "\" & "node.dat"
        FileHelpStart = InstPath & "\help" & "\" & "inhalt.html"
        FileError = InstPath & "\help" & "\" & "error.html"

    End Sub

End Module
