' Registration form that, on load, shows the assembly version and a key string, then fills its
' captions from resource strings in the selected language. The send button only shows a fixed
' message box, and the exit button closes the form.
Option Strict Off
Option Explicit On 
Partial Public Class frmuserreg
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSend.Click

        ' Nothing entered on the form is read here; the click only shows this fixed text.
        MsgBox("trial")

    End Sub
    Private Sub frmuserreg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ai As New AssemblyInfo
        LblVersion.Text = String.Format("Version {0}", ai.Version)
        Dim Store_KEY As String
        ' The key joins v_b_a, v_b_b, v_b_c and v_b_d in that order, with v_b_v placed between
        ' each neighbouring pair.
        Store_KEY = v_b_a & v_b_v & v_b_b & v_b_v & v_b_c & v_b_v & v_b_d
        LblKey.Text = Store_KEY

        ' Localization runs after the version and key are set, and it only replaces the captions
        ' listed in Language_userReg.
        Call Language_userReg()
    End Sub
    Private Sub Language_userReg()
        ' Each control takes one resource ID from 1100 to 1113 for the language held in
        ' Select_Language; Label13 takes 1105, between Label5 and Label6.
        Label1.Text = ResString("1100", Select_Language)
        Label2.Text = ResString("1101", Select_Language)
        Label3.Text = ResString("1102", Select_Language)
        Label4.Text = ResString("1103", Select_Language)
        Label5.Text = ResString("1104", Select_Language)
        Label13.Text = ResString("1105", Select_Language)
        Label6.Text = ResString("1106", Select_Language)
        Label7.Text = ResString("1107", Select_Language)
        Label8.Text = ResString("1108", Select_Language)
        Label9.Text = ResString("1109", Select_Language)
        Label11.Text = ResString("1110", Select_Language)
        BtnSend.Text = ResString("1111", Select_Language)
        BtnExit.Text = ResString("1112", Select_Language)
        Me.Text = ResString("1113", Select_Language)
    End Sub
End Class
