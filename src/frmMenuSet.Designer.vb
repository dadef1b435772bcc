<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenuSet
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents mnuGroupAdd As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuMenuAdd As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuChange As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuDel As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKubun1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuExpand As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuKubun11 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuImport As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuExport As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuTree As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSubAdd As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSubChange As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSubDel As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSub As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents _cmdSave_1 As System.Windows.Forms.Button
    Public WithEvents cmdBoard As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Picture2 As System.Windows.Forms.Panel
    Public WithEvents tvwSub As System.Windows.Forms.TreeView
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents imlSmall As System.Windows.Forms.ImageList
    Public WithEvents tvwMenu As System.Windows.Forms.TreeView
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents _cmdSave_0 As System.Windows.Forms.Button
    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMenuSet))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.mnuTree = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGroupAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMenuAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuChange = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKubun1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExpand = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKubun11 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuImport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSub = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSubAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSubChange = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSubDel = New System.Windows.Forms.ToolStripMenuItem
        Me._cmdSave_1 = New System.Windows.Forms.Button
        Me.cmdBoard = New System.Windows.Forms.Button
        Me.iml24 = New System.Windows.Forms.ImageList(Me.components)
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Picture2 = New System.Windows.Forms.Panel
        Me.btnSubSort = New System.Windows.Forms.Button
        Me.imlSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.btnSubDown = New System.Windows.Forms.Button
        Me.btnSubUp = New System.Windows.Forms.Button
        Me.btnSubAdd = New System.Windows.Forms.Button
        Me.btnSubDel = New System.Windows.Forms.Button
        Me.btnSubChange = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.tvwSub = New System.Windows.Forms.TreeView
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.btnMenuAdd = New System.Windows.Forms.Button
        Me.btnSort = New System.Windows.Forms.Button
        Me.btnDown = New System.Windows.Forms.Button
        Me.btnUp = New System.Windows.Forms.Button
        Me.btnGroupAdd = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.btnChange = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.tvwMenu = New System.Windows.Forms.TreeView
        Me._cmdSave_0 = New System.Windows.Forms.Button
        Me.MainMenu1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Picture2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Picture1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTree, Me.mnuSub})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(774, 24)
        Me.MainMenu1.TabIndex = 18
        '
        'mnuTree
        '
        Me.mnuTree.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGroupAdd, Me.mnuMenuAdd, Me.mnuChange, Me.mnuDel, Me.mnuKubun1, Me.mnuExpand, Me.mnu, Me.mnuKubun11, Me.mnuImport, Me.mnuExport})
        Me.mnuTree.Name = "mnuTree"
        Me.mnuTree.Size = New System.Drawing.Size(93, 20)
        Me.mnuTree.Text = "メニュー設定(&M)"
        '
        'mnuGroupAdd
        '
        Me.mnuGroupAdd.Name = "mnuGroupAdd"
        Me.mnuGroupAdd.Size = New System.Drawing.Size(212, 22)
        Me.mnuGroupAdd.Text = "グループ追加(&G)"
        '
        'mnuMenuAdd
        '
        Me.mnuMenuAdd.Enabled = False
        Me.mnuMenuAdd.Name = "mnuMenuAdd"
        Me.mnuMenuAdd.Size = New System.Drawing.Size(212, 22)
        Me.mnuMenuAdd.Text = "メニュー追加(&I)"
        '
        'mnuChange
        '
        Me.mnuChange.Enabled = False
        Me.mnuChange.Name = "mnuChange"
        Me.mnuChange.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.mnuChange.Size = New System.Drawing.Size(212, 22)
        Me.mnuChange.Text = "変更(&M)"
        '
        'mnuDel
        '
        Me.mnuDel.Enabled = False
        Me.mnuDel.Name = "mnuDel"
        Me.mnuDel.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.mnuDel.Size = New System.Drawing.Size(212, 22)
        Me.mnuDel.Text = "削除(&D)"
        '
        'mnuKubun1
        '
        Me.mnuKubun1.Name = "mnuKubun1"
        Me.mnuKubun1.Size = New System.Drawing.Size(209, 6)
        '
        'mnuExpand
        '
        Me.mnuExpand.Name = "mnuExpand"
        Me.mnuExpand.Size = New System.Drawing.Size(212, 22)
        Me.mnuExpand.Text = "全表示(&A)"
        '
        'mnu
        '
        Me.mnu.Name = "mnu"
        Me.mnu.Size = New System.Drawing.Size(212, 22)
        Me.mnu.Text = "グループのみ表示(&V)"
        '
        'mnuKubun11
        '
        Me.mnuKubun11.Name = "mnuKubun11"
        Me.mnuKubun11.Size = New System.Drawing.Size(209, 6)
        '
        'mnuImport
        '
        Me.mnuImport.Name = "mnuImport"
        Me.mnuImport.Size = New System.Drawing.Size(212, 22)
        Me.mnuImport.Text = "メニューデータのインポート(&I)"
        '
        'mnuExport
        '
        Me.mnuExport.Name = "mnuExport"
        Me.mnuExport.Size = New System.Drawing.Size(212, 22)
        Me.mnuExport.Text = "メニューデータのエクスポート(&E)"
        '
        'mnuSub
        '
        Me.mnuSub.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSubAdd, Me.mnuSubChange, Me.mnuSubDel})
        Me.mnuSub.Name = "mnuSub"
        Me.mnuSub.Size = New System.Drawing.Size(115, 20)
        Me.mnuSub.Text = "メニュー備考設定(&S)"
        '
        'mnuSubAdd
        '
        Me.mnuSubAdd.Name = "mnuSubAdd"
        Me.mnuSubAdd.Size = New System.Drawing.Size(134, 22)
        Me.mnuSubAdd.Text = "項目追加(&A)"
        '
        'mnuSubChange
        '
        Me.mnuSubChange.Enabled = False
        Me.mnuSubChange.Name = "mnuSubChange"
        Me.mnuSubChange.Size = New System.Drawing.Size(134, 22)
        Me.mnuSubChange.Text = "変更(&M)"
        '
        'mnuSubDel
        '
        Me.mnuSubDel.Enabled = False
        Me.mnuSubDel.Name = "mnuSubDel"
        Me.mnuSubDel.Size = New System.Drawing.Size(134, 22)
        Me.mnuSubDel.Text = "削除(&D)"
        '
        '_cmdSave_1
        '
        Me._cmdSave_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdSave_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdSave_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdSave_1.Location = New System.Drawing.Point(568, 467)
        Me._cmdSave_1.Name = "_cmdSave_1"
        Me._cmdSave_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdSave_1.Size = New System.Drawing.Size(81, 25)
        Me._cmdSave_1.TabIndex = 203
        Me._cmdSave_1.Tag = "1"
        Me._cmdSave_1.Text = "適用(&A)"
        Me._cmdSave_1.UseVisualStyleBackColor = False
        '
        'cmdBoard
        '
        Me.cmdBoard.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBoard.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBoard.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBoard.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdBoard.ImageIndex = 6
        Me.cmdBoard.ImageList = Me.iml24
        Me.cmdBoard.Location = New System.Drawing.Point(176, 467)
        Me.cmdBoard.Name = "cmdBoard"
        Me.cmdBoard.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBoard.Size = New System.Drawing.Size(217, 25)
        Me.cmdBoard.TabIndex = 201
        Me.cmdBoard.Text = "よく使うメニューのボード設定(&S)"
        Me.cmdBoard.UseVisualStyleBackColor = False
        '
        'iml24
        '
        Me.iml24.ImageStream = CType(resources.GetObject("iml24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iml24.TransparentColor = System.Drawing.Color.Transparent
        Me.iml24.Images.SetKeyName(0, "Book_JournalwPen.ico")
        Me.iml24.Images.SetKeyName(1, "Generic_Application.ico")
        Me.iml24.Images.SetKeyName(2, "327_Options.ico")
        Me.iml24.Images.SetKeyName(3, "delete.ico")
        Me.iml24.Images.SetKeyName(4, "112_UpArrowShort_Blue.ico")
        Me.iml24.Images.SetKeyName(5, "112_DownArrowShort_Blue.ico")
        Me.iml24.Images.SetKeyName(6, "paste.ico")
        Me.iml24.Images.SetKeyName(7, "Settings.ico")
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Picture2)
        Me.Frame2.Controls.Add(Me.tvwSub)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(399, 32)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(369, 425)
        Me.Frame2.TabIndex = 8
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "メニュー補助項目設定"
        '
        'Picture2
        '
        Me.Picture2.BackColor = System.Drawing.SystemColors.Control
        Me.Picture2.Controls.Add(Me.btnSubSort)
        Me.Picture2.Controls.Add(Me.btnSubDown)
        Me.Picture2.Controls.Add(Me.btnSubUp)
        Me.Picture2.Controls.Add(Me.btnSubAdd)
        Me.Picture2.Controls.Add(Me.btnSubDel)
        Me.Picture2.Controls.Add(Me.btnSubChange)
        Me.Picture2.Controls.Add(Me.Label1)
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture2.Location = New System.Drawing.Point(254, 40)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture2.Size = New System.Drawing.Size(110, 214)
        Me.Picture2.TabIndex = 10
        Me.Picture2.TabStop = True
        '
        'btnSubSort
        '
        Me.btnSubSort.BackColor = System.Drawing.Color.Transparent
        Me.btnSubSort.Enabled = False
        Me.btnSubSort.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnSubSort.FlatAppearance.BorderSize = 0
        Me.btnSubSort.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnSubSort.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnSubSort.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSubSort.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSubSort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSubSort.ImageIndex = 6
        Me.btnSubSort.ImageList = Me.imlSmall
        Me.btnSubSort.Location = New System.Drawing.Point(2, 159)
        Me.btnSubSort.Name = "btnSubSort"
        Me.btnSubSort.Size = New System.Drawing.Size(100, 26)
        Me.btnSubSort.TabIndex = 106
        Me.btnSubSort.Text = "50音順"
        Me.btnSubSort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSubSort.UseVisualStyleBackColor = False
        '
        'imlSmall
        '
        Me.imlSmall.ImageStream = CType(resources.GetObject("imlSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlSmall.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.imlSmall.Images.SetKeyName(0, "005_Task.ico")
        Me.imlSmall.Images.SetKeyName(1, "")
        Me.imlSmall.Images.SetKeyName(2, "")
        Me.imlSmall.Images.SetKeyName(3, "")
        Me.imlSmall.Images.SetKeyName(4, "Generic_Application.ico")
        Me.imlSmall.Images.SetKeyName(5, "16c.ico")
        Me.imlSmall.Images.SetKeyName(6, "")
        '
        'btnSubDown
        '
        Me.btnSubDown.BackColor = System.Drawing.Color.Transparent
        Me.btnSubDown.Enabled = False
        Me.btnSubDown.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnSubDown.FlatAppearance.BorderSize = 0
        Me.btnSubDown.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnSubDown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnSubDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSubDown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSubDown.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSubDown.ImageIndex = 5
        Me.btnSubDown.ImageList = Me.iml24
        Me.btnSubDown.Location = New System.Drawing.Point(51, 127)
        Me.btnSubDown.Name = "btnSubDown"
        Me.btnSubDown.Size = New System.Drawing.Size(60, 26)
        Me.btnSubDown.TabIndex = 105
        Me.btnSubDown.Tag = "1"
        Me.btnSubDown.Text = "下へ"
        Me.btnSubDown.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSubDown.UseVisualStyleBackColor = False
        '
        'btnSubUp
        '
        Me.btnSubUp.BackColor = System.Drawing.Color.Transparent
        Me.btnSubUp.Enabled = False
        Me.btnSubUp.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnSubUp.FlatAppearance.BorderSize = 0
        Me.btnSubUp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnSubUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnSubUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSubUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSubUp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSubUp.ImageIndex = 4
        Me.btnSubUp.ImageList = Me.iml24
        Me.btnSubUp.Location = New System.Drawing.Point(-1, 127)
        Me.btnSubUp.Name = "btnSubUp"
        Me.btnSubUp.Size = New System.Drawing.Size(60, 26)
        Me.btnSubUp.TabIndex = 104
        Me.btnSubUp.Tag = "0"
        Me.btnSubUp.Text = "上へ"
        Me.btnSubUp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSubUp.UseVisualStyleBackColor = False
        '
        'btnSubAdd
        '
        Me.btnSubAdd.BackColor = System.Drawing.Color.Transparent
        Me.btnSubAdd.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnSubAdd.FlatAppearance.BorderSize = 0
        Me.btnSubAdd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnSubAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnSubAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSubAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSubAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSubAdd.ImageIndex = 7
        Me.btnSubAdd.ImageList = Me.iml24
        Me.btnSubAdd.Location = New System.Drawing.Point(2, 6)
        Me.btnSubAdd.Name = "btnSubAdd"
        Me.btnSubAdd.Size = New System.Drawing.Size(100, 26)
        Me.btnSubAdd.TabIndex = 101
        Me.btnSubAdd.Text = "項目追加"
        Me.btnSubAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSubAdd.UseVisualStyleBackColor = False
        '
        'btnSubDel
        '
        Me.btnSubDel.BackColor = System.Drawing.Color.Transparent
        Me.btnSubDel.Enabled = False
        Me.btnSubDel.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnSubDel.FlatAppearance.BorderSize = 0
        Me.btnSubDel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnSubDel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnSubDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSubDel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSubDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSubDel.ImageIndex = 3
        Me.btnSubDel.ImageList = Me.iml24
        Me.btnSubDel.Location = New System.Drawing.Point(2, 70)
        Me.btnSubDel.Name = "btnSubDel"
        Me.btnSubDel.Size = New System.Drawing.Size(100, 26)
        Me.btnSubDel.TabIndex = 103
        Me.btnSubDel.Text = "削除"
        Me.btnSubDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSubDel.UseVisualStyleBackColor = False
        '
        'btnSubChange
        '
        Me.btnSubChange.BackColor = System.Drawing.Color.Transparent
        Me.btnSubChange.Enabled = False
        Me.btnSubChange.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnSubChange.FlatAppearance.BorderSize = 0
        Me.btnSubChange.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnSubChange.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnSubChange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSubChange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSubChange.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSubChange.ImageIndex = 2
        Me.btnSubChange.ImageList = Me.iml24
        Me.btnSubChange.Location = New System.Drawing.Point(2, 38)
        Me.btnSubChange.Name = "btnSubChange"
        Me.btnSubChange.Size = New System.Drawing.Size(100, 26)
        Me.btnSubChange.TabIndex = 102
        Me.btnSubChange.Text = "変更"
        Me.btnSubChange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSubChange.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(5, 107)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(49, 17)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "並び順："
        '
        'tvwSub
        '
        Me.tvwSub.HideSelection = False
        Me.tvwSub.ImageIndex = 0
        Me.tvwSub.ImageList = Me.imlSmall
        Me.tvwSub.Indent = 24
        Me.tvwSub.Location = New System.Drawing.Point(8, 24)
        Me.tvwSub.Name = "tvwSub"
        Me.tvwSub.SelectedImageIndex = 0
        Me.tvwSub.ShowRootLines = False
        Me.tvwSub.Size = New System.Drawing.Size(239, 393)
        Me.tvwSub.TabIndex = 21
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(664, 467)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(73, 25)
        Me.cmdCancel.TabIndex = 204
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Picture1)
        Me.Frame1.Controls.Add(Me.tvwMenu)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 32)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(385, 425)
        Me.Frame1.TabIndex = 1
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "出前メニュー設定"
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.Controls.Add(Me.btnMenuAdd)
        Me.Picture1.Controls.Add(Me.btnSort)
        Me.Picture1.Controls.Add(Me.btnDown)
        Me.Picture1.Controls.Add(Me.btnUp)
        Me.Picture1.Controls.Add(Me.btnGroupAdd)
        Me.Picture1.Controls.Add(Me.btnDel)
        Me.Picture1.Controls.Add(Me.btnChange)
        Me.Picture1.Controls.Add(Me.Label2)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture1.Location = New System.Drawing.Point(271, 40)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(110, 250)
        Me.Picture1.TabIndex = 3
        Me.Picture1.TabStop = True
        '
        'btnMenuAdd
        '
        Me.btnMenuAdd.BackColor = System.Drawing.Color.Transparent
        Me.btnMenuAdd.Enabled = False
        Me.btnMenuAdd.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnMenuAdd.FlatAppearance.BorderSize = 0
        Me.btnMenuAdd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnMenuAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnMenuAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMenuAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnMenuAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMenuAdd.ImageIndex = 1
        Me.btnMenuAdd.ImageList = Me.iml24
        Me.btnMenuAdd.Location = New System.Drawing.Point(2, 38)
        Me.btnMenuAdd.Name = "btnMenuAdd"
        Me.btnMenuAdd.Size = New System.Drawing.Size(100, 26)
        Me.btnMenuAdd.TabIndex = 15
        Me.btnMenuAdd.Text = "メニュー追加"
        Me.btnMenuAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnMenuAdd.UseVisualStyleBackColor = False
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
        Me.btnSort.ImageIndex = 6
        Me.btnSort.ImageList = Me.imlSmall
        Me.btnSort.Location = New System.Drawing.Point(2, 196)
        Me.btnSort.Name = "btnSort"
        Me.btnSort.Size = New System.Drawing.Size(100, 29)
        Me.btnSort.TabIndex = 20
        Me.btnSort.Text = "50音順"
        Me.btnSort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSort.UseVisualStyleBackColor = False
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
        Me.btnDown.ImageIndex = 5
        Me.btnDown.ImageList = Me.iml24
        Me.btnDown.Location = New System.Drawing.Point(51, 164)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(60, 29)
        Me.btnDown.TabIndex = 19
        Me.btnDown.Tag = "1"
        Me.btnDown.Text = "下へ"
        Me.btnDown.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDown.UseVisualStyleBackColor = False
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
        Me.btnUp.ImageIndex = 4
        Me.btnUp.ImageList = Me.iml24
        Me.btnUp.Location = New System.Drawing.Point(-1, 164)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(60, 29)
        Me.btnUp.TabIndex = 18
        Me.btnUp.Tag = "0"
        Me.btnUp.Text = "上へ"
        Me.btnUp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUp.UseVisualStyleBackColor = False
        '
        'btnGroupAdd
        '
        Me.btnGroupAdd.BackColor = System.Drawing.Color.Transparent
        Me.btnGroupAdd.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnGroupAdd.FlatAppearance.BorderSize = 0
        Me.btnGroupAdd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnGroupAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnGroupAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGroupAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnGroupAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGroupAdd.ImageIndex = 0
        Me.btnGroupAdd.ImageList = Me.iml24
        Me.btnGroupAdd.Location = New System.Drawing.Point(2, 6)
        Me.btnGroupAdd.Name = "btnGroupAdd"
        Me.btnGroupAdd.Size = New System.Drawing.Size(100, 26)
        Me.btnGroupAdd.TabIndex = 14
        Me.btnGroupAdd.Text = "グループ追加"
        Me.btnGroupAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGroupAdd.UseVisualStyleBackColor = False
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
        Me.btnDel.ImageIndex = 3
        Me.btnDel.ImageList = Me.iml24
        Me.btnDel.Location = New System.Drawing.Point(2, 107)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(100, 29)
        Me.btnDel.TabIndex = 17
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
        Me.btnChange.Location = New System.Drawing.Point(2, 75)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(100, 29)
        Me.btnChange.TabIndex = 16
        Me.btnChange.Text = "変更"
        Me.btnChange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChange.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(5, 144)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(49, 20)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "並び順："
        '
        'tvwMenu
        '
        Me.tvwMenu.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tvwMenu.HideSelection = False
        Me.tvwMenu.ImageIndex = 0
        Me.tvwMenu.ImageList = Me.imlSmall
        Me.tvwMenu.Indent = 24
        Me.tvwMenu.Location = New System.Drawing.Point(8, 24)
        Me.tvwMenu.Name = "tvwMenu"
        Me.tvwMenu.SelectedImageIndex = 0
        Me.tvwMenu.ShowRootLines = False
        Me.tvwMenu.Size = New System.Drawing.Size(257, 393)
        Me.tvwMenu.TabIndex = 2
        '
        '_cmdSave_0
        '
        Me._cmdSave_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdSave_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdSave_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdSave_0.Location = New System.Drawing.Point(480, 467)
        Me._cmdSave_0.Name = "_cmdSave_0"
        Me._cmdSave_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdSave_0.Size = New System.Drawing.Size(81, 25)
        Me._cmdSave_0.TabIndex = 202
        Me._cmdSave_0.Tag = "0"
        Me._cmdSave_0.Text = "OK"
        Me._cmdSave_0.UseVisualStyleBackColor = False
        '
        'frmMenuSet
        '
        Me.AcceptButton = Me._cmdSave_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(774, 501)
        Me.Controls.Add(Me._cmdSave_1)
        Me.Controls.Add(Me.cmdBoard)
        Me.Controls.Add(Me.Frame2)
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
        Me.Name = "frmMenuSet"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "出前メニュー設定"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Picture2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Picture1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents iml24 As System.Windows.Forms.ImageList
    Friend WithEvents btnSubSort As System.Windows.Forms.Button
    Friend WithEvents btnSubDown As System.Windows.Forms.Button
    Friend WithEvents btnSubUp As System.Windows.Forms.Button
    Friend WithEvents btnSubAdd As System.Windows.Forms.Button
    Friend WithEvents btnSubDel As System.Windows.Forms.Button
    Friend WithEvents btnSubChange As System.Windows.Forms.Button
    Friend WithEvents btnSort As System.Windows.Forms.Button
    Friend WithEvents btnDown As System.Windows.Forms.Button
    Friend WithEvents btnUp As System.Windows.Forms.Button
    Friend WithEvents btnGroupAdd As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnChange As System.Windows.Forms.Button
    Friend WithEvents btnMenuAdd As System.Windows.Forms.Button
End Class
