Partial Friend Class frmDM
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.Line1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.sstRireki = New System.Windows.Forms.TabControl
        Me._sstRirekiBig = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdExFull = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me._Label5_1 = New System.Windows.Forms.Label
        Me.cmdEx = New System.Windows.Forms.Button
        Me.cmdPaper = New System.Windows.Forms.Button
        Me._cmdGo_1 = New System.Windows.Forms.Button
        Me._cmdGo_0 = New System.Windows.Forms.Button
        Me.cmdMail = New System.Windows.Forms.Button
        Me._cmdGoH_0 = New System.Windows.Forms.Button
        Me._cmdGoH_1 = New System.Windows.Forms.Button
        Me._Label5_0 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.dgvList = New System.Windows.Forms.DataGridView
        Me.lblNum = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblSql = New System.Windows.Forms.Label
        Me.cmdCustView = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.chkDM2 = New System.Windows.Forms.CheckBox
        Me._optRe_1 = New System.Windows.Forms.RadioButton
        Me._optRe_0 = New System.Windows.Forms.RadioButton
        Me.chkRe = New System.Windows.Forms.CheckBox
        Me.cboRe = New System.Windows.Forms.ComboBox
        Me.chkDM = New System.Windows.Forms.CheckBox
        Me.cmdReset = New System.Windows.Forms.Button
        Me.chkMail = New System.Windows.Forms.CheckBox
        Me.cmdPic = New System.Windows.Forms.Button
        Me.sstJyo = New System.Windows.Forms.TabControl
        Me._sstJyo_TabPage0 = New System.Windows.Forms.TabPage
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me._chkSyu_1 = New System.Windows.Forms.CheckBox
        Me._chkSyu_0 = New System.Windows.Forms.CheckBox
        Me._sstJyo_TabPage1 = New System.Windows.Forms.TabPage
        Me._chkIDO_1 = New System.Windows.Forms.CheckBox
        Me._chkIDO_0 = New System.Windows.Forms.CheckBox
        Me._chkRank_6 = New System.Windows.Forms.CheckBox
        Me._chkIDO_11 = New System.Windows.Forms.CheckBox
        Me._chkIDO_9 = New System.Windows.Forms.CheckBox
        Me._chkIDO_8 = New System.Windows.Forms.CheckBox
        Me._chkIDO_7 = New System.Windows.Forms.CheckBox
        Me._chkIDO_6 = New System.Windows.Forms.CheckBox
        Me._chkIDO_5 = New System.Windows.Forms.CheckBox
        Me._chkIDO_3 = New System.Windows.Forms.CheckBox
        Me._chkIDO_2 = New System.Windows.Forms.CheckBox
        Me._optRank_1 = New System.Windows.Forms.RadioButton
        Me._chkRank_3 = New System.Windows.Forms.CheckBox
        Me._chkRank_2 = New System.Windows.Forms.CheckBox
        Me._chkRank_1 = New System.Windows.Forms.CheckBox
        Me._optRank_0 = New System.Windows.Forms.RadioButton
        Me._chkRank_0 = New System.Windows.Forms.CheckBox
        Me._chkRank_4 = New System.Windows.Forms.CheckBox
        Me._chkRank_5 = New System.Windows.Forms.CheckBox
        Me._chkIDO_10 = New System.Windows.Forms.CheckBox
        Me._chkIDO_4 = New System.Windows.Forms.CheckBox
        Me._sstJyo_TabPage2 = New System.Windows.Forms.TabPage
        Me.dtpLast = New System.Windows.Forms.DateTimePicker
        Me.dtpFirst = New System.Windows.Forms.DateTimePicker
        Me.cboNum = New System.Windows.Forms.ComboBox
        Me.cboKaisu = New System.Windows.Forms.ComboBox
        Me._chkCon_2 = New System.Windows.Forms.CheckBox
        Me._chkCon_0 = New System.Windows.Forms.CheckBox
        Me.cboLast = New System.Windows.Forms.ComboBox
        Me._chkCon_1 = New System.Windows.Forms.CheckBox
        Me.cboFirst = New System.Windows.Forms.ComboBox
        Me._sstJyo_TabPage4 = New System.Windows.Forms.TabPage
        Me.picKikan = New System.Windows.Forms.Panel
        Me._optKikan_0 = New System.Windows.Forms.RadioButton
        Me._optKikan_2 = New System.Windows.Forms.RadioButton
        Me.Label12 = New System.Windows.Forms.Label
        Me._optKikan_3 = New System.Windows.Forms.RadioButton
        Me._nudKikan_1 = New System.Windows.Forms.NumericUpDown
        Me._optKikan_4 = New System.Windows.Forms.RadioButton
        Me.Label11 = New System.Windows.Forms.Label
        Me._optKikan_5 = New System.Windows.Forms.RadioButton
        Me._nudKikan_0 = New System.Windows.Forms.NumericUpDown
        Me._optKikan_1 = New System.Windows.Forms.RadioButton
        Me.Label10 = New System.Windows.Forms.Label
        Me.chkKikan = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me._sstJyo_TabPage5 = New System.Windows.Forms.TabPage
        Me.chkAttr_not = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtAttr = New System.Windows.Forms.TextBox
        Me.chkAttr = New System.Windows.Forms.CheckBox
        Me._sstJyo_TabPage3 = New System.Windows.Forms.TabPage
        Me._chkEtc_0 = New System.Windows.Forms.CheckBox
        Me._lblEtc_0 = New System.Windows.Forms.Label
        Me.lblBirth = New System.Windows.Forms.Label
        Me.Frame2 = New System.Windows.Forms.Panel
        Me._optSex_1 = New System.Windows.Forms.RadioButton
        Me._optSex_0 = New System.Windows.Forms.RadioButton
        Me.txtID = New System.Windows.Forms.TextBox
        Me._optEtc_0 = New System.Windows.Forms.RadioButton
        Me._optEtc_1 = New System.Windows.Forms.RadioButton
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me._chkEtc_1 = New System.Windows.Forms.CheckBox
        Me._chkEtc_2 = New System.Windows.Forms.CheckBox
        Me.cboBirth = New System.Windows.Forms.ComboBox
        Me.lblRe = New System.Windows.Forms.Label
        Me._sstRireki_TabPage1 = New System.Windows.Forms.TabPage
        Me.dgvRireki = New System.Windows.Forms.DataGridView
        Me.dgvID = New System.Windows.Forms.DataGridView
        Me.cmdCust = New System.Windows.Forms.Button
        Me._cmdDel_0 = New System.Windows.Forms.Button
        Me._cmdDel_1 = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.sstRireki.SuspendLayout()
        Me._sstRirekiBig.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dgvList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        Me.sstJyo.SuspendLayout()
        Me._sstJyo_TabPage0.SuspendLayout()
        Me._sstJyo_TabPage1.SuspendLayout()
        Me._sstJyo_TabPage2.SuspendLayout()
        Me._sstJyo_TabPage4.SuspendLayout()
        Me.picKikan.SuspendLayout()
        CType(Me._nudKikan_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._nudKikan_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._sstJyo_TabPage5.SuspendLayout()
        Me._sstJyo_TabPage3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me._sstRireki_TabPage1.SuspendLayout()
        CType(Me.dgvRireki, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Line1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(289, 223)
        Me.ShapeContainer1.TabIndex = 75
        Me.ShapeContainer1.TabStop = False
        '
        'Line1
        '
        Me.Line1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = -4853
        Me.Line1.X2 = -4853
        Me.Line1.Y1 = 128
        Me.Line1.Y2 = 248
        '
        'sstRireki
        '
        Me.sstRireki.Controls.Add(Me._sstRirekiBig)
        Me.sstRireki.Controls.Add(Me._sstRireki_TabPage1)
        Me.sstRireki.ItemSize = New System.Drawing.Size(42, 18)
        Me.sstRireki.Location = New System.Drawing.Point(8, 8)
        Me.sstRireki.Name = "sstRireki"
        Me.sstRireki.SelectedIndex = 0
        Me.sstRireki.Size = New System.Drawing.Size(675, 449)
        Me.sstRireki.TabIndex = 0
        '
        '_sstRirekiBig
        '
        Me._sstRirekiBig.Controls.Add(Me.Panel1)
        Me._sstRirekiBig.Controls.Add(Me.dgvList)
        Me._sstRirekiBig.Controls.Add(Me.lblNum)
        Me._sstRirekiBig.Controls.Add(Me.Label2)
        Me._sstRirekiBig.Controls.Add(Me.Label7)
        Me._sstRirekiBig.Controls.Add(Me.lblSql)
        Me._sstRirekiBig.Controls.Add(Me.cmdCustView)
        Me._sstRirekiBig.Controls.Add(Me.Frame1)
        Me._sstRirekiBig.Location = New System.Drawing.Point(4, 22)
        Me._sstRirekiBig.Name = "_sstRirekiBig"
        Me._sstRirekiBig.Size = New System.Drawing.Size(667, 423)
        Me._sstRirekiBig.TabIndex = 0
        Me._sstRirekiBig.Text = "顧客抽出"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmdExFull)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me._Label5_1)
        Me.Panel1.Controls.Add(Me.cmdEx)
        Me.Panel1.Controls.Add(Me.cmdPaper)
        Me.Panel1.Controls.Add(Me._cmdGo_1)
        Me.Panel1.Controls.Add(Me._cmdGo_0)
        Me.Panel1.Controls.Add(Me.cmdMail)
        Me.Panel1.Controls.Add(Me._cmdGoH_0)
        Me.Panel1.Controls.Add(Me._cmdGoH_1)
        Me.Panel1.Controls.Add(Me._Label5_0)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(326, 237)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(335, 189)
        Me.Panel1.TabIndex = 84
        '
        'cmdExFull
        '
        Me.cmdExFull.Enabled = False
        Me.cmdExFull.Location = New System.Drawing.Point(190, 25)
        Me.cmdExFull.Name = "cmdExFull"
        Me.cmdExFull.Size = New System.Drawing.Size(125, 22)
        Me.cmdExFull.TabIndex = 84
        Me.cmdExFull.Text = "拡張データ(&F)"
        Me.cmdExFull.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(10, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(305, 13)
        Me.Label3.TabIndex = 88
        Me.Label3.Text = "■顧客データCSVファイルのエクスポート"
        '
        '_Label5_1
        '
        Me._Label5_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_1.Location = New System.Drawing.Point(10, 97)
        Me._Label5_1.Name = "_Label5_1"
        Me._Label5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_1.Size = New System.Drawing.Size(105, 17)
        Me._Label5_1.TabIndex = 91
        Me._Label5_1.Text = "■はがき宛名印刷"
        '
        'cmdEx
        '
        Me.cmdEx.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEx.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEx.Enabled = False
        Me.cmdEx.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEx.Location = New System.Drawing.Point(58, 25)
        Me.cmdEx.Name = "cmdEx"
        Me.cmdEx.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEx.Size = New System.Drawing.Size(125, 22)
        Me.cmdEx.TabIndex = 83
        Me.cmdEx.Text = "簡易データ(&E)"
        Me.cmdEx.UseVisualStyleBackColor = False
        '
        'cmdPaper
        '
        Me.cmdPaper.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPaper.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPaper.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPaper.Location = New System.Drawing.Point(58, 69)
        Me.cmdPaper.Name = "cmdPaper"
        Me.cmdPaper.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPaper.Size = New System.Drawing.Size(81, 22)
        Me.cmdPaper.TabIndex = 84
        Me.cmdPaper.Text = "用紙設定(&Y)"
        Me.cmdPaper.UseVisualStyleBackColor = False
        '
        '_cmdGo_1
        '
        Me._cmdGo_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdGo_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdGo_1.Enabled = False
        Me._cmdGo_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdGo_1.Location = New System.Drawing.Point(234, 69)
        Me._cmdGo_1.Name = "_cmdGo_1"
        Me._cmdGo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdGo_1.Size = New System.Drawing.Size(81, 22)
        Me._cmdGo_1.TabIndex = 86
        Me._cmdGo_1.Tag = "1"
        Me._cmdGo_1.Text = "印刷(&P)"
        Me._cmdGo_1.UseVisualStyleBackColor = False
        '
        '_cmdGo_0
        '
        Me._cmdGo_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdGo_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdGo_0.Enabled = False
        Me._cmdGo_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdGo_0.Location = New System.Drawing.Point(146, 69)
        Me._cmdGo_0.Name = "_cmdGo_0"
        Me._cmdGo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdGo_0.Size = New System.Drawing.Size(81, 22)
        Me._cmdGo_0.TabIndex = 85
        Me._cmdGo_0.Tag = "0"
        Me._cmdGo_0.Text = "プレビュー(&V)"
        Me._cmdGo_0.UseVisualStyleBackColor = False
        '
        'cmdMail
        '
        Me.cmdMail.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMail.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdMail.Enabled = False
        Me.cmdMail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMail.Location = New System.Drawing.Point(58, 157)
        Me.cmdMail.Name = "cmdMail"
        Me.cmdMail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdMail.Size = New System.Drawing.Size(257, 22)
        Me.cmdMail.TabIndex = 87
        Me.cmdMail.Text = "メール作成画面へ(&M)"
        Me.cmdMail.UseVisualStyleBackColor = False
        '
        '_cmdGoH_0
        '
        Me._cmdGoH_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdGoH_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdGoH_0.Enabled = False
        Me._cmdGoH_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdGoH_0.Location = New System.Drawing.Point(146, 113)
        Me._cmdGoH_0.Name = "_cmdGoH_0"
        Me._cmdGoH_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdGoH_0.Size = New System.Drawing.Size(81, 22)
        Me._cmdGoH_0.TabIndex = 92
        Me._cmdGoH_0.Tag = "0"
        Me._cmdGoH_0.Text = "プレビュー(&V)"
        Me._cmdGoH_0.UseVisualStyleBackColor = False
        '
        '_cmdGoH_1
        '
        Me._cmdGoH_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdGoH_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdGoH_1.Enabled = False
        Me._cmdGoH_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdGoH_1.Location = New System.Drawing.Point(234, 113)
        Me._cmdGoH_1.Name = "_cmdGoH_1"
        Me._cmdGoH_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdGoH_1.Size = New System.Drawing.Size(81, 22)
        Me._cmdGoH_1.TabIndex = 93
        Me._cmdGoH_1.Tag = "1"
        Me._cmdGoH_1.Text = "印刷(&P)"
        Me._cmdGoH_1.UseVisualStyleBackColor = False
        '
        '_Label5_0
        '
        Me._Label5_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_0.Location = New System.Drawing.Point(10, 53)
        Me._Label5_0.Name = "_Label5_0"
        Me._Label5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_0.Size = New System.Drawing.Size(153, 17)
        Me._Label5_0.TabIndex = 90
        Me._Label5_0.Text = "■宛名タックシール印刷"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(10, 139)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(97, 17)
        Me.Label4.TabIndex = 89
        Me.Label4.Text = "■メール送信"
        '
        'dgvList
        '
        Me.dgvList.AllowUserToAddRows = False
        Me.dgvList.AllowUserToDeleteRows = False
        Me.dgvList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvList.Location = New System.Drawing.Point(326, 39)
        Me.dgvList.Name = "dgvList"
        Me.dgvList.ReadOnly = True
        Me.dgvList.RowTemplate.Height = 21
        Me.dgvList.Size = New System.Drawing.Size(337, 193)
        Me.dgvList.TabIndex = 83
        '
        'lblNum
        '
        Me.lblNum.BackColor = System.Drawing.SystemColors.Control
        Me.lblNum.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNum.Location = New System.Drawing.Point(408, 15)
        Me.lblNum.Name = "lblNum"
        Me.lblNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNum.Size = New System.Drawing.Size(49, 17)
        Me.lblNum.TabIndex = 53
        Me.lblNum.Text = "1256"
        Me.lblNum.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(328, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(89, 17)
        Me.Label2.TabIndex = 54
        Me.Label2.Text = "抽出顧客リスト："
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(464, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(57, 17)
        Me.Label7.TabIndex = 64
        Me.Label7.Text = "名"
        '
        'lblSql
        '
        Me.lblSql.BackColor = System.Drawing.SystemColors.Control
        Me.lblSql.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSql.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSql.Location = New System.Drawing.Point(328, 432)
        Me.lblSql.Name = "lblSql"
        Me.lblSql.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSql.Size = New System.Drawing.Size(329, 25)
        Me.lblSql.TabIndex = 67
        Me.lblSql.Text = "sql"
        Me.lblSql.Visible = False
        '
        'cmdCustView
        '
        Me.cmdCustView.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCustView.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCustView.Enabled = False
        Me.cmdCustView.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCustView.Location = New System.Drawing.Point(568, 7)
        Me.cmdCustView.Name = "cmdCustView"
        Me.cmdCustView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCustView.Size = New System.Drawing.Size(89, 25)
        Me.cmdCustView.TabIndex = 41
        Me.cmdCustView.Text = "顧客詳細(&K)"
        Me.cmdCustView.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.chkDM2)
        Me.Frame1.Controls.Add(Me._optRe_1)
        Me.Frame1.Controls.Add(Me._optRe_0)
        Me.Frame1.Controls.Add(Me.chkRe)
        Me.Frame1.Controls.Add(Me.cboRe)
        Me.Frame1.Controls.Add(Me.chkDM)
        Me.Frame1.Controls.Add(Me.cmdReset)
        Me.Frame1.Controls.Add(Me.chkMail)
        Me.Frame1.Controls.Add(Me.cmdPic)
        Me.Frame1.Controls.Add(Me.sstJyo)
        Me.Frame1.Controls.Add(Me.lblRe)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 15)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(313, 401)
        Me.Frame1.TabIndex = 55
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "抽出条件の設定："
        '
        'chkDM2
        '
        Me.chkDM2.BackColor = System.Drawing.SystemColors.Control
        Me.chkDM2.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDM2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDM2.Location = New System.Drawing.Point(111, 320)
        Me.chkDM2.Name = "chkDM2"
        Me.chkDM2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDM2.Size = New System.Drawing.Size(97, 17)
        Me.chkDM2.TabIndex = 82
        Me.chkDM2.Text = "DM拒否顧客"
        Me.chkDM2.UseVisualStyleBackColor = False
        '
        '_optRe_1
        '
        Me._optRe_1.BackColor = System.Drawing.SystemColors.Control
        Me._optRe_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optRe_1.Enabled = False
        Me._optRe_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optRe_1.Location = New System.Drawing.Point(232, 312)
        Me._optRe_1.Name = "_optRe_1"
        Me._optRe_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optRe_1.Size = New System.Drawing.Size(73, 17)
        Me._optRe_1.TabIndex = 80
        Me._optRe_1.TabStop = True
        Me._optRe_1.Text = "抽出する"
        Me._optRe_1.UseVisualStyleBackColor = False
        '
        '_optRe_0
        '
        Me._optRe_0.BackColor = System.Drawing.SystemColors.Control
        Me._optRe_0.Checked = True
        Me._optRe_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optRe_0.Enabled = False
        Me._optRe_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optRe_0.Location = New System.Drawing.Point(232, 296)
        Me._optRe_0.Name = "_optRe_0"
        Me._optRe_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optRe_0.Size = New System.Drawing.Size(78, 17)
        Me._optRe_0.TabIndex = 79
        Me._optRe_0.TabStop = True
        Me._optRe_0.Text = "抽出しない"
        Me._optRe_0.UseVisualStyleBackColor = False
        '
        'chkRe
        '
        Me.chkRe.BackColor = System.Drawing.SystemColors.Control
        Me.chkRe.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRe.Location = New System.Drawing.Point(16, 296)
        Me.chkRe.Name = "chkRe"
        Me.chkRe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRe.Size = New System.Drawing.Size(21, 17)
        Me.chkRe.TabIndex = 77
        Me.chkRe.UseVisualStyleBackColor = False
        '
        'cboRe
        '
        Me.cboRe.BackColor = System.Drawing.SystemColors.Window
        Me.cboRe.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboRe.Enabled = False
        Me.cboRe.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboRe.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboRe.Location = New System.Drawing.Point(37, 296)
        Me.cboRe.Name = "cboRe"
        Me.cboRe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboRe.Size = New System.Drawing.Size(43, 20)
        Me.cboRe.TabIndex = 78
        Me.cboRe.Text = "cboRe"
        '
        'chkDM
        '
        Me.chkDM.BackColor = System.Drawing.SystemColors.Control
        Me.chkDM.Checked = True
        Me.chkDM.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDM.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDM.Location = New System.Drawing.Point(16, 320)
        Me.chkDM.Name = "chkDM"
        Me.chkDM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDM.Size = New System.Drawing.Size(97, 17)
        Me.chkDM.TabIndex = 81
        Me.chkDM.Text = "DM許諾顧客"
        Me.chkDM.UseVisualStyleBackColor = False
        '
        'cmdReset
        '
        Me.cmdReset.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReset.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReset.Location = New System.Drawing.Point(24, 368)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReset.Size = New System.Drawing.Size(105, 25)
        Me.cmdReset.TabIndex = 38
        Me.cmdReset.Text = "条件リセット(&R)"
        Me.cmdReset.UseVisualStyleBackColor = False
        '
        'chkMail
        '
        Me.chkMail.BackColor = System.Drawing.SystemColors.Control
        Me.chkMail.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMail.Location = New System.Drawing.Point(16, 344)
        Me.chkMail.Name = "chkMail"
        Me.chkMail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMail.Size = New System.Drawing.Size(105, 17)
        Me.chkMail.TabIndex = 83
        Me.chkMail.Text = "メール登録顧客"
        Me.chkMail.UseVisualStyleBackColor = False
        '
        'cmdPic
        '
        Me.cmdPic.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPic.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPic.Location = New System.Drawing.Point(176, 368)
        Me.cmdPic.Name = "cmdPic"
        Me.cmdPic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPic.Size = New System.Drawing.Size(113, 25)
        Me.cmdPic.TabIndex = 40
        Me.cmdPic.Text = "抽出(&S)"
        Me.cmdPic.UseVisualStyleBackColor = False
        '
        'sstJyo
        '
        Me.sstJyo.Controls.Add(Me._sstJyo_TabPage0)
        Me.sstJyo.Controls.Add(Me._sstJyo_TabPage1)
        Me.sstJyo.Controls.Add(Me._sstJyo_TabPage2)
        Me.sstJyo.Controls.Add(Me._sstJyo_TabPage4)
        Me.sstJyo.Controls.Add(Me._sstJyo_TabPage5)
        Me.sstJyo.Controls.Add(Me._sstJyo_TabPage3)
        Me.sstJyo.ItemSize = New System.Drawing.Size(42, 18)
        Me.sstJyo.Location = New System.Drawing.Point(8, 19)
        Me.sstJyo.Multiline = True
        Me.sstJyo.Name = "sstJyo"
        Me.sstJyo.SelectedIndex = 0
        Me.sstJyo.Size = New System.Drawing.Size(297, 267)
        Me.sstJyo.TabIndex = 1
        '
        '_sstJyo_TabPage0
        '
        Me._sstJyo_TabPage0.Controls.Add(Me.Label6)
        Me._sstJyo_TabPage0.Controls.Add(Me.Label1)
        Me._sstJyo_TabPage0.Controls.Add(Me._chkSyu_1)
        Me._sstJyo_TabPage0.Controls.Add(Me._chkSyu_0)
        Me._sstJyo_TabPage0.Location = New System.Drawing.Point(4, 40)
        Me._sstJyo_TabPage0.Name = "_sstJyo_TabPage0"
        Me._sstJyo_TabPage0.Size = New System.Drawing.Size(289, 223)
        Me._sstJyo_TabPage0.TabIndex = 0
        Me._sstJyo_TabPage0.Text = "1.新規顧客"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(40, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(209, 25)
        Me.Label6.TabIndex = 56
        Me.Label6.Text = "過去1ヶ月間に初めて注文があり、以後、２回目の注文があった顧客"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(40, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(217, 17)
        Me.Label1.TabIndex = 57
        Me.Label1.Text = "過去1ヶ月間に初めて注文があった顧客"
        '
        '_chkSyu_1
        '
        Me._chkSyu_1.BackColor = System.Drawing.SystemColors.Control
        Me._chkSyu_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSyu_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkSyu_1.Location = New System.Drawing.Point(16, 64)
        Me._chkSyu_1.Name = "_chkSyu_1"
        Me._chkSyu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSyu_1.Size = New System.Drawing.Size(193, 17)
        Me._chkSyu_1.TabIndex = 3
        Me._chkSyu_1.Text = "リピート顧客"
        Me._chkSyu_1.UseVisualStyleBackColor = False
        '
        '_chkSyu_0
        '
        Me._chkSyu_0.BackColor = System.Drawing.SystemColors.Control
        Me._chkSyu_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSyu_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkSyu_0.Location = New System.Drawing.Point(16, 16)
        Me._chkSyu_0.Name = "_chkSyu_0"
        Me._chkSyu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSyu_0.Size = New System.Drawing.Size(225, 17)
        Me._chkSyu_0.TabIndex = 2
        Me._chkSyu_0.Text = "新規顧客"
        Me._chkSyu_0.UseVisualStyleBackColor = False
        '
        '_sstJyo_TabPage1
        '
        Me._sstJyo_TabPage1.Controls.Add(Me._chkIDO_1)
        Me._sstJyo_TabPage1.Controls.Add(Me._chkIDO_0)
        Me._sstJyo_TabPage1.Controls.Add(Me._chkRank_6)
        Me._sstJyo_TabPage1.Controls.Add(Me._chkIDO_11)
        Me._sstJyo_TabPage1.Controls.Add(Me._chkIDO_9)
        Me._sstJyo_TabPage1.Controls.Add(Me._chkIDO_8)
        Me._sstJyo_TabPage1.Controls.Add(Me._chkIDO_7)
        Me._sstJyo_TabPage1.Controls.Add(Me._chkIDO_6)
        Me._sstJyo_TabPage1.Controls.Add(Me._chkIDO_5)
        Me._sstJyo_TabPage1.Controls.Add(Me._chkIDO_3)
        Me._sstJyo_TabPage1.Controls.Add(Me._chkIDO_2)
        Me._sstJyo_TabPage1.Controls.Add(Me._optRank_1)
        Me._sstJyo_TabPage1.Controls.Add(Me._chkRank_3)
        Me._sstJyo_TabPage1.Controls.Add(Me._chkRank_2)
        Me._sstJyo_TabPage1.Controls.Add(Me._chkRank_1)
        Me._sstJyo_TabPage1.Controls.Add(Me._optRank_0)
        Me._sstJyo_TabPage1.Controls.Add(Me._chkRank_0)
        Me._sstJyo_TabPage1.Controls.Add(Me._chkRank_4)
        Me._sstJyo_TabPage1.Controls.Add(Me._chkRank_5)
        Me._sstJyo_TabPage1.Controls.Add(Me._chkIDO_10)
        Me._sstJyo_TabPage1.Controls.Add(Me._chkIDO_4)
        Me._sstJyo_TabPage1.Controls.Add(Me.ShapeContainer1)
        Me._sstJyo_TabPage1.Location = New System.Drawing.Point(4, 40)
        Me._sstJyo_TabPage1.Name = "_sstJyo_TabPage1"
        Me._sstJyo_TabPage1.Size = New System.Drawing.Size(289, 223)
        Me._sstJyo_TabPage1.TabIndex = 1
        Me._sstJyo_TabPage1.Text = "2.顧客ランクから"
        '
        '_chkIDO_1
        '
        Me._chkIDO_1.BackColor = System.Drawing.SystemColors.Control
        Me._chkIDO_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkIDO_1.Enabled = False
        Me._chkIDO_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkIDO_1.Location = New System.Drawing.Point(32, 107)
        Me._chkIDO_1.Name = "_chkIDO_1"
        Me._chkIDO_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkIDO_1.Size = New System.Drawing.Size(105, 17)
        Me._chkIDO_1.TabIndex = 14
        Me._chkIDO_1.Tag = "1"
        Me._chkIDO_1.Text = "Aに上がった"
        Me._chkIDO_1.UseVisualStyleBackColor = False
        '
        '_chkIDO_0
        '
        Me._chkIDO_0.BackColor = System.Drawing.SystemColors.Control
        Me._chkIDO_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkIDO_0.Enabled = False
        Me._chkIDO_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkIDO_0.Location = New System.Drawing.Point(32, 87)
        Me._chkIDO_0.Name = "_chkIDO_0"
        Me._chkIDO_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkIDO_0.Size = New System.Drawing.Size(109, 17)
        Me._chkIDO_0.TabIndex = 13
        Me._chkIDO_0.Tag = "0"
        Me._chkIDO_0.Text = "Sに上がった顧客"
        Me._chkIDO_0.UseVisualStyleBackColor = False
        '
        '_chkRank_6
        '
        Me._chkRank_6.BackColor = System.Drawing.SystemColors.Control
        Me._chkRank_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkRank_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkRank_6.Location = New System.Drawing.Point(224, 35)
        Me._chkRank_6.Name = "_chkRank_6"
        Me._chkRank_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkRank_6.Size = New System.Drawing.Size(57, 17)
        Me._chkRank_6.TabIndex = 12
        Me._chkRank_6.Tag = "6"
        Me._chkRank_6.Text = "すべて"
        Me._chkRank_6.UseVisualStyleBackColor = False
        '
        '_chkIDO_11
        '
        Me._chkIDO_11.BackColor = System.Drawing.SystemColors.Control
        Me._chkIDO_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkIDO_11.Enabled = False
        Me._chkIDO_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkIDO_11.Location = New System.Drawing.Point(160, 186)
        Me._chkIDO_11.Name = "_chkIDO_11"
        Me._chkIDO_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkIDO_11.Size = New System.Drawing.Size(113, 33)
        Me._chkIDO_11.TabIndex = 24
        Me._chkIDO_11.Tag = "11"
        Me._chkIDO_11.Text = "ランクが下がったすべての顧客"
        Me._chkIDO_11.UseVisualStyleBackColor = False
        '
        '_chkIDO_9
        '
        Me._chkIDO_9.BackColor = System.Drawing.SystemColors.Control
        Me._chkIDO_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkIDO_9.Enabled = False
        Me._chkIDO_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkIDO_9.Location = New System.Drawing.Point(160, 147)
        Me._chkIDO_9.Name = "_chkIDO_9"
        Me._chkIDO_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkIDO_9.Size = New System.Drawing.Size(97, 17)
        Me._chkIDO_9.TabIndex = 22
        Me._chkIDO_9.Tag = "9"
        Me._chkIDO_9.Text = "Cから下がった"
        Me._chkIDO_9.UseVisualStyleBackColor = False
        '
        '_chkIDO_8
        '
        Me._chkIDO_8.BackColor = System.Drawing.SystemColors.Control
        Me._chkIDO_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkIDO_8.Enabled = False
        Me._chkIDO_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkIDO_8.Location = New System.Drawing.Point(160, 127)
        Me._chkIDO_8.Name = "_chkIDO_8"
        Me._chkIDO_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkIDO_8.Size = New System.Drawing.Size(105, 17)
        Me._chkIDO_8.TabIndex = 21
        Me._chkIDO_8.Tag = "8"
        Me._chkIDO_8.Text = "Bから下がった"
        Me._chkIDO_8.UseVisualStyleBackColor = False
        '
        '_chkIDO_7
        '
        Me._chkIDO_7.BackColor = System.Drawing.SystemColors.Control
        Me._chkIDO_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkIDO_7.Enabled = False
        Me._chkIDO_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkIDO_7.Location = New System.Drawing.Point(160, 107)
        Me._chkIDO_7.Name = "_chkIDO_7"
        Me._chkIDO_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkIDO_7.Size = New System.Drawing.Size(105, 17)
        Me._chkIDO_7.TabIndex = 20
        Me._chkIDO_7.Tag = "7"
        Me._chkIDO_7.Text = "Aから下がった"
        Me._chkIDO_7.UseVisualStyleBackColor = False
        '
        '_chkIDO_6
        '
        Me._chkIDO_6.BackColor = System.Drawing.SystemColors.Control
        Me._chkIDO_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkIDO_6.Enabled = False
        Me._chkIDO_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkIDO_6.Location = New System.Drawing.Point(160, 87)
        Me._chkIDO_6.Name = "_chkIDO_6"
        Me._chkIDO_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkIDO_6.Size = New System.Drawing.Size(120, 17)
        Me._chkIDO_6.TabIndex = 19
        Me._chkIDO_6.Tag = "6"
        Me._chkIDO_6.Text = "Sから下がった顧客"
        Me._chkIDO_6.UseVisualStyleBackColor = False
        '
        '_chkIDO_5
        '
        Me._chkIDO_5.BackColor = System.Drawing.SystemColors.Control
        Me._chkIDO_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkIDO_5.Enabled = False
        Me._chkIDO_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkIDO_5.Location = New System.Drawing.Point(32, 186)
        Me._chkIDO_5.Name = "_chkIDO_5"
        Me._chkIDO_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkIDO_5.Size = New System.Drawing.Size(110, 33)
        Me._chkIDO_5.TabIndex = 18
        Me._chkIDO_5.Tag = "5"
        Me._chkIDO_5.Text = "ランクが上がったすべての顧客"
        Me._chkIDO_5.UseVisualStyleBackColor = False
        '
        '_chkIDO_3
        '
        Me._chkIDO_3.BackColor = System.Drawing.SystemColors.Control
        Me._chkIDO_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkIDO_3.Enabled = False
        Me._chkIDO_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkIDO_3.Location = New System.Drawing.Point(32, 147)
        Me._chkIDO_3.Name = "_chkIDO_3"
        Me._chkIDO_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkIDO_3.Size = New System.Drawing.Size(97, 17)
        Me._chkIDO_3.TabIndex = 16
        Me._chkIDO_3.Tag = "3"
        Me._chkIDO_3.Text = "Cに上がった"
        Me._chkIDO_3.UseVisualStyleBackColor = False
        '
        '_chkIDO_2
        '
        Me._chkIDO_2.BackColor = System.Drawing.SystemColors.Control
        Me._chkIDO_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkIDO_2.Enabled = False
        Me._chkIDO_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkIDO_2.Location = New System.Drawing.Point(32, 127)
        Me._chkIDO_2.Name = "_chkIDO_2"
        Me._chkIDO_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkIDO_2.Size = New System.Drawing.Size(105, 17)
        Me._chkIDO_2.TabIndex = 15
        Me._chkIDO_2.Tag = "2"
        Me._chkIDO_2.Text = "Bに上がった"
        Me._chkIDO_2.UseVisualStyleBackColor = False
        '
        '_optRank_1
        '
        Me._optRank_1.BackColor = System.Drawing.SystemColors.Control
        Me._optRank_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optRank_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optRank_1.Location = New System.Drawing.Point(16, 63)
        Me._optRank_1.Name = "_optRank_1"
        Me._optRank_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optRank_1.Size = New System.Drawing.Size(177, 17)
        Me._optRank_1.TabIndex = 5
        Me._optRank_1.Text = "ランクが変動した顧客の抽出"
        Me._optRank_1.UseVisualStyleBackColor = False
        '
        '_chkRank_3
        '
        Me._chkRank_3.BackColor = System.Drawing.SystemColors.Control
        Me._chkRank_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkRank_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkRank_3.Location = New System.Drawing.Point(128, 35)
        Me._chkRank_3.Name = "_chkRank_3"
        Me._chkRank_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkRank_3.Size = New System.Drawing.Size(33, 17)
        Me._chkRank_3.TabIndex = 9
        Me._chkRank_3.Tag = "3"
        Me._chkRank_3.Text = "C"
        Me._chkRank_3.UseVisualStyleBackColor = False
        '
        '_chkRank_2
        '
        Me._chkRank_2.BackColor = System.Drawing.SystemColors.Control
        Me._chkRank_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkRank_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkRank_2.Location = New System.Drawing.Point(96, 35)
        Me._chkRank_2.Name = "_chkRank_2"
        Me._chkRank_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkRank_2.Size = New System.Drawing.Size(33, 17)
        Me._chkRank_2.TabIndex = 8
        Me._chkRank_2.Tag = "2"
        Me._chkRank_2.Text = "B"
        Me._chkRank_2.UseVisualStyleBackColor = False
        '
        '_chkRank_1
        '
        Me._chkRank_1.BackColor = System.Drawing.SystemColors.Control
        Me._chkRank_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkRank_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkRank_1.Location = New System.Drawing.Point(64, 35)
        Me._chkRank_1.Name = "_chkRank_1"
        Me._chkRank_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkRank_1.Size = New System.Drawing.Size(33, 17)
        Me._chkRank_1.TabIndex = 7
        Me._chkRank_1.Tag = "1"
        Me._chkRank_1.Text = "A"
        Me._chkRank_1.UseVisualStyleBackColor = False
        '
        '_optRank_0
        '
        Me._optRank_0.BackColor = System.Drawing.SystemColors.Control
        Me._optRank_0.Checked = True
        Me._optRank_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optRank_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optRank_0.Location = New System.Drawing.Point(16, 15)
        Me._optRank_0.Name = "_optRank_0"
        Me._optRank_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optRank_0.Size = New System.Drawing.Size(153, 17)
        Me._optRank_0.TabIndex = 4
        Me._optRank_0.TabStop = True
        Me._optRank_0.Text = "ランクによる顧客の抽出"
        Me._optRank_0.UseVisualStyleBackColor = False
        '
        '_chkRank_0
        '
        Me._chkRank_0.BackColor = System.Drawing.SystemColors.Control
        Me._chkRank_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkRank_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkRank_0.Location = New System.Drawing.Point(32, 35)
        Me._chkRank_0.Name = "_chkRank_0"
        Me._chkRank_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkRank_0.Size = New System.Drawing.Size(33, 17)
        Me._chkRank_0.TabIndex = 6
        Me._chkRank_0.Tag = "0"
        Me._chkRank_0.Text = "S"
        Me._chkRank_0.UseVisualStyleBackColor = False
        '
        '_chkRank_4
        '
        Me._chkRank_4.BackColor = System.Drawing.SystemColors.Control
        Me._chkRank_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkRank_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkRank_4.Location = New System.Drawing.Point(160, 35)
        Me._chkRank_4.Name = "_chkRank_4"
        Me._chkRank_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkRank_4.Size = New System.Drawing.Size(33, 17)
        Me._chkRank_4.TabIndex = 10
        Me._chkRank_4.Tag = "4"
        Me._chkRank_4.Text = "D"
        Me._chkRank_4.UseVisualStyleBackColor = False
        '
        '_chkRank_5
        '
        Me._chkRank_5.BackColor = System.Drawing.SystemColors.Control
        Me._chkRank_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkRank_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkRank_5.Location = New System.Drawing.Point(192, 35)
        Me._chkRank_5.Name = "_chkRank_5"
        Me._chkRank_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkRank_5.Size = New System.Drawing.Size(33, 17)
        Me._chkRank_5.TabIndex = 11
        Me._chkRank_5.Tag = "5"
        Me._chkRank_5.Text = "Z"
        Me._chkRank_5.UseVisualStyleBackColor = False
        '
        '_chkIDO_10
        '
        Me._chkIDO_10.BackColor = System.Drawing.SystemColors.Control
        Me._chkIDO_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkIDO_10.Enabled = False
        Me._chkIDO_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkIDO_10.Location = New System.Drawing.Point(160, 167)
        Me._chkIDO_10.Name = "_chkIDO_10"
        Me._chkIDO_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkIDO_10.Size = New System.Drawing.Size(97, 17)
        Me._chkIDO_10.TabIndex = 23
        Me._chkIDO_10.Tag = "10"
        Me._chkIDO_10.Text = "Dから下がった"
        Me._chkIDO_10.UseVisualStyleBackColor = False
        '
        '_chkIDO_4
        '
        Me._chkIDO_4.BackColor = System.Drawing.SystemColors.Control
        Me._chkIDO_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkIDO_4.Enabled = False
        Me._chkIDO_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkIDO_4.Location = New System.Drawing.Point(32, 167)
        Me._chkIDO_4.Name = "_chkIDO_4"
        Me._chkIDO_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkIDO_4.Size = New System.Drawing.Size(97, 17)
        Me._chkIDO_4.TabIndex = 17
        Me._chkIDO_4.Tag = "4"
        Me._chkIDO_4.Text = "Dに上がった"
        Me._chkIDO_4.UseVisualStyleBackColor = False
        '
        '_sstJyo_TabPage2
        '
        Me._sstJyo_TabPage2.Controls.Add(Me.dtpLast)
        Me._sstJyo_TabPage2.Controls.Add(Me.dtpFirst)
        Me._sstJyo_TabPage2.Controls.Add(Me.cboNum)
        Me._sstJyo_TabPage2.Controls.Add(Me.cboKaisu)
        Me._sstJyo_TabPage2.Controls.Add(Me._chkCon_2)
        Me._sstJyo_TabPage2.Controls.Add(Me._chkCon_0)
        Me._sstJyo_TabPage2.Controls.Add(Me.cboLast)
        Me._sstJyo_TabPage2.Controls.Add(Me._chkCon_1)
        Me._sstJyo_TabPage2.Controls.Add(Me.cboFirst)
        Me._sstJyo_TabPage2.Location = New System.Drawing.Point(4, 40)
        Me._sstJyo_TabPage2.Name = "_sstJyo_TabPage2"
        Me._sstJyo_TabPage2.Size = New System.Drawing.Size(289, 223)
        Me._sstJyo_TabPage2.TabIndex = 2
        Me._sstJyo_TabPage2.Text = "3.利用状況から"
        '
        'dtpLast
        '
        Me.dtpLast.Enabled = False
        Me.dtpLast.Location = New System.Drawing.Point(48, 84)
        Me.dtpLast.Name = "dtpLast"
        Me.dtpLast.Size = New System.Drawing.Size(111, 19)
        Me.dtpLast.TabIndex = 26
        '
        'dtpFirst
        '
        Me.dtpFirst.Enabled = False
        Me.dtpFirst.Location = New System.Drawing.Point(48, 36)
        Me.dtpFirst.Name = "dtpFirst"
        Me.dtpFirst.Size = New System.Drawing.Size(111, 19)
        Me.dtpFirst.TabIndex = 24
        '
        'cboNum
        '
        Me.cboNum.BackColor = System.Drawing.SystemColors.Window
        Me.cboNum.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboNum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNum.Enabled = False
        Me.cboNum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboNum.Items.AddRange(New Object() {"以上", "以下"})
        Me.cboNum.Location = New System.Drawing.Point(172, 132)
        Me.cboNum.Name = "cboNum"
        Me.cboNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboNum.Size = New System.Drawing.Size(57, 20)
        Me.cboNum.TabIndex = 29
        '
        'cboKaisu
        '
        Me.cboKaisu.BackColor = System.Drawing.SystemColors.Window
        Me.cboKaisu.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboKaisu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKaisu.Enabled = False
        Me.cboKaisu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboKaisu.Location = New System.Drawing.Point(48, 132)
        Me.cboKaisu.Name = "cboKaisu"
        Me.cboKaisu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboKaisu.Size = New System.Drawing.Size(112, 20)
        Me.cboKaisu.TabIndex = 28
        '
        '_chkCon_2
        '
        Me._chkCon_2.BackColor = System.Drawing.SystemColors.Control
        Me._chkCon_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkCon_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkCon_2.Location = New System.Drawing.Point(16, 112)
        Me._chkCon_2.Name = "_chkCon_2"
        Me._chkCon_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkCon_2.Size = New System.Drawing.Size(97, 17)
        Me._chkCon_2.TabIndex = 23
        Me._chkCon_2.Tag = "2"
        Me._chkCon_2.Text = "利用回数が"
        Me._chkCon_2.UseVisualStyleBackColor = False
        '
        '_chkCon_0
        '
        Me._chkCon_0.BackColor = System.Drawing.SystemColors.Control
        Me._chkCon_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkCon_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkCon_0.Location = New System.Drawing.Point(16, 16)
        Me._chkCon_0.Name = "_chkCon_0"
        Me._chkCon_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkCon_0.Size = New System.Drawing.Size(97, 17)
        Me._chkCon_0.TabIndex = 21
        Me._chkCon_0.Tag = "0"
        Me._chkCon_0.Text = "初回利用日が"
        Me._chkCon_0.UseVisualStyleBackColor = False
        '
        'cboLast
        '
        Me.cboLast.BackColor = System.Drawing.SystemColors.Window
        Me.cboLast.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboLast.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLast.Enabled = False
        Me.cboLast.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboLast.Items.AddRange(New Object() {"以降", "以前"})
        Me.cboLast.Location = New System.Drawing.Point(172, 84)
        Me.cboLast.Name = "cboLast"
        Me.cboLast.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboLast.Size = New System.Drawing.Size(57, 20)
        Me.cboLast.TabIndex = 27
        '
        '_chkCon_1
        '
        Me._chkCon_1.BackColor = System.Drawing.SystemColors.Control
        Me._chkCon_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkCon_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkCon_1.Location = New System.Drawing.Point(16, 64)
        Me._chkCon_1.Name = "_chkCon_1"
        Me._chkCon_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkCon_1.Size = New System.Drawing.Size(105, 17)
        Me._chkCon_1.TabIndex = 22
        Me._chkCon_1.Tag = "1"
        Me._chkCon_1.Text = "最終利用日が"
        Me._chkCon_1.UseVisualStyleBackColor = False
        '
        'cboFirst
        '
        Me.cboFirst.BackColor = System.Drawing.SystemColors.Window
        Me.cboFirst.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboFirst.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFirst.Enabled = False
        Me.cboFirst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFirst.Items.AddRange(New Object() {"以降", "以前"})
        Me.cboFirst.Location = New System.Drawing.Point(172, 36)
        Me.cboFirst.Name = "cboFirst"
        Me.cboFirst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboFirst.Size = New System.Drawing.Size(57, 20)
        Me.cboFirst.TabIndex = 25
        '
        '_sstJyo_TabPage4
        '
        Me._sstJyo_TabPage4.Controls.Add(Me.picKikan)
        Me._sstJyo_TabPage4.Controls.Add(Me.chkKikan)
        Me._sstJyo_TabPage4.Controls.Add(Me.Label5)
        Me._sstJyo_TabPage4.Location = New System.Drawing.Point(4, 40)
        Me._sstJyo_TabPage4.Name = "_sstJyo_TabPage4"
        Me._sstJyo_TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me._sstJyo_TabPage4.Size = New System.Drawing.Size(289, 223)
        Me._sstJyo_TabPage4.TabIndex = 4
        Me._sstJyo_TabPage4.Text = "4.期間売上から"
        Me._sstJyo_TabPage4.UseVisualStyleBackColor = True
        '
        'picKikan
        '
        Me.picKikan.Controls.Add(Me._optKikan_0)
        Me.picKikan.Controls.Add(Me._optKikan_2)
        Me.picKikan.Controls.Add(Me.Label12)
        Me.picKikan.Controls.Add(Me._optKikan_3)
        Me.picKikan.Controls.Add(Me._nudKikan_1)
        Me.picKikan.Controls.Add(Me._optKikan_4)
        Me.picKikan.Controls.Add(Me.Label11)
        Me.picKikan.Controls.Add(Me._optKikan_5)
        Me.picKikan.Controls.Add(Me._nudKikan_0)
        Me.picKikan.Controls.Add(Me._optKikan_1)
        Me.picKikan.Controls.Add(Me.Label10)
        Me.picKikan.Enabled = False
        Me.picKikan.Location = New System.Drawing.Point(23, 38)
        Me.picKikan.Name = "picKikan"
        Me.picKikan.Size = New System.Drawing.Size(265, 130)
        Me.picKikan.TabIndex = 10
        '
        '_optKikan_0
        '
        Me._optKikan_0.AutoSize = True
        Me._optKikan_0.Location = New System.Drawing.Point(8, 5)
        Me._optKikan_0.Name = "_optKikan_0"
        Me._optKikan_0.Size = New System.Drawing.Size(79, 16)
        Me._optKikan_0.TabIndex = 14
        Me._optKikan_0.Text = "過去３年間"
        Me._optKikan_0.UseVisualStyleBackColor = True
        '
        '_optKikan_2
        '
        Me._optKikan_2.AutoSize = True
        Me._optKikan_2.Location = New System.Drawing.Point(182, 5)
        Me._optKikan_2.Name = "_optKikan_2"
        Me._optKikan_2.Size = New System.Drawing.Size(79, 16)
        Me._optKikan_2.TabIndex = 16
        Me._optKikan_2.Text = "過去１年間"
        Me._optKikan_2.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(176, 84)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(17, 12)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "位"
        '
        '_optKikan_3
        '
        Me._optKikan_3.AutoSize = True
        Me._optKikan_3.Location = New System.Drawing.Point(8, 27)
        Me._optKikan_3.Name = "_optKikan_3"
        Me._optKikan_3.Size = New System.Drawing.Size(75, 16)
        Me._optKikan_3.TabIndex = 17
        Me._optKikan_3.Text = "過去６ヶ月"
        Me._optKikan_3.UseVisualStyleBackColor = True
        '
        '_nudKikan_1
        '
        Me._nudKikan_1.Location = New System.Drawing.Point(115, 80)
        Me._nudKikan_1.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me._nudKikan_1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me._nudKikan_1.Name = "_nudKikan_1"
        Me._nudKikan_1.Size = New System.Drawing.Size(59, 19)
        Me._nudKikan_1.TabIndex = 21
        Me._nudKikan_1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        '_optKikan_4
        '
        Me._optKikan_4.AutoSize = True
        Me._optKikan_4.Location = New System.Drawing.Point(95, 27)
        Me._optKikan_4.Name = "_optKikan_4"
        Me._optKikan_4.Size = New System.Drawing.Size(75, 16)
        Me._optKikan_4.TabIndex = 18
        Me._optKikan_4.Text = "過去３ヶ月"
        Me._optKikan_4.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(70, 84)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 12)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "位　～"
        '
        '_optKikan_5
        '
        Me._optKikan_5.AutoSize = True
        Me._optKikan_5.Location = New System.Drawing.Point(182, 27)
        Me._optKikan_5.Name = "_optKikan_5"
        Me._optKikan_5.Size = New System.Drawing.Size(75, 16)
        Me._optKikan_5.TabIndex = 19
        Me._optKikan_5.Text = "過去１ヶ月"
        Me._optKikan_5.UseVisualStyleBackColor = True
        '
        '_nudKikan_0
        '
        Me._nudKikan_0.Location = New System.Drawing.Point(9, 80)
        Me._nudKikan_0.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me._nudKikan_0.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me._nudKikan_0.Name = "_nudKikan_0"
        Me._nudKikan_0.Size = New System.Drawing.Size(59, 19)
        Me._nudKikan_0.TabIndex = 20
        Me._nudKikan_0.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        '_optKikan_1
        '
        Me._optKikan_1.AutoSize = True
        Me._optKikan_1.Location = New System.Drawing.Point(95, 5)
        Me._optKikan_1.Name = "_optKikan_1"
        Me._optKikan_1.Size = New System.Drawing.Size(79, 16)
        Me._optKikan_1.TabIndex = 15
        Me._optKikan_1.Text = "過去２年間"
        Me._optKikan_1.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(5, 60)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "抽出範囲"
        '
        'chkKikan
        '
        Me.chkKikan.AutoSize = True
        Me.chkKikan.Location = New System.Drawing.Point(16, 16)
        Me.chkKikan.Name = "chkKikan"
        Me.chkKikan.Size = New System.Drawing.Size(193, 16)
        Me.chkKikan.TabIndex = 13
        Me.chkKikan.Text = "指定した期間の利用総額順に抽出"
        Me.chkKikan.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(0, 12)
        Me.Label5.TabIndex = 0
        '
        '_sstJyo_TabPage5
        '
        Me._sstJyo_TabPage5.Controls.Add(Me.chkAttr_not)
        Me._sstJyo_TabPage5.Controls.Add(Me.Label13)
        Me._sstJyo_TabPage5.Controls.Add(Me.txtAttr)
        Me._sstJyo_TabPage5.Controls.Add(Me.chkAttr)
        Me._sstJyo_TabPage5.Location = New System.Drawing.Point(4, 40)
        Me._sstJyo_TabPage5.Name = "_sstJyo_TabPage5"
        Me._sstJyo_TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me._sstJyo_TabPage5.Size = New System.Drawing.Size(289, 223)
        Me._sstJyo_TabPage5.TabIndex = 5
        Me._sstJyo_TabPage5.Text = "5.属性"
        Me._sstJyo_TabPage5.UseVisualStyleBackColor = True
        '
        'chkAttr_not
        '
        Me.chkAttr_not.AutoSize = True
        Me.chkAttr_not.Enabled = False
        Me.chkAttr_not.Location = New System.Drawing.Point(114, 85)
        Me.chkAttr_not.Name = "chkAttr_not"
        Me.chkAttr_not.Size = New System.Drawing.Size(140, 16)
        Me.chkAttr_not.TabIndex = 16
        Me.chkAttr_not.Text = "入力した属性を含まない"
        Me.chkAttr_not.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(56, 173)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(183, 12)
        Me.Label13.TabIndex = 39
        Me.Label13.Text = "（顧客詳細の属性欄で抽出できます）"
        '
        'txtAttr
        '
        Me.txtAttr.AcceptsReturn = True
        Me.txtAttr.BackColor = System.Drawing.SystemColors.Window
        Me.txtAttr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAttr.Enabled = False
        Me.txtAttr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAttr.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAttr.Location = New System.Drawing.Point(30, 49)
        Me.txtAttr.MaxLength = 25
        Me.txtAttr.Name = "txtAttr"
        Me.txtAttr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAttr.Size = New System.Drawing.Size(224, 19)
        Me.txtAttr.TabIndex = 15
        '
        'chkAttr
        '
        Me.chkAttr.AutoSize = True
        Me.chkAttr.Location = New System.Drawing.Point(16, 16)
        Me.chkAttr.Name = "chkAttr"
        Me.chkAttr.Size = New System.Drawing.Size(175, 16)
        Me.chkAttr.TabIndex = 14
        Me.chkAttr.Text = "顧客属性（属性の一部を入力）"
        Me.chkAttr.UseVisualStyleBackColor = True
        '
        '_sstJyo_TabPage3
        '
        Me._sstJyo_TabPage3.Controls.Add(Me._chkEtc_0)
        Me._sstJyo_TabPage3.Controls.Add(Me._lblEtc_0)
        Me._sstJyo_TabPage3.Controls.Add(Me.lblBirth)
        Me._sstJyo_TabPage3.Controls.Add(Me.Frame2)
        Me._sstJyo_TabPage3.Controls.Add(Me.txtID)
        Me._sstJyo_TabPage3.Controls.Add(Me._optEtc_0)
        Me._sstJyo_TabPage3.Controls.Add(Me._optEtc_1)
        Me._sstJyo_TabPage3.Controls.Add(Me.txtAddress)
        Me._sstJyo_TabPage3.Controls.Add(Me._chkEtc_1)
        Me._sstJyo_TabPage3.Controls.Add(Me._chkEtc_2)
        Me._sstJyo_TabPage3.Controls.Add(Me.cboBirth)
        Me._sstJyo_TabPage3.Location = New System.Drawing.Point(4, 40)
        Me._sstJyo_TabPage3.Name = "_sstJyo_TabPage3"
        Me._sstJyo_TabPage3.Size = New System.Drawing.Size(289, 223)
        Me._sstJyo_TabPage3.TabIndex = 3
        Me._sstJyo_TabPage3.Text = "6.その他"
        '
        '_chkEtc_0
        '
        Me._chkEtc_0.BackColor = System.Drawing.SystemColors.Control
        Me._chkEtc_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkEtc_0.Enabled = False
        Me._chkEtc_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkEtc_0.Location = New System.Drawing.Point(40, 79)
        Me._chkEtc_0.Name = "_chkEtc_0"
        Me._chkEtc_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkEtc_0.Size = New System.Drawing.Size(72, 17)
        Me._chkEtc_0.TabIndex = 33
        Me._chkEtc_0.Tag = "0"
        Me._chkEtc_0.Text = "性別"
        Me._chkEtc_0.UseVisualStyleBackColor = False
        '
        '_lblEtc_0
        '
        Me._lblEtc_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblEtc_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEtc_0.Enabled = False
        Me._lblEtc_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEtc_0.Location = New System.Drawing.Point(56, 31)
        Me._lblEtc_0.Name = "_lblEtc_0"
        Me._lblEtc_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEtc_0.Size = New System.Drawing.Size(33, 17)
        Me._lblEtc_0.TabIndex = 61
        Me._lblEtc_0.Text = "ID："
        Me._lblEtc_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblBirth
        '
        Me.lblBirth.BackColor = System.Drawing.SystemColors.Control
        Me.lblBirth.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBirth.Enabled = False
        Me.lblBirth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBirth.Location = New System.Drawing.Point(109, 143)
        Me.lblBirth.Name = "lblBirth"
        Me.lblBirth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBirth.Size = New System.Drawing.Size(113, 17)
        Me.lblBirth.TabIndex = 68
        Me.lblBirth.Text = "月が誕生日の顧客"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me._optSex_1)
        Me.Frame2.Controls.Add(Me._optSex_0)
        Me.Frame2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(56, 79)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(121, 41)
        Me.Frame2.TabIndex = 36
        Me.Frame2.Text = "Frame2"
        '
        '_optSex_1
        '
        Me._optSex_1.BackColor = System.Drawing.SystemColors.Control
        Me._optSex_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optSex_1.Enabled = False
        Me._optSex_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optSex_1.Location = New System.Drawing.Point(64, 16)
        Me._optSex_1.Name = "_optSex_1"
        Me._optSex_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optSex_1.Size = New System.Drawing.Size(57, 17)
        Me._optSex_1.TabIndex = 34
        Me._optSex_1.TabStop = True
        Me._optSex_1.Text = "女性"
        Me._optSex_1.UseVisualStyleBackColor = False
        '
        '_optSex_0
        '
        Me._optSex_0.BackColor = System.Drawing.SystemColors.Control
        Me._optSex_0.Checked = True
        Me._optSex_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optSex_0.Enabled = False
        Me._optSex_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optSex_0.Location = New System.Drawing.Point(8, 16)
        Me._optSex_0.Name = "_optSex_0"
        Me._optSex_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optSex_0.Size = New System.Drawing.Size(57, 17)
        Me._optSex_0.TabIndex = 33
        Me._optSex_0.TabStop = True
        Me._optSex_0.Text = "男性"
        Me._optSex_0.UseVisualStyleBackColor = False
        '
        'txtID
        '
        Me.txtID.AcceptsReturn = True
        Me.txtID.BackColor = System.Drawing.SystemColors.Window
        Me.txtID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtID.Enabled = False
        Me.txtID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtID.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtID.Location = New System.Drawing.Point(96, 31)
        Me.txtID.MaxLength = 0
        Me.txtID.Name = "txtID"
        Me.txtID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtID.Size = New System.Drawing.Size(57, 19)
        Me.txtID.TabIndex = 32
        '
        '_optEtc_0
        '
        Me._optEtc_0.BackColor = System.Drawing.SystemColors.Control
        Me._optEtc_0.Checked = True
        Me._optEtc_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optEtc_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optEtc_0.Location = New System.Drawing.Point(16, 15)
        Me._optEtc_0.Name = "_optEtc_0"
        Me._optEtc_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optEtc_0.Size = New System.Drawing.Size(81, 17)
        Me._optEtc_0.TabIndex = 30
        Me._optEtc_0.TabStop = True
        Me._optEtc_0.Text = "顧客ID"
        Me._optEtc_0.UseVisualStyleBackColor = False
        '
        '_optEtc_1
        '
        Me._optEtc_1.BackColor = System.Drawing.SystemColors.Control
        Me._optEtc_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optEtc_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optEtc_1.Location = New System.Drawing.Point(16, 59)
        Me._optEtc_1.Name = "_optEtc_1"
        Me._optEtc_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optEtc_1.Size = New System.Drawing.Size(81, 17)
        Me._optEtc_1.TabIndex = 31
        Me._optEtc_1.Text = "その他条件"
        Me._optEtc_1.UseVisualStyleBackColor = False
        '
        'txtAddress
        '
        Me.txtAddress.AcceptsReturn = True
        Me.txtAddress.BackColor = System.Drawing.SystemColors.Window
        Me.txtAddress.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAddress.Enabled = False
        Me.txtAddress.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAddress.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAddress.Location = New System.Drawing.Point(64, 187)
        Me.txtAddress.MaxLength = 25
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAddress.Size = New System.Drawing.Size(201, 19)
        Me.txtAddress.TabIndex = 38
        '
        '_chkEtc_1
        '
        Me._chkEtc_1.BackColor = System.Drawing.SystemColors.Control
        Me._chkEtc_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkEtc_1.Enabled = False
        Me._chkEtc_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkEtc_1.Location = New System.Drawing.Point(40, 119)
        Me._chkEtc_1.Name = "_chkEtc_1"
        Me._chkEtc_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkEtc_1.Size = New System.Drawing.Size(73, 17)
        Me._chkEtc_1.TabIndex = 34
        Me._chkEtc_1.Tag = "1"
        Me._chkEtc_1.Text = "誕生日"
        Me._chkEtc_1.UseVisualStyleBackColor = False
        '
        '_chkEtc_2
        '
        Me._chkEtc_2.BackColor = System.Drawing.SystemColors.Control
        Me._chkEtc_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkEtc_2.Enabled = False
        Me._chkEtc_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkEtc_2.Location = New System.Drawing.Point(40, 167)
        Me._chkEtc_2.Name = "_chkEtc_2"
        Me._chkEtc_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkEtc_2.Size = New System.Drawing.Size(169, 17)
        Me._chkEtc_2.TabIndex = 35
        Me._chkEtc_2.Tag = "2"
        Me._chkEtc_2.Text = "地域（住所の一部を入力）"
        Me._chkEtc_2.UseVisualStyleBackColor = False
        '
        'cboBirth
        '
        Me.cboBirth.BackColor = System.Drawing.SystemColors.Window
        Me.cboBirth.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboBirth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBirth.Enabled = False
        Me.cboBirth.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboBirth.Location = New System.Drawing.Point(64, 138)
        Me.cboBirth.Name = "cboBirth"
        Me.cboBirth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboBirth.Size = New System.Drawing.Size(41, 20)
        Me.cboBirth.TabIndex = 37
        '
        'lblRe
        '
        Me.lblRe.BackColor = System.Drawing.SystemColors.Control
        Me.lblRe.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRe.Enabled = False
        Me.lblRe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRe.Location = New System.Drawing.Point(86, 300)
        Me.lblRe.Name = "lblRe"
        Me.lblRe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRe.Size = New System.Drawing.Size(145, 17)
        Me.lblRe.TabIndex = 76
        Me.lblRe.Text = "日以内にDM発送した顧客を"
        '
        '_sstRireki_TabPage1
        '
        Me._sstRireki_TabPage1.Controls.Add(Me.dgvRireki)
        Me._sstRireki_TabPage1.Controls.Add(Me.dgvID)
        Me._sstRireki_TabPage1.Controls.Add(Me.cmdCust)
        Me._sstRireki_TabPage1.Controls.Add(Me._cmdDel_0)
        Me._sstRireki_TabPage1.Controls.Add(Me._cmdDel_1)
        Me._sstRireki_TabPage1.Controls.Add(Me.Label9)
        Me._sstRireki_TabPage1.Controls.Add(Me.Label8)
        Me._sstRireki_TabPage1.Location = New System.Drawing.Point(4, 22)
        Me._sstRireki_TabPage1.Name = "_sstRireki_TabPage1"
        Me._sstRireki_TabPage1.Size = New System.Drawing.Size(667, 423)
        Me._sstRireki_TabPage1.TabIndex = 1
        Me._sstRireki_TabPage1.Text = "DM発行履歴"
        '
        'dgvRireki
        '
        Me.dgvRireki.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRireki.Location = New System.Drawing.Point(13, 31)
        Me.dgvRireki.Name = "dgvRireki"
        Me.dgvRireki.RowTemplate.Height = 21
        Me.dgvRireki.Size = New System.Drawing.Size(559, 337)
        Me.dgvRireki.TabIndex = 68
        '
        'dgvID
        '
        Me.dgvID.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvID.Location = New System.Drawing.Point(580, 31)
        Me.dgvID.Name = "dgvID"
        Me.dgvID.RowTemplate.Height = 21
        Me.dgvID.Size = New System.Drawing.Size(80, 337)
        Me.dgvID.TabIndex = 67
        '
        'cmdCust
        '
        Me.cmdCust.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCust.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCust.Enabled = False
        Me.cmdCust.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCust.Location = New System.Drawing.Point(580, 384)
        Me.cmdCust.Name = "cmdCust"
        Me.cmdCust.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCust.Size = New System.Drawing.Size(81, 25)
        Me.cmdCust.TabIndex = 50
        Me.cmdCust.Text = "顧客詳細(&K)"
        Me.cmdCust.UseVisualStyleBackColor = False
        '
        '_cmdDel_0
        '
        Me._cmdDel_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdDel_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdDel_0.Enabled = False
        Me._cmdDel_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdDel_0.Location = New System.Drawing.Point(24, 383)
        Me._cmdDel_0.Name = "_cmdDel_0"
        Me._cmdDel_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdDel_0.Size = New System.Drawing.Size(145, 25)
        Me._cmdDel_0.TabIndex = 51
        Me._cmdDel_0.Tag = "0"
        Me._cmdDel_0.Text = "選択した履歴を削除(&D)"
        Me._cmdDel_0.UseVisualStyleBackColor = False
        '
        '_cmdDel_1
        '
        Me._cmdDel_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdDel_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdDel_1.Enabled = False
        Me._cmdDel_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdDel_1.Location = New System.Drawing.Point(184, 383)
        Me._cmdDel_1.Name = "_cmdDel_1"
        Me._cmdDel_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdDel_1.Size = New System.Drawing.Size(137, 25)
        Me._cmdDel_1.TabIndex = 52
        Me._cmdDel_1.Tag = "1"
        Me._cmdDel_1.Text = "すべての履歴削除(&A)"
        Me._cmdDel_1.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(16, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(89, 17)
        Me.Label9.TabIndex = 66
        Me.Label9.Text = "DM発行履歴："
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(584, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(73, 17)
        Me.Label8.TabIndex = 65
        Me.Label8.Text = "対象顧客ID："
        '
        'frmDM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(686, 464)
        Me.ControlBox = False
        Me.Controls.Add(Me.sstRireki)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "frmDM"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "DM発行"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.sstRireki.ResumeLayout(False)
        Me._sstRirekiBig.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgvList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.sstJyo.ResumeLayout(False)
        Me._sstJyo_TabPage0.ResumeLayout(False)
        Me._sstJyo_TabPage1.ResumeLayout(False)
        Me._sstJyo_TabPage2.ResumeLayout(False)
        Me._sstJyo_TabPage4.ResumeLayout(False)
        Me._sstJyo_TabPage4.PerformLayout()
        Me.picKikan.ResumeLayout(False)
        Me.picKikan.PerformLayout()
        CType(Me._nudKikan_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._nudKikan_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me._sstJyo_TabPage5.ResumeLayout(False)
        Me._sstJyo_TabPage5.PerformLayout()
        Me._sstJyo_TabPage3.ResumeLayout(False)
        Me._sstJyo_TabPage3.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me._sstRireki_TabPage1.ResumeLayout(False)
        CType(Me.dgvRireki, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
