Partial Class frmOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every field here is declared WithEvents. Any method whose Handles clause names one of them
    ''' is attached when the field is assigned, and detached when it is reassigned or set to
    ''' Nothing. Replacing a control at run time therefore carries its handlers to the new instance.
    ''' </summary>
    Public WithEvents _cmd50_182 As System.Windows.Forms.Button
    ''' <summary>
    ''' The six buttons with suffixes 177 to 182 are separate fields, not an array, so code that
    ''' treats them as a group must name or collect each one.
    ''' </summary>
    Public WithEvents _cmd50_181 As System.Windows.Forms.Button
    Public WithEvents _cmd50_180 As System.Windows.Forms.Button
    Public WithEvents _cmd50_179 As System.Windows.Forms.Button
    Public WithEvents _cmd50_178 As System.Windows.Forms.Button
    Public WithEvents _cmd50_177 As System.Windows.Forms.Button
    ''' <summary>
    ''' The ten labels run from suffix 9 down to 0. The order they are declared in sets neither tab
    ''' order nor stacking order; those follow TabIndex and the order in which controls are added to
    ''' a parent's Controls collection.
    ''' </summary>
    Public WithEvents _lblTop_9 As System.Windows.Forms.Label
    Public WithEvents _lblTop_8 As System.Windows.Forms.Label
    Public WithEvents _lblTop_7 As System.Windows.Forms.Label
    Public WithEvents _lblTop_6 As System.Windows.Forms.Label
    Public WithEvents _lblTop_5 As System.Windows.Forms.Label
    Public WithEvents _lblTop_4 As System.Windows.Forms.Label
    Public WithEvents _lblTop_3 As System.Windows.Forms.Label
    Public WithEvents _lblTop_2 As System.Windows.Forms.Label
    Public WithEvents _lblTop_1 As System.Windows.Forms.Label
    Public WithEvents _lblTop_0 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Panel shows only the controls added to its own Controls collection; declaring a field
    ''' beside it does not place that control inside it.
    ''' </summary>
    Public WithEvents pic50 As System.Windows.Forms.Panel
    Public WithEvents cmdMenuSet As System.Windows.Forms.Button
    Public WithEvents cmdDel As System.Windows.Forms.Button
    Public WithEvents cmdReset As System.Windows.Forms.Button
    Public WithEvents cmdNumChange As System.Windows.Forms.Button
    Public WithEvents cmdAdd As System.Windows.Forms.Button
    ''' <summary>
    ''' Each column header is a separate field from its ListView. A header appears only after it is
    ''' added to that list's Columns collection.
    ''' </summary>
    Public WithEvents _lsvPick_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvPick_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvPick_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Each ListView field stays Nothing until it is assigned, so touching it or its Items before
    ''' the controls are created raises a NullReferenceException.
    ''' </summary>
    Public WithEvents lsvPick As System.Windows.Forms.ListView
    Public WithEvents _lsvMenu_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvMenu_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvMenu_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    Public WithEvents lsvMenu As System.Windows.Forms.ListView
    ''' <summary>
    ''' Setting Checked from code raises CheckedChanged just as a click does, so a handler attached
    ''' to any of these check boxes also runs on updates made in code.
    ''' </summary>
    Public WithEvents chkPoi As System.Windows.Forms.CheckBox
    Public WithEvents cmdFun As System.Windows.Forms.Button
    Public WithEvents chkKake As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The _cmdMai buttons are two separate fields, declared with suffix 1 before 0, and are not
    ''' elements of an indexed collection.
    ''' </summary>
    Public WithEvents _cmdMai_1 As System.Windows.Forms.Button
    Public WithEvents _cmdMai_0 As System.Windows.Forms.Button
    Public WithEvents cmdWari As System.Windows.Forms.Button
    Public WithEvents cmdPoi As System.Windows.Forms.Button
    ''' <summary>
    ''' TextChanged on this box fires for assignments to Text from code as well as for typing.
    ''' </summary>
    Public WithEvents txtHai As System.Windows.Forms.TextBox
    Public WithEvents cmdHai As System.Windows.Forms.Button
    Public WithEvents chkTime As System.Windows.Forms.CheckBox
    Public WithEvents lblSyo As System.Windows.Forms.Label
    Public WithEvents lblTax As System.Windows.Forms.Label
    ''' <summary>
    ''' The _lblKei suffixes are 0 to 3, 5 to 9, 11 and 12, with no 4 or 10, so a loop over an
    ''' unbroken range of suffixes would not line up with these fields.
    ''' </summary>
    Public WithEvents _lblKei_2 As System.Windows.Forms.Label
    Public WithEvents _lblKei_0 As System.Windows.Forms.Label
    Public WithEvents lblNum As System.Windows.Forms.Label
    Public WithEvents _lblKei_3 As System.Windows.Forms.Label
    Public WithEvents _lblKei_1 As System.Windows.Forms.Label
    Public WithEvents _lblKei_12 As System.Windows.Forms.Label
    Public WithEvents lblWari As System.Windows.Forms.Label
    Public WithEvents lblTotal As System.Windows.Forms.Label
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Assigning SelectedIndex or SelectedItem from code raises SelectedIndexChanged, so handlers
    ''' on these combo boxes also run when values are set in code.
    ''' </summary>
    Public WithEvents cboStaff As System.Windows.Forms.ComboBox
    Public WithEvents cboSitei As System.Windows.Forms.ComboBox
    Public WithEvents _lblPoi_1 As System.Windows.Forms.Label
    Public WithEvents _lblPoi_0 As System.Windows.Forms.Label
    Public WithEvents _lblKei_11 As System.Windows.Forms.Label
    Public WithEvents _lblKei_9 As System.Windows.Forms.Label
    Public WithEvents _lblKei_8 As System.Windows.Forms.Label
    Public WithEvents _lblKei_7 As System.Windows.Forms.Label
    Public WithEvents _lblKei_5 As System.Windows.Forms.Label
    Public WithEvents _lblKei_6 As System.Windows.Forms.Label
End Class
