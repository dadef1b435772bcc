<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrderSub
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
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdGo As System.Windows.Forms.Button
	Public WithEvents _cmd50_176 As System.Windows.Forms.Button
	Public WithEvents _cmd50_172 As System.Windows.Forms.Button
	Public WithEvents _cmd50_173 As System.Windows.Forms.Button
	Public WithEvents _cmd50_175 As System.Windows.Forms.Button
	Public WithEvents _cmd50_174 As System.Windows.Forms.Button
	Public WithEvents _cmd50_167 As System.Windows.Forms.Button
	Public WithEvents _cmd50_168 As System.Windows.Forms.Button
	Public WithEvents _cmd50_170 As System.Windows.Forms.Button
	Public WithEvents _cmd50_171 As System.Windows.Forms.Button
	Public WithEvents _cmd50_169 As System.Windows.Forms.Button
	Public WithEvents cmdMojiClear As System.Windows.Forms.Button
	Public WithEvents txtMojiSearch As System.Windows.Forms.TextBox
	Public WithEvents _cmd50_185 As System.Windows.Forms.Button
	Public WithEvents _cmd50_166 As System.Windows.Forms.Button
	Public WithEvents _cmd50_223 As System.Windows.Forms.Button
	Public WithEvents _cmd50_222 As System.Windows.Forms.Button
	Public WithEvents _cmd50_221 As System.Windows.Forms.Button
	Public WithEvents _cmd50_220 As System.Windows.Forms.Button
	Public WithEvents _cmd50_219 As System.Windows.Forms.Button
	Public WithEvents _cmd50_218 As System.Windows.Forms.Button
	Public WithEvents _cmd50_217 As System.Windows.Forms.Button
	Public WithEvents _cmd50_216 As System.Windows.Forms.Button
	Public WithEvents _cmd50_215 As System.Windows.Forms.Button
	Public WithEvents _cmd50_214 As System.Windows.Forms.Button
	Public WithEvents _cmd50_213 As System.Windows.Forms.Button
	Public WithEvents _cmd50_212 As System.Windows.Forms.Button
	Public WithEvents _cmd50_211 As System.Windows.Forms.Button
	Public WithEvents _cmd50_210 As System.Windows.Forms.Button
	Public WithEvents _cmd50_209 As System.Windows.Forms.Button
	Public WithEvents _cmd50_208 As System.Windows.Forms.Button
	Public WithEvents _cmd50_207 As System.Windows.Forms.Button
	Public WithEvents _cmd50_206 As System.Windows.Forms.Button
	Public WithEvents _cmd50_205 As System.Windows.Forms.Button
	Public WithEvents _cmd50_204 As System.Windows.Forms.Button
	Public WithEvents _cmd50_203 As System.Windows.Forms.Button
	Public WithEvents _cmd50_202 As System.Windows.Forms.Button
	Public WithEvents _cmd50_201 As System.Windows.Forms.Button
	Public WithEvents _cmd50_200 As System.Windows.Forms.Button
	Public WithEvents _cmd50_199 As System.Windows.Forms.Button
	Public WithEvents _cmd50_198 As System.Windows.Forms.Button
	Public WithEvents _cmd50_197 As System.Windows.Forms.Button
	Public WithEvents _cmd50_196 As System.Windows.Forms.Button
	Public WithEvents _cmd50_195 As System.Windows.Forms.Button
	Public WithEvents _cmd50_194 As System.Windows.Forms.Button
	Public WithEvents _cmd50_193 As System.Windows.Forms.Button
	Public WithEvents _cmd50_192 As System.Windows.Forms.Button
	Public WithEvents _cmd50_191 As System.Windows.Forms.Button
	Public WithEvents _cmd50_190 As System.Windows.Forms.Button
	Public WithEvents _cmd50_189 As System.Windows.Forms.Button
	Public WithEvents _cmd50_188 As System.Windows.Forms.Button
	Public WithEvents _cmd50_187 As System.Windows.Forms.Button
	Public WithEvents _cmd50_186 As System.Windows.Forms.Button
	Public WithEvents _cmd50_184 As System.Windows.Forms.Button
	Public WithEvents _cmd50_183 As System.Windows.Forms.Button
	Public WithEvents _cmd50_182 As System.Windows.Forms.Button
	Public WithEvents _cmd50_181 As System.Windows.Forms.Button
	Public WithEvents _cmd50_180 As System.Windows.Forms.Button
	Public WithEvents _cmd50_179 As System.Windows.Forms.Button
	Public WithEvents _cmd50_178 As System.Windows.Forms.Button
	Public WithEvents _cmd50_177 As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents _lblTop_9 As System.Windows.Forms.Label
	Public WithEvents _lblTop_8 As System.Windows.Forms.Label
	Public WithEvents _lblTop_7 As System.Windows.Forms.Label
	Public WithEvents _lblTop_6 As System.Windows.Forms.Label
	Public WithEvents _lblTop_5 As System.Windows.Forms.Label
	Public WithEvents _lblTop_4 As System.Windows.Forms.Label
	Public WithEvents _lblTop_3 As System.Windows.Forms.Label
	Public WithEvents _lblTop_2 As System.Windows.Forms.Label
	Public WithEvents _lblTop_1 As System.Windows.Forms.Label
	Public WithEvents _lblTop_0 As System.Windows.Forms.Label
	Public WithEvents fra50Search As System.Windows.Forms.GroupBox
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdGo = New System.Windows.Forms.Button
        Me.fra50Search = New System.Windows.Forms.GroupBox
        Me.cmdMojiAllClear = New System.Windows.Forms.Button
        Me._cmd50_176 = New System.Windows.Forms.Button
        Me._cmd50_172 = New System.Windows.Forms.Button
        Me._cmd50_173 = New System.Windows.Forms.Button
        Me._cmd50_175 = New System.Windows.Forms.Button
        Me._cmd50_174 = New System.Windows.Forms.Button
        Me._cmd50_167 = New System.Windows.Forms.Button
        Me._cmd50_168 = New System.Windows.Forms.Button
        Me._cmd50_170 = New System.Windows.Forms.Button
        Me._cmd50_171 = New System.Windows.Forms.Button
        Me._cmd50_169 = New System.Windows.Forms.Button
        Me.cmdMojiClear = New System.Windows.Forms.Button
        Me.txtMojiSearch = New System.Windows.Forms.TextBox
        Me._cmd50_185 = New System.Windows.Forms.Button
        Me._cmd50_166 = New System.Windows.Forms.Button
        Me._cmd50_223 = New System.Windows.Forms.Button
        Me._cmd50_222 = New System.Windows.Forms.Button
        Me._cmd50_221 = New System.Windows.Forms.Button
        Me._cmd50_220 = New System.Windows.Forms.Button
        Me._cmd50_219 = New System.Windows.Forms.Button
        Me._cmd50_218 = New System.Windows.Forms.Button
        Me._cmd50_217 = New System.Windows.Forms.Button
        Me._cmd50_216 = New System.Windows.Forms.Button
        Me._cmd50_215 = New System.Windows.Forms.Button
        Me._cmd50_214 = New System.Windows.Forms.Button
        Me._cmd50_213 = New System.Windows.Forms.Button
        Me._cmd50_212 = New System.Windows.Forms.Button
        Me._cmd50_211 = New System.Windows.Forms.Button
        Me._cmd50_210 = New System.Windows.Forms.Button
        Me._cmd50_209 = New System.Windows.Forms.Button
        Me._cmd50_208 = New System.Windows.Forms.Button
        Me._cmd50_207 = New System.Windows.Forms.Button
        Me._cmd50_206 = New System.Windows.Forms.Button
        Me._cmd50_205 = New System.Windows.Forms.Button
        Me._cmd50_204 = New System.Windows.Forms.Button
        Me._cmd50_203 = New System.Windows.Forms.Button
        Me._cmd50_202 = New System.Windows.Forms.Button
        Me._cmd50_201 = New System.Windows.Forms.Button
        Me._cmd50_200 = New System.Windows.Forms.Button
        Me._cmd50_199 = New System.Windows.Forms.Button
        Me._cmd50_198 = New System.Windows.Forms.Button
        Me._cmd50_197 = New System.Windows.Forms.Button
        Me._cmd50_196 = New System.Windows.Forms.Button
        Me._cmd50_195 = New System.Windows.Forms.Button
        Me._cmd50_194 = New System.Windows.Forms.Button
        Me._cmd50_193 = New System.Windows.Forms.Button
        Me._cmd50_192 = New System.Windows.Forms.Button
        Me._cmd50_191 = New System.Windows.Forms.Button
        Me._cmd50_190 = New System.Windows.Forms.Button
        Me._cmd50_189 = New System.Windows.Forms.Button
        Me._cmd50_188 = New System.Windows.Forms.Button
        Me._cmd50_187 = New System.Windows.Forms.Button
        Me._cmd50_186 = New System.Windows.Forms.Button
        Me._cmd50_184 = New System.Windows.Forms.Button
        Me._cmd50_183 = New System.Windows.Forms.Button
        Me._cmd50_182 = New System.Windows.Forms.Button
        Me._cmd50_181 = New System.Windows.Forms.Button
        Me._cmd50_180 = New System.Windows.Forms.Button
        Me._cmd50_179 = New System.Windows.Forms.Button
        Me._cmd50_178 = New System.Windows.Forms.Button
        Me._cmd50_177 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me._lblTop_9 = New System.Windows.Forms.Label
        Me._lblTop_8 = New System.Windows.Forms.Label
        Me._lblTop_7 = New System.Windows.Forms.Label
        Me._lblTop_6 = New System.Windows.Forms.Label
        Me._lblTop_5 = New System.Windows.Forms.Label
        Me._lblTop_4 = New System.Windows.Forms.Label
        Me._lblTop_3 = New System.Windows.Forms.Label
        Me._lblTop_2 = New System.Windows.Forms.Label
        Me._lblTop_1 = New System.Windows.Forms.Label
        Me._lblTop_0 = New System.Windows.Forms.Label
        Me.dgvCust = New System.Windows.Forms.DataGridView
        Me.fra50Search.SuspendLayout()
        CType(Me.dgvCust, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(307, 435)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(81, 25)
        Me.cmdCancel.TabIndex = 62
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdGo
        '
        Me.cmdGo.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGo.Enabled = False
        Me.cmdGo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGo.Location = New System.Drawing.Point(213, 435)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGo.Size = New System.Drawing.Size(81, 25)
        Me.cmdGo.TabIndex = 61
        Me.cmdGo.Text = "顧客入力"
        Me.cmdGo.UseVisualStyleBackColor = False
        '
        'fra50Search
        '
        Me.fra50Search.BackColor = System.Drawing.SystemColors.Control
        Me.fra50Search.Controls.Add(Me.cmdMojiAllClear)
        Me.fra50Search.Controls.Add(Me._cmd50_176)
        Me.fra50Search.Controls.Add(Me._cmd50_172)
        Me.fra50Search.Controls.Add(Me._cmd50_173)
        Me.fra50Search.Controls.Add(Me._cmd50_175)
        Me.fra50Search.Controls.Add(Me._cmd50_174)
        Me.fra50Search.Controls.Add(Me._cmd50_167)
        Me.fra50Search.Controls.Add(Me._cmd50_168)
        Me.fra50Search.Controls.Add(Me._cmd50_170)
        Me.fra50Search.Controls.Add(Me._cmd50_171)
        Me.fra50Search.Controls.Add(Me._cmd50_169)
        Me.fra50Search.Controls.Add(Me.cmdMojiClear)
        Me.fra50Search.Controls.Add(Me.txtMojiSearch)
        Me.fra50Search.Controls.Add(Me._cmd50_185)
        Me.fra50Search.Controls.Add(Me._cmd50_166)
        Me.fra50Search.Controls.Add(Me._cmd50_223)
        Me.fra50Search.Controls.Add(Me._cmd50_222)
        Me.fra50Search.Controls.Add(Me._cmd50_221)
        Me.fra50Search.Controls.Add(Me._cmd50_220)
        Me.fra50Search.Controls.Add(Me._cmd50_219)
        Me.fra50Search.Controls.Add(Me._cmd50_218)
        Me.fra50Search.Controls.Add(Me._cmd50_217)
        Me.fra50Search.Controls.Add(Me._cmd50_216)
        Me.fra50Search.Controls.Add(Me._cmd50_215)
        Me.fra50Search.Controls.Add(Me._cmd50_214)
        Me.fra50Search.Controls.Add(Me._cmd50_213)
        Me.fra50Search.Controls.Add(Me._cmd50_212)
        Me.fra50Search.Controls.Add(Me._cmd50_211)
        Me.fra50Search.Controls.Add(Me._cmd50_210)
        Me.fra50Search.Controls.Add(Me._cmd50_209)
        Me.fra50Search.Controls.Add(Me._cmd50_208)
        Me.fra50Search.Controls.Add(Me._cmd50_207)
        Me.fra50Search.Controls.Add(Me._cmd50_206)
        Me.fra50Search.Controls.Add(Me._cmd50_205)
        Me.fra50Search.Controls.Add(Me._cmd50_204)
        Me.fra50Search.Controls.Add(Me._cmd50_203)
        Me.fra50Search.Controls.Add(Me._cmd50_202)
        Me.fra50Search.Controls.Add(Me._cmd50_201)
        Me.fra50Search.Controls.Add(Me._cmd50_200)
        Me.fra50Search.Controls.Add(Me._cmd50_199)
        Me.fra50Search.Controls.Add(Me._cmd50_198)
        Me.fra50Search.Controls.Add(Me._cmd50_197)
        Me.fra50Search.Controls.Add(Me._cmd50_196)
        Me.fra50Search.Controls.Add(Me._cmd50_195)
        Me.fra50Search.Controls.Add(Me._cmd50_194)
        Me.fra50Search.Controls.Add(Me._cmd50_193)
        Me.fra50Search.Controls.Add(Me._cmd50_192)
        Me.fra50Search.Controls.Add(Me._cmd50_191)
        Me.fra50Search.Controls.Add(Me._cmd50_190)
        Me.fra50Search.Controls.Add(Me._cmd50_189)
        Me.fra50Search.Controls.Add(Me._cmd50_188)
        Me.fra50Search.Controls.Add(Me._cmd50_187)
        Me.fra50Search.Controls.Add(Me._cmd50_186)
        Me.fra50Search.Controls.Add(Me._cmd50_184)
        Me.fra50Search.Controls.Add(Me._cmd50_183)
        Me.fra50Search.Controls.Add(Me._cmd50_182)
        Me.fra50Search.Controls.Add(Me._cmd50_181)
        Me.fra50Search.Controls.Add(Me._cmd50_180)
        Me.fra50Search.Controls.Add(Me._cmd50_179)
        Me.fra50Search.Controls.Add(Me._cmd50_178)
        Me.fra50Search.Controls.Add(Me._cmd50_177)
        Me.fra50Search.Controls.Add(Me.Label1)
        Me.fra50Search.Controls.Add(Me._lblTop_9)
        Me.fra50Search.Controls.Add(Me._lblTop_8)
        Me.fra50Search.Controls.Add(Me._lblTop_7)
        Me.fra50Search.Controls.Add(Me._lblTop_6)
        Me.fra50Search.Controls.Add(Me._lblTop_5)
        Me.fra50Search.Controls.Add(Me._lblTop_4)
        Me.fra50Search.Controls.Add(Me._lblTop_3)
        Me.fra50Search.Controls.Add(Me._lblTop_2)
        Me.fra50Search.Controls.Add(Me._lblTop_1)
        Me.fra50Search.Controls.Add(Me._lblTop_0)
        Me.fra50Search.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fra50Search.Location = New System.Drawing.Point(8, 196)
        Me.fra50Search.Name = "fra50Search"
        Me.fra50Search.Padding = New System.Windows.Forms.Padding(0)
        Me.fra50Search.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fra50Search.Size = New System.Drawing.Size(393, 232)
        Me.fra50Search.TabIndex = 2
        Me.fra50Search.TabStop = False
        Me.fra50Search.Text = "顧客名を50音で検索"
        '
        'cmdMojiAllClear
        '
        Me.cmdMojiAllClear.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMojiAllClear.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdMojiAllClear.Enabled = False
        Me.cmdMojiAllClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMojiAllClear.Location = New System.Drawing.Point(315, 20)
        Me.cmdMojiAllClear.Name = "cmdMojiAllClear"
        Me.cmdMojiAllClear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdMojiAllClear.Size = New System.Drawing.Size(63, 22)
        Me.cmdMojiAllClear.TabIndex = 64
        Me.cmdMojiAllClear.Text = "<<"
        Me.cmdMojiAllClear.UseVisualStyleBackColor = False
        '
        '_cmd50_176
        '
        Me._cmd50_176.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_176.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_176.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_176.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_176.Location = New System.Drawing.Point(353, 192)
        Me._cmd50_176.Name = "_cmd50_176"
        Me._cmd50_176.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_176.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_176.TabIndex = 60
        Me._cmd50_176.Tag = "176"
        Me._cmd50_176.Text = "-"
        Me._cmd50_176.UseVisualStyleBackColor = False
        '
        '_cmd50_172
        '
        Me._cmd50_172.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_172.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_172.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_172.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_172.Location = New System.Drawing.Point(353, 68)
        Me._cmd50_172.Name = "_cmd50_172"
        Me._cmd50_172.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_172.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_172.TabIndex = 56
        Me._cmd50_172.Tag = "172"
        Me._cmd50_172.Text = "ャ"
        Me._cmd50_172.UseVisualStyleBackColor = False
        '
        '_cmd50_173
        '
        Me._cmd50_173.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_173.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_173.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_173.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_173.Location = New System.Drawing.Point(353, 99)
        Me._cmd50_173.Name = "_cmd50_173"
        Me._cmd50_173.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_173.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_173.TabIndex = 57
        Me._cmd50_173.Tag = "173"
        Me._cmd50_173.Text = "ュ"
        Me._cmd50_173.UseVisualStyleBackColor = False
        '
        '_cmd50_175
        '
        Me._cmd50_175.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_175.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_175.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_175.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_175.Location = New System.Drawing.Point(353, 161)
        Me._cmd50_175.Name = "_cmd50_175"
        Me._cmd50_175.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_175.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_175.TabIndex = 59
        Me._cmd50_175.Tag = "175"
        Me._cmd50_175.Text = "ッ"
        Me._cmd50_175.UseVisualStyleBackColor = False
        '
        '_cmd50_174
        '
        Me._cmd50_174.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_174.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_174.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_174.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_174.Location = New System.Drawing.Point(353, 130)
        Me._cmd50_174.Name = "_cmd50_174"
        Me._cmd50_174.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_174.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_174.TabIndex = 58
        Me._cmd50_174.Tag = "174"
        Me._cmd50_174.Text = "ョ"
        Me._cmd50_174.UseVisualStyleBackColor = False
        '
        '_cmd50_167
        '
        Me._cmd50_167.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_167.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_167.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_167.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_167.Location = New System.Drawing.Point(322, 68)
        Me._cmd50_167.Name = "_cmd50_167"
        Me._cmd50_167.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_167.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_167.TabIndex = 51
        Me._cmd50_167.Tag = "167"
        Me._cmd50_167.Text = "ァ"
        Me._cmd50_167.UseVisualStyleBackColor = False
        '
        '_cmd50_168
        '
        Me._cmd50_168.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_168.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_168.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_168.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_168.Location = New System.Drawing.Point(322, 99)
        Me._cmd50_168.Name = "_cmd50_168"
        Me._cmd50_168.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_168.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_168.TabIndex = 52
        Me._cmd50_168.Tag = "168"
        Me._cmd50_168.Text = "ィ"
        Me._cmd50_168.UseVisualStyleBackColor = False
        '
        '_cmd50_170
        '
        Me._cmd50_170.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_170.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_170.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_170.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_170.Location = New System.Drawing.Point(322, 161)
        Me._cmd50_170.Name = "_cmd50_170"
        Me._cmd50_170.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_170.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_170.TabIndex = 54
        Me._cmd50_170.Tag = "170"
        Me._cmd50_170.Text = "ェ"
        Me._cmd50_170.UseVisualStyleBackColor = False
        '
        '_cmd50_171
        '
        Me._cmd50_171.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_171.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_171.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_171.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_171.Location = New System.Drawing.Point(322, 192)
        Me._cmd50_171.Name = "_cmd50_171"
        Me._cmd50_171.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_171.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_171.TabIndex = 55
        Me._cmd50_171.Tag = "171"
        Me._cmd50_171.Text = "ォ"
        Me._cmd50_171.UseVisualStyleBackColor = False
        '
        '_cmd50_169
        '
        Me._cmd50_169.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_169.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_169.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_169.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_169.Location = New System.Drawing.Point(322, 130)
        Me._cmd50_169.Name = "_cmd50_169"
        Me._cmd50_169.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_169.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_169.TabIndex = 53
        Me._cmd50_169.Tag = "169"
        Me._cmd50_169.Text = "ゥ"
        Me._cmd50_169.UseVisualStyleBackColor = False
        '
        'cmdMojiClear
        '
        Me.cmdMojiClear.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMojiClear.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdMojiClear.Enabled = False
        Me.cmdMojiClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMojiClear.Location = New System.Drawing.Point(247, 20)
        Me.cmdMojiClear.Name = "cmdMojiClear"
        Me.cmdMojiClear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdMojiClear.Size = New System.Drawing.Size(63, 22)
        Me.cmdMojiClear.TabIndex = 63
        Me.cmdMojiClear.Text = "<"
        Me.cmdMojiClear.UseVisualStyleBackColor = False
        '
        'txtMojiSearch
        '
        Me.txtMojiSearch.AcceptsReturn = True
        Me.txtMojiSearch.BackColor = System.Drawing.SystemColors.Window
        Me.txtMojiSearch.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMojiSearch.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMojiSearch.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMojiSearch.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtMojiSearch.Location = New System.Drawing.Point(48, 20)
        Me.txtMojiSearch.MaxLength = 0
        Me.txtMojiSearch.Name = "txtMojiSearch"
        Me.txtMojiSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMojiSearch.Size = New System.Drawing.Size(185, 21)
        Me.txtMojiSearch.TabIndex = 0
        '
        '_cmd50_185
        '
        Me._cmd50_185.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_185.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_185.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_185.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_185.Location = New System.Drawing.Point(40, 161)
        Me._cmd50_185.Name = "_cmd50_185"
        Me._cmd50_185.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_185.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_185.TabIndex = 11
        Me._cmd50_185.Tag = "185"
        Me._cmd50_185.Text = "ケ"
        Me._cmd50_185.UseVisualStyleBackColor = False
        '
        '_cmd50_166
        '
        Me._cmd50_166.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_166.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_166.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_166.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_166.Location = New System.Drawing.Point(288, 99)
        Me._cmd50_166.Name = "_cmd50_166"
        Me._cmd50_166.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_166.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_166.TabIndex = 47
        Me._cmd50_166.Tag = "166"
        Me._cmd50_166.Text = "ヲ"
        Me._cmd50_166.UseVisualStyleBackColor = False
        '
        '_cmd50_223
        '
        Me._cmd50_223.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_223.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_223.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_223.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_223.Location = New System.Drawing.Point(288, 192)
        Me._cmd50_223.Name = "_cmd50_223"
        Me._cmd50_223.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_223.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_223.TabIndex = 50
        Me._cmd50_223.Tag = "223"
        Me._cmd50_223.Text = "゜"
        Me._cmd50_223.UseVisualStyleBackColor = False
        '
        '_cmd50_222
        '
        Me._cmd50_222.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_222.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_222.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_222.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_222.Location = New System.Drawing.Point(288, 161)
        Me._cmd50_222.Name = "_cmd50_222"
        Me._cmd50_222.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_222.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_222.TabIndex = 49
        Me._cmd50_222.Tag = "222"
        Me._cmd50_222.Text = "゛"
        Me._cmd50_222.UseVisualStyleBackColor = False
        '
        '_cmd50_221
        '
        Me._cmd50_221.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_221.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_221.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_221.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_221.Location = New System.Drawing.Point(288, 130)
        Me._cmd50_221.Name = "_cmd50_221"
        Me._cmd50_221.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_221.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_221.TabIndex = 48
        Me._cmd50_221.Tag = "221"
        Me._cmd50_221.Text = "ン"
        Me._cmd50_221.UseVisualStyleBackColor = False
        '
        '_cmd50_220
        '
        Me._cmd50_220.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_220.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_220.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_220.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_220.Location = New System.Drawing.Point(288, 68)
        Me._cmd50_220.Name = "_cmd50_220"
        Me._cmd50_220.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_220.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_220.TabIndex = 46
        Me._cmd50_220.Tag = "220"
        Me._cmd50_220.Text = "ワ"
        Me._cmd50_220.UseVisualStyleBackColor = False
        '
        '_cmd50_219
        '
        Me._cmd50_219.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_219.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_219.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_219.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_219.Location = New System.Drawing.Point(257, 192)
        Me._cmd50_219.Name = "_cmd50_219"
        Me._cmd50_219.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_219.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_219.TabIndex = 45
        Me._cmd50_219.Tag = "219"
        Me._cmd50_219.Text = "ロ"
        Me._cmd50_219.UseVisualStyleBackColor = False
        '
        '_cmd50_218
        '
        Me._cmd50_218.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_218.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_218.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_218.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_218.Location = New System.Drawing.Point(257, 161)
        Me._cmd50_218.Name = "_cmd50_218"
        Me._cmd50_218.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_218.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_218.TabIndex = 44
        Me._cmd50_218.Tag = "218"
        Me._cmd50_218.Text = "レ"
        Me._cmd50_218.UseVisualStyleBackColor = False
        '
        '_cmd50_217
        '
        Me._cmd50_217.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_217.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_217.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_217.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_217.Location = New System.Drawing.Point(257, 130)
        Me._cmd50_217.Name = "_cmd50_217"
        Me._cmd50_217.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_217.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_217.TabIndex = 43
        Me._cmd50_217.Tag = "217"
        Me._cmd50_217.Text = "ル"
        Me._cmd50_217.UseVisualStyleBackColor = False
        '
        '_cmd50_216
        '
        Me._cmd50_216.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_216.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_216.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_216.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_216.Location = New System.Drawing.Point(257, 99)
        Me._cmd50_216.Name = "_cmd50_216"
        Me._cmd50_216.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_216.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_216.TabIndex = 42
        Me._cmd50_216.Tag = "216"
        Me._cmd50_216.Text = "リ"
        Me._cmd50_216.UseVisualStyleBackColor = False
        '
        '_cmd50_215
        '
        Me._cmd50_215.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_215.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_215.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_215.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_215.Location = New System.Drawing.Point(257, 68)
        Me._cmd50_215.Name = "_cmd50_215"
        Me._cmd50_215.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_215.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_215.TabIndex = 41
        Me._cmd50_215.Tag = "215"
        Me._cmd50_215.Text = "ラ"
        Me._cmd50_215.UseVisualStyleBackColor = False
        '
        '_cmd50_214
        '
        Me._cmd50_214.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_214.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_214.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_214.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_214.Location = New System.Drawing.Point(226, 192)
        Me._cmd50_214.Name = "_cmd50_214"
        Me._cmd50_214.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_214.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_214.TabIndex = 40
        Me._cmd50_214.Tag = "214"
        Me._cmd50_214.Text = "ヨ"
        Me._cmd50_214.UseVisualStyleBackColor = False
        '
        '_cmd50_213
        '
        Me._cmd50_213.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_213.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_213.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_213.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_213.Location = New System.Drawing.Point(226, 130)
        Me._cmd50_213.Name = "_cmd50_213"
        Me._cmd50_213.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_213.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_213.TabIndex = 39
        Me._cmd50_213.Tag = "213"
        Me._cmd50_213.Text = "ユ"
        Me._cmd50_213.UseVisualStyleBackColor = False
        '
        '_cmd50_212
        '
        Me._cmd50_212.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_212.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_212.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_212.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_212.Location = New System.Drawing.Point(226, 68)
        Me._cmd50_212.Name = "_cmd50_212"
        Me._cmd50_212.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_212.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_212.TabIndex = 38
        Me._cmd50_212.Tag = "212"
        Me._cmd50_212.Text = "ヤ"
        Me._cmd50_212.UseVisualStyleBackColor = False
        '
        '_cmd50_211
        '
        Me._cmd50_211.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_211.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_211.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_211.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_211.Location = New System.Drawing.Point(195, 192)
        Me._cmd50_211.Name = "_cmd50_211"
        Me._cmd50_211.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_211.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_211.TabIndex = 37
        Me._cmd50_211.Tag = "211"
        Me._cmd50_211.Text = "モ"
        Me._cmd50_211.UseVisualStyleBackColor = False
        '
        '_cmd50_210
        '
        Me._cmd50_210.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_210.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_210.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_210.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_210.Location = New System.Drawing.Point(195, 161)
        Me._cmd50_210.Name = "_cmd50_210"
        Me._cmd50_210.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_210.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_210.TabIndex = 36
        Me._cmd50_210.Tag = "210"
        Me._cmd50_210.Text = "メ"
        Me._cmd50_210.UseVisualStyleBackColor = False
        '
        '_cmd50_209
        '
        Me._cmd50_209.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_209.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_209.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_209.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_209.Location = New System.Drawing.Point(195, 130)
        Me._cmd50_209.Name = "_cmd50_209"
        Me._cmd50_209.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_209.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_209.TabIndex = 35
        Me._cmd50_209.Tag = "209"
        Me._cmd50_209.Text = "ム"
        Me._cmd50_209.UseVisualStyleBackColor = False
        '
        '_cmd50_208
        '
        Me._cmd50_208.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_208.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_208.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_208.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_208.Location = New System.Drawing.Point(195, 99)
        Me._cmd50_208.Name = "_cmd50_208"
        Me._cmd50_208.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_208.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_208.TabIndex = 34
        Me._cmd50_208.Tag = "208"
        Me._cmd50_208.Text = "ミ"
        Me._cmd50_208.UseVisualStyleBackColor = False
        '
        '_cmd50_207
        '
        Me._cmd50_207.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_207.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_207.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_207.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_207.Location = New System.Drawing.Point(195, 68)
        Me._cmd50_207.Name = "_cmd50_207"
        Me._cmd50_207.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_207.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_207.TabIndex = 33
        Me._cmd50_207.Tag = "207"
        Me._cmd50_207.Text = "マ"
        Me._cmd50_207.UseVisualStyleBackColor = False
        '
        '_cmd50_206
        '
        Me._cmd50_206.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_206.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_206.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_206.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_206.Location = New System.Drawing.Point(164, 192)
        Me._cmd50_206.Name = "_cmd50_206"
        Me._cmd50_206.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_206.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_206.TabIndex = 32
        Me._cmd50_206.Tag = "206"
        Me._cmd50_206.Text = "ホ"
        Me._cmd50_206.UseVisualStyleBackColor = False
        '
        '_cmd50_205
        '
        Me._cmd50_205.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_205.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_205.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_205.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_205.Location = New System.Drawing.Point(164, 161)
        Me._cmd50_205.Name = "_cmd50_205"
        Me._cmd50_205.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_205.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_205.TabIndex = 31
        Me._cmd50_205.Tag = "205"
        Me._cmd50_205.Text = "ヘ"
        Me._cmd50_205.UseVisualStyleBackColor = False
        '
        '_cmd50_204
        '
        Me._cmd50_204.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_204.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_204.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_204.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_204.Location = New System.Drawing.Point(164, 130)
        Me._cmd50_204.Name = "_cmd50_204"
        Me._cmd50_204.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_204.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_204.TabIndex = 30
        Me._cmd50_204.Tag = "204"
        Me._cmd50_204.Text = "フ"
        Me._cmd50_204.UseVisualStyleBackColor = False
        '
        '_cmd50_203
        '
        Me._cmd50_203.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_203.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_203.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_203.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_203.Location = New System.Drawing.Point(164, 99)
        Me._cmd50_203.Name = "_cmd50_203"
        Me._cmd50_203.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_203.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_203.TabIndex = 29
        Me._cmd50_203.Tag = "203"
        Me._cmd50_203.Text = "ヒ"
        Me._cmd50_203.UseVisualStyleBackColor = False
        '
        '_cmd50_202
        '
        Me._cmd50_202.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_202.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_202.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_202.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_202.Location = New System.Drawing.Point(164, 68)
        Me._cmd50_202.Name = "_cmd50_202"
        Me._cmd50_202.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_202.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_202.TabIndex = 28
        Me._cmd50_202.Tag = "202"
        Me._cmd50_202.Text = "ハ"
        Me._cmd50_202.UseVisualStyleBackColor = False
        '
        '_cmd50_201
        '
        Me._cmd50_201.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_201.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_201.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_201.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_201.Location = New System.Drawing.Point(133, 192)
        Me._cmd50_201.Name = "_cmd50_201"
        Me._cmd50_201.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_201.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_201.TabIndex = 27
        Me._cmd50_201.Tag = "201"
        Me._cmd50_201.Text = "ノ"
        Me._cmd50_201.UseVisualStyleBackColor = False
        '
        '_cmd50_200
        '
        Me._cmd50_200.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_200.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_200.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_200.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_200.Location = New System.Drawing.Point(133, 161)
        Me._cmd50_200.Name = "_cmd50_200"
        Me._cmd50_200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_200.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_200.TabIndex = 26
        Me._cmd50_200.Tag = "200"
        Me._cmd50_200.Text = "ネ"
        Me._cmd50_200.UseVisualStyleBackColor = False
        '
        '_cmd50_199
        '
        Me._cmd50_199.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_199.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_199.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_199.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_199.Location = New System.Drawing.Point(133, 130)
        Me._cmd50_199.Name = "_cmd50_199"
        Me._cmd50_199.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_199.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_199.TabIndex = 25
        Me._cmd50_199.Tag = "199"
        Me._cmd50_199.Text = "ヌ"
        Me._cmd50_199.UseVisualStyleBackColor = False
        '
        '_cmd50_198
        '
        Me._cmd50_198.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_198.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_198.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_198.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_198.Location = New System.Drawing.Point(133, 99)
        Me._cmd50_198.Name = "_cmd50_198"
        Me._cmd50_198.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_198.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_198.TabIndex = 24
        Me._cmd50_198.Tag = "198"
        Me._cmd50_198.Text = "ニ"
        Me._cmd50_198.UseVisualStyleBackColor = False
        '
        '_cmd50_197
        '
        Me._cmd50_197.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_197.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_197.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_197.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_197.Location = New System.Drawing.Point(133, 68)
        Me._cmd50_197.Name = "_cmd50_197"
        Me._cmd50_197.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_197.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_197.TabIndex = 23
        Me._cmd50_197.Tag = "197"
        Me._cmd50_197.Text = "ナ"
        Me._cmd50_197.UseVisualStyleBackColor = False
        '
        '_cmd50_196
        '
        Me._cmd50_196.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_196.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_196.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_196.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_196.Location = New System.Drawing.Point(102, 192)
        Me._cmd50_196.Name = "_cmd50_196"
        Me._cmd50_196.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_196.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_196.TabIndex = 22
        Me._cmd50_196.Tag = "196"
        Me._cmd50_196.Text = "ト"
        Me._cmd50_196.UseVisualStyleBackColor = False
        '
        '_cmd50_195
        '
        Me._cmd50_195.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_195.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_195.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_195.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_195.Location = New System.Drawing.Point(102, 161)
        Me._cmd50_195.Name = "_cmd50_195"
        Me._cmd50_195.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_195.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_195.TabIndex = 21
        Me._cmd50_195.Tag = "195"
        Me._cmd50_195.Text = "テ"
        Me._cmd50_195.UseVisualStyleBackColor = False
        '
        '_cmd50_194
        '
        Me._cmd50_194.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_194.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_194.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_194.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_194.Location = New System.Drawing.Point(102, 130)
        Me._cmd50_194.Name = "_cmd50_194"
        Me._cmd50_194.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_194.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_194.TabIndex = 20
        Me._cmd50_194.Tag = "194"
        Me._cmd50_194.Text = "ツ"
        Me._cmd50_194.UseVisualStyleBackColor = False
        '
        '_cmd50_193
        '
        Me._cmd50_193.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_193.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_193.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_193.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_193.Location = New System.Drawing.Point(102, 99)
        Me._cmd50_193.Name = "_cmd50_193"
        Me._cmd50_193.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_193.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_193.TabIndex = 19
        Me._cmd50_193.Tag = "193"
        Me._cmd50_193.Text = "チ"
        Me._cmd50_193.UseVisualStyleBackColor = False
        '
        '_cmd50_192
        '
        Me._cmd50_192.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_192.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_192.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_192.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_192.Location = New System.Drawing.Point(102, 68)
        Me._cmd50_192.Name = "_cmd50_192"
        Me._cmd50_192.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_192.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_192.TabIndex = 18
        Me._cmd50_192.Tag = "192"
        Me._cmd50_192.Text = "タ"
        Me._cmd50_192.UseVisualStyleBackColor = False
        '
        '_cmd50_191
        '
        Me._cmd50_191.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_191.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_191.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_191.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_191.Location = New System.Drawing.Point(71, 192)
        Me._cmd50_191.Name = "_cmd50_191"
        Me._cmd50_191.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_191.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_191.TabIndex = 17
        Me._cmd50_191.Tag = "191"
        Me._cmd50_191.Text = "ソ"
        Me._cmd50_191.UseVisualStyleBackColor = False
        '
        '_cmd50_190
        '
        Me._cmd50_190.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_190.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_190.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_190.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_190.Location = New System.Drawing.Point(71, 161)
        Me._cmd50_190.Name = "_cmd50_190"
        Me._cmd50_190.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_190.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_190.TabIndex = 16
        Me._cmd50_190.Tag = "190"
        Me._cmd50_190.Text = "セ"
        Me._cmd50_190.UseVisualStyleBackColor = False
        '
        '_cmd50_189
        '
        Me._cmd50_189.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_189.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_189.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_189.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_189.Location = New System.Drawing.Point(71, 130)
        Me._cmd50_189.Name = "_cmd50_189"
        Me._cmd50_189.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_189.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_189.TabIndex = 15
        Me._cmd50_189.Tag = "189"
        Me._cmd50_189.Text = "ス"
        Me._cmd50_189.UseVisualStyleBackColor = False
        '
        '_cmd50_188
        '
        Me._cmd50_188.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_188.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_188.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_188.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_188.Location = New System.Drawing.Point(71, 99)
        Me._cmd50_188.Name = "_cmd50_188"
        Me._cmd50_188.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_188.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_188.TabIndex = 14
        Me._cmd50_188.Tag = "188"
        Me._cmd50_188.Text = "シ"
        Me._cmd50_188.UseVisualStyleBackColor = False
        '
        '_cmd50_187
        '
        Me._cmd50_187.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_187.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_187.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_187.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_187.Location = New System.Drawing.Point(71, 68)
        Me._cmd50_187.Name = "_cmd50_187"
        Me._cmd50_187.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_187.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_187.TabIndex = 13
        Me._cmd50_187.Tag = "187"
        Me._cmd50_187.Text = "サ"
        Me._cmd50_187.UseVisualStyleBackColor = False
        '
        '_cmd50_186
        '
        Me._cmd50_186.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_186.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_186.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_186.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_186.Location = New System.Drawing.Point(40, 192)
        Me._cmd50_186.Name = "_cmd50_186"
        Me._cmd50_186.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_186.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_186.TabIndex = 12
        Me._cmd50_186.Tag = "186"
        Me._cmd50_186.Text = "コ"
        Me._cmd50_186.UseVisualStyleBackColor = False
        '
        '_cmd50_184
        '
        Me._cmd50_184.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_184.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_184.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_184.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_184.Location = New System.Drawing.Point(40, 130)
        Me._cmd50_184.Name = "_cmd50_184"
        Me._cmd50_184.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_184.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_184.TabIndex = 10
        Me._cmd50_184.Tag = "184"
        Me._cmd50_184.Text = "ク"
        Me._cmd50_184.UseVisualStyleBackColor = False
        '
        '_cmd50_183
        '
        Me._cmd50_183.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_183.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_183.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_183.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_183.Location = New System.Drawing.Point(40, 99)
        Me._cmd50_183.Name = "_cmd50_183"
        Me._cmd50_183.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_183.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_183.TabIndex = 9
        Me._cmd50_183.Tag = "183"
        Me._cmd50_183.Text = "キ"
        Me._cmd50_183.UseVisualStyleBackColor = False
        '
        '_cmd50_182
        '
        Me._cmd50_182.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_182.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_182.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_182.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_182.Location = New System.Drawing.Point(40, 68)
        Me._cmd50_182.Name = "_cmd50_182"
        Me._cmd50_182.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_182.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_182.TabIndex = 8
        Me._cmd50_182.Tag = "182"
        Me._cmd50_182.Text = "カ"
        Me._cmd50_182.UseVisualStyleBackColor = False
        '
        '_cmd50_181
        '
        Me._cmd50_181.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_181.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_181.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_181.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_181.Location = New System.Drawing.Point(9, 192)
        Me._cmd50_181.Name = "_cmd50_181"
        Me._cmd50_181.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_181.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_181.TabIndex = 7
        Me._cmd50_181.Tag = "181"
        Me._cmd50_181.Text = "オ"
        Me._cmd50_181.UseVisualStyleBackColor = False
        '
        '_cmd50_180
        '
        Me._cmd50_180.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_180.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_180.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_180.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_180.Location = New System.Drawing.Point(9, 161)
        Me._cmd50_180.Name = "_cmd50_180"
        Me._cmd50_180.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_180.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_180.TabIndex = 6
        Me._cmd50_180.Tag = "180"
        Me._cmd50_180.Text = "エ"
        Me._cmd50_180.UseVisualStyleBackColor = False
        '
        '_cmd50_179
        '
        Me._cmd50_179.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_179.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_179.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_179.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_179.Location = New System.Drawing.Point(9, 130)
        Me._cmd50_179.Name = "_cmd50_179"
        Me._cmd50_179.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_179.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_179.TabIndex = 5
        Me._cmd50_179.Tag = "179"
        Me._cmd50_179.Text = "ウ"
        Me._cmd50_179.UseVisualStyleBackColor = False
        '
        '_cmd50_178
        '
        Me._cmd50_178.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_178.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_178.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_178.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_178.Location = New System.Drawing.Point(9, 99)
        Me._cmd50_178.Name = "_cmd50_178"
        Me._cmd50_178.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_178.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_178.TabIndex = 4
        Me._cmd50_178.Tag = "178"
        Me._cmd50_178.Text = "イ"
        Me._cmd50_178.UseVisualStyleBackColor = False
        '
        '_cmd50_177
        '
        Me._cmd50_177.BackColor = System.Drawing.SystemColors.Control
        Me._cmd50_177.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd50_177.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmd50_177.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd50_177.Location = New System.Drawing.Point(9, 68)
        Me._cmd50_177.Name = "_cmd50_177"
        Me._cmd50_177.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd50_177.Size = New System.Drawing.Size(30, 30)
        Me._cmd50_177.TabIndex = 3
        Me._cmd50_177.Tag = "177"
        Me._cmd50_177.Text = "ア"
        Me._cmd50_177.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(11, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(37, 17)
        Me.Label1.TabIndex = 74
        Me.Label1.Text = "ﾅﾏｴ："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lblTop_9
        '
        Me._lblTop_9.BackColor = System.Drawing.SystemColors.Control
        Me._lblTop_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTop_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblTop_9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblTop_9.Location = New System.Drawing.Point(295, 51)
        Me._lblTop_9.Name = "_lblTop_9"
        Me._lblTop_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTop_9.Size = New System.Drawing.Size(16, 17)
        Me._lblTop_9.TabIndex = 73
        Me._lblTop_9.Text = "ワ"
        '
        '_lblTop_8
        '
        Me._lblTop_8.BackColor = System.Drawing.SystemColors.Control
        Me._lblTop_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTop_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblTop_8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblTop_8.Location = New System.Drawing.Point(264, 51)
        Me._lblTop_8.Name = "_lblTop_8"
        Me._lblTop_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTop_8.Size = New System.Drawing.Size(16, 17)
        Me._lblTop_8.TabIndex = 72
        Me._lblTop_8.Text = "ラ"
        '
        '_lblTop_7
        '
        Me._lblTop_7.BackColor = System.Drawing.SystemColors.Control
        Me._lblTop_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTop_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblTop_7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblTop_7.Location = New System.Drawing.Point(232, 51)
        Me._lblTop_7.Name = "_lblTop_7"
        Me._lblTop_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTop_7.Size = New System.Drawing.Size(16, 17)
        Me._lblTop_7.TabIndex = 71
        Me._lblTop_7.Text = "ヤ"
        '
        '_lblTop_6
        '
        Me._lblTop_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblTop_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTop_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblTop_6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblTop_6.Location = New System.Drawing.Point(202, 51)
        Me._lblTop_6.Name = "_lblTop_6"
        Me._lblTop_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTop_6.Size = New System.Drawing.Size(16, 17)
        Me._lblTop_6.TabIndex = 70
        Me._lblTop_6.Text = "マ"
        '
        '_lblTop_5
        '
        Me._lblTop_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblTop_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTop_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblTop_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblTop_5.Location = New System.Drawing.Point(170, 51)
        Me._lblTop_5.Name = "_lblTop_5"
        Me._lblTop_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTop_5.Size = New System.Drawing.Size(16, 17)
        Me._lblTop_5.TabIndex = 69
        Me._lblTop_5.Text = "ハ"
        '
        '_lblTop_4
        '
        Me._lblTop_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblTop_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTop_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblTop_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblTop_4.Location = New System.Drawing.Point(140, 51)
        Me._lblTop_4.Name = "_lblTop_4"
        Me._lblTop_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTop_4.Size = New System.Drawing.Size(16, 17)
        Me._lblTop_4.TabIndex = 68
        Me._lblTop_4.Text = "ナ"
        '
        '_lblTop_3
        '
        Me._lblTop_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblTop_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTop_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblTop_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblTop_3.Location = New System.Drawing.Point(110, 51)
        Me._lblTop_3.Name = "_lblTop_3"
        Me._lblTop_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTop_3.Size = New System.Drawing.Size(16, 17)
        Me._lblTop_3.TabIndex = 67
        Me._lblTop_3.Text = "タ"
        '
        '_lblTop_2
        '
        Me._lblTop_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblTop_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTop_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblTop_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblTop_2.Location = New System.Drawing.Point(77, 51)
        Me._lblTop_2.Name = "_lblTop_2"
        Me._lblTop_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTop_2.Size = New System.Drawing.Size(16, 17)
        Me._lblTop_2.TabIndex = 66
        Me._lblTop_2.Text = "サ"
        '
        '_lblTop_1
        '
        Me._lblTop_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblTop_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTop_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblTop_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblTop_1.Location = New System.Drawing.Point(47, 51)
        Me._lblTop_1.Name = "_lblTop_1"
        Me._lblTop_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTop_1.Size = New System.Drawing.Size(16, 17)
        Me._lblTop_1.TabIndex = 65
        Me._lblTop_1.Text = "カ"
        '
        '_lblTop_0
        '
        Me._lblTop_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblTop_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTop_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblTop_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblTop_0.Location = New System.Drawing.Point(16, 51)
        Me._lblTop_0.Name = "_lblTop_0"
        Me._lblTop_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTop_0.Size = New System.Drawing.Size(16, 17)
        Me._lblTop_0.TabIndex = 64
        Me._lblTop_0.Text = "ア"
        '
        'dgvCust
        '
        Me.dgvCust.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCust.Location = New System.Drawing.Point(8, 7)
        Me.dgvCust.Name = "dgvCust"
        Me.dgvCust.RowTemplate.Height = 21
        Me.dgvCust.Size = New System.Drawing.Size(392, 173)
        Me.dgvCust.TabIndex = 63
        '
        'frmOrderSub
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(409, 467)
        Me.Controls.Add(Me.dgvCust)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.fra50Search)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(3, 19)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOrderSub"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "顧客検索"
        Me.fra50Search.ResumeLayout(False)
        Me.fra50Search.PerformLayout()
        CType(Me.dgvCust, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvCust As System.Windows.Forms.DataGridView
    Public WithEvents cmdMojiAllClear As System.Windows.Forms.Button
#End Region 
End Class
