Partial Class frmSalesView
    Inherits System.Windows.Forms.Form

    Public WithEvents cmdDel As System.Windows.Forms.Button
    Public WithEvents _lsvStaff_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvStaff_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvStaff_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    Public WithEvents lsvStaff As System.Windows.Forms.ListView
    Public WithEvents cmdCust As System.Windows.Forms.Button
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents lblStart As System.Windows.Forms.Label
    Public WithEvents lblEnd As System.Windows.Forms.Label
    Public WithEvents lblStartT As System.Windows.Forms.Label
    Public WithEvents lblEndT As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents cmdAll As System.Windows.Forms.Button
    Public WithEvents _chkMonth_12 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_11 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_10 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_9 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_8 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_7 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_6 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_5 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_4 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_3 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_2 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_1 As System.Windows.Forms.CheckBox
    Public WithEvents cboYear As System.Windows.Forms.ComboBox
    Public WithEvents _sstSeach_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents _sstSeach_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents cmdToday As System.Windows.Forms.Button
    Public WithEvents cmdNext As System.Windows.Forms.Button
    Public WithEvents _sstSeach_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents sstSeach As System.Windows.Forms.TabControl
    Public WithEvents _lsvOrder_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvOrder_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvOrder_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    Public WithEvents lsvOrder As System.Windows.Forms.ListView
    Public WithEvents lblTotal As System.Windows.Forms.Label
End Class
