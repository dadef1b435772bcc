<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDMRireki
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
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
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	Public WithEvents pgbDM As System.Windows.Forms.ProgressBar
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdGo As System.Windows.Forms.Button
	Public WithEvents _optSyu_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optSyu_0 As System.Windows.Forms.RadioButton
	Public WithEvents cboMokuteki As System.Windows.Forms.ComboBox
	Public WithEvents lblNum As System.Windows.Forms.Label
	Public WithEvents lblInfo As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.pgbDM = New System.Windows.Forms.ProgressBar
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.cmdGo = New System.Windows.Forms.Button
		Me._optSyu_1 = New System.Windows.Forms.RadioButton
		Me._optSyu_0 = New System.Windows.Forms.RadioButton
		Me.cboMokuteki = New System.Windows.Forms.ComboBox
		Me.lblNum = New System.Windows.Forms.Label
		Me.lblInfo = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Label1_0 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.pgbDM.Location = New System.Drawing.Point(24, 152)
		Me.pgbDM.Name = "pgbDM"
		Me.pgbDM.Size = New System.Drawing.Size(273, 9)
		Me.pgbDM.TabIndex = 9
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(208, 120)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(81, 25)
		Me.cmdCancel.TabIndex = 4
		Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
		Me.cmdCancel.UseVisualStyleBackColor = False
		Me.cmdGo.BackColor = System.Drawing.SystemColors.Control
		Me.cmdGo.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdGo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdGo.Location = New System.Drawing.Point(112, 120)
		Me.cmdGo.Name = "cmdGo"
		Me.cmdGo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdGo.Size = New System.Drawing.Size(89, 25)
		Me.cmdGo.TabIndex = 3
		Me.cmdGo.Text = "登録"
		Me.cmdGo.UseVisualStyleBackColor = False
		Me._optSyu_1.BackColor = System.Drawing.SystemColors.Control
		Me._optSyu_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optSyu_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optSyu_1.Location = New System.Drawing.Point(120, 88)
		Me._optSyu_1.Name = "_optSyu_1"
		Me._optSyu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optSyu_1.Size = New System.Drawing.Size(89, 17)
		Me._optSyu_1.TabIndex = 2
		Me._optSyu_1.TabStop = True
		Me._optSyu_1.Text = "メール配信"
		Me._optSyu_1.UseVisualStyleBackColor = False
		Me._optSyu_0.BackColor = System.Drawing.SystemColors.Control
		Me._optSyu_0.Checked = True
		Me._optSyu_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optSyu_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optSyu_0.Location = New System.Drawing.Point(64, 88)
		Me._optSyu_0.Name = "_optSyu_0"
		Me._optSyu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optSyu_0.Size = New System.Drawing.Size(49, 17)
		Me._optSyu_0.TabIndex = 1
		Me._optSyu_0.TabStop = True
		Me._optSyu_0.Text = "郵送"
		Me._optSyu_0.UseVisualStyleBackColor = False
		Me.cboMokuteki.BackColor = System.Drawing.SystemColors.Window
		Me.cboMokuteki.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboMokuteki.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboMokuteki.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.cboMokuteki.Location = New System.Drawing.Point(64, 48)
		Me.cboMokuteki.Name = "cboMokuteki"
		Me.cboMokuteki.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboMokuteki.Size = New System.Drawing.Size(225, 20)
		Me.cboMokuteki.TabIndex = 0
		Me.cboMokuteki.Text = "Combo1"
		Me.lblNum.BackColor = System.Drawing.SystemColors.Control
		Me.lblNum.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblNum.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblNum.Location = New System.Drawing.Point(16, 16)
		Me.lblNum.Name = "lblNum"
		Me.lblNum.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblNum.Size = New System.Drawing.Size(57, 17)
		Me.lblNum.TabIndex = 8
		Me.lblNum.Text = "123456"
		Me.lblNum.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lblInfo.BackColor = System.Drawing.SystemColors.Control
		Me.lblInfo.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblInfo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblInfo.Location = New System.Drawing.Point(80, 16)
		Me.lblInfo.Name = "lblInfo"
		Me.lblInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblInfo.Size = New System.Drawing.Size(217, 17)
		Me.lblInfo.TabIndex = 7
		Me.lblInfo.Text = "名の顧客にDM発送履歴を記録します。"
		Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_1.Location = New System.Drawing.Point(14, 88)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(43, 17)
		Me._Label1_1.TabIndex = 6
		Me._Label1_1.Text = "手段："
		Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_0.Location = New System.Drawing.Point(12, 48)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(45, 17)
		Me._Label1_0.TabIndex = 5
		Me._Label1_0.Text = "目的："
		Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.AcceptButton = Me.cmdGo
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(312, 170)
		Me.Controls.Add(pgbDM)
		Me.Controls.Add(cmdCancel)
		Me.Controls.Add(cmdGo)
		Me.Controls.Add(_optSyu_1)
		Me.Controls.Add(_optSyu_0)
		Me.Controls.Add(cboMokuteki)
		Me.Controls.Add(lblNum)
		Me.Controls.Add(lblInfo)
		Me.Controls.Add(_Label1_1)
		Me.Controls.Add(_Label1_0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(3, 19)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmDMRireki"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "DM発行履歴の登録"
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
