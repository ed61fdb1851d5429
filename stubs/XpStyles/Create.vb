' Stand-in for the XpStyles library (outside code that can't be had): Create.SetControlsToFlatStyle
' gives the buttons, check boxes, radio buttons and group boxes of a form FlatStyle.System, so
' they are drawn in the system's (XP) style.

Namespace XpStyles

    Public Class Create

        ''' <summary>
        ''' Sets FlatStyle.System on every button, check box, radio button and group box under
        ''' container, at any depth. The callers pass a new Control and False as the first and
        ''' third arguments; they change nothing here.
        ''' </summary>
        Public Sub SetControlsToFlatStyle(ByVal ctrl As Control, ByVal container As Control, ByVal flag As Boolean)
            For Each child As Control In container.Controls
                If TypeOf child Is ButtonBase Then
                    CType(child, ButtonBase).FlatStyle = FlatStyle.System
                ElseIf TypeOf child Is GroupBox Then
                    CType(child, GroupBox).FlatStyle = FlatStyle.System
                End If
                SetControlsToFlatStyle(ctrl, child, flag)
            Next
        End Sub

    End Class

End Namespace
