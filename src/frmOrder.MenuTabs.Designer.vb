Partial Class frmOrder
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrder))
		Me.cmdTel = New System.Windows.Forms.Button()
		Me.Frame3 = New System.Windows.Forms.GroupBox()
		Me.picFrame = New System.Windows.Forms.Panel()
		Me.tabM = New System.Windows.Forms.TabControl()
		Me.TabPage1 = New System.Windows.Forms.TabPage()
		Me.TabPage2 = New System.Windows.Forms.TabPage()
		Me.TabPage3 = New System.Windows.Forms.TabPage()
		Me.TabPage4 = New System.Windows.Forms.TabPage()
		Me.TabPage5 = New System.Windows.Forms.TabPage()
		Me.TabPage6 = New System.Windows.Forms.TabPage()
		Me.TabPage7 = New System.Windows.Forms.TabPage()
		Me.TabPage8 = New System.Windows.Forms.TabPage()
		Me.TabPage9 = New System.Windows.Forms.TabPage()
		Me.TabPage10 = New System.Windows.Forms.TabPage()
		Me.vsbMain = New System.Windows.Forms.VScrollBar()
		Me.picDraw = New System.Windows.Forms.Panel()
		Me._cmdMenu_102 = New System.Windows.Forms.Button()
		Me._cmdMenu_103 = New System.Windows.Forms.Button()
		Me._cmdMenu_104 = New System.Windows.Forms.Button()
		Me._cmdMenu_105 = New System.Windows.Forms.Button()
		Me._cmdMenu_110 = New System.Windows.Forms.Button()
		Me._cmdMenu_109 = New System.Windows.Forms.Button()
		Me._cmdMenu_108 = New System.Windows.Forms.Button()
		Me._cmdMenu_107 = New System.Windows.Forms.Button()
		Me._cmdMenu_117 = New System.Windows.Forms.Button()
		Me._cmdMenu_118 = New System.Windows.Forms.Button()
		Me._cmdMenu_119 = New System.Windows.Forms.Button()
		Me._cmdMenu_120 = New System.Windows.Forms.Button()
		Me._cmdMenu_115 = New System.Windows.Forms.Button()
		Me._cmdMenu_114 = New System.Windows.Forms.Button()
		Me._cmdMenu_113 = New System.Windows.Forms.Button()
		Me._cmdMenu_112 = New System.Windows.Forms.Button()
		Me._cmdMenu_82 = New System.Windows.Forms.Button()
		Me._cmdMenu_83 = New System.Windows.Forms.Button()
		Me._cmdMenu_84 = New System.Windows.Forms.Button()
		Me._cmdMenu_85 = New System.Windows.Forms.Button()
		Me._cmdMenu_90 = New System.Windows.Forms.Button()
		Me._cmdMenu_89 = New System.Windows.Forms.Button()
		Me._cmdMenu_88 = New System.Windows.Forms.Button()
		Me._cmdMenu_87 = New System.Windows.Forms.Button()
		Me._cmdMenu_97 = New System.Windows.Forms.Button()
		Me._cmdMenu_98 = New System.Windows.Forms.Button()
		Me._cmdMenu_99 = New System.Windows.Forms.Button()
		Me._cmdMenu_100 = New System.Windows.Forms.Button()
		Me._cmdMenu_95 = New System.Windows.Forms.Button()
		Me._cmdMenu_94 = New System.Windows.Forms.Button()
		Me._cmdMenu_93 = New System.Windows.Forms.Button()
		Me._cmdMenu_92 = New System.Windows.Forms.Button()
		Me._cmdMenu_62 = New System.Windows.Forms.Button()
		Me._cmdMenu_63 = New System.Windows.Forms.Button()
		Me._cmdMenu_64 = New System.Windows.Forms.Button()
		Me._cmdMenu_65 = New System.Windows.Forms.Button()
		Me._cmdMenu_70 = New System.Windows.Forms.Button()
		Me._cmdMenu_69 = New System.Windows.Forms.Button()
		Me._cmdMenu_68 = New System.Windows.Forms.Button()
		Me._cmdMenu_67 = New System.Windows.Forms.Button()
		Me._cmdMenu_77 = New System.Windows.Forms.Button()
		Me._cmdMenu_78 = New System.Windows.Forms.Button()
		Me._cmdMenu_79 = New System.Windows.Forms.Button()
		Me._cmdMenu_80 = New System.Windows.Forms.Button()
		Me._cmdMenu_75 = New System.Windows.Forms.Button()
		Me._cmdMenu_74 = New System.Windows.Forms.Button()
		Me._cmdMenu_73 = New System.Windows.Forms.Button()
		Me._cmdMenu_72 = New System.Windows.Forms.Button()
		Me._cmdMenu_42 = New System.Windows.Forms.Button()
		Me._cmdMenu_43 = New System.Windows.Forms.Button()
		Me._cmdMenu_44 = New System.Windows.Forms.Button()
		Me._cmdMenu_45 = New System.Windows.Forms.Button()
		Me._cmdMenu_50 = New System.Windows.Forms.Button()
		Me._cmdMenu_49 = New System.Windows.Forms.Button()
		Me._cmdMenu_48 = New System.Windows.Forms.Button()
		Me._cmdMenu_47 = New System.Windows.Forms.Button()
		Me._cmdMenu_57 = New System.Windows.Forms.Button()
		Me._cmdMenu_58 = New System.Windows.Forms.Button()
		Me._cmdMenu_59 = New System.Windows.Forms.Button()
		Me._cmdMenu_60 = New System.Windows.Forms.Button()
		Me._cmdMenu_55 = New System.Windows.Forms.Button()
		Me._cmdMenu_54 = New System.Windows.Forms.Button()
		Me._cmdMenu_53 = New System.Windows.Forms.Button()
		Me._cmdMenu_52 = New System.Windows.Forms.Button()
		Me._cmdMenu_22 = New System.Windows.Forms.Button()
		Me._cmdMenu_23 = New System.Windows.Forms.Button()
		Me._cmdMenu_24 = New System.Windows.Forms.Button()
		Me._cmdMenu_25 = New System.Windows.Forms.Button()
		Me._cmdMenu_30 = New System.Windows.Forms.Button()
		Me._cmdMenu_29 = New System.Windows.Forms.Button()
		Me._cmdMenu_28 = New System.Windows.Forms.Button()
		Me._cmdMenu_27 = New System.Windows.Forms.Button()
		Me._cmdMenu_37 = New System.Windows.Forms.Button()
		Me._cmdMenu_38 = New System.Windows.Forms.Button()
		Me._cmdMenu_39 = New System.Windows.Forms.Button()
		Me._cmdMenu_40 = New System.Windows.Forms.Button()
		Me._cmdMenu_35 = New System.Windows.Forms.Button()
		Me._cmdMenu_34 = New System.Windows.Forms.Button()
		Me._cmdMenu_33 = New System.Windows.Forms.Button()
		Me._cmdMenu_32 = New System.Windows.Forms.Button()
		Me._cmdMenu_116 = New System.Windows.Forms.Button()
		Me._cmdMenu_106 = New System.Windows.Forms.Button()
		Me._cmdMenu_111 = New System.Windows.Forms.Button()
		Me._cmdMenu_101 = New System.Windows.Forms.Button()
		Me._cmdMenu_91 = New System.Windows.Forms.Button()
		Me._cmdMenu_96 = New System.Windows.Forms.Button()
		Me._cmdMenu_81 = New System.Windows.Forms.Button()
		Me._cmdMenu_86 = New System.Windows.Forms.Button()
		Me._cmdMenu_71 = New System.Windows.Forms.Button()
		Me._cmdMenu_76 = New System.Windows.Forms.Button()
		Me._cmdMenu_61 = New System.Windows.Forms.Button()
		Me._cmdMenu_66 = New System.Windows.Forms.Button()
		Me._cmdMenu_51 = New System.Windows.Forms.Button()
		Me._cmdMenu_56 = New System.Windows.Forms.Button()
		Me._cmdMenu_41 = New System.Windows.Forms.Button()
		Me._cmdMenu_46 = New System.Windows.Forms.Button()
		Me._cmdMenu_31 = New System.Windows.Forms.Button()
		Me._cmdMenu_36 = New System.Windows.Forms.Button()
		Me._cmdMenu_21 = New System.Windows.Forms.Button()
		Me._cmdMenu_26 = New System.Windows.Forms.Button()
		Me._cmdMenu_11 = New System.Windows.Forms.Button()
		Me._cmdMenu_12 = New System.Windows.Forms.Button()
		Me._cmdMenu_13 = New System.Windows.Forms.Button()
		Me._cmdMenu_14 = New System.Windows.Forms.Button()
		Me._cmdMenu_15 = New System.Windows.Forms.Button()
		Me._cmdMenu_20 = New System.Windows.Forms.Button()
		Me._cmdMenu_19 = New System.Windows.Forms.Button()
		Me._cmdMenu_18 = New System.Windows.Forms.Button()
		Me._cmdMenu_17 = New System.Windows.Forms.Button()
		Me._cmdMenu_16 = New System.Windows.Forms.Button()
		Me._cmdMenu_6 = New System.Windows.Forms.Button()
		Me._cmdMenu_7 = New System.Windows.Forms.Button()
		Me._cmdMenu_8 = New System.Windows.Forms.Button()
		Me._cmdMenu_9 = New System.Windows.Forms.Button()
		Me._cmdMenu_10 = New System.Windows.Forms.Button()
		Me._cmdMenu_5 = New System.Windows.Forms.Button()
		Me._cmdMenu_4 = New System.Windows.Forms.Button()
		Me._cmdMenu_2 = New System.Windows.Forms.Button()
		Me._cmdMenu_1 = New System.Windows.Forms.Button()
		Me._cmdMenu_3 = New System.Windows.Forms.Button()
		Me.cbo5g = New System.Windows.Forms.ComboBox()
		Me.picGroup = New System.Windows.Forms.Panel()
		Me.lsvGroup = New System.Windows.Forms.ListView()
		Me.imlSmall = New System.Windows.Forms.ImageList(Me.components)
		Me.Label3 = New System.Windows.Forms.Label()
		Me.cmdMenuSet = New System.Windows.Forms.Button()
		Me.cmdDel = New System.Windows.Forms.Button()
		Me.cmdReset = New System.Windows.Forms.Button()
		Me.cmdNumChange = New System.Windows.Forms.Button()
		Me.cmdAdd = New System.Windows.Forms.Button()
		Me.lsvPick = New System.Windows.Forms.ListView()
		Me._lsvPick_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader()
		Me._lsvPick_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader()
		Me._lsvPick_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader()
		Me.lsvMenu = New System.Windows.Forms.ListView()
		Me._lsvMenu_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader()
		Me._lsvMenu_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader()
		Me._lsvMenu_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader()
		Me.picLeft = New System.Windows.Forms.Panel()
		Me.lblWariKin = New System.Windows.Forms.Label()
		Me.dtpTime = New System.Windows.Forms.DateTimePicker()
		Me.btnGo = New System.Windows.Forms.Button()
		Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
		Me.chkPoi = New System.Windows.Forms.CheckBox()
		Me.cmdFun = New System.Windows.Forms.Button()
		Me.chkKake = New System.Windows.Forms.CheckBox()
		Me._cmdMai_1 = New System.Windows.Forms.Button()
		Me._cmdMai_0 = New System.Windows.Forms.Button()
		Me.cmdWari = New System.Windows.Forms.Button()
		Me.cmdPoi = New System.Windows.Forms.Button()
		Me.txtHai = New System.Windows.Forms.TextBox()
		Me.cmdHai = New System.Windows.Forms.Button()
		Me.chkTime = New System.Windows.Forms.CheckBox()
		Me.Frame4 = New System.Windows.Forms.GroupBox()
		Me.lblSyo = New System.Windows.Forms.Label()
		Me.lblTax = New System.Windows.Forms.Label()
		Me._lblKei_2 = New System.Windows.Forms.Label()
		Me._lblKei_0 = New System.Windows.Forms.Label()
		Me.lblNum = New System.Windows.Forms.Label()
		Me._lblKei_3 = New System.Windows.Forms.Label()
		Me._lblKei_1 = New System.Windows.Forms.Label()
		Me._lblKei_12 = New System.Windows.Forms.Label()
		Me.lblWari = New System.Windows.Forms.Label()
		Me.lblTotal = New System.Windows.Forms.Label()
		Me.cboStaff = New System.Windows.Forms.ComboBox()
		Me.cboSitei = New System.Windows.Forms.ComboBox()
		Me._lblPoi_1 = New System.Windows.Forms.Label()
		Me._lblPoi_0 = New System.Windows.Forms.Label()
		Me._lblKei_11 = New System.Windows.Forms.Label()
		Me._lblKei_9 = New System.Windows.Forms.Label()
		Me._lblKei_8 = New System.Windows.Forms.Label()
		Me._lblKei_7 = New System.Windows.Forms.Label()
		Me._lblKei_5 = New System.Windows.Forms.Label()
		Me._lblKei_6 = New System.Windows.Forms.Label()
		Me._lblKei_4 = New System.Windows.Forms.Label()
		Me._lblKei_10 = New System.Windows.Forms.Label()
		Me.fraNo = New System.Windows.Forms.GroupBox()
		Me.cmdNoGo = New System.Windows.Forms.Button()
		Me.txtItemNo = New System.Windows.Forms.TextBox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.pic50 = New System.Windows.Forms.Panel()
		Me.cmdMojiAllClear = New System.Windows.Forms.Button()
		Me._cmd50_168 = New System.Windows.Forms.Button()
		Me._cmd50_176 = New System.Windows.Forms.Button()
		Me._cmd50_172 = New System.Windows.Forms.Button()
		Me._cmd50_173 = New System.Windows.Forms.Button()
		Me._cmd50_175 = New System.Windows.Forms.Button()
		Me._cmd50_174 = New System.Windows.Forms.Button()
		Me._cmd50_167 = New System.Windows.Forms.Button()
		Me._cmd50_170 = New System.Windows.Forms.Button()
		Me._cmd50_171 = New System.Windows.Forms.Button()
		Me._cmd50_169 = New System.Windows.Forms.Button()
		Me.cmdMojiClear = New System.Windows.Forms.Button()
		Me.txtMojiSearch = New System.Windows.Forms.TextBox()
		Me._cmd50_185 = New System.Windows.Forms.Button()
		Me._cmd50_166 = New System.Windows.Forms.Button()
		Me._cmd50_223 = New System.Windows.Forms.Button()
		Me._cmd50_222 = New System.Windows.Forms.Button()
		Me._cmd50_221 = New System.Windows.Forms.Button()
		Me._cmd50_220 = New System.Windows.Forms.Button()
		Me._cmd50_219 = New System.Windows.Forms.Button()
		Me._cmd50_218 = New System.Windows.Forms.Button()
		Me._cmd50_217 = New System.Windows.Forms.Button()
		Me._cmd50_216 = New System.Windows.Forms.Button()
		Me._cmd50_215 = New System.Windows.Forms.Button()
		Me._cmd50_214 = New System.Windows.Forms.Button()
		Me._cmd50_213 = New System.Windows.Forms.Button()
		Me._cmd50_212 = New System.Windows.Forms.Button()
		Me._cmd50_211 = New System.Windows.Forms.Button()
		Me._cmd50_210 = New System.Windows.Forms.Button()
		Me._cmd50_209 = New System.Windows.Forms.Button()
		Me._cmd50_208 = New System.Windows.Forms.Button()
		Me._cmd50_207 = New System.Windows.Forms.Button()
		Me._cmd50_206 = New System.Windows.Forms.Button()
		Me._cmd50_205 = New System.Windows.Forms.Button()
		Me._cmd50_204 = New System.Windows.Forms.Button()
		Me._cmd50_203 = New System.Windows.Forms.Button()
		Me._cmd50_202 = New System.Windows.Forms.Button()
		Me._cmd50_201 = New System.Windows.Forms.Button()
		Me._cmd50_200 = New System.Windows.Forms.Button()
		Me._cmd50_199 = New System.Windows.Forms.Button()
		Me._cmd50_198 = New System.Windows.Forms.Button()
		Me._cmd50_197 = New System.Windows.Forms.Button()
		Me._cmd50_196 = New System.Windows.Forms.Button()
		Me._cmd50_195 = New System.Windows.Forms.Button()
		Me._cmd50_194 = New System.Windows.Forms.Button()
		Me._cmd50_193 = New System.Windows.Forms.Button()
		Me._cmd50_192 = New System.Windows.Forms.Button()
		Me._cmd50_191 = New System.Windows.Forms.Button()
		Me._cmd50_190 = New System.Windows.Forms.Button()
		Me._cmd50_189 = New System.Windows.Forms.Button()
		Me._cmd50_188 = New System.Windows.Forms.Button()
		Me._cmd50_187 = New System.Windows.Forms.Button()
		Me._cmd50_186 = New System.Windows.Forms.Button()
		Me._cmd50_184 = New System.Windows.Forms.Button()
		Me._cmd50_183 = New System.Windows.Forms.Button()
		Me._cmd50_182 = New System.Windows.Forms.Button()
		Me._cmd50_181 = New System.Windows.Forms.Button()
		Me._cmd50_180 = New System.Windows.Forms.Button()
		Me._cmd50_179 = New System.Windows.Forms.Button()
		Me._cmd50_178 = New System.Windows.Forms.Button()
		Me._cmd50_177 = New System.Windows.Forms.Button()
		Me._lblTop_9 = New System.Windows.Forms.Label()
		Me._lblTop_8 = New System.Windows.Forms.Label()
		Me._lblTop_7 = New System.Windows.Forms.Label()
		Me._lblTop_6 = New System.Windows.Forms.Label()
		Me._lblTop_5 = New System.Windows.Forms.Label()
		Me._lblTop_4 = New System.Windows.Forms.Label()
		Me._lblTop_3 = New System.Windows.Forms.Label()
		Me._lblTop_2 = New System.Windows.Forms.Label()
		Me._lblTop_1 = New System.Windows.Forms.Label()
		Me._lblTop_0 = New System.Windows.Forms.Label()
		Me.Frame2 = New System.Windows.Forms.GroupBox()
		Me.cmdAddress = New System.Windows.Forms.Button()
		Me.cmdFuri = New System.Windows.Forms.Button()
		Me.txtName = New System.Windows.Forms.TextBox()
		Me.txtEtc = New System.Windows.Forms.TextBox()
		Me.cmdBuilding = New System.Windows.Forms.Button()
		Me.cmdCust = New System.Windows.Forms.Button()
		Me.cmdNew = New System.Windows.Forms.Button()
		Me.cmdChange = New System.Windows.Forms.Button()
		Me.txtNameKana = New System.Windows.Forms.TextBox()
		Me.cmdZip = New System.Windows.Forms.Button()
		Me.txtZip = New System.Windows.Forms.TextBox()
		Me.txtShiku = New System.Windows.Forms.TextBox()
		Me.txtBanchi = New System.Windows.Forms.TextBox()
		Me.txtBuilding = New System.Windows.Forms.TextBox()
		Me.cboDouki = New System.Windows.Forms.ComboBox()
		Me.lblPoint = New System.Windows.Forms.Label()
		Me._lbl2_8 = New System.Windows.Forms.Label()
		Me._lbl2_6 = New System.Windows.Forms.Label()
		Me._lbl2_7 = New System.Windows.Forms.Label()
		Me.lblMsg = New System.Windows.Forms.Label()
		Me._lbl2_0 = New System.Windows.Forms.Label()
		Me._lbl2_1 = New System.Windows.Forms.Label()
		Me._lbl2_2 = New System.Windows.Forms.Label()
		Me._lbl2_3 = New System.Windows.Forms.Label()
		Me._lbl2_4 = New System.Windows.Forms.Label()
		Me._lbl2_5 = New System.Windows.Forms.Label()
		Me.Frame1 = New System.Windows.Forms.GroupBox()
		Me.cmdRireki = New System.Windows.Forms.Button()
		Me.cmdOut = New System.Windows.Forms.Button()
		Me.txtTel = New System.Windows.Forms.TextBox()
		Me.cmdCheck = New System.Windows.Forms.Button()
		Me.cmdCTI = New System.Windows.Forms.Button()
		Me.lblRireki = New System.Windows.Forms.Label()
		Me._Label1_0 = New System.Windows.Forms.Label()
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
		Me.Frame3.SuspendLayout()
		Me.picFrame.SuspendLayout()
		Me.tabM.SuspendLayout()
		Me.picDraw.SuspendLayout()
		Me.picGroup.SuspendLayout()
		Me.picLeft.SuspendLayout()
		Me.Frame4.SuspendLayout()
		Me.fraNo.SuspendLayout()
		Me.pic50.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		'
		'cmdTel
		'
		Me.cmdTel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdTel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTel.Image = CType(resources.GetObject("cmdTel.Image"), System.Drawing.Image)
		Me.cmdTel.Location = New System.Drawing.Point(113, 72)
		Me.cmdTel.Name = "cmdTel"
		Me.cmdTel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdTel.Size = New System.Drawing.Size(32, 25)
		Me.cmdTel.TabIndex = 3
		Me.cmdTel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmdTel.UseVisualStyleBackColor = False
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.picFrame)
		Me.Frame3.Controls.Add(Me.cbo5g)
		Me.Frame3.Controls.Add(Me.picGroup)
		Me.Frame3.Controls.Add(Me.cmdMenuSet)
		Me.Frame3.Controls.Add(Me.cmdDel)
		Me.Frame3.Controls.Add(Me.cmdReset)
		Me.Frame3.Controls.Add(Me.cmdNumChange)
		Me.Frame3.Controls.Add(Me.cmdAdd)
		Me.Frame3.Controls.Add(Me.lsvPick)
		Me.Frame3.Controls.Add(Me.lsvMenu)
		Me.Frame3.Controls.Add(Me.picLeft)
		Me.Frame3.Controls.Add(Me.fraNo)
		Me.Frame3.Controls.Add(Me.pic50)
		Me.Frame3.Enabled = False
		Me.Frame3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Frame3.Location = New System.Drawing.Point(4, 184)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(682, 277)
		Me.Frame3.TabIndex = 53
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "３．注文メニュー"
		'
		'picFrame
		'
		Me.picFrame.BackColor = System.Drawing.SystemColors.ControlDark
		Me.picFrame.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picFrame.Controls.Add(Me.tabM)
		Me.picFrame.Controls.Add(Me.vsbMain)
		Me.picFrame.Controls.Add(Me.picDraw)
		Me.picFrame.Cursor = System.Windows.Forms.Cursors.Default
		Me.picFrame.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picFrame.Location = New System.Drawing.Point(8, 17)
		Me.picFrame.Name = "picFrame"
		Me.picFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picFrame.Size = New System.Drawing.Size(289, 569)
		Me.picFrame.TabIndex = 146
		Me.picFrame.TabStop = True
		'
		'tabM
		'
		Me.tabM.Controls.Add(Me.TabPage1)
		Me.tabM.Controls.Add(Me.TabPage2)
		Me.tabM.Controls.Add(Me.TabPage3)
		Me.tabM.Controls.Add(Me.TabPage4)
		Me.tabM.Controls.Add(Me.TabPage5)
		Me.tabM.Controls.Add(Me.TabPage6)
		Me.tabM.Controls.Add(Me.TabPage7)
		Me.tabM.Controls.Add(Me.TabPage8)
		Me.tabM.Controls.Add(Me.TabPage9)
		Me.tabM.Controls.Add(Me.TabPage10)
		Me.tabM.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.tabM.Location = New System.Drawing.Point(0, 0)
		Me.tabM.Name = "tabM"
		Me.tabM.SelectedIndex = 0
		Me.tabM.Size = New System.Drawing.Size(285, 26)
		Me.tabM.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
		Me.tabM.TabIndex = 166
		'
		'TabPage1
		'
		Me.TabPage1.Location = New System.Drawing.Point(4, 22)
		Me.TabPage1.Name = "TabPage1"
		Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage1.Size = New System.Drawing.Size(277, 0)
		Me.TabPage1.TabIndex = 0
		Me.TabPage1.Text = "ﾊﾟﾈﾙ1"
		Me.TabPage1.UseVisualStyleBackColor = True
		'
		'TabPage2
		'
		Me.TabPage2.Location = New System.Drawing.Point(4, 22)
		Me.TabPage2.Name = "TabPage2"
		Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage2.Size = New System.Drawing.Size(277, 0)
		Me.TabPage2.TabIndex = 1
		Me.TabPage2.Text = "ﾊﾟﾈﾙ2"
		Me.TabPage2.UseVisualStyleBackColor = True
		'
		'TabPage3
		'
		Me.TabPage3.Location = New System.Drawing.Point(4, 22)
		Me.TabPage3.Name = "TabPage3"
		Me.TabPage3.Size = New System.Drawing.Size(277, 0)
		Me.TabPage3.TabIndex = 2
		Me.TabPage3.Text = "ﾊﾟﾈﾙ3"
		Me.TabPage3.UseVisualStyleBackColor = True
		'
		'TabPage4
		'
		Me.TabPage4.Location = New System.Drawing.Point(4, 22)
		Me.TabPage4.Name = "TabPage4"
		Me.TabPage4.Size = New System.Drawing.Size(277, 0)
		Me.TabPage4.TabIndex = 3
		Me.TabPage4.Text = "ﾊﾟﾈﾙ4"
		Me.TabPage4.UseVisualStyleBackColor = True
		'
		'TabPage5
		'
		Me.TabPage5.Location = New System.Drawing.Point(4, 22)
		Me.TabPage5.Name = "TabPage5"
		Me.TabPage5.Size = New System.Drawing.Size(277, 0)
		Me.TabPage5.TabIndex = 4
		Me.TabPage5.Text = "ﾊﾟﾈﾙ5"
		Me.TabPage5.UseVisualStyleBackColor = True
		'
		'TabPage6
		'
		Me.TabPage6.Location = New System.Drawing.Point(4, 22)
		Me.TabPage6.Name = "TabPage6"
		Me.TabPage6.Size = New System.Drawing.Size(277, 0)
		Me.TabPage6.TabIndex = 5
		Me.TabPage6.Text = "ﾊﾟﾈﾙ6"
		Me.TabPage6.UseVisualStyleBackColor = True
		'
		'TabPage7
		'
		Me.TabPage7.Location = New System.Drawing.Point(4, 22)
		Me.TabPage7.Name = "TabPage7"
		Me.TabPage7.Size = New System.Drawing.Size(277, 0)
		Me.TabPage7.TabIndex = 6
		Me.TabPage7.Text = "ﾊﾟﾈﾙ7"
		Me.TabPage7.UseVisualStyleBackColor = True
		'
		'TabPage8
		'
		Me.TabPage8.Location = New System.Drawing.Point(4, 22)
		Me.TabPage8.Name = "TabPage8"
		Me.TabPage8.Size = New System.Drawing.Size(277, 0)
		Me.TabPage8.TabIndex = 7
		Me.TabPage8.Text = "ﾊﾟﾈﾙ8"
		Me.TabPage8.UseVisualStyleBackColor = True
		'
		'TabPage9
		'
		Me.TabPage9.Location = New System.Drawing.Point(4, 22)
		Me.TabPage9.Name = "TabPage9"
		Me.TabPage9.Size = New System.Drawing.Size(277, 0)
		Me.TabPage9.TabIndex = 8
		Me.TabPage9.Text = "ﾊﾟﾈﾙ9"
		Me.TabPage9.UseVisualStyleBackColor = True
		'
		'TabPage10
		'
		Me.TabPage10.Location = New System.Drawing.Point(4, 22)
		Me.TabPage10.Name = "TabPage10"
		Me.TabPage10.Size = New System.Drawing.Size(277, 0)
		Me.TabPage10.TabIndex = 9
		Me.TabPage10.Text = "ﾊﾟﾈﾙ10"
		Me.TabPage10.UseVisualStyleBackColor = True
		'
		'vsbMain
		'
		Me.vsbMain.Cursor = System.Windows.Forms.Cursors.Default
		Me.vsbMain.LargeChange = 1
		Me.vsbMain.Location = New System.Drawing.Point(268, 26)
		Me.vsbMain.Maximum = 32767
		Me.vsbMain.Name = "vsbMain"
		Me.vsbMain.Size = New System.Drawing.Size(17, 185)
		Me.vsbMain.TabIndex = 147
		'
		'picDraw
		'
		Me.picDraw.BackColor = System.Drawing.SystemColors.ControlDark
		Me.picDraw.Controls.Add(Me._cmdMenu_102)
		Me.picDraw.Controls.Add(Me._cmdMenu_103)
		Me.picDraw.Controls.Add(Me._cmdMenu_104)
		Me.picDraw.Controls.Add(Me._cmdMenu_105)
		Me.picDraw.Controls.Add(Me._cmdMenu_110)
		Me.picDraw.Controls.Add(Me._cmdMenu_109)
		Me.picDraw.Controls.Add(Me._cmdMenu_108)
		Me.picDraw.Controls.Add(Me._cmdMenu_107)
		Me.picDraw.Controls.Add(Me._cmdMenu_117)
		Me.picDraw.Controls.Add(Me._cmdMenu_118)
		Me.picDraw.Controls.Add(Me._cmdMenu_119)
		Me.picDraw.Controls.Add(Me._cmdMenu_120)
		Me.picDraw.Controls.Add(Me._cmdMenu_115)
		Me.picDraw.Controls.Add(Me._cmdMenu_114)
		Me.picDraw.Controls.Add(Me._cmdMenu_113)
		Me.picDraw.Controls.Add(Me._cmdMenu_112)
		Me.picDraw.Controls.Add(Me._cmdMenu_82)
		Me.picDraw.Controls.Add(Me._cmdMenu_83)
		Me.picDraw.Controls.Add(Me._cmdMenu_84)
		Me.picDraw.Controls.Add(Me._cmdMenu_85)
		Me.picDraw.Controls.Add(Me._cmdMenu_90)
		Me.picDraw.Controls.Add(Me._cmdMenu_89)
		Me.picDraw.Controls.Add(Me._cmdMenu_88)
		Me.picDraw.Controls.Add(Me._cmdMenu_87)
		Me.picDraw.Controls.Add(Me._cmdMenu_97)
		Me.picDraw.Controls.Add(Me._cmdMenu_98)
		Me.picDraw.Controls.Add(Me._cmdMenu_99)
		Me.picDraw.Controls.Add(Me._cmdMenu_100)
		Me.picDraw.Controls.Add(Me._cmdMenu_95)
		Me.picDraw.Controls.Add(Me._cmdMenu_94)
		Me.picDraw.Controls.Add(Me._cmdMenu_93)
		Me.picDraw.Controls.Add(Me._cmdMenu_92)
		Me.picDraw.Controls.Add(Me._cmdMenu_62)
		Me.picDraw.Controls.Add(Me._cmdMenu_63)
		Me.picDraw.Controls.Add(Me._cmdMenu_64)
		Me.picDraw.Controls.Add(Me._cmdMenu_65)
		Me.picDraw.Controls.Add(Me._cmdMenu_70)
		Me.picDraw.Controls.Add(Me._cmdMenu_69)
		Me.picDraw.Controls.Add(Me._cmdMenu_68)
		Me.picDraw.Controls.Add(Me._cmdMenu_67)
		Me.picDraw.Controls.Add(Me._cmdMenu_77)
		Me.picDraw.Controls.Add(Me._cmdMenu_78)
		Me.picDraw.Controls.Add(Me._cmdMenu_79)
		Me.picDraw.Controls.Add(Me._cmdMenu_80)
		Me.picDraw.Controls.Add(Me._cmdMenu_75)
		Me.picDraw.Controls.Add(Me._cmdMenu_74)
		Me.picDraw.Controls.Add(Me._cmdMenu_73)
		Me.picDraw.Controls.Add(Me._cmdMenu_72)
		Me.picDraw.Controls.Add(Me._cmdMenu_42)
		Me.picDraw.Controls.Add(Me._cmdMenu_43)
		Me.picDraw.Controls.Add(Me._cmdMenu_44)
		Me.picDraw.Controls.Add(Me._cmdMenu_45)
		Me.picDraw.Controls.Add(Me._cmdMenu_50)
		Me.picDraw.Controls.Add(Me._cmdMenu_49)
		Me.picDraw.Controls.Add(Me._cmdMenu_48)
		Me.picDraw.Controls.Add(Me._cmdMenu_47)
		Me.picDraw.Controls.Add(Me._cmdMenu_57)
		Me.picDraw.Controls.Add(Me._cmdMenu_58)
		Me.picDraw.Controls.Add(Me._cmdMenu_59)
		Me.picDraw.Controls.Add(Me._cmdMenu_60)
		Me.picDraw.Controls.Add(Me._cmdMenu_55)
		Me.picDraw.Controls.Add(Me._cmdMenu_54)
		Me.picDraw.Controls.Add(Me._cmdMenu_53)
		Me.picDraw.Controls.Add(Me._cmdMenu_52)
		Me.picDraw.Controls.Add(Me._cmdMenu_22)
		Me.picDraw.Controls.Add(Me._cmdMenu_23)
		Me.picDraw.Controls.Add(Me._cmdMenu_24)
		Me.picDraw.Controls.Add(Me._cmdMenu_25)
		Me.picDraw.Controls.Add(Me._cmdMenu_30)
		Me.picDraw.Controls.Add(Me._cmdMenu_29)
		Me.picDraw.Controls.Add(Me._cmdMenu_28)
		Me.picDraw.Controls.Add(Me._cmdMenu_27)
		Me.picDraw.Controls.Add(Me._cmdMenu_37)
		Me.picDraw.Controls.Add(Me._cmdMenu_38)
		Me.picDraw.Controls.Add(Me._cmdMenu_39)
		Me.picDraw.Controls.Add(Me._cmdMenu_40)
		Me.picDraw.Controls.Add(Me._cmdMenu_35)
		Me.picDraw.Controls.Add(Me._cmdMenu_34)
		Me.picDraw.Controls.Add(Me._cmdMenu_33)
		Me.picDraw.Controls.Add(Me._cmdMenu_32)
		Me.picDraw.Controls.Add(Me._cmdMenu_116)
		Me.picDraw.Controls.Add(Me._cmdMenu_106)
		Me.picDraw.Controls.Add(Me._cmdMenu_111)
		Me.picDraw.Controls.Add(Me._cmdMenu_101)
		Me.picDraw.Controls.Add(Me._cmdMenu_91)
		Me.picDraw.Controls.Add(Me._cmdMenu_96)
		Me.picDraw.Controls.Add(Me._cmdMenu_81)
		Me.picDraw.Controls.Add(Me._cmdMenu_86)
		Me.picDraw.Controls.Add(Me._cmdMenu_71)
		Me.picDraw.Controls.Add(Me._cmdMenu_76)
		Me.picDraw.Controls.Add(Me._cmdMenu_61)
		Me.picDraw.Controls.Add(Me._cmdMenu_66)
		Me.picDraw.Controls.Add(Me._cmdMenu_51)
		Me.picDraw.Controls.Add(Me._cmdMenu_56)
		Me.picDraw.Controls.Add(Me._cmdMenu_41)
		Me.picDraw.Controls.Add(Me._cmdMenu_46)
		Me.picDraw.Controls.Add(Me._cmdMenu_31)
		Me.picDraw.Controls.Add(Me._cmdMenu_36)
		Me.picDraw.Controls.Add(Me._cmdMenu_21)
		Me.picDraw.Controls.Add(Me._cmdMenu_26)
		Me.picDraw.Controls.Add(Me._cmdMenu_11)
		Me.picDraw.Controls.Add(Me._cmdMenu_12)
		Me.picDraw.Controls.Add(Me._cmdMenu_13)
		Me.picDraw.Controls.Add(Me._cmdMenu_14)
		Me.picDraw.Controls.Add(Me._cmdMenu_15)
		Me.picDraw.Controls.Add(Me._cmdMenu_20)
		Me.picDraw.Controls.Add(Me._cmdMenu_19)
		Me.picDraw.Controls.Add(Me._cmdMenu_18)
		Me.picDraw.Controls.Add(Me._cmdMenu_17)
		Me.picDraw.Controls.Add(Me._cmdMenu_16)
		Me.picDraw.Controls.Add(Me._cmdMenu_6)
		Me.picDraw.Controls.Add(Me._cmdMenu_7)
		Me.picDraw.Controls.Add(Me._cmdMenu_8)
		Me.picDraw.Controls.Add(Me._cmdMenu_9)
		Me.picDraw.Controls.Add(Me._cmdMenu_10)
		Me.picDraw.Controls.Add(Me._cmdMenu_5)
		Me.picDraw.Controls.Add(Me._cmdMenu_4)
		Me.picDraw.Controls.Add(Me._cmdMenu_2)
		Me.picDraw.Controls.Add(Me._cmdMenu_1)
		Me.picDraw.Controls.Add(Me._cmdMenu_3)
		Me.picDraw.Cursor = System.Windows.Forms.Cursors.Default
		Me.picDraw.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picDraw.Location = New System.Drawing.Point(0, 24)
		Me.picDraw.Name = "picDraw"
		Me.picDraw.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picDraw.Size = New System.Drawing.Size(271, 560)
		Me.picDraw.TabIndex = 148
		Me.picDraw.TabStop = True
		'
		'_cmdMenu_102
		'
		Me._cmdMenu_102.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_102.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_102.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdMenu_102.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_102.Location = New System.Drawing.Point(87, 443)
		Me._cmdMenu_102.Name = "_cmdMenu_102"
		Me._cmdMenu_102.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_102.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_102.TabIndex = 250
		Me._cmdMenu_102.Tag = "102"
		Me._cmdMenu_102.UseVisualStyleBackColor = False
		'
		'_cmdMenu_103
		'
		Me._cmdMenu_103.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_103.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_103.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdMenu_103.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_103.Location = New System.Drawing.Point(132, 443)
		Me._cmdMenu_103.Name = "_cmdMenu_103"
		Me._cmdMenu_103.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_103.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_103.TabIndex = 251
		Me._cmdMenu_103.Tag = "103"
		Me._cmdMenu_103.UseVisualStyleBackColor = False
		'
		'_cmdMenu_104
		'
		Me._cmdMenu_104.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_104.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_104.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdMenu_104.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_104.Location = New System.Drawing.Point(177, 443)
		Me._cmdMenu_104.Name = "_cmdMenu_104"
		Me._cmdMenu_104.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_104.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_104.TabIndex = 252
		Me._cmdMenu_104.Tag = "104"
		Me._cmdMenu_104.UseVisualStyleBackColor = False
		'
		'_cmdMenu_105
		'
		Me._cmdMenu_105.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_105.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_105.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdMenu_105.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_105.Location = New System.Drawing.Point(222, 443)
		Me._cmdMenu_105.Name = "_cmdMenu_105"
		Me._cmdMenu_105.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_105.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_105.TabIndex = 253
		Me._cmdMenu_105.Tag = "105"
		Me._cmdMenu_105.UseVisualStyleBackColor = False
		'
		'_cmdMenu_110
		'
		Me._cmdMenu_110.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_110.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_110.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdMenu_110.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_110.Location = New System.Drawing.Point(222, 465)
		Me._cmdMenu_110.Name = "_cmdMenu_110"
		Me._cmdMenu_110.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_110.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_110.TabIndex = 258
		Me._cmdMenu_110.Tag = "110"
		Me._cmdMenu_110.UseVisualStyleBackColor = False
		'
		'_cmdMenu_109
		'
		Me._cmdMenu_109.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_109.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_109.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdMenu_109.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_109.Location = New System.Drawing.Point(177, 465)
		Me._cmdMenu_109.Name = "_cmdMenu_109"
		Me._cmdMenu_109.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_109.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_109.TabIndex = 257
		Me._cmdMenu_109.Tag = "109"
		Me._cmdMenu_109.UseVisualStyleBackColor = False
		'
		'_cmdMenu_108
		'
		Me._cmdMenu_108.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_108.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_108.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdMenu_108.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_108.Location = New System.Drawing.Point(132, 465)
		Me._cmdMenu_108.Name = "_cmdMenu_108"
		Me._cmdMenu_108.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_108.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_108.TabIndex = 256
		Me._cmdMenu_108.Tag = "108"
		Me._cmdMenu_108.UseVisualStyleBackColor = False
		'
		'_cmdMenu_107
		'
		Me._cmdMenu_107.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_107.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_107.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdMenu_107.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_107.Location = New System.Drawing.Point(87, 465)
		Me._cmdMenu_107.Name = "_cmdMenu_107"
		Me._cmdMenu_107.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_107.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_107.TabIndex = 255
		Me._cmdMenu_107.Tag = "107"
		Me._cmdMenu_107.UseVisualStyleBackColor = False
		'
		'_cmdMenu_117
		'
		Me._cmdMenu_117.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_117.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_117.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdMenu_117.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_117.Location = New System.Drawing.Point(87, 509)
		Me._cmdMenu_117.Name = "_cmdMenu_117"
		Me._cmdMenu_117.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_117.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_117.TabIndex = 265
		Me._cmdMenu_117.Tag = "117"
		Me._cmdMenu_117.UseVisualStyleBackColor = False
		'
		'_cmdMenu_118
		'
		Me._cmdMenu_118.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_118.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_118.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdMenu_118.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_118.Location = New System.Drawing.Point(132, 509)
		Me._cmdMenu_118.Name = "_cmdMenu_118"
		Me._cmdMenu_118.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_118.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_118.TabIndex = 266
		Me._cmdMenu_118.Tag = "118"
		Me._cmdMenu_118.UseVisualStyleBackColor = False
		'
		'_cmdMenu_119
		'
		Me._cmdMenu_119.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_119.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_119.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdMenu_119.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_119.Location = New System.Drawing.Point(177, 509)
		Me._cmdMenu_119.Name = "_cmdMenu_119"
		Me._cmdMenu_119.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_119.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_119.TabIndex = 267
		Me._cmdMenu_119.Tag = "119"
		Me._cmdMenu_119.UseVisualStyleBackColor = False
		'
		'_cmdMenu_120
		'
		Me._cmdMenu_120.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_120.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_120.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdMenu_120.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_120.Location = New System.Drawing.Point(222, 509)
		Me._cmdMenu_120.Name = "_cmdMenu_120"
		Me._cmdMenu_120.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_120.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_120.TabIndex = 269
		Me._cmdMenu_120.Tag = "120"
		Me._cmdMenu_120.UseVisualStyleBackColor = False
		'
		'_cmdMenu_115
		'
		Me._cmdMenu_115.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_115.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_115.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdMenu_115.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_115.Location = New System.Drawing.Point(222, 487)
		Me._cmdMenu_115.Name = "_cmdMenu_115"
		Me._cmdMenu_115.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_115.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_115.TabIndex = 263
		Me._cmdMenu_115.Tag = "115"
		Me._cmdMenu_115.UseVisualStyleBackColor = False
		'
		'_cmdMenu_114
		'
		Me._cmdMenu_114.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_114.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_114.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdMenu_114.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_114.Location = New System.Drawing.Point(177, 487)
		Me._cmdMenu_114.Name = "_cmdMenu_114"
		Me._cmdMenu_114.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_114.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_114.TabIndex = 262
		Me._cmdMenu_114.Tag = "114"
		Me._cmdMenu_114.UseVisualStyleBackColor = False
		'
		'_cmdMenu_113
		'
		Me._cmdMenu_113.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_113.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_113.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdMenu_113.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_113.Location = New System.Drawing.Point(132, 487)
		Me._cmdMenu_113.Name = "_cmdMenu_113"
		Me._cmdMenu_113.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_113.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_113.TabIndex = 261
		Me._cmdMenu_113.Tag = "113"
		Me._cmdMenu_113.UseVisualStyleBackColor = False
		'
		'_cmdMenu_112
		'
		Me._cmdMenu_112.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_112.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_112.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdMenu_112.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_112.Location = New System.Drawing.Point(87, 487)
		Me._cmdMenu_112.Name = "_cmdMenu_112"
		Me._cmdMenu_112.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_112.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_112.TabIndex = 260
		Me._cmdMenu_112.Tag = "112"
		Me._cmdMenu_112.UseVisualStyleBackColor = False
		'
		'_cmdMenu_82
		'
		Me._cmdMenu_82.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_82.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_82.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdMenu_82.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_82.Location = New System.Drawing.Point(87, 355)
		Me._cmdMenu_82.Name = "_cmdMenu_82"
		Me._cmdMenu_82.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_82.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_82.TabIndex = 230
		Me._cmdMenu_82.Tag = "82"
		Me._cmdMenu_82.UseVisualStyleBackColor = False
		'
		'_cmdMenu_83
		'
		Me._cmdMenu_83.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_83.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_83.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdMenu_83.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_83.Location = New System.Drawing.Point(132, 355)
		Me._cmdMenu_83.Name = "_cmdMenu_83"
		Me._cmdMenu_83.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_83.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_83.TabIndex = 231
		Me._cmdMenu_83.Tag = "83"
		Me._cmdMenu_83.UseVisualStyleBackColor = False
		'
		'_cmdMenu_84
		'
		Me._cmdMenu_84.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_84.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_84.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdMenu_84.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_84.Location = New System.Drawing.Point(177, 355)
		Me._cmdMenu_84.Name = "_cmdMenu_84"
		Me._cmdMenu_84.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_84.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_84.TabIndex = 232
		Me._cmdMenu_84.Tag = "84"
		Me._cmdMenu_84.UseVisualStyleBackColor = False
		'
		'_cmdMenu_85
		'
		Me._cmdMenu_85.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_85.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_85.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdMenu_85.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_85.Location = New System.Drawing.Point(222, 355)
		Me._cmdMenu_85.Name = "_cmdMenu_85"
		Me._cmdMenu_85.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_85.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_85.TabIndex = 233
		Me._cmdMenu_85.Tag = "85"
		Me._cmdMenu_85.UseVisualStyleBackColor = False
		'
		'_cmdMenu_90
		'
		Me._cmdMenu_90.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_90.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_90.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdMenu_90.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_90.Location = New System.Drawing.Point(222, 377)
		Me._cmdMenu_90.Name = "_cmdMenu_90"
		Me._cmdMenu_90.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_90.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_90.TabIndex = 238
		Me._cmdMenu_90.Tag = "90"
		Me._cmdMenu_90.UseVisualStyleBackColor = False
		'
		'_cmdMenu_89
		'
		Me._cmdMenu_89.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_89.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_89.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdMenu_89.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_89.Location = New System.Drawing.Point(177, 377)
		Me._cmdMenu_89.Name = "_cmdMenu_89"
		Me._cmdMenu_89.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_89.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_89.TabIndex = 237
		Me._cmdMenu_89.Tag = "89"
		Me._cmdMenu_89.UseVisualStyleBackColor = False
		'
		'_cmdMenu_88
		'
		Me._cmdMenu_88.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_88.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_88.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._cmdMenu_88.ForeColor = System.Drawing.SystemColors.ControlText
		InitializeComponentPart2()
		InitializeComponentPart3()
		InitializeComponentPart4()
		InitializeComponentPart5()
		InitializeComponentPart6()
	End Sub
#End Region
End Class
