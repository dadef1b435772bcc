<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShienSet
#Region "Windows フォーム デザイナによって生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form は dispose をオーバーライドして、コンポーネント一覧をクリーンアップします。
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
	Public WithEvents mnuAdd As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuChange As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuDel As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuTree As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSiteiAdd As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSiteiChange As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSiteiDel As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSitei As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuAddressAdd As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuAddressDel As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuAddress As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public WithEvents Picture2 As System.Windows.Forms.Panel
	Public WithEvents tvwAddress As System.Windows.Forms.TreeView
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents _cmdSave_1 As System.Windows.Forms.Button
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Picture3 As System.Windows.Forms.Panel
	Public WithEvents tvwSitei As System.Windows.Forms.TreeView
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents lblSort As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents imlSmall As System.Windows.Forms.ImageList
	Public WithEvents tvwBuilding As System.Windows.Forms.TreeView
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents _cmdSave_0 As System.Windows.Forms.Button
    Friend WithEvents iml24 As System.Windows.Forms.ImageList
    Friend WithEvents btnManAdd As System.Windows.Forms.Button
    Friend WithEvents btnManSort As System.Windows.Forms.Button
    Friend WithEvents btnManDown As System.Windows.Forms.Button
    Friend WithEvents btnManUp As System.Windows.Forms.Button
    Friend WithEvents btnManDel As System.Windows.Forms.Button
    Friend WithEvents btnManChange As System.Windows.Forms.Button
    Friend WithEvents btnSiteiSort As System.Windows.Forms.Button
    Friend WithEvents btnSiteiDown As System.Windows.Forms.Button
    Friend WithEvents btnSiteiUp As System.Windows.Forms.Button
    Friend WithEvents btnSiteiDel As System.Windows.Forms.Button
    Friend WithEvents btnSiteiChange As System.Windows.Forms.Button
    Friend WithEvents btnSiteiAdd As System.Windows.Forms.Button
    Friend WithEvents btnAddressDel As System.Windows.Forms.Button
    Friend WithEvents btnAddressAdd As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuBuildingImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBuildingExport As System.Windows.Forms.ToolStripMenuItem
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmShienSet))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.mnuTree = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuChange = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDel = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuBuildingImport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBuildingExport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSitei = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSiteiAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSiteiChange = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSiteiDel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAddress = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAddressAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAddressDel = New System.Windows.Forms.ToolStripMenuItem
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Picture2 = New System.Windows.Forms.Panel
        Me.btnAddressDel = New System.Windows.Forms.Button
        Me.iml24 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnAddressAdd = New System.Windows.Forms.Button
        Me.tvwAddress = New System.Windows.Forms.TreeView
        Me.imlSmall = New System.Windows.Forms.ImageList(Me.components)
        Me._cmdSave_1 = New System.Windows.Forms.Button
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.Picture3 = New System.Windows.Forms.Panel
        Me.btnSiteiSort = New System.Windows.Forms.Button
        Me.btnSiteiDown = New System.Windows.Forms.Button
        Me.btnSiteiUp = New System.Windows.Forms.Button
        Me.btnSiteiDel = New System.Windows.Forms.Button
        Me.btnSiteiChange = New System.Windows.Forms.Button
        Me.btnSiteiAdd = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.tvwSitei = New System.Windows.Forms.TreeView
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.btnManSort = New System.Windows.Forms.Button
        Me.btnManDown = New System.Windows.Forms.Button
        Me.btnManUp = New System.Windows.Forms.Button
        Me.btnManDel = New System.Windows.Forms.Button
        Me.btnManChange = New System.Windows.Forms.Button
        Me.btnManAdd = New System.Windows.Forms.Button
        Me.lblSort = New System.Windows.Forms.Label
        Me.tvwBuilding = New System.Windows.Forms.TreeView
        Me._cmdSave_0 = New System.Windows.Forms.Button
        Me.MainMenu1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Picture2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Picture3.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Picture1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTree, Me.mnuSitei, Me.mnuAddress})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(784, 24)
        Me.MainMenu1.TabIndex = 18
        '
        'mnuTree
        '
        Me.mnuTree.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAdd, Me.mnuChange, Me.mnuDel, Me.ToolStripSeparator1, Me.mnuBuildingImport, Me.mnuBuildingExport})
        Me.mnuTree.Name = "mnuTree"
        Me.mnuTree.Size = New System.Drawing.Size(125, 20)
        Me.mnuTree.Text = "マンション名等設定(&M)"
        '
        'mnuAdd
        '
        Me.mnuAdd.Name = "mnuAdd"
        Me.mnuAdd.Size = New System.Drawing.Size(232, 22)
        Me.mnuAdd.Text = "項目追加(&A)"
        '
        'mnuChange
        '
        Me.mnuChange.Enabled = False
        Me.mnuChange.Name = "mnuChange"
        Me.mnuChange.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.mnuChange.Size = New System.Drawing.Size(232, 22)
        Me.mnuChange.Text = "変更(&M)"
        '
        'mnuDel
        '
        Me.mnuDel.Enabled = False
        Me.mnuDel.Name = "mnuDel"
        Me.mnuDel.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.mnuDel.Size = New System.Drawing.Size(232, 22)
        Me.mnuDel.Text = "削除(&D)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(229, 6)
        '
        'mnuBuildingImport
        '
        Me.mnuBuildingImport.Name = "mnuBuildingImport"
        Me.mnuBuildingImport.Size = New System.Drawing.Size(232, 22)
        Me.mnuBuildingImport.Text = "マンション名データのインポート(&I)"
        '
        'mnuBuildingExport
        '
        Me.mnuBuildingExport.Name = "mnuBuildingExport"
        Me.mnuBuildingExport.Size = New System.Drawing.Size(232, 22)
        Me.mnuBuildingExport.Text = "マンション名データのエクスポート(&E)"
        '
        'mnuSitei
        '
        Me.mnuSitei.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSiteiAdd, Me.mnuSiteiChange, Me.mnuSiteiDel})
        Me.mnuSitei.Name = "mnuSitei"
        Me.mnuSitei.Size = New System.Drawing.Size(116, 20)
        Me.mnuSitei.Text = "特定配達先設定(&T)"
        '
        'mnuSiteiAdd
        '
        Me.mnuSiteiAdd.Name = "mnuSiteiAdd"
        Me.mnuSiteiAdd.Size = New System.Drawing.Size(170, 22)
        Me.mnuSiteiAdd.Text = "特定配達先追加(&A)"
        '
        'mnuSiteiChange
        '
        Me.mnuSiteiChange.Enabled = False
        Me.mnuSiteiChange.Name = "mnuSiteiChange"
        Me.mnuSiteiChange.Size = New System.Drawing.Size(170, 22)
        Me.mnuSiteiChange.Text = "変更(&M)"
        '
        'mnuSiteiDel
        '
        Me.mnuSiteiDel.Enabled = False
        Me.mnuSiteiDel.Name = "mnuSiteiDel"
        Me.mnuSiteiDel.Size = New System.Drawing.Size(170, 22)
        Me.mnuSiteiDel.Text = "削除(&D)"
        '
        'mnuAddress
        '
        Me.mnuAddress.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAddressAdd, Me.mnuAddressDel})
        Me.mnuAddress.Name = "mnuAddress"
        Me.mnuAddress.Size = New System.Drawing.Size(80, 20)
        Me.mnuAddress.Text = "地名設定(&Z)"
        '
        'mnuAddressAdd
        '
        Me.mnuAddressAdd.Name = "mnuAddressAdd"
        Me.mnuAddressAdd.Size = New System.Drawing.Size(134, 22)
        Me.mnuAddressAdd.Text = "地名追加(&A)"
        '
        'mnuAddressDel
        '
        Me.mnuAddressDel.Enabled = False
        Me.mnuAddressDel.Name = "mnuAddressDel"
        Me.mnuAddressDel.Size = New System.Drawing.Size(134, 22)
        Me.mnuAddressDel.Text = "削除(&D)"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Picture2)
        Me.Frame2.Controls.Add(Me.tvwAddress)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(438, 264)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(339, 137)
        Me.Frame2.TabIndex = 17
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "地名設定"
        '
        'Picture2
        '
        Me.Picture2.BackColor = System.Drawing.SystemColors.Control
        Me.Picture2.Controls.Add(Me.btnAddressDel)
        Me.Picture2.Controls.Add(Me.btnAddressAdd)
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture2.Location = New System.Drawing.Point(222, 24)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture2.Size = New System.Drawing.Size(110, 97)
        Me.Picture2.TabIndex = 19
        Me.Picture2.TabStop = True
        '
        'btnAddressDel
        '
        Me.btnAddressDel.BackColor = System.Drawing.Color.Transparent
        Me.btnAddressDel.Enabled = False
        Me.btnAddressDel.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnAddressDel.FlatAppearance.BorderSize = 0
        Me.btnAddressDel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnAddressDel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnAddressDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddressDel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnAddressDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddressDel.ImageIndex = 1
        Me.btnAddressDel.ImageList = Me.iml24
        Me.btnAddressDel.Location = New System.Drawing.Point(2, 38)
        Me.btnAddressDel.Name = "btnAddressDel"
        Me.btnAddressDel.Size = New System.Drawing.Size(100, 27)
        Me.btnAddressDel.TabIndex = 12
        Me.btnAddressDel.Text = "削除"
        Me.btnAddressDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddressDel.UseVisualStyleBackColor = False
        '
        'iml24
        '
        Me.iml24.ImageStream = CType(resources.GetObject("iml24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iml24.TransparentColor = System.Drawing.Color.Transparent
        Me.iml24.Images.SetKeyName(0, "users.ico")
        Me.iml24.Images.SetKeyName(1, "delete.ico")
        Me.iml24.Images.SetKeyName(2, "327_Options.ico")
        Me.iml24.Images.SetKeyName(3, "112_UpArrowShort_Blue.ico")
        Me.iml24.Images.SetKeyName(4, "112_DownArrowShort_Blue.ico")
        Me.iml24.Images.SetKeyName(5, "Keys.ico")
        Me.iml24.Images.SetKeyName(6, "Book_JournalwPen.ico")
        Me.iml24.Images.SetKeyName(7, "post.ico")
        '
        'btnAddressAdd
        '
        Me.btnAddressAdd.BackColor = System.Drawing.Color.Transparent
        Me.btnAddressAdd.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnAddressAdd.FlatAppearance.BorderSize = 0
        Me.btnAddressAdd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnAddressAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnAddressAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddressAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnAddressAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddressAdd.ImageIndex = 7
        Me.btnAddressAdd.ImageList = Me.iml24
        Me.btnAddressAdd.Location = New System.Drawing.Point(2, 6)
        Me.btnAddressAdd.Name = "btnAddressAdd"
        Me.btnAddressAdd.Size = New System.Drawing.Size(100, 26)
        Me.btnAddressAdd.TabIndex = 8
        Me.btnAddressAdd.Text = "地名追加"
        Me.btnAddressAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddressAdd.UseVisualStyleBackColor = False
        '
        'tvwAddress
        '
        Me.tvwAddress.HideSelection = False
        Me.tvwAddress.ImageIndex = 1
        Me.tvwAddress.ImageList = Me.imlSmall
        Me.tvwAddress.Indent = 24
        Me.tvwAddress.Location = New System.Drawing.Point(8, 24)
        Me.tvwAddress.Name = "tvwAddress"
        Me.tvwAddress.SelectedImageIndex = 1
        Me.tvwAddress.ShowRootLines = False
        Me.tvwAddress.Size = New System.Drawing.Size(207, 105)
        Me.tvwAddress.TabIndex = 18
        '
        'imlSmall
        '
        Me.imlSmall.ImageStream = CType(resources.GetObject("imlSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlSmall.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.imlSmall.Images.SetKeyName(0, "005_Task.ico")
        Me.imlSmall.Images.SetKeyName(1, "")
        Me.imlSmall.Images.SetKeyName(2, "Keys.ico")
        Me.imlSmall.Images.SetKeyName(3, "Book_JournalwPen.ico")
        Me.imlSmall.Images.SetKeyName(4, "post.ico")
        Me.imlSmall.Images.SetKeyName(5, "")
        '
        '_cmdSave_1
        '
        Me._cmdSave_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdSave_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdSave_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdSave_1.Location = New System.Drawing.Point(544, 408)
        Me._cmdSave_1.Name = "_cmdSave_1"
        Me._cmdSave_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdSave_1.Size = New System.Drawing.Size(81, 25)
        Me._cmdSave_1.TabIndex = 16
        Me._cmdSave_1.Tag = "1"
        Me._cmdSave_1.Text = "適用(&A)"
        Me._cmdSave_1.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.Picture3)
        Me.Frame3.Controls.Add(Me.tvwSitei)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(438, 32)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(339, 225)
        Me.Frame3.TabIndex = 8
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "特定配達先設定"
        '
        'Picture3
        '
        Me.Picture3.BackColor = System.Drawing.SystemColors.Control
        Me.Picture3.Controls.Add(Me.btnSiteiSort)
        Me.Picture3.Controls.Add(Me.btnSiteiDown)
        Me.Picture3.Controls.Add(Me.btnSiteiUp)
        Me.Picture3.Controls.Add(Me.btnSiteiDel)
        Me.Picture3.Controls.Add(Me.btnSiteiChange)
        Me.Picture3.Controls.Add(Me.btnSiteiAdd)
        Me.Picture3.Controls.Add(Me.Label2)
        Me.Picture3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture3.Location = New System.Drawing.Point(222, 24)
        Me.Picture3.Name = "Picture3"
        Me.Picture3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture3.Size = New System.Drawing.Size(110, 198)
        Me.Picture3.TabIndex = 10
        Me.Picture3.TabStop = True
        '
        'btnSiteiSort
        '
        Me.btnSiteiSort.BackColor = System.Drawing.Color.Transparent
        Me.btnSiteiSort.Enabled = False
        Me.btnSiteiSort.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnSiteiSort.FlatAppearance.BorderSize = 0
        Me.btnSiteiSort.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnSiteiSort.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnSiteiSort.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSiteiSort.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSiteiSort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSiteiSort.ImageIndex = 5
        Me.btnSiteiSort.ImageList = Me.imlSmall
        Me.btnSiteiSort.Location = New System.Drawing.Point(2, 159)
        Me.btnSiteiSort.Name = "btnSiteiSort"
        Me.btnSiteiSort.Size = New System.Drawing.Size(100, 27)
        Me.btnSiteiSort.TabIndex = 20
        Me.btnSiteiSort.Text = "50音順"
        Me.btnSiteiSort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSiteiSort.UseVisualStyleBackColor = False
        '
        'btnSiteiDown
        '
        Me.btnSiteiDown.BackColor = System.Drawing.Color.Transparent
        Me.btnSiteiDown.Enabled = False
        Me.btnSiteiDown.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnSiteiDown.FlatAppearance.BorderSize = 0
        Me.btnSiteiDown.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnSiteiDown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnSiteiDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSiteiDown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSiteiDown.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSiteiDown.ImageIndex = 4
        Me.btnSiteiDown.ImageList = Me.iml24
        Me.btnSiteiDown.Location = New System.Drawing.Point(54, 127)
        Me.btnSiteiDown.Name = "btnSiteiDown"
        Me.btnSiteiDown.Size = New System.Drawing.Size(60, 27)
        Me.btnSiteiDown.TabIndex = 19
        Me.btnSiteiDown.Tag = "1"
        Me.btnSiteiDown.Text = "下へ"
        Me.btnSiteiDown.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSiteiDown.UseVisualStyleBackColor = False
        '
        'btnSiteiUp
        '
        Me.btnSiteiUp.BackColor = System.Drawing.Color.Transparent
        Me.btnSiteiUp.Enabled = False
        Me.btnSiteiUp.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnSiteiUp.FlatAppearance.BorderSize = 0
        Me.btnSiteiUp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnSiteiUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnSiteiUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSiteiUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSiteiUp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSiteiUp.ImageIndex = 3
        Me.btnSiteiUp.ImageList = Me.iml24
        Me.btnSiteiUp.Location = New System.Drawing.Point(-1, 127)
        Me.btnSiteiUp.Name = "btnSiteiUp"
        Me.btnSiteiUp.Size = New System.Drawing.Size(60, 27)
        Me.btnSiteiUp.TabIndex = 18
        Me.btnSiteiUp.Tag = "0"
        Me.btnSiteiUp.Text = "上へ"
        Me.btnSiteiUp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSiteiUp.UseVisualStyleBackColor = False
        '
        'btnSiteiDel
        '
        Me.btnSiteiDel.BackColor = System.Drawing.Color.Transparent
        Me.btnSiteiDel.Enabled = False
        Me.btnSiteiDel.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnSiteiDel.FlatAppearance.BorderSize = 0
        Me.btnSiteiDel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnSiteiDel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnSiteiDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSiteiDel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSiteiDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSiteiDel.ImageIndex = 1
        Me.btnSiteiDel.ImageList = Me.iml24
        Me.btnSiteiDel.Location = New System.Drawing.Point(2, 70)
        Me.btnSiteiDel.Name = "btnSiteiDel"
        Me.btnSiteiDel.Size = New System.Drawing.Size(100, 27)
        Me.btnSiteiDel.TabIndex = 17
        Me.btnSiteiDel.Text = "削除"
        Me.btnSiteiDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSiteiDel.UseVisualStyleBackColor = False
        '
        'btnSiteiChange
        '
        Me.btnSiteiChange.BackColor = System.Drawing.Color.Transparent
        Me.btnSiteiChange.Enabled = False
        Me.btnSiteiChange.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnSiteiChange.FlatAppearance.BorderSize = 0
        Me.btnSiteiChange.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnSiteiChange.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnSiteiChange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSiteiChange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSiteiChange.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSiteiChange.ImageIndex = 2
        Me.btnSiteiChange.ImageList = Me.iml24
        Me.btnSiteiChange.Location = New System.Drawing.Point(2, 38)
        Me.btnSiteiChange.Name = "btnSiteiChange"
        Me.btnSiteiChange.Size = New System.Drawing.Size(100, 27)
        Me.btnSiteiChange.TabIndex = 16
        Me.btnSiteiChange.Text = "変更"
        Me.btnSiteiChange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSiteiChange.UseVisualStyleBackColor = False
        '
        'btnSiteiAdd
        '
        Me.btnSiteiAdd.BackColor = System.Drawing.Color.Transparent
        Me.btnSiteiAdd.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnSiteiAdd.FlatAppearance.BorderSize = 0
        Me.btnSiteiAdd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnSiteiAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnSiteiAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSiteiAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSiteiAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSiteiAdd.ImageIndex = 6
        Me.btnSiteiAdd.ImageList = Me.iml24
        Me.btnSiteiAdd.Location = New System.Drawing.Point(2, 6)
        Me.btnSiteiAdd.Name = "btnSiteiAdd"
        Me.btnSiteiAdd.Size = New System.Drawing.Size(100, 26)
        Me.btnSiteiAdd.TabIndex = 15
        Me.btnSiteiAdd.Text = "配達先追加"
        Me.btnSiteiAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSiteiAdd.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(5, 107)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(49, 17)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "並び順："
        '
        'tvwSitei
        '
        Me.tvwSitei.HideSelection = False
        Me.tvwSitei.ImageIndex = 1
        Me.tvwSitei.ImageList = Me.imlSmall
        Me.tvwSitei.Indent = 24
        Me.tvwSitei.Location = New System.Drawing.Point(8, 24)
        Me.tvwSitei.Name = "tvwSitei"
        Me.tvwSitei.SelectedImageIndex = 1
        Me.tvwSitei.ShowRootLines = False
        Me.tvwSitei.Size = New System.Drawing.Size(207, 185)
        Me.tvwSitei.TabIndex = 9
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(640, 408)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(73, 25)
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Picture1)
        Me.Frame1.Controls.Add(Me.tvwBuilding)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 32)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(424, 369)
        Me.Frame1.TabIndex = 1
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "マンション名等設定"
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.Controls.Add(Me.btnManSort)
        Me.Picture1.Controls.Add(Me.btnManDown)
        Me.Picture1.Controls.Add(Me.btnManUp)
        Me.Picture1.Controls.Add(Me.btnManDel)
        Me.Picture1.Controls.Add(Me.btnManChange)
        Me.Picture1.Controls.Add(Me.btnManAdd)
        Me.Picture1.Controls.Add(Me.lblSort)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture1.Location = New System.Drawing.Point(305, 24)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(110, 270)
        Me.Picture1.TabIndex = 3
        Me.Picture1.TabStop = True
        '
        'btnManSort
        '
        Me.btnManSort.BackColor = System.Drawing.Color.Transparent
        Me.btnManSort.Enabled = False
        Me.btnManSort.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnManSort.FlatAppearance.BorderSize = 0
        Me.btnManSort.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnManSort.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnManSort.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnManSort.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnManSort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnManSort.ImageIndex = 5
        Me.btnManSort.ImageList = Me.imlSmall
        Me.btnManSort.Location = New System.Drawing.Point(2, 159)
        Me.btnManSort.Name = "btnManSort"
        Me.btnManSort.Size = New System.Drawing.Size(100, 27)
        Me.btnManSort.TabIndex = 14
        Me.btnManSort.Text = "50音順"
        Me.btnManSort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnManSort.UseVisualStyleBackColor = False
        '
        'btnManDown
        '
        Me.btnManDown.BackColor = System.Drawing.Color.Transparent
        Me.btnManDown.Enabled = False
        Me.btnManDown.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnManDown.FlatAppearance.BorderSize = 0
        Me.btnManDown.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnManDown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnManDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnManDown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnManDown.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnManDown.ImageIndex = 4
        Me.btnManDown.ImageList = Me.iml24
        Me.btnManDown.Location = New System.Drawing.Point(54, 127)
        Me.btnManDown.Name = "btnManDown"
        Me.btnManDown.Size = New System.Drawing.Size(60, 27)
        Me.btnManDown.TabIndex = 13
        Me.btnManDown.Tag = "1"
        Me.btnManDown.Text = "下へ"
        Me.btnManDown.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnManDown.UseVisualStyleBackColor = False
        '
        'btnManUp
        '
        Me.btnManUp.BackColor = System.Drawing.Color.Transparent
        Me.btnManUp.Enabled = False
        Me.btnManUp.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnManUp.FlatAppearance.BorderSize = 0
        Me.btnManUp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnManUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnManUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnManUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnManUp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnManUp.ImageIndex = 3
        Me.btnManUp.ImageList = Me.iml24
        Me.btnManUp.Location = New System.Drawing.Point(-1, 127)
        Me.btnManUp.Name = "btnManUp"
        Me.btnManUp.Size = New System.Drawing.Size(60, 27)
        Me.btnManUp.TabIndex = 12
        Me.btnManUp.Tag = "0"
        Me.btnManUp.Text = "上へ"
        Me.btnManUp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnManUp.UseVisualStyleBackColor = False
        '
        'btnManDel
        '
        Me.btnManDel.BackColor = System.Drawing.Color.Transparent
        Me.btnManDel.Enabled = False
        Me.btnManDel.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnManDel.FlatAppearance.BorderSize = 0
        Me.btnManDel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnManDel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnManDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnManDel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnManDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnManDel.ImageIndex = 1
        Me.btnManDel.ImageList = Me.iml24
        Me.btnManDel.Location = New System.Drawing.Point(2, 70)
        Me.btnManDel.Name = "btnManDel"
        Me.btnManDel.Size = New System.Drawing.Size(100, 27)
        Me.btnManDel.TabIndex = 11
        Me.btnManDel.Text = "削除"
        Me.btnManDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnManDel.UseVisualStyleBackColor = False
        '
        'btnManChange
        '
        Me.btnManChange.BackColor = System.Drawing.Color.Transparent
        Me.btnManChange.Enabled = False
        Me.btnManChange.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnManChange.FlatAppearance.BorderSize = 0
        Me.btnManChange.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnManChange.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnManChange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnManChange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnManChange.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnManChange.ImageIndex = 2
        Me.btnManChange.ImageList = Me.iml24
        Me.btnManChange.Location = New System.Drawing.Point(2, 38)
        Me.btnManChange.Name = "btnManChange"
        Me.btnManChange.Size = New System.Drawing.Size(100, 27)
        Me.btnManChange.TabIndex = 10
        Me.btnManChange.Text = "変更"
        Me.btnManChange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnManChange.UseVisualStyleBackColor = False
        '
        'btnManAdd
        '
        Me.btnManAdd.BackColor = System.Drawing.Color.Transparent
        Me.btnManAdd.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnManAdd.FlatAppearance.BorderSize = 0
        Me.btnManAdd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnManAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnManAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnManAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnManAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnManAdd.ImageIndex = 5
        Me.btnManAdd.ImageList = Me.iml24
        Me.btnManAdd.Location = New System.Drawing.Point(2, 6)
        Me.btnManAdd.Name = "btnManAdd"
        Me.btnManAdd.Size = New System.Drawing.Size(100, 26)
        Me.btnManAdd.TabIndex = 7
        Me.btnManAdd.Text = "項目追加"
        Me.btnManAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnManAdd.UseVisualStyleBackColor = False
        '
        'lblSort
        '
        Me.lblSort.BackColor = System.Drawing.SystemColors.Control
        Me.lblSort.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSort.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSort.Location = New System.Drawing.Point(5, 107)
        Me.lblSort.Name = "lblSort"
        Me.lblSort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSort.Size = New System.Drawing.Size(49, 17)
        Me.lblSort.TabIndex = 6
        Me.lblSort.Text = "並び順："
        '
        'tvwBuilding
        '
        Me.tvwBuilding.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tvwBuilding.HideSelection = False
        Me.tvwBuilding.ImageIndex = 1
        Me.tvwBuilding.ImageList = Me.imlSmall
        Me.tvwBuilding.Indent = 24
        Me.tvwBuilding.Location = New System.Drawing.Point(8, 24)
        Me.tvwBuilding.Name = "tvwBuilding"
        Me.tvwBuilding.SelectedImageIndex = 1
        Me.tvwBuilding.ShowRootLines = False
        Me.tvwBuilding.Size = New System.Drawing.Size(291, 337)
        Me.tvwBuilding.TabIndex = 2
        '
        '_cmdSave_0
        '
        Me._cmdSave_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdSave_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdSave_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdSave_0.Location = New System.Drawing.Point(456, 408)
        Me._cmdSave_0.Name = "_cmdSave_0"
        Me._cmdSave_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdSave_0.Size = New System.Drawing.Size(81, 25)
        Me._cmdSave_0.TabIndex = 0
        Me._cmdSave_0.Tag = "0"
        Me._cmdSave_0.Text = "OK"
        Me._cmdSave_0.UseVisualStyleBackColor = False
        '
        'frmShienSet
        '
        Me.AcceptButton = Me._cmdSave_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(784, 442)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me._cmdSave_1)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me._cmdSave_0)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 41)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShienSet"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "入力支援設定"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Picture2.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Picture3.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Picture1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
