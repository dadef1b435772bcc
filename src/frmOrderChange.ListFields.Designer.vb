Partial Class frmOrderChange
    Inherits System.Windows.Forms.Form

    Public WithEvents _lblTop_4 As System.Windows.Forms.Label
    Public WithEvents _lblTop_5 As System.Windows.Forms.Label
    Public WithEvents _lblTop_6 As System.Windows.Forms.Label
    Public WithEvents _lblTop_7 As System.Windows.Forms.Label
    Public WithEvents _lblTop_8 As System.Windows.Forms.Label
    Public WithEvents _lblTop_9 As System.Windows.Forms.Label
    Public WithEvents pic50 As System.Windows.Forms.Panel
    Public WithEvents _lsvPick_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvPick_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvPick_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    Public WithEvents lsvPick As System.Windows.Forms.ListView
    Public WithEvents _lsvMenu_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvMenu_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvMenu_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    Public WithEvents lsvMenu As System.Windows.Forms.ListView
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdGo As System.Windows.Forms.Button
    Public WithEvents lblOtu As System.Windows.Forms.Label
End Class
