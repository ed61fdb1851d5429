' Collects a user's trial-registration details on a form, validates them and sends them to a web
' endpoint, then records the result in shared state on `startup`. `BtnSend_Click` does the whole
' job in one pass: it checks the required fields in a fixed order, checks the connection through
' `startup.CheckConn`, builds a request URL that carries the details, and reads the server's
' reply. A non-blank reply is passed through `ddfixx.ptDateString` and stored in
' `startup.xpTrialRegDate`, `startup.xpTrialReg` is set, and the form closes. On load, all
' captions are filled from localized resource strings for `startup.Select_Language`.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Net

Public Class frmTrialreg
    Inherits System.Windows.Forms.Form

#Region " Windows Form-Designer generierter Code "

    Public Sub New()
        MyBase.New()

        'Diese Methode ist für Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub

#End Region


    Private Sub BtnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnExit.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Gets its outcome only through `RegOK`: every failure path leaves it False, so the form stays
    ''' open for another try, and only a non-blank server reply sets it True.
    ''' </summary>
    Private Sub BtnSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSend.Click

        Dim Abfrage As String
        Dim SuccMess As String
        Dim ErrorMess As String
        Dim RegOK As Boolean = False

        ' Fields are checked top to bottom and only the first empty one is reported and focused;
        ' `Trim` makes whitespace-only input count as empty, and `TxHttp` is never checked, so the
        ' homepage is optional.
        If Trim(Me.TxVorName.Text) = "" Then
            ErrorMess = ResString("1115", startup.Select_Language)
            MsgBox(ErrorMess, MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, Abfrage)
            Me.TxVorName.Focus()
        ElseIf Trim(Me.TxStrasse.Text) = "" Then
            ErrorMess = ResString("1116", startup.Select_Language)
            MsgBox(ErrorMess, MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, Abfrage)
            Me.TxStrasse.Focus()
        ElseIf Trim(Me.TxPlz.Text) = "" Then
            ErrorMess = ResString("1117", startup.Select_Language)
            MsgBox(ErrorMess, MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, Abfrage)
            Me.TxPlz.Focus()
        ElseIf Trim(Me.TxOrt.Text) = "" Then
            ErrorMess = ResString("1118", startup.Select_Language)
            MsgBox(ErrorMess, MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, Abfrage)
            Me.TxOrt.Focus()
        ElseIf Trim(Me.TxLand.Text) = "" Then
            ErrorMess = ResString("1119", startup.Select_Language)
            MsgBox(ErrorMess, MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, Abfrage)
            Me.TxLand.Focus()
        ElseIf Trim(Me.TxRuf.Text) = "" Then
            ErrorMess = ResString("1120", startup.Select_Language)
            MsgBox(ErrorMess, MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, Abfrage)
            Me.TxRuf.Focus()
        ElseIf Trim(Me.TxeMail.Text) = "" Then
            ErrorMess = ResString("1121", startup.Select_Language)
            MsgBox(ErrorMess, MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, Abfrage)
            Me.TxeMail.Focus()
        Else

            ' Nothing is sent without a connection; in that case the shared trial flags are left
            ' unchanged.
            If startup.CheckConn.IsConnected() Then

                Dim eMailto As String
                Dim eMailfrom As String
                Dim eMailSubject As String
                Dim eMailRegdat As String
                Dim eMailInhalt As String

                eMailfrom = "sender@vupdates.example"
                eMailto = "trial@vupdates.example"
                eMailSubject = "Trial"

                ' Each label/value pair ends with CR LF, so the server receives one multi-line
                ' text block, with postcode and town sharing a line.
                eMailRegdat = "Name: " & Me.TxVorName.Text & Chr(13) & Chr(10) & _
                "Strasse: " & Me.TxStrasse.Text & Chr(13) & Chr(10) & _
                "Plz/Ort: " & Me.TxPlz.Text & " " & Me.TxOrt.Text & Chr(13) & Chr(10) & _
                "Land: " & Me.TxLand.Text & Chr(13) & Chr(10) & _
                "Rufnummer: " & Me.TxRuf.Text & Chr(13) & Chr(10) & _
                "eMail: " & Me.TxeMail.Text & Chr(13) & Chr(10) & _
                "Hompage: " & Me.TxHttp.Text & Chr(13) & Chr(10)

                ' The data travels in the query string, not the body; `EscapeDataString` turns the
                ' block into one parameter value, e.g. CR LF becomes %0D%0A and a space %20, so
                ' embedded line breaks or `&` cannot split it.
                eMailInhalt = "https://vupdates.example/vz/p1/e1/trial.php?" & _
                "&" & _
                "emfrom=" & eMailfrom & _
                "&" & _
                "emto=" & eMailto & _
                "&" & _
                "embetreff=" & eMailSubject & _
                "&" & _
                "emregdat=" & Uri.EscapeDataString(eMailRegdat)

                Dim wrResponse As WebResponse
                Dim webMessage As String
                Try
                    Dim ResponseStream As Stream
                    Dim WebDateiEncoding As System.Text.Encoding
                    Dim sr As StreamReader
                    Dim request As System.Net.WebRequest

                    ' Enables us to send data via Internet to a page
                    request = System.Net.WebRequest.Create(eMailInhalt)
                    ' `ContentLength` is 0 because no body is written; `GetResponse` can then be
                    ' called directly without opening a request stream.
                    request.Method = "POST"
                    request.ContentType = "text/html; charset=ISO-8859-1"
                    request.ContentLength = 0

                    ' Read server response 
                    wrResponse = request.GetResponse()
                    ResponseStream = wrResponse.GetResponseStream()
                    ' `Encoding.Default` decodes the reply with the system's ANSI code page.
                    WebDateiEncoding = System.Text.Encoding.Default

                    ' Read data from stream
                    sr = New System.IO.StreamReader(ResponseStream, WebDateiEncoding)

                    ' Read the answer
                    webMessage = sr.ReadToEnd().ToString

                    ' Close objects
                    sr.Close()

                Catch ex As Exception
                    ' The message joins two resource strings, then `Exit Sub` leaves with `RegOK`
                    ' False and the shared trial flags untouched.
                    ErrorMess = ResString("1122", startup.Select_Language)
                    SuccMess = ResString("1123", startup.Select_Language)
                    MsgBox(ErrorMess & SuccMess, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)

                    Me.TxVorName.Focus()
                    If Not wrResponse Is Nothing Then wrResponse.Close()
                    Exit Sub

                Finally
                    If Not wrResponse Is Nothing Then wrResponse.Close()
                End Try

                wrResponse.Close()

                ' Empty and whitespace-only replies are handled the same way: the stored
                ' registration date is cleared and the trial flag is reset, so a failed
                ' registration never keeps an earlier value.
                If webMessage <> "" Then
                    If Trim(webMessage) <> "" Then
                        ' The reply text, not a local clock, supplies the registration date, after
                        ' conversion by `ddfixx.ptDateString`.
                        startup.xpTrialRegDate = ddfixx.ptDateString(webMessage)
                        startup.xpTrialReg = True
                        RegOK = True
                    Else
                        startup.xpTrialRegDate = ""
                        startup.xpTrialReg = False
                    End If
                Else
                    startup.xpTrialRegDate = ""
                    startup.xpTrialReg = False
                End If
            Else
                ErrorMess = ResString("1128", startup.Select_Language)
                MsgBox(ErrorMess, MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, Abfrage)
                Me.TxVorName.Focus()
            End If

        End If

        ' The form closes only after a successful registration; validation or network failures
        ' keep the entered data visible.
        If RegOK Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Captions are set during `Load`, before the form is first shown, so the user never sees the
    ''' designer defaults.
    ''' </summary>
    Private Sub frmuserreg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Language_userReg()
    End Sub

    ''' <summary>
    ''' Each control gets the resource string with its fixed ID in the language currently held in
    ''' `startup.Select_Language`; a language change takes effect only the next time the form loads.
    ''' </summary>
    Private Sub Language_userReg()

        Me.Label2.Text = ResString("1101", startup.Select_Language)
        Me.Label3.Text = ResString("1102", startup.Select_Language)
        Me.Label4.Text = ResString("1103", startup.Select_Language)
        Me.Label5.Text = ResString("1104", startup.Select_Language)
        Me.Label13.Text = ResString("1105", startup.Select_Language)
        Me.Label6.Text = ResString("1106", startup.Select_Language)
        Me.Label7.Text = ResString("1107", startup.Select_Language)
        Me.Label8.Text = ResString("1108", startup.Select_Language)
        Me.BtnSend.Text = ResString("1111", startup.Select_Language)
        Me.BtnExit.Text = ResString("1112", startup.Select_Language)

    End Sub
End Class
