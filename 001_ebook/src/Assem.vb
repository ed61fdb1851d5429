' Reads metadata from the assembly that contains this code and exposes each item as a read-only
' property, so callers can show it, for example in an about screen. Each text property looks up
' one assembly-level attribute by its type and returns that attribute's single field. The version
' properties read the Version object of the assembly's name, and Version joins its four parts with
' dots. The class keeps no state, so every read repeats the reflection lookup and the properties
' can be read in any order.
Imports Microsoft.VisualBasic
Imports System.Reflection

Public Class Assem

#Region " Assembly Attribute Accessors "

    ''' <summary>
    ''' With no As clause this property returns Object. GetCustomAttribute returns Nothing when the
    ''' assembly does not declare the attribute, and reading Description then throws, so the
    ''' matching assembly attribute must be present. The same holds for the four text properties
    ''' that follow.
    ''' </summary>
    Public ReadOnly Property ProjectDescription()
        Get
            '' Get Description of assembly
            Dim myAssemblyDescriptionAttribute As AssemblyDescriptionAttribute _
                                = _
            CType(AssemblyDescriptionAttribute.GetCustomAttribute _
                      (Assembly.GetExecutingAssembly, _
                       GetType(AssemblyDescriptionAttribute)), AssemblyDescriptionAttribute)

            Return myAssemblyDescriptionAttribute.Description
        End Get
    End Property

    Public ReadOnly Property Copyright()
        Get
            '' Get Copyright of assembly
            Dim myAssemblyCopyrightAttribute As AssemblyCopyrightAttribute _
                                = _
            CType(AssemblyCopyrightAttribute.GetCustomAttribute _
                      (Assembly.GetExecutingAssembly, _
                       GetType(AssemblyCopyrightAttribute)), AssemblyCopyrightAttribute)

            Return myAssemblyCopyrightAttribute.Copyright
        End Get
    End Property

    Public ReadOnly Property Company()
        Get
            '' Get Company of assembly
            Dim myAssemblyCompanyAttribute As AssemblyCompanyAttribute _
                                = _
            CType(AssemblyCompanyAttribute.GetCustomAttribute _
                      (Assembly.GetExecutingAssembly, _
                       GetType(AssemblyCompanyAttribute)), AssemblyCompanyAttribute)

            Return myAssemblyCompanyAttribute.Company
        End Get
    End Property

    Public ReadOnly Property Title()
        Get
            '' Get Title of assembly
            Dim myAssemblyTitleAttribute As AssemblyTitleAttribute _
                                = _
            CType(AssemblyTitleAttribute.GetCustomAttribute _
                      (Assembly.GetExecutingAssembly, _
                       GetType(AssemblyTitleAttribute)), AssemblyTitleAttribute)

            Return myAssemblyTitleAttribute.Title
        End Get
    End Property

    Public ReadOnly Property Trademark()
        Get
            '' Get Trademark of assembly
            Dim myAssemblyTrademarkAttribute As AssemblyTrademarkAttribute _
                                = _
            CType(AssemblyTrademarkAttribute.GetCustomAttribute _
                      (Assembly.GetExecutingAssembly, _
                       GetType(AssemblyTrademarkAttribute)), AssemblyTrademarkAttribute)

            Return myAssemblyTrademarkAttribute.Trademark
        End Get
    End Property

    ''' <summary>
    ''' The Integer part is returned boxed as Object, because no return type is declared.
    ''' </summary>
    Public ReadOnly Property VersionMajor()
        Get
            Return Assembly.GetExecutingAssembly().GetName().Version.Major
        End Get
    End Property

    Public ReadOnly Property VersionMinor()
        Get
            Return Assembly.GetExecutingAssembly().GetName().Version.Minor
        End Get
    End Property
    Public ReadOnly Property VersionBuild() As Object
        Get
            Return Assembly.GetExecutingAssembly.GetName.Version.Build
        End Get
    End Property
    Public ReadOnly Property VersionRevision() As Object
        Get
            Return Assembly.GetExecutingAssembly.GetName.Version.Revision
        End Get
    End Property
    Public ReadOnly Property Version()
        Get
            ' Each part is fetched through a fresh GetExecutingAssembly call and converted to a
            ' String, so the concatenation below is joining text rather than adding numbers.
            Dim MajorVersion As String = CType(Assembly.GetExecutingAssembly.GetName.Version.Major, String)
            Dim MinorVersion As String = CType(Assembly.GetExecutingAssembly.GetName.Version.Minor, String)
            Dim Build As String = CType(Assembly.GetExecutingAssembly.GetName.Version.Build, String)
            Dim Revision As String = CType(Assembly.GetExecutingAssembly.GetName.Version.Revision, String)

            Return MajorVersion + "." + MinorVersion + "." + Build + "." + Revision
        End Get
    End Property

#End Region

    ''' <summary>
    ''' The class has no Implements IDisposable clause, so a Using block will not call this method;
    ''' it runs only when called directly.
    ''' </summary>
    Public Sub Dispose()
        '' Nothing to release
    End Sub

End Class
