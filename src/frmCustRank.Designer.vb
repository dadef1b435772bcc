<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustRank
#Region "Windows フォーム デザイナーで生成されたコード "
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
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents _cmdGo_0 As System.Windows.Forms.Button
	Public WithEvents _cmdGo_1 As System.Windows.Forms.Button
	Public WithEvents _cboMoney_4 As System.Windows.Forms.ComboBox
	Public WithEvents _cboNum_4 As System.Windows.Forms.ComboBox
	Public WithEvents _cboMoney_3 As System.Windows.Forms.ComboBox
	Public WithEvents _cboNum_3 As System.Windows.Forms.ComboBox
	Public WithEvents _chkSyu_1 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSyu_0 As System.Windows.Forms.CheckBox
	Public WithEvents _cboMoney_2 As System.Windows.Forms.ComboBox
	Public WithEvents _cboNum_2 As System.Windows.Forms.ComboBox
	Public WithEvents _cboMoney_1 As System.Windows.Forms.ComboBox
	Public WithEvents _cboNum_1 As System.Windows.Forms.ComboBox
	Public WithEvents _cboMoney_0 As System.Windows.Forms.ComboBox
	Public WithEvents _cboNum_0 As System.Windows.Forms.ComboBox
	Public WithEvents _lblMoney_4 As System.Windows.Forms.Label
	Public WithEvents _lblNum_4 As System.Windows.Forms.Label
	Public WithEvents _Line1_5 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents _lblJyo_5 As System.Windows.Forms.Label
	Public WithEvents _Line1_4 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents _lblMoney_3 As System.Windows.Forms.Label
	Public WithEvents _lblNum_3 As System.Windows.Forms.Label
	Public WithEvents _lblJyo_4 As System.Windows.Forms.Label
	Public WithEvents _lblJyo_6 As System.Windows.Forms.Label
	Public WithEvents _lblMoney_2 As System.Windows.Forms.Label
	Public WithEvents _lblMoney_1 As System.Windows.Forms.Label
	Public WithEvents _lblNum_2 As System.Windows.Forms.Label
	Public WithEvents _lblNum_1 As System.Windows.Forms.Label
	Public WithEvents _Line1_3 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents _Line1_2 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents _Line1_1 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents _Line1_0 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents _lblMoney_0 As System.Windows.Forms.Label
	Public WithEvents _lblNum_0 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents _lblJyo_3 As System.Windows.Forms.Label
	Public WithEvents _lblJyo_2 As System.Windows.Forms.Label
	Public WithEvents _lblJyo_1 As System.Windows.Forms.Label
	Public WithEvents _lblJyo_0 As System.Windows.Forms.Label
	Public WithEvents frame2 As System.Windows.Forms.GroupBox
	Public WithEvents cmdRe As System.Windows.Forms.Button
	Public WithEvents _optRank_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optRank_1 As System.Windows.Forms.RadioButton
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustRank))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me._Line1_5 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._Line1_4 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._Line1_3 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._Line1_2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._Line1_1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me._Line1_0 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.cmdCancel = New System.Windows.Forms.Button
        Me._cmdGo_0 = New System.Windows.Forms.Button
        Me._cmdGo_1 = New System.Windows.Forms.Button
        Me.frame2 = New System.Windows.Forms.GroupBox
        Me._cboMoney_4 = New System.Windows.Forms.ComboBox
        Me._cboNum_4 = New System.Windows.Forms.ComboBox
        Me._cboMoney_3 = New System.Windows.Forms.ComboBox
        Me._cboNum_3 = New System.Windows.Forms.ComboBox
        Me._chkSyu_1 = New System.Windows.Forms.CheckBox
        Me._chkSyu_0 = New System.Windows.Forms.CheckBox
        Me._cboMoney_2 = New System.Windows.Forms.ComboBox
        Me._cboNum_2 = New System.Windows.Forms.ComboBox
        Me._cboMoney_1 = New System.Windows.Forms.ComboBox
        Me._cboNum_1 = New System.Windows.Forms.ComboBox
        Me._cboMoney_0 = New System.Windows.Forms.ComboBox
        Me._cboNum_0 = New System.Windows.Forms.ComboBox
        Me._lblMoney_4 = New System.Windows.Forms.Label
        Me._lblNum_4 = New System.Windows.Forms.Label
        Me._lblJyo_5 = New System.Windows.Forms.Label
        Me._lblMoney_3 = New System.Windows.Forms.Label
        Me._lblNum_3 = New System.Windows.Forms.Label
        Me._lblJyo_4 = New System.Windows.Forms.Label
        Me._lblJyo_6 = New System.Windows.Forms.Label
        Me._lblMoney_2 = New System.Windows.Forms.Label
        Me._lblMoney_1 = New System.Windows.Forms.Label
        Me._lblNum_2 = New System.Windows.Forms.Label
        Me._lblNum_1 = New System.Windows.Forms.Label
        Me._lblMoney_0 = New System.Windows.Forms.Label
        Me._lblNum_0 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me._lblJyo_3 = New System.Windows.Forms.Label
        Me._lblJyo_2 = New System.Windows.Forms.Label
        Me._lblJyo_1 = New System.Windows.Forms.Label
        Me._lblJyo_0 = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.cmdRe = New System.Windows.Forms.Button
        Me._optRank_0 = New System.Windows.Forms.RadioButton
        Me._optRank_1 = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 12)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me._Line1_5, Me._Line1_4, Me._Line1_3, Me._Line1_2, Me._Line1_1, Me._Line1_0})
        Me.ShapeContainer1.Size = New System.Drawing.Size(441, 263)
        Me.ShapeContainer1.TabIndex = 41
        Me.ShapeContainer1.TabStop = False
        '
        '_Line1_5
        '
        Me._Line1_5.BorderColor = System.Drawing.SystemColors.ControlDark
        Me._Line1_5.Name = "_Line1_5"
        Me._Line1_5.X1 = 16
        Me._Line1_5.X2 = 424
        Me._Line1_5.Y1 = 225
        Me._Line1_5.Y2 = 225
        '
        '_Line1_4
        '
        Me._Line1_4.BorderColor = System.Drawing.SystemColors.ControlDark
        Me._Line1_4.Name = "_Line1_4"
        Me._Line1_4.X1 = 16
        Me._Line1_4.X2 = 424
        Me._Line1_4.Y1 = 185
        Me._Line1_4.Y2 = 185
        '
        '_Line1_3
        '
        Me._Line1_3.BorderColor = System.Drawing.SystemColors.ControlDark
        Me._Line1_3.Name = "_Line1_3"
        Me._Line1_3.X1 = 16
        Me._Line1_3.X2 = 424
        Me._Line1_3.Y1 = 25
        Me._Line1_3.Y2 = 25
        '
        '_Line1_2
        '
        Me._Line1_2.BorderColor = System.Drawing.SystemColors.ControlDark
        Me._Line1_2.Name = "_Line1_2"
        Me._Line1_2.X1 = 16
        Me._Line1_2.X2 = 424
        Me._Line1_2.Y1 = 145
        Me._Line1_2.Y2 = 145
        '
        '_Line1_1
        '
        Me._Line1_1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me._Line1_1.Name = "_Line1_1"
        Me._Line1_1.X1 = 16
        Me._Line1_1.X2 = 424
        Me._Line1_1.Y1 = 105
        Me._Line1_1.Y2 = 105
        '
        '_Line1_0
        '
        Me._Line1_0.BorderColor = System.Drawing.SystemColors.ControlDark
        Me._Line1_0.Name = "_Line1_0"
        Me._Line1_0.X1 = 16
        Me._Line1_0.X2 = 424
        Me._Line1_0.Y1 = 65
        Me._Line1_0.Y2 = 65
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(376, 413)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(73, 25)
        Me.cmdCancel.TabIndex = 34
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        '_cmdGo_0
        '
        Me._cmdGo_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdGo_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdGo_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdGo_0.Location = New System.Drawing.Point(208, 413)
        Me._cmdGo_0.Name = "_cmdGo_0"
        Me._cmdGo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdGo_0.Size = New System.Drawing.Size(73, 25)
        Me._cmdGo_0.TabIndex = 32
        Me._cmdGo_0.Tag = "0"
        Me._cmdGo_0.Text = "OK"
        Me._cmdGo_0.UseVisualStyleBackColor = False
        '
        '_cmdGo_1
        '
        Me._cmdGo_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdGo_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdGo_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdGo_1.Location = New System.Drawing.Point(288, 413)
        Me._cmdGo_1.Name = "_cmdGo_1"
        Me._cmdGo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdGo_1.Size = New System.Drawing.Size(73, 25)
        Me._cmdGo_1.TabIndex = 33
        Me._cmdGo_1.Tag = "1"
        Me._cmdGo_1.Text = "適用(&A)"
        Me._cmdGo_1.UseVisualStyleBackColor = False
        '
        'frame2
        '
        Me.frame2.BackColor = System.Drawing.SystemColors.Control
        Me.frame2.Controls.Add(Me._cboMoney_4)
        Me.frame2.Controls.Add(Me._cboNum_4)
        Me.frame2.Controls.Add(Me._cboMoney_3)
        Me.frame2.Controls.Add(Me._cboNum_3)
        Me.frame2.Controls.Add(Me._chkSyu_1)
        Me.frame2.Controls.Add(Me._chkSyu_0)
        Me.frame2.Controls.Add(Me._cboMoney_2)
        Me.frame2.Controls.Add(Me._cboNum_2)
        Me.frame2.Controls.Add(Me._cboMoney_1)
        Me.frame2.Controls.Add(Me._cboNum_1)
        Me.frame2.Controls.Add(Me._cboMoney_0)
        Me.frame2.Controls.Add(Me._cboNum_0)
        Me.frame2.Controls.Add(Me._lblMoney_4)
        Me.frame2.Controls.Add(Me._lblNum_4)
        Me.frame2.Controls.Add(Me._lblJyo_5)
        Me.frame2.Controls.Add(Me._lblMoney_3)
        Me.frame2.Controls.Add(Me._lblNum_3)
        Me.frame2.Controls.Add(Me._lblJyo_4)
        Me.frame2.Controls.Add(Me._lblJyo_6)
        Me.frame2.Controls.Add(Me._lblMoney_2)
        Me.frame2.Controls.Add(Me._lblMoney_1)
        Me.frame2.Controls.Add(Me._lblNum_2)
        Me.frame2.Controls.Add(Me._lblNum_1)
        Me.frame2.Controls.Add(Me._lblMoney_0)
        Me.frame2.Controls.Add(Me._lblNum_0)
        Me.frame2.Controls.Add(Me.Label6)
        Me.frame2.Controls.Add(Me._lblJyo_3)
        Me.frame2.Controls.Add(Me._lblJyo_2)
        Me.frame2.Controls.Add(Me._lblJyo_1)
        Me.frame2.Controls.Add(Me._lblJyo_0)
        Me.frame2.Controls.Add(Me.ShapeContainer1)
        Me.frame2.Enabled = False
        Me.frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frame2.Location = New System.Drawing.Point(8, 128)
        Me.frame2.Name = "frame2"
        Me.frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frame2.Size = New System.Drawing.Size(441, 275)
        Me.frame2.TabIndex = 19
        Me.frame2.TabStop = False
        Me.frame2.Text = "ランク条件"
        '
        '_cboMoney_4
        '
        Me._cboMoney_4.BackColor = System.Drawing.SystemColors.Window
        Me._cboMoney_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboMoney_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboMoney_4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._cboMoney_4.Location = New System.Drawing.Point(296, 208)
        Me._cboMoney_4.Name = "_cboMoney_4"
        Me._cboMoney_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboMoney_4.Size = New System.Drawing.Size(65, 20)
        Me._cboMoney_4.TabIndex = 14
        Me._cboMoney_4.Tag = "4"
        Me._cboMoney_4.Text = "0"
        '
        '_cboNum_4
        '
        Me._cboNum_4.BackColor = System.Drawing.SystemColors.Window
        Me._cboNum_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboNum_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboNum_4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._cboNum_4.Location = New System.Drawing.Point(160, 208)
        Me._cboNum_4.Name = "_cboNum_4"
        Me._cboNum_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboNum_4.Size = New System.Drawing.Size(57, 20)
        Me._cboNum_4.TabIndex = 9
        Me._cboNum_4.Tag = "4"
        Me._cboNum_4.Text = "0"
        '
        '_cboMoney_3
        '
        Me._cboMoney_3.BackColor = System.Drawing.SystemColors.Window
        Me._cboMoney_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboMoney_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboMoney_3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._cboMoney_3.Location = New System.Drawing.Point(296, 168)
        Me._cboMoney_3.Name = "_cboMoney_3"
        Me._cboMoney_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboMoney_3.Size = New System.Drawing.Size(65, 20)
        Me._cboMoney_3.TabIndex = 13
        Me._cboMoney_3.Tag = "3"
        Me._cboMoney_3.Text = "0"
        '
        '_cboNum_3
        '
        Me._cboNum_3.BackColor = System.Drawing.SystemColors.Window
        Me._cboNum_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboNum_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboNum_3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._cboNum_3.Location = New System.Drawing.Point(160, 168)
        Me._cboNum_3.Name = "_cboNum_3"
        Me._cboNum_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboNum_3.Size = New System.Drawing.Size(57, 20)
        Me._cboNum_3.TabIndex = 8
        Me._cboNum_3.Tag = "3"
        Me._cboNum_3.Text = "0"
        '
        '_chkSyu_1
        '
        Me._chkSyu_1.BackColor = System.Drawing.SystemColors.Control
        Me._chkSyu_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSyu_1.Enabled = False
        Me._chkSyu_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkSyu_1.Location = New System.Drawing.Point(280, 16)
        Me._chkSyu_1.Name = "_chkSyu_1"
        Me._chkSyu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSyu_1.Size = New System.Drawing.Size(137, 17)
        Me._chkSyu_1.TabIndex = 4
        Me._chkSyu_1.Tag = "1"
        Me._chkSyu_1.Text = "月間お買い上げ総額"
        Me._chkSyu_1.UseVisualStyleBackColor = False
        '
        '_chkSyu_0
        '
        Me._chkSyu_0.BackColor = System.Drawing.SystemColors.Control
        Me._chkSyu_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSyu_0.Enabled = False
        Me._chkSyu_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkSyu_0.Location = New System.Drawing.Point(144, 16)
        Me._chkSyu_0.Name = "_chkSyu_0"
        Me._chkSyu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSyu_0.Size = New System.Drawing.Size(105, 17)
        Me._chkSyu_0.TabIndex = 3
        Me._chkSyu_0.Tag = "0"
        Me._chkSyu_0.Text = "月間利用回数"
        Me._chkSyu_0.UseVisualStyleBackColor = False
        '
        '_cboMoney_2
        '
        Me._cboMoney_2.BackColor = System.Drawing.SystemColors.Window
        Me._cboMoney_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboMoney_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboMoney_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._cboMoney_2.Location = New System.Drawing.Point(296, 128)
        Me._cboMoney_2.Name = "_cboMoney_2"
        Me._cboMoney_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboMoney_2.Size = New System.Drawing.Size(65, 20)
        Me._cboMoney_2.TabIndex = 12
        Me._cboMoney_2.Tag = "2"
        Me._cboMoney_2.Text = "0"
        '
        '_cboNum_2
        '
        Me._cboNum_2.BackColor = System.Drawing.SystemColors.Window
        Me._cboNum_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboNum_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboNum_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._cboNum_2.Location = New System.Drawing.Point(160, 128)
        Me._cboNum_2.Name = "_cboNum_2"
        Me._cboNum_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboNum_2.Size = New System.Drawing.Size(57, 20)
        Me._cboNum_2.TabIndex = 7
        Me._cboNum_2.Tag = "2"
        Me._cboNum_2.Text = "0"
        '
        '_cboMoney_1
        '
        Me._cboMoney_1.BackColor = System.Drawing.SystemColors.Window
        Me._cboMoney_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboMoney_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboMoney_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._cboMoney_1.Location = New System.Drawing.Point(296, 88)
        Me._cboMoney_1.Name = "_cboMoney_1"
        Me._cboMoney_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboMoney_1.Size = New System.Drawing.Size(65, 20)
        Me._cboMoney_1.TabIndex = 11
        Me._cboMoney_1.Tag = "1"
        Me._cboMoney_1.Text = "0"
        '
        '_cboNum_1
        '
        Me._cboNum_1.BackColor = System.Drawing.SystemColors.Window
        Me._cboNum_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboNum_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboNum_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._cboNum_1.Location = New System.Drawing.Point(160, 88)
        Me._cboNum_1.Name = "_cboNum_1"
        Me._cboNum_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboNum_1.Size = New System.Drawing.Size(57, 20)
        Me._cboNum_1.TabIndex = 6
        Me._cboNum_1.Tag = "1"
        Me._cboNum_1.Text = "0"
        '
        '_cboMoney_0
        '
        Me._cboMoney_0.BackColor = System.Drawing.SystemColors.Window
        Me._cboMoney_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboMoney_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboMoney_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._cboMoney_0.Location = New System.Drawing.Point(296, 48)
        Me._cboMoney_0.Name = "_cboMoney_0"
        Me._cboMoney_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboMoney_0.Size = New System.Drawing.Size(65, 20)
        Me._cboMoney_0.TabIndex = 10
        Me._cboMoney_0.Tag = "0"
        Me._cboMoney_0.Text = "0"
        '
        '_cboNum_0
        '
        Me._cboNum_0.BackColor = System.Drawing.SystemColors.Window
        Me._cboNum_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboNum_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboNum_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._cboNum_0.Location = New System.Drawing.Point(160, 48)
        Me._cboNum_0.Name = "_cboNum_0"
        Me._cboNum_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboNum_0.Size = New System.Drawing.Size(57, 20)
        Me._cboNum_0.TabIndex = 5
        Me._cboNum_0.Tag = "0"
        Me._cboNum_0.Text = "0"
        '
        '_lblMoney_4
        '
        Me._lblMoney_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblMoney_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMoney_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMoney_4.Location = New System.Drawing.Point(368, 213)
        Me._lblMoney_4.Name = "_lblMoney_4"
        Me._lblMoney_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMoney_4.Size = New System.Drawing.Size(41, 17)
        Me._lblMoney_4.TabIndex = 40
        Me._lblMoney_4.Tag = "4"
        Me._lblMoney_4.Text = "円以上"
        '
        '_lblNum_4
        '
        Me._lblNum_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblNum_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNum_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblNum_4.Location = New System.Drawing.Point(224, 213)
        Me._lblNum_4.Name = "_lblNum_4"
        Me._lblNum_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNum_4.Size = New System.Drawing.Size(41, 17)
        Me._lblNum_4.TabIndex = 39
        Me._lblNum_4.Tag = "4"
        Me._lblNum_4.Text = "回以上"
        '
        '_lblJyo_5
        '
        Me._lblJyo_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblJyo_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblJyo_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblJyo_5.Location = New System.Drawing.Point(24, 248)
        Me._lblJyo_5.Name = "_lblJyo_5"
        Me._lblJyo_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblJyo_5.Size = New System.Drawing.Size(113, 17)
        Me._lblJyo_5.TabIndex = 38
        Me._lblJyo_5.Text = "■ランク「Z」の条件"
        '
        '_lblMoney_3
        '
        Me._lblMoney_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblMoney_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMoney_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMoney_3.Location = New System.Drawing.Point(368, 173)
        Me._lblMoney_3.Name = "_lblMoney_3"
        Me._lblMoney_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMoney_3.Size = New System.Drawing.Size(41, 17)
        Me._lblMoney_3.TabIndex = 37
        Me._lblMoney_3.Tag = "3"
        Me._lblMoney_3.Text = "円以上"
        '
        '_lblNum_3
        '
        Me._lblNum_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblNum_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNum_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblNum_3.Location = New System.Drawing.Point(224, 173)
        Me._lblNum_3.Name = "_lblNum_3"
        Me._lblNum_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNum_3.Size = New System.Drawing.Size(41, 17)
        Me._lblNum_3.TabIndex = 36
        Me._lblNum_3.Tag = "3"
        Me._lblNum_3.Text = "回以上"
        '
        '_lblJyo_4
        '
        Me._lblJyo_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblJyo_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblJyo_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblJyo_4.Location = New System.Drawing.Point(24, 208)
        Me._lblJyo_4.Name = "_lblJyo_4"
        Me._lblJyo_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblJyo_4.Size = New System.Drawing.Size(113, 17)
        Me._lblJyo_4.TabIndex = 35
        Me._lblJyo_4.Text = "■ランク「D」の条件"
        '
        '_lblJyo_6
        '
        Me._lblJyo_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblJyo_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblJyo_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblJyo_6.Location = New System.Drawing.Point(224, 248)
        Me._lblJyo_6.Name = "_lblJyo_6"
        Me._lblJyo_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblJyo_6.Size = New System.Drawing.Size(113, 17)
        Me._lblJyo_6.TabIndex = 31
        Me._lblJyo_6.Text = "ランクDの条件未満"
        '
        '_lblMoney_2
        '
        Me._lblMoney_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblMoney_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMoney_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMoney_2.Location = New System.Drawing.Point(368, 133)
        Me._lblMoney_2.Name = "_lblMoney_2"
        Me._lblMoney_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMoney_2.Size = New System.Drawing.Size(41, 17)
        Me._lblMoney_2.TabIndex = 30
        Me._lblMoney_2.Tag = "2"
        Me._lblMoney_2.Text = "円以上"
        '
        '_lblMoney_1
        '
        Me._lblMoney_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblMoney_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMoney_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMoney_1.Location = New System.Drawing.Point(368, 93)
        Me._lblMoney_1.Name = "_lblMoney_1"
        Me._lblMoney_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMoney_1.Size = New System.Drawing.Size(41, 17)
        Me._lblMoney_1.TabIndex = 29
        Me._lblMoney_1.Tag = "1"
        Me._lblMoney_1.Text = "円以上"
        '
        '_lblNum_2
        '
        Me._lblNum_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblNum_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNum_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblNum_2.Location = New System.Drawing.Point(224, 133)
        Me._lblNum_2.Name = "_lblNum_2"
        Me._lblNum_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNum_2.Size = New System.Drawing.Size(41, 17)
        Me._lblNum_2.TabIndex = 28
        Me._lblNum_2.Tag = "2"
        Me._lblNum_2.Text = "回以上"
        '
        '_lblNum_1
        '
        Me._lblNum_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblNum_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNum_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblNum_1.Location = New System.Drawing.Point(224, 93)
        Me._lblNum_1.Name = "_lblNum_1"
        Me._lblNum_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNum_1.Size = New System.Drawing.Size(41, 17)
        Me._lblNum_1.TabIndex = 27
        Me._lblNum_1.Tag = "1"
        Me._lblNum_1.Text = "回以上"
        '
        '_lblMoney_0
        '
        Me._lblMoney_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblMoney_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMoney_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMoney_0.Location = New System.Drawing.Point(368, 53)
        Me._lblMoney_0.Name = "_lblMoney_0"
        Me._lblMoney_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMoney_0.Size = New System.Drawing.Size(41, 17)
        Me._lblMoney_0.TabIndex = 26
        Me._lblMoney_0.Tag = "0"
        Me._lblMoney_0.Text = "円以上"
        '
        '_lblNum_0
        '
        Me._lblNum_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblNum_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNum_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblNum_0.Location = New System.Drawing.Point(224, 53)
        Me._lblNum_0.Name = "_lblNum_0"
        Me._lblNum_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNum_0.Size = New System.Drawing.Size(41, 17)
        Me._lblNum_0.TabIndex = 25
        Me._lblNum_0.Tag = "0"
        Me._lblNum_0.Text = "回以上"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(288, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(113, 17)
        Me.Label6.TabIndex = 24
        '
        '_lblJyo_3
        '
        Me._lblJyo_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblJyo_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblJyo_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblJyo_3.Location = New System.Drawing.Point(24, 168)
        Me._lblJyo_3.Name = "_lblJyo_3"
        Me._lblJyo_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblJyo_3.Size = New System.Drawing.Size(113, 17)
        Me._lblJyo_3.TabIndex = 23
        Me._lblJyo_3.Text = "■ランク「C」の条件"
        '
        '_lblJyo_2
        '
        Me._lblJyo_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblJyo_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblJyo_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblJyo_2.Location = New System.Drawing.Point(24, 128)
        Me._lblJyo_2.Name = "_lblJyo_2"
        Me._lblJyo_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblJyo_2.Size = New System.Drawing.Size(113, 17)
        Me._lblJyo_2.TabIndex = 22
        Me._lblJyo_2.Text = "■ランク「B」の条件"
        '
        '_lblJyo_1
        '
        Me._lblJyo_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblJyo_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblJyo_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblJyo_1.Location = New System.Drawing.Point(24, 88)
        Me._lblJyo_1.Name = "_lblJyo_1"
        Me._lblJyo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblJyo_1.Size = New System.Drawing.Size(105, 17)
        Me._lblJyo_1.TabIndex = 21
        Me._lblJyo_1.Text = "■ランク「A」の条件"
        '
        '_lblJyo_0
        '
        Me._lblJyo_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblJyo_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblJyo_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblJyo_0.Location = New System.Drawing.Point(24, 48)
        Me._lblJyo_0.Name = "_lblJyo_0"
        Me._lblJyo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblJyo_0.Size = New System.Drawing.Size(105, 17)
        Me._lblJyo_0.TabIndex = 20
        Me._lblJyo_0.Text = "■ランク「S」の条件"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.cmdRe)
        Me.Frame1.Controls.Add(Me._optRank_0)
        Me.Frame1.Controls.Add(Me._optRank_1)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 8)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(441, 105)
        Me.Frame1.TabIndex = 15
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "ランク分け："
        '
        'cmdRe
        '
        Me.cmdRe.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRe.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRe.Enabled = False
        Me.cmdRe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRe.Location = New System.Drawing.Point(120, 68)
        Me.cmdRe.Name = "cmdRe"
        Me.cmdRe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRe.Size = New System.Drawing.Size(121, 25)
        Me.cmdRe.TabIndex = 2
        Me.cmdRe.Text = "ランク更新(&R)"
        Me.cmdRe.UseVisualStyleBackColor = False
        '
        '_optRank_0
        '
        Me._optRank_0.BackColor = System.Drawing.SystemColors.Control
        Me._optRank_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optRank_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optRank_0.Location = New System.Drawing.Point(16, 56)
        Me._optRank_0.Name = "_optRank_0"
        Me._optRank_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optRank_0.Size = New System.Drawing.Size(81, 17)
        Me._optRank_0.TabIndex = 1
        Me._optRank_0.Text = "実施しない"
        Me._optRank_0.UseVisualStyleBackColor = False
        '
        '_optRank_1
        '
        Me._optRank_1.BackColor = System.Drawing.SystemColors.Control
        Me._optRank_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optRank_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optRank_1.Location = New System.Drawing.Point(16, 32)
        Me._optRank_1.Name = "_optRank_1"
        Me._optRank_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optRank_1.Size = New System.Drawing.Size(81, 17)
        Me._optRank_1.TabIndex = 0
        Me._optRank_1.Text = "実施する"
        Me._optRank_1.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(112, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(321, 17)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "ランクの推移を把握することできめ細かいDM発行が行えます。"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(112, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(321, 17)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "ランクは月初めに更新され、過去六ヶ月の推移を閲覧できます。"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(112, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(209, 17)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "顧客を売上に応じてランク分けします。"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 408)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(193, 33)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "注）月間利用回数と月間お買い上げ総額の条件を両方使用する場合は、どちらかの条件を満たせばそのランクになります。"
        '
        'frmCustRank
        '
        Me.AcceptButton = Me._cmdGo_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(457, 446)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me._cmdGo_0)
        Me.Controls.Add(Me._cmdGo_1)
        Me.Controls.Add(Me.frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Label4)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustRank"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "顧客ランク設定"
        Me.frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
