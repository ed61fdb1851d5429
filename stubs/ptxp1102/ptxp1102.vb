' Stand-in for the ptxp1102 XP task-panel control library (outside code that can't be had).
' Panels that draw their HeaderText and Icon in a header band and take their colours from the
' XP colour scheme set in Theme, and a link label that holds an icon. Only the members fennodor uses.

Namespace ptxp1102

    ''' <summary>The XP colour schemes (Luna blue, olive, silver) and no theme.</summary>
    Public Enum ThemeStyle
        NormalColor
        HomeStead
        Metallic
        Unthemed
    End Enum

    ''' <summary>A control that takes its colours from a ThemeStyle.</summary>
    Public Interface IThemed
        Property Theme As ThemeStyle
    End Interface

    ''' <summary>A panel that takes its colours from Theme: header band start and end, box body, panel background.</summary>
    Public Class XPThemedPanel
        Inherits Panel
        Implements IThemed

        Private _theme As ThemeStyle

        Public Property Theme As ThemeStyle Implements IThemed.Theme
            Get
                Return _theme
            End Get
            Set(ByVal value As ThemeStyle)
                _theme = value
                OnThemeChanged()
                Invalidate()
            End Set
        End Property

        Protected Overridable Sub OnThemeChanged()
        End Sub

        Protected Function Colors() As Color()
            Select Case _theme
                Case ThemeStyle.NormalColor : Return {Color.FromArgb(0, 84, 227), Color.FromArgb(61, 149, 255), Color.FromArgb(214, 223, 247), Color.FromArgb(122, 161, 230)}
                Case ThemeStyle.HomeStead : Return {Color.FromArgb(114, 146, 29), Color.FromArgb(165, 189, 99), Color.FromArgb(246, 246, 236), Color.FromArgb(204, 217, 173)}
                Case ThemeStyle.Metallic : Return {Color.FromArgb(126, 124, 124), Color.FromArgb(200, 200, 212), Color.FromArgb(240, 241, 245), Color.FromArgb(196, 200, 212)}
                Case Else : Return {SystemColors.ActiveCaption, SystemColors.GradientActiveCaption, SystemColors.Control, SystemColors.ControlDark}
            End Select
        End Function
    End Class

    ''' <summary>The panel that holds the task boxes; its background follows the theme.</summary>
    Public Class XPTaskPanel
        Inherits XPThemedPanel

        Public Sub New()
            OnThemeChanged()
        End Sub

        Protected Overrides Sub OnThemeChanged()
            BackColor = Colors()(3)
        End Sub
    End Class

    ''' <summary>A panel with a header band showing Icon and HeaderText in the theme's colours.</summary>
    Public Class XPHeaderPanel
        Inherits XPThemedPanel

        Private _header As String = ""
        Private _icon As Icon

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Property HeaderText As String
            Get
                Return _header
            End Get
            Set(ByVal value As String)
                If value Is Nothing Then value = ""
                _header = value
                Invalidate()
            End Set
        End Property

        Public Property Icon As Icon
            Get
                Return _icon
            End Get
            Set(ByVal value As Icon)
                _icon = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim c = Colors()
            Dim band = New Rectangle(0, 0, Width, Math.Max(1, Math.Min(Padding.Top - 8, 28)))
            Using body As New SolidBrush(c(2))
                e.Graphics.FillRectangle(body, 0, band.Height, Width, Height - band.Height)
            End Using
            Using head As New Drawing2D.LinearGradientBrush(band, c(0), c(1), Drawing2D.LinearGradientMode.Horizontal)
                e.Graphics.FillRectangle(head, band)
            End Using
            Dim x = 6
            If _icon IsNot Nothing Then
                e.Graphics.DrawIcon(_icon, New Rectangle(x, (band.Height - 16) \ 2, 16, 16))
                x += 22
            End If
            Using f As New Font(Font, FontStyle.Bold)
                TextRenderer.DrawText(e.Graphics, _header, f, New Rectangle(x, 0, Width - x, band.Height), Color.White, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            End Using
            MyBase.OnPaint(e)
        End Sub
    End Class

    ''' <summary>A task box of the task panel.</summary>
    Public Class XPTaskBox
        Inherits XPHeaderPanel
    End Class

    ''' <summary>The large panel beside the task panel.</summary>
    Public Class XPSoftBarrier
        Inherits XPHeaderPanel
    End Class

    ''' <summary>The panel that fills a dialog.</summary>
    Public Class XPLetterBox
        Inherits XPHeaderPanel
    End Class

    ''' <summary>A link label with an icon; the icon is kept, not drawn (the labels are laid out for their text alone).</summary>
    Public Class XPLinkedLabelIcon
        Inherits LinkLabel

        Public Property Icon As Icon
    End Class

End Namespace
