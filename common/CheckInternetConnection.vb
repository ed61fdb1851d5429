''' <summary>
''' Tells whether this machine can reach a network: jmanager and fennodor ask it before they
''' call a server.
''' </summary>
Public Class CheckInternetConnection

    ''' <summary>True when a network interface is up and is not only the loopback.</summary>
    Public Function IsConnected() As Boolean
        For Each nic As System.Net.NetworkInformation.NetworkInterface In System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
            If nic.OperationalStatus = System.Net.NetworkInformation.OperationalStatus.Up AndAlso
               nic.NetworkInterfaceType <> System.Net.NetworkInformation.NetworkInterfaceType.Loopback Then
                Return True
            End If
        Next
        Return False
    End Function

End Class
