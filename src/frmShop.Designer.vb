<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShop
#Region "Windows フォーム デザイナで生成されたコード "
	'Form は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
	Public WithEvents _Label7_0 As System.Windows.Forms.Label
	Public WithEvents _Label6_0 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents lblRenraku As System.Windows.Forms.Label
	Public WithEvents lblAddress As System.Windows.Forms.Label
	Public WithEvents lblTel As System.Windows.Forms.Label
	Public WithEvents lblZip As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents lblTax As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents lblShopName As System.Windows.Forms.Label
	Public WithEvents _Label6_1 As System.Windows.Forms.Label
	Public WithEvents _Label7_1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents _Label6_2 As System.Windows.Forms.Label
	Public WithEvents _Label9_0 As System.Windows.Forms.Label
	Public WithEvents _Label9_1 As System.Windows.Forms.Label
	Public WithEvents txtInfo As System.Windows.Forms.TextBox
	Public WithEvents txtRenraku As System.Windows.Forms.TextBox
	Public WithEvents txtShopName As System.Windows.Forms.TextBox
	Public WithEvents txtZip As System.Windows.Forms.TextBox
	Public WithEvents txtAddress As System.Windows.Forms.TextBox
	Public WithEvents _txtTel_0 As System.Windows.Forms.TextBox
	Public WithEvents _txtTel_1 As System.Windows.Forms.TextBox
	Public WithEvents _txtTel_2 As System.Windows.Forms.TextBox
	Public WithEvents txtTax As System.Windows.Forms.TextBox
	Public WithEvents txtMail As System.Windows.Forms.TextBox
	Public WithEvents _optTaxView_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optTaxView_1 As System.Windows.Forms.RadioButton
    Public WithEvents _sstShop_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents _optPoint_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optPoint_1 As System.Windows.Forms.RadioButton
	Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents fraPoint As System.Windows.Forms.GroupBox
    Public WithEvents _cboPoint_4 As System.Windows.Forms.ComboBox
    Public WithEvents _cboPoint_3 As System.Windows.Forms.ComboBox
    Public WithEvents _cboPoint_2 As System.Windows.Forms.ComboBox
    Public WithEvents _cboPoint_1 As System.Windows.Forms.ComboBox
    Public WithEvents _cboPoint_0 As System.Windows.Forms.ComboBox
    Public WithEvents _lblNaiyo_6 As System.Windows.Forms.Label
    Public WithEvents _lblNaiyo_5 As System.Windows.Forms.Label
    Public WithEvents _lblNaiyo_4 As System.Windows.Forms.Label
    Public WithEvents _lblNaiyo_3 As System.Windows.Forms.Label
    Public WithEvents _lblNaiyo_2 As System.Windows.Forms.Label
    Public WithEvents _lblNaiyo_1 As System.Windows.Forms.Label
    Public WithEvents _lblNaiyo_0 As System.Windows.Forms.Label
    Public WithEvents fraService As System.Windows.Forms.GroupBox
    Public WithEvents _sstShop_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents sstShop As System.Windows.Forms.TabControl
    Public WithEvents _cmdOK_1 As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents _cmdOK_0 As System.Windows.Forms.Button
    Friend WithEvents dtpTime As System.Windows.Forms.DateTimePicker
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents txtTno As System.Windows.Forms.TextBox
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmShop))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.sstShop = New System.Windows.Forms.TabControl
        Me._sstShop_TabPage0 = New System.Windows.Forms.TabPage
        Me.dtpTime = New System.Windows.Forms.DateTimePicker
        Me._Label7_0 = New System.Windows.Forms.Label
        Me._Label6_0 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblRenraku = New System.Windows.Forms.Label
        Me.lblAddress = New System.Windows.Forms.Label
        Me.lblTel = New System.Windows.Forms.Label
        Me.lblZip = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblTax = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblShopName = New System.Windows.Forms.Label
        Me._Label6_1 = New System.Windows.Forms.Label
        Me._Label7_1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me._Label6_2 = New System.Windows.Forms.Label
        Me._Label9_0 = New System.Windows.Forms.Label
        Me._Label9_1 = New System.Windows.Forms.Label
        Me.txtInfo = New System.Windows.Forms.TextBox
        Me.txtRenraku = New System.Windows.Forms.TextBox
        Me.txtShopName = New System.Windows.Forms.TextBox
        Me.txtZip = New System.Windows.Forms.TextBox
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me._txtTel_0 = New System.Windows.Forms.TextBox
        Me._txtTel_1 = New System.Windows.Forms.TextBox
        Me._txtTel_2 = New System.Windows.Forms.TextBox
        Me.txtTax = New System.Windows.Forms.TextBox
        Me.txtMail = New System.Windows.Forms.TextBox
        Me._optTaxView_0 = New System.Windows.Forms.RadioButton
        Me._optTaxView_1 = New System.Windows.Forms.RadioButton
        Me._sstShop_TabPage1 = New System.Windows.Forms.TabPage
        Me.fraPoint = New System.Windows.Forms.GroupBox
        Me._optPoint_0 = New System.Windows.Forms.RadioButton
        Me._optPoint_1 = New System.Windows.Forms.RadioButton
        Me.Label13 = New System.Windows.Forms.Label
        Me.fraService = New System.Windows.Forms.GroupBox
        Me._cboPoint_4 = New System.Windows.Forms.ComboBox
        Me._cboPoint_3 = New System.Windows.Forms.ComboBox
        Me._cboPoint_2 = New System.Windows.Forms.ComboBox
        Me._cboPoint_1 = New System.Windows.Forms.ComboBox
        Me._cboPoint_0 = New System.Windows.Forms.ComboBox
        Me._lblNaiyo_6 = New System.Windows.Forms.Label
        Me._lblNaiyo_5 = New System.Windows.Forms.Label
        Me._lblNaiyo_4 = New System.Windows.Forms.Label
        Me._lblNaiyo_3 = New System.Windows.Forms.Label
        Me._lblNaiyo_2 = New System.Windows.Forms.Label
        Me._lblNaiyo_1 = New System.Windows.Forms.Label
        Me._lblNaiyo_0 = New System.Windows.Forms.Label
        Me._cmdOK_1 = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me._cmdOK_0 = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtTno = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.sstShop.SuspendLayout()
        Me._sstShop_TabPage0.SuspendLayout()
        Me._sstShop_TabPage1.SuspendLayout()
        Me.fraPoint.SuspendLayout()
        Me.fraService.SuspendLayout()
        Me.SuspendLayout()
        '
        'sstShop
        '
        Me.sstShop.Controls.Add(Me._sstShop_TabPage0)
        Me.sstShop.Controls.Add(Me._sstShop_TabPage1)
        Me.sstShop.ItemSize = New System.Drawing.Size(42, 18)
        Me.sstShop.Location = New System.Drawing.Point(8, 8)
        Me.sstShop.Name = "sstShop"
        Me.sstShop.SelectedIndex = 0
        Me.sstShop.Size = New System.Drawing.Size(425, 479)
        Me.sstShop.TabIndex = 23
        '
        '_sstShop_TabPage0
        '
        Me._sstShop_TabPage0.Controls.Add(Me.Label7)
        Me._sstShop_TabPage0.Controls.Add(Me.Label6)
        Me._sstShop_TabPage0.Controls.Add(Me.txtTno)
        Me._sstShop_TabPage0.Controls.Add(Me.dtpTime)
        Me._sstShop_TabPage0.Controls.Add(Me._Label7_0)
        Me._sstShop_TabPage0.Controls.Add(Me._Label6_0)
        Me._sstShop_TabPage0.Controls.Add(Me.Label3)
        Me._sstShop_TabPage0.Controls.Add(Me.lblRenraku)
        Me._sstShop_TabPage0.Controls.Add(Me.lblAddress)
        Me._sstShop_TabPage0.Controls.Add(Me.lblTel)
        Me._sstShop_TabPage0.Controls.Add(Me.lblZip)
        Me._sstShop_TabPage0.Controls.Add(Me.Label5)
        Me._sstShop_TabPage0.Controls.Add(Me.Label1)
        Me._sstShop_TabPage0.Controls.Add(Me.lblTax)
        Me._sstShop_TabPage0.Controls.Add(Me.Label4)
        Me._sstShop_TabPage0.Controls.Add(Me.lblShopName)
        Me._sstShop_TabPage0.Controls.Add(Me._Label6_1)
        Me._sstShop_TabPage0.Controls.Add(Me._Label7_1)
        Me._sstShop_TabPage0.Controls.Add(Me.Label2)
        Me._sstShop_TabPage0.Controls.Add(Me.Label8)
        Me._sstShop_TabPage0.Controls.Add(Me._Label6_2)
        Me._sstShop_TabPage0.Controls.Add(Me._Label9_0)
        Me._sstShop_TabPage0.Controls.Add(Me._Label9_1)
        Me._sstShop_TabPage0.Controls.Add(Me.txtInfo)
        Me._sstShop_TabPage0.Controls.Add(Me.txtRenraku)
        Me._sstShop_TabPage0.Controls.Add(Me.txtShopName)
        Me._sstShop_TabPage0.Controls.Add(Me.txtZip)
        Me._sstShop_TabPage0.Controls.Add(Me.txtAddress)
        Me._sstShop_TabPage0.Controls.Add(Me._txtTel_0)
        Me._sstShop_TabPage0.Controls.Add(Me._txtTel_1)
        Me._sstShop_TabPage0.Controls.Add(Me._txtTel_2)
        Me._sstShop_TabPage0.Controls.Add(Me.txtTax)
        Me._sstShop_TabPage0.Controls.Add(Me.txtMail)
        Me._sstShop_TabPage0.Controls.Add(Me._optTaxView_0)
        Me._sstShop_TabPage0.Controls.Add(Me._optTaxView_1)
        Me._sstShop_TabPage0.Location = New System.Drawing.Point(4, 22)
        Me._sstShop_TabPage0.Name = "_sstShop_TabPage0"
        Me._sstShop_TabPage0.Size = New System.Drawing.Size(417, 453)
        Me._sstShop_TabPage0.TabIndex = 0
        Me._sstShop_TabPage0.Text = "店舗設定"
        '
        'dtpTime
        '
        Me.dtpTime.CustomFormat = "HH:mm"
        Me.dtpTime.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtpTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTime.Location = New System.Drawing.Point(81, 221)
        Me.dtpTime.Name = "dtpTime"
        Me.dtpTime.ShowUpDown = True
        Me.dtpTime.Size = New System.Drawing.Size(55, 20)
        Me.dtpTime.TabIndex = 12
        '
        '_Label7_0
        '
        Me._Label7_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label7_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label7_0.Location = New System.Drawing.Point(224, 360)
        Me._Label7_0.Name = "_Label7_0"
        Me._Label7_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label7_0.Size = New System.Drawing.Size(137, 15)
        Me._Label7_0.TabIndex = 24
        Me._Label7_0.Text = "（納品書に印刷されます）"
        '
        '_Label6_0
        '
        Me._Label6_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label6_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label6_0.Location = New System.Drawing.Point(16, 338)
        Me._Label6_0.Name = "_Label6_0"
        Me._Label6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_0.Size = New System.Drawing.Size(57, 15)
        Me._Label6_0.TabIndex = 25
        Me._Label6_0.Text = "お知らせ："
        Me._Label6_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(224, 320)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(153, 15)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "（画面上部に表示されます）"
        '
        'lblRenraku
        '
        Me.lblRenraku.BackColor = System.Drawing.SystemColors.Control
        Me.lblRenraku.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRenraku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRenraku.Location = New System.Drawing.Point(5, 298)
        Me.lblRenraku.Name = "lblRenraku"
        Me.lblRenraku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRenraku.Size = New System.Drawing.Size(68, 15)
        Me.lblRenraku.TabIndex = 27
        Me.lblRenraku.Text = "連絡事項："
        Me.lblRenraku.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblAddress
        '
        Me.lblAddress.BackColor = System.Drawing.SystemColors.Control
        Me.lblAddress.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAddress.Location = New System.Drawing.Point(18, 84)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAddress.Size = New System.Drawing.Size(55, 15)
        Me.lblAddress.TabIndex = 28
        Me.lblAddress.Text = "住所："
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTel
        '
        Me.lblTel.BackColor = System.Drawing.SystemColors.Control
        Me.lblTel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTel.Location = New System.Drawing.Point(5, 116)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTel.Size = New System.Drawing.Size(68, 15)
        Me.lblTel.TabIndex = 29
        Me.lblTel.Text = "電話番号："
        Me.lblTel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblZip
        '
        Me.lblZip.BackColor = System.Drawing.SystemColors.Control
        Me.lblZip.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblZip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblZip.Location = New System.Drawing.Point(3, 52)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblZip.Size = New System.Drawing.Size(70, 15)
        Me.lblZip.TabIndex = 30
        Me.lblZip.Text = "郵便番号："
        Me.lblZip.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(130, 119)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(17, 15)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "-"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(160, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(113, 15)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "（ハイホンなしで入力）"
        '
        'lblTax
        '
        Me.lblTax.BackColor = System.Drawing.SystemColors.Control
        Me.lblTax.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTax.Location = New System.Drawing.Point(24, 148)
        Me.lblTax.Name = "lblTax"
        Me.lblTax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTax.Size = New System.Drawing.Size(49, 15)
        Me.lblTax.TabIndex = 33
        Me.lblTax.Text = "消費税："
        Me.lblTax.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(197, 119)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(17, 15)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "-"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblShopName
        '
        Me.lblShopName.BackColor = System.Drawing.SystemColors.Control
        Me.lblShopName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblShopName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblShopName.Location = New System.Drawing.Point(24, 20)
        Me.lblShopName.Name = "lblShopName"
        Me.lblShopName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblShopName.Size = New System.Drawing.Size(49, 15)
        Me.lblShopName.TabIndex = 35
        Me.lblShopName.Text = "店舗名："
        Me.lblShopName.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label6_1
        '
        Me._Label6_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label6_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label6_1.Location = New System.Drawing.Point(16, 378)
        Me._Label6_1.Name = "_Label6_1"
        Me._Label6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_1.Size = New System.Drawing.Size(57, 15)
        Me._Label6_1.TabIndex = 46
        Me._Label6_1.Text = "E-Mail："
        Me._Label6_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label7_1
        '
        Me._Label7_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label7_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label7_1.Location = New System.Drawing.Point(224, 402)
        Me._Label7_1.Name = "_Label7_1"
        Me._Label7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label7_1.Size = New System.Drawing.Size(185, 15)
        Me._Label7_1.TabIndex = 47
        Me._Label7_1.Text = "（DMをメール送信する場合は必須）"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(120, 151)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(17, 15)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "％"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(14, 168)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(59, 40)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "消費税" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "計算方法："
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label6_2
        '
        Me._Label6_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label6_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label6_2.Location = New System.Drawing.Point(7, 220)
        Me._Label6_2.Name = "_Label6_2"
        Me._Label6_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_2.Size = New System.Drawing.Size(66, 15)
        Me._Label6_2.TabIndex = 50
        Me._Label6_2.Text = "営業時間："
        Me._Label6_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label9_0
        '
        Me._Label9_0.BackColor = System.Drawing.Color.Transparent
        Me._Label9_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label9_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label9_0.Location = New System.Drawing.Point(144, 224)
        Me._Label9_0.Name = "_Label9_0"
        Me._Label9_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label9_0.Size = New System.Drawing.Size(265, 15)
        Me._Label9_0.TabIndex = 51
        Me._Label9_0.Text = "まで同一営業日とする"
        '
        '_Label9_1
        '
        Me._Label9_1.BackColor = System.Drawing.Color.Transparent
        Me._Label9_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label9_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label9_1.Location = New System.Drawing.Point(144, 240)
        Me._Label9_1.Name = "_Label9_1"
        Me._Label9_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label9_1.Size = New System.Drawing.Size(233, 15)
        Me._Label9_1.TabIndex = 52
        Me._Label9_1.Text = "(24時を超える場合のみ設定して下さい。)"
        '
        'txtInfo
        '
        Me.txtInfo.AcceptsReturn = True
        Me.txtInfo.BackColor = System.Drawing.SystemColors.Window
        Me.txtInfo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInfo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInfo.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtInfo.Location = New System.Drawing.Point(80, 338)
        Me.txtInfo.MaxLength = 60
        Me.txtInfo.Name = "txtInfo"
        Me.txtInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInfo.Size = New System.Drawing.Size(321, 19)
        Me.txtInfo.TabIndex = 14
        '
        'txtRenraku
        '
        Me.txtRenraku.AcceptsReturn = True
        Me.txtRenraku.BackColor = System.Drawing.SystemColors.Window
        Me.txtRenraku.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRenraku.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRenraku.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtRenraku.Location = New System.Drawing.Point(80, 298)
        Me.txtRenraku.MaxLength = 60
        Me.txtRenraku.Name = "txtRenraku"
        Me.txtRenraku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRenraku.Size = New System.Drawing.Size(321, 19)
        Me.txtRenraku.TabIndex = 13
        Me.txtRenraku.Text = "今日も1日頑張りましょう！"
        '
        'txtShopName
        '
        Me.txtShopName.AcceptsReturn = True
        Me.txtShopName.BackColor = System.Drawing.SystemColors.Window
        Me.txtShopName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtShopName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtShopName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShopName.Location = New System.Drawing.Point(80, 20)
        Me.txtShopName.MaxLength = 20
        Me.txtShopName.Name = "txtShopName"
        Me.txtShopName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtShopName.Size = New System.Drawing.Size(217, 19)
        Me.txtShopName.TabIndex = 3
        Me.txtShopName.Text = "1111111"
        '
        'txtZip
        '
        Me.txtZip.AcceptsReturn = True
        Me.txtZip.BackColor = System.Drawing.SystemColors.Window
        Me.txtZip.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtZip.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtZip.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtZip.Location = New System.Drawing.Point(80, 52)
        Me.txtZip.MaxLength = 7
        Me.txtZip.Name = "txtZip"
        Me.txtZip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtZip.Size = New System.Drawing.Size(65, 19)
        Me.txtZip.TabIndex = 4
        Me.txtZip.Text = "1111111"
        '
        'txtAddress
        '
        Me.txtAddress.AcceptsReturn = True
        Me.txtAddress.BackColor = System.Drawing.SystemColors.Window
        Me.txtAddress.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAddress.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAddress.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAddress.Location = New System.Drawing.Point(80, 84)
        Me.txtAddress.MaxLength = 60
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAddress.Size = New System.Drawing.Size(321, 19)
        Me.txtAddress.TabIndex = 5
        Me.txtAddress.Text = "1111111"
        '
        '_txtTel_0
        '
        Me._txtTel_0.AcceptsReturn = True
        Me._txtTel_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtTel_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTel_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtTel_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._txtTel_0.Location = New System.Drawing.Point(80, 116)
        Me._txtTel_0.MaxLength = 7
        Me._txtTel_0.Name = "_txtTel_0"
        Me._txtTel_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTel_0.Size = New System.Drawing.Size(49, 19)
        Me._txtTel_0.TabIndex = 6
        Me._txtTel_0.Tag = "0"
        Me._txtTel_0.Text = "1111111"
        '
        '_txtTel_1
        '
        Me._txtTel_1.AcceptsReturn = True
        Me._txtTel_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtTel_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTel_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtTel_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._txtTel_1.Location = New System.Drawing.Point(147, 116)
        Me._txtTel_1.MaxLength = 7
        Me._txtTel_1.Name = "_txtTel_1"
        Me._txtTel_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTel_1.Size = New System.Drawing.Size(49, 19)
        Me._txtTel_1.TabIndex = 7
        Me._txtTel_1.Tag = "1"
        Me._txtTel_1.Text = "1111111"
        '
        '_txtTel_2
        '
        Me._txtTel_2.AcceptsReturn = True
        Me._txtTel_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtTel_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtTel_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtTel_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._txtTel_2.Location = New System.Drawing.Point(214, 116)
        Me._txtTel_2.MaxLength = 7
        Me._txtTel_2.Name = "_txtTel_2"
        Me._txtTel_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtTel_2.Size = New System.Drawing.Size(102, 19)
        Me._txtTel_2.TabIndex = 8
        Me._txtTel_2.Tag = "2"
        Me._txtTel_2.Text = "1111111"
        '
        'txtTax
        '
        Me.txtTax.AcceptsReturn = True
        Me.txtTax.BackColor = System.Drawing.SystemColors.Window
        Me.txtTax.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTax.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTax.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTax.Location = New System.Drawing.Point(80, 148)
        Me.txtTax.MaxLength = 2
        Me.txtTax.Name = "txtTax"
        Me.txtTax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTax.Size = New System.Drawing.Size(33, 19)
        Me.txtTax.TabIndex = 9
        Me.txtTax.Text = "0"
        '
        'txtMail
        '
        Me.txtMail.AcceptsReturn = True
        Me.txtMail.BackColor = System.Drawing.SystemColors.Window
        Me.txtMail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMail.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMail.Location = New System.Drawing.Point(80, 378)
        Me.txtMail.MaxLength = 50
        Me.txtMail.Name = "txtMail"
        Me.txtMail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMail.Size = New System.Drawing.Size(321, 19)
        Me.txtMail.TabIndex = 15
        '
        '_optTaxView_0
        '
        Me._optTaxView_0.BackColor = System.Drawing.SystemColors.Control
        Me._optTaxView_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optTaxView_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optTaxView_0.Location = New System.Drawing.Point(80, 175)
        Me._optTaxView_0.Name = "_optTaxView_0"
        Me._optTaxView_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optTaxView_0.Size = New System.Drawing.Size(281, 20)
        Me._optTaxView_0.TabIndex = 10
        Me._optTaxView_0.Text = "外税 - 例： 本体100円 消費税8円   請求額108円"
        Me._optTaxView_0.UseVisualStyleBackColor = False
        '
        '_optTaxView_1
        '
        Me._optTaxView_1.BackColor = System.Drawing.SystemColors.Control
        Me._optTaxView_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optTaxView_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optTaxView_1.Location = New System.Drawing.Point(80, 190)
        Me._optTaxView_1.Name = "_optTaxView_1"
        Me._optTaxView_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optTaxView_1.Size = New System.Drawing.Size(297, 28)
        Me._optTaxView_1.TabIndex = 11
        Me._optTaxView_1.Text = "内税 - 例： 本体108円（消費税8円） 請求額108円"
        Me._optTaxView_1.UseVisualStyleBackColor = False
        '
        '_sstShop_TabPage1
        '
        Me._sstShop_TabPage1.Controls.Add(Me.fraPoint)
        Me._sstShop_TabPage1.Controls.Add(Me.fraService)
        Me._sstShop_TabPage1.Location = New System.Drawing.Point(4, 22)
        Me._sstShop_TabPage1.Name = "_sstShop_TabPage1"
        Me._sstShop_TabPage1.Size = New System.Drawing.Size(417, 415)
        Me._sstShop_TabPage1.TabIndex = 1
        Me._sstShop_TabPage1.Text = "ポイントサービス設定"
        '
        'fraPoint
        '
        Me.fraPoint.BackColor = System.Drawing.SystemColors.Control
        Me.fraPoint.Controls.Add(Me._optPoint_0)
        Me.fraPoint.Controls.Add(Me._optPoint_1)
        Me.fraPoint.Controls.Add(Me.Label13)
        Me.fraPoint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraPoint.Location = New System.Drawing.Point(15, 22)
        Me.fraPoint.Name = "fraPoint"
        Me.fraPoint.Padding = New System.Windows.Forms.Padding(0)
        Me.fraPoint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraPoint.Size = New System.Drawing.Size(393, 80)
        Me.fraPoint.TabIndex = 36
        Me.fraPoint.TabStop = False
        Me.fraPoint.Text = "ポイントサービス："
        '
        '_optPoint_0
        '
        Me._optPoint_0.BackColor = System.Drawing.SystemColors.Control
        Me._optPoint_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optPoint_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optPoint_0.Location = New System.Drawing.Point(32, 48)
        Me._optPoint_0.Name = "_optPoint_0"
        Me._optPoint_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optPoint_0.Size = New System.Drawing.Size(81, 17)
        Me._optPoint_0.TabIndex = 17
        Me._optPoint_0.TabStop = True
        Me._optPoint_0.Text = "実施しない"
        Me._optPoint_0.UseVisualStyleBackColor = False
        '
        '_optPoint_1
        '
        Me._optPoint_1.BackColor = System.Drawing.SystemColors.Control
        Me._optPoint_1.Checked = True
        Me._optPoint_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optPoint_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optPoint_1.Location = New System.Drawing.Point(32, 24)
        Me._optPoint_1.Name = "_optPoint_1"
        Me._optPoint_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optPoint_1.Size = New System.Drawing.Size(81, 17)
        Me._optPoint_1.TabIndex = 16
        Me._optPoint_1.TabStop = True
        Me._optPoint_1.Text = "実施する"
        Me._optPoint_1.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(144, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(193, 41)
        Me.Label13.TabIndex = 43
        Me.Label13.Text = "顧客データにポイントを記録できます。ポイントサービスを行うことで継続的な利用を促すことができます。"
        '
        'fraService
        '
        Me.fraService.BackColor = System.Drawing.SystemColors.Control
        Me.fraService.Controls.Add(Me._cboPoint_4)
        Me.fraService.Controls.Add(Me._cboPoint_3)
        Me.fraService.Controls.Add(Me._cboPoint_2)
        Me.fraService.Controls.Add(Me._cboPoint_1)
        Me.fraService.Controls.Add(Me._cboPoint_0)
        Me.fraService.Controls.Add(Me._lblNaiyo_6)
        Me.fraService.Controls.Add(Me._lblNaiyo_5)
        Me.fraService.Controls.Add(Me._lblNaiyo_4)
        Me.fraService.Controls.Add(Me._lblNaiyo_3)
        Me.fraService.Controls.Add(Me._lblNaiyo_2)
        Me.fraService.Controls.Add(Me._lblNaiyo_1)
        Me.fraService.Controls.Add(Me._lblNaiyo_0)
        Me.fraService.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraService.Location = New System.Drawing.Point(15, 126)
        Me.fraService.Name = "fraService"
        Me.fraService.Padding = New System.Windows.Forms.Padding(0)
        Me.fraService.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraService.Size = New System.Drawing.Size(393, 192)
        Me.fraService.TabIndex = 37
        Me.fraService.TabStop = False
        Me.fraService.Text = "サービス内容："
        '
        '_cboPoint_4
        '
        Me._cboPoint_4.BackColor = System.Drawing.SystemColors.Window
        Me._cboPoint_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboPoint_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboPoint_4.Location = New System.Drawing.Point(80, 144)
        Me._cboPoint_4.Name = "_cboPoint_4"
        Me._cboPoint_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboPoint_4.Size = New System.Drawing.Size(57, 20)
        Me._cboPoint_4.TabIndex = 22
        Me._cboPoint_4.Tag = "4"
        '
        '_cboPoint_3
        '
        Me._cboPoint_3.BackColor = System.Drawing.SystemColors.Window
        Me._cboPoint_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboPoint_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboPoint_3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._cboPoint_3.Location = New System.Drawing.Point(80, 108)
        Me._cboPoint_3.Name = "_cboPoint_3"
        Me._cboPoint_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboPoint_3.Size = New System.Drawing.Size(57, 20)
        Me._cboPoint_3.TabIndex = 21
        Me._cboPoint_3.Tag = "3"
        '
        '_cboPoint_2
        '
        Me._cboPoint_2.BackColor = System.Drawing.SystemColors.Window
        Me._cboPoint_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboPoint_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboPoint_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._cboPoint_2.Location = New System.Drawing.Point(80, 80)
        Me._cboPoint_2.Name = "_cboPoint_2"
        Me._cboPoint_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboPoint_2.Size = New System.Drawing.Size(57, 20)
        Me._cboPoint_2.TabIndex = 20
        Me._cboPoint_2.Tag = "2"
        '
        '_cboPoint_1
        '
        Me._cboPoint_1.BackColor = System.Drawing.SystemColors.Window
        Me._cboPoint_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboPoint_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboPoint_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._cboPoint_1.Location = New System.Drawing.Point(80, 52)
        Me._cboPoint_1.Name = "_cboPoint_1"
        Me._cboPoint_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboPoint_1.Size = New System.Drawing.Size(57, 20)
        Me._cboPoint_1.TabIndex = 19
        Me._cboPoint_1.Tag = "1"
        '
        '_cboPoint_0
        '
        Me._cboPoint_0.BackColor = System.Drawing.SystemColors.Window
        Me._cboPoint_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboPoint_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboPoint_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._cboPoint_0.Location = New System.Drawing.Point(80, 24)
        Me._cboPoint_0.Name = "_cboPoint_0"
        Me._cboPoint_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboPoint_0.Size = New System.Drawing.Size(57, 20)
        Me._cboPoint_0.TabIndex = 18
        Me._cboPoint_0.Tag = "0"
        '
        '_lblNaiyo_6
        '
        Me._lblNaiyo_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblNaiyo_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNaiyo_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblNaiyo_6.Location = New System.Drawing.Point(144, 147)
        Me._lblNaiyo_6.Name = "_lblNaiyo_6"
        Me._lblNaiyo_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNaiyo_6.Size = New System.Drawing.Size(241, 25)
        Me._lblNaiyo_6.TabIndex = 45
        Me._lblNaiyo_6.Text = "ヶ月 （有効期間中に一度も利用が無い場合は、         獲得ポイントを０にします）"
        '
        '_lblNaiyo_5
        '
        Me._lblNaiyo_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblNaiyo_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNaiyo_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblNaiyo_5.Location = New System.Drawing.Point(10, 147)
        Me._lblNaiyo_5.Name = "_lblNaiyo_5"
        Me._lblNaiyo_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNaiyo_5.Size = New System.Drawing.Size(63, 17)
        Me._lblNaiyo_5.TabIndex = 44
        Me._lblNaiyo_5.Text = "有効期間："
        Me._lblNaiyo_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblNaiyo_4
        '
        Me._lblNaiyo_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblNaiyo_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNaiyo_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblNaiyo_4.Location = New System.Drawing.Point(144, 114)
        Me._lblNaiyo_4.Name = "_lblNaiyo_4"
        Me._lblNaiyo_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNaiyo_4.Size = New System.Drawing.Size(89, 17)
        Me._lblNaiyo_4.TabIndex = 42
        Me._lblNaiyo_4.Text = "円割引"
        '
        '_lblNaiyo_3
        '
        Me._lblNaiyo_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblNaiyo_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNaiyo_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblNaiyo_3.Location = New System.Drawing.Point(144, 84)
        Me._lblNaiyo_3.Name = "_lblNaiyo_3"
        Me._lblNaiyo_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNaiyo_3.Size = New System.Drawing.Size(217, 17)
        Me._lblNaiyo_3.TabIndex = 41
        Me._lblNaiyo_3.Text = "ポイント貯まるごとに、次回お買い上げより"
        '
        '_lblNaiyo_2
        '
        Me._lblNaiyo_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblNaiyo_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNaiyo_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblNaiyo_2.Location = New System.Drawing.Point(144, 56)
        Me._lblNaiyo_2.Name = "_lblNaiyo_2"
        Me._lblNaiyo_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNaiyo_2.Size = New System.Drawing.Size(81, 17)
        Me._lblNaiyo_2.TabIndex = 40
        Me._lblNaiyo_2.Text = "ポイント進呈。"
        '
        '_lblNaiyo_1
        '
        Me._lblNaiyo_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblNaiyo_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNaiyo_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblNaiyo_1.Location = New System.Drawing.Point(144, 28)
        Me._lblNaiyo_1.Name = "_lblNaiyo_1"
        Me._lblNaiyo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNaiyo_1.Size = New System.Drawing.Size(65, 17)
        Me._lblNaiyo_1.TabIndex = 39
        Me._lblNaiyo_1.Text = "円あたり"
        '
        '_lblNaiyo_0
        '
        Me._lblNaiyo_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblNaiyo_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNaiyo_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblNaiyo_0.Location = New System.Drawing.Point(8, 28)
        Me._lblNaiyo_0.Name = "_lblNaiyo_0"
        Me._lblNaiyo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNaiyo_0.Size = New System.Drawing.Size(65, 17)
        Me._lblNaiyo_0.TabIndex = 38
        Me._lblNaiyo_0.Text = "お買い上げ"
        Me._lblNaiyo_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_cmdOK_1
        '
        Me._cmdOK_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdOK_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdOK_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdOK_1.Location = New System.Drawing.Point(252, 506)
        Me._cmdOK_1.Name = "_cmdOK_1"
        Me._cmdOK_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdOK_1.Size = New System.Drawing.Size(73, 25)
        Me._cmdOK_1.TabIndex = 1
        Me._cmdOK_1.Tag = "1"
        Me._cmdOK_1.Text = "適用(&A)"
        Me._cmdOK_1.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(340, 506)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(73, 25)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        '_cmdOK_0
        '
        Me._cmdOK_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdOK_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdOK_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdOK_0.Location = New System.Drawing.Point(172, 506)
        Me._cmdOK_0.Name = "_cmdOK_0"
        Me._cmdOK_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdOK_0.Size = New System.Drawing.Size(73, 25)
        Me._cmdOK_0.TabIndex = 0
        Me._cmdOK_0.Tag = "0"
        Me._cmdOK_0.Text = "OK"
        Me._cmdOK_0.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(7, 261)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(66, 15)
        Me.Label6.TabIndex = 54
        Me.Label6.Text = "登録番号："
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtTno
        '
        Me.txtTno.AcceptsReturn = True
        Me.txtTno.BackColor = System.Drawing.SystemColors.Window
        Me.txtTno.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTno.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTno.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTno.Location = New System.Drawing.Point(80, 261)
        Me.txtTno.MaxLength = 14
        Me.txtTno.Name = "txtTno"
        Me.txtTno.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTno.Size = New System.Drawing.Size(165, 19)
        Me.txtTno.TabIndex = 53
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(251, 265)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(137, 15)
        Me.Label7.TabIndex = 55
        Me.Label7.Text = "（納品書に印刷されます）"
        '
        'frmShop
        '
        Me.AcceptButton = Me._cmdOK_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(441, 543)
        Me.Controls.Add(Me.sstShop)
        Me.Controls.Add(Me._cmdOK_1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me._cmdOK_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(144, 137)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShop"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "店舗設定"
        Me.sstShop.ResumeLayout(False)
        Me._sstShop_TabPage0.ResumeLayout(False)
        Me._sstShop_TabPage0.PerformLayout()
        Me._sstShop_TabPage1.ResumeLayout(False)
        Me.fraPoint.ResumeLayout(False)
        Me.fraService.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
