' Holds the shared help paths and runs the main form on an STA thread, which the browser control
' requires.
Option Strict On

Module main

    Public InstPath As String
    Public HelpPath As String
    Public FileNodeTxT As String
    Public FileHelpStart As String
    Public FileError As String
    Public frm_eStart As FrmMain

    <STAThread()>
    Public Sub Main()
        frm_eStart = New FrmMain
        Application.Run(frm_eStart)
    End Sub

End Module
