<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenuIn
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
	Public WithEvents cboPer As System.Windows.Forms.ComboBox
	Public WithEvents chkWari As System.Windows.Forms.CheckBox
	Public WithEvents chkReset As System.Windows.Forms.CheckBox
	Public WithEvents txtMoney As System.Windows.Forms.TextBox
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOk As System.Windows.Forms.Button
	Public WithEvents cboSub As System.Windows.Forms.ComboBox
	Public WithEvents cboNum As System.Windows.Forms.ComboBox
	Public WithEvents txtName As System.Windows.Forms.TextBox
	Public WithEvents lblMoney As System.Windows.Forms.Label
	Public WithEvents lblName As System.Windows.Forms.Label
	Public WithEvents lblPer As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents lblBoard As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents lblItemNo As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMenuIn))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cboPer = New System.Windows.Forms.ComboBox()
        Me.chkWari = New System.Windows.Forms.CheckBox()
        Me.chkReset = New System.Windows.Forms.CheckBox()
        Me.txtMoney = New System.Windows.Forms.TextBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.cboSub = New System.Windows.Forms.ComboBox()
        Me.cboNum = New System.Windows.Forms.ComboBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lblMoney = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblPer = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblBoard = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblItemNo = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cboPer
        '
        Me.cboPer.BackColor = System.Drawing.SystemColors.Window
        Me.cboPer.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboPer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPer.Enabled = False
        Me.cboPer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboPer.Location = New System.Drawing.Point(160, 144)
        Me.cboPer.Name = "cboPer"
        Me.cboPer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboPer.Size = New System.Drawing.Size(41, 20)
        Me.cboPer.TabIndex = 15
        '
        'chkWari
        '
        Me.chkWari.BackColor = System.Drawing.SystemColors.Control
        Me.chkWari.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkWari.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkWari.Location = New System.Drawing.Point(80, 146)
        Me.chkWari.Name = "chkWari"
        Me.chkWari.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkWari.Size = New System.Drawing.Size(81, 17)
        Me.chkWari.TabIndex = 14
        Me.chkWari.Text = "割引する"
        Me.chkWari.UseVisualStyleBackColor = False
        '
        'chkReset
        '
        Me.chkReset.BackColor = System.Drawing.SystemColors.Control
        Me.chkReset.Checked = True
        Me.chkReset.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReset.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkReset.Location = New System.Drawing.Point(24, 184)
        Me.chkReset.Name = "chkReset"
        Me.chkReset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkReset.Size = New System.Drawing.Size(137, 17)
        Me.chkReset.TabIndex = 11
        Me.chkReset.Text = "メニュー候補をリセット"
        Me.chkReset.UseVisualStyleBackColor = False
        '
        'txtMoney
        '
        Me.txtMoney.AcceptsReturn = True
        Me.txtMoney.BackColor = System.Drawing.SystemColors.Window
        Me.txtMoney.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMoney.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMoney.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMoney.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMoney.Location = New System.Drawing.Point(80, 112)
        Me.txtMoney.MaxLength = 0
        Me.txtMoney.Name = "txtMoney"
        Me.txtMoney.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMoney.Size = New System.Drawing.Size(73, 22)
        Me.txtMoney.TabIndex = 3
        Me.txtMoney.Text = "txtMoney"
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(256, 180)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(73, 25)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOk
        '
        Me.cmdOk.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOk.Location = New System.Drawing.Point(176, 180)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOk.Size = New System.Drawing.Size(73, 25)
        Me.cmdOk.TabIndex = 4
        Me.cmdOk.Text = "OK"
        Me.cmdOk.UseVisualStyleBackColor = False
        '
        'cboSub
        '
        Me.cboSub.BackColor = System.Drawing.SystemColors.Window
        Me.cboSub.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboSub.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboSub.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboSub.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cboSub.Location = New System.Drawing.Point(80, 48)
        Me.cboSub.Name = "cboSub"
        Me.cboSub.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboSub.Size = New System.Drawing.Size(257, 23)
        Me.cboSub.TabIndex = 1
        Me.cboSub.Text = "Combo1"
        '
        'cboNum
        '
        Me.cboNum.BackColor = System.Drawing.SystemColors.Window
        Me.cboNum.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboNum.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboNum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboNum.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboNum.Location = New System.Drawing.Point(80, 16)
        Me.cboNum.Name = "cboNum"
        Me.cboNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboNum.Size = New System.Drawing.Size(57, 23)
        Me.cboNum.TabIndex = 0
        Me.cboNum.Text = "cboNum"
        '
        'txtName
        '
        Me.txtName.AcceptsReturn = True
        Me.txtName.BackColor = System.Drawing.SystemColors.Window
        Me.txtName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtName.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtName.Location = New System.Drawing.Point(80, 80)
        Me.txtName.MaxLength = 20
        Me.txtName.Name = "txtName"
        Me.txtName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtName.Size = New System.Drawing.Size(257, 22)
        Me.txtName.TabIndex = 2
        Me.txtName.Text = "txtName"
        '
        'lblMoney
        '
        Me.lblMoney.BackColor = System.Drawing.SystemColors.Control
        Me.lblMoney.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMoney.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMoney.Location = New System.Drawing.Point(266, 114)
        Me.lblMoney.Name = "lblMoney"
        Me.lblMoney.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMoney.Size = New System.Drawing.Size(81, 17)
        Me.lblMoney.TabIndex = 18
        Me.lblMoney.Visible = False
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.SystemColors.Control
        Me.lblName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblName.Location = New System.Drawing.Point(208, 114)
        Me.lblName.Name = "lblName"
        Me.lblName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblName.Size = New System.Drawing.Size(73, 17)
        Me.lblName.TabIndex = 17
        Me.lblName.Visible = False
        '
        'lblPer
        '
        Me.lblPer.BackColor = System.Drawing.SystemColors.Control
        Me.lblPer.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPer.Enabled = False
        Me.lblPer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPer.Location = New System.Drawing.Point(208, 148)
        Me.lblPer.Name = "lblPer"
        Me.lblPer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPer.Size = New System.Drawing.Size(25, 17)
        Me.lblPer.TabIndex = 16
        Me.lblPer.Text = "％"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(26, 147)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(49, 17)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "％割引："
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblBoard
        '
        Me.lblBoard.BackColor = System.Drawing.SystemColors.Control
        Me.lblBoard.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBoard.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBoard.Location = New System.Drawing.Point(216, 139)
        Me.lblBoard.Name = "lblBoard"
        Me.lblBoard.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBoard.Size = New System.Drawing.Size(121, 25)
        Me.lblBoard.TabIndex = 12
        Me.lblBoard.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(160, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(25, 17)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "円"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(34, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(41, 17)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "単価："
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(12, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(63, 17)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "補助項目："
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(34, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(41, 17)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "数量："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(10, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(65, 17)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "メニュー名："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblItemNo
        '
        Me.lblItemNo.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lblItemNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblItemNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblItemNo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblItemNo.ForeColor = System.Drawing.Color.White
        Me.lblItemNo.Location = New System.Drawing.Point(235, 16)
        Me.lblItemNo.Name = "lblItemNo"
        Me.lblItemNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblItemNo.Size = New System.Drawing.Size(101, 20)
        Me.lblItemNo.TabIndex = 48
        Me.lblItemNo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(173, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(62, 17)
        Me.Label7.TabIndex = 49
        Me.Label7.Text = "商品番号："
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frmMenuIn
        '
        Me.AcceptButton = Me.cmdOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(347, 214)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblItemNo)
        Me.Controls.Add(Me.cboPer)
        Me.Controls.Add(Me.chkWari)
        Me.Controls.Add(Me.chkReset)
        Me.Controls.Add(Me.txtMoney)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.cboSub)
        Me.Controls.Add(Me.cboNum)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblMoney)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblPer)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblBoard)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMenuIn"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
