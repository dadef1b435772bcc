Partial Class frmOrder
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
		Me.lblNum.Location = New System.Drawing.Point(40, 14)
		Me.lblNum.Name = "lblNum"
		Me.lblNum.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblNum.Size = New System.Drawing.Size(47, 14)
		Me.lblNum.TabIndex = 134
		Me.lblNum.Text = "0"
		Me.lblNum.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._lblKei_3.BackColor = System.Drawing.SystemColors.Control
		Me._lblKei_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKei_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKei_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKei_3.Location = New System.Drawing.Point(3, 47)
		Me._lblKei_3.Name = "_lblKei_3"
		Me._lblKei_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKei_3.Size = New System.Drawing.Size(38, 14)
		Me._lblKei_3.TabIndex = 133
		Me._lblKei_3.Text = "割引："
		Me._lblKei_3.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._lblKei_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblKei_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKei_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKei_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKei_1.Location = New System.Drawing.Point(3, 30)
		Me._lblKei_1.Name = "_lblKei_1"
		Me._lblKei_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKei_1.Size = New System.Drawing.Size(38, 14)
		Me._lblKei_1.TabIndex = 132
		Me._lblKei_1.Text = "小計："
		Me._lblKei_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._lblKei_12.BackColor = System.Drawing.SystemColors.Control
		Me._lblKei_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKei_12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKei_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKei_12.Location = New System.Drawing.Point(3, 82)
		Me._lblKei_12.Name = "_lblKei_12"
		Me._lblKei_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKei_12.Size = New System.Drawing.Size(35, 17)
		Me._lblKei_12.TabIndex = 131
		Me._lblKei_12.Text = "合計："
		Me._lblKei_12.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lblWari.BackColor = System.Drawing.SystemColors.Control
		Me.lblWari.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblWari.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblWari.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblWari.Location = New System.Drawing.Point(40, 47)
		Me.lblWari.Name = "lblWari"
		Me.lblWari.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblWari.Size = New System.Drawing.Size(47, 15)
		Me.lblWari.TabIndex = 130
		Me.lblWari.Text = "\0"
		Me.lblWari.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lblTotal.BackColor = System.Drawing.SystemColors.Control
		Me.lblTotal.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTotal.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblTotal.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTotal.Location = New System.Drawing.Point(35, 82)
		Me.lblTotal.Name = "lblTotal"
		Me.lblTotal.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTotal.Size = New System.Drawing.Size(52, 17)
		Me.lblTotal.TabIndex = 129
		Me.lblTotal.Text = "\0"
		Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.cboStaff.BackColor = System.Drawing.SystemColors.Window
		Me.cboStaff.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboStaff.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboStaff.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cboStaff.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboStaff.Location = New System.Drawing.Point(160, 53)
		Me.cboStaff.Name = "cboStaff"
		Me.cboStaff.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboStaff.Size = New System.Drawing.Size(133, 20)
		Me.cboStaff.TabIndex = 35
		Me.cboSitei.BackColor = System.Drawing.SystemColors.Window
		Me.cboSitei.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboSitei.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cboSitei.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboSitei.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.cboSitei.Location = New System.Drawing.Point(160, 26)
		Me.cboSitei.Name = "cboSitei"
		Me.cboSitei.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboSitei.Size = New System.Drawing.Size(209, 20)
		Me.cboSitei.TabIndex = 34
		Me.cboSitei.Text = "Combo1"
		Me._lblPoi_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblPoi_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPoi_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPoi_1.Location = New System.Drawing.Point(221, 144)
		Me._lblPoi_1.Name = "_lblPoi_1"
		Me._lblPoi_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPoi_1.Size = New System.Drawing.Size(41, 17)
		Me._lblPoi_1.TabIndex = 271
		Me._lblPoi_0.BackColor = System.Drawing.SystemColors.Control
		Me._lblPoi_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblPoi_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblPoi_0.Location = New System.Drawing.Point(221, 131)
		Me._lblPoi_0.Name = "_lblPoi_0"
		Me._lblPoi_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblPoi_0.Size = New System.Drawing.Size(41, 17)
		Me._lblPoi_0.TabIndex = 270
		Me._lblKei_11.BackColor = System.Drawing.SystemColors.Control
		Me._lblKei_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKei_11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKei_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKei_11.Location = New System.Drawing.Point(88, 131)
		Me._lblKei_11.Name = "_lblKei_11"
		Me._lblKei_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKei_11.Size = New System.Drawing.Size(73, 17)
		Me._lblKei_11.TabIndex = 268
		Me._lblKei_11.Text = "ﾎﾟｲﾝﾄ使用："
		Me._lblKei_11.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._lblKei_9.BackColor = System.Drawing.SystemColors.Control
		Me._lblKei_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKei_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKei_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKei_9.Location = New System.Drawing.Point(88, 104)
		Me._lblKei_9.Name = "_lblKei_9"
		Me._lblKei_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKei_9.Size = New System.Drawing.Size(73, 17)
		Me._lblKei_9.TabIndex = 144
		Me._lblKei_9.Text = "ｻｰﾋﾞｽ割引："
		Me._lblKei_9.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._lblKei_8.BackColor = System.Drawing.SystemColors.Control
		Me._lblKei_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKei_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKei_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKei_8.Location = New System.Drawing.Point(204, 5)
		Me._lblKei_8.Name = "_lblKei_8"
		Me._lblKei_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKei_8.Size = New System.Drawing.Size(17, 17)
		Me._lblKei_8.TabIndex = 143
		Me._lblKei_8.Text = "円"
		Me._lblKei_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._lblKei_7.BackColor = System.Drawing.SystemColors.Control
		Me._lblKei_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKei_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKei_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKei_7.Location = New System.Drawing.Point(112, 0)
		Me._lblKei_7.Name = "_lblKei_7"
		Me._lblKei_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKei_7.Size = New System.Drawing.Size(49, 17)
		Me._lblKei_7.TabIndex = 142
		Me._lblKei_7.Text = "配達料："
		Me._lblKei_7.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._lblKei_5.BackColor = System.Drawing.SystemColors.Control
		Me._lblKei_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKei_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKei_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKei_5.Location = New System.Drawing.Point(93, 78)
		Me._lblKei_5.Name = "_lblKei_5"
		Me._lblKei_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKei_5.Size = New System.Drawing.Size(68, 17)
		Me._lblKei_5.TabIndex = 127
		Me._lblKei_5.Text = "時間指定："
		Me._lblKei_5.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._lblKei_6.BackColor = System.Drawing.SystemColors.Control
		Me._lblKei_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKei_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKei_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKei_6.Location = New System.Drawing.Point(95, 53)
		Me._lblKei_6.Name = "_lblKei_6"
		Me._lblKei_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKei_6.Size = New System.Drawing.Size(66, 17)
		Me._lblKei_6.TabIndex = 126
		Me._lblKei_6.Text = "受付ｽﾀｯﾌ："
		Me._lblKei_6.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._lblKei_4.BackColor = System.Drawing.SystemColors.Control
		Me._lblKei_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKei_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._lblKei_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKei_4.Location = New System.Drawing.Point(88, 26)
		Me._lblKei_4.Name = "_lblKei_4"
		Me._lblKei_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKei_4.Size = New System.Drawing.Size(73, 17)
		Me._lblKei_4.TabIndex = 125
		Me._lblKei_4.Text = "配達先指定："
		Me._lblKei_4.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._lblKei_10.BackColor = System.Drawing.SystemColors.Control
		Me._lblKei_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblKei_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblKei_10.Location = New System.Drawing.Point(221, 107)
		Me._lblKei_10.Name = "_lblKei_10"
		Me._lblKei_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblKei_10.Size = New System.Drawing.Size(47, 17)
		Me._lblKei_10.TabIndex = 145
		Me._lblKei_10.Text = "0"
		Me.fraNo.BackColor = System.Drawing.SystemColors.Control
		Me.fraNo.Controls.Add(Me.cmdNoGo)
		Me.fraNo.Controls.Add(Me.txtItemNo)
		Me.fraNo.Controls.Add(Me.Label2)
		Me.fraNo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraNo.Location = New System.Drawing.Point(13, 17)
		Me.fraNo.Name = "fraNo"
		Me.fraNo.Padding = New System.Windows.Forms.Padding(0)
		Me.fraNo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraNo.Size = New System.Drawing.Size(273, 217)
		Me.fraNo.TabIndex = 280
		Me.fraNo.TabStop = False
		Me.cmdNoGo.BackColor = System.Drawing.SystemColors.Control
		Me.cmdNoGo.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdNoGo.Enabled = False
		Me.cmdNoGo.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdNoGo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdNoGo.Location = New System.Drawing.Point(136, 104)
		Me.cmdNoGo.Name = "cmdNoGo"
		Me.cmdNoGo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdNoGo.Size = New System.Drawing.Size(89, 33)
		Me.cmdNoGo.TabIndex = 282
		Me.cmdNoGo.Text = "入力"
		Me.cmdNoGo.UseVisualStyleBackColor = False
		Me.txtItemNo.AcceptsReturn = True
		Me.txtItemNo.BackColor = System.Drawing.SystemColors.Window
		Me.txtItemNo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtItemNo.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtItemNo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtItemNo.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtItemNo.Location = New System.Drawing.Point(88, 56)
		Me.txtItemNo.MaxLength = 15
		Me.txtItemNo.Name = "txtItemNo"
		Me.txtItemNo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtItemNo.Size = New System.Drawing.Size(153, 23)
		Me.txtItemNo.TabIndex = 281
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(17, 60)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(70, 17)
		Me.Label2.TabIndex = 283
		Me.Label2.Text = "商品番号："
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.pic50.BackColor = System.Drawing.SystemColors.Control
		Me.pic50.Controls.Add(Me.cmdMojiAllClear)
		Me.pic50.Controls.Add(Me._cmd50_168)
		Me.pic50.Controls.Add(Me._cmd50_176)
		Me.pic50.Controls.Add(Me._cmd50_172)
		Me.pic50.Controls.Add(Me._cmd50_173)
		Me.pic50.Controls.Add(Me._cmd50_175)
		Me.pic50.Controls.Add(Me._cmd50_174)
		Me.pic50.Controls.Add(Me._cmd50_167)
		Me.pic50.Controls.Add(Me._cmd50_170)
		Me.pic50.Controls.Add(Me._cmd50_171)
		Me.pic50.Controls.Add(Me._cmd50_169)
		Me.pic50.Controls.Add(Me.cmdMojiClear)
		Me.pic50.Controls.Add(Me.txtMojiSearch)
		Me.pic50.Controls.Add(Me._cmd50_185)
		Me.pic50.Controls.Add(Me._cmd50_166)
		Me.pic50.Controls.Add(Me._cmd50_223)
		Me.pic50.Controls.Add(Me._cmd50_222)
		Me.pic50.Controls.Add(Me._cmd50_221)
		Me.pic50.Controls.Add(Me._cmd50_220)
		Me.pic50.Controls.Add(Me._cmd50_219)
		Me.pic50.Controls.Add(Me._cmd50_218)
		Me.pic50.Controls.Add(Me._cmd50_217)
		Me.pic50.Controls.Add(Me._cmd50_216)
		Me.pic50.Controls.Add(Me._cmd50_215)
		Me.pic50.Controls.Add(Me._cmd50_214)
		Me.pic50.Controls.Add(Me._cmd50_213)
		Me.pic50.Controls.Add(Me._cmd50_212)
		Me.pic50.Controls.Add(Me._cmd50_211)
		Me.pic50.Controls.Add(Me._cmd50_210)
		Me.pic50.Controls.Add(Me._cmd50_209)
		Me.pic50.Controls.Add(Me._cmd50_208)
		Me.pic50.Controls.Add(Me._cmd50_207)
		Me.pic50.Controls.Add(Me._cmd50_206)
		Me.pic50.Controls.Add(Me._cmd50_205)
		Me.pic50.Controls.Add(Me._cmd50_204)
		Me.pic50.Controls.Add(Me._cmd50_203)
		Me.pic50.Controls.Add(Me._cmd50_202)
		Me.pic50.Controls.Add(Me._cmd50_201)
		Me.pic50.Controls.Add(Me._cmd50_200)
		Me.pic50.Controls.Add(Me._cmd50_199)
		Me.pic50.Controls.Add(Me._cmd50_198)
		Me.pic50.Controls.Add(Me._cmd50_197)
		Me.pic50.Controls.Add(Me._cmd50_196)
		Me.pic50.Controls.Add(Me._cmd50_195)
		Me.pic50.Controls.Add(Me._cmd50_194)
		Me.pic50.Controls.Add(Me._cmd50_193)
		Me.pic50.Controls.Add(Me._cmd50_192)
		Me.pic50.Controls.Add(Me._cmd50_191)
		Me.pic50.Controls.Add(Me._cmd50_190)
		Me.pic50.Controls.Add(Me._cmd50_189)
		Me.pic50.Controls.Add(Me._cmd50_188)
		Me.pic50.Controls.Add(Me._cmd50_187)
		Me.pic50.Controls.Add(Me._cmd50_186)
		Me.pic50.Controls.Add(Me._cmd50_184)
		Me.pic50.Controls.Add(Me._cmd50_183)
		Me.pic50.Controls.Add(Me._cmd50_182)
		Me.pic50.Controls.Add(Me._cmd50_181)
		Me.pic50.Controls.Add(Me._cmd50_180)
		Me.pic50.Controls.Add(Me._cmd50_179)
		Me.pic50.Controls.Add(Me._cmd50_178)
		Me.pic50.Controls.Add(Me._cmd50_177)
		Me.pic50.Controls.Add(Me._lblTop_9)
		Me.pic50.Controls.Add(Me._lblTop_8)
		Me.pic50.Controls.Add(Me._lblTop_7)
		Me.pic50.Controls.Add(Me._lblTop_6)
		Me.pic50.Controls.Add(Me._lblTop_5)
		Me.pic50.Controls.Add(Me._lblTop_4)
		Me.pic50.Controls.Add(Me._lblTop_3)
		Me.pic50.Controls.Add(Me._lblTop_2)
		Me.pic50.Controls.Add(Me._lblTop_1)
		Me.pic50.Controls.Add(Me._lblTop_0)
		Me.pic50.Cursor = System.Windows.Forms.Cursors.Default
		Me.pic50.ForeColor = System.Drawing.SystemColors.WindowText
		Me.pic50.Location = New System.Drawing.Point(8, 112)
		Me.pic50.Name = "pic50"
		Me.pic50.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.pic50.Size = New System.Drawing.Size(289, 161)
		Me.pic50.TabIndex = 56
		Me.pic50.TabStop = True
		Me.cmdMojiAllClear.BackColor = System.Drawing.SystemColors.Control
		Me.cmdMojiAllClear.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdMojiAllClear.Enabled = False
		Me.cmdMojiAllClear.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdMojiAllClear.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdMojiAllClear.Location = New System.Drawing.Point(232, 0)
		Me.cmdMojiAllClear.Name = "cmdMojiAllClear"
		Me.cmdMojiAllClear.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdMojiAllClear.Size = New System.Drawing.Size(49, 22)
		Me.cmdMojiAllClear.TabIndex = 23
		Me.cmdMojiAllClear.Text = "<<"
		Me.cmdMojiAllClear.UseVisualStyleBackColor = False
		Me._cmd50_168.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_168.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_168.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_168.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_168.Location = New System.Drawing.Point(240, 64)
		Me._cmd50_168.Name = "_cmd50_168"
		Me._cmd50_168.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_168.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_168.TabIndex = 136
		Me._cmd50_168.Tag = "168"
		Me._cmd50_168.Text = "ィ"
		Me._cmd50_168.UseVisualStyleBackColor = False
		Me._cmd50_176.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_176.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_176.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_176.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_176.Location = New System.Drawing.Point(264, 136)
		Me._cmd50_176.Name = "_cmd50_176"
		Me._cmd50_176.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_176.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_176.TabIndex = 113
		Me._cmd50_176.Tag = "176"
		Me._cmd50_176.Text = "-"
		Me._cmd50_176.UseVisualStyleBackColor = False
		Me._cmd50_172.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_172.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_172.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_172.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_172.Location = New System.Drawing.Point(264, 40)
		Me._cmd50_172.Name = "_cmd50_172"
		Me._cmd50_172.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_172.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_172.TabIndex = 112
		Me._cmd50_172.Tag = "172"
		Me._cmd50_172.Text = "ャ"
		Me._cmd50_172.UseVisualStyleBackColor = False
		Me._cmd50_173.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_173.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_173.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_173.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_173.Location = New System.Drawing.Point(264, 64)
		Me._cmd50_173.Name = "_cmd50_173"
		Me._cmd50_173.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_173.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_173.TabIndex = 111
		Me._cmd50_173.Tag = "173"
		Me._cmd50_173.Text = "ュ"
		Me._cmd50_173.UseVisualStyleBackColor = False
		Me._cmd50_175.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_175.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_175.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_175.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_175.Location = New System.Drawing.Point(264, 112)
		Me._cmd50_175.Name = "_cmd50_175"
		Me._cmd50_175.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_175.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_175.TabIndex = 110
		Me._cmd50_175.Tag = "175"
		Me._cmd50_175.Text = "ッ"
		Me._cmd50_175.UseVisualStyleBackColor = False
		Me._cmd50_174.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_174.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_174.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_174.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_174.Location = New System.Drawing.Point(264, 88)
		Me._cmd50_174.Name = "_cmd50_174"
		Me._cmd50_174.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_174.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_174.TabIndex = 109
		Me._cmd50_174.Tag = "174"
		Me._cmd50_174.Text = "ョ"
		Me._cmd50_174.UseVisualStyleBackColor = False
		Me._cmd50_167.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_167.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_167.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_167.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_167.Location = New System.Drawing.Point(240, 40)
		Me._cmd50_167.Name = "_cmd50_167"
		Me._cmd50_167.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_167.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_167.TabIndex = 108
		Me._cmd50_167.Tag = "167"
		Me._cmd50_167.Text = "ァ"
		Me._cmd50_167.UseVisualStyleBackColor = False
		Me._cmd50_170.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_170.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_170.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_170.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_170.Location = New System.Drawing.Point(240, 112)
		Me._cmd50_170.Name = "_cmd50_170"
		Me._cmd50_170.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_170.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_170.TabIndex = 107
		Me._cmd50_170.Tag = "170"
		Me._cmd50_170.Text = "ェ"
		Me._cmd50_170.UseVisualStyleBackColor = False
		Me._cmd50_171.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_171.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_171.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_171.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_171.Location = New System.Drawing.Point(240, 136)
		Me._cmd50_171.Name = "_cmd50_171"
		Me._cmd50_171.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_171.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_171.TabIndex = 106
		Me._cmd50_171.Tag = "171"
		Me._cmd50_171.Text = "ォ"
		Me._cmd50_171.UseVisualStyleBackColor = False
		Me._cmd50_169.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_169.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_169.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_169.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_169.Location = New System.Drawing.Point(240, 88)
		Me._cmd50_169.Name = "_cmd50_169"
		Me._cmd50_169.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_169.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_169.TabIndex = 105
		Me._cmd50_169.Tag = "169"
		Me._cmd50_169.Text = "ゥ"
		Me._cmd50_169.UseVisualStyleBackColor = False
		Me.cmdMojiClear.BackColor = System.Drawing.SystemColors.Control
		Me.cmdMojiClear.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdMojiClear.Enabled = False
		Me.cmdMojiClear.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdMojiClear.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdMojiClear.Location = New System.Drawing.Point(176, 0)
		Me.cmdMojiClear.Name = "cmdMojiClear"
		Me.cmdMojiClear.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdMojiClear.Size = New System.Drawing.Size(49, 22)
		Me.cmdMojiClear.TabIndex = 22
		Me.cmdMojiClear.Text = "<"
		Me.cmdMojiClear.UseVisualStyleBackColor = False
		Me.txtMojiSearch.AcceptsReturn = True
		Me.txtMojiSearch.BackColor = System.Drawing.SystemColors.Window
		Me.txtMojiSearch.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMojiSearch.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtMojiSearch.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMojiSearch.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
		Me.txtMojiSearch.Location = New System.Drawing.Point(0, 0)
		Me.txtMojiSearch.MaxLength = 0
		Me.txtMojiSearch.Name = "txtMojiSearch"
		Me.txtMojiSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMojiSearch.Size = New System.Drawing.Size(169, 20)
		Me.txtMojiSearch.TabIndex = 21
		Me._cmd50_185.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_185.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_185.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_185.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_185.Location = New System.Drawing.Point(24, 112)
		Me._cmd50_185.Name = "_cmd50_185"
		Me._cmd50_185.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_185.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_185.TabIndex = 104
		Me._cmd50_185.Tag = "185"
		Me._cmd50_185.Text = "ケ"
		Me._cmd50_185.UseVisualStyleBackColor = False
		Me._cmd50_166.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_166.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_166.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_166.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_166.Location = New System.Drawing.Point(216, 64)
		Me._cmd50_166.Name = "_cmd50_166"
		Me._cmd50_166.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_166.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_166.TabIndex = 103
		Me._cmd50_166.Tag = "166"
		Me._cmd50_166.Text = "ヲ"
		Me._cmd50_166.UseVisualStyleBackColor = False
		Me._cmd50_223.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_223.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_223.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_223.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_223.Location = New System.Drawing.Point(216, 136)
		Me._cmd50_223.Name = "_cmd50_223"
		Me._cmd50_223.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_223.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_223.TabIndex = 102
		Me._cmd50_223.Tag = "223"
		Me._cmd50_223.Text = "゜"
		Me._cmd50_223.UseVisualStyleBackColor = False
		Me._cmd50_222.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_222.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_222.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_222.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_222.Location = New System.Drawing.Point(216, 112)
		Me._cmd50_222.Name = "_cmd50_222"
		Me._cmd50_222.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_222.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_222.TabIndex = 101
		Me._cmd50_222.Tag = "222"
		Me._cmd50_222.Text = "゛"
		Me._cmd50_222.UseVisualStyleBackColor = False
		Me._cmd50_221.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_221.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_221.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_221.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_221.Location = New System.Drawing.Point(216, 88)
		Me._cmd50_221.Name = "_cmd50_221"
		Me._cmd50_221.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_221.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_221.TabIndex = 100
		Me._cmd50_221.Tag = "221"
		Me._cmd50_221.Text = "ン"
		Me._cmd50_221.UseVisualStyleBackColor = False
		Me._cmd50_220.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_220.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_220.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_220.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_220.Location = New System.Drawing.Point(216, 40)
		Me._cmd50_220.Name = "_cmd50_220"
		Me._cmd50_220.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_220.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_220.TabIndex = 99
		Me._cmd50_220.Tag = "220"
		Me._cmd50_220.Text = "ワ"
		Me._cmd50_220.UseVisualStyleBackColor = False
		Me._cmd50_219.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_219.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_219.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_219.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_219.Location = New System.Drawing.Point(192, 136)
		Me._cmd50_219.Name = "_cmd50_219"
		Me._cmd50_219.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_219.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_219.TabIndex = 98
		Me._cmd50_219.Tag = "219"
		Me._cmd50_219.Text = "ロ"
		Me._cmd50_219.UseVisualStyleBackColor = False
		Me._cmd50_218.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_218.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_218.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_218.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_218.Location = New System.Drawing.Point(192, 112)
		Me._cmd50_218.Name = "_cmd50_218"
		Me._cmd50_218.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_218.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_218.TabIndex = 97
		Me._cmd50_218.Tag = "218"
		Me._cmd50_218.Text = "レ"
		Me._cmd50_218.UseVisualStyleBackColor = False
		Me._cmd50_217.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_217.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_217.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_217.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_217.Location = New System.Drawing.Point(192, 88)
		Me._cmd50_217.Name = "_cmd50_217"
		Me._cmd50_217.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_217.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_217.TabIndex = 96
		Me._cmd50_217.Tag = "217"
		Me._cmd50_217.Text = "ル"
		Me._cmd50_217.UseVisualStyleBackColor = False
		Me._cmd50_216.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_216.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_216.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_216.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_216.Location = New System.Drawing.Point(192, 64)
		Me._cmd50_216.Name = "_cmd50_216"
		Me._cmd50_216.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_216.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_216.TabIndex = 95
		Me._cmd50_216.Tag = "216"
		Me._cmd50_216.Text = "リ"
		Me._cmd50_216.UseVisualStyleBackColor = False
		Me._cmd50_215.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_215.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_215.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_215.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_215.Location = New System.Drawing.Point(192, 40)
		Me._cmd50_215.Name = "_cmd50_215"
		Me._cmd50_215.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_215.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_215.TabIndex = 94
		Me._cmd50_215.Tag = "215"
		Me._cmd50_215.Text = "ラ"
		Me._cmd50_215.UseVisualStyleBackColor = False
		Me._cmd50_214.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_214.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_214.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_214.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_214.Location = New System.Drawing.Point(168, 136)
		Me._cmd50_214.Name = "_cmd50_214"
		Me._cmd50_214.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_214.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_214.TabIndex = 93
		Me._cmd50_214.Tag = "214"
		Me._cmd50_214.Text = "ヨ"
		Me._cmd50_214.UseVisualStyleBackColor = False
		Me._cmd50_213.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_213.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_213.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_213.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_213.Location = New System.Drawing.Point(168, 88)
		Me._cmd50_213.Name = "_cmd50_213"
		Me._cmd50_213.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_213.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_213.TabIndex = 92
		Me._cmd50_213.Tag = "213"
		Me._cmd50_213.Text = "ユ"
		Me._cmd50_213.UseVisualStyleBackColor = False
		Me._cmd50_212.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_212.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_212.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_212.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_212.Location = New System.Drawing.Point(168, 40)
		Me._cmd50_212.Name = "_cmd50_212"
		Me._cmd50_212.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_212.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_212.TabIndex = 91
		Me._cmd50_212.Tag = "212"
		Me._cmd50_212.Text = "ヤ"
		Me._cmd50_212.UseVisualStyleBackColor = False
		Me._cmd50_211.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_211.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_211.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_211.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_211.Location = New System.Drawing.Point(144, 136)
		Me._cmd50_211.Name = "_cmd50_211"
		Me._cmd50_211.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_211.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_211.TabIndex = 90
		Me._cmd50_211.Tag = "211"
		Me._cmd50_211.Text = "モ"
		Me._cmd50_211.UseVisualStyleBackColor = False
		Me._cmd50_210.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_210.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_210.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_210.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_210.Location = New System.Drawing.Point(144, 112)
		Me._cmd50_210.Name = "_cmd50_210"
		Me._cmd50_210.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_210.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_210.TabIndex = 89
		Me._cmd50_210.Tag = "210"
		Me._cmd50_210.Text = "メ"
		Me._cmd50_210.UseVisualStyleBackColor = False
		Me._cmd50_209.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_209.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_209.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_209.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_209.Location = New System.Drawing.Point(144, 88)
		Me._cmd50_209.Name = "_cmd50_209"
		Me._cmd50_209.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_209.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_209.TabIndex = 88
		Me._cmd50_209.Tag = "209"
		Me._cmd50_209.Text = "ム"
		Me._cmd50_209.UseVisualStyleBackColor = False
		Me._cmd50_208.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_208.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_208.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_208.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_208.Location = New System.Drawing.Point(144, 64)
		Me._cmd50_208.Name = "_cmd50_208"
		Me._cmd50_208.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_208.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_208.TabIndex = 87
		Me._cmd50_208.Tag = "208"
		Me._cmd50_208.Text = "ミ"
		Me._cmd50_208.UseVisualStyleBackColor = False
		Me._cmd50_207.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_207.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_207.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_207.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_207.Location = New System.Drawing.Point(144, 40)
		Me._cmd50_207.Name = "_cmd50_207"
		Me._cmd50_207.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_207.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_207.TabIndex = 86
		Me._cmd50_207.Tag = "207"
		Me._cmd50_207.Text = "マ"
		Me._cmd50_207.UseVisualStyleBackColor = False
		Me._cmd50_206.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_206.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_206.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_206.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_206.Location = New System.Drawing.Point(120, 136)
		Me._cmd50_206.Name = "_cmd50_206"
		Me._cmd50_206.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_206.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_206.TabIndex = 85
		Me._cmd50_206.Tag = "206"
		Me._cmd50_206.Text = "ホ"
		Me._cmd50_206.UseVisualStyleBackColor = False
		Me._cmd50_205.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_205.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_205.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_205.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_205.Location = New System.Drawing.Point(120, 112)
		Me._cmd50_205.Name = "_cmd50_205"
		Me._cmd50_205.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_205.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_205.TabIndex = 84
		Me._cmd50_205.Tag = "205"
		Me._cmd50_205.Text = "ヘ"
		Me._cmd50_205.UseVisualStyleBackColor = False
		Me._cmd50_204.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_204.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_204.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_204.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_204.Location = New System.Drawing.Point(120, 88)
		Me._cmd50_204.Name = "_cmd50_204"
		Me._cmd50_204.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_204.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_204.TabIndex = 83
		Me._cmd50_204.Tag = "204"
		Me._cmd50_204.Text = "フ"
		Me._cmd50_204.UseVisualStyleBackColor = False
		Me._cmd50_203.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_203.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_203.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_203.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_203.Location = New System.Drawing.Point(120, 64)
		Me._cmd50_203.Name = "_cmd50_203"
		Me._cmd50_203.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_203.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_203.TabIndex = 82
		Me._cmd50_203.Tag = "203"
		Me._cmd50_203.Text = "ヒ"
		Me._cmd50_203.UseVisualStyleBackColor = False
		Me._cmd50_202.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_202.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_202.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_202.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_202.Location = New System.Drawing.Point(120, 40)
		Me._cmd50_202.Name = "_cmd50_202"
		Me._cmd50_202.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_202.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_202.TabIndex = 81
		Me._cmd50_202.Tag = "202"
		Me._cmd50_202.Text = "ハ"
		Me._cmd50_202.UseVisualStyleBackColor = False
		Me._cmd50_201.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_201.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_201.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_201.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_201.Location = New System.Drawing.Point(96, 136)
		Me._cmd50_201.Name = "_cmd50_201"
		Me._cmd50_201.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_201.Size = New System.Drawing.Size(22, 22)
	End Sub
#End Region 
End Class
