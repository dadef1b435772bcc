<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmOutSet
#Region "Windows フォーム デザイナによって生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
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
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents mnuStockAdd As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuStockChange As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuStockDel As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuStock As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuKeihiAdd As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuKeihiChange As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuKeihiDel As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuKeihi As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public WithEvents _cmdSave_0 As System.Windows.Forms.Button
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents _cmdSave_1 As System.Windows.Forms.Button
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Picture3 As System.Windows.Forms.Panel
	Public WithEvents tvwKeihi As System.Windows.Forms.TreeView
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents lblSort As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents tvwStock As System.Windows.Forms.TreeView
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Friend WithEvents btnKeihiAdd As System.Windows.Forms.Button
	Friend WithEvents btnStockAdd As System.Windows.Forms.Button
	Friend WithEvents btnKeihiChange As System.Windows.Forms.Button
	Friend WithEvents btnStockChange As System.Windows.Forms.Button
	Friend WithEvents btnKeihiDel As System.Windows.Forms.Button
	Friend WithEvents btnStockDel As System.Windows.Forms.Button
	Friend WithEvents btnStockSort As System.Windows.Forms.Button
	Friend WithEvents btnStockDown As System.Windows.Forms.Button
	Friend WithEvents btnStockUp As System.Windows.Forms.Button
	Friend WithEvents btnKeihiSort As System.Windows.Forms.Button
	Friend WithEvents btnKeihiDown As System.Windows.Forms.Button
	Friend WithEvents btnKeihiUp As System.Windows.Forms.Button
	Friend WithEvents iml24 As System.Windows.Forms.ImageList
	Public WithEvents imlSmall As System.Windows.Forms.ImageList
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOutSet))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip
		Me.mnuStock = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuStockAdd = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuStockChange = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuStockDel = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuKeihi = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuKeihiAdd = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuKeihiChange = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuKeihiDel = New System.Windows.Forms.ToolStripMenuItem
		Me._cmdSave_0 = New System.Windows.Forms.Button
		Me.cmdCancel = New System.Windows.Forms.Button
		Me._cmdSave_1 = New System.Windows.Forms.Button
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.Picture3 = New System.Windows.Forms.Panel
		Me.btnKeihiSort = New System.Windows.Forms.Button
		Me.imlSmall = New System.Windows.Forms.ImageList(Me.components)
		Me.btnKeihiDown = New System.Windows.Forms.Button
		Me.iml24 = New System.Windows.Forms.ImageList(Me.components)
		Me.btnKeihiUp = New System.Windows.Forms.Button
		Me.btnKeihiDel = New System.Windows.Forms.Button
		Me.btnKeihiChange = New System.Windows.Forms.Button
		Me.btnKeihiAdd = New System.Windows.Forms.Button
		Me.Label2 = New System.Windows.Forms.Label
		Me.tvwKeihi = New System.Windows.Forms.TreeView
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Picture1 = New System.Windows.Forms.Panel
		Me.btnStockSort = New System.Windows.Forms.Button
		Me.btnStockDown = New System.Windows.Forms.Button
		Me.btnStockUp = New System.Windows.Forms.Button
		Me.btnStockDel = New System.Windows.Forms.Button
		Me.btnStockChange = New System.Windows.Forms.Button
		Me.btnStockAdd = New System.Windows.Forms.Button
		Me.lblSort = New System.Windows.Forms.Label
		Me.tvwStock = New System.Windows.Forms.TreeView
		Me.MainMenu1.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Picture3.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.Picture1.SuspendLayout()
		Me.SuspendLayout()
		'
		'MainMenu1
		'
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStock, Me.mnuKeihi})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Size = New System.Drawing.Size(719, 24)
		Me.MainMenu1.TabIndex = 5
		'
		'mnuStock
		'
		Me.mnuStock.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStockAdd, Me.mnuStockChange, Me.mnuStockDel})
		Me.mnuStock.Name = "mnuStock"
		Me.mnuStock.Size = New System.Drawing.Size(92, 20)
		Me.mnuStock.Text = "仕入先設定(&S)"
		'
		'mnuStockAdd
		'
		Me.mnuStockAdd.Name = "mnuStockAdd"
		Me.mnuStockAdd.Size = New System.Drawing.Size(146, 22)
		Me.mnuStockAdd.Text = "仕入先追加(&A)"
		'
		'mnuStockChange
		'
		Me.mnuStockChange.Enabled = False
		Me.mnuStockChange.Name = "mnuStockChange"
		Me.mnuStockChange.Size = New System.Drawing.Size(146, 22)
		Me.mnuStockChange.Text = "変更(&M)"
		'
		'mnuStockDel
		'
		Me.mnuStockDel.Enabled = False
		Me.mnuStockDel.Name = "mnuStockDel"
		Me.mnuStockDel.Size = New System.Drawing.Size(146, 22)
		Me.mnuStockDel.Text = "削除(&D)"
		'
		'mnuKeihi
		'
		Me.mnuKeihi.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKeihiAdd, Me.mnuKeihiChange, Me.mnuKeihiDel})
		Me.mnuKeihi.Name = "mnuKeihi"
		Me.mnuKeihi.Size = New System.Drawing.Size(80, 20)
		Me.mnuKeihi.Text = "経費設定(&K)"
		'
		'mnuKeihiAdd
		'
		Me.mnuKeihiAdd.Name = "mnuKeihiAdd"
		Me.mnuKeihiAdd.Size = New System.Drawing.Size(158, 22)
		Me.mnuKeihiAdd.Text = "経費項目追加(&A)"
		'
		'mnuKeihiChange
		'
		Me.mnuKeihiChange.Enabled = False
		Me.mnuKeihiChange.Name = "mnuKeihiChange"
		Me.mnuKeihiChange.Size = New System.Drawing.Size(158, 22)
		Me.mnuKeihiChange.Text = "変更(&M)"
		'
		'mnuKeihiDel
		'
		Me.mnuKeihiDel.Enabled = False
		Me.mnuKeihiDel.Name = "mnuKeihiDel"
		Me.mnuKeihiDel.Size = New System.Drawing.Size(158, 22)
		Me.mnuKeihiDel.Text = "削除(&D)"
		'
		'_cmdSave_0
		'
		Me._cmdSave_0.BackColor = System.Drawing.SystemColors.Control
		Me._cmdSave_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdSave_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdSave_0.Location = New System.Drawing.Point(432, 440)
		Me._cmdSave_0.Name = "_cmdSave_0"
		Me._cmdSave_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdSave_0.Size = New System.Drawing.Size(81, 25)
		Me._cmdSave_0.TabIndex = 0
		Me._cmdSave_0.Tag = "0"
		Me._cmdSave_0.Text = "OK"
		Me._cmdSave_0.UseVisualStyleBackColor = False
		'
		'cmdCancel
		'
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(616, 440)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(73, 25)
		Me.cmdCancel.TabIndex = 2
		Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
		Me.cmdCancel.UseVisualStyleBackColor = False
		'
		'_cmdSave_1
		'
		Me._cmdSave_1.BackColor = System.Drawing.SystemColors.Control
		Me._cmdSave_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdSave_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdSave_1.Location = New System.Drawing.Point(520, 440)
		Me._cmdSave_1.Name = "_cmdSave_1"
		Me._cmdSave_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdSave_1.Size = New System.Drawing.Size(81, 25)
		Me._cmdSave_1.TabIndex = 1
		Me._cmdSave_1.Tag = "1"
		Me._cmdSave_1.Text = "適用(&A)"
		Me._cmdSave_1.UseVisualStyleBackColor = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.Picture3)
		Me.Frame2.Controls.Add(Me.tvwKeihi)
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(360, 32)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(355, 398)
		Me.Frame2.TabIndex = 4
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "経費設定"
		'
		'Picture3
		'
		Me.Picture3.BackColor = System.Drawing.SystemColors.Control
		Me.Picture3.Controls.Add(Me.btnKeihiSort)
		Me.Picture3.Controls.Add(Me.btnKeihiDown)
		Me.Picture3.Controls.Add(Me.btnKeihiUp)
		Me.Picture3.Controls.Add(Me.btnKeihiDel)
		Me.Picture3.Controls.Add(Me.btnKeihiChange)
		Me.Picture3.Controls.Add(Me.btnKeihiAdd)
		Me.Picture3.Controls.Add(Me.Label2)
		Me.Picture3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Picture3.Location = New System.Drawing.Point(232, 24)
		Me.Picture3.Name = "Picture3"
		Me.Picture3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture3.Size = New System.Drawing.Size(120, 204)
		Me.Picture3.TabIndex = 12
		Me.Picture3.TabStop = True
		'
		'btnKeihiSort
		'
		Me.btnKeihiSort.BackColor = System.Drawing.Color.Transparent
		Me.btnKeihiSort.Enabled = False
		Me.btnKeihiSort.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
		Me.btnKeihiSort.FlatAppearance.BorderSize = 0
		Me.btnKeihiSort.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
		Me.btnKeihiSort.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
		Me.btnKeihiSort.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnKeihiSort.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnKeihiSort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnKeihiSort.ImageIndex = 2
		Me.btnKeihiSort.ImageList = Me.imlSmall
		Me.btnKeihiSort.Location = New System.Drawing.Point(2, 156)
		Me.btnKeihiSort.Name = "btnKeihiSort"
		Me.btnKeihiSort.Size = New System.Drawing.Size(112, 26)
		Me.btnKeihiSort.TabIndex = 22
		Me.btnKeihiSort.Text = "50音順"
		Me.btnKeihiSort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnKeihiSort.UseVisualStyleBackColor = False
		'
		'imlSmall
		'
		Me.imlSmall.ImageStream = CType(resources.GetObject("imlSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.imlSmall.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.imlSmall.Images.SetKeyName(0, "")
		Me.imlSmall.Images.SetKeyName(1, "16c.ico")
		Me.imlSmall.Images.SetKeyName(2, "")
		'
		'btnKeihiDown
		'
		Me.btnKeihiDown.BackColor = System.Drawing.Color.Transparent
		Me.btnKeihiDown.Enabled = False
		Me.btnKeihiDown.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
		Me.btnKeihiDown.FlatAppearance.BorderSize = 0
		Me.btnKeihiDown.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
		Me.btnKeihiDown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
		Me.btnKeihiDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnKeihiDown.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnKeihiDown.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnKeihiDown.ImageIndex = 4
		Me.btnKeihiDown.ImageList = Me.iml24
		Me.btnKeihiDown.Location = New System.Drawing.Point(59, 124)
		Me.btnKeihiDown.Name = "btnKeihiDown"
		Me.btnKeihiDown.Size = New System.Drawing.Size(60, 26)
		Me.btnKeihiDown.TabIndex = 21
		Me.btnKeihiDown.Tag = "1"
		Me.btnKeihiDown.Text = "下へ"
		Me.btnKeihiDown.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnKeihiDown.UseVisualStyleBackColor = False
		'
		'iml24
		'
		Me.iml24.ImageStream = CType(resources.GetObject("iml24.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.iml24.TransparentColor = System.Drawing.Color.Transparent
		Me.iml24.Images.SetKeyName(0, "Settings.ico")
		Me.iml24.Images.SetKeyName(1, "delete.ico")
		Me.iml24.Images.SetKeyName(2, "327_Options.ico")
		Me.iml24.Images.SetKeyName(3, "112_UpArrowShort_Blue.ico")
		Me.iml24.Images.SetKeyName(4, "112_DownArrowShort_Blue.ico")
		'
		'btnKeihiUp
		'
		Me.btnKeihiUp.BackColor = System.Drawing.Color.Transparent
		Me.btnKeihiUp.Enabled = False
		Me.btnKeihiUp.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
		Me.btnKeihiUp.FlatAppearance.BorderSize = 0
		Me.btnKeihiUp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
		Me.btnKeihiUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
		Me.btnKeihiUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnKeihiUp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnKeihiUp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnKeihiUp.ImageIndex = 3
		Me.btnKeihiUp.ImageList = Me.iml24
		Me.btnKeihiUp.Location = New System.Drawing.Point(1, 124)
		Me.btnKeihiUp.Name = "btnKeihiUp"
		Me.btnKeihiUp.Size = New System.Drawing.Size(60, 26)
		Me.btnKeihiUp.TabIndex = 20
		Me.btnKeihiUp.Tag = "0"
		Me.btnKeihiUp.Text = "上へ"
		Me.btnKeihiUp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnKeihiUp.UseVisualStyleBackColor = False
		'
		'btnKeihiDel
		'
		Me.btnKeihiDel.BackColor = System.Drawing.Color.Transparent
		Me.btnKeihiDel.Enabled = False
		Me.btnKeihiDel.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
		Me.btnKeihiDel.FlatAppearance.BorderSize = 0
		Me.btnKeihiDel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
		Me.btnKeihiDel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
		Me.btnKeihiDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnKeihiDel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnKeihiDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnKeihiDel.ImageIndex = 1
		Me.btnKeihiDel.ImageList = Me.iml24
		Me.btnKeihiDel.Location = New System.Drawing.Point(2, 67)
		Me.btnKeihiDel.Name = "btnKeihiDel"
		Me.btnKeihiDel.Size = New System.Drawing.Size(112, 26)
		Me.btnKeihiDel.TabIndex = 19
		Me.btnKeihiDel.Text = "削除"
		Me.btnKeihiDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnKeihiDel.UseVisualStyleBackColor = False
		'
		'btnKeihiChange
		'
		Me.btnKeihiChange.BackColor = System.Drawing.Color.Transparent
		Me.btnKeihiChange.Enabled = False
		Me.btnKeihiChange.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
		Me.btnKeihiChange.FlatAppearance.BorderSize = 0
		Me.btnKeihiChange.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
		Me.btnKeihiChange.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
		Me.btnKeihiChange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnKeihiChange.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnKeihiChange.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnKeihiChange.ImageIndex = 2
		Me.btnKeihiChange.ImageList = Me.iml24
		Me.btnKeihiChange.Location = New System.Drawing.Point(3, 35)
		Me.btnKeihiChange.Name = "btnKeihiChange"
		Me.btnKeihiChange.Size = New System.Drawing.Size(112, 26)
		Me.btnKeihiChange.TabIndex = 18
		Me.btnKeihiChange.Text = "変更"
		Me.btnKeihiChange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnKeihiChange.UseVisualStyleBackColor = False
		'
		'btnKeihiAdd
		'
		Me.btnKeihiAdd.BackColor = System.Drawing.Color.Transparent
		Me.btnKeihiAdd.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
		Me.btnKeihiAdd.FlatAppearance.BorderSize = 0
		Me.btnKeihiAdd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
		Me.btnKeihiAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
		Me.btnKeihiAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnKeihiAdd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnKeihiAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnKeihiAdd.ImageIndex = 0
		Me.btnKeihiAdd.ImageList = Me.iml24
		Me.btnKeihiAdd.Location = New System.Drawing.Point(2, 3)
		Me.btnKeihiAdd.Name = "btnKeihiAdd"
		Me.btnKeihiAdd.Size = New System.Drawing.Size(112, 26)
		Me.btnKeihiAdd.TabIndex = 17
		Me.btnKeihiAdd.Text = "経費項目追加"
		Me.btnKeihiAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnKeihiAdd.UseVisualStyleBackColor = False
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(8, 110)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(49, 17)
		Me.Label2.TabIndex = 16
		Me.Label2.Text = "並び順："
		'
		'tvwKeihi
		'
		Me.tvwKeihi.HideSelection = False
		Me.tvwKeihi.ImageIndex = 0
		Me.tvwKeihi.ImageList = Me.imlSmall
		Me.tvwKeihi.Indent = 24
		Me.tvwKeihi.Location = New System.Drawing.Point(8, 24)
		Me.tvwKeihi.Name = "tvwKeihi"
		Me.tvwKeihi.SelectedImageIndex = 0
		Me.tvwKeihi.ShowRootLines = False
		Me.tvwKeihi.Size = New System.Drawing.Size(217, 361)
		Me.tvwKeihi.TabIndex = 11
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.Picture1)
		Me.Frame1.Controls.Add(Me.tvwStock)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(8, 32)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(345, 398)
		Me.Frame1.TabIndex = 3
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "仕入先設定"
		'
		'Picture1
		'
		Me.Picture1.BackColor = System.Drawing.SystemColors.Control
		Me.Picture1.Controls.Add(Me.btnStockSort)
		Me.Picture1.Controls.Add(Me.btnStockDown)
		Me.Picture1.Controls.Add(Me.btnStockUp)
		Me.Picture1.Controls.Add(Me.btnStockDel)
		Me.Picture1.Controls.Add(Me.btnStockChange)
		Me.Picture1.Controls.Add(Me.btnStockAdd)
		Me.Picture1.Controls.Add(Me.lblSort)
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Picture1.Location = New System.Drawing.Point(232, 24)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(105, 215)
		Me.Picture1.TabIndex = 6
		Me.Picture1.TabStop = True
		'
		'btnStockSort
		'
		Me.btnStockSort.BackColor = System.Drawing.Color.Transparent
		Me.btnStockSort.Enabled = False
		Me.btnStockSort.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
		Me.btnStockSort.FlatAppearance.BorderSize = 0
		Me.btnStockSort.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
		Me.btnStockSort.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
		Me.btnStockSort.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnStockSort.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnStockSort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnStockSort.ImageIndex = 2
		Me.btnStockSort.ImageList = Me.imlSmall
		Me.btnStockSort.Location = New System.Drawing.Point(2, 156)
		Me.btnStockSort.Name = "btnStockSort"
		Me.btnStockSort.Size = New System.Drawing.Size(100, 26)
		Me.btnStockSort.TabIndex = 16
		Me.btnStockSort.Text = "50音順"
		Me.btnStockSort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnStockSort.UseVisualStyleBackColor = False
		'
		'btnStockDown
		'
		Me.btnStockDown.BackColor = System.Drawing.Color.Transparent
		Me.btnStockDown.Enabled = False
		Me.btnStockDown.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
		Me.btnStockDown.FlatAppearance.BorderSize = 0
		Me.btnStockDown.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
		Me.btnStockDown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
		Me.btnStockDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnStockDown.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnStockDown.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnStockDown.ImageIndex = 4
		Me.btnStockDown.ImageList = Me.iml24
		Me.btnStockDown.Location = New System.Drawing.Point(53, 124)
		Me.btnStockDown.Name = "btnStockDown"
		Me.btnStockDown.Size = New System.Drawing.Size(60, 26)
		Me.btnStockDown.TabIndex = 15
		Me.btnStockDown.Tag = "1"
		Me.btnStockDown.Text = "下へ"
		Me.btnStockDown.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnStockDown.UseVisualStyleBackColor = False
		'
		'btnStockUp
		'
		Me.btnStockUp.BackColor = System.Drawing.Color.Transparent
		Me.btnStockUp.Enabled = False
		Me.btnStockUp.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
		Me.btnStockUp.FlatAppearance.BorderSize = 0
		Me.btnStockUp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
		Me.btnStockUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
		Me.btnStockUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnStockUp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnStockUp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnStockUp.ImageIndex = 3
		Me.btnStockUp.ImageList = Me.iml24
		Me.btnStockUp.Location = New System.Drawing.Point(-5, 124)
		Me.btnStockUp.Name = "btnStockUp"
		Me.btnStockUp.Size = New System.Drawing.Size(60, 26)
		Me.btnStockUp.TabIndex = 14
		Me.btnStockUp.Tag = "0"
		Me.btnStockUp.Text = "上へ"
		Me.btnStockUp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnStockUp.UseVisualStyleBackColor = False
		'
		'btnStockDel
		'
		Me.btnStockDel.BackColor = System.Drawing.Color.Transparent
		Me.btnStockDel.Enabled = False
		Me.btnStockDel.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
		Me.btnStockDel.FlatAppearance.BorderSize = 0
		Me.btnStockDel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
		Me.btnStockDel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
		Me.btnStockDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnStockDel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnStockDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnStockDel.ImageIndex = 1
		Me.btnStockDel.ImageList = Me.iml24
		Me.btnStockDel.Location = New System.Drawing.Point(2, 67)
		Me.btnStockDel.Name = "btnStockDel"
		Me.btnStockDel.Size = New System.Drawing.Size(100, 26)
		Me.btnStockDel.TabIndex = 13
		Me.btnStockDel.Text = "削除"
		Me.btnStockDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnStockDel.UseVisualStyleBackColor = False
		'
		'btnStockChange
		'
		Me.btnStockChange.BackColor = System.Drawing.Color.Transparent
		Me.btnStockChange.Enabled = False
		Me.btnStockChange.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
		Me.btnStockChange.FlatAppearance.BorderSize = 0
		Me.btnStockChange.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
		Me.btnStockChange.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
		Me.btnStockChange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnStockChange.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnStockChange.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnStockChange.ImageIndex = 2
		Me.btnStockChange.ImageList = Me.iml24
		Me.btnStockChange.Location = New System.Drawing.Point(3, 35)
		Me.btnStockChange.Name = "btnStockChange"
		Me.btnStockChange.Size = New System.Drawing.Size(100, 26)
		Me.btnStockChange.TabIndex = 12
		Me.btnStockChange.Text = "変更"
		Me.btnStockChange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnStockChange.UseVisualStyleBackColor = False
		'
		'btnStockAdd
		'
		Me.btnStockAdd.BackColor = System.Drawing.Color.Transparent
		Me.btnStockAdd.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
		Me.btnStockAdd.FlatAppearance.BorderSize = 0
		Me.btnStockAdd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
		Me.btnStockAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
		Me.btnStockAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnStockAdd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnStockAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnStockAdd.ImageIndex = 0
		Me.btnStockAdd.ImageList = Me.iml24
		Me.btnStockAdd.Location = New System.Drawing.Point(2, 3)
		Me.btnStockAdd.Name = "btnStockAdd"
		Me.btnStockAdd.Size = New System.Drawing.Size(100, 26)
		Me.btnStockAdd.TabIndex = 11
		Me.btnStockAdd.Text = "仕入先追加"
		Me.btnStockAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnStockAdd.UseVisualStyleBackColor = False
		'
		'lblSort
		'
		Me.lblSort.BackColor = System.Drawing.SystemColors.Control
		Me.lblSort.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSort.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSort.Location = New System.Drawing.Point(8, 110)
		Me.lblSort.Name = "lblSort"
		Me.lblSort.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSort.Size = New System.Drawing.Size(49, 17)
		Me.lblSort.TabIndex = 10
		Me.lblSort.Text = "並び順："
		'
		'tvwStock
		'
		Me.tvwStock.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.tvwStock.HideSelection = False
		Me.tvwStock.ImageIndex = 0
		Me.tvwStock.ImageList = Me.imlSmall
		Me.tvwStock.Indent = 24
		Me.tvwStock.Location = New System.Drawing.Point(8, 24)
		Me.tvwStock.Name = "tvwStock"
		Me.tvwStock.SelectedImageIndex = 0
		Me.tvwStock.ShowRootLines = False
		Me.tvwStock.Size = New System.Drawing.Size(217, 361)
		Me.tvwStock.TabIndex = 5
		'
		'frmOutSet
		'
		Me.AcceptButton = Me._cmdSave_0
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(719, 474)
		Me.Controls.Add(Me._cmdSave_0)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me._cmdSave_1)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.MainMenu1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 41)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmOutSet"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "出金項目設定"
		Me.MainMenu1.ResumeLayout(False)
		Me.MainMenu1.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		Me.Picture3.ResumeLayout(False)
		Me.Frame1.ResumeLayout(False)
		Me.Picture1.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
