<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOutInSet
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナによって生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    'Form は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents mnuInAdd As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuInChange As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuInDel As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuIn As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents _cmdSave_0 As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents _cmdSave_1 As System.Windows.Forms.Button
    Public WithEvents lblSort As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents imlSmall As System.Windows.Forms.ImageList
    Public WithEvents tvwIn As System.Windows.Forms.TreeView
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
     Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOutInSet))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnuIn = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInChange = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInDel = New System.Windows.Forms.ToolStripMenuItem()
        Me._cmdSave_0 = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me._cmdSave_1 = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Picture1 = New System.Windows.Forms.Panel()
        Me.btnSort = New System.Windows.Forms.Button()
        Me.imlSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.btnDown = New System.Windows.Forms.Button()
        Me.iml24 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnUp = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnChange = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.lblSort = New System.Windows.Forms.Label()
        Me.tvwIn = New System.Windows.Forms.TreeView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MainMenu1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Picture1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuIn})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(389, 24)
        Me.MainMenu1.TabIndex = 4
        '
        'mnuIn
        '
        Me.mnuIn.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInAdd, Me.mnuInChange, Me.mnuInDel})
        Me.mnuIn.Name = "mnuIn"
        Me.mnuIn.Size = New System.Drawing.Size(104, 20)
        Me.mnuIn.Text = "入金項目設定(&S)"
        '
        'mnuInAdd
        '
        Me.mnuInAdd.Name = "mnuInAdd"
        Me.mnuInAdd.Size = New System.Drawing.Size(158, 22)
        Me.mnuInAdd.Text = "入金項目追加(&A)"
        '
        'mnuInChange
        '
        Me.mnuInChange.Enabled = False
        Me.mnuInChange.Name = "mnuInChange"
        Me.mnuInChange.Size = New System.Drawing.Size(158, 22)
        Me.mnuInChange.Text = "変更(&M)"
        '
        'mnuInDel
        '
        Me.mnuInDel.Enabled = False
        Me.mnuInDel.Name = "mnuInDel"
        Me.mnuInDel.Size = New System.Drawing.Size(158, 22)
        Me.mnuInDel.Text = "削除(&D)"
        '
        '_cmdSave_0
        '
        Me._cmdSave_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdSave_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdSave_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdSave_0.Location = New System.Drawing.Point(111, 440)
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
        Me.cmdCancel.Location = New System.Drawing.Point(295, 440)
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
        Me._cmdSave_1.Location = New System.Drawing.Point(199, 440)
        Me._cmdSave_1.Name = "_cmdSave_1"
        Me._cmdSave_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdSave_1.Size = New System.Drawing.Size(81, 25)
        Me._cmdSave_1.TabIndex = 1
        Me._cmdSave_1.Tag = "1"
        Me._cmdSave_1.Text = "適用(&A)"
        Me._cmdSave_1.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Picture1)
        Me.Frame1.Controls.Add(Me.tvwIn)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 32)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(375, 398)
        Me.Frame1.TabIndex = 3
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "入金項目設定"
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.Controls.Add(Me.btnSort)
        Me.Picture1.Controls.Add(Me.btnDown)
        Me.Picture1.Controls.Add(Me.btnUp)
        Me.Picture1.Controls.Add(Me.btnDel)
        Me.Picture1.Controls.Add(Me.btnChange)
        Me.Picture1.Controls.Add(Me.btnAdd)
        Me.Picture1.Controls.Add(Me.lblSort)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture1.Location = New System.Drawing.Point(256, 24)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(115, 193)
        Me.Picture1.TabIndex = 5
        Me.Picture1.TabStop = True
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
        Me.btnSort.ImageIndex = 2
        Me.btnSort.ImageList = Me.imlSmall
        Me.btnSort.Location = New System.Drawing.Point(-1, 158)
        Me.btnSort.Name = "btnSort"
        Me.btnSort.Size = New System.Drawing.Size(116, 26)
        Me.btnSort.TabIndex = 7
        Me.btnSort.Text = "50音順"
        Me.btnSort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSort.UseVisualStyleBackColor = False
        '
        'imlSmall
        '
        Me.imlSmall.ImageStream = CType(resources.GetObject("imlSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlSmall.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.imlSmall.Images.SetKeyName(0, "")
        Me.imlSmall.Images.SetKeyName(1, "16c.ico")
        Me.imlSmall.Images.SetKeyName(2, "")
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
        Me.btnDown.Location = New System.Drawing.Point(56, 127)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(60, 26)
        Me.btnDown.TabIndex = 6
        Me.btnDown.Tag = "1"
        Me.btnDown.Text = "下へ"
        Me.btnDown.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDown.UseVisualStyleBackColor = False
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
        Me.btnUp.Location = New System.Drawing.Point(-2, 127)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(60, 26)
        Me.btnUp.TabIndex = 5
        Me.btnUp.Tag = "0"
        Me.btnUp.Text = "上へ"
        Me.btnUp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUp.UseVisualStyleBackColor = False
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
        Me.btnDel.Location = New System.Drawing.Point(2, 67)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(112, 26)
        Me.btnDel.TabIndex = 4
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
        Me.btnChange.Location = New System.Drawing.Point(2, 35)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(112, 26)
        Me.btnChange.TabIndex = 3
        Me.btnChange.Text = "変更"
        Me.btnChange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChange.UseVisualStyleBackColor = False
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
        Me.btnAdd.Location = New System.Drawing.Point(0, 3)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(112, 26)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = "入金項目追加"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'lblSort
        '
        Me.lblSort.BackColor = System.Drawing.SystemColors.Control
        Me.lblSort.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSort.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSort.Location = New System.Drawing.Point(8, 111)
        Me.lblSort.Name = "lblSort"
        Me.lblSort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSort.Size = New System.Drawing.Size(49, 17)
        Me.lblSort.TabIndex = 9
        Me.lblSort.Text = "並び順："
        '
        'tvwIn
        '
        Me.tvwIn.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tvwIn.HideSelection = False
        Me.tvwIn.ImageIndex = 0
        Me.tvwIn.ImageList = Me.imlSmall
        Me.tvwIn.Indent = 24
        Me.tvwIn.Location = New System.Drawing.Point(8, 24)
        Me.tvwIn.Name = "tvwIn"
        Me.tvwIn.SelectedImageIndex = 0
        Me.tvwIn.ShowRootLines = False
        Me.tvwIn.Size = New System.Drawing.Size(241, 345)
        Me.tvwIn.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 376)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(281, 17)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "営業前の「レジへの入金」は予め設定されています。"
        '
        'frmOutInSet
        '
        Me.AcceptButton = Me._cmdSave_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(389, 474)
        Me.Controls.Add(Me._cmdSave_0)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me._cmdSave_1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 41)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOutInSet"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "入金項目設定"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Picture1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents iml24 As System.Windows.Forms.ImageList
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnChange As System.Windows.Forms.Button
    Friend WithEvents btnSort As System.Windows.Forms.Button
    Friend WithEvents btnDown As System.Windows.Forms.Button
    Friend WithEvents btnUp As System.Windows.Forms.Button
#End Region 
End Class
