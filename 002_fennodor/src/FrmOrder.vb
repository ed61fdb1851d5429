' Shows an order form for two editions, with price texts picked by the current thread culture, and
' sends the buyer's details to a web script. The Load handler sets the two radio texts and seeds
' OrderWahl from whichever one is checked. The two CheckedChanged handlers then keep OrderWahl in
' step with the user's choice. On send, the six text fields are checked in a fixed order, a
' message is built and passed in the query string of a POST. A reply containing "Registrierung OK"
' closes the form; any other outcome leaves it open with the name box focused.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Public Class FrmOrder
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Orderlang As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
    ''' <summary>
    ''' Culture name such as "de-DE", trimmed; it drives the Select Case in the Load handler.
    ''' </summary>
    Private Ordersprache As String = Microsoft.VisualBasic.Trim(Orderlang.ToString)

    ''' <summary>
    ''' Holds the full text of the selected radio button, which is sent as "Bestellte Version".
    ''' </summary>
    Dim OrderWahl As String
    Private Sub FrmOrder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' das Kulturprofil bestimmen
        Select Case Ordersprache
            ' Only an exact name match counts, so "de-AT" or "de-CH" fall through to Case Else.
            Case "de-DE"
                Rd_01.Text = "Fennodor Professional 3.1 - Specially price 98,- Euro plus 4.5 Euro DHL"
                Rd_02.Text = "Fennodor Professional 3.1 mit Sourcecode - Specially price 895,- Euro plus 4.5 Euro DHL"
            Case "en-US"
                Rd_01.Text = "Fennodor Professional 3.1 - Specially price 65,- Euro / 79,- US Dollar"
                Rd_02.Text = "Fennodor Professional 3.1 mit Sourcecode - Specially price 495,- Euro / 600,- US Dollar"
            Case Else
                Rd_01.Text = "Fennodor Professional 3.1 - Specially price 65,- Euro / 79,- US Dollar"
                Rd_02.Text = "Fennodor Professional 3.1 mit Sourcecode - Specially price 495,- Euro / 600,- US Dollar"
        End Select
        ' The edition checked before these texts were set is ordered with the text now shown.
        If Rd_02.Checked Then
            OrderWahl = Rd_02.Text
        Else
            OrderWahl = Rd_01.Text
        End If
    End Sub

    Private Sub Rd_01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rd_01.CheckedChanged
        ' CheckedChanged fires for the button being unchecked as well as the one being checked, so
        ' only the newly checked button writes OrderWahl.
        If Rd_01.Checked = True Then
            OrderWahl = Rd_01.Text
        End If
    End Sub

    Private Sub Rd_02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rd_02.CheckedChanged
        If Rd_02.Checked = True Then
            OrderWahl = Rd_02.Text
        End If
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Close()
    End Sub

    Private Sub BtnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSend.Click
        Dim strRespFromMessage As String
        Dim WebResponse As System.Net.WebResponse
        ' zuerst einige Checks
        If VB.Trim(TxtName.Text) = "" Then
            MsgBox("please: First name / Surname")
            TxtName.Focus()
            Exit Sub
        End If
        If VB.Trim(TxtStrasse.Text) = "" Then
            MsgBox("please: Road / House number")
            TxtStrasse.Focus()
            Exit Sub
        End If
        If VB.Trim(TxtOrt.Text) = "" Then
            MsgBox("please: Postal zip code / City")
            TxtOrt.Focus()
            Exit Sub
        End If
        If VB.Trim(TxtLand.Text) = "" Then
            MsgBox("please: Staat / Country")
            TxtLand.Focus()
            Exit Sub
        End If
        If VB.Trim(TxtEmail.Text) = "" Then
            MsgBox("please: Email address")
            TxtEmail.Focus()
            Exit Sub
        End If
        If VB.Trim(TxtTelefon.Text) = "" Then
            MsgBox("please: Telephone numbe")
            TxtTelefon.Focus()
            Exit Sub
        End If
        ' jetzt das senden per php
        If startup.CheckConn.IsConnected() = True Then
            Dim file As String = "http://vupdates.vendor.example/vz/p1/e1/cpt/registrierung.php?"
            Dim to_adress As String = "orders@vendor.example"
            Dim team_adress As String = "team@vendor.example"
            Dim betreff As String = "Fennodor Bestellung aus Trial"
            ' Lines are joined with CR LF (Chr(13) & Chr(10)), one label and value per line,
            ' ending with the chosen edition text.
            Dim nachricht As String = "Name: " & TxtName.Text & Chr(13) & Chr(10) & _
            "Strasse: " & TxtStrasse.Text & Chr(13) & Chr(10) & _
            "Plz/Ort: " & TxtOrt.Text & Chr(13) & Chr(10) & _
            "Land: " & TxtLand.Text & Chr(13) & Chr(10) & _
            "Rufnummer: " & TxtTelefon.Text & Chr(13) & Chr(10) & _
            "eMail: " & TxtEmail.Text & Chr(13) & Chr(10) & _
            "Bestellte Version: " & OrderWahl & Chr(13) & Chr(10)

            ' The base string already ends in "?", so the query begins "?&emfrom=". Only the
            ' message is URL-encoded; the sender, recipient and subject are inserted as they
            ' stand.
            Dim Url As String = file & _
              "&" & _
              "emfrom=" & to_adress & "&" & _
              "emto=" & team_adress & "&" & _
              "embetreff=" & betreff & "&" & _
              "emregdat=" & System.Net.WebUtility.UrlEncode(nachricht)
            Dim strResponse As String
            Try
                Dim myReq As System.Net.WebRequest = System.Net.WebRequest.Create(Url)
                myReq.Method = "POST"
                myReq.ContentType = "text/html; charset=ISO-8859-1"
                ' All data travels in the query string, so the request body is empty.
                myReq.ContentLength = 0
                WebResponse = myReq.GetResponse
                Dim responseStream As System.IO.Stream = _
               WebResponse.GetResponseStream()
                Dim myEnc As System.Text.Encoding = _
               System.Text.Encoding.Default
                Dim responseReader As New System.IO.StreamReader _
               (responseStream, myEnc)
                strResponse = responseReader.ReadToEnd.ToString()
                responseReader.Close()
            Catch ex As Exception
                MsgBox("Windows error - attempts it it later again", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                TxtName.Focus()
                If WebResponse Is Nothing = False Then WebResponse.Close()
                Exit Sub
            Finally
                If WebResponse Is Nothing = False Then WebResponse.Close()
            End Try
            WebResponse.Close()
            ' auswerten des Response
            If InStr(strResponse, "Registrierung OK") > 0 Then
                MsgBox("thank you for their order - They receive immediately a confirmation of order by email")
                Close()
            Else
                MsgBox("Windows error - attempts it it later again", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                TxtName.Focus()
            End If
        Else
            ' The message text comes from ResString with key "1128" and the language in
            ' startup.Select_Language.
            Dim valuetext As String = ResString("1128", startup.Select_Language)
            MsgBox(valuetext, MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, strRespFromMessage)
            TxtName.Focus()
            Exit Sub
        End If
    End Sub
End Class
