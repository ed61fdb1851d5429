' Stand-in for the Internet Explorer ActiveX control (AxSHDocVw.AxWebBrowser). There is no COM
' and no HTML renderer here: the control shows the text of the page it is sent to and keeps
' the address, so a user and a test can see which page was opened.

Namespace AxSHDocVw

    Public Class AxWebBrowser
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _page As New TextBox()

        Public Sub New()
            _page.Multiline = True
            _page.ReadOnly = True
            _page.ScrollBars = ScrollBars.Both
            _page.Dock = DockStyle.Fill
            Controls.Add(_page)
        End Sub

        ''' <summary>The address of the page last opened.</summary>
        Public ReadOnly Property LocationURL As String = ""

        ''' <summary>The state the designer stored for the ActiveX control; kept, not used.</summary>
        Public Property OcxState As AxHost.State

        Public Sub Navigate(ByVal URL As String)
            _LocationURL = URL
            Try
                _page.Text = IO.File.ReadAllText(URL, System.Text.Encoding.Default)
            Catch ex As Exception
                _page.Text = URL & Environment.NewLine & ex.Message
            End Try
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
