''' <summary>
''' The version of the program that holds this class (jmanager and fennodor each compile it).
''' </summary>
Public Class AssemblyInfo

    Public ReadOnly Property Version As String
        Get
            Return System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()
        End Get
    End Property

End Class
