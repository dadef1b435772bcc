<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDMMail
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
	Public WithEvents cmdSMTP As System.Windows.Forms.Button
	Public WithEvents pgbState As System.Windows.Forms.ProgressBar
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdGo As System.Windows.Forms.Button
	Public WithEvents cboSan As System.Windows.Forms.ComboBox
	Public WithEvents txtHon As System.Windows.Forms.TextBox
	Public WithEvents txtKen As System.Windows.Forms.TextBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents lblMes As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないで下さい。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDMMail))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmdSMTP = New System.Windows.Forms.Button
		Me.pgbState = New System.Windows.Forms.ProgressBar
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.cmdGo = New System.Windows.Forms.Button
		Me.cboSan = New System.Windows.Forms.ComboBox
		Me.txtHon = New System.Windows.Forms.TextBox
		Me.txtKen = New System.Windows.Forms.TextBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.lblMes = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Label1_0 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'cmdSMTP
		'
		Me.cmdSMTP.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSMTP.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSMTP.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSMTP.Location = New System.Drawing.Point(104, 456)
		Me.cmdSMTP.Name = "cmdSMTP"
		Me.cmdSMTP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSMTP.Size = New System.Drawing.Size(137, 25)
		Me.cmdSMTP.TabIndex = 12
		Me.cmdSMTP.Text = "送信サーバー設定(S)"
		Me.cmdSMTP.UseVisualStyleBackColor = False
		'
		'pgbState
		'
		Me.pgbState.Location = New System.Drawing.Point(8, 464)
		Me.pgbState.Name = "pgbState"
		Me.pgbState.Size = New System.Drawing.Size(81, 9)
		Me.pgbState.TabIndex = 9
		'
		'cmdCancel
		'
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(384, 456)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(89, 25)
		Me.cmdCancel.TabIndex = 4
		Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
		Me.cmdCancel.UseVisualStyleBackColor = False
		'
		'cmdGo
		'
		Me.cmdGo.BackColor = System.Drawing.SystemColors.Control
		Me.cmdGo.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdGo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdGo.Location = New System.Drawing.Point(280, 456)
		Me.cmdGo.Name = "cmdGo"
		Me.cmdGo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdGo.Size = New System.Drawing.Size(89, 25)
		Me.cmdGo.TabIndex = 3
		Me.cmdGo.Text = "メール送信(&M)"
		Me.cmdGo.UseVisualStyleBackColor = False
		'
		'cboSan
		'
		Me.cboSan.BackColor = System.Drawing.SystemColors.Window
		Me.cboSan.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboSan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboSan.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboSan.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.cboSan.Location = New System.Drawing.Point(40, 24)
		Me.cboSan.Name = "cboSan"
		Me.cboSan.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboSan.Size = New System.Drawing.Size(449, 20)
		Me.cboSan.TabIndex = 0
		'
		'txtHon
		'
		Me.txtHon.AcceptsReturn = True
		Me.txtHon.BackColor = System.Drawing.SystemColors.Window
		Me.txtHon.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtHon.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtHon.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtHon.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtHon.Location = New System.Drawing.Point(40, 88)
		Me.txtHon.MaxLength = 1000
		Me.txtHon.Multiline = True
		Me.txtHon.Name = "txtHon"
		Me.txtHon.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtHon.ScrollBars = System.Windows.Forms.ScrollBars.Both
		Me.txtHon.Size = New System.Drawing.Size(449, 337)
		Me.txtHon.TabIndex = 2
		Me.txtHon.WordWrap = False
		'
		'txtKen
		'
		Me.txtKen.AcceptsReturn = True
		Me.txtKen.BackColor = System.Drawing.SystemColors.Window
		Me.txtKen.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtKen.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txtKen.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtKen.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtKen.Location = New System.Drawing.Point(40, 56)
		Me.txtKen.MaxLength = 50
		Me.txtKen.Name = "txtKen"
		Me.txtKen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtKen.Size = New System.Drawing.Size(385, 18)
		Me.txtKen.TabIndex = 1
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(408, 431)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(81, 17)
		Me.Label4.TabIndex = 11
		Me.Label4.Text = "1,000文字まで"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(424, 59)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(65, 17)
		Me.Label3.TabIndex = 10
		Me.Label3.Text = "50文字まで"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblMes
		'
		Me.lblMes.BackColor = System.Drawing.SystemColors.Control
		Me.lblMes.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMes.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMes.Location = New System.Drawing.Point(8, 432)
		Me.lblMes.Name = "lblMes"
		Me.lblMes.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMes.Size = New System.Drawing.Size(225, 17)
		Me.lblMes.TabIndex = 8
		Me.lblMes.Text = ">"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(8, 8)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(129, 17)
		Me.Label2.TabIndex = 7
		Me.Label2.Text = "送信済みのDMを参照："
		'
		'_Label1_1
		'
		Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_1.Location = New System.Drawing.Point(4, 88)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(41, 17)
		Me._Label1_1.TabIndex = 6
		Me._Label1_1.Text = "本文："
		'
		'_Label1_0
		'
		Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_0.Location = New System.Drawing.Point(4, 56)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(43, 17)
		Me._Label1_0.TabIndex = 5
		Me._Label1_0.Text = "件名："
		'
		'frmDMMail
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(502, 490)
		Me.Controls.Add(Me.cmdSMTP)
		Me.Controls.Add(Me.pgbState)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.cmdGo)
		Me.Controls.Add(Me.cboSan)
		Me.Controls.Add(Me.txtHon)
		Me.Controls.Add(Me.txtKen)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.lblMes)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me._Label1_1)
		Me.Controls.Add(Me._Label1_0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "frmDMMail"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "メール作成画面"
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
