Imports XpStyles
Public Class FrmHoly
    Private Sub FrmHoly_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim WinXpStyle As XpStyles.Create = New XpStyles.Create
        Me.SuspendLayout() 'have to otherwise does not look
        cHolLanguage()     'Set Language
        WinXpStyle.SetControlsToFlatStyle(New Control, Me, False) 'Set control flatstyle i.e Button
        FrmSetStyle(Aktuel_Style) 'The same with PTControl for this form
        Application.DoEvents()
        Me.ResumeLayout()  'resume Form update this controls layout after previous Suspend
    End Sub
    
    Private Sub FrmSetStyle(ByVal SetMyStyle)
        'Controls PTF have theme interface
        'if you develop your controls to do the same 
        'it's really simple to ad your styles to this Lib's
        'and change when user request it, or automaticly
        'we set all other controls to flatstyle(Windows XP)
        SetThemeMain(Me, SetMyStyle)
    End Sub

    Private Sub SetThemeMain(ByVal ctrl As Control, ByVal theme As ptxp1102.ThemeStyle)
        ' Themes this control if it implements IThemed, then recurses into every child, so themed
        ' controls nested inside plain containers, such as those inside XpLetterBox1, are reached
        ' as well.
        If TypeOf ctrl Is ptxp1102.IThemed Then
            CType(ctrl, ptxp1102.IThemed).Theme = theme
        End If
        For Each cntrl As Control In ctrl.Controls
            SetThemeMain(cntrl, theme)
        Next
    End Sub

    ''' <summary>
    ''' Key 90000 supplies both the window title and the header.
    ''' </summary>
    Private Sub cHolLanguage()
        'set Language for this form
        Me.Text = ResString("90000", Select_Language) 'New year
        XpLetterBox1.HeaderText = ResString("90000", Select_Language) 'New Year
        Lbl_6.Text = ResString("90001", Select_Language) 'Happy New Year Buy Now 
        Button1.Text = ResString("1502", Select_Language) 'Ok
    End Sub

    Private Sub Lbl_6_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lbl_6.MouseHover
        Lbl_6.ForeColor = Color.Red
        Lbl_6.Refresh()
    End Sub

    Private Sub Lbl_6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lbl_6.Click
        '----go to web page and close------------------------------------------------
        Try
            Dim cicnet As New CheckInternetConnection 'Check if have Connection
            If cicnet.IsConnected() Then

                Dim URL As String = "http://www.promo-shop.example/newyear/"
                Dim expwin As New SHDocVw.InternetExplorer
                ' Only CDe gets the base page; CUs and every other language get the English page.
                Select Case Select_Language
                    Case CDe
                        URL = "http://www.promo-shop.example/newyear/"
                    Case CUs
                        URL = "http://www.promo-shop.example/newyear/eng/"
                    Case Else
                        URL = "http://www.promo-shop.example/newyear/eng/"
                End Select

                expwin.Visible = True
                expwin.Navigate(URL)
                Me.Close()
            Else
                ' When offline, the form stays open so the user can retry or press Ok.
                MessageBox.Show(ResString("2113", Select_Language), ResString("10002", Select_Language), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch exp As Exception
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The label turns red on hover and only goes back to yellow when the pointer hovers over the
    ''' letter box or the button.
    ''' </summary>
    Private Sub XpLetterBox1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles XpLetterBox1.MouseHover
        Lbl_6.ForeColor = Color.Yellow
        Lbl_6.Refresh()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseHover
        Lbl_6.ForeColor = Color.Yellow
        Lbl_6.Refresh()
    End Sub
End Class
