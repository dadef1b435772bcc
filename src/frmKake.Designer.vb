<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKake
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        Me.MdiParent = frmMDI
        frmMDI.Show()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
    Public WithEvents chkAll As System.Windows.Forms.CheckBox
    Public WithEvents _cmdSumi_1 As System.Windows.Forms.Button
    Public WithEvents _cmdSumi_0 As System.Windows.Forms.Button
    Public WithEvents imlSmall As System.Windows.Forms.ImageList
    Public WithEvents cmdCust As System.Windows.Forms.Button
    Public WithEvents cmdGo As System.Windows.Forms.Button
    Public WithEvents cmdPre As System.Windows.Forms.Button
    Public WithEvents cmdPrint As System.Windows.Forms.Button
    Public WithEvents chkKake As System.Windows.Forms.CheckBox
    Public WithEvents cboCust As System.Windows.Forms.ComboBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents lblStart As System.Windows.Forms.Label
    Public WithEvents lblEnd As System.Windows.Forms.Label
    Public WithEvents cmdAll As System.Windows.Forms.Button
    Public WithEvents _chkMonth_12 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_11 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_10 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_9 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_8 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_7 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_6 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_5 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_4 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_3 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_2 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_1 As System.Windows.Forms.CheckBox
    Public WithEvents cboYear As System.Windows.Forms.ComboBox
    Public WithEvents _sstSeach_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents _sstSeach_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents _sstSeach_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents sstSeach As System.Windows.Forms.TabControl
    Public WithEvents _lsvStaff_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvStaff_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvStaff_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    Public WithEvents lsvStaff As System.Windows.Forms.ListView
    Public WithEvents _lsvOrder_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvOrder_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvOrder_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    Public WithEvents lsvOrder As System.Windows.Forms.ListView
    Public WithEvents lblDay As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKake))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.chkAll = New System.Windows.Forms.CheckBox
		Me._cmdSumi_1 = New System.Windows.Forms.Button
		Me._cmdSumi_0 = New System.Windows.Forms.Button
		Me.imlSmall = New System.Windows.Forms.ImageList(Me.components)
		Me.cmdCust = New System.Windows.Forms.Button
		Me.cmdGo = New System.Windows.Forms.Button
		Me.cmdPre = New System.Windows.Forms.Button
		Me.cmdPrint = New System.Windows.Forms.Button
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.chkKake = New System.Windows.Forms.CheckBox
		Me.cboCust = New System.Windows.Forms.ComboBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.sstSeach = New System.Windows.Forms.TabControl
		Me._sstSeach_TabPage0 = New System.Windows.Forms.TabPage
		Me.lblStart = New System.Windows.Forms.Label
		Me.lblEnd = New System.Windows.Forms.Label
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
		Me.cboYear = New System.Windows.Forms.ComboBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me._sstSeach_TabPage1 = New System.Windows.Forms.TabPage
		Me._dtpDate_1 = New System.Windows.Forms.DateTimePicker
		Me._dtpDate_0 = New System.Windows.Forms.DateTimePicker
		Me.Label3 = New System.Windows.Forms.Label
		Me._sstSeach_TabPage2 = New System.Windows.Forms.TabPage
		Me.cmdToday = New System.Windows.Forms.Button
		Me.cmdBack = New System.Windows.Forms.Button
		Me._dtpDate_2 = New System.Windows.Forms.DateTimePicker
		Me.lsvStaff = New System.Windows.Forms.ListView
		Me._lsvStaff_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
		Me._lsvStaff_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
		Me._lsvStaff_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
		Me.lsvOrder = New System.Windows.Forms.ListView
		Me._lsvOrder_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
		Me._lsvOrder_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
		Me._lsvOrder_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
		Me.lblDay = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.dgvKake = New System.Windows.Forms.DataGridView
		Me.Frame1.SuspendLayout()
		Me.sstSeach.SuspendLayout()
		Me._sstSeach_TabPage0.SuspendLayout()
		Me._sstSeach_TabPage1.SuspendLayout()
		Me._sstSeach_TabPage2.SuspendLayout()
		CType(Me.dgvKake, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'chkAll
		'
		Me.chkAll.BackColor = System.Drawing.SystemColors.Control
		Me.chkAll.Checked = True
		Me.chkAll.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkAll.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkAll.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkAll.Location = New System.Drawing.Point(365, 216)
		Me.chkAll.Name = "chkAll"
		Me.chkAll.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkAll.Size = New System.Drawing.Size(161, 17)
		Me.chkAll.TabIndex = 38
		Me.chkAll.Text = "同一顧客をすべて処理する"
		Me.chkAll.UseVisualStyleBackColor = False
		'
		'_cmdSumi_1
		'
		Me._cmdSumi_1.BackColor = System.Drawing.SystemColors.Control
		Me._cmdSumi_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdSumi_1.Enabled = False
		Me._cmdSumi_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdSumi_1.Location = New System.Drawing.Point(365, 184)
		Me._cmdSumi_1.Name = "_cmdSumi_1"
		Me._cmdSumi_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdSumi_1.Size = New System.Drawing.Size(156, 25)
		Me._cmdSumi_1.TabIndex = 34
		Me._cmdSumi_1.Tag = "1"
		Me._cmdSumi_1.Text = "未回収にする(&R)"
		Me._cmdSumi_1.UseVisualStyleBackColor = False
		'
		'_cmdSumi_0
		'
		Me._cmdSumi_0.BackColor = System.Drawing.SystemColors.Control
		Me._cmdSumi_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdSumi_0.Enabled = False
		Me._cmdSumi_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdSumi_0.Location = New System.Drawing.Point(365, 152)
		Me._cmdSumi_0.Name = "_cmdSumi_0"
		Me._cmdSumi_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdSumi_0.Size = New System.Drawing.Size(156, 25)
		Me._cmdSumi_0.TabIndex = 33
		Me._cmdSumi_0.Tag = "0"
		Me._cmdSumi_0.Text = "回収済みにする(&T)"
		Me._cmdSumi_0.UseVisualStyleBackColor = False
		'
		'imlSmall
		'
		Me.imlSmall.ImageStream = CType(resources.GetObject("imlSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.imlSmall.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.imlSmall.Images.SetKeyName(0, "sumi")
		Me.imlSmall.Images.SetKeyName(1, "mi")
		Me.imlSmall.Images.SetKeyName(2, "Clipboard-001.ico")
		Me.imlSmall.Images.SetKeyName(3, "Clipboard-002.ico")
		Me.imlSmall.Images.SetKeyName(4, "yoyaku.ico")
		Me.imlSmall.Images.SetKeyName(5, "car")
		Me.imlSmall.Images.SetKeyName(6, "Clipboard-000.ico")
		'
		'cmdCust
		'
		Me.cmdCust.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCust.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCust.Enabled = False
		Me.cmdCust.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCust.Location = New System.Drawing.Point(440, 120)
		Me.cmdCust.Name = "cmdCust"
		Me.cmdCust.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCust.Size = New System.Drawing.Size(81, 25)
		Me.cmdCust.TabIndex = 32
		Me.cmdCust.Text = "顧客詳細(&K)"
		Me.cmdCust.UseVisualStyleBackColor = False
		'
		'cmdGo
		'
		Me.cmdGo.BackColor = System.Drawing.SystemColors.Control
		Me.cmdGo.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdGo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdGo.Location = New System.Drawing.Point(536, 8)
		Me.cmdGo.Name = "cmdGo"
		Me.cmdGo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdGo.Size = New System.Drawing.Size(137, 27)
		Me.cmdGo.TabIndex = 27
		Me.cmdGo.Text = "検索(&S)"
		Me.cmdGo.UseVisualStyleBackColor = False
		'
		'cmdPre
		'
		Me.cmdPre.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPre.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPre.Enabled = False
		Me.cmdPre.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPre.Location = New System.Drawing.Point(536, 40)
		Me.cmdPre.Name = "cmdPre"
		Me.cmdPre.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPre.Size = New System.Drawing.Size(137, 25)
		Me.cmdPre.TabIndex = 28
		Me.cmdPre.Text = "明細書のﾌﾟﾚﾋﾞｭｰ(&V)"
		Me.cmdPre.UseVisualStyleBackColor = False
		'
		'cmdPrint
		'
		Me.cmdPrint.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPrint.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPrint.Enabled = False
		Me.cmdPrint.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPrint.Location = New System.Drawing.Point(536, 72)
		Me.cmdPrint.Name = "cmdPrint"
		Me.cmdPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPrint.Size = New System.Drawing.Size(137, 25)
		Me.cmdPrint.TabIndex = 29
		Me.cmdPrint.Text = "明細書の印刷(&P)"
		Me.cmdPrint.UseVisualStyleBackColor = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.chkKake)
		Me.Frame1.Controls.Add(Me.cboCust)
		Me.Frame1.Controls.Add(Me.Label4)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(536, 104)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(137, 105)
		Me.Frame1.TabIndex = 23
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "オプション"
		'
		'chkKake
		'
		Me.chkKake.BackColor = System.Drawing.SystemColors.Control
		Me.chkKake.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkKake.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkKake.Location = New System.Drawing.Point(10, 69)
		Me.chkKake.Name = "chkKake"
		Me.chkKake.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkKake.Size = New System.Drawing.Size(124, 25)
		Me.chkKake.TabIndex = 26
		Me.chkKake.Text = "回収済みも表示する"
		Me.chkKake.UseVisualStyleBackColor = False
		'
		'cboCust
		'
		Me.cboCust.BackColor = System.Drawing.SystemColors.Window
		Me.cboCust.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboCust.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboCust.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboCust.Location = New System.Drawing.Point(8, 40)
		Me.cboCust.Name = "cboCust"
		Me.cboCust.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboCust.Size = New System.Drawing.Size(121, 20)
		Me.cboCust.TabIndex = 24
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(8, 24)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(74, 17)
		Me.Label4.TabIndex = 25
		Me.Label4.Text = "顧客指定："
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
		Me.sstSeach.Size = New System.Drawing.Size(513, 89)
		Me.sstSeach.TabIndex = 0
		'
		'_sstSeach_TabPage0
		'
		Me._sstSeach_TabPage0.Controls.Add(Me.lblStart)
		Me._sstSeach_TabPage0.Controls.Add(Me.lblEnd)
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
		Me._sstSeach_TabPage0.Controls.Add(Me.cboYear)
		Me._sstSeach_TabPage0.Controls.Add(Me.Label2)
		Me._sstSeach_TabPage0.Controls.Add(Me.Label1)
		Me._sstSeach_TabPage0.Location = New System.Drawing.Point(4, 22)
		Me._sstSeach_TabPage0.Name = "_sstSeach_TabPage0"
		Me._sstSeach_TabPage0.Size = New System.Drawing.Size(505, 63)
		Me._sstSeach_TabPage0.TabIndex = 0
		Me._sstSeach_TabPage0.Text = "月単位で検索"
		'
		'lblStart
		'
		Me.lblStart.BackColor = System.Drawing.SystemColors.Control
		Me.lblStart.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStart.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStart.Location = New System.Drawing.Point(328, 2)
		Me.lblStart.Name = "lblStart"
		Me.lblStart.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStart.Size = New System.Drawing.Size(41, 17)
		Me.lblStart.TabIndex = 21
		Me.lblStart.Text = "lblStart"
		Me.lblStart.Visible = False
		'
		'lblEnd
		'
		Me.lblEnd.BackColor = System.Drawing.SystemColors.Control
		Me.lblEnd.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblEnd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEnd.Location = New System.Drawing.Point(368, 2)
		Me.lblEnd.Name = "lblEnd"
		Me.lblEnd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblEnd.Size = New System.Drawing.Size(33, 17)
		Me.lblEnd.TabIndex = 22
		Me.lblEnd.Text = "lblEnd"
		Me.lblEnd.Visible = False
		'
		'cmdAll
		'
		Me.cmdAll.BackColor = System.Drawing.SystemColors.Control
		Me.cmdAll.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdAll.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdAll.Location = New System.Drawing.Point(408, 26)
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
		Me._chkMonth_12.Location = New System.Drawing.Point(384, 26)
		Me._chkMonth_12.Name = "_chkMonth_12"
		Me._chkMonth_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkMonth_12.Size = New System.Drawing.Size(25, 25)
		Me._chkMonth_12.TabIndex = 2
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
		Me._chkMonth_11.Location = New System.Drawing.Point(360, 26)
		Me._chkMonth_11.Name = "_chkMonth_11"
		Me._chkMonth_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkMonth_11.Size = New System.Drawing.Size(25, 25)
		Me._chkMonth_11.TabIndex = 3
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
		Me._chkMonth_10.Location = New System.Drawing.Point(336, 26)
		Me._chkMonth_10.Name = "_chkMonth_10"
		Me._chkMonth_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkMonth_10.Size = New System.Drawing.Size(25, 25)
		Me._chkMonth_10.TabIndex = 4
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
		Me._chkMonth_9.Location = New System.Drawing.Point(312, 26)
		Me._chkMonth_9.Name = "_chkMonth_9"
		Me._chkMonth_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkMonth_9.Size = New System.Drawing.Size(25, 25)
		Me._chkMonth_9.TabIndex = 5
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
		Me._chkMonth_8.Location = New System.Drawing.Point(288, 26)
		Me._chkMonth_8.Name = "_chkMonth_8"
		Me._chkMonth_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkMonth_8.Size = New System.Drawing.Size(25, 25)
		Me._chkMonth_8.TabIndex = 6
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
		Me._chkMonth_7.Location = New System.Drawing.Point(264, 26)
		Me._chkMonth_7.Name = "_chkMonth_7"
		Me._chkMonth_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkMonth_7.Size = New System.Drawing.Size(25, 25)
		Me._chkMonth_7.TabIndex = 7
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
		Me._chkMonth_6.Location = New System.Drawing.Point(240, 26)
		Me._chkMonth_6.Name = "_chkMonth_6"
		Me._chkMonth_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkMonth_6.Size = New System.Drawing.Size(25, 25)
		Me._chkMonth_6.TabIndex = 8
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
		Me._chkMonth_5.Location = New System.Drawing.Point(216, 26)
		Me._chkMonth_5.Name = "_chkMonth_5"
		Me._chkMonth_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkMonth_5.Size = New System.Drawing.Size(25, 25)
		Me._chkMonth_5.TabIndex = 9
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
		Me._chkMonth_4.Location = New System.Drawing.Point(192, 26)
		Me._chkMonth_4.Name = "_chkMonth_4"
		Me._chkMonth_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkMonth_4.Size = New System.Drawing.Size(25, 25)
		Me._chkMonth_4.TabIndex = 10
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
		Me._chkMonth_3.Location = New System.Drawing.Point(168, 26)
		Me._chkMonth_3.Name = "_chkMonth_3"
		Me._chkMonth_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkMonth_3.Size = New System.Drawing.Size(25, 25)
		Me._chkMonth_3.TabIndex = 11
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
		Me._chkMonth_2.Location = New System.Drawing.Point(144, 26)
		Me._chkMonth_2.Name = "_chkMonth_2"
		Me._chkMonth_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkMonth_2.Size = New System.Drawing.Size(25, 25)
		Me._chkMonth_2.TabIndex = 12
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
		Me._chkMonth_1.Location = New System.Drawing.Point(120, 26)
		Me._chkMonth_1.Name = "_chkMonth_1"
		Me._chkMonth_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkMonth_1.Size = New System.Drawing.Size(25, 25)
		Me._chkMonth_1.TabIndex = 13
		Me._chkMonth_1.TabStop = False
		Me._chkMonth_1.Tag = "1"
		Me._chkMonth_1.Text = "1"
		Me._chkMonth_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._chkMonth_1.UseVisualStyleBackColor = False
		'
		'cboYear
		'
		Me.cboYear.BackColor = System.Drawing.SystemColors.Window
		Me.cboYear.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboYear.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboYear.Location = New System.Drawing.Point(16, 26)
		Me.cboYear.Name = "cboYear"
		Me.cboYear.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboYear.Size = New System.Drawing.Size(81, 20)
		Me.cboYear.TabIndex = 14
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(120, 10)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(225, 17)
		Me.Label2.TabIndex = 18
		Me.Label2.Text = "検索月：  （ドラッグで複数月の選択が可能）"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(16, 10)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(57, 17)
		Me.Label1.TabIndex = 19
		Me.Label1.Text = "検索年度："
		'
		'_sstSeach_TabPage1
		'
		Me._sstSeach_TabPage1.Controls.Add(Me._dtpDate_1)
		Me._sstSeach_TabPage1.Controls.Add(Me._dtpDate_0)
		Me._sstSeach_TabPage1.Controls.Add(Me.Label3)
		Me._sstSeach_TabPage1.Location = New System.Drawing.Point(4, 22)
		Me._sstSeach_TabPage1.Name = "_sstSeach_TabPage1"
		Me._sstSeach_TabPage1.Size = New System.Drawing.Size(505, 63)
		Me._sstSeach_TabPage1.TabIndex = 1
		Me._sstSeach_TabPage1.Text = "特定期間で検索"
		'
		'_dtpDate_1
		'
		Me._dtpDate_1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._dtpDate_1.Location = New System.Drawing.Point(320, 20)
		Me._dtpDate_1.Name = "_dtpDate_1"
		Me._dtpDate_1.Size = New System.Drawing.Size(118, 21)
		Me._dtpDate_1.TabIndex = 246
		Me._dtpDate_1.Tag = "1"
		'
		'_dtpDate_0
		'
		Me._dtpDate_0.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._dtpDate_0.Location = New System.Drawing.Point(173, 20)
		Me._dtpDate_0.Name = "_dtpDate_0"
		Me._dtpDate_0.Size = New System.Drawing.Size(118, 21)
		Me._dtpDate_0.TabIndex = 245
		Me._dtpDate_0.Tag = "0"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(297, 25)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(17, 16)
		Me.Label3.TabIndex = 20
		Me.Label3.Text = "～"
		'
		'_sstSeach_TabPage2
		'
		Me._sstSeach_TabPage2.Controls.Add(Me.cmdToday)
		Me._sstSeach_TabPage2.Controls.Add(Me.cmdBack)
		Me._sstSeach_TabPage2.Controls.Add(Me._dtpDate_2)
		Me._sstSeach_TabPage2.Location = New System.Drawing.Point(4, 22)
		Me._sstSeach_TabPage2.Name = "_sstSeach_TabPage2"
		Me._sstSeach_TabPage2.Size = New System.Drawing.Size(505, 63)
		Me._sstSeach_TabPage2.TabIndex = 2
		Me._sstSeach_TabPage2.Text = "特定日で検索"
		'
		'cmdToday
		'
		Me.cmdToday.BackColor = System.Drawing.SystemColors.Control
		Me.cmdToday.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdToday.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdToday.Location = New System.Drawing.Point(263, 19)
		Me.cmdToday.Name = "cmdToday"
		Me.cmdToday.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdToday.Size = New System.Drawing.Size(53, 25)
		Me.cmdToday.TabIndex = 39
		Me.cmdToday.Text = "今日"
		Me.cmdToday.UseVisualStyleBackColor = False
		'
		'cmdBack
		'
		Me.cmdBack.BackColor = System.Drawing.SystemColors.Control
		Me.cmdBack.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdBack.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdBack.Location = New System.Drawing.Point(186, 19)
		Me.cmdBack.Name = "cmdBack"
		Me.cmdBack.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdBack.Size = New System.Drawing.Size(53, 25)
		Me.cmdBack.TabIndex = 40
		Me.cmdBack.Text = "昨日"
		Me.cmdBack.UseVisualStyleBackColor = False
		'
		'_dtpDate_2
		'
		Me._dtpDate_2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._dtpDate_2.Location = New System.Drawing.Point(320, 21)
		Me._dtpDate_2.Name = "_dtpDate_2"
		Me._dtpDate_2.Size = New System.Drawing.Size(118, 21)
		Me._dtpDate_2.TabIndex = 38
		Me._dtpDate_2.Tag = "2"
		'
		'lsvStaff
		'
		Me.lsvStaff.BackColor = System.Drawing.SystemColors.Window
		Me.lsvStaff.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lsvStaff_ColumnHeader_1, Me._lsvStaff_ColumnHeader_2, Me._lsvStaff_ColumnHeader_3})
		Me.lsvStaff.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lsvStaff.FullRowSelect = True
		Me.lsvStaff.GridLines = True
		Me.lsvStaff.Location = New System.Drawing.Point(365, 392)
		Me.lsvStaff.Name = "lsvStaff"
		Me.lsvStaff.Size = New System.Drawing.Size(308, 81)
		Me.lsvStaff.SmallImageList = Me.imlSmall
		Me.lsvStaff.TabIndex = 35
		Me.lsvStaff.UseCompatibleStateImageBehavior = False
		Me.lsvStaff.View = System.Windows.Forms.View.Details
		'
		'_lsvStaff_ColumnHeader_1
		'
		Me._lsvStaff_ColumnHeader_1.Text = "ステータス"
		Me._lsvStaff_ColumnHeader_1.Width = 80
		'
		'_lsvStaff_ColumnHeader_2
		'
		Me._lsvStaff_ColumnHeader_2.Text = "時間"
		Me._lsvStaff_ColumnHeader_2.Width = 100
		'
		'_lsvStaff_ColumnHeader_3
		'
		Me._lsvStaff_ColumnHeader_3.Text = "スタッフ名"
		Me._lsvStaff_ColumnHeader_3.Width = 124
		'
		'lsvOrder
		'
		Me.lsvOrder.BackColor = System.Drawing.SystemColors.Window
		Me.lsvOrder.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lsvOrder_ColumnHeader_1, Me._lsvOrder_ColumnHeader_2, Me._lsvOrder_ColumnHeader_3})
		Me.lsvOrder.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lsvOrder.FullRowSelect = True
		Me.lsvOrder.GridLines = True
		Me.lsvOrder.Location = New System.Drawing.Point(365, 248)
		Me.lsvOrder.Name = "lsvOrder"
		Me.lsvOrder.Size = New System.Drawing.Size(308, 137)
		Me.lsvOrder.SmallImageList = Me.imlSmall
		Me.lsvOrder.TabIndex = 36
		Me.lsvOrder.UseCompatibleStateImageBehavior = False
		Me.lsvOrder.View = System.Windows.Forms.View.Details
		'
		'_lsvOrder_ColumnHeader_1
		'
		Me._lsvOrder_ColumnHeader_1.Text = "注文メニュー"
		Me._lsvOrder_ColumnHeader_1.Width = 172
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
		Me._lsvOrder_ColumnHeader_3.Width = 76
		'
		'lblDay
		'
		Me.lblDay.BackColor = System.Drawing.SystemColors.Control
		Me.lblDay.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDay.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDay.Location = New System.Drawing.Point(168, 105)
		Me.lblDay.Name = "lblDay"
		Me.lblDay.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDay.Size = New System.Drawing.Size(177, 17)
		Me.lblDay.TabIndex = 37
		Me.lblDay.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(14, 104)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(97, 17)
		Me.Label6.TabIndex = 31
		Me.Label6.Text = "掛売りリスト："
		'
		'dgvKake
		'
		Me.dgvKake.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.dgvKake.Location = New System.Drawing.Point(7, 122)
		Me.dgvKake.Name = "dgvKake"
		Me.dgvKake.RowTemplate.Height = 21
		Me.dgvKake.Size = New System.Drawing.Size(351, 350)
		Me.dgvKake.TabIndex = 39
		'
		'frmKake
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(686, 484)
		Me.ControlBox = False
		Me.Controls.Add(Me.dgvKake)
		Me.Controls.Add(Me.chkAll)
		Me.Controls.Add(Me._cmdSumi_1)
		Me.Controls.Add(Me._cmdSumi_0)
		Me.Controls.Add(Me.cmdCust)
		Me.Controls.Add(Me.cmdGo)
		Me.Controls.Add(Me.cmdPre)
		Me.Controls.Add(Me.cmdPrint)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.sstSeach)
		Me.Controls.Add(Me.lsvStaff)
		Me.Controls.Add(Me.lsvOrder)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.lblDay)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "frmKake"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "掛売り管理"
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		Me.Frame1.ResumeLayout(False)
		Me.sstSeach.ResumeLayout(False)
		Me._sstSeach_TabPage0.ResumeLayout(False)
		Me._sstSeach_TabPage1.ResumeLayout(False)
		Me._sstSeach_TabPage2.ResumeLayout(False)
		CType(Me.dgvKake, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents _dtpDate_1 As System.Windows.Forms.DateTimePicker
	Friend WithEvents _dtpDate_0 As System.Windows.Forms.DateTimePicker
    Public WithEvents cmdToday As System.Windows.Forms.Button
    Public WithEvents cmdBack As System.Windows.Forms.Button
    Friend WithEvents _dtpDate_2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dgvKake As System.Windows.Forms.DataGridView
#End Region
End Class
