<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmPrinterOP
#Region "Windows フォーム デザイナにより生成されたコード "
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
	Public WithEvents cboDot As System.Windows.Forms.ComboBox
	Public WithEvents lblDot As System.Windows.Forms.Label
	Public WithEvents fraDot As System.Windows.Forms.GroupBox
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents _optEtc_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optEtc_1 As System.Windows.Forms.RadioButton
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.fraDot = New System.Windows.Forms.GroupBox
		Me.cboDot = New System.Windows.Forms.ComboBox
		Me.lblDot = New System.Windows.Forms.Label
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.cmdOK = New System.Windows.Forms.Button
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me._optEtc_0 = New System.Windows.Forms.RadioButton
		Me._optEtc_1 = New System.Windows.Forms.RadioButton
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.udnMarLeft = New System.Windows.Forms.NumericUpDown
		Me.udnMarUp = New System.Windows.Forms.NumericUpDown
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.fraDot.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		CType(Me.udnMarLeft, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.udnMarUp, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'fraDot
		'
		Me.fraDot.BackColor = System.Drawing.SystemColors.Control
		Me.fraDot.Controls.Add(Me.cboDot)
		Me.fraDot.Controls.Add(Me.lblDot)
		Me.fraDot.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraDot.Location = New System.Drawing.Point(8, 168)
		Me.fraDot.Name = "fraDot"
		Me.fraDot.Padding = New System.Windows.Forms.Padding(0)
		Me.fraDot.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraDot.Size = New System.Drawing.Size(241, 65)
		Me.fraDot.TabIndex = 8
		Me.fraDot.TabStop = False
		Me.fraDot.Text = "連続紙時の１ページあたりの商品印字行数"
		'
		'cboDot
		'
		Me.cboDot.BackColor = System.Drawing.SystemColors.Window
		Me.cboDot.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboDot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboDot.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboDot.Location = New System.Drawing.Point(24, 24)
		Me.cboDot.Name = "cboDot"
		Me.cboDot.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboDot.Size = New System.Drawing.Size(49, 20)
		Me.cboDot.TabIndex = 9
		'
		'lblDot
		'
		Me.lblDot.BackColor = System.Drawing.SystemColors.Control
		Me.lblDot.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDot.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDot.Location = New System.Drawing.Point(80, 29)
		Me.lblDot.Name = "lblDot"
		Me.lblDot.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDot.Size = New System.Drawing.Size(17, 17)
		Me.lblDot.TabIndex = 16
		Me.lblDot.Text = "行"
		'
		'cmdCancel
		'
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(168, 243)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(73, 25)
		Me.cmdCancel.TabIndex = 11
		Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
		Me.cmdCancel.UseVisualStyleBackColor = False
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(88, 243)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(73, 25)
		Me.cmdOK.TabIndex = 10
		Me.cmdOK.Text = "OK"
		Me.cmdOK.UseVisualStyleBackColor = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me._optEtc_0)
		Me.Frame2.Controls.Add(Me._optEtc_1)
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(8, 88)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(241, 65)
		Me.Frame2.TabIndex = 5
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "顧客備考欄"
		'
		'_optEtc_0
		'
		Me._optEtc_0.BackColor = System.Drawing.SystemColors.Control
		Me._optEtc_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optEtc_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optEtc_0.Location = New System.Drawing.Point(19, 24)
		Me._optEtc_0.Name = "_optEtc_0"
		Me._optEtc_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optEtc_0.Size = New System.Drawing.Size(89, 17)
		Me._optEtc_0.TabIndex = 6
		Me._optEtc_0.TabStop = True
		Me._optEtc_0.Text = "印刷しない"
		Me._optEtc_0.UseVisualStyleBackColor = False
		'
		'_optEtc_1
		'
		Me._optEtc_1.BackColor = System.Drawing.SystemColors.Control
		Me._optEtc_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optEtc_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._optEtc_1.Location = New System.Drawing.Point(120, 24)
		Me._optEtc_1.Name = "_optEtc_1"
		Me._optEtc_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optEtc_1.Size = New System.Drawing.Size(105, 17)
		Me._optEtc_1.TabIndex = 7
		Me._optEtc_1.TabStop = True
		Me._optEtc_1.Text = "印刷する"
		Me._optEtc_1.UseVisualStyleBackColor = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.udnMarLeft)
		Me.Frame1.Controls.Add(Me.udnMarUp)
		Me.Frame1.Controls.Add(Me.Label4)
		Me.Frame1.Controls.Add(Me.Label3)
		Me.Frame1.Controls.Add(Me.Label2)
		Me.Frame1.Controls.Add(Me.Label1)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(8, 8)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(241, 65)
		Me.Frame1.TabIndex = 0
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "マージン設定"
		'
		'udnMarLeft
		'
		Me.udnMarLeft.DecimalPlaces = 1
		Me.udnMarLeft.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.udnMarLeft.Location = New System.Drawing.Point(152, 21)
		Me.udnMarLeft.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
		Me.udnMarLeft.Name = "udnMarLeft"
		Me.udnMarLeft.Size = New System.Drawing.Size(55, 21)
		Me.udnMarLeft.TabIndex = 17
		'
		'udnMarUp
		'
		Me.udnMarUp.DecimalPlaces = 1
		Me.udnMarUp.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.udnMarUp.Location = New System.Drawing.Point(41, 21)
		Me.udnMarUp.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
		Me.udnMarUp.Name = "udnMarUp"
		Me.udnMarUp.Size = New System.Drawing.Size(55, 21)
		Me.udnMarUp.TabIndex = 16
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(210, 27)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(29, 17)
		Me.Label4.TabIndex = 15
		Me.Label4.Text = "mm"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(128, 25)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(25, 17)
		Me.Label3.TabIndex = 14
		Me.Label3.Text = "左："
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(98, 27)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(33, 17)
		Me.Label2.TabIndex = 13
		Me.Label2.Text = "mm"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(16, 25)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(25, 17)
		Me.Label1.TabIndex = 12
		Me.Label1.Text = "上："
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'frmPrinterOP
		'
		Me.AcceptButton = Me.cmdOK
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(260, 277)
		Me.Controls.Add(Me.fraDot)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.Frame1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmPrinterOP"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "印刷オプション"
		Me.fraDot.ResumeLayout(False)
		Me.Frame2.ResumeLayout(False)
		Me.Frame1.ResumeLayout(False)
		CType(Me.udnMarLeft, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.udnMarUp, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents udnMarUp As System.Windows.Forms.NumericUpDown
	Friend WithEvents udnMarLeft As System.Windows.Forms.NumericUpDown
#End Region 
End Class
