<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustNew
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームが Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents lblTel As System.Windows.Forms.Label
	Public WithEvents lblNameKana As System.Windows.Forms.Label
	Public WithEvents lblZip As System.Windows.Forms.Label
	Public WithEvents lblBanchi As System.Windows.Forms.Label
	Public WithEvents lblBuilding As System.Windows.Forms.Label
	Public WithEvents lblDouki As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents lblShiku As System.Windows.Forms.Label
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents Label17 As System.Windows.Forms.Label
	Public WithEvents _lblUnit_2 As System.Windows.Forms.Label
	Public WithEvents _lblUnit_1 As System.Windows.Forms.Label
	Public WithEvents Label18 As System.Windows.Forms.Label
	Public WithEvents lblPoi As System.Windows.Forms.Label
	Public WithEvents _optWari_2 As System.Windows.Forms.RadioButton
	Public WithEvents _optSex_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optSex_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optSex_2 As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.Panel
	Public WithEvents txtEtc As System.Windows.Forms.TextBox
	Public WithEvents txtNameKana As System.Windows.Forms.TextBox
	Public WithEvents cmdZip As System.Windows.Forms.Button
	Public WithEvents txtZip As System.Windows.Forms.TextBox
	Public WithEvents txtShiku As System.Windows.Forms.TextBox
	Public WithEvents txtBanchi As System.Windows.Forms.TextBox
	Public WithEvents txtBuilding As System.Windows.Forms.TextBox
	Public WithEvents cboDouki As System.Windows.Forms.ComboBox
	Public WithEvents txtTel As System.Windows.Forms.TextBox
	Public WithEvents cmdOk As System.Windows.Forms.Button
	Public WithEvents cmdBuilding As System.Windows.Forms.Button
	Public WithEvents txtTel2 As System.Windows.Forms.TextBox
	Public WithEvents txtName As System.Windows.Forms.TextBox
	Public WithEvents txtMail As System.Windows.Forms.TextBox
	Public WithEvents cmdAddress As System.Windows.Forms.Button
	Public WithEvents _optKake_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optKake_1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame2 As System.Windows.Forms.Panel
	Public WithEvents _optDM_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optDM_1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame3 As System.Windows.Forms.Panel
	Public WithEvents _cboCoo_2 As System.Windows.Forms.ComboBox
	Public WithEvents _cboCoo_1 As System.Windows.Forms.ComboBox
	Public WithEvents _optWari_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optWari_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optPoi_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optPoi_0 As System.Windows.Forms.RadioButton
	Public WithEvents fraPoi As System.Windows.Forms.Panel
	Public WithEvents _sstMain_TabPage0 As System.Windows.Forms.TabPage
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents lblPath As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents lblSin As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents cmdSan As System.Windows.Forms.Button
	Public WithEvents cmdNext As System.Windows.Forms.Button
	Public WithEvents _lsvList_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
	Public WithEvents _lsvList_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
	Public WithEvents lsvList As System.Windows.Forms.ListView
	Public WithEvents _lsvData_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
	Public WithEvents lsvData As System.Windows.Forms.ListView
	Public WithEvents cmdAllClear As System.Windows.Forms.Button
	Public WithEvents cmdClear As System.Windows.Forms.Button
	Public WithEvents cmdSet As System.Windows.Forms.Button
	Public WithEvents cmdInport As System.Windows.Forms.Button
	Public WithEvents _sstMain_TabPage1 As System.Windows.Forms.TabPage
	Public WithEvents sstMain As System.Windows.Forms.TabControl
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustNew))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.sstMain = New System.Windows.Forms.TabControl
        Me._sstMain_TabPage0 = New System.Windows.Forms.TabPage
        Me.txtAttr = New System.Windows.Forms.TextBox
        Me.lblAttr = New System.Windows.Forms.Label
        Me.dtpBirth = New System.Windows.Forms.DateTimePicker
        Me._cboCoo_2 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblTel = New System.Windows.Forms.Label
        Me.lblNameKana = New System.Windows.Forms.Label
        Me.lblZip = New System.Windows.Forms.Label
        Me.lblBanchi = New System.Windows.Forms.Label
        Me.lblBuilding = New System.Windows.Forms.Label
        Me.lblDouki = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblShiku = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me._lblUnit_2 = New System.Windows.Forms.Label
        Me._lblUnit_1 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.lblPoi = New System.Windows.Forms.Label
        Me._optWari_2 = New System.Windows.Forms.RadioButton
        Me.Frame1 = New System.Windows.Forms.Panel
        Me._optSex_0 = New System.Windows.Forms.RadioButton
        Me._optSex_1 = New System.Windows.Forms.RadioButton
        Me._optSex_2 = New System.Windows.Forms.RadioButton
        Me.txtEtc = New System.Windows.Forms.TextBox
        Me.txtNameKana = New System.Windows.Forms.TextBox
        Me.cmdZip = New System.Windows.Forms.Button
        Me.txtZip = New System.Windows.Forms.TextBox
        Me.txtShiku = New System.Windows.Forms.TextBox
        Me.txtBanchi = New System.Windows.Forms.TextBox
        Me.txtBuilding = New System.Windows.Forms.TextBox
        Me.cboDouki = New System.Windows.Forms.ComboBox
        Me.txtTel = New System.Windows.Forms.TextBox
        Me.cmdOk = New System.Windows.Forms.Button
        Me.cmdBuilding = New System.Windows.Forms.Button
        Me.txtTel2 = New System.Windows.Forms.TextBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.txtMail = New System.Windows.Forms.TextBox
        Me.cmdAddress = New System.Windows.Forms.Button
        Me.Frame2 = New System.Windows.Forms.Panel
        Me._optKake_0 = New System.Windows.Forms.RadioButton
        Me._optKake_1 = New System.Windows.Forms.RadioButton
        Me.Frame3 = New System.Windows.Forms.Panel
        Me._optDM_0 = New System.Windows.Forms.RadioButton
        Me._optDM_1 = New System.Windows.Forms.RadioButton
        Me._cboCoo_1 = New System.Windows.Forms.ComboBox
        Me._optWari_1 = New System.Windows.Forms.RadioButton
        Me._optWari_0 = New System.Windows.Forms.RadioButton
        Me.fraPoi = New System.Windows.Forms.Panel
        Me._optPoi_1 = New System.Windows.Forms.RadioButton
        Me._optPoi_0 = New System.Windows.Forms.RadioButton
        Me._sstMain_TabPage1 = New System.Windows.Forms.TabPage
        Me.Label3 = New System.Windows.Forms.Label
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblPath = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblSin = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.cmdSan = New System.Windows.Forms.Button
        Me.cmdNext = New System.Windows.Forms.Button
        Me.lsvList = New System.Windows.Forms.ListView
        Me._lsvList_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
        Me._lsvList_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
        Me.lsvData = New System.Windows.Forms.ListView
        Me._lsvData_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
        Me.cmdAllClear = New System.Windows.Forms.Button
        Me.cmdClear = New System.Windows.Forms.Button
        Me.cmdSet = New System.Windows.Forms.Button
        Me.cmdInport = New System.Windows.Forms.Button
        Me.sstMain.SuspendLayout()
        Me._sstMain_TabPage0.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.fraPoi.SuspendLayout()
        Me._sstMain_TabPage1.SuspendLayout()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(398, 568)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(89, 30)
        Me.cmdCancel.TabIndex = 106
        Me.cmdCancel.Text = "閉じる"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'sstMain
        '
        Me.sstMain.Controls.Add(Me._sstMain_TabPage0)
        Me.sstMain.Controls.Add(Me._sstMain_TabPage1)
        Me.sstMain.ItemSize = New System.Drawing.Size(42, 18)
        Me.sstMain.Location = New System.Drawing.Point(8, 8)
        Me.sstMain.Name = "sstMain"
        Me.sstMain.SelectedIndex = 0
        Me.sstMain.Size = New System.Drawing.Size(505, 605)
        Me.sstMain.TabIndex = 35
        Me.sstMain.TabStop = False
        '
        '_sstMain_TabPage0
        '
        Me._sstMain_TabPage0.Controls.Add(Me.txtAttr)
        Me._sstMain_TabPage0.Controls.Add(Me.lblAttr)
        Me._sstMain_TabPage0.Controls.Add(Me.dtpBirth)
        Me._sstMain_TabPage0.Controls.Add(Me._cboCoo_2)
        Me._sstMain_TabPage0.Controls.Add(Me.Label2)
        Me._sstMain_TabPage0.Controls.Add(Me.lblTel)
        Me._sstMain_TabPage0.Controls.Add(Me.lblNameKana)
        Me._sstMain_TabPage0.Controls.Add(Me.lblZip)
        Me._sstMain_TabPage0.Controls.Add(Me.lblBanchi)
        Me._sstMain_TabPage0.Controls.Add(Me.lblBuilding)
        Me._sstMain_TabPage0.Controls.Add(Me.lblDouki)
        Me._sstMain_TabPage0.Controls.Add(Me.Label4)
        Me._sstMain_TabPage0.Controls.Add(Me.Label5)
        Me._sstMain_TabPage0.Controls.Add(Me.Label1)
        Me._sstMain_TabPage0.Controls.Add(Me.Label8)
        Me._sstMain_TabPage0.Controls.Add(Me.Label9)
        Me._sstMain_TabPage0.Controls.Add(Me.Label10)
        Me._sstMain_TabPage0.Controls.Add(Me.Label11)
        Me._sstMain_TabPage0.Controls.Add(Me.Label12)
        Me._sstMain_TabPage0.Controls.Add(Me.Label13)
        Me._sstMain_TabPage0.Controls.Add(Me.lblShiku)
        Me._sstMain_TabPage0.Controls.Add(Me.Label15)
        Me._sstMain_TabPage0.Controls.Add(Me.Label16)
        Me._sstMain_TabPage0.Controls.Add(Me.Label17)
        Me._sstMain_TabPage0.Controls.Add(Me._lblUnit_2)
        Me._sstMain_TabPage0.Controls.Add(Me._lblUnit_1)
        Me._sstMain_TabPage0.Controls.Add(Me.Label18)
        Me._sstMain_TabPage0.Controls.Add(Me.lblPoi)
        Me._sstMain_TabPage0.Controls.Add(Me._optWari_2)
        Me._sstMain_TabPage0.Controls.Add(Me.Frame1)
        Me._sstMain_TabPage0.Controls.Add(Me.txtEtc)
        Me._sstMain_TabPage0.Controls.Add(Me.txtNameKana)
        Me._sstMain_TabPage0.Controls.Add(Me.cmdZip)
        Me._sstMain_TabPage0.Controls.Add(Me.txtZip)
        Me._sstMain_TabPage0.Controls.Add(Me.txtShiku)
        Me._sstMain_TabPage0.Controls.Add(Me.txtBanchi)
        Me._sstMain_TabPage0.Controls.Add(Me.txtBuilding)
        Me._sstMain_TabPage0.Controls.Add(Me.cboDouki)
        Me._sstMain_TabPage0.Controls.Add(Me.txtTel)
        Me._sstMain_TabPage0.Controls.Add(Me.cmdOk)
        Me._sstMain_TabPage0.Controls.Add(Me.cmdBuilding)
        Me._sstMain_TabPage0.Controls.Add(Me.txtTel2)
        Me._sstMain_TabPage0.Controls.Add(Me.txtName)
        Me._sstMain_TabPage0.Controls.Add(Me.txtMail)
        Me._sstMain_TabPage0.Controls.Add(Me.cmdAddress)
        Me._sstMain_TabPage0.Controls.Add(Me.Frame2)
        Me._sstMain_TabPage0.Controls.Add(Me.Frame3)
        Me._sstMain_TabPage0.Controls.Add(Me._cboCoo_1)
        Me._sstMain_TabPage0.Controls.Add(Me._optWari_1)
        Me._sstMain_TabPage0.Controls.Add(Me._optWari_0)
        Me._sstMain_TabPage0.Controls.Add(Me.fraPoi)
        Me._sstMain_TabPage0.Location = New System.Drawing.Point(4, 22)
        Me._sstMain_TabPage0.Name = "_sstMain_TabPage0"
        Me._sstMain_TabPage0.Size = New System.Drawing.Size(497, 579)
        Me._sstMain_TabPage0.TabIndex = 0
        Me._sstMain_TabPage0.Text = "新規入力"
        '
        'txtAttr
        '
        Me.txtAttr.AcceptsReturn = True
        Me.txtAttr.BackColor = System.Drawing.SystemColors.Window
        Me.txtAttr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAttr.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtAttr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAttr.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAttr.Location = New System.Drawing.Point(98, 505)
        Me.txtAttr.MaxLength = 25
        Me.txtAttr.Name = "txtAttr"
        Me.txtAttr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAttr.Size = New System.Drawing.Size(255, 20)
        Me.txtAttr.TabIndex = 93
        '
        'lblAttr
        '
        Me.lblAttr.BackColor = System.Drawing.SystemColors.Control
        Me.lblAttr.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAttr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAttr.Location = New System.Drawing.Point(16, 505)
        Me.lblAttr.Name = "lblAttr"
        Me.lblAttr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAttr.Size = New System.Drawing.Size(73, 17)
        Me.lblAttr.TabIndex = 94
        Me.lblAttr.Text = "属性："
        Me.lblAttr.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtpBirth
        '
        Me.dtpBirth.Location = New System.Drawing.Point(96, 232)
        Me.dtpBirth.Name = "dtpBirth"
        Me.dtpBirth.ShowCheckBox = True
        Me.dtpBirth.Size = New System.Drawing.Size(150, 19)
        Me.dtpBirth.TabIndex = 11
        '
        '_cboCoo_2
        '
        Me._cboCoo_2.BackColor = System.Drawing.SystemColors.Window
        Me._cboCoo_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboCoo_2.Enabled = False
        Me._cboCoo_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboCoo_2.Location = New System.Drawing.Point(326, 442)
        Me._cboCoo_2.Name = "_cboCoo_2"
        Me._cboCoo_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboCoo_2.Size = New System.Drawing.Size(49, 20)
        Me._cboCoo_2.TabIndex = 29
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(36, 376)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(53, 17)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "備考："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTel
        '
        Me.lblTel.BackColor = System.Drawing.SystemColors.Control
        Me.lblTel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTel.Location = New System.Drawing.Point(18, 18)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTel.Size = New System.Drawing.Size(71, 17)
        Me.lblTel.TabIndex = 37
        Me.lblTel.Text = "電話番号："
        Me.lblTel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblNameKana
        '
        Me.lblNameKana.BackColor = System.Drawing.SystemColors.Control
        Me.lblNameKana.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNameKana.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblNameKana.Location = New System.Drawing.Point(40, 102)
        Me.lblNameKana.Name = "lblNameKana"
        Me.lblNameKana.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNameKana.Size = New System.Drawing.Size(49, 17)
        Me.lblNameKana.TabIndex = 38
        Me.lblNameKana.Text = "ﾌﾘｶﾞﾅ："
        Me.lblNameKana.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblZip
        '
        Me.lblZip.BackColor = System.Drawing.SystemColors.Control
        Me.lblZip.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblZip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblZip.Location = New System.Drawing.Point(18, 130)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblZip.Size = New System.Drawing.Size(71, 17)
        Me.lblZip.TabIndex = 39
        Me.lblZip.Text = "郵便番号："
        Me.lblZip.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblBanchi
        '
        Me.lblBanchi.BackColor = System.Drawing.SystemColors.Control
        Me.lblBanchi.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBanchi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBanchi.Location = New System.Drawing.Point(34, 178)
        Me.lblBanchi.Name = "lblBanchi"
        Me.lblBanchi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBanchi.Size = New System.Drawing.Size(55, 17)
        Me.lblBanchi.TabIndex = 40
        Me.lblBanchi.Text = "番地："
        Me.lblBanchi.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblBuilding
        '
        Me.lblBuilding.BackColor = System.Drawing.SystemColors.Control
        Me.lblBuilding.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBuilding.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBuilding.Location = New System.Drawing.Point(16, 202)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBuilding.Size = New System.Drawing.Size(73, 17)
        Me.lblBuilding.TabIndex = 41
        Me.lblBuilding.Text = "ﾏﾝｼｮﾝ名等："
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDouki
        '
        Me.lblDouki.BackColor = System.Drawing.SystemColors.Control
        Me.lblDouki.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDouki.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDouki.Location = New System.Drawing.Point(20, 322)
        Me.lblDouki.Name = "lblDouki"
        Me.lblDouki.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDouki.Size = New System.Drawing.Size(69, 17)
        Me.lblDouki.TabIndex = 42
        Me.lblDouki.Text = "利用動機："
        Me.lblDouki.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(304, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(57, 17)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "（半角ｶﾅ）"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(32, 350)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(57, 17)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "DM送付："
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(248, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(97, 17)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "（ハイホンなしで）"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(16, 42)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(73, 17)
        Me.Label8.TabIndex = 53
        Me.Label8.Text = "電話番号2："
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(248, 49)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(129, 17)
        Me.Label9.TabIndex = 54
        Me.Label9.Text = "（携帯電話番号など）"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(32, 74)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(57, 17)
        Me.Label10.TabIndex = 55
        Me.Label10.Text = "名前："
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(40, 234)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(49, 17)
        Me.Label11.TabIndex = 56
        Me.Label11.Text = "誕生日："
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(32, 282)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(57, 17)
        Me.Label12.TabIndex = 57
        Me.Label12.Text = "E-Mail："
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(32, 540)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(113, 17)
        Me.Label13.TabIndex = 58
        Me.Label13.Text = "赤い項目は必須です"
        '
        'lblShiku
        '
        Me.lblShiku.BackColor = System.Drawing.SystemColors.Control
        Me.lblShiku.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblShiku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblShiku.Location = New System.Drawing.Point(18, 154)
        Me.lblShiku.Name = "lblShiku"
        Me.lblShiku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblShiku.Size = New System.Drawing.Size(71, 17)
        Me.lblShiku.TabIndex = 60
        Me.lblShiku.Text = "市区町村："
        Me.lblShiku.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(48, 260)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(41, 17)
        Me.Label15.TabIndex = 61
        Me.Label15.Text = "性別："
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(18, 410)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(71, 17)
        Me.Label16.TabIndex = 64
        Me.Label16.Text = "掛売り設定："
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(200, 412)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(289, 20)
        Me.Label17.TabIndex = 66
        Me.Label17.Text = "（設定しておくと掛売り未収分を集計することができます）"
        '
        '_lblUnit_2
        '
        Me._lblUnit_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblUnit_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblUnit_2.Enabled = False
        Me._lblUnit_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblUnit_2.Location = New System.Drawing.Point(382, 446)
        Me._lblUnit_2.Name = "_lblUnit_2"
        Me._lblUnit_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblUnit_2.Size = New System.Drawing.Size(17, 17)
        Me._lblUnit_2.TabIndex = 68
        Me._lblUnit_2.Text = "％"
        '
        '_lblUnit_1
        '
        Me._lblUnit_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblUnit_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblUnit_1.Enabled = False
        Me._lblUnit_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblUnit_1.Location = New System.Drawing.Point(266, 446)
        Me._lblUnit_1.Name = "_lblUnit_1"
        Me._lblUnit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblUnit_1.Size = New System.Drawing.Size(17, 17)
        Me._lblUnit_1.TabIndex = 69
        Me._lblUnit_1.Text = "円"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(24, 442)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(65, 17)
        Me.Label18.TabIndex = 70
        Me.Label18.Text = "割引設定："
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblPoi
        '
        Me.lblPoi.BackColor = System.Drawing.SystemColors.Control
        Me.lblPoi.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPoi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPoi.Location = New System.Drawing.Point(16, 474)
        Me.lblPoi.Name = "lblPoi"
        Me.lblPoi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPoi.Size = New System.Drawing.Size(73, 17)
        Me.lblPoi.TabIndex = 71
        Me.lblPoi.Text = "ポイント付加："
        Me.lblPoi.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_optWari_2
        '
        Me._optWari_2.BackColor = System.Drawing.SystemColors.Control
        Me._optWari_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optWari_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optWari_2.Location = New System.Drawing.Point(290, 442)
        Me._optWari_2.Name = "_optWari_2"
        Me._optWari_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optWari_2.Size = New System.Drawing.Size(32, 17)
        Me._optWari_2.TabIndex = 28
        Me._optWari_2.TabStop = True
        Me._optWari_2.Text = "％"
        Me._optWari_2.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._optSex_0)
        Me.Frame1.Controls.Add(Me._optSex_1)
        Me.Frame1.Controls.Add(Me._optSex_2)
        Me.Frame1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(96, 253)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(257, 25)
        Me.Frame1.TabIndex = 12
        Me.Frame1.TabStop = True
        Me.Frame1.Text = "Frame1"
        '
        '_optSex_0
        '
        Me._optSex_0.BackColor = System.Drawing.SystemColors.Control
        Me._optSex_0.Checked = True
        Me._optSex_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optSex_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optSex_0.Location = New System.Drawing.Point(0, 8)
        Me._optSex_0.Name = "_optSex_0"
        Me._optSex_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optSex_0.Size = New System.Drawing.Size(65, 17)
        Me._optSex_0.TabIndex = 13
        Me._optSex_0.TabStop = True
        Me._optSex_0.Text = "未回答"
        Me._optSex_0.UseVisualStyleBackColor = False
        '
        '_optSex_1
        '
        Me._optSex_1.BackColor = System.Drawing.SystemColors.Control
        Me._optSex_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optSex_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optSex_1.Location = New System.Drawing.Point(67, 8)
        Me._optSex_1.Name = "_optSex_1"
        Me._optSex_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optSex_1.Size = New System.Drawing.Size(49, 17)
        Me._optSex_1.TabIndex = 14
        Me._optSex_1.TabStop = True
        Me._optSex_1.Text = "男性"
        Me._optSex_1.UseVisualStyleBackColor = False
        '
        '_optSex_2
        '
        Me._optSex_2.BackColor = System.Drawing.SystemColors.Control
        Me._optSex_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optSex_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optSex_2.Location = New System.Drawing.Point(122, 8)
        Me._optSex_2.Name = "_optSex_2"
        Me._optSex_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optSex_2.Size = New System.Drawing.Size(65, 17)
        Me._optSex_2.TabIndex = 15
        Me._optSex_2.TabStop = True
        Me._optSex_2.Text = "女性"
        Me._optSex_2.UseVisualStyleBackColor = False
        '
        'txtEtc
        '
        Me.txtEtc.AcceptsReturn = True
        Me.txtEtc.BackColor = System.Drawing.SystemColors.Window
        Me.txtEtc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEtc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEtc.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtEtc.Location = New System.Drawing.Point(96, 376)
        Me.txtEtc.MaxLength = 25
        Me.txtEtc.Name = "txtEtc"
        Me.txtEtc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEtc.Size = New System.Drawing.Size(321, 19)
        Me.txtEtc.TabIndex = 21
        '
        'txtNameKana
        '
        Me.txtNameKana.AcceptsReturn = True
        Me.txtNameKana.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameKana.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameKana.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameKana.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtNameKana.Location = New System.Drawing.Point(96, 98)
        Me.txtNameKana.MaxLength = 30
        Me.txtNameKana.Name = "txtNameKana"
        Me.txtNameKana.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameKana.Size = New System.Drawing.Size(201, 19)
        Me.txtNameKana.TabIndex = 3
        '
        'cmdZip
        '
        Me.cmdZip.BackColor = System.Drawing.SystemColors.Control
        Me.cmdZip.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdZip.Enabled = False
        Me.cmdZip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdZip.Location = New System.Drawing.Point(168, 129)
        Me.cmdZip.Name = "cmdZip"
        Me.cmdZip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdZip.Size = New System.Drawing.Size(65, 20)
        Me.cmdZip.TabIndex = 5
        Me.cmdZip.Text = "参照(&R)..."
        Me.cmdZip.UseVisualStyleBackColor = False
        '
        'txtZip
        '
        Me.txtZip.AcceptsReturn = True
        Me.txtZip.BackColor = System.Drawing.SystemColors.Window
        Me.txtZip.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtZip.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtZip.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtZip.Location = New System.Drawing.Point(96, 130)
        Me.txtZip.MaxLength = 8
        Me.txtZip.Name = "txtZip"
        Me.txtZip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtZip.Size = New System.Drawing.Size(65, 19)
        Me.txtZip.TabIndex = 4
        '
        'txtShiku
        '
        Me.txtShiku.AcceptsReturn = True
        Me.txtShiku.BackColor = System.Drawing.SystemColors.Window
        Me.txtShiku.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtShiku.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtShiku.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShiku.Location = New System.Drawing.Point(96, 154)
        Me.txtShiku.MaxLength = 25
        Me.txtShiku.Name = "txtShiku"
        Me.txtShiku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtShiku.Size = New System.Drawing.Size(321, 19)
        Me.txtShiku.TabIndex = 6
        '
        'txtBanchi
        '
        Me.txtBanchi.AcceptsReturn = True
        Me.txtBanchi.BackColor = System.Drawing.SystemColors.Window
        Me.txtBanchi.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBanchi.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBanchi.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtBanchi.Location = New System.Drawing.Point(96, 178)
        Me.txtBanchi.MaxLength = 25
        Me.txtBanchi.Name = "txtBanchi"
        Me.txtBanchi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBanchi.Size = New System.Drawing.Size(321, 19)
        Me.txtBanchi.TabIndex = 8
        '
        'txtBuilding
        '
        Me.txtBuilding.AcceptsReturn = True
        Me.txtBuilding.BackColor = System.Drawing.SystemColors.Window
        Me.txtBuilding.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBuilding.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBuilding.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtBuilding.Location = New System.Drawing.Point(96, 202)
        Me.txtBuilding.MaxLength = 25
        Me.txtBuilding.Name = "txtBuilding"
        Me.txtBuilding.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBuilding.Size = New System.Drawing.Size(321, 19)
        Me.txtBuilding.TabIndex = 9
        '
        'cboDouki
        '
        Me.cboDouki.BackColor = System.Drawing.SystemColors.Window
        Me.cboDouki.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboDouki.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDouki.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboDouki.Location = New System.Drawing.Point(96, 322)
        Me.cboDouki.Name = "cboDouki"
        Me.cboDouki.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboDouki.Size = New System.Drawing.Size(153, 20)
        Me.cboDouki.TabIndex = 17
        '
        'txtTel
        '
        Me.txtTel.AcceptsReturn = True
        Me.txtTel.BackColor = System.Drawing.SystemColors.Window
        Me.txtTel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTel.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTel.Location = New System.Drawing.Point(96, 18)
        Me.txtTel.MaxLength = 12
        Me.txtTel.Name = "txtTel"
        Me.txtTel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTel.Size = New System.Drawing.Size(145, 19)
        Me.txtTel.TabIndex = 0
        '
        'cmdOk
        '
        Me.cmdOk.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOk.Location = New System.Drawing.Point(273, 538)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOk.Size = New System.Drawing.Size(97, 30)
        Me.cmdOk.TabIndex = 33
        Me.cmdOk.Text = "新規登録(&N)"
        Me.cmdOk.UseVisualStyleBackColor = False
        '
        'cmdBuilding
        '
        Me.cmdBuilding.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBuilding.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBuilding.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBuilding.Location = New System.Drawing.Point(424, 202)
        Me.cmdBuilding.Name = "cmdBuilding"
        Me.cmdBuilding.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBuilding.Size = New System.Drawing.Size(65, 20)
        Me.cmdBuilding.TabIndex = 10
        Me.cmdBuilding.Text = "参照(&S)..."
        Me.cmdBuilding.UseVisualStyleBackColor = False
        '
        'txtTel2
        '
        Me.txtTel2.AcceptsReturn = True
        Me.txtTel2.BackColor = System.Drawing.SystemColors.Window
        Me.txtTel2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTel2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTel2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTel2.Location = New System.Drawing.Point(96, 42)
        Me.txtTel2.MaxLength = 12
        Me.txtTel2.Name = "txtTel2"
        Me.txtTel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTel2.Size = New System.Drawing.Size(145, 19)
        Me.txtTel2.TabIndex = 1
        '
        'txtName
        '
        Me.txtName.AcceptsReturn = True
        Me.txtName.BackColor = System.Drawing.SystemColors.Window
        Me.txtName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtName.Location = New System.Drawing.Point(96, 74)
        Me.txtName.MaxLength = 20
        Me.txtName.Name = "txtName"
        Me.txtName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtName.Size = New System.Drawing.Size(201, 19)
        Me.txtName.TabIndex = 2
        '
        'txtMail
        '
        Me.txtMail.AcceptsReturn = True
        Me.txtMail.BackColor = System.Drawing.SystemColors.Window
        Me.txtMail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMail.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMail.Location = New System.Drawing.Point(96, 282)
        Me.txtMail.MaxLength = 50
        Me.txtMail.Name = "txtMail"
        Me.txtMail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMail.Size = New System.Drawing.Size(321, 19)
        Me.txtMail.TabIndex = 16
        '
        'cmdAddress
        '
        Me.cmdAddress.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAddress.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAddress.Location = New System.Drawing.Point(424, 154)
        Me.cmdAddress.Name = "cmdAddress"
        Me.cmdAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAddress.Size = New System.Drawing.Size(65, 20)
        Me.cmdAddress.TabIndex = 7
        Me.cmdAddress.Text = "参照(&S)..."
        Me.cmdAddress.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me._optKake_0)
        Me.Frame2.Controls.Add(Me._optKake_1)
        Me.Frame2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(96, 402)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(105, 25)
        Me.Frame2.TabIndex = 22
        Me.Frame2.Text = "Frame2"
        '
        '_optKake_0
        '
        Me._optKake_0.BackColor = System.Drawing.SystemColors.Control
        Me._optKake_0.Checked = True
        Me._optKake_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optKake_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optKake_0.Location = New System.Drawing.Point(0, 8)
        Me._optKake_0.Name = "_optKake_0"
        Me._optKake_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optKake_0.Size = New System.Drawing.Size(52, 17)
        Me._optKake_0.TabIndex = 23
        Me._optKake_0.TabStop = True
        Me._optKake_0.Text = "しない"
        Me._optKake_0.UseVisualStyleBackColor = False
        '
        '_optKake_1
        '
        Me._optKake_1.BackColor = System.Drawing.SystemColors.Control
        Me._optKake_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optKake_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optKake_1.Location = New System.Drawing.Point(58, 8)
        Me._optKake_1.Name = "_optKake_1"
        Me._optKake_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optKake_1.Size = New System.Drawing.Size(65, 17)
        Me._optKake_1.TabIndex = 24
        Me._optKake_1.TabStop = True
        Me._optKake_1.Text = "する"
        Me._optKake_1.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me._optDM_0)
        Me.Frame3.Controls.Add(Me._optDM_1)
        Me.Frame3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(96, 350)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(129, 17)
        Me.Frame3.TabIndex = 18
        '
        '_optDM_0
        '
        Me._optDM_0.BackColor = System.Drawing.SystemColors.Control
        Me._optDM_0.Checked = True
        Me._optDM_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optDM_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optDM_0.Location = New System.Drawing.Point(0, 0)
        Me._optDM_0.Name = "_optDM_0"
        Me._optDM_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optDM_0.Size = New System.Drawing.Size(42, 17)
        Me._optDM_0.TabIndex = 19
        Me._optDM_0.TabStop = True
        Me._optDM_0.Text = "する"
        Me._optDM_0.UseVisualStyleBackColor = False
        '
        '_optDM_1
        '
        Me._optDM_1.BackColor = System.Drawing.SystemColors.Control
        Me._optDM_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optDM_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optDM_1.Location = New System.Drawing.Point(58, 0)
        Me._optDM_1.Name = "_optDM_1"
        Me._optDM_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optDM_1.Size = New System.Drawing.Size(57, 17)
        Me._optDM_1.TabIndex = 20
        Me._optDM_1.TabStop = True
        Me._optDM_1.Text = "しない"
        Me._optDM_1.UseVisualStyleBackColor = False
        '
        '_cboCoo_1
        '
        Me._cboCoo_1.BackColor = System.Drawing.SystemColors.Window
        Me._cboCoo_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboCoo_1.Enabled = False
        Me._cboCoo_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboCoo_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._cboCoo_1.Location = New System.Drawing.Point(202, 442)
        Me._cboCoo_1.Name = "_cboCoo_1"
        Me._cboCoo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboCoo_1.Size = New System.Drawing.Size(57, 20)
        Me._cboCoo_1.TabIndex = 27
        '
        '_optWari_1
        '
        Me._optWari_1.BackColor = System.Drawing.SystemColors.Control
        Me._optWari_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optWari_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optWari_1.Location = New System.Drawing.Point(154, 442)
        Me._optWari_1.Name = "_optWari_1"
        Me._optWari_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optWari_1.Size = New System.Drawing.Size(49, 17)
        Me._optWari_1.TabIndex = 26
        Me._optWari_1.TabStop = True
        Me._optWari_1.Text = "金額"
        Me._optWari_1.UseVisualStyleBackColor = False
        '
        '_optWari_0
        '
        Me._optWari_0.BackColor = System.Drawing.SystemColors.Control
        Me._optWari_0.Checked = True
        Me._optWari_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optWari_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optWari_0.Location = New System.Drawing.Point(96, 442)
        Me._optWari_0.Name = "_optWari_0"
        Me._optWari_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optWari_0.Size = New System.Drawing.Size(52, 17)
        Me._optWari_0.TabIndex = 25
        Me._optWari_0.TabStop = True
        Me._optWari_0.Text = "しない"
        Me._optWari_0.UseVisualStyleBackColor = False
        '
        'fraPoi
        '
        Me.fraPoi.BackColor = System.Drawing.SystemColors.Control
        Me.fraPoi.Controls.Add(Me._optPoi_1)
        Me.fraPoi.Controls.Add(Me._optPoi_0)
        Me.fraPoi.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraPoi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraPoi.Location = New System.Drawing.Point(96, 474)
        Me.fraPoi.Name = "fraPoi"
        Me.fraPoi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraPoi.Size = New System.Drawing.Size(121, 25)
        Me.fraPoi.TabIndex = 30
        Me.fraPoi.Text = "Frame2"
        '
        '_optPoi_1
        '
        Me._optPoi_1.BackColor = System.Drawing.SystemColors.Control
        Me._optPoi_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optPoi_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optPoi_1.Location = New System.Drawing.Point(58, 0)
        Me._optPoi_1.Name = "_optPoi_1"
        Me._optPoi_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optPoi_1.Size = New System.Drawing.Size(65, 17)
        Me._optPoi_1.TabIndex = 32
        Me._optPoi_1.TabStop = True
        Me._optPoi_1.Text = "しない"
        Me._optPoi_1.UseVisualStyleBackColor = False
        '
        '_optPoi_0
        '
        Me._optPoi_0.BackColor = System.Drawing.SystemColors.Control
        Me._optPoi_0.Checked = True
        Me._optPoi_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optPoi_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optPoi_0.Location = New System.Drawing.Point(0, 0)
        Me._optPoi_0.Name = "_optPoi_0"
        Me._optPoi_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optPoi_0.Size = New System.Drawing.Size(49, 17)
        Me._optPoi_0.TabIndex = 31
        Me._optPoi_0.TabStop = True
        Me._optPoi_0.Text = "する"
        Me._optPoi_0.UseVisualStyleBackColor = False
        '
        '_sstMain_TabPage1
        '
        Me._sstMain_TabPage1.Controls.Add(Me.Label3)
        Me._sstMain_TabPage1.Controls.Add(Me.Image1)
        Me._sstMain_TabPage1.Controls.Add(Me.Label6)
        Me._sstMain_TabPage1.Controls.Add(Me.lblPath)
        Me._sstMain_TabPage1.Controls.Add(Me.Label7)
        Me._sstMain_TabPage1.Controls.Add(Me.lblSin)
        Me._sstMain_TabPage1.Controls.Add(Me.Label14)
        Me._sstMain_TabPage1.Controls.Add(Me.cmdSan)
        Me._sstMain_TabPage1.Controls.Add(Me.cmdNext)
        Me._sstMain_TabPage1.Controls.Add(Me.lsvList)
        Me._sstMain_TabPage1.Controls.Add(Me.lsvData)
        Me._sstMain_TabPage1.Controls.Add(Me.cmdAllClear)
        Me._sstMain_TabPage1.Controls.Add(Me.cmdClear)
        Me._sstMain_TabPage1.Controls.Add(Me.cmdSet)
        Me._sstMain_TabPage1.Controls.Add(Me.cmdInport)
        Me._sstMain_TabPage1.Location = New System.Drawing.Point(4, 22)
        Me._sstMain_TabPage1.Name = "_sstMain_TabPage1"
        Me._sstMain_TabPage1.Size = New System.Drawing.Size(497, 579)
        Me._sstMain_TabPage1.TabIndex = 1
        Me._sstMain_TabPage1.Text = "外部データのインポート"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(64, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(297, 25)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "他のアプリケーションで作成したCSV形式（カンマ区切り）の顧客データを一括して取り込む事ができます。"
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(16, 17)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(32, 32)
        Me.Image1.TabIndex = 47
        Me.Image1.TabStop = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(16, 65)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(321, 17)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "１．インポートしたい顧客データ（CSV形式）を指定してください。"
        '
        'lblPath
        '
        Me.lblPath.BackColor = System.Drawing.SystemColors.Control
        Me.lblPath.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPath.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPath.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPath.Location = New System.Drawing.Point(16, 89)
        Me.lblPath.Name = "lblPath"
        Me.lblPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPath.Size = New System.Drawing.Size(401, 20)
        Me.lblPath.TabIndex = 48
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(16, 159)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(321, 17)
        Me.Label7.TabIndex = 51
        Me.Label7.Text = "２．インポートしたい項目を設定して下さい。"
        '
        'lblSin
        '
        Me.lblSin.BackColor = System.Drawing.SystemColors.Control
        Me.lblSin.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSin.Location = New System.Drawing.Point(26, 492)
        Me.lblSin.Name = "lblSin"
        Me.lblSin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSin.Size = New System.Drawing.Size(129, 17)
        Me.lblSin.TabIndex = 52
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(26, 515)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(153, 17)
        Me.Label14.TabIndex = 59
        Me.Label14.Text = "電話番号、ﾌﾘｶﾞﾅは必須です"
        '
        'cmdSan
        '
        Me.cmdSan.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSan.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSan.Location = New System.Drawing.Point(424, 89)
        Me.cmdSan.Name = "cmdSan"
        Me.cmdSan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSan.Size = New System.Drawing.Size(70, 25)
        Me.cmdSan.TabIndex = 100
        Me.cmdSan.Text = "参照(&S)..."
        Me.cmdSan.UseVisualStyleBackColor = False
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNext.Enabled = False
        Me.cmdNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNext.Location = New System.Drawing.Point(328, 125)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNext.Size = New System.Drawing.Size(73, 25)
        Me.cmdNext.TabIndex = 101
        Me.cmdNext.Text = "次へ(&N) >"
        Me.cmdNext.UseVisualStyleBackColor = False
        '
        'lsvList
        '
        Me.lsvList.BackColor = System.Drawing.SystemColors.Window
        Me.lsvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lsvList_ColumnHeader_1, Me._lsvList_ColumnHeader_2})
        Me.lsvList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lsvList.FullRowSelect = True
        Me.lsvList.HideSelection = False
        Me.lsvList.Location = New System.Drawing.Point(8, 183)
        Me.lsvList.Name = "lsvList"
        Me.lsvList.Size = New System.Drawing.Size(234, 302)
        Me.lsvList.TabIndex = 49
        Me.lsvList.UseCompatibleStateImageBehavior = False
        Me.lsvList.View = System.Windows.Forms.View.Details
        '
        '_lsvList_ColumnHeader_1
        '
        Me._lsvList_ColumnHeader_1.Text = "本ソフトの項目"
        Me._lsvList_ColumnHeader_1.Width = 110
        '
        '_lsvList_ColumnHeader_2
        '
        Me._lsvList_ColumnHeader_2.Text = "インポート元項目"
        Me._lsvList_ColumnHeader_2.Width = 107
        '
        'lsvData
        '
        Me.lsvData.BackColor = System.Drawing.SystemColors.Window
        Me.lsvData.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lsvData_ColumnHeader_1})
        Me.lsvData.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lsvData.FullRowSelect = True
        Me.lsvData.HideSelection = False
        Me.lsvData.Location = New System.Drawing.Point(337, 183)
        Me.lsvData.Name = "lsvData"
        Me.lsvData.Size = New System.Drawing.Size(157, 302)
        Me.lsvData.TabIndex = 50
        Me.lsvData.UseCompatibleStateImageBehavior = False
        Me.lsvData.View = System.Windows.Forms.View.Details
        '
        '_lsvData_ColumnHeader_1
        '
        Me._lsvData_ColumnHeader_1.Text = "インポート元項目"
        Me._lsvData_ColumnHeader_1.Width = 140
        '
        'cmdAllClear
        '
        Me.cmdAllClear.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAllClear.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAllClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAllClear.Location = New System.Drawing.Point(249, 255)
        Me.cmdAllClear.Name = "cmdAllClear"
        Me.cmdAllClear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAllClear.Size = New System.Drawing.Size(81, 25)
        Me.cmdAllClear.TabIndex = 104
        Me.cmdAllClear.Text = "全てクリア(&A)"
        Me.cmdAllClear.UseVisualStyleBackColor = False
        '
        'cmdClear
        '
        Me.cmdClear.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClear.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClear.Location = New System.Drawing.Point(249, 223)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClear.Size = New System.Drawing.Size(81, 25)
        Me.cmdClear.TabIndex = 103
        Me.cmdClear.Text = "クリア(&C) >>"
        Me.cmdClear.UseVisualStyleBackColor = False
        '
        'cmdSet
        '
        Me.cmdSet.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSet.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSet.Location = New System.Drawing.Point(249, 191)
        Me.cmdSet.Name = "cmdSet"
        Me.cmdSet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSet.Size = New System.Drawing.Size(81, 25)
        Me.cmdSet.TabIndex = 102
        Me.cmdSet.Text = "<< 設定(&S)"
        Me.cmdSet.UseVisualStyleBackColor = False
        '
        'cmdInport
        '
        Me.cmdInport.BackColor = System.Drawing.SystemColors.Control
        Me.cmdInport.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdInport.Enabled = False
        Me.cmdInport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdInport.Location = New System.Drawing.Point(242, 509)
        Me.cmdInport.Name = "cmdInport"
        Me.cmdInport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdInport.Size = New System.Drawing.Size(97, 28)
        Me.cmdInport.TabIndex = 105
        Me.cmdInport.Text = "インポート(&I)"
        Me.cmdInport.UseVisualStyleBackColor = False
        '
        'frmCustNew
        '
        Me.AcceptButton = Me.cmdOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(522, 625)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.sstMain)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustNew"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "顧客新規登録"
        Me.sstMain.ResumeLayout(False)
        Me._sstMain_TabPage0.ResumeLayout(False)
        Me._sstMain_TabPage0.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.fraPoi.ResumeLayout(False)
        Me._sstMain_TabPage1.ResumeLayout(False)
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dtpBirth As System.Windows.Forms.DateTimePicker
    Public WithEvents txtAttr As System.Windows.Forms.TextBox
    Public WithEvents lblAttr As System.Windows.Forms.Label
#End Region 
End Class
