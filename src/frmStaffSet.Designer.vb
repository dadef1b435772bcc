<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStaffSet
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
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
	Public WithEvents mnuAdd As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnu As System.Windows.Forms.ToolStripSeparator
	Public WithEvents mnuChange As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuDel As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuTree As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public WithEvents _cmdSave_1 As System.Windows.Forms.Button
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents imlSmall As System.Windows.Forms.ImageList
	Public WithEvents tvwStaff As System.Windows.Forms.TreeView
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents _cmdSave_0 As System.Windows.Forms.Button
	'メモ: 以下のプロシージャは、Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStaffSet))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.mnuTree = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu = New System.Windows.Forms.ToolStripSeparator
        Me.mnuChange = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDel = New System.Windows.Forms.ToolStripMenuItem
        Me._cmdSave_1 = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.btnSort = New System.Windows.Forms.Button
        Me.imlSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnDown = New System.Windows.Forms.Button
        Me.iml24 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnUp = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.btnChange = New System.Windows.Forms.Button
        Me.tvwStaff = New System.Windows.Forms.TreeView
        Me._cmdSave_0 = New System.Windows.Forms.Button
        Me.MainMenu1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTree})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(411, 24)
        Me.MainMenu1.TabIndex = 10
        '
        'mnuTree
        '
        Me.mnuTree.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAdd, Me.mnu, Me.mnuChange, Me.mnuDel})
        Me.mnuTree.Name = "mnuTree"
        Me.mnuTree.Size = New System.Drawing.Size(88, 20)
        Me.mnuTree.Text = "スタッフ設定(&S)"
        '
        'mnuAdd
        '
        Me.mnuAdd.Name = "mnuAdd"
        Me.mnuAdd.Size = New System.Drawing.Size(141, 22)
        Me.mnuAdd.Text = "スタッフ追加(&S)"
        '
        'mnu
        '
        Me.mnu.Name = "mnu"
        Me.mnu.Size = New System.Drawing.Size(138, 6)
        '
        'mnuChange
        '
        Me.mnuChange.Enabled = False
        Me.mnuChange.Name = "mnuChange"
        Me.mnuChange.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.mnuChange.Size = New System.Drawing.Size(141, 22)
        Me.mnuChange.Text = "変更(&M)"
        '
        'mnuDel
        '
        Me.mnuDel.Enabled = False
        Me.mnuDel.Name = "mnuDel"
        Me.mnuDel.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.mnuDel.Size = New System.Drawing.Size(141, 22)
        Me.mnuDel.Text = "削除(&D)"
        '
        '_cmdSave_1
        '
        Me._cmdSave_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdSave_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdSave_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdSave_1.Location = New System.Drawing.Point(224, 400)
        Me._cmdSave_1.Name = "_cmdSave_1"
        Me._cmdSave_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdSave_1.Size = New System.Drawing.Size(73, 25)
        Me._cmdSave_1.TabIndex = 1
        Me._cmdSave_1.Tag = "1"
        Me._cmdSave_1.Text = "適用(&A)"
        Me._cmdSave_1.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(312, 400)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(73, 25)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.btnSort)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.btnDown)
        Me.Frame1.Controls.Add(Me.btnUp)
        Me.Frame1.Controls.Add(Me.btnAdd)
        Me.Frame1.Controls.Add(Me.btnDel)
        Me.Frame1.Controls.Add(Me.btnChange)
        Me.Frame1.Controls.Add(Me.tvwStaff)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 32)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(393, 361)
        Me.Frame1.TabIndex = 1
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "スタッフ設定"
        '
        'btnSort
        '
        Me.btnSort.BackColor = System.Drawing.Color.Transparent
        Me.btnSort.Enabled = False
        Me.btnSort.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnSort.FlatAppearance.BorderSize = 0
        Me.btnSort.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnSort.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnSort.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSort.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSort.ImageIndex = 3
        Me.btnSort.ImageList = Me.imlSmall
        Me.btnSort.Location = New System.Drawing.Point(278, 188)
        Me.btnSort.Name = "btnSort"
        Me.btnSort.Size = New System.Drawing.Size(100, 26)
        Me.btnSort.TabIndex = 9
        Me.btnSort.Text = "50音順"
        Me.btnSort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSort.UseVisualStyleBackColor = False
        '
        'imlSmall
        '
        Me.imlSmall.ImageStream = CType(resources.GetObject("imlSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlSmall.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.imlSmall.Images.SetKeyName(0, "005_Task.ico")
        Me.imlSmall.Images.SetKeyName(1, "users.ico")
        Me.imlSmall.Images.SetKeyName(2, "face")
        Me.imlSmall.Images.SetKeyName(3, "")
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(275, 136)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(49, 17)
        Me.Label2.TabIndex = 64
        Me.Label2.Text = "並び順："
        '
        'btnDown
        '
        Me.btnDown.BackColor = System.Drawing.Color.Transparent
        Me.btnDown.Enabled = False
        Me.btnDown.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnDown.FlatAppearance.BorderSize = 0
        Me.btnDown.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnDown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDown.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDown.ImageIndex = 4
        Me.btnDown.ImageList = Me.iml24
        Me.btnDown.Location = New System.Drawing.Point(329, 156)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(60, 26)
        Me.btnDown.TabIndex = 8
        Me.btnDown.Tag = "1"
        Me.btnDown.Text = "下へ"
        Me.btnDown.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDown.UseVisualStyleBackColor = False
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
        '
        'btnUp
        '
        Me.btnUp.BackColor = System.Drawing.Color.Transparent
        Me.btnUp.Enabled = False
        Me.btnUp.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnUp.FlatAppearance.BorderSize = 0
        Me.btnUp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnUp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUp.ImageIndex = 3
        Me.btnUp.ImageList = Me.iml24
        Me.btnUp.Location = New System.Drawing.Point(271, 156)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(60, 26)
        Me.btnUp.TabIndex = 7
        Me.btnUp.Tag = "0"
        Me.btnUp.Text = "上へ"
        Me.btnUp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUp.UseVisualStyleBackColor = False
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.Transparent
        Me.btnAdd.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnAdd.FlatAppearance.BorderSize = 0
        Me.btnAdd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.ImageIndex = 0
        Me.btnAdd.ImageList = Me.iml24
        Me.btnAdd.Location = New System.Drawing.Point(278, 24)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(100, 26)
        Me.btnAdd.TabIndex = 4
        Me.btnAdd.Text = "スタッフ追加"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'btnDel
        '
        Me.btnDel.BackColor = System.Drawing.Color.Transparent
        Me.btnDel.Enabled = False
        Me.btnDel.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnDel.FlatAppearance.BorderSize = 0
        Me.btnDel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnDel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDel.ImageIndex = 1
        Me.btnDel.ImageList = Me.iml24
        Me.btnDel.Location = New System.Drawing.Point(278, 88)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(100, 26)
        Me.btnDel.TabIndex = 6
        Me.btnDel.Text = "削除"
        Me.btnDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDel.UseVisualStyleBackColor = False
        '
        'btnChange
        '
        Me.btnChange.BackColor = System.Drawing.Color.Transparent
        Me.btnChange.Enabled = False
        Me.btnChange.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnChange.FlatAppearance.BorderSize = 0
        Me.btnChange.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnChange.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnChange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnChange.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnChange.ImageIndex = 2
        Me.btnChange.ImageList = Me.iml24
        Me.btnChange.Location = New System.Drawing.Point(278, 56)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(100, 26)
        Me.btnChange.TabIndex = 5
        Me.btnChange.Text = "変更"
        Me.btnChange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChange.UseVisualStyleBackColor = False
        '
        'tvwStaff
        '
        Me.tvwStaff.FullRowSelect = True
        Me.tvwStaff.HideSelection = False
        Me.tvwStaff.ImageIndex = 1
        Me.tvwStaff.ImageList = Me.imlSmall
        Me.tvwStaff.Indent = 24
        Me.tvwStaff.ItemHeight = 20
        Me.tvwStaff.Location = New System.Drawing.Point(16, 24)
        Me.tvwStaff.Name = "tvwStaff"
        Me.tvwStaff.SelectedImageIndex = 1
        Me.tvwStaff.ShowRootLines = False
        Me.tvwStaff.Size = New System.Drawing.Size(241, 321)
        Me.tvwStaff.TabIndex = 3
        '
        '_cmdSave_0
        '
        Me._cmdSave_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdSave_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdSave_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdSave_0.Location = New System.Drawing.Point(144, 400)
        Me._cmdSave_0.Name = "_cmdSave_0"
        Me._cmdSave_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdSave_0.Size = New System.Drawing.Size(73, 25)
        Me._cmdSave_0.TabIndex = 0
        Me._cmdSave_0.Tag = "0"
        Me._cmdSave_0.Text = "OK"
        Me._cmdSave_0.UseVisualStyleBackColor = False
        '
        'frmStaffSet
        '
        Me.AcceptButton = Me._cmdSave_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(411, 431)
        Me.Controls.Add(Me._cmdSave_1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me._cmdSave_0)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(10, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStaffSet"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "スタッフ設定"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnChange As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents iml24 As System.Windows.Forms.ImageList
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnUp As System.Windows.Forms.Button
    Friend WithEvents btnDown As System.Windows.Forms.Button
    Friend WithEvents btnSort As System.Windows.Forms.Button
    Public WithEvents Label2 As System.Windows.Forms.Label
#End Region 
End Class
