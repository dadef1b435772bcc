Partial Class frmOrder
    Inherits System.Windows.Forms.Form

    Public WithEvents _lblKei_4 As System.Windows.Forms.Label
    Public WithEvents lblWariKin As System.Windows.Forms.Label
    Public WithEvents _lblKei_10 As System.Windows.Forms.Label
    Public WithEvents picLeft As System.Windows.Forms.Panel
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents cmdAddress As System.Windows.Forms.Button
    Public WithEvents cmdFuri As System.Windows.Forms.Button
    Public WithEvents txtName As System.Windows.Forms.TextBox
    Public WithEvents txtEtc As System.Windows.Forms.TextBox
    Public WithEvents cmdBuilding As System.Windows.Forms.Button
    Public WithEvents cmdCust As System.Windows.Forms.Button
    Public WithEvents cmdNew As System.Windows.Forms.Button
    Public WithEvents cmdChange As System.Windows.Forms.Button
    Public WithEvents txtNameKana As System.Windows.Forms.TextBox
    Public WithEvents cmdZip As System.Windows.Forms.Button
    Public WithEvents txtZip As System.Windows.Forms.TextBox
    Public WithEvents txtShiku As System.Windows.Forms.TextBox
    Public WithEvents txtBanchi As System.Windows.Forms.TextBox
    Public WithEvents txtBuilding As System.Windows.Forms.TextBox
    Public WithEvents cboDouki As System.Windows.Forms.ComboBox
    Public WithEvents lblPoint As System.Windows.Forms.Label
    Public WithEvents _lbl2_8 As System.Windows.Forms.Label
    Public WithEvents _lbl2_6 As System.Windows.Forms.Label
    Public WithEvents _lbl2_7 As System.Windows.Forms.Label
    Public WithEvents lblMsg As System.Windows.Forms.Label
    Public WithEvents _lbl2_0 As System.Windows.Forms.Label
    Public WithEvents _lbl2_1 As System.Windows.Forms.Label
    Public WithEvents _lbl2_2 As System.Windows.Forms.Label
    Public WithEvents _lbl2_3 As System.Windows.Forms.Label
    Public WithEvents _lbl2_4 As System.Windows.Forms.Label
    Public WithEvents _lbl2_5 As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents cmdRireki As System.Windows.Forms.Button
    Public WithEvents cmdTel As System.Windows.Forms.Button
    Public WithEvents cmdOut As System.Windows.Forms.Button
    Public WithEvents txtTel As System.Windows.Forms.TextBox
    Public WithEvents cmdCheck As System.Windows.Forms.Button
    Public WithEvents cmdCTI As System.Windows.Forms.Button
    Public WithEvents lblRireki As System.Windows.Forms.Label
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
End Class
