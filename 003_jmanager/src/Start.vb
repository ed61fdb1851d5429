Option Strict On

''' <summary>
''' Select_Language is set by Language_Ini in ptfunctionen, and ResString maps it to a resource set.
''' </summary>
Module start
    'languages
    Public Select_Language As String
    Public CDe As String = "de-DE"
    Public CUs As String = "en-US"
    Public CFr As String = "fr-FR"
    Public CEs As String = "es-ES"
    'Pfad zu den Update Dateien
    Public datei_update As String
    'Installationspfad des Programms
    Public instpfad As String = ""
    Public uPListInhalt As ArrayList
    'Interet verfügbar?
    Public CheckConn As CheckInternetConnection
    <STAThread()> _
    Public Sub main()
        ' The form is created before Language_Ini runs, so any ResString call made this early sees
        ' no language and gets English.
        Dim Frm As New frmupdate
        uPListInhalt = New ArrayList
        CheckConn = New CheckInternetConnection
        ' The program's own folder, wherever the tool is started from.
        instpfad = IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
        ' The trailing backslash lets file names be appended directly.
        datei_update = instpfad & "\upgrade\"
        '-------------------------------------
        'Language setze
        Language_Ini()
        '------------------------------------------
        Application.Run(Frm)
    End Sub
End Module
