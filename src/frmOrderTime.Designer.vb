<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmOrderTime
#Region "Windows フォーム デザイナで生成されたコード "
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
	Public WithEvents _optFun_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optFun_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optFun_2 As System.Windows.Forms.RadioButton
	Public WithEvents _optFun_3 As System.Windows.Forms.RadioButton
	Public WithEvents _optFun_4 As System.Windows.Forms.RadioButton
	Public WithEvents _optFun_5 As System.Windows.Forms.RadioButton
	Public WithEvents _optFun_6 As System.Windows.Forms.RadioButton
	Public WithEvents _optFun_7 As System.Windows.Forms.RadioButton
	Public WithEvents _optFun_8 As System.Windows.Forms.RadioButton
	Public WithEvents _optFun_9 As System.Windows.Forms.RadioButton
	Public WithEvents _optFun_10 As System.Windows.Forms.RadioButton
	Public WithEvents _optFun_11 As System.Windows.Forms.RadioButton
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Picture2 As System.Windows.Forms.Panel
	Public WithEvents _optJi_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optJi_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optJi_2 As System.Windows.Forms.RadioButton
	Public WithEvents _optJi_3 As System.Windows.Forms.RadioButton
	Public WithEvents _optJi_4 As System.Windows.Forms.RadioButton
	Public WithEvents _optJi_5 As System.Windows.Forms.RadioButton
	Public WithEvents _optJi_6 As System.Windows.Forms.RadioButton
	Public WithEvents _optJi_7 As System.Windows.Forms.RadioButton
	Public WithEvents _optJi_8 As System.Windows.Forms.RadioButton
	Public WithEvents _optJi_9 As System.Windows.Forms.RadioButton
	Public WithEvents _optJi_10 As System.Windows.Forms.RadioButton
	Public WithEvents _optJi_11 As System.Windows.Forms.RadioButton
	Public WithEvents _optAMPM_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optAMPM_0 As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.Panel
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me.Picture2 = New System.Windows.Forms.Panel
        Me._optFun_0 = New System.Windows.Forms.RadioButton
        Me._optFun_1 = New System.Windows.Forms.RadioButton
        Me._optFun_2 = New System.Windows.Forms.RadioButton
        Me._optFun_3 = New System.Windows.Forms.RadioButton
        Me._optFun_4 = New System.Windows.Forms.RadioButton
        Me._optFun_5 = New System.Windows.Forms.RadioButton
        Me._optFun_6 = New System.Windows.Forms.RadioButton
        Me._optFun_7 = New System.Windows.Forms.RadioButton
        Me._optFun_8 = New System.Windows.Forms.RadioButton
        Me._optFun_9 = New System.Windows.Forms.RadioButton
        Me._optFun_10 = New System.Windows.Forms.RadioButton
        Me._optFun_11 = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.Picture1 = New System.Windows.Forms.Panel
        Me._optJi_0 = New System.Windows.Forms.RadioButton
        Me._optJi_1 = New System.Windows.Forms.RadioButton
        Me._optJi_2 = New System.Windows.Forms.RadioButton
        Me._optJi_3 = New System.Windows.Forms.RadioButton
        Me._optJi_4 = New System.Windows.Forms.RadioButton
        Me._optJi_5 = New System.Windows.Forms.RadioButton
        Me._optJi_6 = New System.Windows.Forms.RadioButton
        Me._optJi_7 = New System.Windows.Forms.RadioButton
        Me._optJi_8 = New System.Windows.Forms.RadioButton
        Me._optJi_9 = New System.Windows.Forms.RadioButton
        Me._optJi_10 = New System.Windows.Forms.RadioButton
        Me._optJi_11 = New System.Windows.Forms.RadioButton
        Me.Frame1 = New System.Windows.Forms.Panel
        Me._optAMPM_1 = New System.Windows.Forms.RadioButton
        Me._optAMPM_0 = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtpYoTime2 = New System.Windows.Forms.DateTimePicker
        Me.lblTime = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Picture3 = New System.Windows.Forms.Panel
        Me._optFungo_22 = New System.Windows.Forms.RadioButton
        Me._optFungo_16 = New System.Windows.Forms.RadioButton
        Me._optFungo_10 = New System.Windows.Forms.RadioButton
        Me._optFungo_9 = New System.Windows.Forms.RadioButton
        Me._optFungo_8 = New System.Windows.Forms.RadioButton
        Me._optFungo_7 = New System.Windows.Forms.RadioButton
        Me._optFungo_6 = New System.Windows.Forms.RadioButton
        Me._optFungo_5 = New System.Windows.Forms.RadioButton
        Me._optFungo_4 = New System.Windows.Forms.RadioButton
        Me._optFungo_3 = New System.Windows.Forms.RadioButton
        Me._optFungo_2 = New System.Windows.Forms.RadioButton
        Me._optFungo_1 = New System.Windows.Forms.RadioButton
        Me._optFungo_0 = New System.Windows.Forms.RadioButton
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Frame5.SuspendLayout()
        Me.Picture2.SuspendLayout()
        Me.Picture1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Picture3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.Picture2)
        Me.Frame5.Controls.Add(Me.Picture1)
        Me.Frame5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame5.ForeColor = System.Drawing.Color.Black
        Me.Frame5.Location = New System.Drawing.Point(16, 48)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(769, 401)
        Me.Frame5.TabIndex = 7
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "時間指定"
        '
        'Picture2
        '
        Me.Picture2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture2.Controls.Add(Me._optFun_0)
        Me.Picture2.Controls.Add(Me._optFun_1)
        Me.Picture2.Controls.Add(Me._optFun_2)
        Me.Picture2.Controls.Add(Me._optFun_3)
        Me.Picture2.Controls.Add(Me._optFun_4)
        Me.Picture2.Controls.Add(Me._optFun_5)
        Me.Picture2.Controls.Add(Me._optFun_6)
        Me.Picture2.Controls.Add(Me._optFun_7)
        Me.Picture2.Controls.Add(Me._optFun_8)
        Me.Picture2.Controls.Add(Me._optFun_9)
        Me.Picture2.Controls.Add(Me._optFun_10)
        Me.Picture2.Controls.Add(Me._optFun_11)
        Me.Picture2.Controls.Add(Me.Label4)
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture2.Location = New System.Drawing.Point(392, 24)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture2.Size = New System.Drawing.Size(361, 361)
        Me.Picture2.TabIndex = 25
        Me.Picture2.TabStop = True
        '
        '_optFun_0
        '
        Me._optFun_0.Appearance = System.Windows.Forms.Appearance.Button
        Me._optFun_0.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optFun_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFun_0.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optFun_0.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkOrange
        Me._optFun_0.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optFun_0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me._optFun_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optFun_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optFun_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFun_0.Location = New System.Drawing.Point(152, 16)
        Me._optFun_0.Name = "_optFun_0"
        Me._optFun_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFun_0.Size = New System.Drawing.Size(49, 49)
        Me._optFun_0.TabIndex = 37
        Me._optFun_0.Tag = "0"
        Me._optFun_0.Text = "00"
        Me._optFun_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optFun_0.UseVisualStyleBackColor = False
        '
        '_optFun_1
        '
        Me._optFun_1.Appearance = System.Windows.Forms.Appearance.Button
        Me._optFun_1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optFun_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFun_1.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optFun_1.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkOrange
        Me._optFun_1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optFun_1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me._optFun_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optFun_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optFun_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFun_1.Location = New System.Drawing.Point(216, 32)
        Me._optFun_1.Name = "_optFun_1"
        Me._optFun_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFun_1.Size = New System.Drawing.Size(49, 49)
        Me._optFun_1.TabIndex = 36
        Me._optFun_1.Tag = "1"
        Me._optFun_1.Text = "05"
        Me._optFun_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optFun_1.UseVisualStyleBackColor = False
        '
        '_optFun_2
        '
        Me._optFun_2.Appearance = System.Windows.Forms.Appearance.Button
        Me._optFun_2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optFun_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFun_2.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optFun_2.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkOrange
        Me._optFun_2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optFun_2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me._optFun_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optFun_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optFun_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFun_2.Location = New System.Drawing.Point(272, 88)
        Me._optFun_2.Name = "_optFun_2"
        Me._optFun_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFun_2.Size = New System.Drawing.Size(49, 49)
        Me._optFun_2.TabIndex = 35
        Me._optFun_2.Tag = "2"
        Me._optFun_2.Text = "10"
        Me._optFun_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optFun_2.UseVisualStyleBackColor = False
        '
        '_optFun_3
        '
        Me._optFun_3.Appearance = System.Windows.Forms.Appearance.Button
        Me._optFun_3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optFun_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFun_3.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optFun_3.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkOrange
        Me._optFun_3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optFun_3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me._optFun_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optFun_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optFun_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFun_3.Location = New System.Drawing.Point(288, 152)
        Me._optFun_3.Name = "_optFun_3"
        Me._optFun_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFun_3.Size = New System.Drawing.Size(49, 49)
        Me._optFun_3.TabIndex = 34
        Me._optFun_3.Tag = "3"
        Me._optFun_3.Text = "15"
        Me._optFun_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optFun_3.UseVisualStyleBackColor = False
        '
        '_optFun_4
        '
        Me._optFun_4.Appearance = System.Windows.Forms.Appearance.Button
        Me._optFun_4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optFun_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFun_4.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optFun_4.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkOrange
        Me._optFun_4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optFun_4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me._optFun_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optFun_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optFun_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFun_4.Location = New System.Drawing.Point(272, 216)
        Me._optFun_4.Name = "_optFun_4"
        Me._optFun_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFun_4.Size = New System.Drawing.Size(49, 49)
        Me._optFun_4.TabIndex = 33
        Me._optFun_4.Tag = "4"
        Me._optFun_4.Text = "20"
        Me._optFun_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optFun_4.UseVisualStyleBackColor = False
        '
        '_optFun_5
        '
        Me._optFun_5.Appearance = System.Windows.Forms.Appearance.Button
        Me._optFun_5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optFun_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFun_5.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optFun_5.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkOrange
        Me._optFun_5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optFun_5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me._optFun_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optFun_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optFun_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFun_5.Location = New System.Drawing.Point(216, 272)
        Me._optFun_5.Name = "_optFun_5"
        Me._optFun_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFun_5.Size = New System.Drawing.Size(49, 49)
        Me._optFun_5.TabIndex = 32
        Me._optFun_5.Tag = "5"
        Me._optFun_5.Text = "25"
        Me._optFun_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optFun_5.UseVisualStyleBackColor = False
        '
        '_optFun_6
        '
        Me._optFun_6.Appearance = System.Windows.Forms.Appearance.Button
        Me._optFun_6.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optFun_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFun_6.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optFun_6.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkOrange
        Me._optFun_6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optFun_6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me._optFun_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optFun_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optFun_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFun_6.Location = New System.Drawing.Point(152, 288)
        Me._optFun_6.Name = "_optFun_6"
        Me._optFun_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFun_6.Size = New System.Drawing.Size(49, 49)
        Me._optFun_6.TabIndex = 31
        Me._optFun_6.Tag = "6"
        Me._optFun_6.Text = "30"
        Me._optFun_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optFun_6.UseVisualStyleBackColor = False
        '
        '_optFun_7
        '
        Me._optFun_7.Appearance = System.Windows.Forms.Appearance.Button
        Me._optFun_7.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optFun_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFun_7.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optFun_7.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkOrange
        Me._optFun_7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optFun_7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me._optFun_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optFun_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optFun_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFun_7.Location = New System.Drawing.Point(88, 272)
        Me._optFun_7.Name = "_optFun_7"
        Me._optFun_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFun_7.Size = New System.Drawing.Size(49, 49)
        Me._optFun_7.TabIndex = 30
        Me._optFun_7.Tag = "7"
        Me._optFun_7.Text = "35"
        Me._optFun_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optFun_7.UseVisualStyleBackColor = False
        '
        '_optFun_8
        '
        Me._optFun_8.Appearance = System.Windows.Forms.Appearance.Button
        Me._optFun_8.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optFun_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFun_8.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optFun_8.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkOrange
        Me._optFun_8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optFun_8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me._optFun_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optFun_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optFun_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFun_8.Location = New System.Drawing.Point(32, 216)
        Me._optFun_8.Name = "_optFun_8"
        Me._optFun_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFun_8.Size = New System.Drawing.Size(49, 49)
        Me._optFun_8.TabIndex = 29
        Me._optFun_8.Tag = "8"
        Me._optFun_8.Text = "40"
        Me._optFun_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optFun_8.UseVisualStyleBackColor = False
        '
        '_optFun_9
        '
        Me._optFun_9.Appearance = System.Windows.Forms.Appearance.Button
        Me._optFun_9.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optFun_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFun_9.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optFun_9.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkOrange
        Me._optFun_9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optFun_9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me._optFun_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optFun_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optFun_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFun_9.Location = New System.Drawing.Point(16, 152)
        Me._optFun_9.Name = "_optFun_9"
        Me._optFun_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFun_9.Size = New System.Drawing.Size(49, 49)
        Me._optFun_9.TabIndex = 28
        Me._optFun_9.Tag = "9"
        Me._optFun_9.Text = "45"
        Me._optFun_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optFun_9.UseVisualStyleBackColor = False
        '
        '_optFun_10
        '
        Me._optFun_10.Appearance = System.Windows.Forms.Appearance.Button
        Me._optFun_10.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optFun_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFun_10.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optFun_10.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkOrange
        Me._optFun_10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optFun_10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me._optFun_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optFun_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optFun_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFun_10.Location = New System.Drawing.Point(32, 88)
        Me._optFun_10.Name = "_optFun_10"
        Me._optFun_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFun_10.Size = New System.Drawing.Size(49, 49)
        Me._optFun_10.TabIndex = 27
        Me._optFun_10.Tag = "10"
        Me._optFun_10.Text = "50"
        Me._optFun_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optFun_10.UseVisualStyleBackColor = False
        '
        '_optFun_11
        '
        Me._optFun_11.Appearance = System.Windows.Forms.Appearance.Button
        Me._optFun_11.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optFun_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFun_11.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optFun_11.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkOrange
        Me._optFun_11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optFun_11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me._optFun_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optFun_11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optFun_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFun_11.Location = New System.Drawing.Point(80, 32)
        Me._optFun_11.Name = "_optFun_11"
        Me._optFun_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFun_11.Size = New System.Drawing.Size(49, 49)
        Me._optFun_11.TabIndex = 26
        Me._optFun_11.Tag = "11"
        Me._optFun_11.Text = "55"
        Me._optFun_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optFun_11.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(24, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(41, 17)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "-分-"
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Controls.Add(Me._optJi_0)
        Me.Picture1.Controls.Add(Me._optJi_1)
        Me.Picture1.Controls.Add(Me._optJi_2)
        Me.Picture1.Controls.Add(Me._optJi_3)
        Me.Picture1.Controls.Add(Me._optJi_4)
        Me.Picture1.Controls.Add(Me._optJi_5)
        Me.Picture1.Controls.Add(Me._optJi_6)
        Me.Picture1.Controls.Add(Me._optJi_7)
        Me.Picture1.Controls.Add(Me._optJi_8)
        Me.Picture1.Controls.Add(Me._optJi_9)
        Me.Picture1.Controls.Add(Me._optJi_10)
        Me.Picture1.Controls.Add(Me._optJi_11)
        Me.Picture1.Controls.Add(Me.Frame1)
        Me.Picture1.Controls.Add(Me.Label3)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(16, 24)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(361, 361)
        Me.Picture1.TabIndex = 8
        Me.Picture1.TabStop = True
        '
        '_optJi_0
        '
        Me._optJi_0.Appearance = System.Windows.Forms.Appearance.Button
        Me._optJi_0.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optJi_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optJi_0.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optJi_0.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._optJi_0.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optJi_0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me._optJi_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optJi_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optJi_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optJi_0.Location = New System.Drawing.Point(152, 16)
        Me._optJi_0.Name = "_optJi_0"
        Me._optJi_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optJi_0.Size = New System.Drawing.Size(49, 49)
        Me._optJi_0.TabIndex = 23
        Me._optJi_0.Tag = "0"
        Me._optJi_0.Text = "12"
        Me._optJi_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optJi_0.UseVisualStyleBackColor = False
        '
        '_optJi_1
        '
        Me._optJi_1.Appearance = System.Windows.Forms.Appearance.Button
        Me._optJi_1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optJi_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optJi_1.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optJi_1.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._optJi_1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optJi_1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me._optJi_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optJi_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optJi_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optJi_1.Location = New System.Drawing.Point(216, 32)
        Me._optJi_1.Name = "_optJi_1"
        Me._optJi_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optJi_1.Size = New System.Drawing.Size(49, 49)
        Me._optJi_1.TabIndex = 22
        Me._optJi_1.Tag = "1"
        Me._optJi_1.Text = "1"
        Me._optJi_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optJi_1.UseVisualStyleBackColor = False
        '
        '_optJi_2
        '
        Me._optJi_2.Appearance = System.Windows.Forms.Appearance.Button
        Me._optJi_2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optJi_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optJi_2.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optJi_2.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._optJi_2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optJi_2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me._optJi_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optJi_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optJi_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optJi_2.Location = New System.Drawing.Point(272, 88)
        Me._optJi_2.Name = "_optJi_2"
        Me._optJi_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optJi_2.Size = New System.Drawing.Size(49, 49)
        Me._optJi_2.TabIndex = 21
        Me._optJi_2.Tag = "2"
        Me._optJi_2.Text = "2"
        Me._optJi_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optJi_2.UseVisualStyleBackColor = False
        '
        '_optJi_3
        '
        Me._optJi_3.Appearance = System.Windows.Forms.Appearance.Button
        Me._optJi_3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optJi_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._optJi_3.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optJi_3.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._optJi_3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optJi_3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me._optJi_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optJi_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optJi_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optJi_3.Location = New System.Drawing.Point(288, 152)
        Me._optJi_3.Name = "_optJi_3"
        Me._optJi_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optJi_3.Size = New System.Drawing.Size(49, 49)
        Me._optJi_3.TabIndex = 20
        Me._optJi_3.Tag = "3"
        Me._optJi_3.Text = "3"
        Me._optJi_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optJi_3.UseVisualStyleBackColor = False
        '
        '_optJi_4
        '
        Me._optJi_4.Appearance = System.Windows.Forms.Appearance.Button
        Me._optJi_4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optJi_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._optJi_4.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optJi_4.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._optJi_4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optJi_4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me._optJi_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optJi_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optJi_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optJi_4.Location = New System.Drawing.Point(272, 216)
        Me._optJi_4.Name = "_optJi_4"
        Me._optJi_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optJi_4.Size = New System.Drawing.Size(49, 49)
        Me._optJi_4.TabIndex = 19
        Me._optJi_4.Tag = "4"
        Me._optJi_4.Text = "4"
        Me._optJi_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optJi_4.UseVisualStyleBackColor = False
        '
        '_optJi_5
        '
        Me._optJi_5.Appearance = System.Windows.Forms.Appearance.Button
        Me._optJi_5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optJi_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._optJi_5.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optJi_5.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._optJi_5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optJi_5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me._optJi_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optJi_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optJi_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optJi_5.Location = New System.Drawing.Point(216, 272)
        Me._optJi_5.Name = "_optJi_5"
        Me._optJi_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optJi_5.Size = New System.Drawing.Size(49, 49)
        Me._optJi_5.TabIndex = 18
        Me._optJi_5.Tag = "5"
        Me._optJi_5.Text = "5"
        Me._optJi_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optJi_5.UseVisualStyleBackColor = False
        '
        '_optJi_6
        '
        Me._optJi_6.Appearance = System.Windows.Forms.Appearance.Button
        Me._optJi_6.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optJi_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._optJi_6.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optJi_6.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._optJi_6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optJi_6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me._optJi_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optJi_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optJi_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optJi_6.Location = New System.Drawing.Point(152, 288)
        Me._optJi_6.Name = "_optJi_6"
        Me._optJi_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optJi_6.Size = New System.Drawing.Size(49, 49)
        Me._optJi_6.TabIndex = 17
        Me._optJi_6.Tag = "6"
        Me._optJi_6.Text = "6"
        Me._optJi_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optJi_6.UseVisualStyleBackColor = False
        '
        '_optJi_7
        '
        Me._optJi_7.Appearance = System.Windows.Forms.Appearance.Button
        Me._optJi_7.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optJi_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._optJi_7.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optJi_7.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._optJi_7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optJi_7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me._optJi_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optJi_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optJi_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optJi_7.Location = New System.Drawing.Point(88, 272)
        Me._optJi_7.Name = "_optJi_7"
        Me._optJi_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optJi_7.Size = New System.Drawing.Size(49, 49)
        Me._optJi_7.TabIndex = 16
        Me._optJi_7.Tag = "7"
        Me._optJi_7.Text = "7"
        Me._optJi_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optJi_7.UseVisualStyleBackColor = False
        '
        '_optJi_8
        '
        Me._optJi_8.Appearance = System.Windows.Forms.Appearance.Button
        Me._optJi_8.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optJi_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._optJi_8.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optJi_8.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._optJi_8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optJi_8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me._optJi_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optJi_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optJi_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optJi_8.Location = New System.Drawing.Point(32, 216)
        Me._optJi_8.Name = "_optJi_8"
        Me._optJi_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optJi_8.Size = New System.Drawing.Size(49, 49)
        Me._optJi_8.TabIndex = 15
        Me._optJi_8.Tag = "8"
        Me._optJi_8.Text = "8"
        Me._optJi_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optJi_8.UseVisualStyleBackColor = False
        '
        '_optJi_9
        '
        Me._optJi_9.Appearance = System.Windows.Forms.Appearance.Button
        Me._optJi_9.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optJi_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._optJi_9.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optJi_9.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._optJi_9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optJi_9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me._optJi_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optJi_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optJi_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optJi_9.Location = New System.Drawing.Point(16, 152)
        Me._optJi_9.Name = "_optJi_9"
        Me._optJi_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optJi_9.Size = New System.Drawing.Size(49, 49)
        Me._optJi_9.TabIndex = 14
        Me._optJi_9.Tag = "9"
        Me._optJi_9.Text = "9"
        Me._optJi_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optJi_9.UseVisualStyleBackColor = False
        '
        '_optJi_10
        '
        Me._optJi_10.Appearance = System.Windows.Forms.Appearance.Button
        Me._optJi_10.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optJi_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._optJi_10.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optJi_10.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._optJi_10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optJi_10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me._optJi_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optJi_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optJi_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optJi_10.Location = New System.Drawing.Point(32, 88)
        Me._optJi_10.Name = "_optJi_10"
        Me._optJi_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optJi_10.Size = New System.Drawing.Size(49, 49)
        Me._optJi_10.TabIndex = 13
        Me._optJi_10.Tag = "10"
        Me._optJi_10.Text = "10"
        Me._optJi_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optJi_10.UseVisualStyleBackColor = False
        '
        '_optJi_11
        '
        Me._optJi_11.Appearance = System.Windows.Forms.Appearance.Button
        Me._optJi_11.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optJi_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._optJi_11.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optJi_11.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._optJi_11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optJi_11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        Me._optJi_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optJi_11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optJi_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optJi_11.Location = New System.Drawing.Point(88, 32)
        Me._optJi_11.Name = "_optJi_11"
        Me._optJi_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optJi_11.Size = New System.Drawing.Size(49, 49)
        Me._optJi_11.TabIndex = 12
        Me._optJi_11.Tag = "11"
        Me._optJi_11.Text = "11"
        Me._optJi_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optJi_11.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Frame1.Controls.Add(Me._optAMPM_1)
        Me.Frame1.Controls.Add(Me._optAMPM_0)
        Me.Frame1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(128, 104)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(105, 137)
        Me.Frame1.TabIndex = 9
        Me.Frame1.Text = "Frame1"
        '
        '_optAMPM_1
        '
        Me._optAMPM_1.Appearance = System.Windows.Forms.Appearance.Button
        Me._optAMPM_1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optAMPM_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optAMPM_1.FlatAppearance.BorderColor = System.Drawing.SystemColors.ButtonFace
        Me._optAMPM_1.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._optAMPM_1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optAMPM_1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._optAMPM_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optAMPM_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optAMPM_1.Location = New System.Drawing.Point(16, 80)
        Me._optAMPM_1.Name = "_optAMPM_1"
        Me._optAMPM_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optAMPM_1.Size = New System.Drawing.Size(65, 49)
        Me._optAMPM_1.TabIndex = 11
        Me._optAMPM_1.Text = "PM"
        Me._optAMPM_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optAMPM_1.UseVisualStyleBackColor = False
        '
        '_optAMPM_0
        '
        Me._optAMPM_0.Appearance = System.Windows.Forms.Appearance.Button
        Me._optAMPM_0.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optAMPM_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optAMPM_0.FlatAppearance.BorderColor = System.Drawing.SystemColors.ButtonFace
        Me._optAMPM_0.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._optAMPM_0.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optAMPM_0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._optAMPM_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optAMPM_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optAMPM_0.Location = New System.Drawing.Point(16, 16)
        Me._optAMPM_0.Name = "_optAMPM_0"
        Me._optAMPM_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optAMPM_0.Size = New System.Drawing.Size(65, 49)
        Me._optAMPM_0.TabIndex = 10
        Me._optAMPM_0.Text = "AM"
        Me._optAMPM_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optAMPM_0.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(16, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(57, 17)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "-時間-"
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(664, 560)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(113, 57)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(664, 480)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(113, 57)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "登録する"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(526, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(65, 17)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "現在時刻："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(178, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(119, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "配達指定時間："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtpYoTime2
        '
        Me.dtpYoTime2.CustomFormat = "yyyy/MM/dd HH:mm"
        Me.dtpYoTime2.Font = New System.Drawing.Font("MS UI Gothic", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtpYoTime2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpYoTime2.Location = New System.Drawing.Point(300, 12)
        Me.dtpYoTime2.Name = "dtpYoTime2"
        Me.dtpYoTime2.Size = New System.Drawing.Size(191, 25)
        Me.dtpYoTime2.TabIndex = 8
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTime.Location = New System.Drawing.Point(591, 17)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(128, 14)
        Me.lblTime.TabIndex = 9
        Me.lblTime.Text = "2010/09/21 23:22"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Picture3
        '
        Me.Picture3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Picture3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture3.Controls.Add(Me._optFungo_22)
        Me.Picture3.Controls.Add(Me._optFungo_16)
        Me.Picture3.Controls.Add(Me._optFungo_10)
        Me.Picture3.Controls.Add(Me._optFungo_9)
        Me.Picture3.Controls.Add(Me._optFungo_8)
        Me.Picture3.Controls.Add(Me._optFungo_7)
        Me.Picture3.Controls.Add(Me._optFungo_6)
        Me.Picture3.Controls.Add(Me._optFungo_5)
        Me.Picture3.Controls.Add(Me._optFungo_4)
        Me.Picture3.Controls.Add(Me._optFungo_3)
        Me.Picture3.Controls.Add(Me._optFungo_2)
        Me.Picture3.Controls.Add(Me._optFungo_1)
        Me.Picture3.Controls.Add(Me._optFungo_0)
        Me.Picture3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture3.Location = New System.Drawing.Point(16, 24)
        Me.Picture3.Name = "Picture3"
        Me.Picture3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture3.Size = New System.Drawing.Size(593, 121)
        Me.Picture3.TabIndex = 39
        Me.Picture3.TabStop = True
        '
        '_optFungo_22
        '
        Me._optFungo_22.Appearance = System.Windows.Forms.Appearance.Button
        Me._optFungo_22.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optFungo_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFungo_22.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optFungo_22.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me._optFungo_22.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optFungo_22.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me._optFungo_22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optFungo_22.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optFungo_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFungo_22.Location = New System.Drawing.Point(520, 8)
        Me._optFungo_22.Name = "_optFungo_22"
        Me._optFungo_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFungo_22.Size = New System.Drawing.Size(57, 41)
        Me._optFungo_22.TabIndex = 52
        Me._optFungo_22.TabStop = True
        Me._optFungo_22.Tag = "22"
        Me._optFungo_22.Text = "120"
        Me._optFungo_22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optFungo_22.UseVisualStyleBackColor = False
        '
        '_optFungo_16
        '
        Me._optFungo_16.Appearance = System.Windows.Forms.Appearance.Button
        Me._optFungo_16.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optFungo_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFungo_16.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optFungo_16.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me._optFungo_16.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optFungo_16.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me._optFungo_16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optFungo_16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optFungo_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFungo_16.Location = New System.Drawing.Point(448, 8)
        Me._optFungo_16.Name = "_optFungo_16"
        Me._optFungo_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFungo_16.Size = New System.Drawing.Size(57, 41)
        Me._optFungo_16.TabIndex = 51
        Me._optFungo_16.TabStop = True
        Me._optFungo_16.Tag = "16"
        Me._optFungo_16.Text = "90"
        Me._optFungo_16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optFungo_16.UseVisualStyleBackColor = False
        '
        '_optFungo_10
        '
        Me._optFungo_10.Appearance = System.Windows.Forms.Appearance.Button
        Me._optFungo_10.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optFungo_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFungo_10.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optFungo_10.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me._optFungo_10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optFungo_10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me._optFungo_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optFungo_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optFungo_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFungo_10.Location = New System.Drawing.Point(376, 8)
        Me._optFungo_10.Name = "_optFungo_10"
        Me._optFungo_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFungo_10.Size = New System.Drawing.Size(57, 41)
        Me._optFungo_10.TabIndex = 50
        Me._optFungo_10.TabStop = True
        Me._optFungo_10.Tag = "10"
        Me._optFungo_10.Text = "60"
        Me._optFungo_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optFungo_10.UseVisualStyleBackColor = False
        '
        '_optFungo_9
        '
        Me._optFungo_9.Appearance = System.Windows.Forms.Appearance.Button
        Me._optFungo_9.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optFungo_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFungo_9.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optFungo_9.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me._optFungo_9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optFungo_9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me._optFungo_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optFungo_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optFungo_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFungo_9.Location = New System.Drawing.Point(304, 64)
        Me._optFungo_9.Name = "_optFungo_9"
        Me._optFungo_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFungo_9.Size = New System.Drawing.Size(57, 41)
        Me._optFungo_9.TabIndex = 49
        Me._optFungo_9.TabStop = True
        Me._optFungo_9.Tag = "9"
        Me._optFungo_9.Text = "55"
        Me._optFungo_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optFungo_9.UseVisualStyleBackColor = False
        '
        '_optFungo_8
        '
        Me._optFungo_8.Appearance = System.Windows.Forms.Appearance.Button
        Me._optFungo_8.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optFungo_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFungo_8.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optFungo_8.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me._optFungo_8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optFungo_8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me._optFungo_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optFungo_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optFungo_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFungo_8.Location = New System.Drawing.Point(304, 8)
        Me._optFungo_8.Name = "_optFungo_8"
        Me._optFungo_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFungo_8.Size = New System.Drawing.Size(57, 41)
        Me._optFungo_8.TabIndex = 48
        Me._optFungo_8.TabStop = True
        Me._optFungo_8.Tag = "8"
        Me._optFungo_8.Text = "50"
        Me._optFungo_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optFungo_8.UseVisualStyleBackColor = False
        '
        '_optFungo_7
        '
        Me._optFungo_7.Appearance = System.Windows.Forms.Appearance.Button
        Me._optFungo_7.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optFungo_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFungo_7.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optFungo_7.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me._optFungo_7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optFungo_7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me._optFungo_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optFungo_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optFungo_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFungo_7.Location = New System.Drawing.Point(232, 64)
        Me._optFungo_7.Name = "_optFungo_7"
        Me._optFungo_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFungo_7.Size = New System.Drawing.Size(57, 41)
        Me._optFungo_7.TabIndex = 47
        Me._optFungo_7.TabStop = True
        Me._optFungo_7.Tag = "7"
        Me._optFungo_7.Text = "45"
        Me._optFungo_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optFungo_7.UseVisualStyleBackColor = False
        '
        '_optFungo_6
        '
        Me._optFungo_6.Appearance = System.Windows.Forms.Appearance.Button
        Me._optFungo_6.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optFungo_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFungo_6.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optFungo_6.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me._optFungo_6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optFungo_6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me._optFungo_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optFungo_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optFungo_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFungo_6.Location = New System.Drawing.Point(232, 8)
        Me._optFungo_6.Name = "_optFungo_6"
        Me._optFungo_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFungo_6.Size = New System.Drawing.Size(57, 41)
        Me._optFungo_6.TabIndex = 46
        Me._optFungo_6.TabStop = True
        Me._optFungo_6.Tag = "6"
        Me._optFungo_6.Text = "40"
        Me._optFungo_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optFungo_6.UseVisualStyleBackColor = False
        '
        '_optFungo_5
        '
        Me._optFungo_5.Appearance = System.Windows.Forms.Appearance.Button
        Me._optFungo_5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optFungo_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFungo_5.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optFungo_5.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me._optFungo_5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optFungo_5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me._optFungo_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optFungo_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optFungo_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFungo_5.Location = New System.Drawing.Point(160, 64)
        Me._optFungo_5.Name = "_optFungo_5"
        Me._optFungo_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFungo_5.Size = New System.Drawing.Size(57, 41)
        Me._optFungo_5.TabIndex = 45
        Me._optFungo_5.TabStop = True
        Me._optFungo_5.Tag = "5"
        Me._optFungo_5.Text = "35"
        Me._optFungo_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optFungo_5.UseVisualStyleBackColor = False
        '
        '_optFungo_4
        '
        Me._optFungo_4.Appearance = System.Windows.Forms.Appearance.Button
        Me._optFungo_4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optFungo_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFungo_4.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optFungo_4.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me._optFungo_4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optFungo_4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me._optFungo_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optFungo_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optFungo_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFungo_4.Location = New System.Drawing.Point(160, 8)
        Me._optFungo_4.Name = "_optFungo_4"
        Me._optFungo_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFungo_4.Size = New System.Drawing.Size(57, 41)
        Me._optFungo_4.TabIndex = 44
        Me._optFungo_4.TabStop = True
        Me._optFungo_4.Tag = "4"
        Me._optFungo_4.Text = "30"
        Me._optFungo_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optFungo_4.UseVisualStyleBackColor = False
        '
        '_optFungo_3
        '
        Me._optFungo_3.Appearance = System.Windows.Forms.Appearance.Button
        Me._optFungo_3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optFungo_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFungo_3.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optFungo_3.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me._optFungo_3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optFungo_3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me._optFungo_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optFungo_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optFungo_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFungo_3.Location = New System.Drawing.Point(88, 64)
        Me._optFungo_3.Name = "_optFungo_3"
        Me._optFungo_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFungo_3.Size = New System.Drawing.Size(57, 41)
        Me._optFungo_3.TabIndex = 43
        Me._optFungo_3.TabStop = True
        Me._optFungo_3.Tag = "3"
        Me._optFungo_3.Text = "25"
        Me._optFungo_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optFungo_3.UseVisualStyleBackColor = False
        '
        '_optFungo_2
        '
        Me._optFungo_2.Appearance = System.Windows.Forms.Appearance.Button
        Me._optFungo_2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optFungo_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFungo_2.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optFungo_2.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me._optFungo_2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optFungo_2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me._optFungo_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optFungo_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optFungo_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFungo_2.Location = New System.Drawing.Point(88, 8)
        Me._optFungo_2.Name = "_optFungo_2"
        Me._optFungo_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFungo_2.Size = New System.Drawing.Size(57, 41)
        Me._optFungo_2.TabIndex = 42
        Me._optFungo_2.TabStop = True
        Me._optFungo_2.Tag = "2"
        Me._optFungo_2.Text = "20"
        Me._optFungo_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optFungo_2.UseVisualStyleBackColor = False
        '
        '_optFungo_1
        '
        Me._optFungo_1.Appearance = System.Windows.Forms.Appearance.Button
        Me._optFungo_1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optFungo_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFungo_1.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optFungo_1.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me._optFungo_1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optFungo_1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me._optFungo_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optFungo_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optFungo_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFungo_1.Location = New System.Drawing.Point(16, 64)
        Me._optFungo_1.Name = "_optFungo_1"
        Me._optFungo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFungo_1.Size = New System.Drawing.Size(57, 41)
        Me._optFungo_1.TabIndex = 41
        Me._optFungo_1.TabStop = True
        Me._optFungo_1.Tag = "1"
        Me._optFungo_1.Text = "15"
        Me._optFungo_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optFungo_1.UseVisualStyleBackColor = False
        '
        '_optFungo_0
        '
        Me._optFungo_0.Appearance = System.Windows.Forms.Appearance.Button
        Me._optFungo_0.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._optFungo_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFungo_0.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me._optFungo_0.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me._optFungo_0.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._optFungo_0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me._optFungo_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._optFungo_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optFungo_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFungo_0.Location = New System.Drawing.Point(16, 8)
        Me._optFungo_0.Name = "_optFungo_0"
        Me._optFungo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFungo_0.Size = New System.Drawing.Size(57, 41)
        Me._optFungo_0.TabIndex = 40
        Me._optFungo_0.TabStop = True
        Me._optFungo_0.Tag = "0"
        Me._optFungo_0.Text = "10"
        Me._optFungo_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._optFungo_0.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Picture3)
        Me.Frame2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(16, 464)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(625, 161)
        Me.Frame2.TabIndex = 5
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "何分後設定"
        '
        'frmOrderTime
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(798, 646)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.dtpYoTime2)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOrderTime"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "配達時間の入力"
        Me.Frame5.ResumeLayout(False)
        Me.Picture2.ResumeLayout(False)
        Me.Picture1.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Picture3.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dtpYoTime2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
	Public WithEvents Picture3 As System.Windows.Forms.Panel
	Public WithEvents _optFungo_22 As System.Windows.Forms.RadioButton
	Public WithEvents _optFungo_16 As System.Windows.Forms.RadioButton
	Public WithEvents _optFungo_10 As System.Windows.Forms.RadioButton
	Public WithEvents _optFungo_9 As System.Windows.Forms.RadioButton
	Public WithEvents _optFungo_8 As System.Windows.Forms.RadioButton
	Public WithEvents _optFungo_7 As System.Windows.Forms.RadioButton
	Public WithEvents _optFungo_6 As System.Windows.Forms.RadioButton
	Public WithEvents _optFungo_5 As System.Windows.Forms.RadioButton
	Public WithEvents _optFungo_4 As System.Windows.Forms.RadioButton
	Public WithEvents _optFungo_3 As System.Windows.Forms.RadioButton
	Public WithEvents _optFungo_2 As System.Windows.Forms.RadioButton
	Public WithEvents _optFungo_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optFungo_0 As System.Windows.Forms.RadioButton
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
#End Region
End Class
