<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmDMSMTP
#Region "Windows フォーム デザイナーで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナーで必要です。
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
	'Windows フォーム デザイナーで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents txtPass As System.Windows.Forms.TextBox
	Public WithEvents txtID As System.Windows.Forms.TextBox
	Public WithEvents _optNin_2 As System.Windows.Forms.RadioButton
	Public WithEvents _optNin_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optNin_0 As System.Windows.Forms.RadioButton
	Public WithEvents chkSMTP As System.Windows.Forms.CheckBox
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents txtSMTP As System.Windows.Forms.TextBox
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents _cmdOk_0 As System.Windows.Forms.Button
	Public WithEvents _cmdOk_1 As System.Windows.Forms.Button
	'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーを使用して変更できます。
	'コード エディターを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.txtPass = New System.Windows.Forms.TextBox
		Me.txtID = New System.Windows.Forms.TextBox
		Me._optNin_2 = New System.Windows.Forms.RadioButton
		Me._optNin_1 = New System.Windows.Forms.RadioButton
		Me._optNin_0 = New System.Windows.Forms.RadioButton
		Me.chkSMTP = New System.Windows.Forms.CheckBox
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Label1_0 = New System.Windows.Forms.Label
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.txtPort = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.txtSMTP = New System.Windows.Forms.TextBox
		Me.cmdCancel = New System.Windows.Forms.Button
		Me._cmdOk_0 = New System.Windows.Forms.Button
		Me._cmdOk_1 = New System.Windows.Forms.Button
		Me.Frame2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.txtPass)
		Me.Frame2.Controls.Add(Me.txtID)
		Me.Frame2.Controls.Add(Me._optNin_2)
		Me.Frame2.Controls.Add(Me._optNin_1)
		Me.Frame2.Controls.Add(Me._optNin_0)
		Me.Frame2.Controls.Add(Me.chkSMTP)
		Me.Frame2.Controls.Add(Me._Label1_1)
		Me.Frame2.Controls.Add(Me._Label1_0)
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(8, 127)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(297, 113)
		Me.Frame2.TabIndex = 11
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "　　SMTP認証"
		'
		'txtPass
		'
		Me.txtPass.AcceptsReturn = True
		Me.txtPass.BackColor = System.Drawing.SystemColors.Window
		Me.txtPass.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPass.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPass.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtPass.Location = New System.Drawing.Point(96, 72)
		Me.txtPass.MaxLength = 0
		Me.txtPass.Name = "txtPass"
		Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.txtPass.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPass.Size = New System.Drawing.Size(161, 19)
		Me.txtPass.TabIndex = 6
		Me.txtPass.Text = "Text1"
		'
		'txtID
		'
		Me.txtID.AcceptsReturn = True
		Me.txtID.BackColor = System.Drawing.SystemColors.Window
		Me.txtID.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtID.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtID.Location = New System.Drawing.Point(96, 48)
		Me.txtID.MaxLength = 0
		Me.txtID.Name = "txtID"
		Me.txtID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtID.Size = New System.Drawing.Size(161, 19)
		Me.txtID.TabIndex = 5
		Me.txtID.Text = "Text1"
		'
		'_optNin_2
		'
		Me._optNin_2.BackColor = System.Drawing.SystemColors.Control
		Me._optNin_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._optNin_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optNin_2.Location = New System.Drawing.Point(184, 24)
		Me._optNin_2.Name = "_optNin_2"
		Me._optNin_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optNin_2.Size = New System.Drawing.Size(97, 17)
		Me._optNin_2.TabIndex = 4
		Me._optNin_2.TabStop = True
		Me._optNin_2.Tag = "2"
		Me._optNin_2.Text = "PLAIN"
		Me._optNin_2.UseVisualStyleBackColor = False
		'
		'_optNin_1
		'
		Me._optNin_1.BackColor = System.Drawing.SystemColors.Control
		Me._optNin_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optNin_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optNin_1.Location = New System.Drawing.Point(112, 24)
		Me._optNin_1.Name = "_optNin_1"
		Me._optNin_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optNin_1.Size = New System.Drawing.Size(97, 17)
		Me._optNin_1.TabIndex = 3
		Me._optNin_1.TabStop = True
		Me._optNin_1.Tag = "1"
		Me._optNin_1.Text = "LOGIN"
		Me._optNin_1.UseVisualStyleBackColor = False
		'
		'_optNin_0
		'
		Me._optNin_0.BackColor = System.Drawing.SystemColors.Control
		Me._optNin_0.Checked = True
		Me._optNin_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optNin_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optNin_0.Location = New System.Drawing.Point(16, 24)
		Me._optNin_0.Name = "_optNin_0"
		Me._optNin_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optNin_0.Size = New System.Drawing.Size(97, 17)
		Me._optNin_0.TabIndex = 2
		Me._optNin_0.TabStop = True
		Me._optNin_0.Tag = "0"
		Me._optNin_0.Text = "CRAM-MD5"
		Me._optNin_0.UseVisualStyleBackColor = False
		'
		'chkSMTP
		'
		Me.chkSMTP.BackColor = System.Drawing.SystemColors.Control
		Me.chkSMTP.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkSMTP.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSMTP.Location = New System.Drawing.Point(8, 0)
		Me.chkSMTP.Name = "chkSMTP"
		Me.chkSMTP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkSMTP.Size = New System.Drawing.Size(17, 12)
		Me.chkSMTP.TabIndex = 1
		Me.chkSMTP.Text = "Check1"
		Me.chkSMTP.UseVisualStyleBackColor = False
		'
		'_Label1_1
		'
		Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_1.Location = New System.Drawing.Point(16, 72)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(73, 17)
		Me._Label1_1.TabIndex = 13
		Me._Label1_1.Text = "パスワード："
		Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label1_0
		'
		Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_0.Location = New System.Drawing.Point(16, 48)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(73, 17)
		Me._Label1_0.TabIndex = 12
		Me._Label1_0.Text = "ユーザーID："
		Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.txtPort)
		Me.Frame1.Controls.Add(Me.Label2)
		Me.Frame1.Controls.Add(Me.Label1)
		Me.Frame1.Controls.Add(Me.txtSMTP)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(8, 16)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(297, 95)
		Me.Frame1.TabIndex = 10
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "SMTPサーバー"
		'
		'txtPort
		'
		Me.txtPort.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.txtPort.Location = New System.Drawing.Point(84, 57)
		Me.txtPort.Name = "txtPort"
		Me.txtPort.Size = New System.Drawing.Size(47, 19)
		Me.txtPort.TabIndex = 3
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(38, 59)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(39, 12)
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "ポート："
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(14, 27)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(63, 12)
		Me.Label1.TabIndex = 1
		Me.Label1.Text = "サーバー名："
		'
		'txtSMTP
		'
		Me.txtSMTP.AcceptsReturn = True
		Me.txtSMTP.BackColor = System.Drawing.SystemColors.Window
		Me.txtSMTP.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSMTP.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSMTP.Location = New System.Drawing.Point(84, 24)
		Me.txtSMTP.MaxLength = 0
		Me.txtSMTP.Name = "txtSMTP"
		Me.txtSMTP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSMTP.Size = New System.Drawing.Size(173, 19)
		Me.txtSMTP.TabIndex = 0
		Me.txtSMTP.Text = "Text1"
		'
		'cmdCancel
		'
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(224, 250)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(73, 25)
		Me.cmdCancel.TabIndex = 9
		Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
		Me.cmdCancel.UseVisualStyleBackColor = False
		'
		'_cmdOk_0
		'
		Me._cmdOk_0.BackColor = System.Drawing.SystemColors.Control
		Me._cmdOk_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdOk_0.Enabled = False
		Me._cmdOk_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdOk_0.Location = New System.Drawing.Point(24, 250)
		Me._cmdOk_0.Name = "_cmdOk_0"
		Me._cmdOk_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdOk_0.Size = New System.Drawing.Size(89, 25)
		Me._cmdOk_0.TabIndex = 7
		Me._cmdOk_0.Tag = "0"
		Me._cmdOk_0.Text = "OK"
		Me._cmdOk_0.UseVisualStyleBackColor = False
		'
		'_cmdOk_1
		'
		Me._cmdOk_1.BackColor = System.Drawing.SystemColors.Control
		Me._cmdOk_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdOk_1.Enabled = False
		Me._cmdOk_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdOk_1.Location = New System.Drawing.Point(120, 250)
		Me._cmdOk_1.Name = "_cmdOk_1"
		Me._cmdOk_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdOk_1.Size = New System.Drawing.Size(89, 25)
		Me._cmdOk_1.TabIndex = 8
		Me._cmdOk_1.Tag = "1"
		Me._cmdOk_1.Text = "適用(&A)"
		Me._cmdOk_1.UseVisualStyleBackColor = False
		'
		'frmDMSMTP
		'
		Me.AcceptButton = Me._cmdOk_0
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(314, 287)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me._cmdOk_0)
		Me.Controls.Add(Me._cmdOk_1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(3, 19)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmDMSMTP"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "送信サーバー設定"
		Me.Frame2.ResumeLayout(False)
		Me.Frame2.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents txtPort As System.Windows.Forms.TextBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
#End Region
End Class
