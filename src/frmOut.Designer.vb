<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmOut
#Region "Windows フォーム デザイナで生成されたコード "

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
		Me.MdiParent = frmMDI
		frmMDI.Show()
	End Sub

	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdRe As System.Windows.Forms.Button
    Public WithEvents cmdDel As System.Windows.Forms.Button
    Public WithEvents _lsvList_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvList_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvList_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvList_ColumnHeader_4 As System.Windows.Forms.ColumnHeader
    Public WithEvents lsvList As System.Windows.Forms.ListView
    Public WithEvents _lsvTotal_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvTotal_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents lsvTotal As System.Windows.Forms.ListView
    Public WithEvents lbl1 As System.Windows.Forms.Label
    Public WithEvents lblTakeOut As System.Windows.Forms.Label
    Public WithEvents lbl2 As System.Windows.Forms.Label
    Public WithEvents lblRegi As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents cmdHai As System.Windows.Forms.Button
    Public WithEvents cmdRegi As System.Windows.Forms.Button
    Public WithEvents cmdInMoney As System.Windows.Forms.Button
    Public WithEvents cboInSyu As System.Windows.Forms.ComboBox
    Public WithEvents _lsvIn_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents lsvIn As System.Windows.Forms.ListView
    Public WithEvents _lsvStaff_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvStaff_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvStaff_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvStaff_ColumnHeader_4 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvStaff_ColumnHeader_5 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvStaff_ColumnHeader_6 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvStaff_ColumnHeader_7 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvStaff_ColumnHeader_8 As System.Windows.Forms.ColumnHeader
    Public WithEvents lsvStaff As System.Windows.Forms.ListView
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents _Label2_2 As System.Windows.Forms.Label
    Public WithEvents fraIn As System.Windows.Forms.GroupBox
    Public WithEvents _lsvOut_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents lsvOut As System.Windows.Forms.ListView
    Public WithEvents _Label2_0 As System.Windows.Forms.Label
    Public WithEvents fraOut As System.Windows.Forms.GroupBox
    Public WithEvents imlSmall As System.Windows.Forms.ImageList
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOut))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Picture1 = New System.Windows.Forms.Panel
		Me.lbl2 = New System.Windows.Forms.Label
		Me.dtpTime = New System.Windows.Forms.DateTimePicker
		Me.dtpMoney = New System.Windows.Forms.DateTimePicker
		Me.cmdRe = New System.Windows.Forms.Button
		Me.cmdDel = New System.Windows.Forms.Button
		Me.lsvList = New System.Windows.Forms.ListView
		Me._lsvList_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
		Me._lsvList_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
		Me._lsvList_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
		Me._lsvList_ColumnHeader_4 = New System.Windows.Forms.ColumnHeader
		Me.lsvTotal = New System.Windows.Forms.ListView
		Me._lsvTotal_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
		Me._lsvTotal_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
		Me.lbl1 = New System.Windows.Forms.Label
		Me.lblTakeOut = New System.Windows.Forms.Label
		Me.lblRegi = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.fraIn = New System.Windows.Forms.GroupBox
		Me.cmdHai = New System.Windows.Forms.Button
		Me.cmdRegi = New System.Windows.Forms.Button
		Me.cmdInMoney = New System.Windows.Forms.Button
		Me.cboInSyu = New System.Windows.Forms.ComboBox
		Me.lsvIn = New System.Windows.Forms.ListView
		Me._lsvIn_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
		Me.lsvStaff = New System.Windows.Forms.ListView
		Me._lsvStaff_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
		Me._lsvStaff_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
		Me._lsvStaff_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
		Me._lsvStaff_ColumnHeader_4 = New System.Windows.Forms.ColumnHeader
		Me._lsvStaff_ColumnHeader_5 = New System.Windows.Forms.ColumnHeader
		Me._lsvStaff_ColumnHeader_6 = New System.Windows.Forms.ColumnHeader
		Me._lsvStaff_ColumnHeader_7 = New System.Windows.Forms.ColumnHeader
		Me._lsvStaff_ColumnHeader_8 = New System.Windows.Forms.ColumnHeader
		Me.imlSmall = New System.Windows.Forms.ImageList(Me.components)
		Me.Label4 = New System.Windows.Forms.Label
		Me._Label2_2 = New System.Windows.Forms.Label
		Me.fraOut = New System.Windows.Forms.GroupBox
		Me.cmdMoney = New System.Windows.Forms.Button
		Me.cboSyu = New System.Windows.Forms.ComboBox
		Me.lsvOut = New System.Windows.Forms.ListView
		Me._lsvOut_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
		Me._Label2_0 = New System.Windows.Forms.Label
		Me.Picture1.SuspendLayout()
		Me.fraIn.SuspendLayout()
		Me.fraOut.SuspendLayout()
		Me.SuspendLayout()
		'
		'Picture1
		'
		Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Picture1.Controls.Add(Me.lbl2)
		Me.Picture1.Controls.Add(Me.dtpTime)
		Me.Picture1.Controls.Add(Me.dtpMoney)
		Me.Picture1.Controls.Add(Me.cmdRe)
		Me.Picture1.Controls.Add(Me.cmdDel)
		Me.Picture1.Controls.Add(Me.lsvList)
		Me.Picture1.Controls.Add(Me.lsvTotal)
		Me.Picture1.Controls.Add(Me.lbl1)
		Me.Picture1.Controls.Add(Me.lblTakeOut)
		Me.Picture1.Controls.Add(Me.lblRegi)
		Me.Picture1.Controls.Add(Me.Label6)
		Me.Picture1.Controls.Add(Me.Label5)
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Picture1.Location = New System.Drawing.Point(176, 14)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(505, 243)
		Me.Picture1.TabIndex = 14
		Me.Picture1.TabStop = True
		'
		'lbl2
		'
		Me.lbl2.BackColor = System.Drawing.Color.Transparent
		Me.lbl2.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl2.Location = New System.Drawing.Point(336, 219)
		Me.lbl2.Name = "lbl2"
		Me.lbl2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl2.Size = New System.Drawing.Size(73, 17)
		Me.lbl2.TabIndex = 20
		Me.lbl2.Text = "レジ内現金："
		Me.lbl2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'dtpTime
		'
		Me.dtpTime.CustomFormat = "HH:mm"
		Me.dtpTime.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.dtpTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.dtpTime.Location = New System.Drawing.Point(169, 8)
		Me.dtpTime.Name = "dtpTime"
		Me.dtpTime.ShowUpDown = True
		Me.dtpTime.Size = New System.Drawing.Size(66, 21)
		Me.dtpTime.TabIndex = 14
		'
		'dtpMoney
		'
		Me.dtpMoney.CustomFormat = "MM/dd"
		Me.dtpMoney.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.dtpMoney.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.dtpMoney.Location = New System.Drawing.Point(92, 8)
		Me.dtpMoney.Name = "dtpMoney"
		Me.dtpMoney.Size = New System.Drawing.Size(67, 21)
		Me.dtpMoney.TabIndex = 13
		'
		'cmdRe
		'
		Me.cmdRe.BackColor = System.Drawing.SystemColors.Control
		Me.cmdRe.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdRe.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdRe.Location = New System.Drawing.Point(184, 212)
		Me.cmdRe.Name = "cmdRe"
		Me.cmdRe.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdRe.Size = New System.Drawing.Size(63, 24)
		Me.cmdRe.TabIndex = 26
		Me.cmdRe.Text = "更新(&R)"
		Me.cmdRe.UseVisualStyleBackColor = False
		'
		'cmdDel
		'
		Me.cmdDel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDel.Enabled = False
		Me.cmdDel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDel.Location = New System.Drawing.Point(255, 212)
		Me.cmdDel.Name = "cmdDel"
		Me.cmdDel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDel.Size = New System.Drawing.Size(63, 24)
		Me.cmdDel.TabIndex = 23
		Me.cmdDel.Text = "取消(&D)"
		Me.cmdDel.UseVisualStyleBackColor = False
		'
		'lsvList
		'
		Me.lsvList.AllowColumnReorder = True
		Me.lsvList.BackColor = System.Drawing.SystemColors.Window
		Me.lsvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lsvList_ColumnHeader_1, Me._lsvList_ColumnHeader_2, Me._lsvList_ColumnHeader_3, Me._lsvList_ColumnHeader_4})
		Me.lsvList.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lsvList.FullRowSelect = True
		Me.lsvList.GridLines = True
		Me.lsvList.HideSelection = False
		Me.lsvList.LabelWrap = False
		Me.lsvList.Location = New System.Drawing.Point(8, 32)
		Me.lsvList.MultiSelect = False
		Me.lsvList.Name = "lsvList"
		Me.lsvList.Size = New System.Drawing.Size(329, 177)
		Me.lsvList.TabIndex = 15
		Me.lsvList.UseCompatibleStateImageBehavior = False
		Me.lsvList.View = System.Windows.Forms.View.Details
		'
		'_lsvList_ColumnHeader_1
		'
		Me._lsvList_ColumnHeader_1.Text = "時間"
		Me._lsvList_ColumnHeader_1.Width = 85
		'
		'_lsvList_ColumnHeader_2
		'
		Me._lsvList_ColumnHeader_2.Text = "項目"
		Me._lsvList_ColumnHeader_2.Width = 101
		'
		'_lsvList_ColumnHeader_3
		'
		Me._lsvList_ColumnHeader_3.Text = "入金金額"
		Me._lsvList_ColumnHeader_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me._lsvList_ColumnHeader_3.Width = 61
		'
		'_lsvList_ColumnHeader_4
		'
		Me._lsvList_ColumnHeader_4.Text = "出金金額"
		Me._lsvList_ColumnHeader_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me._lsvList_ColumnHeader_4.Width = 61
		'
		'lsvTotal
		'
		Me.lsvTotal.AllowColumnReorder = True
		Me.lsvTotal.BackColor = System.Drawing.SystemColors.Window
		Me.lsvTotal.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lsvTotal_ColumnHeader_1, Me._lsvTotal_ColumnHeader_2})
		Me.lsvTotal.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lsvTotal.FullRowSelect = True
		Me.lsvTotal.GridLines = True
		Me.lsvTotal.LabelWrap = False
		Me.lsvTotal.Location = New System.Drawing.Point(344, 32)
		Me.lsvTotal.MultiSelect = False
		Me.lsvTotal.Name = "lsvTotal"
		Me.lsvTotal.Size = New System.Drawing.Size(153, 161)
		Me.lsvTotal.TabIndex = 17
		Me.lsvTotal.UseCompatibleStateImageBehavior = False
		Me.lsvTotal.View = System.Windows.Forms.View.Details
		'
		'_lsvTotal_ColumnHeader_1
		'
		Me._lsvTotal_ColumnHeader_1.Text = "項目"
		Me._lsvTotal_ColumnHeader_1.Width = 84
		'
		'_lsvTotal_ColumnHeader_2
		'
		Me._lsvTotal_ColumnHeader_2.Text = "合計金額"
		Me._lsvTotal_ColumnHeader_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me._lsvTotal_ColumnHeader_2.Width = 65
		'
		'lbl1
		'
		Me.lbl1.BackColor = System.Drawing.Color.Transparent
		Me.lbl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl1.Location = New System.Drawing.Point(343, 201)
		Me.lbl1.Name = "lbl1"
		Me.lbl1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl1.Size = New System.Drawing.Size(66, 17)
		Me.lbl1.TabIndex = 22
		Me.lbl1.Text = "店頭売上："
		Me.lbl1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblTakeOut
		'
		Me.lblTakeOut.BackColor = System.Drawing.Color.Transparent
		Me.lblTakeOut.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTakeOut.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTakeOut.Location = New System.Drawing.Point(416, 201)
		Me.lblTakeOut.Name = "lblTakeOut"
		Me.lblTakeOut.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTakeOut.Size = New System.Drawing.Size(73, 17)
		Me.lblTakeOut.TabIndex = 21
		Me.lblTakeOut.Text = "\0"
		Me.lblTakeOut.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblRegi
		'
		Me.lblRegi.BackColor = System.Drawing.Color.Transparent
		Me.lblRegi.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblRegi.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblRegi.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblRegi.Location = New System.Drawing.Point(416, 219)
		Me.lblRegi.Name = "lblRegi"
		Me.lblRegi.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblRegi.Size = New System.Drawing.Size(73, 17)
		Me.lblRegi.TabIndex = 19
		Me.lblRegi.Text = "\0"
		Me.lblRegi.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.Color.Transparent
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(344, 16)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(73, 17)
		Me.Label6.TabIndex = 18
		Me.Label6.Text = "項目別合計："
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(8, 15)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(73, 17)
		Me.Label5.TabIndex = 16
		Me.Label5.Text = "入出金明細："
		'
		'fraIn
		'
		Me.fraIn.BackColor = System.Drawing.SystemColors.Control
		Me.fraIn.Controls.Add(Me.cmdHai)
		Me.fraIn.Controls.Add(Me.cmdRegi)
		Me.fraIn.Controls.Add(Me.cmdInMoney)
		Me.fraIn.Controls.Add(Me.cboInSyu)
		Me.fraIn.Controls.Add(Me.lsvIn)
		Me.fraIn.Controls.Add(Me.lsvStaff)
		Me.fraIn.Controls.Add(Me.Label4)
		Me.fraIn.Controls.Add(Me._Label2_2)
		Me.fraIn.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.fraIn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.fraIn.Location = New System.Drawing.Point(8, 264)
		Me.fraIn.Name = "fraIn"
		Me.fraIn.Padding = New System.Windows.Forms.Padding(0)
		Me.fraIn.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraIn.Size = New System.Drawing.Size(674, 217)
		Me.fraIn.TabIndex = 5
		Me.fraIn.TabStop = False
		Me.fraIn.Text = "入金処理"
		'
		'cmdHai
		'
		Me.cmdHai.BackColor = System.Drawing.SystemColors.Control
		Me.cmdHai.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdHai.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdHai.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdHai.Location = New System.Drawing.Point(400, 186)
		Me.cmdHai.Name = "cmdHai"
		Me.cmdHai.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdHai.Size = New System.Drawing.Size(105, 24)
		Me.cmdHai.TabIndex = 12
		Me.cmdHai.Text = "配達詳細(&H)..."
		Me.cmdHai.UseVisualStyleBackColor = False
		'
		'cmdRegi
		'
		Me.cmdRegi.BackColor = System.Drawing.SystemColors.Control
		Me.cmdRegi.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdRegi.Enabled = False
		Me.cmdRegi.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdRegi.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdRegi.Location = New System.Drawing.Point(536, 186)
		Me.cmdRegi.Name = "cmdRegi"
		Me.cmdRegi.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdRegi.Size = New System.Drawing.Size(105, 24)
		Me.cmdRegi.TabIndex = 13
		Me.cmdRegi.Text = "レジへ入金(&R)"
		Me.cmdRegi.UseVisualStyleBackColor = False
		'
		'cmdInMoney
		'
		Me.cmdInMoney.BackColor = System.Drawing.SystemColors.Control
		Me.cmdInMoney.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdInMoney.Enabled = False
		Me.cmdInMoney.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdInMoney.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdInMoney.Location = New System.Drawing.Point(40, 186)
		Me.cmdInMoney.Name = "cmdInMoney"
		Me.cmdInMoney.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdInMoney.Size = New System.Drawing.Size(113, 24)
		Me.cmdInMoney.TabIndex = 9
		Me.cmdInMoney.Text = "入金金額入力(&M)..."
		Me.cmdInMoney.UseVisualStyleBackColor = False
		'
		'cboInSyu
		'
		Me.cboInSyu.BackColor = System.Drawing.SystemColors.Window
		Me.cboInSyu.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboInSyu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboInSyu.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cboInSyu.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboInSyu.Location = New System.Drawing.Point(40, 16)
		Me.cboInSyu.Name = "cboInSyu"
		Me.cboInSyu.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboInSyu.Size = New System.Drawing.Size(113, 20)
		Me.cboInSyu.TabIndex = 8
		'
		'lsvIn
		'
		Me.lsvIn.BackColor = System.Drawing.SystemColors.Window
		Me.lsvIn.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lsvIn_ColumnHeader_1})
		Me.lsvIn.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lsvIn.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lsvIn.FullRowSelect = True
		Me.lsvIn.GridLines = True
		Me.lsvIn.HideSelection = False
		Me.lsvIn.Location = New System.Drawing.Point(8, 40)
		Me.lsvIn.MultiSelect = False
		Me.lsvIn.Name = "lsvIn"
		Me.lsvIn.Size = New System.Drawing.Size(145, 141)
		Me.lsvIn.TabIndex = 6
		Me.lsvIn.UseCompatibleStateImageBehavior = False
		Me.lsvIn.View = System.Windows.Forms.View.Details
		'
		'_lsvIn_ColumnHeader_1
		'
		Me._lsvIn_ColumnHeader_1.Text = "名前"
		Me._lsvIn_ColumnHeader_1.Width = 124
		'
		'lsvStaff
		'
		Me.lsvStaff.AllowColumnReorder = True
		Me.lsvStaff.BackColor = System.Drawing.SystemColors.Window
		Me.lsvStaff.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lsvStaff_ColumnHeader_1, Me._lsvStaff_ColumnHeader_2, Me._lsvStaff_ColumnHeader_3, Me._lsvStaff_ColumnHeader_4, Me._lsvStaff_ColumnHeader_5, Me._lsvStaff_ColumnHeader_6, Me._lsvStaff_ColumnHeader_7, Me._lsvStaff_ColumnHeader_8})
		Me.lsvStaff.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lsvStaff.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lsvStaff.FullRowSelect = True
		Me.lsvStaff.GridLines = True
		Me.lsvStaff.HideSelection = False
		Me.lsvStaff.LabelWrap = False
		Me.lsvStaff.Location = New System.Drawing.Point(168, 40)
		Me.lsvStaff.MultiSelect = False
		Me.lsvStaff.Name = "lsvStaff"
		Me.lsvStaff.Size = New System.Drawing.Size(497, 141)
		Me.lsvStaff.SmallImageList = Me.imlSmall
		Me.lsvStaff.Sorting = System.Windows.Forms.SortOrder.Descending
		Me.lsvStaff.TabIndex = 10
		Me.lsvStaff.UseCompatibleStateImageBehavior = False
		Me.lsvStaff.View = System.Windows.Forms.View.Details
		'
		'_lsvStaff_ColumnHeader_1
		'
		Me._lsvStaff_ColumnHeader_1.Text = "スタッフ名"
		Me._lsvStaff_ColumnHeader_1.Width = 93
		'
		'_lsvStaff_ColumnHeader_2
		'
		Me._lsvStaff_ColumnHeader_2.Text = "件数"
		Me._lsvStaff_ColumnHeader_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._lsvStaff_ColumnHeader_2.Width = 36
		'
		'_lsvStaff_ColumnHeader_3
		'
		Me._lsvStaff_ColumnHeader_3.Text = "売上金額"
		Me._lsvStaff_ColumnHeader_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_lsvStaff_ColumnHeader_4
		'
		Me._lsvStaff_ColumnHeader_4.Text = "割引"
		Me._lsvStaff_ColumnHeader_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me._lsvStaff_ColumnHeader_4.Width = 48
		'
		'_lsvStaff_ColumnHeader_5
		'
		Me._lsvStaff_ColumnHeader_5.Text = "売掛金"
		Me._lsvStaff_ColumnHeader_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me._lsvStaff_ColumnHeader_5.Width = 59
		'
		'_lsvStaff_ColumnHeader_6
		'
		Me._lsvStaff_ColumnHeader_6.Text = "集金合計"
		Me._lsvStaff_ColumnHeader_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_lsvStaff_ColumnHeader_7
		'
		Me._lsvStaff_ColumnHeader_7.Text = "釣銭持出"
		Me._lsvStaff_ColumnHeader_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_lsvStaff_ColumnHeader_8
		'
		Me._lsvStaff_ColumnHeader_8.Text = "手持現金"
		Me._lsvStaff_ColumnHeader_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'imlSmall
		'
		Me.imlSmall.ImageStream = CType(resources.GetObject("imlSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.imlSmall.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.imlSmall.Images.SetKeyName(0, "stock")
		Me.imlSmall.Images.SetKeyName(1, "keihi")
		Me.imlSmall.Images.SetKeyName(2, "user.ico")
		Me.imlSmall.Images.SetKeyName(3, "in")
		Me.imlSmall.Images.SetKeyName(4, "out")
		Me.imlSmall.Images.SetKeyName(5, "sumi")
		Me.imlSmall.Images.SetKeyName(6, "mi")
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(528, 24)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(129, 17)
		Me.Label4.TabIndex = 11
		Me.Label4.Text = "スタッフ別配達売上高："
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label2_2
		'
		Me._Label2_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_2.Location = New System.Drawing.Point(7, 19)
		Me._Label2_2.Name = "_Label2_2"
		Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2.Size = New System.Drawing.Size(35, 17)
		Me._Label2_2.TabIndex = 7
		Me._Label2_2.Text = "種別："
		'
		'fraOut
		'
		Me.fraOut.BackColor = System.Drawing.SystemColors.Control
		Me.fraOut.Controls.Add(Me.cmdMoney)
		Me.fraOut.Controls.Add(Me.cboSyu)
		Me.fraOut.Controls.Add(Me.lsvOut)
		Me.fraOut.Controls.Add(Me._Label2_0)
		Me.fraOut.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.fraOut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.fraOut.Location = New System.Drawing.Point(8, 8)
		Me.fraOut.Name = "fraOut"
		Me.fraOut.Padding = New System.Windows.Forms.Padding(0)
		Me.fraOut.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraOut.Size = New System.Drawing.Size(161, 249)
		Me.fraOut.TabIndex = 0
		Me.fraOut.TabStop = False
		Me.fraOut.Text = "出金処理"
		'
		'cmdMoney
		'
		Me.cmdMoney.BackColor = System.Drawing.SystemColors.Control
		Me.cmdMoney.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdMoney.Enabled = False
		Me.cmdMoney.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdMoney.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdMoney.Location = New System.Drawing.Point(40, 218)
		Me.cmdMoney.Name = "cmdMoney"
		Me.cmdMoney.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdMoney.Size = New System.Drawing.Size(113, 24)
		Me.cmdMoney.TabIndex = 4
		Me.cmdMoney.Text = "出金金額入力(&M)..."
		Me.cmdMoney.UseVisualStyleBackColor = False
		'
		'cboSyu
		'
		Me.cboSyu.BackColor = System.Drawing.SystemColors.Window
		Me.cboSyu.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboSyu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboSyu.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cboSyu.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboSyu.Location = New System.Drawing.Point(40, 16)
		Me.cboSyu.Name = "cboSyu"
		Me.cboSyu.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboSyu.Size = New System.Drawing.Size(113, 20)
		Me.cboSyu.TabIndex = 1
		'
		'lsvOut
		'
		Me.lsvOut.BackColor = System.Drawing.SystemColors.Window
		Me.lsvOut.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lsvOut_ColumnHeader_1})
		Me.lsvOut.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lsvOut.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lsvOut.FullRowSelect = True
		Me.lsvOut.GridLines = True
		Me.lsvOut.HideSelection = False
		Me.lsvOut.Location = New System.Drawing.Point(8, 40)
		Me.lsvOut.Name = "lsvOut"
		Me.lsvOut.Size = New System.Drawing.Size(145, 173)
		Me.lsvOut.SmallImageList = Me.imlSmall
		Me.lsvOut.TabIndex = 3
		Me.lsvOut.UseCompatibleStateImageBehavior = False
		Me.lsvOut.View = System.Windows.Forms.View.Details
		'
		'_lsvOut_ColumnHeader_1
		'
		Me._lsvOut_ColumnHeader_1.Text = "名前"
		Me._lsvOut_ColumnHeader_1.Width = 124
		'
		'_Label2_0
		'
		Me._Label2_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_0.Location = New System.Drawing.Point(7, 19)
		Me._Label2_0.Name = "_Label2_0"
		Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_0.Size = New System.Drawing.Size(35, 17)
		Me._Label2_0.TabIndex = 2
		Me._Label2_0.Text = "種別："
		'
		'frmOut
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(686, 484)
		Me.ControlBox = False
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.fraIn)
		Me.Controls.Add(Me.fraOut)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "frmOut"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "入出金管理"
		Me.Picture1.ResumeLayout(False)
		Me.fraIn.ResumeLayout(False)
		Me.fraOut.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
    Public WithEvents cmdMoney As System.Windows.Forms.Button
    Public WithEvents cboSyu As System.Windows.Forms.ComboBox
    Friend WithEvents dtpTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpMoney As System.Windows.Forms.DateTimePicker
#End Region
End Class
