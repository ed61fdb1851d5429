Partial Class frmoption
    Inherits System.Windows.Forms.Form

    Public WithEvents TPdom As System.Windows.Forms.TabPage
    Public WithEvents GBoxfilter As System.Windows.Forms.GroupBox
    Public WithEvents TxFilter As System.Windows.Forms.RichTextBox
    Public WithEvents lblfilter As System.Windows.Forms.Label
    Public WithEvents Btnhelp As System.Windows.Forms.Button
    Public WithEvents Btncanel As System.Windows.Forms.Button
    Public WithEvents Btnok As System.Windows.Forms.Button


#Region " Vom Windows Form-Designer generierter Code "
    Public WithEvents GB_Ps_Wzeit As System.Windows.Forms.GroupBox
    Public WithEvents Tx_Ps_Wait As System.Windows.Forms.TextBox
    Public WithEvents GB_Ps_Feld As System.Windows.Forms.GroupBox
    Public WithEvents Tx_Ps_Eintrurl As System.Windows.Forms.TextBox
    Public WithEvents Tx_Ps_Name As System.Windows.Forms.TextBox
    Public WithEvents Tx_Ps_Pass_1 As System.Windows.Forms.TextBox
    Public WithEvents Lbl_Ps_Pass_1 As System.Windows.Forms.Label
    Public WithEvents Tx_Ps_Category As System.Windows.Forms.TextBox
    Public WithEvents Lbl_Ps_Category As System.Windows.Forms.Label
    Public WithEvents Tx_Ps_Keywords_Maxz As System.Windows.Forms.TextBox
    Public WithEvents Tx_Ps_Keywords As System.Windows.Forms.TextBox
    Public WithEvents Lbl_Ps_Keywords As System.Windows.Forms.Label
    Public WithEvents Tx_Ps_Description_Maxz As System.Windows.Forms.TextBox
    Public WithEvents Tx_Ps_Description As System.Windows.Forms.TextBox
    Public WithEvents Lbl_Ps_Description As System.Windows.Forms.Label
    Public WithEvents Tx_Ps_Title_Maxz As System.Windows.Forms.TextBox
    Public WithEvents Tx_Ps_Title As System.Windows.Forms.TextBox
    Public WithEvents GB_Ps_Url As System.Windows.Forms.GroupBox
    Public WithEvents Tx_Ps_Verbz As System.Windows.Forms.TextBox
    Public WithEvents Lbl_Ps_verb As System.Windows.Forms.Label
    Public WithEvents Tx_Ps_GoUrl As System.Windows.Forms.TextBox
    Public WithEvents Lbl_Ps_url As System.Windows.Forms.Label
    Public WithEvents Lbl_Ps_Wz As System.Windows.Forms.Label
    Public WithEvents Lbl_Ps_Eintrurl As System.Windows.Forms.Label
    Public WithEvents Lbl_Ps_Name As System.Windows.Forms.Label
    Public WithEvents Lbl_Ps_Keywords_Maxz As System.Windows.Forms.Label
    Public WithEvents Lbl_Ps_Des_Maxz As System.Windows.Forms.Label
    Public WithEvents Lbl_Ps_Title_Maxz As System.Windows.Forms.Label
    Public WithEvents Lbl_Ps_Title As System.Windows.Forms.Label
    Public WithEvents Tx_Ps_Email As System.Windows.Forms.TextBox
    Public WithEvents Lbl_Ps_Email As System.Windows.Forms.Label
    Public WithEvents Tx_Ps_Reserve_1 As System.Windows.Forms.TextBox
    Public WithEvents Lbl_Ps_Reserve_1 As System.Windows.Forms.Label
    Public WithEvents GB_Iu_Wzeit As System.Windows.Forms.GroupBox
#End Region

End Class
