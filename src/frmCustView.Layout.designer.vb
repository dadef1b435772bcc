Partial Friend Class frmCustView
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustView))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Frame2 = New System.Windows.Forms.Panel
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.cmdMailSearch = New System.Windows.Forms.Button
		Me.txtMail = New System.Windows.Forms.TextBox
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.txtTelSearch = New System.Windows.Forms.TextBox
		Me.cmdTelSearch = New System.Windows.Forms.Button
		Me.fraIDSearch = New System.Windows.Forms.GroupBox
		Me.cmdIDSearch = New System.Windows.Forms.Button
		Me.txtIDSearch = New System.Windows.Forms.TextBox
		Me.fra50Search = New System.Windows.Forms.GroupBox
		Me._cmd50_177 = New System.Windows.Forms.Button
		Me._cmd50_178 = New System.Windows.Forms.Button
		Me._cmd50_179 = New System.Windows.Forms.Button
		Me._cmd50_180 = New System.Windows.Forms.Button
		Me._cmd50_181 = New System.Windows.Forms.Button
		Me._cmd50_182 = New System.Windows.Forms.Button
		Me._cmd50_183 = New System.Windows.Forms.Button
		Me._cmd50_184 = New System.Windows.Forms.Button
		Me._cmd50_8 = New System.Windows.Forms.Button
		Me._cmd50_186 = New System.Windows.Forms.Button
		Me._cmd50_187 = New System.Windows.Forms.Button
		Me._cmd50_188 = New System.Windows.Forms.Button
		Me._cmd50_189 = New System.Windows.Forms.Button
		Me._cmd50_190 = New System.Windows.Forms.Button
		Me._cmd50_191 = New System.Windows.Forms.Button
		Me._cmd50_192 = New System.Windows.Forms.Button
		Me._cmd50_193 = New System.Windows.Forms.Button
		Me._cmd50_194 = New System.Windows.Forms.Button
		Me._cmd50_195 = New System.Windows.Forms.Button
		Me._cmd50_196 = New System.Windows.Forms.Button
		Me._cmd50_197 = New System.Windows.Forms.Button
		Me._cmd50_198 = New System.Windows.Forms.Button
		Me._cmd50_199 = New System.Windows.Forms.Button
		Me._cmd50_200 = New System.Windows.Forms.Button
		Me._cmd50_201 = New System.Windows.Forms.Button
		Me._cmd50_202 = New System.Windows.Forms.Button
		Me._cmd50_203 = New System.Windows.Forms.Button
		Me._cmd50_204 = New System.Windows.Forms.Button
		Me._cmd50_205 = New System.Windows.Forms.Button
		Me._cmd50_206 = New System.Windows.Forms.Button
		Me._cmd50_207 = New System.Windows.Forms.Button
		Me._cmd50_208 = New System.Windows.Forms.Button
		Me._cmd50_209 = New System.Windows.Forms.Button
		Me._cmd50_210 = New System.Windows.Forms.Button
		Me._cmd50_211 = New System.Windows.Forms.Button
		Me._cmd50_212 = New System.Windows.Forms.Button
		Me._cmd50_213 = New System.Windows.Forms.Button
		Me._cmd50_214 = New System.Windows.Forms.Button
		Me._cmd50_215 = New System.Windows.Forms.Button
		Me._cmd50_216 = New System.Windows.Forms.Button
		Me._cmd50_217 = New System.Windows.Forms.Button
		Me._cmd50_218 = New System.Windows.Forms.Button
		Me._cmd50_219 = New System.Windows.Forms.Button
		Me._cmd50_220 = New System.Windows.Forms.Button
		Me._cmd50_221 = New System.Windows.Forms.Button
		Me._cmd50_222 = New System.Windows.Forms.Button
		Me._cmd50_223 = New System.Windows.Forms.Button
		Me._cmd50_166 = New System.Windows.Forms.Button
		Me._cmd50_185 = New System.Windows.Forms.Button
		Me.txtMojiSearch = New System.Windows.Forms.TextBox
		Me.cmdMojiClear = New System.Windows.Forms.Button
		Me._cmd50_169 = New System.Windows.Forms.Button
		Me._cmd50_171 = New System.Windows.Forms.Button
		Me._cmd50_170 = New System.Windows.Forms.Button
		Me._cmd50_168 = New System.Windows.Forms.Button
		Me._cmd50_167 = New System.Windows.Forms.Button
		Me._cmd50_174 = New System.Windows.Forms.Button
		Me._cmd50_175 = New System.Windows.Forms.Button
		Me._cmd50_173 = New System.Windows.Forms.Button
		Me._cmd50_172 = New System.Windows.Forms.Button
		Me._cmd50_176 = New System.Windows.Forms.Button
		Me._lblTop_0 = New System.Windows.Forms.Label
		Me._lblTop_1 = New System.Windows.Forms.Label
		Me._lblTop_2 = New System.Windows.Forms.Label
		Me._lblTop_3 = New System.Windows.Forms.Label
		Me._lblTop_4 = New System.Windows.Forms.Label
		Me._lblTop_5 = New System.Windows.Forms.Label
		Me._lblTop_6 = New System.Windows.Forms.Label
		Me._lblTop_7 = New System.Windows.Forms.Label
		Me._lblTop_8 = New System.Windows.Forms.Label
		Me._lblTop_9 = New System.Windows.Forms.Label
		Me.imlSmall = New System.Windows.Forms.ImageList(Me.components)
		Me.btnCust = New System.Windows.Forms.Button
		Me.btnReset = New System.Windows.Forms.Button
		Me.btnDel = New System.Windows.Forms.Button
		Me.dgvCust = New System.Windows.Forms.DataGridView
		Me.Frame2.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.fraIDSearch.SuspendLayout()
		Me.fra50Search.SuspendLayout()
		CType(Me.dgvCust, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.Frame3)
		Me.Frame2.Controls.Add(Me.Frame1)
		Me.Frame2.Controls.Add(Me.fraIDSearch)
		Me.Frame2.Controls.Add(Me.fra50Search)
		Me.Frame2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(8, 240)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(665, 225)
		Me.Frame2.TabIndex = 68
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.cmdMailSearch)
		Me.Frame3.Controls.Add(Me.txtMail)
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(344, 152)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(313, 65)
		Me.Frame3.TabIndex = 83
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "メールアドレスで検索"
		'
		'cmdMailSearch
		'
		Me.cmdMailSearch.BackColor = System.Drawing.SystemColors.Control
		Me.cmdMailSearch.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdMailSearch.Enabled = False
		Me.cmdMailSearch.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdMailSearch.Location = New System.Drawing.Point(192, 24)
		Me.cmdMailSearch.Name = "cmdMailSearch"
		Me.cmdMailSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdMailSearch.Size = New System.Drawing.Size(97, 25)
		Me.cmdMailSearch.TabIndex = 73
		Me.cmdMailSearch.Text = "検索(&S)"
		Me.cmdMailSearch.UseVisualStyleBackColor = False
		'
		'txtMail
		'
		Me.txtMail.AcceptsReturn = True
		Me.txtMail.BackColor = System.Drawing.SystemColors.Window
		Me.txtMail.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMail.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMail.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtMail.Location = New System.Drawing.Point(24, 24)
		Me.txtMail.MaxLength = 50
		Me.txtMail.Name = "txtMail"
		Me.txtMail.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMail.Size = New System.Drawing.Size(129, 19)
		Me.txtMail.TabIndex = 72
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.txtTelSearch)
		Me.Frame1.Controls.Add(Me.cmdTelSearch)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(344, 80)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(313, 65)
		Me.Frame1.TabIndex = 69
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "電話番号の一部で検索"
		'
		'txtTelSearch
		'
		Me.txtTelSearch.AcceptsReturn = True
		Me.txtTelSearch.BackColor = System.Drawing.SystemColors.Window
		Me.txtTelSearch.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTelSearch.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTelSearch.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtTelSearch.Location = New System.Drawing.Point(24, 24)
		Me.txtTelSearch.MaxLength = 0
		Me.txtTelSearch.Name = "txtTelSearch"
		Me.txtTelSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTelSearch.Size = New System.Drawing.Size(129, 19)
		Me.txtTelSearch.TabIndex = 70
		'
		'cmdTelSearch
		'
		Me.cmdTelSearch.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTelSearch.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdTelSearch.Enabled = False
		Me.cmdTelSearch.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTelSearch.Location = New System.Drawing.Point(192, 24)
		Me.cmdTelSearch.Name = "cmdTelSearch"
		Me.cmdTelSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdTelSearch.Size = New System.Drawing.Size(97, 25)
		Me.cmdTelSearch.TabIndex = 71
		Me.cmdTelSearch.Text = "検索(&S)"
		Me.cmdTelSearch.UseVisualStyleBackColor = False
		'
		'fraIDSearch
		'
		Me.fraIDSearch.BackColor = System.Drawing.SystemColors.Control
		Me.fraIDSearch.Controls.Add(Me.cmdIDSearch)
		Me.fraIDSearch.Controls.Add(Me.txtIDSearch)
		Me.fraIDSearch.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraIDSearch.Location = New System.Drawing.Point(344, 8)
		Me.fraIDSearch.Name = "fraIDSearch"
		Me.fraIDSearch.Padding = New System.Windows.Forms.Padding(0)
		Me.fraIDSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraIDSearch.Size = New System.Drawing.Size(313, 65)
		Me.fraIDSearch.TabIndex = 66
		Me.fraIDSearch.TabStop = False
		Me.fraIDSearch.Text = "顧客IDで検索"
		'
		'cmdIDSearch
		'
		Me.cmdIDSearch.BackColor = System.Drawing.SystemColors.Control
		Me.cmdIDSearch.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdIDSearch.Enabled = False
		Me.cmdIDSearch.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdIDSearch.Location = New System.Drawing.Point(192, 24)
		Me.cmdIDSearch.Name = "cmdIDSearch"
		Me.cmdIDSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdIDSearch.Size = New System.Drawing.Size(97, 25)
		Me.cmdIDSearch.TabIndex = 68
		Me.cmdIDSearch.Text = "検索(&S)"
		Me.cmdIDSearch.UseVisualStyleBackColor = False
		'
		'txtIDSearch
		'
		Me.txtIDSearch.AcceptsReturn = True
		Me.txtIDSearch.BackColor = System.Drawing.SystemColors.Window
		Me.txtIDSearch.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtIDSearch.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtIDSearch.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtIDSearch.Location = New System.Drawing.Point(24, 24)
		Me.txtIDSearch.MaxLength = 5
		Me.txtIDSearch.Name = "txtIDSearch"
		Me.txtIDSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtIDSearch.Size = New System.Drawing.Size(129, 19)
		Me.txtIDSearch.TabIndex = 67
		'
		'fra50Search
		'
		Me.fra50Search.BackColor = System.Drawing.SystemColors.Control
		Me.fra50Search.Controls.Add(Me._cmd50_177)
		Me.fra50Search.Controls.Add(Me._cmd50_178)
		Me.fra50Search.Controls.Add(Me._cmd50_179)
		Me.fra50Search.Controls.Add(Me._cmd50_180)
		Me.fra50Search.Controls.Add(Me._cmd50_181)
		Me.fra50Search.Controls.Add(Me._cmd50_182)
		Me.fra50Search.Controls.Add(Me._cmd50_183)
		Me.fra50Search.Controls.Add(Me._cmd50_184)
		Me.fra50Search.Controls.Add(Me._cmd50_8)
		Me.fra50Search.Controls.Add(Me._cmd50_186)
		Me.fra50Search.Controls.Add(Me._cmd50_187)
		Me.fra50Search.Controls.Add(Me._cmd50_188)
		Me.fra50Search.Controls.Add(Me._cmd50_189)
		Me.fra50Search.Controls.Add(Me._cmd50_190)
		Me.fra50Search.Controls.Add(Me._cmd50_191)
		Me.fra50Search.Controls.Add(Me._cmd50_192)
		Me.fra50Search.Controls.Add(Me._cmd50_193)
		Me.fra50Search.Controls.Add(Me._cmd50_194)
		Me.fra50Search.Controls.Add(Me._cmd50_195)
		Me.fra50Search.Controls.Add(Me._cmd50_196)
		Me.fra50Search.Controls.Add(Me._cmd50_197)
		Me.fra50Search.Controls.Add(Me._cmd50_198)
		Me.fra50Search.Controls.Add(Me._cmd50_199)
		Me.fra50Search.Controls.Add(Me._cmd50_200)
		Me.fra50Search.Controls.Add(Me._cmd50_201)
		Me.fra50Search.Controls.Add(Me._cmd50_202)
		Me.fra50Search.Controls.Add(Me._cmd50_203)
		Me.fra50Search.Controls.Add(Me._cmd50_204)
		Me.fra50Search.Controls.Add(Me._cmd50_205)
		Me.fra50Search.Controls.Add(Me._cmd50_206)
		Me.fra50Search.Controls.Add(Me._cmd50_207)
		Me.fra50Search.Controls.Add(Me._cmd50_208)
		Me.fra50Search.Controls.Add(Me._cmd50_209)
		Me.fra50Search.Controls.Add(Me._cmd50_210)
		Me.fra50Search.Controls.Add(Me._cmd50_211)
		Me.fra50Search.Controls.Add(Me._cmd50_212)
		Me.fra50Search.Controls.Add(Me._cmd50_213)
		Me.fra50Search.Controls.Add(Me._cmd50_214)
		Me.fra50Search.Controls.Add(Me._cmd50_215)
		Me.fra50Search.Controls.Add(Me._cmd50_216)
		Me.fra50Search.Controls.Add(Me._cmd50_217)
		Me.fra50Search.Controls.Add(Me._cmd50_218)
		Me.fra50Search.Controls.Add(Me._cmd50_219)
		Me.fra50Search.Controls.Add(Me._cmd50_220)
		Me.fra50Search.Controls.Add(Me._cmd50_221)
		Me.fra50Search.Controls.Add(Me._cmd50_222)
		Me.fra50Search.Controls.Add(Me._cmd50_223)
		Me.fra50Search.Controls.Add(Me._cmd50_166)
		Me.fra50Search.Controls.Add(Me._cmd50_185)
		Me.fra50Search.Controls.Add(Me.txtMojiSearch)
		Me.fra50Search.Controls.Add(Me.cmdMojiClear)
		Me.fra50Search.Controls.Add(Me._cmd50_169)
		Me.fra50Search.Controls.Add(Me._cmd50_171)
		Me.fra50Search.Controls.Add(Me._cmd50_170)
		Me.fra50Search.Controls.Add(Me._cmd50_168)
		Me.fra50Search.Controls.Add(Me._cmd50_167)
		Me.fra50Search.Controls.Add(Me._cmd50_174)
		Me.fra50Search.Controls.Add(Me._cmd50_175)
		Me.fra50Search.Controls.Add(Me._cmd50_173)
		Me.fra50Search.Controls.Add(Me._cmd50_172)
		Me.fra50Search.Controls.Add(Me._cmd50_176)
		Me.fra50Search.Controls.Add(Me._lblTop_0)
		Me.fra50Search.Controls.Add(Me._lblTop_1)
		Me.fra50Search.Controls.Add(Me._lblTop_2)
		Me.fra50Search.Controls.Add(Me._lblTop_3)
		Me.fra50Search.Controls.Add(Me._lblTop_4)
		Me.fra50Search.Controls.Add(Me._lblTop_5)
		Me.fra50Search.Controls.Add(Me._lblTop_6)
		Me.fra50Search.Controls.Add(Me._lblTop_7)
		Me.fra50Search.Controls.Add(Me._lblTop_8)
		Me.fra50Search.Controls.Add(Me._lblTop_9)
		Me.fra50Search.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fra50Search.Location = New System.Drawing.Point(8, 8)
		Me.fra50Search.Name = "fra50Search"
		Me.fra50Search.Padding = New System.Windows.Forms.Padding(0)
		Me.fra50Search.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fra50Search.Size = New System.Drawing.Size(321, 209)
		Me.fra50Search.TabIndex = 1
		Me.fra50Search.TabStop = False
		Me.fra50Search.Text = "50音で検索"
		'
		'_cmd50_177
		'
		Me._cmd50_177.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_177.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_177.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_177.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_177.Location = New System.Drawing.Point(12, 80)
		Me._cmd50_177.Name = "_cmd50_177"
		Me._cmd50_177.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_177.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_177.TabIndex = 8
		Me._cmd50_177.Tag = "177"
		Me._cmd50_177.Text = "ア"
		Me._cmd50_177.UseVisualStyleBackColor = False
		'
		'_cmd50_178
		'
		Me._cmd50_178.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_178.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_178.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_178.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_178.Location = New System.Drawing.Point(12, 104)
		Me._cmd50_178.Name = "_cmd50_178"
		Me._cmd50_178.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_178.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_178.TabIndex = 9
		Me._cmd50_178.Tag = "178"
		Me._cmd50_178.Text = "イ"
		Me._cmd50_178.UseVisualStyleBackColor = False
		'
		'_cmd50_179
		'
		Me._cmd50_179.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_179.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_179.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_179.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_179.Location = New System.Drawing.Point(12, 128)
		Me._cmd50_179.Name = "_cmd50_179"
		Me._cmd50_179.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_179.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_179.TabIndex = 10
		Me._cmd50_179.Tag = "179"
		Me._cmd50_179.Text = "ウ"
		Me._cmd50_179.UseVisualStyleBackColor = False
		'
		'_cmd50_180
		'
		Me._cmd50_180.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_180.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_180.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_180.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_180.Location = New System.Drawing.Point(12, 152)
		Me._cmd50_180.Name = "_cmd50_180"
		Me._cmd50_180.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_180.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_180.TabIndex = 11
		Me._cmd50_180.Tag = "180"
		Me._cmd50_180.Text = "エ"
		Me._cmd50_180.UseVisualStyleBackColor = False
		'
		'_cmd50_181
		'
		Me._cmd50_181.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_181.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_181.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_181.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_181.Location = New System.Drawing.Point(12, 176)
		Me._cmd50_181.Name = "_cmd50_181"
		Me._cmd50_181.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_181.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_181.TabIndex = 12
		Me._cmd50_181.Tag = "181"
		Me._cmd50_181.Text = "オ"
		Me._cmd50_181.UseVisualStyleBackColor = False
		'
		'_cmd50_182
		'
		Me._cmd50_182.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_182.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_182.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_182.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_182.Location = New System.Drawing.Point(36, 80)
		Me._cmd50_182.Name = "_cmd50_182"
		Me._cmd50_182.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_182.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_182.TabIndex = 13
		Me._cmd50_182.Tag = "182"
		Me._cmd50_182.Text = "カ"
		Me._cmd50_182.UseVisualStyleBackColor = False
		'
		'_cmd50_183
		'
		Me._cmd50_183.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_183.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_183.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_183.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_183.Location = New System.Drawing.Point(36, 104)
		Me._cmd50_183.Name = "_cmd50_183"
		Me._cmd50_183.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_183.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_183.TabIndex = 14
		Me._cmd50_183.Tag = "183"
		Me._cmd50_183.Text = "キ"
		Me._cmd50_183.UseVisualStyleBackColor = False
		'
		'_cmd50_184
		'
		Me._cmd50_184.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_184.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_184.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_184.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_184.Location = New System.Drawing.Point(36, 128)
		Me._cmd50_184.Name = "_cmd50_184"
		Me._cmd50_184.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_184.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_184.TabIndex = 15
		Me._cmd50_184.Tag = "184"
		Me._cmd50_184.Text = "ク"
		Me._cmd50_184.UseVisualStyleBackColor = False
		'
		'_cmd50_8
		'
		Me._cmd50_8.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_8.Location = New System.Drawing.Point(941, 366)
		Me._cmd50_8.Name = "_cmd50_8"
		Me._cmd50_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_8.Size = New System.Drawing.Size(0, 0)
		Me._cmd50_8.TabIndex = 70
		Me._cmd50_8.Text = "け"
		Me._cmd50_8.UseVisualStyleBackColor = False
		'
		'_cmd50_186
		'
		Me._cmd50_186.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_186.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_186.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_186.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_186.Location = New System.Drawing.Point(36, 176)
		Me._cmd50_186.Name = "_cmd50_186"
		Me._cmd50_186.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_186.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_186.TabIndex = 17
		Me._cmd50_186.Tag = "186"
		Me._cmd50_186.Text = "コ"
		Me._cmd50_186.UseVisualStyleBackColor = False
		'
		'_cmd50_187
		'
		Me._cmd50_187.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_187.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_187.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_187.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_187.Location = New System.Drawing.Point(60, 80)
		Me._cmd50_187.Name = "_cmd50_187"
		Me._cmd50_187.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_187.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_187.TabIndex = 18
		Me._cmd50_187.Tag = "187"
		Me._cmd50_187.Text = "サ"
		Me._cmd50_187.UseVisualStyleBackColor = False
		'
		'_cmd50_188
		'
		Me._cmd50_188.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_188.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_188.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_188.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_188.Location = New System.Drawing.Point(60, 104)
		Me._cmd50_188.Name = "_cmd50_188"
		Me._cmd50_188.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_188.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_188.TabIndex = 19
		Me._cmd50_188.Tag = "188"
		Me._cmd50_188.Text = "シ"
		Me._cmd50_188.UseVisualStyleBackColor = False
		'
		'_cmd50_189
		'
		Me._cmd50_189.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_189.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_189.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_189.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_189.Location = New System.Drawing.Point(60, 128)
		Me._cmd50_189.Name = "_cmd50_189"
		Me._cmd50_189.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_189.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_189.TabIndex = 20
		Me._cmd50_189.Tag = "189"
		Me._cmd50_189.Text = "ス"
		Me._cmd50_189.UseVisualStyleBackColor = False
		'
		'_cmd50_190
		'
		Me._cmd50_190.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_190.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_190.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_190.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_190.Location = New System.Drawing.Point(60, 152)
		Me._cmd50_190.Name = "_cmd50_190"
		Me._cmd50_190.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_190.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_190.TabIndex = 21
		Me._cmd50_190.Tag = "190"
		Me._cmd50_190.Text = "セ"
		Me._cmd50_190.UseVisualStyleBackColor = False
		'
		'_cmd50_191
		'
		Me._cmd50_191.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_191.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_191.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_191.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_191.Location = New System.Drawing.Point(60, 176)
		Me._cmd50_191.Name = "_cmd50_191"
		Me._cmd50_191.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_191.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_191.TabIndex = 22
		Me._cmd50_191.Tag = "191"
		Me._cmd50_191.Text = "ソ"
		Me._cmd50_191.UseVisualStyleBackColor = False
		'
		'_cmd50_192
		'
		Me._cmd50_192.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_192.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_192.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_192.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_192.Location = New System.Drawing.Point(84, 80)
		Me._cmd50_192.Name = "_cmd50_192"
		Me._cmd50_192.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_192.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_192.TabIndex = 23
		Me._cmd50_192.Tag = "192"
		Me._cmd50_192.Text = "タ"
		Me._cmd50_192.UseVisualStyleBackColor = False
		'
		'_cmd50_193
		'
		Me._cmd50_193.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_193.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_193.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_193.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_193.Location = New System.Drawing.Point(84, 104)
		Me._cmd50_193.Name = "_cmd50_193"
		Me._cmd50_193.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_193.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_193.TabIndex = 24
		Me._cmd50_193.Tag = "193"
		Me._cmd50_193.Text = "チ"
		Me._cmd50_193.UseVisualStyleBackColor = False
		'
		'_cmd50_194
		'
		Me._cmd50_194.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_194.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_194.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_194.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_194.Location = New System.Drawing.Point(84, 128)
		Me._cmd50_194.Name = "_cmd50_194"
		Me._cmd50_194.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_194.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_194.TabIndex = 25
		Me._cmd50_194.Tag = "194"
		Me._cmd50_194.Text = "ツ"
		Me._cmd50_194.UseVisualStyleBackColor = False
		'
		'_cmd50_195
		'
		Me._cmd50_195.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_195.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_195.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_195.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_195.Location = New System.Drawing.Point(84, 152)
		Me._cmd50_195.Name = "_cmd50_195"
		Me._cmd50_195.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_195.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_195.TabIndex = 26
		Me._cmd50_195.Tag = "195"
		Me._cmd50_195.Text = "テ"
		Me._cmd50_195.UseVisualStyleBackColor = False
		'
		'_cmd50_196
		'
		Me._cmd50_196.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_196.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_196.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_196.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_196.Location = New System.Drawing.Point(84, 176)
		Me._cmd50_196.Name = "_cmd50_196"
		Me._cmd50_196.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_196.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_196.TabIndex = 27
		Me._cmd50_196.Tag = "196"
		Me._cmd50_196.Text = "ト"
		Me._cmd50_196.UseVisualStyleBackColor = False
		'
		'_cmd50_197
		'
		Me._cmd50_197.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_197.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_197.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_197.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_197.Location = New System.Drawing.Point(108, 80)
		Me._cmd50_197.Name = "_cmd50_197"
		Me._cmd50_197.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_197.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_197.TabIndex = 28
		Me._cmd50_197.Tag = "197"
		Me._cmd50_197.Text = "ナ"
		Me._cmd50_197.UseVisualStyleBackColor = False
		'
		'_cmd50_198
		'
		Me._cmd50_198.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_198.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_198.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_198.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_198.Location = New System.Drawing.Point(108, 104)
		Me._cmd50_198.Name = "_cmd50_198"
		Me._cmd50_198.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_198.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_198.TabIndex = 29
		Me._cmd50_198.Tag = "198"
		Me._cmd50_198.Text = "ニ"
		Me._cmd50_198.UseVisualStyleBackColor = False
		'
		'_cmd50_199
		'
		Me._cmd50_199.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_199.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_199.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_199.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_199.Location = New System.Drawing.Point(108, 128)
		Me._cmd50_199.Name = "_cmd50_199"
		Me._cmd50_199.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_199.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_199.TabIndex = 30
		Me._cmd50_199.Tag = "199"
		Me._cmd50_199.Text = "ヌ"
		Me._cmd50_199.UseVisualStyleBackColor = False
		'
		'_cmd50_200
		'
		Me._cmd50_200.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_200.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_200.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_200.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_200.Location = New System.Drawing.Point(108, 152)
		Me._cmd50_200.Name = "_cmd50_200"
		Me._cmd50_200.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_200.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_200.TabIndex = 31
		Me._cmd50_200.Tag = "200"
		Me._cmd50_200.Text = "ネ"
		Me._cmd50_200.UseVisualStyleBackColor = False
		'
		'_cmd50_201
		'
		Me._cmd50_201.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_201.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_201.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_201.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_201.Location = New System.Drawing.Point(108, 176)
		Me._cmd50_201.Name = "_cmd50_201"
		Me._cmd50_201.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_201.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_201.TabIndex = 32
		Me._cmd50_201.Tag = "201"
		Me._cmd50_201.Text = "ノ"
		Me._cmd50_201.UseVisualStyleBackColor = False
		'
		'_cmd50_202
		'
		Me._cmd50_202.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_202.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_202.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_202.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_202.Location = New System.Drawing.Point(132, 80)
		Me._cmd50_202.Name = "_cmd50_202"
		Me._cmd50_202.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_202.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_202.TabIndex = 33
		Me._cmd50_202.Tag = "202"
		Me._cmd50_202.Text = "ハ"
		Me._cmd50_202.UseVisualStyleBackColor = False
		'
		'_cmd50_203
		'
		Me._cmd50_203.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_203.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_203.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_203.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_203.Location = New System.Drawing.Point(132, 104)
		Me._cmd50_203.Name = "_cmd50_203"
		Me._cmd50_203.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_203.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_203.TabIndex = 34
		Me._cmd50_203.Tag = "203"
		Me._cmd50_203.Text = "ヒ"
		Me._cmd50_203.UseVisualStyleBackColor = False
		'
		'_cmd50_204
		'
		Me._cmd50_204.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_204.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_204.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_204.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_204.Location = New System.Drawing.Point(132, 128)
		Me._cmd50_204.Name = "_cmd50_204"
		Me._cmd50_204.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_204.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_204.TabIndex = 35
		Me._cmd50_204.Tag = "204"
		Me._cmd50_204.Text = "フ"
		Me._cmd50_204.UseVisualStyleBackColor = False
		'
		'_cmd50_205
		'
		Me._cmd50_205.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_205.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_205.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_205.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_205.Location = New System.Drawing.Point(132, 152)
		Me._cmd50_205.Name = "_cmd50_205"
		Me._cmd50_205.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_205.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_205.TabIndex = 36
		Me._cmd50_205.Tag = "205"
		Me._cmd50_205.Text = "ヘ"
		Me._cmd50_205.UseVisualStyleBackColor = False
		'
		'_cmd50_206
		'
		Me._cmd50_206.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_206.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_206.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_206.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_206.Location = New System.Drawing.Point(132, 176)
		Me._cmd50_206.Name = "_cmd50_206"
		Me._cmd50_206.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_206.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_206.TabIndex = 37
		Me._cmd50_206.Tag = "206"
		Me._cmd50_206.Text = "ホ"
		Me._cmd50_206.UseVisualStyleBackColor = False
		'
		'_cmd50_207
		'
		Me._cmd50_207.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_207.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_207.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_207.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_207.Location = New System.Drawing.Point(156, 80)
		Me._cmd50_207.Name = "_cmd50_207"
		Me._cmd50_207.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_207.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_207.TabIndex = 38
		Me._cmd50_207.Tag = "207"
		Me._cmd50_207.Text = "マ"
		Me._cmd50_207.UseVisualStyleBackColor = False
		'
		'_cmd50_208
		'
		Me._cmd50_208.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_208.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_208.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_208.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_208.Location = New System.Drawing.Point(156, 104)
		Me._cmd50_208.Name = "_cmd50_208"
		Me._cmd50_208.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_208.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_208.TabIndex = 39
		Me._cmd50_208.Tag = "208"
		Me._cmd50_208.Text = "ミ"
		Me._cmd50_208.UseVisualStyleBackColor = False
		'
		'_cmd50_209
		'
		Me._cmd50_209.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_209.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_209.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_209.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_209.Location = New System.Drawing.Point(156, 128)
		Me._cmd50_209.Name = "_cmd50_209"
		Me._cmd50_209.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_209.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_209.TabIndex = 40
		Me._cmd50_209.Tag = "209"
		Me._cmd50_209.Text = "ム"
		Me._cmd50_209.UseVisualStyleBackColor = False
		'
		'_cmd50_210
		'
		Me._cmd50_210.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_210.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_210.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_210.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_210.Location = New System.Drawing.Point(156, 152)
		Me._cmd50_210.Name = "_cmd50_210"
		Me._cmd50_210.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_210.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_210.TabIndex = 41
		Me._cmd50_210.Tag = "210"
		Me._cmd50_210.Text = "メ"
		Me._cmd50_210.UseVisualStyleBackColor = False
		'
		'_cmd50_211
		'
		Me._cmd50_211.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_211.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_211.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_211.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_211.Location = New System.Drawing.Point(156, 176)
		Me._cmd50_211.Name = "_cmd50_211"
		Me._cmd50_211.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_211.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_211.TabIndex = 42
		Me._cmd50_211.Tag = "211"
		Me._cmd50_211.Text = "モ"
		Me._cmd50_211.UseVisualStyleBackColor = False
		'
		'_cmd50_212
		'
		Me._cmd50_212.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_212.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_212.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_212.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_212.Location = New System.Drawing.Point(180, 80)
		Me._cmd50_212.Name = "_cmd50_212"
		Me._cmd50_212.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_212.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_212.TabIndex = 43
		Me._cmd50_212.Tag = "212"
		Me._cmd50_212.Text = "ヤ"
		Me._cmd50_212.UseVisualStyleBackColor = False
		'
		'_cmd50_213
		'
		Me._cmd50_213.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_213.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_213.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_213.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_213.Location = New System.Drawing.Point(180, 128)
		Me._cmd50_213.Name = "_cmd50_213"
		Me._cmd50_213.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_213.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_213.TabIndex = 44
		Me._cmd50_213.Tag = "213"
		Me._cmd50_213.Text = "ユ"
		Me._cmd50_213.UseVisualStyleBackColor = False
		'
		'_cmd50_214
		'
		Me._cmd50_214.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_214.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_214.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_214.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_214.Location = New System.Drawing.Point(180, 176)
		Me._cmd50_214.Name = "_cmd50_214"
		Me._cmd50_214.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_214.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_214.TabIndex = 45
		Me._cmd50_214.Tag = "214"
		Me._cmd50_214.Text = "ヨ"
		Me._cmd50_214.UseVisualStyleBackColor = False
		'
		'_cmd50_215
		'
		Me._cmd50_215.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_215.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_215.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_215.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_215.Location = New System.Drawing.Point(204, 80)
		Me._cmd50_215.Name = "_cmd50_215"
		Me._cmd50_215.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_215.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_215.TabIndex = 46
		Me._cmd50_215.Tag = "215"
		Me._cmd50_215.Text = "ラ"
		Me._cmd50_215.UseVisualStyleBackColor = False
		'
		'_cmd50_216
		'
		Me._cmd50_216.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_216.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_216.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_216.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_216.Location = New System.Drawing.Point(204, 104)
		Me._cmd50_216.Name = "_cmd50_216"
		Me._cmd50_216.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_216.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_216.TabIndex = 47
		Me._cmd50_216.Tag = "216"
		Me._cmd50_216.Text = "リ"
		Me._cmd50_216.UseVisualStyleBackColor = False
		'
		'_cmd50_217
		'
		Me._cmd50_217.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_217.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_217.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_217.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_217.Location = New System.Drawing.Point(204, 128)
		Me._cmd50_217.Name = "_cmd50_217"
		Me._cmd50_217.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_217.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_217.TabIndex = 48
		Me._cmd50_217.Tag = "217"
		Me._cmd50_217.Text = "ル"
		Me._cmd50_217.UseVisualStyleBackColor = False
		'
		'_cmd50_218
		'
		Me._cmd50_218.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_218.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_218.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_218.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_218.Location = New System.Drawing.Point(204, 152)
		Me._cmd50_218.Name = "_cmd50_218"
		Me._cmd50_218.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_218.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_218.TabIndex = 49
		Me._cmd50_218.Tag = "218"
		Me._cmd50_218.Text = "レ"
		Me._cmd50_218.UseVisualStyleBackColor = False
		'
		'_cmd50_219
		'
		Me._cmd50_219.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_219.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_219.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_219.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_219.Location = New System.Drawing.Point(204, 176)
		Me._cmd50_219.Name = "_cmd50_219"
		Me._cmd50_219.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_219.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_219.TabIndex = 50
		Me._cmd50_219.Tag = "219"
		Me._cmd50_219.Text = "ロ"
		Me._cmd50_219.UseVisualStyleBackColor = False
		'
		'_cmd50_220
		'
		Me._cmd50_220.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_220.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_220.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_220.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_220.Location = New System.Drawing.Point(228, 80)
		Me._cmd50_220.Name = "_cmd50_220"
		Me._cmd50_220.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_220.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_220.TabIndex = 51
		Me._cmd50_220.Tag = "220"
		Me._cmd50_220.Text = "ワ"
		Me._cmd50_220.UseVisualStyleBackColor = False
		'
		'_cmd50_221
		'
		Me._cmd50_221.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_221.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_221.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_221.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_221.Location = New System.Drawing.Point(228, 128)
		Me._cmd50_221.Name = "_cmd50_221"
		Me._cmd50_221.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_221.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_221.TabIndex = 53
		Me._cmd50_221.Tag = "221"
		Me._cmd50_221.Text = "ン"
		Me._cmd50_221.UseVisualStyleBackColor = False
		'
		'_cmd50_222
		'
		Me._cmd50_222.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_222.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_222.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_222.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_222.Location = New System.Drawing.Point(228, 152)
		Me._cmd50_222.Name = "_cmd50_222"
		Me._cmd50_222.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_222.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_222.TabIndex = 54
		Me._cmd50_222.Tag = "222"
		Me._cmd50_222.Text = "゛"
		Me._cmd50_222.UseVisualStyleBackColor = False
		'
		'_cmd50_223
		'
		Me._cmd50_223.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_223.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_223.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_223.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_223.Location = New System.Drawing.Point(228, 176)
		Me._cmd50_223.Name = "_cmd50_223"
		Me._cmd50_223.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_223.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_223.TabIndex = 55
		Me._cmd50_223.Tag = "223"
		Me._cmd50_223.Text = "゜"
		Me._cmd50_223.UseVisualStyleBackColor = False
		'
		'_cmd50_166
		'
		Me._cmd50_166.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_166.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_166.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_166.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_166.Location = New System.Drawing.Point(228, 104)
		Me._cmd50_166.Name = "_cmd50_166"
		Me._cmd50_166.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_166.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_166.TabIndex = 52
		Me._cmd50_166.Tag = "166"
		Me._cmd50_166.Text = "ヲ"
		Me._cmd50_166.UseVisualStyleBackColor = False
		'
		'_cmd50_185
		'
		Me._cmd50_185.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_185.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_185.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_185.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_185.Location = New System.Drawing.Point(36, 152)
		Me._cmd50_185.Name = "_cmd50_185"
		Me._cmd50_185.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_185.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_185.TabIndex = 16
		Me._cmd50_185.Tag = "185"
		Me._cmd50_185.Text = "ケ"
		Me._cmd50_185.UseVisualStyleBackColor = False
		'
		'txtMojiSearch
		'
		Me.txtMojiSearch.AcceptsReturn = True
		Me.txtMojiSearch.BackColor = System.Drawing.SystemColors.Window
		Me.txtMojiSearch.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMojiSearch.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMojiSearch.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
		Me.txtMojiSearch.Location = New System.Drawing.Point(24, 24)
		Me.txtMojiSearch.MaxLength = 0
		Me.txtMojiSearch.Name = "txtMojiSearch"
		Me.txtMojiSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMojiSearch.Size = New System.Drawing.Size(145, 19)
		Me.txtMojiSearch.TabIndex = 0
		'
		'cmdMojiClear
		'
		Me.cmdMojiClear.BackColor = System.Drawing.SystemColors.Control
		Me.cmdMojiClear.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdMojiClear.Enabled = False
		Me.cmdMojiClear.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdMojiClear.Location = New System.Drawing.Point(192, 24)
		Me.cmdMojiClear.Name = "cmdMojiClear"
		Me.cmdMojiClear.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdMojiClear.Size = New System.Drawing.Size(97, 25)
		Me.cmdMojiClear.TabIndex = 1
		Me.cmdMojiClear.Text = "1文字クリア(&M)"
		Me.cmdMojiClear.UseVisualStyleBackColor = False
		'
		'_cmd50_169
		'
		Me._cmd50_169.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_169.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_169.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_169.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_169.Location = New System.Drawing.Point(260, 128)
		Me._cmd50_169.Name = "_cmd50_169"
		Me._cmd50_169.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_169.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_169.TabIndex = 58
		Me._cmd50_169.Tag = "169"
		Me._cmd50_169.Text = "ゥ"
		Me._cmd50_169.UseVisualStyleBackColor = False
		'
		'_cmd50_171
		'
		Me._cmd50_171.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_171.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_171.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_171.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_171.Location = New System.Drawing.Point(260, 176)
		Me._cmd50_171.Name = "_cmd50_171"
		Me._cmd50_171.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_171.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_171.TabIndex = 60
		Me._cmd50_171.Tag = "171"
		Me._cmd50_171.Text = "ォ"
		Me._cmd50_171.UseVisualStyleBackColor = False
		'
		'_cmd50_170
		'
		Me._cmd50_170.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_170.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_170.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_170.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_170.Location = New System.Drawing.Point(260, 152)
		Me._cmd50_170.Name = "_cmd50_170"
		Me._cmd50_170.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_170.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_170.TabIndex = 59
		Me._cmd50_170.Tag = "170"
		Me._cmd50_170.Text = "ェ"
		Me._cmd50_170.UseVisualStyleBackColor = False
		'
		'_cmd50_168
		'
		Me._cmd50_168.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_168.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_168.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_168.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_168.Location = New System.Drawing.Point(260, 104)
		Me._cmd50_168.Name = "_cmd50_168"
		Me._cmd50_168.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_168.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_168.TabIndex = 57
		Me._cmd50_168.Tag = "168"
		Me._cmd50_168.Text = "ィ"
		Me._cmd50_168.UseVisualStyleBackColor = False
		'
		'_cmd50_167
		'
		Me._cmd50_167.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_167.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_167.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_167.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_167.Location = New System.Drawing.Point(260, 80)
		Me._cmd50_167.Name = "_cmd50_167"
		Me._cmd50_167.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_167.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_167.TabIndex = 56
		Me._cmd50_167.Tag = "167"
		Me._cmd50_167.Text = "ァ"
		Me._cmd50_167.UseVisualStyleBackColor = False
		'
		'_cmd50_174
		'
		Me._cmd50_174.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_174.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_174.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_174.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_174.Location = New System.Drawing.Point(284, 128)
		Me._cmd50_174.Name = "_cmd50_174"
		Me._cmd50_174.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_174.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_174.TabIndex = 63
		Me._cmd50_174.Tag = "174"
		Me._cmd50_174.Text = "ョ"
		Me._cmd50_174.UseVisualStyleBackColor = False
		'
		'_cmd50_175
		'
		Me._cmd50_175.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_175.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_175.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_175.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_175.Location = New System.Drawing.Point(284, 152)
		Me._cmd50_175.Name = "_cmd50_175"
		Me._cmd50_175.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_175.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_175.TabIndex = 64
		Me._cmd50_175.Tag = "175"
		Me._cmd50_175.Text = "ッ"
		Me._cmd50_175.UseVisualStyleBackColor = False
		'
		'_cmd50_173
		'
		Me._cmd50_173.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_173.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_173.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_173.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_173.Location = New System.Drawing.Point(284, 104)
		Me._cmd50_173.Name = "_cmd50_173"
		Me._cmd50_173.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_173.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_173.TabIndex = 62
		Me._cmd50_173.Tag = "173"
		Me._cmd50_173.Text = "ュ"
		Me._cmd50_173.UseVisualStyleBackColor = False
		'
		'_cmd50_172
		'
		Me._cmd50_172.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_172.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_172.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_172.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_172.Location = New System.Drawing.Point(284, 80)
		Me._cmd50_172.Name = "_cmd50_172"
		Me._cmd50_172.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_172.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_172.TabIndex = 61
		Me._cmd50_172.Tag = "172"
		Me._cmd50_172.Text = "ャ"
		Me._cmd50_172.UseVisualStyleBackColor = False
		'
		'_cmd50_176
		'
		Me._cmd50_176.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_176.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_176.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_176.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_176.Location = New System.Drawing.Point(284, 176)
		Me._cmd50_176.Name = "_cmd50_176"
		Me._cmd50_176.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_176.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_176.TabIndex = 65
		Me._cmd50_176.Tag = "176"
		Me._cmd50_176.Text = "-"
		Me._cmd50_176.UseVisualStyleBackColor = False
		'
		'_lblTop_0
		'
		Me._lblTop_0.BackColor = System.Drawing.SystemColors.Control
		Me._lblTop_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblTop_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblTop_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._lblTop_0.Location = New System.Drawing.Point(16, 59)
		Me._lblTop_0.Name = "_lblTop_0"
		Me._lblTop_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblTop_0.Size = New System.Drawing.Size(17, 17)
		Me._lblTop_0.TabIndex = 80
		Me._lblTop_0.Text = "ア"
		'
		'_lblTop_1
		'
		Me._lblTop_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblTop_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblTop_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblTop_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._lblTop_1.Location = New System.Drawing.Point(40, 59)
		Me._lblTop_1.Name = "_lblTop_1"
		Me._lblTop_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblTop_1.Size = New System.Drawing.Size(17, 17)
		Me._lblTop_1.TabIndex = 79
		Me._lblTop_1.Text = "カ"
		'
		'_lblTop_2
		'
		Me._lblTop_2.BackColor = System.Drawing.SystemColors.Control
		Me._lblTop_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblTop_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblTop_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._lblTop_2.Location = New System.Drawing.Point(64, 59)
		Me._lblTop_2.Name = "_lblTop_2"
		Me._lblTop_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblTop_2.Size = New System.Drawing.Size(17, 17)
		Me._lblTop_2.TabIndex = 78
		Me._lblTop_2.Text = "サ"
		'
		'_lblTop_3
		'
		Me._lblTop_3.BackColor = System.Drawing.SystemColors.Control
		Me._lblTop_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblTop_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblTop_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._lblTop_3.Location = New System.Drawing.Point(88, 59)
		Me._lblTop_3.Name = "_lblTop_3"
		Me._lblTop_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblTop_3.Size = New System.Drawing.Size(17, 17)
		Me._lblTop_3.TabIndex = 77
		Me._lblTop_3.Text = "タ"
		'
		'_lblTop_4
		'
		Me._lblTop_4.BackColor = System.Drawing.SystemColors.Control
		Me._lblTop_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblTop_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblTop_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._lblTop_4.Location = New System.Drawing.Point(112, 59)
		Me._lblTop_4.Name = "_lblTop_4"
		Me._lblTop_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblTop_4.Size = New System.Drawing.Size(17, 17)
		Me._lblTop_4.TabIndex = 76
		Me._lblTop_4.Text = "ナ"
		'
		'_lblTop_5
		'
		Me._lblTop_5.BackColor = System.Drawing.SystemColors.Control
		Me._lblTop_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblTop_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblTop_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._lblTop_5.Location = New System.Drawing.Point(136, 59)
		Me._lblTop_5.Name = "_lblTop_5"
		Me._lblTop_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblTop_5.Size = New System.Drawing.Size(17, 17)
		Me._lblTop_5.TabIndex = 75
		Me._lblTop_5.Text = "ハ"
		'
		'_lblTop_6
		'
		Me._lblTop_6.BackColor = System.Drawing.SystemColors.Control
		Me._lblTop_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblTop_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblTop_6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._lblTop_6.Location = New System.Drawing.Point(160, 59)
		Me._lblTop_6.Name = "_lblTop_6"
		Me._lblTop_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblTop_6.Size = New System.Drawing.Size(17, 17)
		Me._lblTop_6.TabIndex = 74
		Me._lblTop_6.Text = "マ"
		'
		'_lblTop_7
		'
		Me._lblTop_7.BackColor = System.Drawing.SystemColors.Control
		Me._lblTop_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblTop_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblTop_7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._lblTop_7.Location = New System.Drawing.Point(184, 59)
		Me._lblTop_7.Name = "_lblTop_7"
		Me._lblTop_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblTop_7.Size = New System.Drawing.Size(17, 17)
		Me._lblTop_7.TabIndex = 73
		Me._lblTop_7.Text = "ヤ"
		'
		'_lblTop_8
		'
		Me._lblTop_8.BackColor = System.Drawing.SystemColors.Control
		Me._lblTop_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblTop_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblTop_8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._lblTop_8.Location = New System.Drawing.Point(208, 59)
		Me._lblTop_8.Name = "_lblTop_8"
		Me._lblTop_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblTop_8.Size = New System.Drawing.Size(17, 17)
		Me._lblTop_8.TabIndex = 72
		Me._lblTop_8.Text = "ラ"
		'
		'_lblTop_9
		'
		Me._lblTop_9.BackColor = System.Drawing.SystemColors.Control
		Me._lblTop_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblTop_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblTop_9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._lblTop_9.Location = New System.Drawing.Point(232, 59)
		Me._lblTop_9.Name = "_lblTop_9"
		Me._lblTop_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblTop_9.Size = New System.Drawing.Size(17, 17)
		Me._lblTop_9.TabIndex = 71
		Me._lblTop_9.Text = "ワ"
		'
		'imlSmall
		'
		Me.imlSmall.ImageStream = CType(resources.GetObject("imlSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.imlSmall.TransparentColor = System.Drawing.SystemColors.Control
		Me.imlSmall.Images.SetKeyName(0, "174_magnify_uncompressed.ico")
		Me.imlSmall.Images.SetKeyName(1, "Generic_Document.ico")
		Me.imlSmall.Images.SetKeyName(2, "delete.ico")
		Me.imlSmall.Images.SetKeyName(3, "")
		Me.imlSmall.Images.SetKeyName(4, "")
		Me.imlSmall.Images.SetKeyName(5, "")
		'
		'btnCust
		'
		Me.btnCust.BackColor = System.Drawing.Color.Transparent
		Me.btnCust.Enabled = False
		Me.btnCust.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
		Me.btnCust.FlatAppearance.BorderSize = 0
		Me.btnCust.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
		Me.btnCust.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
		Me.btnCust.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnCust.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnCust.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnCust.ImageIndex = 0
		Me.btnCust.ImageList = Me.imlSmall
		Me.btnCust.Location = New System.Drawing.Point(16, 7)
		Me.btnCust.Name = "btnCust"
		Me.btnCust.Size = New System.Drawing.Size(86, 20)
		Me.btnCust.TabIndex = 1
		Me.btnCust.Text = "顧客詳細"
		Me.btnCust.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnCust.UseVisualStyleBackColor = False
		'
		'btnReset
		'
		Me.btnReset.BackColor = System.Drawing.Color.Transparent
		Me.btnReset.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
		Me.btnReset.FlatAppearance.BorderSize = 0
		Me.btnReset.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
		Me.btnReset.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
		Me.btnReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnReset.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnReset.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnReset.ImageIndex = 1
		Me.btnReset.ImageList = Me.imlSmall
		Me.btnReset.Location = New System.Drawing.Point(124, 7)
		Me.btnReset.Name = "btnReset"
		Me.btnReset.Size = New System.Drawing.Size(86, 20)
		Me.btnReset.TabIndex = 2
		Me.btnReset.Text = "検索リセット"
		Me.btnReset.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnReset.UseVisualStyleBackColor = False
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
		Me.btnDel.ImageIndex = 2
		Me.btnDel.ImageList = Me.imlSmall
		Me.btnDel.Location = New System.Drawing.Point(226, 7)
		Me.btnDel.Name = "btnDel"
		Me.btnDel.Size = New System.Drawing.Size(86, 20)
		Me.btnDel.TabIndex = 3
		Me.btnDel.Text = "顧客削除"
		Me.btnDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnDel.UseVisualStyleBackColor = False
		'
		'dgvCust
		'
		Me.dgvCust.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.dgvCust.Location = New System.Drawing.Point(16, 34)
		Me.dgvCust.Name = "dgvCust"
		Me.dgvCust.RowTemplate.Height = 21
		Me.dgvCust.Size = New System.Drawing.Size(649, 198)
		Me.dgvCust.TabIndex = 69
		'
		'frmCustView
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(686, 469)
		Me.ControlBox = False
		Me.Controls.Add(Me.dgvCust)
		Me.Controls.Add(Me.btnDel)
		Me.Controls.Add(Me.btnReset)
		Me.Controls.Add(Me.btnCust)
		Me.Controls.Add(Me.Frame2)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 42)
		Me.Name = "frmCustView"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "顧客検索"
		Me.Frame2.ResumeLayout(False)
		Me.Frame3.ResumeLayout(False)
		Me.Frame3.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.fraIDSearch.ResumeLayout(False)
		Me.fraIDSearch.PerformLayout()
		Me.fra50Search.ResumeLayout(False)
		Me.fra50Search.PerformLayout()
		CType(Me.dgvCust, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
