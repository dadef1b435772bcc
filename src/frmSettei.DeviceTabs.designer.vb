Partial Class frmSettei
    Inherits System.Windows.Forms.Form

    Public WithEvents _optRegiSet_2 As System.Windows.Forms.RadioButton
    Public WithEvents _optRegiSet_1 As System.Windows.Forms.RadioButton
    Public WithEvents Frame11 As System.Windows.Forms.GroupBox
    Public WithEvents txtOutput As System.Windows.Forms.TextBox
    Public WithEvents cmdDefault As System.Windows.Forms.Button
    Public WithEvents cmdOpen As System.Windows.Forms.Button
    Public WithEvents cboSpeed As System.Windows.Forms.ComboBox
    Public WithEvents cboPort As System.Windows.Forms.ComboBox
    Public WithEvents _lblRegi_2 As System.Windows.Forms.Label
    Public WithEvents _lblRegi_1 As System.Windows.Forms.Label
    Public WithEvents _lblRegi_0 As System.Windows.Forms.Label
    Public WithEvents fraRegiSet As System.Windows.Forms.GroupBox
    Public WithEvents chkRegi As System.Windows.Forms.CheckBox
    Public WithEvents _optRegi_3 As System.Windows.Forms.RadioButton
    Public WithEvents _optRegi_2 As System.Windows.Forms.RadioButton
    Public WithEvents _optRegi_1 As System.Windows.Forms.RadioButton
    Public WithEvents fraRegiOpen As System.Windows.Forms.GroupBox
    Public WithEvents _sstSettei_TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents txtLD As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents fraLD As System.Windows.Forms.GroupBox
    Public WithEvents _optLD_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optLD_0 As System.Windows.Forms.RadioButton
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents Frame6 As System.Windows.Forms.GroupBox
    Public WithEvents _sstSettei_TabPage4 As System.Windows.Forms.TabPage
    Public WithEvents cmdSyoki As System.Windows.Forms.Button
    Public WithEvents txtURL As System.Windows.Forms.TextBox
    Public WithEvents Frame16 As System.Windows.Forms.GroupBox
    Public WithEvents _sstSettei_TabPage5 As System.Windows.Forms.TabPage
    Public WithEvents sstSettei As System.Windows.Forms.TabControl
End Class
