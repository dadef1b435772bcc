<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWari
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
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	Public WithEvents cmdReset As System.Windows.Forms.Button
    Public WithEvents _cboCoo_0 As System.Windows.Forms.ComboBox
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents _optSyu_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optSyu_0 As System.Windows.Forms.RadioButton
	Public WithEvents _lblUnit_1 As System.Windows.Forms.Label
	Public WithEvents _lblUnit_0 As System.Windows.Forms.Label
	Public WithEvents _lblMoney_1 As System.Windows.Forms.Label
    Public WithEvents _lblMoney_0 As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdReset = New System.Windows.Forms.Button
        Me._cboCoo_0 = New System.Windows.Forms.ComboBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me._optSyu_1 = New System.Windows.Forms.RadioButton
        Me._optSyu_0 = New System.Windows.Forms.RadioButton
        Me._lblUnit_1 = New System.Windows.Forms.Label
        Me._lblUnit_0 = New System.Windows.Forms.Label
        Me._lblMoney_1 = New System.Windows.Forms.Label
        Me._lblMoney_0 = New System.Windows.Forms.Label
        Me._btnWari_10 = New System.Windows.Forms.Button
        Me._btnWari_5 = New System.Windows.Forms.Button
        Me._btnWari_2 = New System.Windows.Forms.Button
        Me._btnWari_3 = New System.Windows.Forms.Button
        Me._btnWari_15 = New System.Windows.Forms.Button
        Me._btnWari_20 = New System.Windows.Forms.Button
        Me._btnWari_25 = New System.Windows.Forms.Button
        Me._btnWari_30 = New System.Windows.Forms.Button
        Me._btnWari_40 = New System.Windows.Forms.Button
        Me._btnWari_50 = New System.Windows.Forms.Button
        Me._btnWari_60 = New System.Windows.Forms.Button
        Me._btnWari_70 = New System.Windows.Forms.Button
        Me._btnWari_80 = New System.Windows.Forms.Button
        Me.txtWari = New System.Windows.Forms.TextBox
        Me._btnWari_90 = New System.Windows.Forms.Button
        Me.fraBtn = New System.Windows.Forms.GroupBox
        Me._btnWari_1 = New System.Windows.Forms.Button
        Me.fraBtnMoney = New System.Windows.Forms.GroupBox
        Me._btnMoney_100 = New System.Windows.Forms.Button
        Me._btnMoney_50 = New System.Windows.Forms.Button
        Me._btnMoney_30 = New System.Windows.Forms.Button
        Me._btnMoney_10 = New System.Windows.Forms.Button
        Me._btnMoney_1000 = New System.Windows.Forms.Button
        Me._btnMoney_20 = New System.Windows.Forms.Button
        Me._btnMoney_500 = New System.Windows.Forms.Button
        Me._btnMoney_150 = New System.Windows.Forms.Button
        Me._btnMoney_400 = New System.Windows.Forms.Button
        Me._btnMoney_200 = New System.Windows.Forms.Button
        Me._btnMoney_300 = New System.Windows.Forms.Button
        Me._btnMoney_250 = New System.Windows.Forms.Button
        Me.fraBtn.SuspendLayout()
        Me.fraBtnMoney.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdReset
        '
        Me.cmdReset.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReset.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReset.Location = New System.Drawing.Point(323, 587)
        Me.cmdReset.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReset.Size = New System.Drawing.Size(134, 33)
        Me.cmdReset.TabIndex = 7
        Me.cmdReset.Text = "割引を取消(&R)"
        Me.cmdReset.UseVisualStyleBackColor = False
        '
        '_cboCoo_0
        '
        Me._cboCoo_0.BackColor = System.Drawing.SystemColors.Window
        Me._cboCoo_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboCoo_0.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cboCoo_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboCoo_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me._cboCoo_0.Location = New System.Drawing.Point(99, 50)
        Me._cboCoo_0.Margin = New System.Windows.Forms.Padding(4)
        Me._cboCoo_0.Name = "_cboCoo_0"
        Me._cboCoo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboCoo_0.Size = New System.Drawing.Size(80, 24)
        Me._cboCoo_0.TabIndex = 2
        Me._cboCoo_0.Tag = "0"
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(467, 587)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(122, 33)
        Me.cmdCancel.TabIndex = 8
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(179, 587)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(122, 33)
        Me.cmdOK.TabIndex = 6
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        '_optSyu_1
        '
        Me._optSyu_1.BackColor = System.Drawing.SystemColors.Control
        Me._optSyu_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optSyu_1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optSyu_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optSyu_1.Location = New System.Drawing.Point(11, 301)
        Me._optSyu_1.Margin = New System.Windows.Forms.Padding(4)
        Me._optSyu_1.Name = "_optSyu_1"
        Me._optSyu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optSyu_1.Size = New System.Drawing.Size(206, 23)
        Me._optSyu_1.TabIndex = 3
        Me._optSyu_1.TabStop = True
        Me._optSyu_1.Text = "合計金額の％割引"
        Me._optSyu_1.UseVisualStyleBackColor = False
        '
        '_optSyu_0
        '
        Me._optSyu_0.BackColor = System.Drawing.SystemColors.Control
        Me._optSyu_0.Checked = True
        Me._optSyu_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optSyu_0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optSyu_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optSyu_0.Location = New System.Drawing.Point(11, 13)
        Me._optSyu_0.Margin = New System.Windows.Forms.Padding(4)
        Me._optSyu_0.Name = "_optSyu_0"
        Me._optSyu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optSyu_0.Size = New System.Drawing.Size(146, 23)
        Me._optSyu_0.TabIndex = 1
        Me._optSyu_0.TabStop = True
        Me._optSyu_0.Text = "金額直接入力"
        Me._optSyu_0.UseVisualStyleBackColor = False
        '
        '_lblUnit_1
        '
        Me._lblUnit_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblUnit_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblUnit_1.Enabled = False
        Me._lblUnit_1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblUnit_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblUnit_1.Location = New System.Drawing.Point(185, 340)
        Me._lblUnit_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblUnit_1.Name = "_lblUnit_1"
        Me._lblUnit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblUnit_1.Size = New System.Drawing.Size(26, 23)
        Me._lblUnit_1.TabIndex = 10
        Me._lblUnit_1.Text = "％"
        '
        '_lblUnit_0
        '
        Me._lblUnit_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblUnit_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblUnit_0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblUnit_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblUnit_0.Location = New System.Drawing.Point(183, 52)
        Me._lblUnit_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblUnit_0.Name = "_lblUnit_0"
        Me._lblUnit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblUnit_0.Size = New System.Drawing.Size(50, 23)
        Me._lblUnit_0.TabIndex = 9
        Me._lblUnit_0.Text = "円"
        '
        '_lblMoney_1
        '
        Me._lblMoney_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblMoney_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMoney_1.Enabled = False
        Me._lblMoney_1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblMoney_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMoney_1.Location = New System.Drawing.Point(24, 340)
        Me._lblMoney_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblMoney_1.Name = "_lblMoney_1"
        Me._lblMoney_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMoney_1.Size = New System.Drawing.Size(74, 23)
        Me._lblMoney_1.TabIndex = 3
        Me._lblMoney_1.Text = "割引％："
        Me._lblMoney_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblMoney_0
        '
        Me._lblMoney_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblMoney_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMoney_0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblMoney_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMoney_0.Location = New System.Drawing.Point(12, 52)
        Me._lblMoney_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me._lblMoney_0.Name = "_lblMoney_0"
        Me._lblMoney_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMoney_0.Size = New System.Drawing.Size(86, 23)
        Me._lblMoney_0.TabIndex = 2
        Me._lblMoney_0.Text = "割引金額："
        Me._lblMoney_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_btnWari_10
        '
        Me._btnWari_10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnWari_10.Location = New System.Drawing.Point(17, 211)
        Me._btnWari_10.Name = "_btnWari_10"
        Me._btnWari_10.Size = New System.Drawing.Size(80, 40)
        Me._btnWari_10.TabIndex = 24
        Me._btnWari_10.Tag = "10"
        Me._btnWari_10.Text = "１０％"
        Me._btnWari_10.UseVisualStyleBackColor = True
        '
        '_btnWari_5
        '
        Me._btnWari_5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnWari_5.Location = New System.Drawing.Point(17, 165)
        Me._btnWari_5.Name = "_btnWari_5"
        Me._btnWari_5.Size = New System.Drawing.Size(80, 40)
        Me._btnWari_5.TabIndex = 23
        Me._btnWari_5.Tag = "5"
        Me._btnWari_5.Text = "５％"
        Me._btnWari_5.UseVisualStyleBackColor = True
        '
        '_btnWari_2
        '
        Me._btnWari_2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnWari_2.Location = New System.Drawing.Point(17, 73)
        Me._btnWari_2.Name = "_btnWari_2"
        Me._btnWari_2.Size = New System.Drawing.Size(80, 40)
        Me._btnWari_2.TabIndex = 21
        Me._btnWari_2.Tag = "2"
        Me._btnWari_2.Text = "２％"
        Me._btnWari_2.UseVisualStyleBackColor = True
        '
        '_btnWari_3
        '
        Me._btnWari_3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnWari_3.Location = New System.Drawing.Point(17, 119)
        Me._btnWari_3.Name = "_btnWari_3"
        Me._btnWari_3.Size = New System.Drawing.Size(80, 40)
        Me._btnWari_3.TabIndex = 22
        Me._btnWari_3.Tag = "3"
        Me._btnWari_3.Text = "３％"
        Me._btnWari_3.UseVisualStyleBackColor = True
        '
        '_btnWari_15
        '
        Me._btnWari_15.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnWari_15.Location = New System.Drawing.Point(103, 27)
        Me._btnWari_15.Name = "_btnWari_15"
        Me._btnWari_15.Size = New System.Drawing.Size(80, 40)
        Me._btnWari_15.TabIndex = 25
        Me._btnWari_15.Tag = "15"
        Me._btnWari_15.Text = "１５％"
        Me._btnWari_15.UseVisualStyleBackColor = True
        '
        '_btnWari_20
        '
        Me._btnWari_20.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnWari_20.Location = New System.Drawing.Point(103, 73)
        Me._btnWari_20.Name = "_btnWari_20"
        Me._btnWari_20.Size = New System.Drawing.Size(80, 40)
        Me._btnWari_20.TabIndex = 26
        Me._btnWari_20.Tag = "20"
        Me._btnWari_20.Text = "２０％"
        Me._btnWari_20.UseVisualStyleBackColor = True
        '
        '_btnWari_25
        '
        Me._btnWari_25.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnWari_25.Location = New System.Drawing.Point(103, 119)
        Me._btnWari_25.Name = "_btnWari_25"
        Me._btnWari_25.Size = New System.Drawing.Size(80, 40)
        Me._btnWari_25.TabIndex = 27
        Me._btnWari_25.Tag = "25"
        Me._btnWari_25.Text = "２５％"
        Me._btnWari_25.UseVisualStyleBackColor = True
        '
        '_btnWari_30
        '
        Me._btnWari_30.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnWari_30.Location = New System.Drawing.Point(103, 165)
        Me._btnWari_30.Name = "_btnWari_30"
        Me._btnWari_30.Size = New System.Drawing.Size(80, 40)
        Me._btnWari_30.TabIndex = 28
        Me._btnWari_30.Tag = "30"
        Me._btnWari_30.Text = "３０％"
        Me._btnWari_30.UseVisualStyleBackColor = True
        '
        '_btnWari_40
        '
        Me._btnWari_40.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnWari_40.Location = New System.Drawing.Point(189, 27)
        Me._btnWari_40.Name = "_btnWari_40"
        Me._btnWari_40.Size = New System.Drawing.Size(80, 40)
        Me._btnWari_40.TabIndex = 29
        Me._btnWari_40.Tag = "40"
        Me._btnWari_40.Text = "４０％"
        Me._btnWari_40.UseVisualStyleBackColor = True
        '
        '_btnWari_50
        '
        Me._btnWari_50.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnWari_50.Location = New System.Drawing.Point(189, 73)
        Me._btnWari_50.Name = "_btnWari_50"
        Me._btnWari_50.Size = New System.Drawing.Size(80, 40)
        Me._btnWari_50.TabIndex = 30
        Me._btnWari_50.Tag = "50"
        Me._btnWari_50.Text = "５０％"
        Me._btnWari_50.UseVisualStyleBackColor = True
        '
        '_btnWari_60
        '
        Me._btnWari_60.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnWari_60.Location = New System.Drawing.Point(189, 119)
        Me._btnWari_60.Name = "_btnWari_60"
        Me._btnWari_60.Size = New System.Drawing.Size(80, 40)
        Me._btnWari_60.TabIndex = 31
        Me._btnWari_60.Tag = "60"
        Me._btnWari_60.Text = "６０％"
        Me._btnWari_60.UseVisualStyleBackColor = True
        '
        '_btnWari_70
        '
        Me._btnWari_70.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnWari_70.Location = New System.Drawing.Point(189, 165)
        Me._btnWari_70.Name = "_btnWari_70"
        Me._btnWari_70.Size = New System.Drawing.Size(80, 40)
        Me._btnWari_70.TabIndex = 32
        Me._btnWari_70.Tag = "70"
        Me._btnWari_70.Text = "７０％"
        Me._btnWari_70.UseVisualStyleBackColor = True
        '
        '_btnWari_80
        '
        Me._btnWari_80.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnWari_80.Location = New System.Drawing.Point(275, 27)
        Me._btnWari_80.Name = "_btnWari_80"
        Me._btnWari_80.Size = New System.Drawing.Size(80, 40)
        Me._btnWari_80.TabIndex = 33
        Me._btnWari_80.Tag = "80"
        Me._btnWari_80.Text = "８０％"
        Me._btnWari_80.UseVisualStyleBackColor = True
        '
        'txtWari
        '
        Me.txtWari.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtWari.Location = New System.Drawing.Point(99, 337)
        Me.txtWari.Name = "txtWari"
        Me.txtWari.Size = New System.Drawing.Size(80, 23)
        Me.txtWari.TabIndex = 4
        '
        '_btnWari_90
        '
        Me._btnWari_90.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnWari_90.Location = New System.Drawing.Point(275, 73)
        Me._btnWari_90.Name = "_btnWari_90"
        Me._btnWari_90.Size = New System.Drawing.Size(80, 40)
        Me._btnWari_90.TabIndex = 34
        Me._btnWari_90.Tag = "90"
        Me._btnWari_90.Text = "９０％"
        Me._btnWari_90.UseVisualStyleBackColor = True
        '
        'fraBtn
        '
        Me.fraBtn.Controls.Add(Me._btnWari_1)
        Me.fraBtn.Controls.Add(Me._btnWari_15)
        Me.fraBtn.Controls.Add(Me._btnWari_90)
        Me.fraBtn.Controls.Add(Me._btnWari_10)
        Me.fraBtn.Controls.Add(Me._btnWari_5)
        Me.fraBtn.Controls.Add(Me._btnWari_80)
        Me.fraBtn.Controls.Add(Me._btnWari_2)
        Me.fraBtn.Controls.Add(Me._btnWari_70)
        Me.fraBtn.Controls.Add(Me._btnWari_3)
        Me.fraBtn.Controls.Add(Me._btnWari_60)
        Me.fraBtn.Controls.Add(Me._btnWari_20)
        Me.fraBtn.Controls.Add(Me._btnWari_50)
        Me.fraBtn.Controls.Add(Me._btnWari_25)
        Me.fraBtn.Controls.Add(Me._btnWari_40)
        Me.fraBtn.Controls.Add(Me._btnWari_30)
        Me.fraBtn.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.fraBtn.Location = New System.Drawing.Point(217, 301)
        Me.fraBtn.Name = "fraBtn"
        Me.fraBtn.Size = New System.Drawing.Size(372, 267)
        Me.fraBtn.TabIndex = 11
        Me.fraBtn.TabStop = False
        Me.fraBtn.Text = "％割引"
        '
        '_btnWari_1
        '
        Me._btnWari_1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnWari_1.Location = New System.Drawing.Point(17, 27)
        Me._btnWari_1.Name = "_btnWari_1"
        Me._btnWari_1.Size = New System.Drawing.Size(80, 40)
        Me._btnWari_1.TabIndex = 20
        Me._btnWari_1.Tag = "1"
        Me._btnWari_1.Text = "１％"
        Me._btnWari_1.UseVisualStyleBackColor = True
        '
        'fraBtnMoney
        '
        Me.fraBtnMoney.Controls.Add(Me._btnMoney_100)
        Me.fraBtnMoney.Controls.Add(Me._btnMoney_50)
        Me.fraBtnMoney.Controls.Add(Me._btnMoney_30)
        Me.fraBtnMoney.Controls.Add(Me._btnMoney_10)
        Me.fraBtnMoney.Controls.Add(Me._btnMoney_1000)
        Me.fraBtnMoney.Controls.Add(Me._btnMoney_20)
        Me.fraBtnMoney.Controls.Add(Me._btnMoney_500)
        Me.fraBtnMoney.Controls.Add(Me._btnMoney_150)
        Me.fraBtnMoney.Controls.Add(Me._btnMoney_400)
        Me.fraBtnMoney.Controls.Add(Me._btnMoney_200)
        Me.fraBtnMoney.Controls.Add(Me._btnMoney_300)
        Me.fraBtnMoney.Controls.Add(Me._btnMoney_250)
        Me.fraBtnMoney.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.fraBtnMoney.Location = New System.Drawing.Point(217, 13)
        Me.fraBtnMoney.Name = "fraBtnMoney"
        Me.fraBtnMoney.Size = New System.Drawing.Size(372, 267)
        Me.fraBtnMoney.TabIndex = 10
        Me.fraBtnMoney.TabStop = False
        Me.fraBtnMoney.Text = "金額割引"
        '
        '_btnMoney_100
        '
        Me._btnMoney_100.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnMoney_100.Location = New System.Drawing.Point(17, 211)
        Me._btnMoney_100.Name = "_btnMoney_100"
        Me._btnMoney_100.Size = New System.Drawing.Size(80, 40)
        Me._btnMoney_100.TabIndex = 9
        Me._btnMoney_100.Tag = "100"
        Me._btnMoney_100.Text = "100円"
        Me._btnMoney_100.UseVisualStyleBackColor = True
        '
        '_btnMoney_50
        '
        Me._btnMoney_50.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnMoney_50.Location = New System.Drawing.Point(17, 165)
        Me._btnMoney_50.Name = "_btnMoney_50"
        Me._btnMoney_50.Size = New System.Drawing.Size(80, 40)
        Me._btnMoney_50.TabIndex = 8
        Me._btnMoney_50.Tag = "50"
        Me._btnMoney_50.Text = "50円"
        Me._btnMoney_50.UseVisualStyleBackColor = True
        '
        '_btnMoney_30
        '
        Me._btnMoney_30.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnMoney_30.Location = New System.Drawing.Point(17, 119)
        Me._btnMoney_30.Name = "_btnMoney_30"
        Me._btnMoney_30.Size = New System.Drawing.Size(80, 40)
        Me._btnMoney_30.TabIndex = 7
        Me._btnMoney_30.Tag = "30"
        Me._btnMoney_30.Text = "30円"
        Me._btnMoney_30.UseVisualStyleBackColor = True
        '
        '_btnMoney_10
        '
        Me._btnMoney_10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnMoney_10.Location = New System.Drawing.Point(17, 27)
        Me._btnMoney_10.Name = "_btnMoney_10"
        Me._btnMoney_10.Size = New System.Drawing.Size(80, 40)
        Me._btnMoney_10.TabIndex = 5
        Me._btnMoney_10.Tag = "10"
        Me._btnMoney_10.Text = "10円"
        Me._btnMoney_10.UseVisualStyleBackColor = True
        '
        '_btnMoney_1000
        '
        Me._btnMoney_1000.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnMoney_1000.Location = New System.Drawing.Point(275, 27)
        Me._btnMoney_1000.Name = "_btnMoney_1000"
        Me._btnMoney_1000.Size = New System.Drawing.Size(80, 40)
        Me._btnMoney_1000.TabIndex = 16
        Me._btnMoney_1000.Tag = "1000"
        Me._btnMoney_1000.Text = "1000円"
        Me._btnMoney_1000.UseVisualStyleBackColor = True
        '
        '_btnMoney_20
        '
        Me._btnMoney_20.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnMoney_20.Location = New System.Drawing.Point(17, 73)
        Me._btnMoney_20.Name = "_btnMoney_20"
        Me._btnMoney_20.Size = New System.Drawing.Size(80, 40)
        Me._btnMoney_20.TabIndex = 6
        Me._btnMoney_20.Tag = "20"
        Me._btnMoney_20.Text = "20円"
        Me._btnMoney_20.UseVisualStyleBackColor = True
        '
        '_btnMoney_500
        '
        Me._btnMoney_500.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnMoney_500.Location = New System.Drawing.Point(189, 75)
        Me._btnMoney_500.Name = "_btnMoney_500"
        Me._btnMoney_500.Size = New System.Drawing.Size(80, 40)
        Me._btnMoney_500.TabIndex = 15
        Me._btnMoney_500.Tag = "500"
        Me._btnMoney_500.Text = "500円"
        Me._btnMoney_500.UseVisualStyleBackColor = True
        '
        '_btnMoney_150
        '
        Me._btnMoney_150.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnMoney_150.Location = New System.Drawing.Point(103, 27)
        Me._btnMoney_150.Name = "_btnMoney_150"
        Me._btnMoney_150.Size = New System.Drawing.Size(80, 40)
        Me._btnMoney_150.TabIndex = 10
        Me._btnMoney_150.Tag = "150"
        Me._btnMoney_150.Text = "150円"
        Me._btnMoney_150.UseVisualStyleBackColor = True
        '
        '_btnMoney_400
        '
        Me._btnMoney_400.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnMoney_400.Location = New System.Drawing.Point(189, 27)
        Me._btnMoney_400.Name = "_btnMoney_400"
        Me._btnMoney_400.Size = New System.Drawing.Size(80, 40)
        Me._btnMoney_400.TabIndex = 14
        Me._btnMoney_400.Tag = "400"
        Me._btnMoney_400.Text = "400円"
        Me._btnMoney_400.UseVisualStyleBackColor = True
        '
        '_btnMoney_200
        '
        Me._btnMoney_200.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnMoney_200.Location = New System.Drawing.Point(103, 75)
        Me._btnMoney_200.Name = "_btnMoney_200"
        Me._btnMoney_200.Size = New System.Drawing.Size(80, 40)
        Me._btnMoney_200.TabIndex = 11
        Me._btnMoney_200.Tag = "200"
        Me._btnMoney_200.Text = "200円"
        Me._btnMoney_200.UseVisualStyleBackColor = True
        '
        '_btnMoney_300
        '
        Me._btnMoney_300.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnMoney_300.Location = New System.Drawing.Point(103, 167)
        Me._btnMoney_300.Name = "_btnMoney_300"
        Me._btnMoney_300.Size = New System.Drawing.Size(80, 40)
        Me._btnMoney_300.TabIndex = 13
        Me._btnMoney_300.Tag = "300"
        Me._btnMoney_300.Text = "300円"
        Me._btnMoney_300.UseVisualStyleBackColor = True
        '
        '_btnMoney_250
        '
        Me._btnMoney_250.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._btnMoney_250.Location = New System.Drawing.Point(103, 121)
        Me._btnMoney_250.Name = "_btnMoney_250"
        Me._btnMoney_250.Size = New System.Drawing.Size(80, 40)
        Me._btnMoney_250.TabIndex = 12
        Me._btnMoney_250.Tag = "250"
        Me._btnMoney_250.Text = "250円"
        Me._btnMoney_250.UseVisualStyleBackColor = True
        '
        'frmWari
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(613, 643)
        Me.Controls.Add(Me.fraBtnMoney)
        Me.Controls.Add(Me.fraBtn)
        Me.Controls.Add(Me.txtWari)
        Me.Controls.Add(Me.cmdReset)
        Me.Controls.Add(Me._cboCoo_0)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me._optSyu_1)
        Me.Controls.Add(Me._optSyu_0)
        Me.Controls.Add(Me._lblUnit_1)
        Me.Controls.Add(Me._lblUnit_0)
        Me.Controls.Add(Me._lblMoney_1)
        Me.Controls.Add(Me._lblMoney_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 22)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWari"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "割引金額の決定"
        Me.fraBtn.ResumeLayout(False)
        Me.fraBtnMoney.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents _btnWari_10 As System.Windows.Forms.Button
    Friend WithEvents _btnWari_5 As System.Windows.Forms.Button
    Friend WithEvents _btnWari_2 As System.Windows.Forms.Button
    Friend WithEvents _btnWari_3 As System.Windows.Forms.Button
    Friend WithEvents _btnWari_15 As System.Windows.Forms.Button
    Friend WithEvents _btnWari_20 As System.Windows.Forms.Button
    Friend WithEvents _btnWari_25 As System.Windows.Forms.Button
    Friend WithEvents _btnWari_30 As System.Windows.Forms.Button
    Friend WithEvents _btnWari_40 As System.Windows.Forms.Button
    Friend WithEvents _btnWari_50 As System.Windows.Forms.Button
    Friend WithEvents _btnWari_60 As System.Windows.Forms.Button
    Friend WithEvents _btnWari_70 As System.Windows.Forms.Button
    Friend WithEvents _btnWari_80 As System.Windows.Forms.Button
    Friend WithEvents txtWari As System.Windows.Forms.TextBox
    Friend WithEvents _btnWari_90 As System.Windows.Forms.Button
    Friend WithEvents fraBtn As System.Windows.Forms.GroupBox
    Friend WithEvents _btnWari_1 As System.Windows.Forms.Button
    Friend WithEvents fraBtnMoney As System.Windows.Forms.GroupBox
    Friend WithEvents _btnMoney_100 As System.Windows.Forms.Button
    Friend WithEvents _btnMoney_50 As System.Windows.Forms.Button
    Friend WithEvents _btnMoney_30 As System.Windows.Forms.Button
    Friend WithEvents _btnMoney_10 As System.Windows.Forms.Button
    Friend WithEvents _btnMoney_1000 As System.Windows.Forms.Button
    Friend WithEvents _btnMoney_20 As System.Windows.Forms.Button
    Friend WithEvents _btnMoney_500 As System.Windows.Forms.Button
    Friend WithEvents _btnMoney_150 As System.Windows.Forms.Button
    Friend WithEvents _btnMoney_400 As System.Windows.Forms.Button
    Friend WithEvents _btnMoney_200 As System.Windows.Forms.Button
    Friend WithEvents _btnMoney_300 As System.Windows.Forms.Button
    Friend WithEvents _btnMoney_250 As System.Windows.Forms.Button
#End Region
End Class
