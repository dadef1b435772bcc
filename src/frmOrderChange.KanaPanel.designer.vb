Partial Class frmOrderChange
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.pic50 = New System.Windows.Forms.Panel
		Me._cmd50_168 = New System.Windows.Forms.Button
		Me._cmd50_176 = New System.Windows.Forms.Button
		Me._cmd50_172 = New System.Windows.Forms.Button
		Me._cmd50_173 = New System.Windows.Forms.Button
		Me._cmd50_175 = New System.Windows.Forms.Button
		Me._cmd50_174 = New System.Windows.Forms.Button
		Me._cmd50_167 = New System.Windows.Forms.Button
		Me._cmd50_170 = New System.Windows.Forms.Button
		Me._cmd50_171 = New System.Windows.Forms.Button
		Me._cmd50_169 = New System.Windows.Forms.Button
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
		Me.cmdMojiAllClear = New System.Windows.Forms.Button
		Me.txtMojiSearch = New System.Windows.Forms.TextBox
		Me.cmdMojiClear = New System.Windows.Forms.Button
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
		Me.cbo5g = New System.Windows.Forms.ComboBox
		Me.picGroup = New System.Windows.Forms.Panel
		Me.lsvGroup = New System.Windows.Forms.ListView
		Me.imlSmall = New System.Windows.Forms.ImageList(Me.components)
		Me.Label1 = New System.Windows.Forms.Label
		Me.picLeft = New System.Windows.Forms.Panel
		Me.dtpTime = New System.Windows.Forms.DateTimePicker
		Me.chkPoi = New System.Windows.Forms.CheckBox
		Me.cmdFun = New System.Windows.Forms.Button
		Me.chkKake = New System.Windows.Forms.CheckBox
		Me._cmdMai_0 = New System.Windows.Forms.Button
		Me._cmdMai_1 = New System.Windows.Forms.Button
		Me.cmdWari = New System.Windows.Forms.Button
		Me.cmdPoi = New System.Windows.Forms.Button
		Me.cmdHai = New System.Windows.Forms.Button
		Me.txtHai = New System.Windows.Forms.TextBox
		Me.chkTime = New System.Windows.Forms.CheckBox
		Me.cboSitei = New System.Windows.Forms.ComboBox
		Me.cboStaff = New System.Windows.Forms.ComboBox
		Me.Frame4 = New System.Windows.Forms.GroupBox
		Me.lblTotal = New System.Windows.Forms.Label
		Me.lblWari = New System.Windows.Forms.Label
		Me._lblKei_12 = New System.Windows.Forms.Label
		Me._lblKei_1 = New System.Windows.Forms.Label
		Me._lblKei_3 = New System.Windows.Forms.Label
		Me.lblNum = New System.Windows.Forms.Label
		Me._lblKei_0 = New System.Windows.Forms.Label
		Me._lblKei_2 = New System.Windows.Forms.Label
		Me.lblTax = New System.Windows.Forms.Label
		Me.lblSyo = New System.Windows.Forms.Label
		Me.lblWariKin = New System.Windows.Forms.Label
		Me._lblPoi_1 = New System.Windows.Forms.Label
		Me._lblKei_11 = New System.Windows.Forms.Label
		Me._lblKei_9 = New System.Windows.Forms.Label
		Me._lblKei_10 = New System.Windows.Forms.Label
		Me._lblKei_7 = New System.Windows.Forms.Label
		Me._lblKei_8 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me._lblPoi_0 = New System.Windows.Forms.Label
		Me.cmdAdd = New System.Windows.Forms.Button
		Me.cmdNumChange = New System.Windows.Forms.Button
		Me.cmdReset = New System.Windows.Forms.Button
		Me.cmdDel = New System.Windows.Forms.Button
		Me.cmdMenuSet = New System.Windows.Forms.Button
		Me.lsvMenu = New System.Windows.Forms.ListView
		Me._lsvMenu_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
		Me._lsvMenu_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
		Me._lsvMenu_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
		Me.fraNo = New System.Windows.Forms.GroupBox
		Me.txtItemNo = New System.Windows.Forms.TextBox
		Me.cmdNoGo = New System.Windows.Forms.Button
		Me.Label2 = New System.Windows.Forms.Label
		Me.lsvPick = New System.Windows.Forms.ListView
		Me._lsvPick_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
		Me._lsvPick_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
		Me._lsvPick_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
		Me.picFrame = New System.Windows.Forms.Panel
		Me.tabM = New System.Windows.Forms.TabControl
		Me.TabPage1 = New System.Windows.Forms.TabPage
		Me.TabPage2 = New System.Windows.Forms.TabPage
		Me.TabPage3 = New System.Windows.Forms.TabPage
		Me.TabPage4 = New System.Windows.Forms.TabPage
		Me.TabPage5 = New System.Windows.Forms.TabPage
		Me.TabPage6 = New System.Windows.Forms.TabPage
		Me.TabPage7 = New System.Windows.Forms.TabPage
		Me.TabPage8 = New System.Windows.Forms.TabPage
		Me.TabPage9 = New System.Windows.Forms.TabPage
		Me.TabPage10 = New System.Windows.Forms.TabPage
		Me.picDraw = New System.Windows.Forms.Panel
		Me._cmdMenu_102 = New System.Windows.Forms.Button
		Me._cmdMenu_103 = New System.Windows.Forms.Button
		Me._cmdMenu_104 = New System.Windows.Forms.Button
		Me._cmdMenu_105 = New System.Windows.Forms.Button
		Me._cmdMenu_110 = New System.Windows.Forms.Button
		Me._cmdMenu_109 = New System.Windows.Forms.Button
		Me._cmdMenu_108 = New System.Windows.Forms.Button
		Me._cmdMenu_107 = New System.Windows.Forms.Button
		Me._cmdMenu_117 = New System.Windows.Forms.Button
		Me._cmdMenu_118 = New System.Windows.Forms.Button
		Me._cmdMenu_119 = New System.Windows.Forms.Button
		Me._cmdMenu_120 = New System.Windows.Forms.Button
		Me._cmdMenu_115 = New System.Windows.Forms.Button
		Me._cmdMenu_114 = New System.Windows.Forms.Button
		Me._cmdMenu_113 = New System.Windows.Forms.Button
		Me._cmdMenu_112 = New System.Windows.Forms.Button
		Me._cmdMenu_82 = New System.Windows.Forms.Button
		Me._cmdMenu_83 = New System.Windows.Forms.Button
		Me._cmdMenu_84 = New System.Windows.Forms.Button
		Me._cmdMenu_85 = New System.Windows.Forms.Button
		Me._cmdMenu_90 = New System.Windows.Forms.Button
		Me._cmdMenu_89 = New System.Windows.Forms.Button
		Me._cmdMenu_88 = New System.Windows.Forms.Button
		Me._cmdMenu_87 = New System.Windows.Forms.Button
		Me._cmdMenu_97 = New System.Windows.Forms.Button
		Me._cmdMenu_98 = New System.Windows.Forms.Button
		Me._cmdMenu_99 = New System.Windows.Forms.Button
		Me._cmdMenu_100 = New System.Windows.Forms.Button
		Me._cmdMenu_95 = New System.Windows.Forms.Button
		Me._cmdMenu_94 = New System.Windows.Forms.Button
		Me._cmdMenu_93 = New System.Windows.Forms.Button
		Me._cmdMenu_92 = New System.Windows.Forms.Button
		Me._cmdMenu_62 = New System.Windows.Forms.Button
		Me._cmdMenu_63 = New System.Windows.Forms.Button
		Me._cmdMenu_64 = New System.Windows.Forms.Button
		Me._cmdMenu_65 = New System.Windows.Forms.Button
		Me._cmdMenu_70 = New System.Windows.Forms.Button
		Me._cmdMenu_69 = New System.Windows.Forms.Button
		Me._cmdMenu_68 = New System.Windows.Forms.Button
		Me._cmdMenu_67 = New System.Windows.Forms.Button
		Me._cmdMenu_77 = New System.Windows.Forms.Button
		Me._cmdMenu_78 = New System.Windows.Forms.Button
		Me._cmdMenu_79 = New System.Windows.Forms.Button
		Me._cmdMenu_80 = New System.Windows.Forms.Button
		Me._cmdMenu_75 = New System.Windows.Forms.Button
		Me._cmdMenu_74 = New System.Windows.Forms.Button
		Me._cmdMenu_73 = New System.Windows.Forms.Button
		Me._cmdMenu_72 = New System.Windows.Forms.Button
		Me._cmdMenu_42 = New System.Windows.Forms.Button
		Me._cmdMenu_43 = New System.Windows.Forms.Button
		Me._cmdMenu_44 = New System.Windows.Forms.Button
		Me._cmdMenu_45 = New System.Windows.Forms.Button
		Me._cmdMenu_50 = New System.Windows.Forms.Button
		Me._cmdMenu_49 = New System.Windows.Forms.Button
		Me._cmdMenu_48 = New System.Windows.Forms.Button
		Me._cmdMenu_47 = New System.Windows.Forms.Button
		Me._cmdMenu_57 = New System.Windows.Forms.Button
		Me._cmdMenu_58 = New System.Windows.Forms.Button
		Me._cmdMenu_59 = New System.Windows.Forms.Button
		Me._cmdMenu_60 = New System.Windows.Forms.Button
		Me._cmdMenu_55 = New System.Windows.Forms.Button
		Me._cmdMenu_54 = New System.Windows.Forms.Button
		Me._cmdMenu_53 = New System.Windows.Forms.Button
		Me._cmdMenu_52 = New System.Windows.Forms.Button
		Me._cmdMenu_22 = New System.Windows.Forms.Button
		Me._cmdMenu_23 = New System.Windows.Forms.Button
		Me._cmdMenu_24 = New System.Windows.Forms.Button
		Me._cmdMenu_25 = New System.Windows.Forms.Button
		Me._cmdMenu_30 = New System.Windows.Forms.Button
		Me._cmdMenu_29 = New System.Windows.Forms.Button
		Me._cmdMenu_28 = New System.Windows.Forms.Button
		Me._cmdMenu_27 = New System.Windows.Forms.Button
		Me._cmdMenu_37 = New System.Windows.Forms.Button
		Me._cmdMenu_38 = New System.Windows.Forms.Button
		Me._cmdMenu_39 = New System.Windows.Forms.Button
		Me._cmdMenu_40 = New System.Windows.Forms.Button
		Me._cmdMenu_35 = New System.Windows.Forms.Button
		Me._cmdMenu_34 = New System.Windows.Forms.Button
		Me._cmdMenu_33 = New System.Windows.Forms.Button
		Me._cmdMenu_32 = New System.Windows.Forms.Button
		Me._cmdMenu_116 = New System.Windows.Forms.Button
		Me._cmdMenu_106 = New System.Windows.Forms.Button
		Me._cmdMenu_111 = New System.Windows.Forms.Button
		Me._cmdMenu_101 = New System.Windows.Forms.Button
		Me._cmdMenu_91 = New System.Windows.Forms.Button
		Me._cmdMenu_96 = New System.Windows.Forms.Button
		Me._cmdMenu_81 = New System.Windows.Forms.Button
		Me._cmdMenu_86 = New System.Windows.Forms.Button
		Me._cmdMenu_71 = New System.Windows.Forms.Button
		Me._cmdMenu_76 = New System.Windows.Forms.Button
		Me._cmdMenu_61 = New System.Windows.Forms.Button
		Me._cmdMenu_66 = New System.Windows.Forms.Button
		Me._cmdMenu_51 = New System.Windows.Forms.Button
		Me._cmdMenu_56 = New System.Windows.Forms.Button
		Me._cmdMenu_41 = New System.Windows.Forms.Button
		Me._cmdMenu_46 = New System.Windows.Forms.Button
		Me._cmdMenu_31 = New System.Windows.Forms.Button
		Me._cmdMenu_36 = New System.Windows.Forms.Button
		Me._cmdMenu_21 = New System.Windows.Forms.Button
		Me._cmdMenu_26 = New System.Windows.Forms.Button
		Me._cmdMenu_11 = New System.Windows.Forms.Button
		Me._cmdMenu_12 = New System.Windows.Forms.Button
		Me._cmdMenu_13 = New System.Windows.Forms.Button
		Me._cmdMenu_14 = New System.Windows.Forms.Button
		Me._cmdMenu_15 = New System.Windows.Forms.Button
		Me._cmdMenu_20 = New System.Windows.Forms.Button
		Me._cmdMenu_19 = New System.Windows.Forms.Button
		Me._cmdMenu_18 = New System.Windows.Forms.Button
		Me._cmdMenu_17 = New System.Windows.Forms.Button
		Me._cmdMenu_16 = New System.Windows.Forms.Button
		Me._cmdMenu_6 = New System.Windows.Forms.Button
		Me._cmdMenu_7 = New System.Windows.Forms.Button
		Me._cmdMenu_8 = New System.Windows.Forms.Button
		Me._cmdMenu_9 = New System.Windows.Forms.Button
		Me._cmdMenu_10 = New System.Windows.Forms.Button
		Me._cmdMenu_5 = New System.Windows.Forms.Button
		Me._cmdMenu_4 = New System.Windows.Forms.Button
		Me._cmdMenu_2 = New System.Windows.Forms.Button
		Me._cmdMenu_1 = New System.Windows.Forms.Button
		Me._cmdMenu_3 = New System.Windows.Forms.Button
		Me.vsbMain = New System.Windows.Forms.VScrollBar
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.cmdGo = New System.Windows.Forms.Button
		Me.lblOtu = New System.Windows.Forms.Label
		Me.Frame3.SuspendLayout()
		Me.pic50.SuspendLayout()
		Me.picGroup.SuspendLayout()
		Me.picLeft.SuspendLayout()
		Me.Frame4.SuspendLayout()
		Me.fraNo.SuspendLayout()
		Me.picFrame.SuspendLayout()
		Me.tabM.SuspendLayout()
		Me.picDraw.SuspendLayout()
		Me.SuspendLayout()
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.pic50)
		Me.Frame3.Controls.Add(Me.cbo5g)
		Me.Frame3.Controls.Add(Me.picGroup)
		Me.Frame3.Controls.Add(Me.picLeft)
		Me.Frame3.Controls.Add(Me.cmdAdd)
		Me.Frame3.Controls.Add(Me.cmdNumChange)
		Me.Frame3.Controls.Add(Me.cmdReset)
		Me.Frame3.Controls.Add(Me.cmdDel)
		Me.Frame3.Controls.Add(Me.cmdMenuSet)
		Me.Frame3.Controls.Add(Me.lsvMenu)
		Me.Frame3.Controls.Add(Me.fraNo)
		Me.Frame3.Controls.Add(Me.lsvPick)
		Me.Frame3.Controls.Add(Me.picFrame)
		Me.Frame3.ForeColor = System.Drawing.Color.Black
		Me.Frame3.Location = New System.Drawing.Point(8, 8)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(681, 410)
		Me.Frame3.TabIndex = 18
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "注文品目の変更"
		'
		'pic50
		'
		Me.pic50.BackColor = System.Drawing.SystemColors.Control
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
		Me.pic50.Controls.Add(Me.cmdMojiAllClear)
		Me.pic50.Controls.Add(Me.txtMojiSearch)
		Me.pic50.Controls.Add(Me.cmdMojiClear)
		Me.pic50.Controls.Add(Me._lblTop_0)
		Me.pic50.Controls.Add(Me._lblTop_1)
		Me.pic50.Controls.Add(Me._lblTop_2)
		Me.pic50.Controls.Add(Me._lblTop_3)
		Me.pic50.Controls.Add(Me._lblTop_4)
		Me.pic50.Controls.Add(Me._lblTop_5)
		Me.pic50.Controls.Add(Me._lblTop_6)
		Me.pic50.Controls.Add(Me._lblTop_7)
		Me.pic50.Controls.Add(Me._lblTop_8)
		Me.pic50.Controls.Add(Me._lblTop_9)
		Me.pic50.Cursor = System.Windows.Forms.Cursors.Default
		Me.pic50.ForeColor = System.Drawing.SystemColors.WindowText
		Me.pic50.Location = New System.Drawing.Point(8, 208)
		Me.pic50.Name = "pic50"
		Me.pic50.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.pic50.Size = New System.Drawing.Size(289, 161)
		Me.pic50.TabIndex = 19
		Me.pic50.TabStop = True
		'
		'_cmd50_168
		'
		Me._cmd50_168.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_168.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_168.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_168.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_168.Location = New System.Drawing.Point(241, 65)
		Me._cmd50_168.Name = "_cmd50_168"
		Me._cmd50_168.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_168.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_168.TabIndex = 194
		Me._cmd50_168.Tag = "168"
		Me._cmd50_168.Text = "ィ"
		Me._cmd50_168.UseVisualStyleBackColor = False
		'
		'_cmd50_176
		'
		Me._cmd50_176.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_176.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_176.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_176.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_176.Location = New System.Drawing.Point(265, 137)
		Me._cmd50_176.Name = "_cmd50_176"
		Me._cmd50_176.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_176.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_176.TabIndex = 193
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
		Me._cmd50_172.Location = New System.Drawing.Point(265, 41)
		Me._cmd50_172.Name = "_cmd50_172"
		Me._cmd50_172.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_172.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_172.TabIndex = 192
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
		Me._cmd50_173.Location = New System.Drawing.Point(265, 65)
		Me._cmd50_173.Name = "_cmd50_173"
		Me._cmd50_173.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_173.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_173.TabIndex = 191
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
		Me._cmd50_175.Location = New System.Drawing.Point(265, 113)
		Me._cmd50_175.Name = "_cmd50_175"
		Me._cmd50_175.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_175.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_175.TabIndex = 190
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
		Me._cmd50_174.Location = New System.Drawing.Point(265, 89)
		Me._cmd50_174.Name = "_cmd50_174"
		Me._cmd50_174.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_174.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_174.TabIndex = 189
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
		Me._cmd50_167.Location = New System.Drawing.Point(241, 41)
		Me._cmd50_167.Name = "_cmd50_167"
		Me._cmd50_167.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_167.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_167.TabIndex = 188
		Me._cmd50_167.Tag = "167"
		Me._cmd50_167.Text = "ァ"
		Me._cmd50_167.UseVisualStyleBackColor = False
		'
		'_cmd50_170
		'
		Me._cmd50_170.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_170.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_170.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_170.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_170.Location = New System.Drawing.Point(241, 113)
		Me._cmd50_170.Name = "_cmd50_170"
		Me._cmd50_170.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_170.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_170.TabIndex = 187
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
		Me._cmd50_171.Location = New System.Drawing.Point(241, 137)
		Me._cmd50_171.Name = "_cmd50_171"
		Me._cmd50_171.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_171.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_171.TabIndex = 186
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
		Me._cmd50_169.Location = New System.Drawing.Point(241, 89)
		Me._cmd50_169.Name = "_cmd50_169"
		Me._cmd50_169.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_169.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_169.TabIndex = 185
		Me._cmd50_169.Tag = "169"
		Me._cmd50_169.Text = "ゥ"
		Me._cmd50_169.UseVisualStyleBackColor = False
		'
		'_cmd50_185
		'
		Me._cmd50_185.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_185.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_185.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmd50_185.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd50_185.Location = New System.Drawing.Point(25, 113)
		Me._cmd50_185.Name = "_cmd50_185"
		Me._cmd50_185.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_185.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_185.TabIndex = 184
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
		Me._cmd50_166.Location = New System.Drawing.Point(217, 65)
		Me._cmd50_166.Name = "_cmd50_166"
		Me._cmd50_166.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_166.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_166.TabIndex = 183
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
		Me._cmd50_223.Location = New System.Drawing.Point(217, 137)
		Me._cmd50_223.Name = "_cmd50_223"
		Me._cmd50_223.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_223.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_223.TabIndex = 182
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
		Me._cmd50_222.Location = New System.Drawing.Point(217, 113)
		Me._cmd50_222.Name = "_cmd50_222"
		Me._cmd50_222.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_222.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_222.TabIndex = 181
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
		Me._cmd50_221.Location = New System.Drawing.Point(217, 89)
		Me._cmd50_221.Name = "_cmd50_221"
		Me._cmd50_221.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_221.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_221.TabIndex = 180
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
		Me._cmd50_220.Location = New System.Drawing.Point(217, 41)
		Me._cmd50_220.Name = "_cmd50_220"
		Me._cmd50_220.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_220.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_220.TabIndex = 179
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
		Me._cmd50_219.Location = New System.Drawing.Point(193, 137)
		Me._cmd50_219.Name = "_cmd50_219"
		Me._cmd50_219.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_219.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_219.TabIndex = 178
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
		Me._cmd50_218.Location = New System.Drawing.Point(193, 113)
		Me._cmd50_218.Name = "_cmd50_218"
		Me._cmd50_218.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_218.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_218.TabIndex = 177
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
		Me._cmd50_217.Location = New System.Drawing.Point(193, 89)
		Me._cmd50_217.Name = "_cmd50_217"
		Me._cmd50_217.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_217.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_217.TabIndex = 176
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
		Me._cmd50_216.Location = New System.Drawing.Point(193, 65)
		Me._cmd50_216.Name = "_cmd50_216"
		Me._cmd50_216.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_216.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_216.TabIndex = 175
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
		Me._cmd50_215.Location = New System.Drawing.Point(193, 41)
		Me._cmd50_215.Name = "_cmd50_215"
		Me._cmd50_215.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_215.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_215.TabIndex = 174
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
		Me._cmd50_214.Location = New System.Drawing.Point(169, 137)
		Me._cmd50_214.Name = "_cmd50_214"
		Me._cmd50_214.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_214.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_214.TabIndex = 173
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
		Me._cmd50_213.Location = New System.Drawing.Point(169, 89)
		Me._cmd50_213.Name = "_cmd50_213"
		Me._cmd50_213.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_213.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_213.TabIndex = 172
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
		Me._cmd50_212.Location = New System.Drawing.Point(169, 41)
		Me._cmd50_212.Name = "_cmd50_212"
		Me._cmd50_212.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_212.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_212.TabIndex = 171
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
		Me._cmd50_211.Location = New System.Drawing.Point(145, 137)
		Me._cmd50_211.Name = "_cmd50_211"
		Me._cmd50_211.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_211.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_211.TabIndex = 170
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
		Me._cmd50_210.Location = New System.Drawing.Point(145, 113)
		Me._cmd50_210.Name = "_cmd50_210"
		Me._cmd50_210.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_210.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_210.TabIndex = 169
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
		Me._cmd50_209.Location = New System.Drawing.Point(145, 89)
		Me._cmd50_209.Name = "_cmd50_209"
		Me._cmd50_209.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_209.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_209.TabIndex = 168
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
		Me._cmd50_208.Location = New System.Drawing.Point(145, 65)
		Me._cmd50_208.Name = "_cmd50_208"
		Me._cmd50_208.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_208.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_208.TabIndex = 167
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
		Me._cmd50_207.Location = New System.Drawing.Point(145, 41)
		Me._cmd50_207.Name = "_cmd50_207"
		Me._cmd50_207.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_207.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_207.TabIndex = 166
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
		Me._cmd50_206.Location = New System.Drawing.Point(121, 137)
		Me._cmd50_206.Name = "_cmd50_206"
		Me._cmd50_206.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_206.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_206.TabIndex = 165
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
		Me._cmd50_205.Location = New System.Drawing.Point(121, 113)
		Me._cmd50_205.Name = "_cmd50_205"
		Me._cmd50_205.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_205.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_205.TabIndex = 164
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
		Me._cmd50_204.Location = New System.Drawing.Point(121, 89)
		Me._cmd50_204.Name = "_cmd50_204"
		Me._cmd50_204.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_204.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_204.TabIndex = 163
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
		Me._cmd50_203.Location = New System.Drawing.Point(121, 65)
		Me._cmd50_203.Name = "_cmd50_203"
		Me._cmd50_203.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_203.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_203.TabIndex = 162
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
		Me._cmd50_202.Location = New System.Drawing.Point(121, 41)
		Me._cmd50_202.Name = "_cmd50_202"
		Me._cmd50_202.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_202.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_202.TabIndex = 161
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
		Me._cmd50_201.Location = New System.Drawing.Point(97, 137)
		Me._cmd50_201.Name = "_cmd50_201"
		Me._cmd50_201.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_201.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_201.TabIndex = 160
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
		Me._cmd50_200.Location = New System.Drawing.Point(97, 113)
		Me._cmd50_200.Name = "_cmd50_200"
		Me._cmd50_200.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_200.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_200.TabIndex = 159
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
		Me._cmd50_199.Location = New System.Drawing.Point(97, 89)
		Me._cmd50_199.Name = "_cmd50_199"
		Me._cmd50_199.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_199.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_199.TabIndex = 158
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
		Me._cmd50_198.Location = New System.Drawing.Point(97, 65)
		Me._cmd50_198.Name = "_cmd50_198"
		Me._cmd50_198.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_198.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_198.TabIndex = 157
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
		Me._cmd50_197.Location = New System.Drawing.Point(97, 41)
		Me._cmd50_197.Name = "_cmd50_197"
		Me._cmd50_197.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd50_197.Size = New System.Drawing.Size(22, 22)
		Me._cmd50_197.TabIndex = 156
		Me._cmd50_197.Tag = "197"
		Me._cmd50_197.Text = "ナ"
		Me._cmd50_197.UseVisualStyleBackColor = False
		'
		'_cmd50_196
		'
		Me._cmd50_196.BackColor = System.Drawing.SystemColors.Control
		Me._cmd50_196.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd50_196.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		InitializeComponentPart2()
		InitializeComponentPart3()
		InitializeComponentPart4()
		InitializeComponentPart5()
	End Sub
#End Region
End Class
