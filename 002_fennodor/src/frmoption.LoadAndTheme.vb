' Loading the options form fills it with text and data while layout is suspended, then clears the
' edit flag, flattens the control styles and pushes the current theme down the whole control tree.
Option Strict Off
Option Explicit On
Imports XpStyles
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports ptxp1102
Partial Public Class frmoption
	Inherits System.Windows.Forms.Form
	
	Private Sub frmoption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim XpStyle1 As Create = New Create
        SuspendLayout()
		Btnok.Enabled = False
		Language_Frmoption()
        Call load_data()
        editFlag = False
        XpStyle1.SetControlsToFlatStyle(New Control, Me, False)
        FrmSetStyle(frmjeanie.Aktuel_Style)
        Application.DoEvents()
        ResumeLayout()
    End Sub
    Private Sub FrmSetStyle(ByVal SetMyStyle As Object)
        ' The style arrives as Object and goes through CInt before the enum cast, so it must
        ' convert to a number.
        SetThemeMain(Me, CType(CInt(SetMyStyle), ThemeStyle))
    End Sub
    Private Sub SetThemeMain(ByVal ctrl As Control, ByVal theme As ThemeStyle)
        If TypeOf ctrl Is IThemed Then CType(ctrl, IThemed).Theme = theme
        ' Depth-first: every nested control gets the theme, each parent before its children.
        For Each child As Control In ctrl.Controls : SetThemeMain(child, theme) : Next
    End Sub
End Class
