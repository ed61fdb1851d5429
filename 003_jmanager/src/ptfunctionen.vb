' Picks a UI language from the current thread culture, loads localized strings from the matching
' resource set, and reads a file's product version. Language_Ini must run before ResString,
' because ResString picks its resource name from Select_Language. Both lookups return "Error" or
' "" instead of raising.
Option Strict Off
Option Explicit On 
Imports System.IO
Imports System.Threading
Imports Microsoft.VisualBasic
Imports System.Globalization
Imports System.Resources
Imports System.Reflection

Module ptfunctionen
    Public Sub Language_Ini()
        Dim rd As CultureInfo
        rd = Thread.CurrentThread.CurrentCulture
        Dim CultureName As String
        CultureName = Trim(rd.ToString)
        ' Only these four exact culture names match; any other, such as "de-AT", falls back to
        ' English.
        Select Case CultureName
            Case "de-DE" : Select_Language = CDe
            Case "en-US" : Select_Language = CUs
            Case "fr-FR" : Select_Language = CFr
            Case "es-ES" : Select_Language = CEs
            Case Else : Select_Language = CUs
        End Select
    End Sub
    ''' <summary>
    ''' LgManuel is never read; the language always comes from Select_Language.
    ''' </summary>
    Public Function ResString(ByVal rIndex As String, ByVal LgManuel As String) As String
        On Error GoTo Err_Ini

        Dim rm As ResourceManager

        Dim pts_lang As String
        Dim t1 As String

        t1 = "Error"

        Select Case Select_Language
            Case CDe : pts_lang = "jmanager.deres"
            Case CUs : pts_lang = "jmanager.usres"
            Case CFr : pts_lang = "jmanager.frres"
            Case CEs : pts_lang = "jmanager.esres"
            Case Else : pts_lang = "jmanager.usres"
        End Select

        rm = New ResourceManager(pts_lang, GetType(frmupdate).Assembly)

        Dim ResText As String
        ResText = rm.GetString(rIndex)

        ' A missing key gives Nothing, which Trim turns into "", so it also returns "Error".
        If Trim(ResText) <> "" Then

            t1 = ResText

        Else

            t1 = "Error"

        End If

        ResString = t1
        Exit Function

' Any failure, such as a missing resource set, yields "Error" instead of an exception.
Err_Ini:

        t1 = "Error"
        ResString = t1
    End Function
    Public Function ptFileVersion(ByVal ptPfadDatei As String) As String
        Dim V_Report As String = ""
        ' Blank or whitespace-only paths return "" without touching the disk.
        If Trim(ptPfadDatei) = "" Then
            Return ""
        Else
            If File.Exists(ptPfadDatei) Then
                ' A file without a version resource has no product version: it gives "".
                V_Report = FileVersionInfo.GetVersionInfo(ptPfadDatei).ProductVersion & ""
            Else
                V_Report = ""
            End If
        End If
        Return (V_Report)
    End Function
End Module
