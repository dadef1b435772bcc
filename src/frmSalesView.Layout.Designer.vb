Partial Class frmSalesView
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナ生成コード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSalesView))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Frame2 = New System.Windows.Forms.Panel
		Me.dtpTime = New System.Windows.Forms.DateTimePicker
		Me.txtID = New System.Windows.Forms.TextBox
		Me.sstTotal = New System.Windows.Forms.TabControl
		Me._sstTotal_TabPage0 = New System.Windows.Forms.TabPage
		Me.Label7 = New System.Windows.Forms.Label
		Me.cmdStaff = New System.Windows.Forms.Button
		Me.cmdSales = New System.Windows.Forms.Button
		Me._cmdGo_0 = New System.Windows.Forms.Button
		Me._sstTotal_TabPage1 = New System.Windows.Forms.TabPage
		Me.Label8 = New System.Windows.Forms.Label
		Me._cmdGo_1 = New System.Windows.Forms.Button
		Me.cmdYo = New System.Windows.Forms.Button
		Me._sstTotal_TabPage2 = New System.Windows.Forms.TabPage
		Me.cmdLogExport = New System.Windows.Forms.Button
		Me._optLogStatus_2 = New System.Windows.Forms.RadioButton
		Me._optLogStatus_1 = New System.Windows.Forms.RadioButton
		Me._optLogStatus_0 = New System.Windows.Forms.RadioButton
		Me._cmdGo_2 = New System.Windows.Forms.Button
		Me.Label9 = New System.Windows.Forms.Label
		Me.cmdChange = New System.Windows.Forms.Button
		Me.cmdPrint = New System.Windows.Forms.Button
		Me.imlSmall = New System.Windows.Forms.ImageList(Me.components)
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me._dtpTimeE_3 = New System.Windows.Forms.DateTimePicker
		Me._dtpTimeS_3 = New System.Windows.Forms.DateTimePicker
		Me._dtpTimeE_2 = New System.Windows.Forms.DateTimePicker
		Me._dtpTimeS_2 = New System.Windows.Forms.DateTimePicker
		Me._dtpTimeE_1 = New System.Windows.Forms.DateTimePicker
		Me._dtpTimeS_1 = New System.Windows.Forms.DateTimePicker
		Me._optTime_1 = New System.Windows.Forms.RadioButton
		Me._optTime_0 = New System.Windows.Forms.RadioButton
		Me._optTime_3 = New System.Windows.Forms.RadioButton
		Me._optTime_2 = New System.Windows.Forms.RadioButton
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.cmdDel = New System.Windows.Forms.Button
		Me.lsvStaff = New System.Windows.Forms.ListView
		Me._lsvStaff_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
		Me._lsvStaff_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
		Me._lsvStaff_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
		Me.cmdCust = New System.Windows.Forms.Button
		Me.sstSeach = New System.Windows.Forms.TabControl
		Me._sstSeach_TabPage0 = New System.Windows.Forms.TabPage
		Me.cmdAll = New System.Windows.Forms.Button
		Me._chkMonth_12 = New System.Windows.Forms.CheckBox
		Me._chkMonth_11 = New System.Windows.Forms.CheckBox
		Me._chkMonth_10 = New System.Windows.Forms.CheckBox
		Me._chkMonth_9 = New System.Windows.Forms.CheckBox
		Me._chkMonth_8 = New System.Windows.Forms.CheckBox
		Me._chkMonth_7 = New System.Windows.Forms.CheckBox
		Me._chkMonth_6 = New System.Windows.Forms.CheckBox
		Me._chkMonth_5 = New System.Windows.Forms.CheckBox
		Me._chkMonth_4 = New System.Windows.Forms.CheckBox
		Me._chkMonth_3 = New System.Windows.Forms.CheckBox
		Me._chkMonth_2 = New System.Windows.Forms.CheckBox
		Me._chkMonth_1 = New System.Windows.Forms.CheckBox
		Me.Label10 = New System.Windows.Forms.Label
		Me.cboYear = New System.Windows.Forms.ComboBox
		Me.lblStart = New System.Windows.Forms.Label
		Me.lblEnd = New System.Windows.Forms.Label
		Me.lblStartT = New System.Windows.Forms.Label
		Me.lblEndT = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me._sstSeach_TabPage1 = New System.Windows.Forms.TabPage
		Me._dtpDate_1 = New System.Windows.Forms.DateTimePicker
		Me._dtpDate_0 = New System.Windows.Forms.DateTimePicker
		Me.Label3 = New System.Windows.Forms.Label
		Me._sstSeach_TabPage2 = New System.Windows.Forms.TabPage
		Me.btnBack = New System.Windows.Forms.Button
		Me._dtpDate_2 = New System.Windows.Forms.DateTimePicker
		Me.cmdToday = New System.Windows.Forms.Button
		Me.cmdNext = New System.Windows.Forms.Button
		Me.lsvOrder = New System.Windows.Forms.ListView
		Me._lsvOrder_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
		Me._lsvOrder_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
		Me._lsvOrder_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
		Me.lblTotal = New System.Windows.Forms.Label
		Me.dgvSales = New System.Windows.Forms.DataGridView
		Me.Frame2.SuspendLayout()
		Me.sstTotal.SuspendLayout()
		Me._sstTotal_TabPage0.SuspendLayout()
		Me._sstTotal_TabPage1.SuspendLayout()
		Me._sstTotal_TabPage2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.sstSeach.SuspendLayout()
		Me._sstSeach_TabPage0.SuspendLayout()
		Me._sstSeach_TabPage1.SuspendLayout()
		Me._sstSeach_TabPage2.SuspendLayout()
		CType(Me.dgvSales, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.dtpTime)
		Me.Frame2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(367, 31)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(167, 25)
		Me.Frame2.TabIndex = 65
		Me.Frame2.Text = "Frame2"
		Me.Frame2.Visible = False
		'
		'dtpTime
		'
		Me.dtpTime.CustomFormat = "HH:mm"
		Me.dtpTime.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.dtpTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.dtpTime.Location = New System.Drawing.Point(10, 0)
		Me.dtpTime.Name = "dtpTime"
		Me.dtpTime.ShowUpDown = True
		Me.dtpTime.Size = New System.Drawing.Size(55, 21)
		Me.dtpTime.TabIndex = 53
		Me.dtpTime.Tag = "1"
		'
		'txtID
		'
		Me.txtID.AcceptsReturn = True
		Me.txtID.BackColor = System.Drawing.SystemColors.Window
		Me.txtID.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtID.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtID.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtID.Location = New System.Drawing.Point(608, 40)
		Me.txtID.MaxLength = 0
		Me.txtID.Name = "txtID"
		Me.txtID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtID.Size = New System.Drawing.Size(57, 19)
		Me.txtID.TabIndex = 55
		'
		'sstTotal
		'
		Me.sstTotal.Controls.Add(Me._sstTotal_TabPage0)
		Me.sstTotal.Controls.Add(Me._sstTotal_TabPage1)
		Me.sstTotal.Controls.Add(Me._sstTotal_TabPage2)
		Me.sstTotal.ItemSize = New System.Drawing.Size(42, 18)
		Me.sstTotal.Location = New System.Drawing.Point(552, 8)
		Me.sstTotal.Name = "sstTotal"
		Me.sstTotal.SelectedIndex = 0
		Me.sstTotal.Size = New System.Drawing.Size(131, 145)
		Me.sstTotal.TabIndex = 54
		'
		'_sstTotal_TabPage0
		'
		Me._sstTotal_TabPage0.Controls.Add(Me.Label7)
		Me._sstTotal_TabPage0.Controls.Add(Me.cmdStaff)
		Me._sstTotal_TabPage0.Controls.Add(Me.cmdSales)
		Me._sstTotal_TabPage0.Controls.Add(Me._cmdGo_0)
		Me._sstTotal_TabPage0.Location = New System.Drawing.Point(4, 22)
		Me._sstTotal_TabPage0.Name = "_sstTotal_TabPage0"
		Me._sstTotal_TabPage0.Size = New System.Drawing.Size(123, 119)
		Me._sstTotal_TabPage0.TabIndex = 0
		Me._sstTotal_TabPage0.Text = "売上"
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(8, 12)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(47, 17)
		Me.Label7.TabIndex = 56
		Me.Label7.Text = "顧客ID："
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'cmdStaff
		'
		Me.cmdStaff.BackColor = System.Drawing.SystemColors.Control
		Me.cmdStaff.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdStaff.Enabled = False
		Me.cmdStaff.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdStaff.Location = New System.Drawing.Point(4, 92)
		Me.cmdStaff.Name = "cmdStaff"
		Me.cmdStaff.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdStaff.Size = New System.Drawing.Size(115, 24)
		Me.cmdStaff.TabIndex = 20
		Me.cmdStaff.Text = "ｽﾀｯﾌ別集金集計(&T)"
		Me.cmdStaff.UseVisualStyleBackColor = False
		'
		'cmdSales
		'
		Me.cmdSales.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSales.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSales.Enabled = False
		Me.cmdSales.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSales.Location = New System.Drawing.Point(4, 66)
		Me.cmdSales.Name = "cmdSales"
		Me.cmdSales.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSales.Size = New System.Drawing.Size(115, 24)
		Me.cmdSales.TabIndex = 19
		Me.cmdSales.Text = "売上集計(&M)"
		Me.cmdSales.UseVisualStyleBackColor = False
		'
		'_cmdGo_0
		'
		Me._cmdGo_0.BackColor = System.Drawing.SystemColors.Control
		Me._cmdGo_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdGo_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdGo_0.Location = New System.Drawing.Point(4, 36)
		Me._cmdGo_0.Name = "_cmdGo_0"
		Me._cmdGo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdGo_0.Size = New System.Drawing.Size(115, 24)
		Me._cmdGo_0.TabIndex = 18
		Me._cmdGo_0.Tag = "0"
		Me._cmdGo_0.Text = "検索(&S)"
		Me._cmdGo_0.UseVisualStyleBackColor = False
		'
		'_sstTotal_TabPage1
		'
		Me._sstTotal_TabPage1.Controls.Add(Me.Label8)
		Me._sstTotal_TabPage1.Controls.Add(Me._cmdGo_1)
		Me._sstTotal_TabPage1.Controls.Add(Me.cmdYo)
		Me._sstTotal_TabPage1.Location = New System.Drawing.Point(4, 22)
		Me._sstTotal_TabPage1.Name = "_sstTotal_TabPage1"
		Me._sstTotal_TabPage1.Size = New System.Drawing.Size(123, 119)
		Me._sstTotal_TabPage1.TabIndex = 1
		Me._sstTotal_TabPage1.Text = "予約"
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(8, 12)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(47, 17)
		Me.Label8.TabIndex = 57
		Me.Label8.Text = "顧客ID："
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_cmdGo_1
		'
		Me._cmdGo_1.BackColor = System.Drawing.SystemColors.Control
		Me._cmdGo_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdGo_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdGo_1.Location = New System.Drawing.Point(4, 36)
		Me._cmdGo_1.Name = "_cmdGo_1"
		Me._cmdGo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdGo_1.Size = New System.Drawing.Size(115, 24)
		Me._cmdGo_1.TabIndex = 21
		Me._cmdGo_1.Tag = "1"
		Me._cmdGo_1.Text = "検索(&Y)"
		Me._cmdGo_1.UseVisualStyleBackColor = False
		'
		'cmdYo
		'
		Me.cmdYo.BackColor = System.Drawing.SystemColors.Control
		Me.cmdYo.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdYo.Enabled = False
		Me.cmdYo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdYo.Location = New System.Drawing.Point(4, 66)
		Me.cmdYo.Name = "cmdYo"
		Me.cmdYo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdYo.Size = New System.Drawing.Size(115, 24)
		Me.cmdYo.TabIndex = 22
		Me.cmdYo.Text = "予約集計(&J)"
		Me.cmdYo.UseVisualStyleBackColor = False
		'
		'_sstTotal_TabPage2
		'
		Me._sstTotal_TabPage2.Controls.Add(Me.cmdLogExport)
		Me._sstTotal_TabPage2.Controls.Add(Me._optLogStatus_2)
		Me._sstTotal_TabPage2.Controls.Add(Me._optLogStatus_1)
		Me._sstTotal_TabPage2.Controls.Add(Me._optLogStatus_0)
		Me._sstTotal_TabPage2.Controls.Add(Me._cmdGo_2)
		Me._sstTotal_TabPage2.Controls.Add(Me.Label9)
		Me._sstTotal_TabPage2.Location = New System.Drawing.Point(4, 22)
		Me._sstTotal_TabPage2.Name = "_sstTotal_TabPage2"
		Me._sstTotal_TabPage2.Size = New System.Drawing.Size(123, 119)
		Me._sstTotal_TabPage2.TabIndex = 2
		Me._sstTotal_TabPage2.Text = "ログ"
		'
		'cmdLogExport
		'
		Me.cmdLogExport.BackColor = System.Drawing.SystemColors.Control
		Me.cmdLogExport.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdLogExport.Enabled = False
		Me.cmdLogExport.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdLogExport.Location = New System.Drawing.Point(76, 36)
		Me.cmdLogExport.Name = "cmdLogExport"
		Me.cmdLogExport.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdLogExport.Size = New System.Drawing.Size(45, 24)
		Me.cmdLogExport.TabIndex = 59
		Me.cmdLogExport.Text = "&CSV"
		Me.cmdLogExport.UseVisualStyleBackColor = False
		'
		'_optLogStatus_2
		'
		Me._optLogStatus_2.BackColor = System.Drawing.SystemColors.Control
		Me._optLogStatus_2.Checked = True
		Me._optLogStatus_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._optLogStatus_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optLogStatus_2.Location = New System.Drawing.Point(14, 97)
		Me._optLogStatus_2.Name = "_optLogStatus_2"
		Me._optLogStatus_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optLogStatus_2.Size = New System.Drawing.Size(105, 17)
		Me._optLogStatus_2.TabIndex = 63
		Me._optLogStatus_2.TabStop = True
		Me._optLogStatus_2.Text = "すべて表示"
		Me._optLogStatus_2.UseVisualStyleBackColor = False
		'
		'_optLogStatus_1
		'
		Me._optLogStatus_1.BackColor = System.Drawing.SystemColors.Control
		Me._optLogStatus_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optLogStatus_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optLogStatus_1.Location = New System.Drawing.Point(14, 81)
		Me._optLogStatus_1.Name = "_optLogStatus_1"
		Me._optLogStatus_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optLogStatus_1.Size = New System.Drawing.Size(105, 17)
		Me._optLogStatus_1.TabIndex = 62
		Me._optLogStatus_1.TabStop = True
		Me._optLogStatus_1.Text = "削除分のみ表示"
		Me._optLogStatus_1.UseVisualStyleBackColor = False
		'
		'_optLogStatus_0
		'
		Me._optLogStatus_0.BackColor = System.Drawing.SystemColors.Control
		Me._optLogStatus_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optLogStatus_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optLogStatus_0.Location = New System.Drawing.Point(14, 65)
		Me._optLogStatus_0.Name = "_optLogStatus_0"
		Me._optLogStatus_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optLogStatus_0.Size = New System.Drawing.Size(105, 17)
		Me._optLogStatus_0.TabIndex = 61
		Me._optLogStatus_0.TabStop = True
		Me._optLogStatus_0.Text = "修正分のみ表示"
		Me._optLogStatus_0.UseVisualStyleBackColor = False
		'
		'_cmdGo_2
		'
		Me._cmdGo_2.BackColor = System.Drawing.SystemColors.Control
		Me._cmdGo_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdGo_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdGo_2.Location = New System.Drawing.Point(4, 36)
		Me._cmdGo_2.Name = "_cmdGo_2"
		Me._cmdGo_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdGo_2.Size = New System.Drawing.Size(69, 24)
		Me._cmdGo_2.TabIndex = 58
		Me._cmdGo_2.Tag = "2"
		Me._cmdGo_2.Text = "検索(&R)"
		Me._cmdGo_2.UseVisualStyleBackColor = False
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(8, 12)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(47, 17)
		Me.Label9.TabIndex = 60
		Me.Label9.Text = "顧客ID："
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'cmdChange
		'
		Me.cmdChange.BackColor = System.Drawing.SystemColors.Control
		Me.cmdChange.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdChange.Enabled = False
		Me.cmdChange.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdChange.Location = New System.Drawing.Point(448, 344)
		Me.cmdChange.Name = "cmdChange"
		Me.cmdChange.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdChange.Size = New System.Drawing.Size(81, 25)
		Me.cmdChange.TabIndex = 53
		Me.cmdChange.Text = "履歴変更(&C)"
		Me.cmdChange.UseVisualStyleBackColor = False
		'
		'cmdPrint
		'
		Me.cmdPrint.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPrint.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPrint.Enabled = False
		Me.cmdPrint.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPrint.Location = New System.Drawing.Point(360, 344)
		Me.cmdPrint.Name = "cmdPrint"
		Me.cmdPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPrint.Size = New System.Drawing.Size(81, 25)
		Me.cmdPrint.TabIndex = 52
		Me.cmdPrint.Text = "納品書(&P)"
		Me.cmdPrint.UseVisualStyleBackColor = False
		'
		'imlSmall
		'
		Me.imlSmall.ImageStream = CType(resources.GetObject("imlSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.imlSmall.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.imlSmall.Images.SetKeyName(0, "Clipboard-001.ico")
		Me.imlSmall.Images.SetKeyName(1, "yoyaku.ico")
		Me.imlSmall.Images.SetKeyName(2, "car.ico")
		Me.imlSmall.Images.SetKeyName(3, "oke.ico")
		Me.imlSmall.Images.SetKeyName(4, "Clipboard-002.ico")
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me._dtpTimeE_3)
		Me.Frame1.Controls.Add(Me._dtpTimeS_3)
		Me.Frame1.Controls.Add(Me._dtpTimeE_2)
		Me.Frame1.Controls.Add(Me._dtpTimeS_2)
		Me.Frame1.Controls.Add(Me._dtpTimeE_1)
		Me.Frame1.Controls.Add(Me._dtpTimeS_1)
		Me.Frame1.Controls.Add(Me._optTime_1)
		Me.Frame1.Controls.Add(Me._optTime_0)
		Me.Frame1.Controls.Add(Me._optTime_3)
		Me.Frame1.Controls.Add(Me._optTime_2)
		Me.Frame1.Controls.Add(Me.Label6)
		Me.Frame1.Controls.Add(Me.Label5)
		Me.Frame1.Controls.Add(Me.Label4)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(16, 86)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(521, 59)
		Me.Frame1.TabIndex = 48
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "時間指定："
		'
		'_dtpTimeE_3
		'
		Me._dtpTimeE_3.CustomFormat = "HH:mm"
		Me._dtpTimeE_3.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._dtpTimeE_3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me._dtpTimeE_3.Location = New System.Drawing.Point(456, 33)
		Me._dtpTimeE_3.Name = "_dtpTimeE_3"
		Me._dtpTimeE_3.ShowUpDown = True
		Me._dtpTimeE_3.Size = New System.Drawing.Size(55, 21)
		Me._dtpTimeE_3.TabIndex = 57
		Me._dtpTimeE_3.Tag = "3"
		'
		'_dtpTimeS_3
		'
		Me._dtpTimeS_3.CustomFormat = "HH:mm"
		Me._dtpTimeS_3.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._dtpTimeS_3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me._dtpTimeS_3.Location = New System.Drawing.Point(383, 33)
		Me._dtpTimeS_3.Name = "_dtpTimeS_3"
		Me._dtpTimeS_3.ShowUpDown = True
		Me._dtpTimeS_3.Size = New System.Drawing.Size(55, 21)
		Me._dtpTimeS_3.TabIndex = 56
		Me._dtpTimeS_3.Tag = "3"
		'
		'_dtpTimeE_2
		'
		Me._dtpTimeE_2.CustomFormat = "HH:mm"
		Me._dtpTimeE_2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._dtpTimeE_2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me._dtpTimeE_2.Location = New System.Drawing.Point(303, 33)
		Me._dtpTimeE_2.Name = "_dtpTimeE_2"
		Me._dtpTimeE_2.ShowUpDown = True
		Me._dtpTimeE_2.Size = New System.Drawing.Size(55, 21)
		Me._dtpTimeE_2.TabIndex = 55
		Me._dtpTimeE_2.Tag = "2"
		'
		'_dtpTimeS_2
		'
		Me._dtpTimeS_2.CustomFormat = "HH:mm"
		Me._dtpTimeS_2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._dtpTimeS_2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me._dtpTimeS_2.Location = New System.Drawing.Point(230, 33)
		Me._dtpTimeS_2.Name = "_dtpTimeS_2"
		Me._dtpTimeS_2.ShowUpDown = True
		Me._dtpTimeS_2.Size = New System.Drawing.Size(55, 21)
		Me._dtpTimeS_2.TabIndex = 54
		Me._dtpTimeS_2.Tag = "2"
		'
		'_dtpTimeE_1
		'
		Me._dtpTimeE_1.CustomFormat = "HH:mm"
		Me._dtpTimeE_1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._dtpTimeE_1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me._dtpTimeE_1.Location = New System.Drawing.Point(150, 33)
		Me._dtpTimeE_1.Name = "_dtpTimeE_1"
		Me._dtpTimeE_1.ShowUpDown = True
		Me._dtpTimeE_1.Size = New System.Drawing.Size(55, 21)
		Me._dtpTimeE_1.TabIndex = 53
		Me._dtpTimeE_1.Tag = "1"
		'
		'_dtpTimeS_1
		'
		Me._dtpTimeS_1.CustomFormat = "HH:mm"
		Me._dtpTimeS_1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._dtpTimeS_1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me._dtpTimeS_1.Location = New System.Drawing.Point(77, 33)
		Me._dtpTimeS_1.Name = "_dtpTimeS_1"
		Me._dtpTimeS_1.ShowUpDown = True
		Me._dtpTimeS_1.Size = New System.Drawing.Size(55, 21)
		Me._dtpTimeS_1.TabIndex = 52
		Me._dtpTimeS_1.Tag = "1"
		'
		'_optTime_1
		'
		Me._optTime_1.BackColor = System.Drawing.SystemColors.Control
		Me._optTime_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optTime_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optTime_1.Location = New System.Drawing.Point(64, 14)
		Me._optTime_1.Name = "_optTime_1"
		Me._optTime_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optTime_1.Size = New System.Drawing.Size(81, 17)
		Me._optTime_1.TabIndex = 15
		Me._optTime_1.TabStop = True
		Me._optTime_1.Tag = "1"
		Me._optTime_1.Text = "指定時間１"
		Me._optTime_1.UseVisualStyleBackColor = False
		'
		'_optTime_0
		'
		Me._optTime_0.BackColor = System.Drawing.SystemColors.Control
		Me._optTime_0.Checked = True
		Me._optTime_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optTime_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optTime_0.Location = New System.Drawing.Point(8, 14)
		Me._optTime_0.Name = "_optTime_0"
		Me._optTime_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optTime_0.Size = New System.Drawing.Size(49, 17)
		Me._optTime_0.TabIndex = 14
		Me._optTime_0.TabStop = True
		Me._optTime_0.Tag = "0"
		Me._optTime_0.Text = "終日"
		Me._optTime_0.UseVisualStyleBackColor = False
		'
		'_optTime_3
		'
		Me._optTime_3.BackColor = System.Drawing.SystemColors.Control
		Me._optTime_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._optTime_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optTime_3.Location = New System.Drawing.Point(368, 14)
		Me._optTime_3.Name = "_optTime_3"
		Me._optTime_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optTime_3.Size = New System.Drawing.Size(81, 17)
		Me._optTime_3.TabIndex = 17
		Me._optTime_3.TabStop = True
		Me._optTime_3.Tag = "3"
		Me._optTime_3.Text = "指定時間３"
		Me._optTime_3.UseVisualStyleBackColor = False
		'
		'_optTime_2
		'
		Me._optTime_2.BackColor = System.Drawing.SystemColors.Control
		Me._optTime_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._optTime_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optTime_2.Location = New System.Drawing.Point(216, 14)
		Me._optTime_2.Name = "_optTime_2"
		Me._optTime_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optTime_2.Size = New System.Drawing.Size(81, 17)
		Me._optTime_2.TabIndex = 16
		Me._optTime_2.TabStop = True
		Me._optTime_2.Tag = "2"
		Me._optTime_2.Text = "指定時間２"
		Me._optTime_2.UseVisualStyleBackColor = False
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(439, 37)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(17, 9)
		Me.Label6.TabIndex = 51
		Me.Label6.Text = "～"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(286, 38)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(17, 9)
		Me.Label5.TabIndex = 50
		Me.Label5.Text = "～"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(133, 38)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(17, 9)
		Me.Label4.TabIndex = 49
		Me.Label4.Text = "～"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'cmdDel
		'
		Me.cmdDel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDel.Enabled = False
		Me.cmdDel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDel.Location = New System.Drawing.Point(592, 344)
		Me.cmdDel.Name = "cmdDel"
		Me.cmdDel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDel.Size = New System.Drawing.Size(81, 25)
		Me.cmdDel.TabIndex = 38
		Me.cmdDel.Text = "履歴削除(&D)"
		Me.cmdDel.UseVisualStyleBackColor = False
		'
		'lsvStaff
		'
		Me.lsvStaff.BackColor = System.Drawing.SystemColors.Window
		Me.lsvStaff.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lsvStaff_ColumnHeader_1, Me._lsvStaff_ColumnHeader_2, Me._lsvStaff_ColumnHeader_3})
		Me.lsvStaff.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lsvStaff.FullRowSelect = True
		Me.lsvStaff.GridLines = True
		Me.lsvStaff.Location = New System.Drawing.Point(352, 376)
		Me.lsvStaff.MultiSelect = False
		Me.lsvStaff.Name = "lsvStaff"
		Me.lsvStaff.Size = New System.Drawing.Size(329, 81)
		Me.lsvStaff.SmallImageList = Me.imlSmall
		Me.lsvStaff.TabIndex = 36
		Me.lsvStaff.UseCompatibleStateImageBehavior = False
		Me.lsvStaff.View = System.Windows.Forms.View.Details
		'
		'_lsvStaff_ColumnHeader_1
		'
		Me._lsvStaff_ColumnHeader_1.Text = "ステータス"
		Me._lsvStaff_ColumnHeader_1.Width = 87
		'
		'_lsvStaff_ColumnHeader_2
		'
		Me._lsvStaff_ColumnHeader_2.Text = "時間"
		Me._lsvStaff_ColumnHeader_2.Width = 100
		'
		'_lsvStaff_ColumnHeader_3
		'
		Me._lsvStaff_ColumnHeader_3.Text = "スタッフ名"
		Me._lsvStaff_ColumnHeader_3.Width = 120
		'
		'cmdCust
		'
		Me.cmdCust.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCust.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCust.Enabled = False
		Me.cmdCust.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCust.Location = New System.Drawing.Point(360, 304)
		Me.cmdCust.Name = "cmdCust"
		Me.cmdCust.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCust.Size = New System.Drawing.Size(81, 25)
		Me.cmdCust.TabIndex = 37
		Me.cmdCust.Text = "顧客詳細(&K)"
		Me.cmdCust.UseVisualStyleBackColor = False
		'
		'sstSeach
		'
		Me.sstSeach.Controls.Add(Me._sstSeach_TabPage0)
		Me.sstSeach.Controls.Add(Me._sstSeach_TabPage1)
		Me.sstSeach.Controls.Add(Me._sstSeach_TabPage2)
		Me.sstSeach.ItemSize = New System.Drawing.Size(42, 18)
		Me.sstSeach.Location = New System.Drawing.Point(8, 8)
		Me.sstSeach.Name = "sstSeach"
		Me.sstSeach.SelectedIndex = 0
		Me.sstSeach.Size = New System.Drawing.Size(537, 145)
		Me.sstSeach.TabIndex = 39
		'
		'_sstSeach_TabPage0
		'
		Me._sstSeach_TabPage0.Controls.Add(Me.cmdAll)
		Me._sstSeach_TabPage0.Controls.Add(Me._chkMonth_12)
		Me._sstSeach_TabPage0.Controls.Add(Me._chkMonth_11)
		Me._sstSeach_TabPage0.Controls.Add(Me._chkMonth_10)
		Me._sstSeach_TabPage0.Controls.Add(Me._chkMonth_9)
		Me._sstSeach_TabPage0.Controls.Add(Me._chkMonth_8)
		Me._sstSeach_TabPage0.Controls.Add(Me._chkMonth_7)
		Me._sstSeach_TabPage0.Controls.Add(Me._chkMonth_6)
		Me._sstSeach_TabPage0.Controls.Add(Me._chkMonth_5)
		Me._sstSeach_TabPage0.Controls.Add(Me._chkMonth_4)
		Me._sstSeach_TabPage0.Controls.Add(Me._chkMonth_3)
		Me._sstSeach_TabPage0.Controls.Add(Me._chkMonth_2)
		Me._sstSeach_TabPage0.Controls.Add(Me._chkMonth_1)
		Me._sstSeach_TabPage0.Controls.Add(Me.Label10)
		Me._sstSeach_TabPage0.Controls.Add(Me.cboYear)
		Me._sstSeach_TabPage0.Controls.Add(Me.lblStart)
		Me._sstSeach_TabPage0.Controls.Add(Me.lblEnd)
		Me._sstSeach_TabPage0.Controls.Add(Me.lblStartT)
		Me._sstSeach_TabPage0.Controls.Add(Me.lblEndT)
		Me._sstSeach_TabPage0.Controls.Add(Me.Label1)
		Me._sstSeach_TabPage0.Controls.Add(Me.Label2)
		Me._sstSeach_TabPage0.Location = New System.Drawing.Point(4, 22)
		Me._sstSeach_TabPage0.Name = "_sstSeach_TabPage0"
		Me._sstSeach_TabPage0.Size = New System.Drawing.Size(529, 119)
		Me._sstSeach_TabPage0.TabIndex = 0
		Me._sstSeach_TabPage0.Text = "月単位で検索"
		'
		'cmdAll
		'
		Me.cmdAll.BackColor = System.Drawing.SystemColors.Control
		Me.cmdAll.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdAll.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdAll.Location = New System.Drawing.Point(416, 25)
		Me.cmdAll.Name = "cmdAll"
		Me.cmdAll.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdAll.Size = New System.Drawing.Size(57, 25)
		Me.cmdAll.TabIndex = 1
		Me.cmdAll.Text = "通年(&T)"
		Me.cmdAll.UseVisualStyleBackColor = False
		'
		'_chkMonth_12
		'
		Me._chkMonth_12.AllowDrop = True
		Me._chkMonth_12.Appearance = System.Windows.Forms.Appearance.Button
		Me._chkMonth_12.BackColor = System.Drawing.SystemColors.Control
		Me._chkMonth_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkMonth_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me._chkMonth_12.Location = New System.Drawing.Point(392, 25)
		Me._chkMonth_12.Name = "_chkMonth_12"
		Me._chkMonth_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkMonth_12.Size = New System.Drawing.Size(25, 25)
		Me._chkMonth_12.TabIndex = 13
		Me._chkMonth_12.TabStop = False
		Me._chkMonth_12.Tag = "12"
		Me._chkMonth_12.Text = "12"
		Me._chkMonth_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._chkMonth_12.UseVisualStyleBackColor = False
		'
		'_chkMonth_11
		'
		Me._chkMonth_11.AllowDrop = True
		Me._chkMonth_11.Appearance = System.Windows.Forms.Appearance.Button
		Me._chkMonth_11.BackColor = System.Drawing.SystemColors.Control
		Me._chkMonth_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkMonth_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me._chkMonth_11.Location = New System.Drawing.Point(368, 25)
		Me._chkMonth_11.Name = "_chkMonth_11"
		Me._chkMonth_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkMonth_11.Size = New System.Drawing.Size(25, 25)
		Me._chkMonth_11.TabIndex = 12
		Me._chkMonth_11.TabStop = False
		Me._chkMonth_11.Tag = "11"
		Me._chkMonth_11.Text = "11"
		Me._chkMonth_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._chkMonth_11.UseVisualStyleBackColor = False
		'
		'_chkMonth_10
		'
		Me._chkMonth_10.AllowDrop = True
		Me._chkMonth_10.Appearance = System.Windows.Forms.Appearance.Button
		Me._chkMonth_10.BackColor = System.Drawing.SystemColors.Control
		Me._chkMonth_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkMonth_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me._chkMonth_10.Location = New System.Drawing.Point(344, 25)
		Me._chkMonth_10.Name = "_chkMonth_10"
		Me._chkMonth_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkMonth_10.Size = New System.Drawing.Size(25, 25)
		Me._chkMonth_10.TabIndex = 11
		Me._chkMonth_10.TabStop = False
		Me._chkMonth_10.Tag = "10"
		Me._chkMonth_10.Text = "10"
		Me._chkMonth_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._chkMonth_10.UseVisualStyleBackColor = False
		'
		'_chkMonth_9
		'
		Me._chkMonth_9.AllowDrop = True
		Me._chkMonth_9.Appearance = System.Windows.Forms.Appearance.Button
		Me._chkMonth_9.BackColor = System.Drawing.SystemColors.Control
		Me._chkMonth_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkMonth_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._chkMonth_9.Location = New System.Drawing.Point(320, 25)
		Me._chkMonth_9.Name = "_chkMonth_9"
		Me._chkMonth_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkMonth_9.Size = New System.Drawing.Size(25, 25)
		Me._chkMonth_9.TabIndex = 10
		Me._chkMonth_9.TabStop = False
		Me._chkMonth_9.Tag = "9"
		Me._chkMonth_9.Text = "9"
		Me._chkMonth_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._chkMonth_9.UseVisualStyleBackColor = False
		'
		'_chkMonth_8
		'
		Me._chkMonth_8.AllowDrop = True
		Me._chkMonth_8.Appearance = System.Windows.Forms.Appearance.Button
		Me._chkMonth_8.BackColor = System.Drawing.SystemColors.Control
		Me._chkMonth_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkMonth_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._chkMonth_8.Location = New System.Drawing.Point(296, 25)
		Me._chkMonth_8.Name = "_chkMonth_8"
		Me._chkMonth_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkMonth_8.Size = New System.Drawing.Size(25, 25)
		Me._chkMonth_8.TabIndex = 9
		Me._chkMonth_8.TabStop = False
		Me._chkMonth_8.Tag = "8"
		Me._chkMonth_8.Text = "8"
		Me._chkMonth_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._chkMonth_8.UseVisualStyleBackColor = False
		'
		'_chkMonth_7
		'
		Me._chkMonth_7.AllowDrop = True
		Me._chkMonth_7.Appearance = System.Windows.Forms.Appearance.Button
		Me._chkMonth_7.BackColor = System.Drawing.SystemColors.Control
		Me._chkMonth_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkMonth_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._chkMonth_7.Location = New System.Drawing.Point(272, 25)
		Me._chkMonth_7.Name = "_chkMonth_7"
		Me._chkMonth_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkMonth_7.Size = New System.Drawing.Size(25, 25)
		Me._chkMonth_7.TabIndex = 8
		Me._chkMonth_7.TabStop = False
		Me._chkMonth_7.Tag = "7"
		Me._chkMonth_7.Text = "7"
		Me._chkMonth_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._chkMonth_7.UseVisualStyleBackColor = False
		'
		'_chkMonth_6
		'
		Me._chkMonth_6.AllowDrop = True
		Me._chkMonth_6.Appearance = System.Windows.Forms.Appearance.Button
		Me._chkMonth_6.BackColor = System.Drawing.SystemColors.Control
		Me._chkMonth_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkMonth_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._chkMonth_6.Location = New System.Drawing.Point(248, 25)
		Me._chkMonth_6.Name = "_chkMonth_6"
		Me._chkMonth_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkMonth_6.Size = New System.Drawing.Size(25, 25)
		Me._chkMonth_6.TabIndex = 7
		Me._chkMonth_6.TabStop = False
		Me._chkMonth_6.Tag = "6"
		Me._chkMonth_6.Text = "6"
		Me._chkMonth_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._chkMonth_6.UseVisualStyleBackColor = False
		'
		'_chkMonth_5
		'
		Me._chkMonth_5.AllowDrop = True
		Me._chkMonth_5.Appearance = System.Windows.Forms.Appearance.Button
		Me._chkMonth_5.BackColor = System.Drawing.SystemColors.Control
		Me._chkMonth_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkMonth_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._chkMonth_5.Location = New System.Drawing.Point(224, 25)
		Me._chkMonth_5.Name = "_chkMonth_5"
		Me._chkMonth_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkMonth_5.Size = New System.Drawing.Size(25, 25)
		Me._chkMonth_5.TabIndex = 6
		Me._chkMonth_5.TabStop = False
		Me._chkMonth_5.Tag = "5"
		Me._chkMonth_5.Text = "5"
		Me._chkMonth_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._chkMonth_5.UseVisualStyleBackColor = False
		'
		'_chkMonth_4
		'
		Me._chkMonth_4.AllowDrop = True
		Me._chkMonth_4.Appearance = System.Windows.Forms.Appearance.Button
		Me._chkMonth_4.BackColor = System.Drawing.SystemColors.Control
		Me._chkMonth_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkMonth_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._chkMonth_4.Location = New System.Drawing.Point(200, 25)
		Me._chkMonth_4.Name = "_chkMonth_4"
		Me._chkMonth_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkMonth_4.Size = New System.Drawing.Size(25, 25)
		Me._chkMonth_4.TabIndex = 5
		Me._chkMonth_4.TabStop = False
		Me._chkMonth_4.Tag = "4"
		Me._chkMonth_4.Text = "4"
		Me._chkMonth_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._chkMonth_4.UseVisualStyleBackColor = False
		'
		'_chkMonth_3
		'
		Me._chkMonth_3.AllowDrop = True
		Me._chkMonth_3.Appearance = System.Windows.Forms.Appearance.Button
		Me._chkMonth_3.BackColor = System.Drawing.SystemColors.Control
		Me._chkMonth_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkMonth_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._chkMonth_3.Location = New System.Drawing.Point(176, 25)
		Me._chkMonth_3.Name = "_chkMonth_3"
		Me._chkMonth_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkMonth_3.Size = New System.Drawing.Size(25, 25)
		Me._chkMonth_3.TabIndex = 4
		Me._chkMonth_3.TabStop = False
		Me._chkMonth_3.Tag = "3"
		Me._chkMonth_3.Text = "3"
		Me._chkMonth_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._chkMonth_3.UseVisualStyleBackColor = False
		'
		'_chkMonth_2
		'
		Me._chkMonth_2.AllowDrop = True
		Me._chkMonth_2.Appearance = System.Windows.Forms.Appearance.Button
		Me._chkMonth_2.BackColor = System.Drawing.SystemColors.Control
		Me._chkMonth_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkMonth_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._chkMonth_2.Location = New System.Drawing.Point(152, 25)
		Me._chkMonth_2.Name = "_chkMonth_2"
		Me._chkMonth_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkMonth_2.Size = New System.Drawing.Size(25, 25)
		Me._chkMonth_2.TabIndex = 3
		Me._chkMonth_2.TabStop = False
		Me._chkMonth_2.Tag = "2"
		Me._chkMonth_2.Text = "2"
		Me._chkMonth_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._chkMonth_2.UseVisualStyleBackColor = False
		'
		'_chkMonth_1
		'
		Me._chkMonth_1.AllowDrop = True
		Me._chkMonth_1.Appearance = System.Windows.Forms.Appearance.Button
		Me._chkMonth_1.BackColor = System.Drawing.SystemColors.Control
		Me._chkMonth_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkMonth_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._chkMonth_1.Location = New System.Drawing.Point(128, 25)
		Me._chkMonth_1.Name = "_chkMonth_1"
		Me._chkMonth_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkMonth_1.Size = New System.Drawing.Size(25, 25)
		Me._chkMonth_1.TabIndex = 2
		Me._chkMonth_1.TabStop = False
		Me._chkMonth_1.Tag = "1"
		Me._chkMonth_1.Text = "1"
		Me._chkMonth_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._chkMonth_1.UseVisualStyleBackColor = False
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(170, 11)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(169, 17)
		Me.Label10.TabIndex = 64
		Me.Label10.Text = "（ドラッグで複数月の選択が可能）"
		'
		'cboYear
		'
		Me.cboYear.BackColor = System.Drawing.SystemColors.Window
		Me.cboYear.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboYear.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboYear.Location = New System.Drawing.Point(16, 25)
		Me.cboYear.Name = "cboYear"
		Me.cboYear.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboYear.Size = New System.Drawing.Size(81, 20)
		Me.cboYear.TabIndex = 0
		'
		'lblStart
		'
		Me.lblStart.BackColor = System.Drawing.SystemColors.Control
		Me.lblStart.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStart.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStart.Location = New System.Drawing.Point(192, 0)
		Me.lblStart.Name = "lblStart"
		Me.lblStart.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStart.Size = New System.Drawing.Size(41, 17)
		Me.lblStart.TabIndex = 44
		Me.lblStart.Text = "lblStart"
		Me.lblStart.Visible = False
		'
		'lblEnd
		'
		Me.lblEnd.BackColor = System.Drawing.SystemColors.Control
		Me.lblEnd.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblEnd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEnd.Location = New System.Drawing.Point(232, 1)
		Me.lblEnd.Name = "lblEnd"
		Me.lblEnd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblEnd.Size = New System.Drawing.Size(33, 17)
		Me.lblEnd.TabIndex = 45
		Me.lblEnd.Text = "lblEnd"
		Me.lblEnd.Visible = False
		'
		'lblStartT
		'
		Me.lblStartT.BackColor = System.Drawing.SystemColors.Control
		Me.lblStartT.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStartT.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStartT.Location = New System.Drawing.Point(264, 1)
		Me.lblStartT.Name = "lblStartT"
		Me.lblStartT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStartT.Size = New System.Drawing.Size(49, 17)
		Me.lblStartT.TabIndex = 46
		Me.lblStartT.Text = "lblStartT"
		Me.lblStartT.Visible = False
		'
		'lblEndT
		'
		Me.lblEndT.BackColor = System.Drawing.SystemColors.Control
		Me.lblEndT.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblEndT.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEndT.Location = New System.Drawing.Point(304, 1)
		Me.lblEndT.Name = "lblEndT"
		Me.lblEndT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblEndT.Size = New System.Drawing.Size(41, 17)
		Me.lblEndT.TabIndex = 47
		Me.lblEndT.Text = "lblEndT"
		Me.lblEndT.Visible = False
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(16, 9)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(70, 17)
		Me.Label1.TabIndex = 41
		Me.Label1.Text = "検索年度："
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(128, 9)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(225, 17)
		Me.Label2.TabIndex = 40
		Me.Label2.Text = "検索月： "
		'
		'_sstSeach_TabPage1
		'
		Me._sstSeach_TabPage1.Controls.Add(Me._dtpDate_1)
		Me._sstSeach_TabPage1.Controls.Add(Me._dtpDate_0)
		Me._sstSeach_TabPage1.Controls.Add(Me.Label3)
		Me._sstSeach_TabPage1.Location = New System.Drawing.Point(4, 22)
		Me._sstSeach_TabPage1.Name = "_sstSeach_TabPage1"
		Me._sstSeach_TabPage1.Size = New System.Drawing.Size(529, 119)
		Me._sstSeach_TabPage1.TabIndex = 1
		Me._sstSeach_TabPage1.Text = "特定期間で検索"
		'
		'_dtpDate_1
		'
		Me._dtpDate_1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._dtpDate_1.Location = New System.Drawing.Point(320, 22)
		Me._dtpDate_1.Name = "_dtpDate_1"
		Me._dtpDate_1.Size = New System.Drawing.Size(118, 21)
		Me._dtpDate_1.TabIndex = 44
		Me._dtpDate_1.Tag = "1"
		'
		'_dtpDate_0
		'
		Me._dtpDate_0.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._dtpDate_0.Location = New System.Drawing.Point(173, 22)
		Me._dtpDate_0.Name = "_dtpDate_0"
		Me._dtpDate_0.Size = New System.Drawing.Size(118, 21)
		Me._dtpDate_0.TabIndex = 43
		Me._dtpDate_0.Tag = "0"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(297, 27)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(17, 17)
		Me.Label3.TabIndex = 42
		Me.Label3.Text = "～"
		'
		'_sstSeach_TabPage2
		'
		Me._sstSeach_TabPage2.Controls.Add(Me.btnBack)
		Me._sstSeach_TabPage2.Controls.Add(Me._dtpDate_2)
		Me._sstSeach_TabPage2.Controls.Add(Me.cmdToday)
		Me._sstSeach_TabPage2.Controls.Add(Me.cmdNext)
		Me._sstSeach_TabPage2.Location = New System.Drawing.Point(4, 22)
		Me._sstSeach_TabPage2.Name = "_sstSeach_TabPage2"
		Me._sstSeach_TabPage2.Size = New System.Drawing.Size(529, 119)
		Me._sstSeach_TabPage2.TabIndex = 2
		Me._sstSeach_TabPage2.Text = "特定日で検索"
		'
		'btnBack
		'
		Me.btnBack.BackColor = System.Drawing.SystemColors.Control
		Me.btnBack.Cursor = System.Windows.Forms.Cursors.Default
		Me.btnBack.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnBack.Location = New System.Drawing.Point(190, 20)
		Me.btnBack.Name = "btnBack"
		Me.btnBack.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.btnBack.Size = New System.Drawing.Size(53, 25)
		Me.btnBack.TabIndex = 35
		Me.btnBack.Text = "昨日"
		Me.btnBack.UseVisualStyleBackColor = False
		'
		'_dtpDate_2
		'
		Me._dtpDate_2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._dtpDate_2.Location = New System.Drawing.Point(320, 22)
		Me._dtpDate_2.Name = "_dtpDate_2"
		Me._dtpDate_2.Size = New System.Drawing.Size(118, 21)
		Me._dtpDate_2.TabIndex = 34
		Me._dtpDate_2.Tag = "2"
		'
		'cmdToday
		'
		Me.cmdToday.BackColor = System.Drawing.SystemColors.Control
		Me.cmdToday.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdToday.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdToday.Location = New System.Drawing.Point(261, 20)
		Me.cmdToday.Name = "cmdToday"
		Me.cmdToday.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdToday.Size = New System.Drawing.Size(53, 25)
		Me.cmdToday.TabIndex = 32
		Me.cmdToday.Text = "今日"
		Me.cmdToday.UseVisualStyleBackColor = False
		'
		'cmdNext
		'
		Me.cmdNext.BackColor = System.Drawing.SystemColors.Control
		Me.cmdNext.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdNext.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdNext.Location = New System.Drawing.Point(452, 20)
		Me.cmdNext.Name = "cmdNext"
		Me.cmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdNext.Size = New System.Drawing.Size(53, 25)
		Me.cmdNext.TabIndex = 33
		Me.cmdNext.Text = "明日"
		Me.cmdNext.UseVisualStyleBackColor = False
		'
		'lsvOrder
		'
		Me.lsvOrder.BackColor = System.Drawing.SystemColors.Window
		Me.lsvOrder.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lsvOrder_ColumnHeader_1, Me._lsvOrder_ColumnHeader_2, Me._lsvOrder_ColumnHeader_3})
		Me.lsvOrder.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lsvOrder.FullRowSelect = True
		Me.lsvOrder.GridLines = True
		Me.lsvOrder.Location = New System.Drawing.Point(352, 160)
		Me.lsvOrder.MultiSelect = False
		Me.lsvOrder.Name = "lsvOrder"
		Me.lsvOrder.Size = New System.Drawing.Size(329, 137)
		Me.lsvOrder.SmallImageList = Me.imlSmall
		Me.lsvOrder.TabIndex = 35
		Me.lsvOrder.UseCompatibleStateImageBehavior = False
		Me.lsvOrder.View = System.Windows.Forms.View.Details
		'
		'_lsvOrder_ColumnHeader_1
		'
		Me._lsvOrder_ColumnHeader_1.Text = "注文メニュー"
		Me._lsvOrder_ColumnHeader_1.Width = 188
		'
		'_lsvOrder_ColumnHeader_2
		'
		Me._lsvOrder_ColumnHeader_2.Text = "数量"
		Me._lsvOrder_ColumnHeader_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._lsvOrder_ColumnHeader_2.Width = 40
		'
		'_lsvOrder_ColumnHeader_3
		'
		Me._lsvOrder_ColumnHeader_3.Text = "単価"
		Me._lsvOrder_ColumnHeader_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me._lsvOrder_ColumnHeader_3.Width = 80
		'
		'lblTotal
		'
		Me.lblTotal.BackColor = System.Drawing.SystemColors.Control
		Me.lblTotal.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTotal.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTotal.Location = New System.Drawing.Point(569, 304)
		Me.lblTotal.Name = "lblTotal"
		Me.lblTotal.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTotal.Size = New System.Drawing.Size(93, 17)
		Me.lblTotal.TabIndex = 43
		Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'dgvSales
		'
		Me.dgvSales.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.dgvSales.Location = New System.Drawing.Point(8, 160)
		Me.dgvSales.Name = "dgvSales"
		Me.dgvSales.RowTemplate.Height = 21
		Me.dgvSales.Size = New System.Drawing.Size(337, 297)
		Me.dgvSales.TabIndex = 66
		'
		'frmSalesView
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(686, 464)
		Me.ControlBox = False
		Me.Controls.Add(Me.dgvSales)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.txtID)
		Me.Controls.Add(Me.sstTotal)
		Me.Controls.Add(Me.cmdChange)
		Me.Controls.Add(Me.cmdPrint)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.cmdDel)
		Me.Controls.Add(Me.lsvStaff)
		Me.Controls.Add(Me.cmdCust)
		Me.Controls.Add(Me.sstSeach)
		Me.Controls.Add(Me.lsvOrder)
		Me.Controls.Add(Me.lblTotal)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "frmSalesView"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "売上検索"
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		Me.Frame2.ResumeLayout(False)
		Me.sstTotal.ResumeLayout(False)
		Me._sstTotal_TabPage0.ResumeLayout(False)
		Me._sstTotal_TabPage1.ResumeLayout(False)
		Me._sstTotal_TabPage2.ResumeLayout(False)
		Me.Frame1.ResumeLayout(False)
		Me.sstSeach.ResumeLayout(False)
		Me._sstSeach_TabPage0.ResumeLayout(False)
		Me._sstSeach_TabPage1.ResumeLayout(False)
		Me._sstSeach_TabPage2.ResumeLayout(False)
		CType(Me.dgvSales, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
