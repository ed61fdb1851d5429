''' <summary>
''' Runs the stand-in server (server.exe beside the tests) on a free port over a folder and makes it
''' the proxy of this process's web requests, as http_proxy does for a program; Dispose stops it.
''' </summary>
Public Class StandInServer
    Implements IDisposable

    Public ReadOnly Folder As String
    Private ReadOnly _server As Diagnostics.Process
    Private ReadOnly _proxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy

    Public Sub New(ByVal folder As String)
        Me.Folder = folder
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "server.exe")
        _server = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("mono", """" & exe & """ " & port & " """ & folder & """") With {
            .UseShellExecute = False, .RedirectStandardOutput = True})
        ' Its first line says it listens.
        If _server.StandardOutput.ReadLine() Is Nothing Then Throw New InvalidOperationException("server.exe did not start")
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", port)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Net.WebRequest.DefaultWebProxy = _proxy
        _server.Kill()
        _server.WaitForExit()
    End Sub

End Class
