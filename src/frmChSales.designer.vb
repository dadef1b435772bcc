Partial Class frmChSales
    Inherits System.Windows.Forms.Form

    Public WithEvents _chkMonth_2 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_1 As System.Windows.Forms.CheckBox
    Public WithEvents _sstSearch_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents _sstSearch_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents _sstSearch_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents sstSearch As System.Windows.Forms.TabControl
    Public WithEvents cmdPrint As System.Windows.Forms.Button
    Public WithEvents cmdClip As System.Windows.Forms.Button
    Public WithEvents picCh As System.Windows.Forms.Panel
    Public WithEvents cmdGo As System.Windows.Forms.Button
    Public WithEvents cboSyu As System.Windows.Forms.ComboBox
    Public WithEvents lblKikan As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
End Class
