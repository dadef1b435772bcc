Friend Partial Class frmSettei
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "

	'この呼び出しは、Windows フォーム デザイナで必要です。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettei))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdHelp = New System.Windows.Forms.Button
        Me._cmdOk_1 = New System.Windows.Forms.Button
        Me._cmdOk_0 = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.sstSettei = New System.Windows.Forms.TabControl
        Me._sstSettei_TabPage0 = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.optHasu_2 = New System.Windows.Forms.RadioButton
        Me.optHasu_1 = New System.Windows.Forms.RadioButton
        Me.optHasu_0 = New System.Windows.Forms.RadioButton
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me._optOrder_1 = New System.Windows.Forms.RadioButton
        Me._optOrder_0 = New System.Windows.Forms.RadioButton
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me._optMenu_0 = New System.Windows.Forms.RadioButton
        Me._optMenu_1 = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Frame12 = New System.Windows.Forms.GroupBox
        Me.cboSort = New System.Windows.Forms.ComboBox
        Me._optSort_1 = New System.Windows.Forms.RadioButton
        Me._optSort_0 = New System.Windows.Forms.RadioButton
        Me.Frame13 = New System.Windows.Forms.GroupBox
        Me._optDmenu_1 = New System.Windows.Forms.RadioButton
        Me._optDmenu_0 = New System.Windows.Forms.RadioButton
        Me._sstSettei_TabPage1 = New System.Windows.Forms.TabPage
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me._optShinko_2 = New System.Windows.Forms.RadioButton
        Me._optShinko_1 = New System.Windows.Forms.RadioButton
        Me._optShinko_0 = New System.Windows.Forms.RadioButton
        Me._sstSettei_TabPage2 = New System.Windows.Forms.TabPage
        Me.Frame14 = New System.Windows.Forms.GroupBox
        Me._optShopPri_1 = New System.Windows.Forms.RadioButton
        Me._optShopPri_0 = New System.Windows.Forms.RadioButton
        Me._fraPrinter_1 = New System.Windows.Forms.GroupBox
        Me.Frame17 = New System.Windows.Forms.GroupBox
        Me.upnMemo = New System.Windows.Forms.NumericUpDown
        Me._optMemo_1 = New System.Windows.Forms.RadioButton
        Me._optMemo_0 = New System.Windows.Forms.RadioButton
        Me.lblMemo = New System.Windows.Forms.Label
        Me.cmdRop = New System.Windows.Forms.Button
        Me.Frame10 = New System.Windows.Forms.GroupBox
        Me._optFigR_2 = New System.Windows.Forms.RadioButton
        Me.cmdSanR = New System.Windows.Forms.Button
        Me._optFigR_0 = New System.Windows.Forms.RadioButton
        Me._optFigR_1 = New System.Windows.Forms.RadioButton
        Me.lblPathR = New System.Windows.Forms.Label
        Me._lblFig_5 = New System.Windows.Forms.Label
        Me.Frame9 = New System.Windows.Forms.GroupBox
        Me.udnCopy0 = New System.Windows.Forms.NumericUpDown
        Me.udnCopy1 = New System.Windows.Forms.NumericUpDown
        Me._chkEtc_1 = New System.Windows.Forms.CheckBox
        Me._chkEtc_0 = New System.Windows.Forms.CheckBox
        Me._chkSyu_0 = New System.Windows.Forms.CheckBox
        Me._chkSyu_1 = New System.Windows.Forms.CheckBox
        Me._lblBu_1 = New System.Windows.Forms.Label
        Me._lblBu_0 = New System.Windows.Forms.Label
        Me.Frame15 = New System.Windows.Forms.GroupBox
        Me._optReceipt_1 = New System.Windows.Forms.RadioButton
        Me._optReceipt_0 = New System.Windows.Forms.RadioButton
        Me.Frame8 = New System.Windows.Forms.GroupBox
        Me._optPrinter_1 = New System.Windows.Forms.RadioButton
        Me._optPrinter_0 = New System.Windows.Forms.RadioButton
        Me._fraPrinter_0 = New System.Windows.Forms.GroupBox
        Me.Frame7 = New System.Windows.Forms.GroupBox
        Me.udnY = New System.Windows.Forms.NumericUpDown
        Me.udnX = New System.Windows.Forms.NumericUpDown
        Me.cmdSan = New System.Windows.Forms.Button
        Me._optFig_0 = New System.Windows.Forms.RadioButton
        Me._optFig_1 = New System.Windows.Forms.RadioButton
        Me._lblFig_4 = New System.Windows.Forms.Label
        Me._lblFig_3 = New System.Windows.Forms.Label
        Me._lblFig_1 = New System.Windows.Forms.Label
        Me._lblFig_2 = New System.Windows.Forms.Label
        Me.lblPath = New System.Windows.Forms.Label
        Me._lblFig_0 = New System.Windows.Forms.Label
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.cmdOption = New System.Windows.Forms.Button
        Me._optNohin_3 = New System.Windows.Forms.RadioButton
        Me._optNohin_2 = New System.Windows.Forms.RadioButton
        Me._optNohin_1 = New System.Windows.Forms.RadioButton
        Me._optNohin_0 = New System.Windows.Forms.RadioButton
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me._optPrint_1 = New System.Windows.Forms.RadioButton
        Me._optPrint_0 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me._sstSettei_TabPage3 = New System.Windows.Forms.TabPage
        Me.Frame11 = New System.Windows.Forms.GroupBox
        Me._optRegiSet_0 = New System.Windows.Forms.RadioButton
        Me._optRegiSet_2 = New System.Windows.Forms.RadioButton
        Me._optRegiSet_1 = New System.Windows.Forms.RadioButton
        Me.fraRegiSet = New System.Windows.Forms.GroupBox
        Me.txtOutput = New System.Windows.Forms.TextBox
        Me.cmdDefault = New System.Windows.Forms.Button
        Me.cmdOpen = New System.Windows.Forms.Button
        Me.cboSpeed = New System.Windows.Forms.ComboBox
        Me.cboPort = New System.Windows.Forms.ComboBox
        Me._lblRegi_2 = New System.Windows.Forms.Label
        Me._lblRegi_1 = New System.Windows.Forms.Label
        Me._lblRegi_0 = New System.Windows.Forms.Label
        Me.fraRegiOpen = New System.Windows.Forms.GroupBox
        Me.chkRegi = New System.Windows.Forms.CheckBox
        Me._optRegi_3 = New System.Windows.Forms.RadioButton
        Me._optRegi_2 = New System.Windows.Forms.RadioButton
        Me._optRegi_1 = New System.Windows.Forms.RadioButton
        Me._sstSettei_TabPage4 = New System.Windows.Forms.TabPage
        Me.fraLD = New System.Windows.Forms.GroupBox
        Me.txtLD = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Frame6 = New System.Windows.Forms.GroupBox
        Me._optLD_1 = New System.Windows.Forms.RadioButton
        Me._optLD_0 = New System.Windows.Forms.RadioButton
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me._sstSettei_TabPage5 = New System.Windows.Forms.TabPage
        Me.Frame16 = New System.Windows.Forms.GroupBox
        Me.cmdSyoki = New System.Windows.Forms.Button
        Me.txtURL = New System.Windows.Forms.TextBox
        Me._sstSettei_TabPage6 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtEtc = New System.Windows.Forms.TextBox
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.sstSettei.SuspendLayout()
        Me._sstSettei_TabPage0.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame12.SuspendLayout()
        Me.Frame13.SuspendLayout()
        Me._sstSettei_TabPage1.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me._sstSettei_TabPage2.SuspendLayout()
        Me.Frame14.SuspendLayout()
        Me._fraPrinter_1.SuspendLayout()
        Me.Frame17.SuspendLayout()
        CType(Me.upnMemo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame10.SuspendLayout()
        Me.Frame9.SuspendLayout()
        CType(Me.udnCopy0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udnCopy1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame15.SuspendLayout()
        Me.Frame8.SuspendLayout()
        Me._fraPrinter_0.SuspendLayout()
        Me.Frame7.SuspendLayout()
        CType(Me.udnY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udnX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame4.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me._sstSettei_TabPage3.SuspendLayout()
        Me.Frame11.SuspendLayout()
        Me.fraRegiSet.SuspendLayout()
        Me.fraRegiOpen.SuspendLayout()
        Me._sstSettei_TabPage4.SuspendLayout()
        Me.fraLD.SuspendLayout()
        Me.Frame6.SuspendLayout()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._sstSettei_TabPage5.SuspendLayout()
        Me.Frame16.SuspendLayout()
        Me._sstSettei_TabPage6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Location = New System.Drawing.Point(388, 593)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(73, 25)
        Me.cmdHelp.TabIndex = 34
        Me.cmdHelp.Text = "ﾍﾙﾌﾟ(&H)"
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        '_cmdOk_1
        '
        Me._cmdOk_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdOk_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdOk_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdOk_1.Location = New System.Drawing.Point(204, 593)
        Me._cmdOk_1.Name = "_cmdOk_1"
        Me._cmdOk_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdOk_1.Size = New System.Drawing.Size(89, 25)
        Me._cmdOk_1.TabIndex = 32
        Me._cmdOk_1.Tag = "1"
        Me._cmdOk_1.Text = "適用(&A)"
        Me._cmdOk_1.UseVisualStyleBackColor = False
        '
        '_cmdOk_0
        '
        Me._cmdOk_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdOk_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdOk_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdOk_0.Location = New System.Drawing.Point(108, 593)
        Me._cmdOk_0.Name = "_cmdOk_0"
        Me._cmdOk_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdOk_0.Size = New System.Drawing.Size(89, 25)
        Me._cmdOk_0.TabIndex = 31
        Me._cmdOk_0.Tag = "0"
        Me._cmdOk_0.Text = "OK"
        Me._cmdOk_0.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(308, 593)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(73, 25)
        Me.cmdCancel.TabIndex = 33
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'sstSettei
        '
        Me.sstSettei.Controls.Add(Me._sstSettei_TabPage0)
        Me.sstSettei.Controls.Add(Me._sstSettei_TabPage1)
        Me.sstSettei.Controls.Add(Me._sstSettei_TabPage2)
        Me.sstSettei.Controls.Add(Me._sstSettei_TabPage3)
        Me.sstSettei.Controls.Add(Me._sstSettei_TabPage4)
        Me.sstSettei.Controls.Add(Me._sstSettei_TabPage5)
        Me.sstSettei.Controls.Add(Me._sstSettei_TabPage6)
        Me.sstSettei.ItemSize = New System.Drawing.Size(42, 18)
        Me.sstSettei.Location = New System.Drawing.Point(8, 8)
        Me.sstSettei.Name = "sstSettei"
        Me.sstSettei.SelectedIndex = 0
        Me.sstSettei.Size = New System.Drawing.Size(455, 576)
        Me.sstSettei.TabIndex = 0
        '
        '_sstSettei_TabPage0
        '
        Me._sstSettei_TabPage0.Controls.Add(Me.GroupBox7)
        Me._sstSettei_TabPage0.Controls.Add(Me.Frame2)
        Me._sstSettei_TabPage0.Controls.Add(Me.Frame5)
        Me._sstSettei_TabPage0.Controls.Add(Me.Frame12)
        Me._sstSettei_TabPage0.Controls.Add(Me.Frame13)
        Me._sstSettei_TabPage0.Location = New System.Drawing.Point(4, 22)
        Me._sstSettei_TabPage0.Name = "_sstSettei_TabPage0"
        Me._sstSettei_TabPage0.Size = New System.Drawing.Size(447, 630)
        Me._sstSettei_TabPage0.TabIndex = 0
        Me._sstSettei_TabPage0.Text = "注文受付"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.optHasu_2)
        Me.GroupBox7.Controls.Add(Me.optHasu_1)
        Me.GroupBox7.Controls.Add(Me.optHasu_0)
        Me.GroupBox7.Location = New System.Drawing.Point(16, 391)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(425, 82)
        Me.GroupBox7.TabIndex = 94
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "精算時端数割引処理："
        '
        'optHasu_2
        '
        Me.optHasu_2.AutoSize = True
        Me.optHasu_2.Location = New System.Drawing.Point(201, 48)
        Me.optHasu_2.Name = "optHasu_2"
        Me.optHasu_2.Size = New System.Drawing.Size(127, 16)
        Me.optHasu_2.TabIndex = 2
        Me.optHasu_2.TabStop = True
        Me.optHasu_2.Text = "100円未満を切り捨て"
        Me.optHasu_2.UseVisualStyleBackColor = True
        '
        'optHasu_1
        '
        Me.optHasu_1.AutoSize = True
        Me.optHasu_1.Location = New System.Drawing.Point(24, 48)
        Me.optHasu_1.Name = "optHasu_1"
        Me.optHasu_1.Size = New System.Drawing.Size(121, 16)
        Me.optHasu_1.TabIndex = 1
        Me.optHasu_1.TabStop = True
        Me.optHasu_1.Text = "10円未満を切り捨て"
        Me.optHasu_1.UseVisualStyleBackColor = True
        '
        'optHasu_0
        '
        Me.optHasu_0.AutoSize = True
        Me.optHasu_0.Location = New System.Drawing.Point(24, 24)
        Me.optHasu_0.Name = "optHasu_0"
        Me.optHasu_0.Size = New System.Drawing.Size(157, 16)
        Me.optHasu_0.TabIndex = 0
        Me.optHasu_0.TabStop = True
        Me.optHasu_0.Text = "端数処理をしない（初期値）"
        Me.optHasu_0.UseVisualStyleBackColor = True
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me._optOrder_1)
        Me.Frame2.Controls.Add(Me._optOrder_0)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(16, 15)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(425, 65)
        Me.Frame2.TabIndex = 36
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "[注文確定]ボタンクリック時の処理："
        '
        '_optOrder_1
        '
        Me._optOrder_1.BackColor = System.Drawing.SystemColors.Control
        Me._optOrder_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optOrder_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optOrder_1.Location = New System.Drawing.Point(24, 42)
        Me._optOrder_1.Name = "_optOrder_1"
        Me._optOrder_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optOrder_1.Size = New System.Drawing.Size(217, 17)
        Me._optOrder_1.TabIndex = 2
        Me._optOrder_1.TabStop = True
        Me._optOrder_1.Text = "注文確定と納品書の印刷を行う(&P)"
        Me._optOrder_1.UseVisualStyleBackColor = False
        '
        '_optOrder_0
        '
        Me._optOrder_0.BackColor = System.Drawing.SystemColors.Control
        Me._optOrder_0.Checked = True
        Me._optOrder_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optOrder_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optOrder_0.Location = New System.Drawing.Point(24, 20)
        Me._optOrder_0.Name = "_optOrder_0"
        Me._optOrder_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optOrder_0.Size = New System.Drawing.Size(169, 17)
        Me._optOrder_0.TabIndex = 1
        Me._optOrder_0.TabStop = True
        Me._optOrder_0.Text = "注文確定のみ（初期値）(&O)"
        Me._optOrder_0.UseVisualStyleBackColor = False
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me._optMenu_0)
        Me.Frame5.Controls.Add(Me._optMenu_1)
        Me.Frame5.Controls.Add(Me.Label2)
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(16, 95)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(425, 83)
        Me.Frame5.TabIndex = 37
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "注文時のメニューリストをダブルクリックした時の処理："
        '
        '_optMenu_0
        '
        Me._optMenu_0.BackColor = System.Drawing.SystemColors.Control
        Me._optMenu_0.Checked = True
        Me._optMenu_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optMenu_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optMenu_0.Location = New System.Drawing.Point(24, 20)
        Me._optMenu_0.Name = "_optMenu_0"
        Me._optMenu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optMenu_0.Size = New System.Drawing.Size(217, 17)
        Me._optMenu_0.TabIndex = 3
        Me._optMenu_0.TabStop = True
        Me._optMenu_0.Text = "オプション入力画面を表示（初期値）(&V)"
        Me._optMenu_0.UseVisualStyleBackColor = False
        '
        '_optMenu_1
        '
        Me._optMenu_1.BackColor = System.Drawing.SystemColors.Control
        Me._optMenu_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optMenu_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optMenu_1.Location = New System.Drawing.Point(24, 42)
        Me._optMenu_1.Name = "_optMenu_1"
        Me._optMenu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optMenu_1.Size = New System.Drawing.Size(209, 17)
        Me._optMenu_1.TabIndex = 4
        Me._optMenu_1.TabStop = True
        Me._optMenu_1.Text = "オプション入力画面を表示しない(&D)"
        Me._optMenu_1.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(56, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(209, 17)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "（数量1で注文リストに直接追加されます）"
        '
        'Frame12
        '
        Me.Frame12.BackColor = System.Drawing.SystemColors.Control
        Me.Frame12.Controls.Add(Me.cboSort)
        Me.Frame12.Controls.Add(Me._optSort_1)
        Me.Frame12.Controls.Add(Me._optSort_0)
        Me.Frame12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame12.Location = New System.Drawing.Point(16, 191)
        Me.Frame12.Name = "Frame12"
        Me.Frame12.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame12.Size = New System.Drawing.Size(425, 82)
        Me.Frame12.TabIndex = 89
        Me.Frame12.TabStop = False
        Me.Frame12.Text = "注文リストの自動並べ替え："
        '
        'cboSort
        '
        Me.cboSort.BackColor = System.Drawing.SystemColors.Window
        Me.cboSort.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSort.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboSort.Location = New System.Drawing.Point(184, 48)
        Me.cboSort.Name = "cboSort"
        Me.cboSort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboSort.Size = New System.Drawing.Size(81, 20)
        Me.cboSort.TabIndex = 92
        '
        '_optSort_1
        '
        Me._optSort_1.BackColor = System.Drawing.SystemColors.Control
        Me._optSort_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optSort_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optSort_1.Location = New System.Drawing.Point(24, 48)
        Me._optSort_1.Name = "_optSort_1"
        Me._optSort_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optSort_1.Size = New System.Drawing.Size(193, 17)
        Me._optSort_1.TabIndex = 91
        Me._optSort_1.TabStop = True
        Me._optSort_1.Text = "商品名で並び替えする(&H)"
        Me._optSort_1.UseVisualStyleBackColor = False
        '
        '_optSort_0
        '
        Me._optSort_0.BackColor = System.Drawing.SystemColors.Control
        Me._optSort_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optSort_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optSort_0.Location = New System.Drawing.Point(24, 24)
        Me._optSort_0.Name = "_optSort_0"
        Me._optSort_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optSort_0.Size = New System.Drawing.Size(129, 17)
        Me._optSort_0.TabIndex = 90
        Me._optSort_0.TabStop = True
        Me._optSort_0.Text = "並べ替えしない(&J)"
        Me._optSort_0.UseVisualStyleBackColor = False
        '
        'Frame13
        '
        Me.Frame13.BackColor = System.Drawing.SystemColors.Control
        Me.Frame13.Controls.Add(Me._optDmenu_1)
        Me.Frame13.Controls.Add(Me._optDmenu_0)
        Me.Frame13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame13.Location = New System.Drawing.Point(16, 290)
        Me.Frame13.Name = "Frame13"
        Me.Frame13.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame13.Size = New System.Drawing.Size(425, 82)
        Me.Frame13.TabIndex = 93
        Me.Frame13.TabStop = False
        Me.Frame13.Text = "同一メニュー注文時の処理："
        '
        '_optDmenu_1
        '
        Me._optDmenu_1.BackColor = System.Drawing.SystemColors.Control
        Me._optDmenu_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optDmenu_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optDmenu_1.Location = New System.Drawing.Point(24, 48)
        Me._optDmenu_1.Name = "_optDmenu_1"
        Me._optDmenu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optDmenu_1.Size = New System.Drawing.Size(153, 17)
        Me._optDmenu_1.TabIndex = 95
        Me._optDmenu_1.TabStop = True
        Me._optDmenu_1.Text = "新たな項目で追加する(&L)"
        Me._optDmenu_1.UseVisualStyleBackColor = False
        '
        '_optDmenu_0
        '
        Me._optDmenu_0.BackColor = System.Drawing.SystemColors.Control
        Me._optDmenu_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optDmenu_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optDmenu_0.Location = New System.Drawing.Point(24, 24)
        Me._optDmenu_0.Name = "_optDmenu_0"
        Me._optDmenu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optDmenu_0.Size = New System.Drawing.Size(169, 17)
        Me._optDmenu_0.TabIndex = 94
        Me._optDmenu_0.TabStop = True
        Me._optDmenu_0.Text = "数量を加算する（初期値）(&K)"
        Me._optDmenu_0.UseVisualStyleBackColor = False
        '
        '_sstSettei_TabPage1
        '
        Me._sstSettei_TabPage1.Controls.Add(Me.Frame3)
        Me._sstSettei_TabPage1.Location = New System.Drawing.Point(4, 22)
        Me._sstSettei_TabPage1.Name = "_sstSettei_TabPage1"
        Me._sstSettei_TabPage1.Size = New System.Drawing.Size(447, 630)
        Me._sstSettei_TabPage1.TabIndex = 1
        Me._sstSettei_TabPage1.Text = "進捗管理"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me._optShinko_2)
        Me.Frame3.Controls.Add(Me._optShinko_1)
        Me.Frame3.Controls.Add(Me._optShinko_0)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(16, 15)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(425, 89)
        Me.Frame3.TabIndex = 39
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "配達進行状況の設定："
        '
        '_optShinko_2
        '
        Me._optShinko_2.BackColor = System.Drawing.SystemColors.Control
        Me._optShinko_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optShinko_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optShinko_2.Location = New System.Drawing.Point(24, 63)
        Me._optShinko_2.Name = "_optShinko_2"
        Me._optShinko_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optShinko_2.Size = New System.Drawing.Size(169, 17)
        Me._optShinko_2.TabIndex = 7
        Me._optShinko_2.TabStop = True
        Me._optShinko_2.Text = "注文確定時に完了にする(&A)"
        Me._optShinko_2.UseVisualStyleBackColor = False
        '
        '_optShinko_1
        '
        Me._optShinko_1.BackColor = System.Drawing.SystemColors.Control
        Me._optShinko_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optShinko_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optShinko_1.Location = New System.Drawing.Point(24, 42)
        Me._optShinko_1.Name = "_optShinko_1"
        Me._optShinko_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optShinko_1.Size = New System.Drawing.Size(145, 17)
        Me._optShinko_1.TabIndex = 6
        Me._optShinko_1.TabStop = True
        Me._optShinko_1.Text = "容器回収を行わない(&Y)"
        Me._optShinko_1.UseVisualStyleBackColor = False
        '
        '_optShinko_0
        '
        Me._optShinko_0.BackColor = System.Drawing.SystemColors.Control
        Me._optShinko_0.Checked = True
        Me._optShinko_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optShinko_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optShinko_0.Location = New System.Drawing.Point(24, 20)
        Me._optShinko_0.Name = "_optShinko_0"
        Me._optShinko_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optShinko_0.Size = New System.Drawing.Size(145, 17)
        Me._optShinko_0.TabIndex = 5
        Me._optShinko_0.TabStop = True
        Me._optShinko_0.Text = "通常（初期値）(&N)"
        Me._optShinko_0.UseVisualStyleBackColor = False
        '
        '_sstSettei_TabPage2
        '
        Me._sstSettei_TabPage2.Controls.Add(Me.Frame14)
        Me._sstSettei_TabPage2.Controls.Add(Me._fraPrinter_1)
        Me._sstSettei_TabPage2.Controls.Add(Me.Frame15)
        Me._sstSettei_TabPage2.Controls.Add(Me.Frame8)
        Me._sstSettei_TabPage2.Controls.Add(Me._fraPrinter_0)
        Me._sstSettei_TabPage2.Controls.Add(Me.Frame1)
        Me._sstSettei_TabPage2.Controls.Add(Me.Label1)
        Me._sstSettei_TabPage2.Location = New System.Drawing.Point(4, 22)
        Me._sstSettei_TabPage2.Name = "_sstSettei_TabPage2"
        Me._sstSettei_TabPage2.Size = New System.Drawing.Size(447, 550)
        Me._sstSettei_TabPage2.TabIndex = 2
        Me._sstSettei_TabPage2.Text = "印刷"
        '
        'Frame14
        '
        Me.Frame14.BackColor = System.Drawing.SystemColors.Control
        Me.Frame14.Controls.Add(Me._optShopPri_1)
        Me.Frame14.Controls.Add(Me._optShopPri_0)
        Me.Frame14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame14.Location = New System.Drawing.Point(16, 413)
        Me.Frame14.Name = "Frame14"
        Me.Frame14.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame14.Size = New System.Drawing.Size(424, 49)
        Me.Frame14.TabIndex = 96
        Me.Frame14.TabStop = False
        Me.Frame14.Text = "店名・住所印刷"
        '
        '_optShopPri_1
        '
        Me._optShopPri_1.BackColor = System.Drawing.SystemColors.Control
        Me._optShopPri_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optShopPri_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optShopPri_1.Location = New System.Drawing.Point(160, 20)
        Me._optShopPri_1.Name = "_optShopPri_1"
        Me._optShopPri_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optShopPri_1.Size = New System.Drawing.Size(89, 17)
        Me._optShopPri_1.TabIndex = 98
        Me._optShopPri_1.TabStop = True
        Me._optShopPri_1.Text = "印刷しない"
        Me._optShopPri_1.UseVisualStyleBackColor = False
        '
        '_optShopPri_0
        '
        Me._optShopPri_0.BackColor = System.Drawing.SystemColors.Control
        Me._optShopPri_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optShopPri_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optShopPri_0.Location = New System.Drawing.Point(24, 20)
        Me._optShopPri_0.Name = "_optShopPri_0"
        Me._optShopPri_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optShopPri_0.Size = New System.Drawing.Size(121, 17)
        Me._optShopPri_0.TabIndex = 97
        Me._optShopPri_0.TabStop = True
        Me._optShopPri_0.Text = "印刷する（初期値）"
        Me._optShopPri_0.UseVisualStyleBackColor = False
        '
        '_fraPrinter_1
        '
        Me._fraPrinter_1.BackColor = System.Drawing.SystemColors.Control
        Me._fraPrinter_1.Controls.Add(Me.Frame17)
        Me._fraPrinter_1.Controls.Add(Me.cmdRop)
        Me._fraPrinter_1.Controls.Add(Me.Frame10)
        Me._fraPrinter_1.Controls.Add(Me.Frame9)
        Me._fraPrinter_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraPrinter_1.Location = New System.Drawing.Point(16, 95)
        Me._fraPrinter_1.Name = "_fraPrinter_1"
        Me._fraPrinter_1.Padding = New System.Windows.Forms.Padding(0)
        Me._fraPrinter_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraPrinter_1.Size = New System.Drawing.Size(424, 305)
        Me._fraPrinter_1.TabIndex = 68
        Me._fraPrinter_1.TabStop = False
        Me._fraPrinter_1.Text = "レシートプリンターの設定："
        '
        'Frame17
        '
        Me.Frame17.BackColor = System.Drawing.SystemColors.Control
        Me.Frame17.Controls.Add(Me.upnMemo)
        Me.Frame17.Controls.Add(Me._optMemo_1)
        Me.Frame17.Controls.Add(Me._optMemo_0)
        Me.Frame17.Controls.Add(Me.lblMemo)
        Me.Frame17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame17.Location = New System.Drawing.Point(16, 224)
        Me.Frame17.Name = "Frame17"
        Me.Frame17.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame17.Size = New System.Drawing.Size(393, 65)
        Me.Frame17.TabIndex = 105
        Me.Frame17.TabStop = False
        Me.Frame17.Text = "メモ欄設定 - [納品書の領収証欄の上にメモ欄を追加します]"
        '
        'upnMemo
        '
        Me.upnMemo.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.upnMemo.Location = New System.Drawing.Point(115, 37)
        Me.upnMemo.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.upnMemo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.upnMemo.Name = "upnMemo"
        Me.upnMemo.Size = New System.Drawing.Size(48, 21)
        Me.upnMemo.TabIndex = 108
        Me.upnMemo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        '_optMemo_1
        '
        Me._optMemo_1.BackColor = System.Drawing.SystemColors.Control
        Me._optMemo_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optMemo_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optMemo_1.Location = New System.Drawing.Point(24, 40)
        Me._optMemo_1.Name = "_optMemo_1"
        Me._optMemo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optMemo_1.Size = New System.Drawing.Size(97, 17)
        Me._optMemo_1.TabIndex = 107
        Me._optMemo_1.TabStop = True
        Me._optMemo_1.Text = "追加する"
        Me._optMemo_1.UseVisualStyleBackColor = False
        '
        '_optMemo_0
        '
        Me._optMemo_0.BackColor = System.Drawing.SystemColors.Control
        Me._optMemo_0.Checked = True
        Me._optMemo_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optMemo_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optMemo_0.Location = New System.Drawing.Point(24, 16)
        Me._optMemo_0.Name = "_optMemo_0"
        Me._optMemo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optMemo_0.Size = New System.Drawing.Size(113, 17)
        Me._optMemo_0.TabIndex = 106
        Me._optMemo_0.TabStop = True
        Me._optMemo_0.Text = "なし（初期値）"
        Me._optMemo_0.UseVisualStyleBackColor = False
        '
        'lblMemo
        '
        Me.lblMemo.BackColor = System.Drawing.SystemColors.Control
        Me.lblMemo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMemo.Enabled = False
        Me.lblMemo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMemo.Location = New System.Drawing.Point(165, 43)
        Me.lblMemo.Name = "lblMemo"
        Me.lblMemo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMemo.Size = New System.Drawing.Size(17, 17)
        Me.lblMemo.TabIndex = 110
        Me.lblMemo.Text = "行"
        '
        'cmdRop
        '
        Me.cmdRop.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRop.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRop.Location = New System.Drawing.Point(352, 40)
        Me.cmdRop.Name = "cmdRop"
        Me.cmdRop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRop.Size = New System.Drawing.Size(49, 41)
        Me.cmdRop.TabIndex = 18
        Me.cmdRop.Text = "ｵﾌﾟｼｮﾝ (&O)"
        Me.cmdRop.UseVisualStyleBackColor = False
        '
        'Frame10
        '
        Me.Frame10.BackColor = System.Drawing.SystemColors.Control
        Me.Frame10.Controls.Add(Me._optFigR_2)
        Me.Frame10.Controls.Add(Me.cmdSanR)
        Me.Frame10.Controls.Add(Me._optFigR_0)
        Me.Frame10.Controls.Add(Me._optFigR_1)
        Me.Frame10.Controls.Add(Me.lblPathR)
        Me.Frame10.Controls.Add(Me._lblFig_5)
        Me.Frame10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame10.Location = New System.Drawing.Point(16, 104)
        Me.Frame10.Name = "Frame10"
        Me.Frame10.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame10.Size = New System.Drawing.Size(393, 113)
        Me.Frame10.TabIndex = 74
        Me.Frame10.TabStop = False
        Me.Frame10.Text = "レシートロゴ設定"
        '
        '_optFigR_2
        '
        Me._optFigR_2.BackColor = System.Drawing.SystemColors.Control
        Me._optFigR_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFigR_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFigR_2.Location = New System.Drawing.Point(192, 40)
        Me._optFigR_2.Name = "_optFigR_2"
        Me._optFigR_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFigR_2.Size = New System.Drawing.Size(177, 17)
        Me._optFigR_2.TabIndex = 19
        Me._optFigR_2.TabStop = True
        Me._optFigR_2.Text = "ファイルを指定して挿入する"
        Me._optFigR_2.UseVisualStyleBackColor = False
        '
        'cmdSanR
        '
        Me.cmdSanR.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSanR.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSanR.Enabled = False
        Me.cmdSanR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSanR.Location = New System.Drawing.Point(320, 80)
        Me.cmdSanR.Name = "cmdSanR"
        Me.cmdSanR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSanR.Size = New System.Drawing.Size(65, 22)
        Me.cmdSanR.TabIndex = 20
        Me.cmdSanR.Text = "参照(&S)..."
        Me.cmdSanR.UseVisualStyleBackColor = False
        '
        '_optFigR_0
        '
        Me._optFigR_0.BackColor = System.Drawing.SystemColors.Control
        Me._optFigR_0.Checked = True
        Me._optFigR_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFigR_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFigR_0.Location = New System.Drawing.Point(16, 19)
        Me._optFigR_0.Name = "_optFigR_0"
        Me._optFigR_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFigR_0.Size = New System.Drawing.Size(89, 17)
        Me._optFigR_0.TabIndex = 17
        Me._optFigR_0.TabStop = True
        Me._optFigR_0.Text = "挿入しない"
        Me._optFigR_0.UseVisualStyleBackColor = False
        '
        '_optFigR_1
        '
        Me._optFigR_1.BackColor = System.Drawing.SystemColors.Control
        Me._optFigR_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFigR_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFigR_1.Location = New System.Drawing.Point(16, 40)
        Me._optFigR_1.Name = "_optFigR_1"
        Me._optFigR_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFigR_1.Size = New System.Drawing.Size(177, 17)
        Me._optFigR_1.TabIndex = 18
        Me._optFigR_1.TabStop = True
        Me._optFigR_1.Text = "TMFLogoを利用して挿入する"
        Me._optFigR_1.UseVisualStyleBackColor = False
        '
        'lblPathR
        '
        Me.lblPathR.BackColor = System.Drawing.SystemColors.Control
        Me.lblPathR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPathR.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPathR.Enabled = False
        Me.lblPathR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPathR.Location = New System.Drawing.Point(24, 81)
        Me.lblPathR.Name = "lblPathR"
        Me.lblPathR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPathR.Size = New System.Drawing.Size(290, 19)
        Me.lblPathR.TabIndex = 76
        Me.lblPathR.Text = "path"
        '
        '_lblFig_5
        '
        Me._lblFig_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblFig_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblFig_5.Enabled = False
        Me._lblFig_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblFig_5.Location = New System.Drawing.Point(16, 64)
        Me._lblFig_5.Name = "_lblFig_5"
        Me._lblFig_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblFig_5.Size = New System.Drawing.Size(124, 15)
        Me._lblFig_5.TabIndex = 75
        Me._lblFig_5.Text = "ビットマップファイル名："
        Me._lblFig_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Frame9
        '
        Me.Frame9.BackColor = System.Drawing.SystemColors.Control
        Me.Frame9.Controls.Add(Me.udnCopy0)
        Me.Frame9.Controls.Add(Me.udnCopy1)
        Me.Frame9.Controls.Add(Me._chkEtc_1)
        Me.Frame9.Controls.Add(Me._chkEtc_0)
        Me.Frame9.Controls.Add(Me._chkSyu_0)
        Me.Frame9.Controls.Add(Me._chkSyu_1)
        Me.Frame9.Controls.Add(Me._lblBu_1)
        Me.Frame9.Controls.Add(Me._lblBu_0)
        Me.Frame9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame9.Location = New System.Drawing.Point(16, 19)
        Me.Frame9.Name = "Frame9"
        Me.Frame9.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame9.Size = New System.Drawing.Size(393, 77)
        Me.Frame9.TabIndex = 69
        Me.Frame9.TabStop = False
        Me.Frame9.Text = "印刷部数設定"
        '
        'udnCopy0
        '
        Me.udnCopy0.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.udnCopy0.Location = New System.Drawing.Point(168, 17)
        Me.udnCopy0.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.udnCopy0.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udnCopy0.Name = "udnCopy0"
        Me.udnCopy0.Size = New System.Drawing.Size(48, 21)
        Me.udnCopy0.TabIndex = 14
        Me.udnCopy0.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'udnCopy1
        '
        Me.udnCopy1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.udnCopy1.Location = New System.Drawing.Point(168, 44)
        Me.udnCopy1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.udnCopy1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udnCopy1.Name = "udnCopy1"
        Me.udnCopy1.Size = New System.Drawing.Size(48, 21)
        Me.udnCopy1.TabIndex = 15
        Me.udnCopy1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        '_chkEtc_1
        '
        Me._chkEtc_1.BackColor = System.Drawing.SystemColors.Control
        Me._chkEtc_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkEtc_1.Enabled = False
        Me._chkEtc_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkEtc_1.Location = New System.Drawing.Point(240, 47)
        Me._chkEtc_1.Name = "_chkEtc_1"
        Me._chkEtc_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkEtc_1.Size = New System.Drawing.Size(97, 17)
        Me._chkEtc_1.TabIndex = 17
        Me._chkEtc_1.Text = "顧客備考印刷"
        Me._chkEtc_1.UseVisualStyleBackColor = False
        '
        '_chkEtc_0
        '
        Me._chkEtc_0.BackColor = System.Drawing.SystemColors.Control
        Me._chkEtc_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkEtc_0.Enabled = False
        Me._chkEtc_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkEtc_0.Location = New System.Drawing.Point(240, 19)
        Me._chkEtc_0.Name = "_chkEtc_0"
        Me._chkEtc_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkEtc_0.Size = New System.Drawing.Size(97, 17)
        Me._chkEtc_0.TabIndex = 16
        Me._chkEtc_0.Text = "顧客備考印刷"
        Me._chkEtc_0.UseVisualStyleBackColor = False
        '
        '_chkSyu_0
        '
        Me._chkSyu_0.BackColor = System.Drawing.SystemColors.Control
        Me._chkSyu_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSyu_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkSyu_0.Location = New System.Drawing.Point(16, 19)
        Me._chkSyu_0.Name = "_chkSyu_0"
        Me._chkSyu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSyu_0.Size = New System.Drawing.Size(129, 17)
        Me._chkSyu_0.TabIndex = 12
        Me._chkSyu_0.Text = "納品書 （お客様用）"
        Me._chkSyu_0.UseVisualStyleBackColor = False
        '
        '_chkSyu_1
        '
        Me._chkSyu_1.BackColor = System.Drawing.SystemColors.Control
        Me._chkSyu_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSyu_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkSyu_1.Location = New System.Drawing.Point(16, 47)
        Me._chkSyu_1.Name = "_chkSyu_1"
        Me._chkSyu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSyu_1.Size = New System.Drawing.Size(166, 17)
        Me._chkSyu_1.TabIndex = 13
        Me._chkSyu_1.Text = "売上伝票 （控用・配達用）"
        Me._chkSyu_1.UseVisualStyleBackColor = False
        '
        '_lblBu_1
        '
        Me._lblBu_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblBu_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBu_1.Enabled = False
        Me._lblBu_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBu_1.Location = New System.Drawing.Point(218, 50)
        Me._lblBu_1.Name = "_lblBu_1"
        Me._lblBu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBu_1.Size = New System.Drawing.Size(17, 17)
        Me._lblBu_1.TabIndex = 73
        Me._lblBu_1.Text = "部"
        '
        '_lblBu_0
        '
        Me._lblBu_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblBu_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBu_0.Enabled = False
        Me._lblBu_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBu_0.Location = New System.Drawing.Point(218, 22)
        Me._lblBu_0.Name = "_lblBu_0"
        Me._lblBu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBu_0.Size = New System.Drawing.Size(17, 17)
        Me._lblBu_0.TabIndex = 72
        Me._lblBu_0.Text = "部"
        '
        'Frame15
        '
        Me.Frame15.BackColor = System.Drawing.SystemColors.Control
        Me.Frame15.Controls.Add(Me._optReceipt_1)
        Me.Frame15.Controls.Add(Me._optReceipt_0)
        Me.Frame15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame15.Location = New System.Drawing.Point(16, 474)
        Me.Frame15.Name = "Frame15"
        Me.Frame15.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame15.Size = New System.Drawing.Size(425, 65)
        Me.Frame15.TabIndex = 99
        Me.Frame15.TabStop = False
        Me.Frame15.Text = "領収証の宛名欄："
        '
        '_optReceipt_1
        '
        Me._optReceipt_1.BackColor = System.Drawing.SystemColors.Control
        Me._optReceipt_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optReceipt_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optReceipt_1.Location = New System.Drawing.Point(24, 40)
        Me._optReceipt_1.Name = "_optReceipt_1"
        Me._optReceipt_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optReceipt_1.Size = New System.Drawing.Size(121, 17)
        Me._optReceipt_1.TabIndex = 101
        Me._optReceipt_1.TabStop = True
        Me._optReceipt_1.Text = "顧客名を入れる(&K)"
        Me._optReceipt_1.UseVisualStyleBackColor = False
        '
        '_optReceipt_0
        '
        Me._optReceipt_0.BackColor = System.Drawing.SystemColors.Control
        Me._optReceipt_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optReceipt_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optReceipt_0.Location = New System.Drawing.Point(24, 20)
        Me._optReceipt_0.Name = "_optReceipt_0"
        Me._optReceipt_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optReceipt_0.Size = New System.Drawing.Size(121, 17)
        Me._optReceipt_0.TabIndex = 100
        Me._optReceipt_0.TabStop = True
        Me._optReceipt_0.Text = "空欄（初期値）(&N)"
        Me._optReceipt_0.UseVisualStyleBackColor = False
        '
        'Frame8
        '
        Me.Frame8.BackColor = System.Drawing.SystemColors.Control
        Me.Frame8.Controls.Add(Me._optPrinter_1)
        Me.Frame8.Controls.Add(Me._optPrinter_0)
        Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.Location = New System.Drawing.Point(16, 15)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame8.Size = New System.Drawing.Size(169, 65)
        Me.Frame8.TabIndex = 67
        Me.Frame8.TabStop = False
        Me.Frame8.Text = "プリンター選択："
        '
        '_optPrinter_1
        '
        Me._optPrinter_1.BackColor = System.Drawing.SystemColors.Control
        Me._optPrinter_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optPrinter_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optPrinter_1.Location = New System.Drawing.Point(24, 40)
        Me._optPrinter_1.Name = "_optPrinter_1"
        Me._optPrinter_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optPrinter_1.Size = New System.Drawing.Size(137, 17)
        Me._optPrinter_1.TabIndex = 9
        Me._optPrinter_1.TabStop = True
        Me._optPrinter_1.Text = "レシートプリンター(&R)"
        Me._optPrinter_1.UseVisualStyleBackColor = False
        '
        '_optPrinter_0
        '
        Me._optPrinter_0.BackColor = System.Drawing.SystemColors.Control
        Me._optPrinter_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optPrinter_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optPrinter_0.Location = New System.Drawing.Point(24, 20)
        Me._optPrinter_0.Name = "_optPrinter_0"
        Me._optPrinter_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optPrinter_0.Size = New System.Drawing.Size(121, 17)
        Me._optPrinter_0.TabIndex = 8
        Me._optPrinter_0.TabStop = True
        Me._optPrinter_0.Text = "通常（初期値）(&J)"
        Me._optPrinter_0.UseVisualStyleBackColor = False
        '
        '_fraPrinter_0
        '
        Me._fraPrinter_0.BackColor = System.Drawing.SystemColors.Control
        Me._fraPrinter_0.Controls.Add(Me.Frame7)
        Me._fraPrinter_0.Controls.Add(Me.Frame4)
        Me._fraPrinter_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._fraPrinter_0.Location = New System.Drawing.Point(16, 95)
        Me._fraPrinter_0.Name = "_fraPrinter_0"
        Me._fraPrinter_0.Padding = New System.Windows.Forms.Padding(0)
        Me._fraPrinter_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._fraPrinter_0.Size = New System.Drawing.Size(425, 305)
        Me._fraPrinter_0.TabIndex = 46
        Me._fraPrinter_0.TabStop = False
        Me._fraPrinter_0.Text = "ノーマルプリンターの設定："
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.SystemColors.Control
        Me.Frame7.Controls.Add(Me.udnY)
        Me.Frame7.Controls.Add(Me.udnX)
        Me.Frame7.Controls.Add(Me.cmdSan)
        Me.Frame7.Controls.Add(Me._optFig_0)
        Me.Frame7.Controls.Add(Me._optFig_1)
        Me.Frame7.Controls.Add(Me._lblFig_4)
        Me.Frame7.Controls.Add(Me._lblFig_3)
        Me.Frame7.Controls.Add(Me._lblFig_1)
        Me.Frame7.Controls.Add(Me._lblFig_2)
        Me.Frame7.Controls.Add(Me.lblPath)
        Me.Frame7.Controls.Add(Me._lblFig_0)
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(16, 136)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame7.Size = New System.Drawing.Size(393, 96)
        Me.Frame7.TabIndex = 53
        Me.Frame7.TabStop = False
        Me.Frame7.Text = "納品書に挿入するイラスト"
        '
        'udnY
        '
        Me.udnY.DecimalPlaces = 1
        Me.udnY.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.udnY.Location = New System.Drawing.Point(267, 65)
        Me.udnY.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udnY.Name = "udnY"
        Me.udnY.Size = New System.Drawing.Size(55, 21)
        Me.udnY.TabIndex = 68
        '
        'udnX
        '
        Me.udnX.DecimalPlaces = 1
        Me.udnX.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.udnX.Location = New System.Drawing.Point(134, 65)
        Me.udnX.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.udnX.Name = "udnX"
        Me.udnX.Size = New System.Drawing.Size(55, 21)
        Me.udnX.TabIndex = 67
        '
        'cmdSan
        '
        Me.cmdSan.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSan.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSan.Location = New System.Drawing.Point(312, 19)
        Me.cmdSan.Name = "cmdSan"
        Me.cmdSan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSan.Size = New System.Drawing.Size(73, 22)
        Me.cmdSan.TabIndex = 56
        Me.cmdSan.Text = "参照(&S)..."
        Me.cmdSan.UseVisualStyleBackColor = False
        '
        '_optFig_0
        '
        Me._optFig_0.BackColor = System.Drawing.SystemColors.Control
        Me._optFig_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFig_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFig_0.Location = New System.Drawing.Point(104, 19)
        Me._optFig_0.Name = "_optFig_0"
        Me._optFig_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFig_0.Size = New System.Drawing.Size(89, 17)
        Me._optFig_0.TabIndex = 55
        Me._optFig_0.TabStop = True
        Me._optFig_0.Text = "挿入しない"
        Me._optFig_0.UseVisualStyleBackColor = False
        '
        '_optFig_1
        '
        Me._optFig_1.BackColor = System.Drawing.SystemColors.Control
        Me._optFig_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFig_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFig_1.Location = New System.Drawing.Point(24, 19)
        Me._optFig_1.Name = "_optFig_1"
        Me._optFig_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFig_1.Size = New System.Drawing.Size(73, 17)
        Me._optFig_1.TabIndex = 54
        Me._optFig_1.TabStop = True
        Me._optFig_1.Text = "挿入する"
        Me._optFig_1.UseVisualStyleBackColor = False
        '
        '_lblFig_4
        '
        Me._lblFig_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblFig_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblFig_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblFig_4.Location = New System.Drawing.Point(328, 75)
        Me._lblFig_4.Name = "_lblFig_4"
        Me._lblFig_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblFig_4.Size = New System.Drawing.Size(49, 17)
        Me._lblFig_4.TabIndex = 66
        Me._lblFig_4.Text = "(mm)"
        '
        '_lblFig_3
        '
        Me._lblFig_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblFig_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblFig_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblFig_3.Location = New System.Drawing.Point(206, 72)
        Me._lblFig_3.Name = "_lblFig_3"
        Me._lblFig_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblFig_3.Size = New System.Drawing.Size(65, 17)
        Me._lblFig_3.TabIndex = 65
        Me._lblFig_3.Text = "用紙上から"
        '
        '_lblFig_1
        '
        Me._lblFig_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblFig_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblFig_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblFig_1.Location = New System.Drawing.Point(8, 72)
        Me._lblFig_1.Name = "_lblFig_1"
        Me._lblFig_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblFig_1.Size = New System.Drawing.Size(60, 17)
        Me._lblFig_1.TabIndex = 64
        Me._lblFig_1.Text = "挿入位置："
        Me._lblFig_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblFig_2
        '
        Me._lblFig_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblFig_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblFig_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblFig_2.Location = New System.Drawing.Point(72, 72)
        Me._lblFig_2.Name = "_lblFig_2"
        Me._lblFig_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblFig_2.Size = New System.Drawing.Size(73, 17)
        Me._lblFig_2.TabIndex = 63
        Me._lblFig_2.Text = "用紙左から"
        '
        'lblPath
        '
        Me.lblPath.BackColor = System.Drawing.SystemColors.Control
        Me.lblPath.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPath.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPath.Location = New System.Drawing.Point(72, 44)
        Me.lblPath.Name = "lblPath"
        Me.lblPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPath.Size = New System.Drawing.Size(313, 17)
        Me.lblPath.TabIndex = 62
        Me.lblPath.Text = "Label5"
        '
        '_lblFig_0
        '
        Me._lblFig_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblFig_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblFig_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblFig_0.Location = New System.Drawing.Point(8, 44)
        Me._lblFig_0.Name = "_lblFig_0"
        Me._lblFig_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblFig_0.Size = New System.Drawing.Size(60, 17)
        Me._lblFig_0.TabIndex = 61
        Me._lblFig_0.Text = "ファイル名："
        Me._lblFig_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.cmdOption)
        Me.Frame4.Controls.Add(Me._optNohin_3)
        Me.Frame4.Controls.Add(Me._optNohin_2)
        Me.Frame4.Controls.Add(Me._optNohin_1)
        Me.Frame4.Controls.Add(Me._optNohin_0)
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(16, 19)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(393, 105)
        Me.Frame4.TabIndex = 47
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "納品書の形式"
        '
        'cmdOption
        '
        Me.cmdOption.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOption.Location = New System.Drawing.Point(336, 56)
        Me.cmdOption.Name = "cmdOption"
        Me.cmdOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOption.Size = New System.Drawing.Size(49, 39)
        Me.cmdOption.TabIndex = 52
        Me.cmdOption.Text = "ｵﾌﾟｼｮﾝ (&O)"
        Me.cmdOption.UseVisualStyleBackColor = False
        '
        '_optNohin_3
        '
        Me._optNohin_3.BackColor = System.Drawing.SystemColors.Control
        Me._optNohin_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._optNohin_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optNohin_3.Location = New System.Drawing.Point(24, 84)
        Me._optNohin_3.Name = "_optNohin_3"
        Me._optNohin_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optNohin_3.Size = New System.Drawing.Size(281, 17)
        Me._optNohin_3.TabIndex = 51
        Me._optNohin_3.TabStop = True
        Me._optNohin_3.Text = "横5インチ（127mm)　ドットプリンター複写伝票用(&Q)"
        Me._optNohin_3.UseVisualStyleBackColor = False
        '
        '_optNohin_2
        '
        Me._optNohin_2.BackColor = System.Drawing.SystemColors.Control
        Me._optNohin_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optNohin_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optNohin_2.Location = New System.Drawing.Point(24, 63)
        Me._optNohin_2.Name = "_optNohin_2"
        Me._optNohin_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optNohin_2.Size = New System.Drawing.Size(281, 17)
        Me._optNohin_2.TabIndex = 50
        Me._optNohin_2.TabStop = True
        Me._optNohin_2.Text = "A4横（文字小、店舗控・配達控・お客様用3分割）(&Y)"
        Me._optNohin_2.UseVisualStyleBackColor = False
        '
        '_optNohin_1
        '
        Me._optNohin_1.BackColor = System.Drawing.SystemColors.Control
        Me._optNohin_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optNohin_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optNohin_1.Location = New System.Drawing.Point(24, 42)
        Me._optNohin_1.Name = "_optNohin_1"
        Me._optNohin_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optNohin_1.Size = New System.Drawing.Size(281, 17)
        Me._optNohin_1.TabIndex = 49
        Me._optNohin_1.TabStop = True
        Me._optNohin_1.Text = "A5横（文字小、店舗控・配達控・お客様用3分割）(&W)"
        Me._optNohin_1.UseVisualStyleBackColor = False
        '
        '_optNohin_0
        '
        Me._optNohin_0.BackColor = System.Drawing.SystemColors.Control
        Me._optNohin_0.Checked = True
        Me._optNohin_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optNohin_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optNohin_0.Location = New System.Drawing.Point(24, 20)
        Me._optNohin_0.Name = "_optNohin_0"
        Me._optNohin_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optNohin_0.Size = New System.Drawing.Size(185, 17)
        Me._optNohin_0.TabIndex = 48
        Me._optNohin_0.TabStop = True
        Me._optNohin_0.Text = "A5縦（文字大）（初期値）(&S)"
        Me._optNohin_0.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._optPrint_1)
        Me.Frame1.Controls.Add(Me._optPrint_0)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(192, 15)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(249, 65)
        Me.Frame1.TabIndex = 67
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "納品書印刷時のプリンター設定ダイアログ："
        '
        '_optPrint_1
        '
        Me._optPrint_1.BackColor = System.Drawing.SystemColors.Control
        Me._optPrint_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optPrint_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optPrint_1.Location = New System.Drawing.Point(24, 40)
        Me._optPrint_1.Name = "_optPrint_1"
        Me._optPrint_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optPrint_1.Size = New System.Drawing.Size(105, 17)
        Me._optPrint_1.TabIndex = 11
        Me._optPrint_1.TabStop = True
        Me._optPrint_1.Text = "表示させない(&F)"
        Me._optPrint_1.UseVisualStyleBackColor = False
        '
        '_optPrint_0
        '
        Me._optPrint_0.BackColor = System.Drawing.SystemColors.Control
        Me._optPrint_0.Checked = True
        Me._optPrint_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optPrint_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optPrint_0.Location = New System.Drawing.Point(24, 20)
        Me._optPrint_0.Name = "_optPrint_0"
        Me._optPrint_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optPrint_0.Size = New System.Drawing.Size(145, 17)
        Me._optPrint_0.TabIndex = 10
        Me._optPrint_0.TabStop = True
        Me._optPrint_0.Text = "表示させる（初期値）(&T)"
        Me._optPrint_0.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(24, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(177, 17)
        Me.Label1.TabIndex = 35
        '
        '_sstSettei_TabPage3
        '
        Me._sstSettei_TabPage3.Controls.Add(Me.Frame11)
        Me._sstSettei_TabPage3.Controls.Add(Me.fraRegiSet)
        Me._sstSettei_TabPage3.Controls.Add(Me.fraRegiOpen)
        Me._sstSettei_TabPage3.Location = New System.Drawing.Point(4, 22)
        Me._sstSettei_TabPage3.Name = "_sstSettei_TabPage3"
        Me._sstSettei_TabPage3.Size = New System.Drawing.Size(447, 630)
        Me._sstSettei_TabPage3.TabIndex = 3
        Me._sstSettei_TabPage3.Text = "レジ連動"
        '
        'Frame11
        '
        Me.Frame11.BackColor = System.Drawing.SystemColors.Control
        Me.Frame11.Controls.Add(Me._optRegiSet_0)
        Me.Frame11.Controls.Add(Me._optRegiSet_2)
        Me.Frame11.Controls.Add(Me._optRegiSet_1)
        Me.Frame11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame11.Location = New System.Drawing.Point(16, 15)
        Me.Frame11.Name = "Frame11"
        Me.Frame11.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame11.Size = New System.Drawing.Size(425, 97)
        Me.Frame11.TabIndex = 77
        Me.Frame11.TabStop = False
        Me.Frame11.Text = "キャッシュドロアの接続方法："
        '
        '_optRegiSet_0
        '
        Me._optRegiSet_0.BackColor = System.Drawing.SystemColors.Control
        Me._optRegiSet_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optRegiSet_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optRegiSet_0.Location = New System.Drawing.Point(24, 20)
        Me._optRegiSet_0.Name = "_optRegiSet_0"
        Me._optRegiSet_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optRegiSet_0.Size = New System.Drawing.Size(233, 17)
        Me._optRegiSet_0.TabIndex = 19
        Me._optRegiSet_0.TabStop = True
        Me._optRegiSet_0.Text = "キャッシュドロアを使用しない（初期値）(&E)"
        Me._optRegiSet_0.UseVisualStyleBackColor = False
        '
        '_optRegiSet_2
        '
        Me._optRegiSet_2.BackColor = System.Drawing.SystemColors.Control
        Me._optRegiSet_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optRegiSet_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optRegiSet_2.Location = New System.Drawing.Point(24, 63)
        Me._optRegiSet_2.Name = "_optRegiSet_2"
        Me._optRegiSet_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optRegiSet_2.Size = New System.Drawing.Size(281, 17)
        Me._optRegiSet_2.TabIndex = 21
        Me._optRegiSet_2.TabStop = True
        Me._optRegiSet_2.Text = "レシートプリンタに接続（DKD接続）(&D)"
        Me._optRegiSet_2.UseVisualStyleBackColor = False
        '
        '_optRegiSet_1
        '
        Me._optRegiSet_1.BackColor = System.Drawing.SystemColors.Control
        Me._optRegiSet_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optRegiSet_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optRegiSet_1.Location = New System.Drawing.Point(24, 42)
        Me._optRegiSet_1.Name = "_optRegiSet_1"
        Me._optRegiSet_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optRegiSet_1.Size = New System.Drawing.Size(281, 17)
        Me._optRegiSet_1.TabIndex = 20
        Me._optRegiSet_1.TabStop = True
        Me._optRegiSet_1.Text = "パソコンに直接接続（シリアル接続）(&P)"
        Me._optRegiSet_1.UseVisualStyleBackColor = False
        '
        'fraRegiSet
        '
        Me.fraRegiSet.BackColor = System.Drawing.SystemColors.Control
        Me.fraRegiSet.Controls.Add(Me.txtOutput)
        Me.fraRegiSet.Controls.Add(Me.cmdDefault)
        Me.fraRegiSet.Controls.Add(Me.cmdOpen)
        Me.fraRegiSet.Controls.Add(Me.cboSpeed)
        Me.fraRegiSet.Controls.Add(Me.cboPort)
        Me.fraRegiSet.Controls.Add(Me._lblRegi_2)
        Me.fraRegiSet.Controls.Add(Me._lblRegi_1)
        Me.fraRegiSet.Controls.Add(Me._lblRegi_0)
        Me.fraRegiSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraRegiSet.Location = New System.Drawing.Point(16, 255)
        Me.fraRegiSet.Name = "fraRegiSet"
        Me.fraRegiSet.Padding = New System.Windows.Forms.Padding(0)
        Me.fraRegiSet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraRegiSet.Size = New System.Drawing.Size(425, 92)
        Me.fraRegiSet.TabIndex = 79
        Me.fraRegiSet.TabStop = False
        Me.fraRegiSet.Text = "キャッシュドロア詳細設定："
        '
        'txtOutput
        '
        Me.txtOutput.AcceptsReturn = True
        Me.txtOutput.BackColor = System.Drawing.SystemColors.Window
        Me.txtOutput.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOutput.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOutput.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtOutput.Location = New System.Drawing.Point(253, 20)
        Me.txtOutput.MaxLength = 10
        Me.txtOutput.Name = "txtOutput"
        Me.txtOutput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOutput.Size = New System.Drawing.Size(97, 19)
        Me.txtOutput.TabIndex = 28
        Me.txtOutput.Text = "0"
        '
        'cmdDefault
        '
        Me.cmdDefault.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDefault.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDefault.Location = New System.Drawing.Point(184, 56)
        Me.cmdDefault.Name = "cmdDefault"
        Me.cmdDefault.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDefault.Size = New System.Drawing.Size(81, 25)
        Me.cmdDefault.TabIndex = 29
        Me.cmdDefault.Text = "既定値(&D)"
        Me.cmdDefault.UseVisualStyleBackColor = False
        '
        'cmdOpen
        '
        Me.cmdOpen.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOpen.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOpen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOpen.Location = New System.Drawing.Point(272, 56)
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOpen.Size = New System.Drawing.Size(81, 25)
        Me.cmdOpen.TabIndex = 30
        Me.cmdOpen.Text = "開テスト(&O)"
        Me.cmdOpen.UseVisualStyleBackColor = False
        '
        'cboSpeed
        '
        Me.cboSpeed.BackColor = System.Drawing.SystemColors.Window
        Me.cboSpeed.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboSpeed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpeed.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboSpeed.Location = New System.Drawing.Point(77, 48)
        Me.cboSpeed.Name = "cboSpeed"
        Me.cboSpeed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboSpeed.Size = New System.Drawing.Size(81, 20)
        Me.cboSpeed.TabIndex = 27
        '
        'cboPort
        '
        Me.cboPort.BackColor = System.Drawing.SystemColors.Window
        Me.cboPort.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPort.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboPort.Location = New System.Drawing.Point(77, 20)
        Me.cboPort.Name = "cboPort"
        Me.cboPort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboPort.Size = New System.Drawing.Size(81, 20)
        Me.cboPort.TabIndex = 26
        '
        '_lblRegi_2
        '
        Me._lblRegi_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblRegi_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRegi_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRegi_2.Location = New System.Drawing.Point(176, 21)
        Me._lblRegi_2.Name = "_lblRegi_2"
        Me._lblRegi_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRegi_2.Size = New System.Drawing.Size(73, 17)
        Me._lblRegi_2.TabIndex = 45
        Me._lblRegi_2.Text = "送信文字列："
        Me._lblRegi_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblRegi_1
        '
        Me._lblRegi_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblRegi_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRegi_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRegi_1.Location = New System.Drawing.Point(3, 49)
        Me._lblRegi_1.Name = "_lblRegi_1"
        Me._lblRegi_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRegi_1.Size = New System.Drawing.Size(70, 17)
        Me._lblRegi_1.TabIndex = 44
        Me._lblRegi_1.Text = "通信速度："
        Me._lblRegi_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblRegi_0
        '
        Me._lblRegi_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblRegi_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblRegi_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblRegi_0.Location = New System.Drawing.Point(8, 21)
        Me._lblRegi_0.Name = "_lblRegi_0"
        Me._lblRegi_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblRegi_0.Size = New System.Drawing.Size(65, 17)
        Me._lblRegi_0.TabIndex = 43
        Me._lblRegi_0.Text = "通信ポート："
        Me._lblRegi_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'fraRegiOpen
        '
        Me.fraRegiOpen.BackColor = System.Drawing.SystemColors.Control
        Me.fraRegiOpen.Controls.Add(Me.chkRegi)
        Me.fraRegiOpen.Controls.Add(Me._optRegi_3)
        Me.fraRegiOpen.Controls.Add(Me._optRegi_2)
        Me.fraRegiOpen.Controls.Add(Me._optRegi_1)
        Me.fraRegiOpen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraRegiOpen.Location = New System.Drawing.Point(16, 127)
        Me.fraRegiOpen.Name = "fraRegiOpen"
        Me.fraRegiOpen.Padding = New System.Windows.Forms.Padding(0)
        Me.fraRegiOpen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraRegiOpen.Size = New System.Drawing.Size(425, 114)
        Me.fraRegiOpen.TabIndex = 78
        Me.fraRegiOpen.TabStop = False
        Me.fraRegiOpen.Text = "オープンさせる条件："
        '
        'chkRegi
        '
        Me.chkRegi.BackColor = System.Drawing.SystemColors.Control
        Me.chkRegi.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRegi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRegi.Location = New System.Drawing.Point(48, 85)
        Me.chkRegi.Name = "chkRegi"
        Me.chkRegi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRegi.Size = New System.Drawing.Size(265, 20)
        Me.chkRegi.TabIndex = 25
        Me.chkRegi.Text = "お釣り計算機[F12]で「＝」をクリックした時(&O)"
        Me.chkRegi.UseVisualStyleBackColor = False
        '
        '_optRegi_3
        '
        Me._optRegi_3.BackColor = System.Drawing.SystemColors.Control
        Me._optRegi_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._optRegi_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optRegi_3.Location = New System.Drawing.Point(24, 63)
        Me._optRegi_3.Name = "_optRegi_3"
        Me._optRegi_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optRegi_3.Size = New System.Drawing.Size(209, 17)
        Me._optRegi_3.TabIndex = 24
        Me._optRegi_3.TabStop = True
        Me._optRegi_3.Text = "注文確定時（すべて）(&K)"
        Me._optRegi_3.UseVisualStyleBackColor = False
        '
        '_optRegi_2
        '
        Me._optRegi_2.BackColor = System.Drawing.SystemColors.Control
        Me._optRegi_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optRegi_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optRegi_2.Location = New System.Drawing.Point(24, 42)
        Me._optRegi_2.Name = "_optRegi_2"
        Me._optRegi_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optRegi_2.Size = New System.Drawing.Size(249, 17)
        Me._optRegi_2.TabIndex = 23
        Me._optRegi_2.TabStop = True
        Me._optRegi_2.Text = "注文確定時（お持ち帰り時のみ）(&M)"
        Me._optRegi_2.UseVisualStyleBackColor = False
        '
        '_optRegi_1
        '
        Me._optRegi_1.BackColor = System.Drawing.SystemColors.Control
        Me._optRegi_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optRegi_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optRegi_1.Location = New System.Drawing.Point(24, 20)
        Me._optRegi_1.Name = "_optRegi_1"
        Me._optRegi_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optRegi_1.Size = New System.Drawing.Size(209, 17)
        Me._optRegi_1.TabIndex = 22
        Me._optRegi_1.TabStop = True
        Me._optRegi_1.Text = "レジボタンをクリックした時のみ(&R)"
        Me._optRegi_1.UseVisualStyleBackColor = False
        '
        '_sstSettei_TabPage4
        '
        Me._sstSettei_TabPage4.Controls.Add(Me.fraLD)
        Me._sstSettei_TabPage4.Controls.Add(Me.Frame6)
        Me._sstSettei_TabPage4.Location = New System.Drawing.Point(4, 22)
        Me._sstSettei_TabPage4.Name = "_sstSettei_TabPage4"
        Me._sstSettei_TabPage4.Size = New System.Drawing.Size(447, 630)
        Me._sstSettei_TabPage4.TabIndex = 4
        Me._sstSettei_TabPage4.Text = "ディスプレイ"
        '
        'fraLD
        '
        Me.fraLD.BackColor = System.Drawing.SystemColors.Control
        Me.fraLD.Controls.Add(Me.txtLD)
        Me.fraLD.Controls.Add(Me.Label4)
        Me.fraLD.Controls.Add(Me.Label3)
        Me.fraLD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraLD.Location = New System.Drawing.Point(16, 111)
        Me.fraLD.Name = "fraLD"
        Me.fraLD.Padding = New System.Windows.Forms.Padding(0)
        Me.fraLD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraLD.Size = New System.Drawing.Size(425, 121)
        Me.fraLD.TabIndex = 81
        Me.fraLD.TabStop = False
        Me.fraLD.Text = "通常時にスクロールさせる文字列："
        Me.fraLD.Visible = False
        '
        'txtLD
        '
        Me.txtLD.AcceptsReturn = True
        Me.txtLD.BackColor = System.Drawing.SystemColors.Window
        Me.txtLD.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLD.Location = New System.Drawing.Point(8, 24)
        Me.txtLD.MaxLength = 0
        Me.txtLD.Name = "txtLD"
        Me.txtLD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLD.Size = New System.Drawing.Size(361, 19)
        Me.txtLD.TabIndex = 82
        Me.txtLD.Text = "Text1"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(16, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(329, 17)
        Me.Label4.TabIndex = 84
        Me.Label4.Text = "半角アルファベット・半角数字・半角カナ　で入力して下さい。"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(209, 17)
        Me.Label3.TabIndex = 83
        Me.Label3.Text = "（未入力の場合は、何も表示されません）"
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.SystemColors.Control
        Me.Frame6.Controls.Add(Me._optLD_1)
        Me.Frame6.Controls.Add(Me._optLD_0)
        Me.Frame6.Controls.Add(Me.Image1)
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(16, 15)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(425, 73)
        Me.Frame6.TabIndex = 78
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "カスタマディスプレイ："
        '
        '_optLD_1
        '
        Me._optLD_1.BackColor = System.Drawing.SystemColors.Control
        Me._optLD_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optLD_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optLD_1.Location = New System.Drawing.Point(24, 42)
        Me._optLD_1.Name = "_optLD_1"
        Me._optLD_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optLD_1.Size = New System.Drawing.Size(129, 17)
        Me._optLD_1.TabIndex = 80
        Me._optLD_1.TabStop = True
        Me._optLD_1.Text = "使用する(&U)"
        Me._optLD_1.UseVisualStyleBackColor = False
        '
        '_optLD_0
        '
        Me._optLD_0.BackColor = System.Drawing.SystemColors.Control
        Me._optLD_0.Checked = True
        Me._optLD_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optLD_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optLD_0.Location = New System.Drawing.Point(24, 20)
        Me._optLD_0.Name = "_optLD_0"
        Me._optLD_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optLD_0.Size = New System.Drawing.Size(209, 17)
        Me._optLD_0.TabIndex = 79
        Me._optLD_0.TabStop = True
        Me._optLD_0.Text = "使用しない（初期値）(&N)"
        Me._optLD_0.UseVisualStyleBackColor = False
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(376, 24)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(29, 33)
        Me.Image1.TabIndex = 81
        Me.Image1.TabStop = False
        '
        '_sstSettei_TabPage5
        '
        Me._sstSettei_TabPage5.Controls.Add(Me.Frame16)
        Me._sstSettei_TabPage5.Location = New System.Drawing.Point(4, 22)
        Me._sstSettei_TabPage5.Name = "_sstSettei_TabPage5"
        Me._sstSettei_TabPage5.Size = New System.Drawing.Size(447, 630)
        Me._sstSettei_TabPage5.TabIndex = 5
        Me._sstSettei_TabPage5.Text = "地図"
        '
        'Frame16
        '
        Me.Frame16.BackColor = System.Drawing.SystemColors.Control
        Me.Frame16.Controls.Add(Me.cmdSyoki)
        Me.Frame16.Controls.Add(Me.txtURL)
        Me.Frame16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame16.Location = New System.Drawing.Point(16, 15)
        Me.Frame16.Name = "Frame16"
        Me.Frame16.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame16.Size = New System.Drawing.Size(425, 97)
        Me.Frame16.TabIndex = 102
        Me.Frame16.TabStop = False
        Me.Frame16.Text = "インターネット地図参照URL："
        '
        'cmdSyoki
        '
        Me.cmdSyoki.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSyoki.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSyoki.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSyoki.Location = New System.Drawing.Point(280, 56)
        Me.cmdSyoki.Name = "cmdSyoki"
        Me.cmdSyoki.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSyoki.Size = New System.Drawing.Size(129, 25)
        Me.cmdSyoki.TabIndex = 104
        Me.cmdSyoki.Text = "初期値[Google](&D)"
        Me.cmdSyoki.UseVisualStyleBackColor = False
        '
        'txtURL
        '
        Me.txtURL.AcceptsReturn = True
        Me.txtURL.BackColor = System.Drawing.SystemColors.Window
        Me.txtURL.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtURL.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtURL.Location = New System.Drawing.Point(16, 24)
        Me.txtURL.MaxLength = 0
        Me.txtURL.Name = "txtURL"
        Me.txtURL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtURL.Size = New System.Drawing.Size(393, 19)
        Me.txtURL.TabIndex = 103
        Me.txtURL.Text = "Text1"
        '
        '_sstSettei_TabPage6
        '
        Me._sstSettei_TabPage6.Controls.Add(Me.GroupBox1)
        Me._sstSettei_TabPage6.Location = New System.Drawing.Point(4, 22)
        Me._sstSettei_TabPage6.Name = "_sstSettei_TabPage6"
        Me._sstSettei_TabPage6.Size = New System.Drawing.Size(447, 630)
        Me._sstSettei_TabPage6.TabIndex = 6
        Me._sstSettei_TabPage6.Text = "個別設定"
        Me._sstSettei_TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtEtc)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 15)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(425, 90)
        Me.GroupBox1.TabIndex = 97
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "言語："
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(6, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(65, 17)
        Me.Label5.TabIndex = 97
        Me.Label5.Text = "設定値："
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtEtc
        '
        Me.txtEtc.Location = New System.Drawing.Point(77, 24)
        Me.txtEtc.Name = "txtEtc"
        Me.txtEtc.Size = New System.Drawing.Size(112, 19)
        Me.txtEtc.TabIndex = 96
        '
        'frmSettei
        '
        Me.AcceptButton = Me._cmdOk_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(471, 629)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me._cmdOk_1)
        Me.Controls.Add(Me._cmdOk_0)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.sstSettei)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettei"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "詳細設定"
        Me.sstSettei.ResumeLayout(False)
        Me._sstSettei_TabPage0.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame12.ResumeLayout(False)
        Me.Frame13.ResumeLayout(False)
        Me._sstSettei_TabPage1.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me._sstSettei_TabPage2.ResumeLayout(False)
        Me.Frame14.ResumeLayout(False)
        Me._fraPrinter_1.ResumeLayout(False)
        Me.Frame17.ResumeLayout(False)
        CType(Me.upnMemo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame10.ResumeLayout(False)
        Me.Frame9.ResumeLayout(False)
        CType(Me.udnCopy0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udnCopy1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame15.ResumeLayout(False)
        Me.Frame8.ResumeLayout(False)
        Me._fraPrinter_0.ResumeLayout(False)
        Me.Frame7.ResumeLayout(False)
        CType(Me.udnY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udnX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame4.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me._sstSettei_TabPage3.ResumeLayout(False)
        Me.Frame11.ResumeLayout(False)
        Me.fraRegiSet.ResumeLayout(False)
        Me.fraRegiSet.PerformLayout()
        Me.fraRegiOpen.ResumeLayout(False)
        Me._sstSettei_TabPage4.ResumeLayout(False)
        Me.fraLD.ResumeLayout(False)
        Me.fraLD.PerformLayout()
        Me.Frame6.ResumeLayout(False)
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._sstSettei_TabPage5.ResumeLayout(False)
        Me.Frame16.ResumeLayout(False)
        Me.Frame16.PerformLayout()
        Me._sstSettei_TabPage6.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
