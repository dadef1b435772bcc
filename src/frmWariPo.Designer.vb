<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWariPo
#Region "Windows フォーム デザイナによって生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form は dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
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
	Public WithEvents txtMoney As System.Windows.Forms.TextBox
	Public WithEvents txtPoi As System.Windows.Forms.TextBox
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdReset As System.Windows.Forms.Button
	Public WithEvents lblPoiView As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents lblMaxP As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmWariPo))
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtMoney = New System.Windows.Forms.TextBox
        Me.txtPoi = New System.Windows.Forms.TextBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdReset = New System.Windows.Forms.Button
        Me.lblPoiView = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblMaxP = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = True
        '
        'frmWariPo
        '
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Text = "割引ポイントの決定"
        Me.ClientSize = New System.Drawing.Size(312, 213)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "frmWariPo"
        '
        'txtMoney
        '
        Me.txtMoney.AutoSize = False
        Me.txtMoney.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtMoney.Enabled = False
        Me.txtMoney.ForeColor = System.Drawing.Color.White
        Me.txtMoney.Size = New System.Drawing.Size(49, 22)
        Me.txtMoney.Location = New System.Drawing.Point(64, 104)
        Me.txtMoney.TabIndex = 6
        Me.txtMoney.Text = "Text2"
        Me.txtMoney.AcceptsReturn = True
        Me.txtMoney.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtMoney.CausesValidation = True
        Me.txtMoney.HideSelection = True
        Me.txtMoney.ReadOnly = False
        Me.txtMoney.Maxlength = 0
        Me.txtMoney.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMoney.MultiLine = False
        Me.txtMoney.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMoney.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtMoney.TabStop = True
        Me.txtMoney.Visible = True
        Me.txtMoney.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtMoney.Name = "txtMoney"
        '
        'txtPoi
        '
        Me.txtPoi.AutoSize = False
        Me.txtPoi.Size = New System.Drawing.Size(49, 22)
        Me.txtPoi.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPoi.Location = New System.Drawing.Point(64, 64)
        Me.txtPoi.TabIndex = 4
        Me.txtPoi.Text = "Text1"
        Me.txtPoi.AcceptsReturn = True
        Me.txtPoi.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtPoi.BackColor = System.Drawing.SystemColors.Window
        Me.txtPoi.CausesValidation = True
        Me.txtPoi.Enabled = True
        Me.txtPoi.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPoi.HideSelection = True
        Me.txtPoi.ReadOnly = False
        Me.txtPoi.Maxlength = 0
        Me.txtPoi.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPoi.MultiLine = False
        Me.txtPoi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPoi.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtPoi.TabStop = True
        Me.txtPoi.Visible = True
        Me.txtPoi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtPoi.Name = "txtPoi"
        '
        'cmdOK
        '
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdOK.Text = "OK"
        Me.AcceptButton = Me.cmdOK
        Me.cmdOK.Size = New System.Drawing.Size(81, 25)
        Me.cmdOK.Location = New System.Drawing.Point(16, 176)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.CausesValidation = True
        Me.cmdOK.Enabled = True
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.TabStop = True
        Me.cmdOK.Name = "cmdOK"
        '
        'cmdCancel
        '
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CancelButton = Me.cmdCancel
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.Size = New System.Drawing.Size(81, 25)
        Me.cmdCancel.Location = New System.Drawing.Point(208, 176)
        Me.cmdCancel.TabIndex = 1
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.CausesValidation = True
        Me.cmdCancel.Enabled = True
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.TabStop = True
        Me.cmdCancel.Name = "cmdCancel"
        '
        'cmdReset
        '
        Me.cmdReset.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdReset.Text = "割引を取消(&R)"
        Me.cmdReset.Size = New System.Drawing.Size(89, 25)
        Me.cmdReset.Location = New System.Drawing.Point(112, 176)
        Me.cmdReset.TabIndex = 0
        Me.cmdReset.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReset.CausesValidation = True
        Me.cmdReset.Enabled = True
        Me.cmdReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReset.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReset.TabStop = True
        Me.cmdReset.Name = "cmdReset"
        '
        'lblPoiView
        '
        Me.lblPoiView.Text = "■ 顧客の現在のポイント："
        Me.lblPoiView.Size = New System.Drawing.Size(233, 17)
        Me.lblPoiView.Location = New System.Drawing.Point(24, 16)
        Me.lblPoiView.TabIndex = 8
        Me.lblPoiView.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPoiView.BackColor = System.Drawing.SystemColors.Control
        Me.lblPoiView.Enabled = True
        Me.lblPoiView.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPoiView.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPoiView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPoiView.UseMnemonic = True
        Me.lblPoiView.Visible = True
        Me.lblPoiView.AutoSize = False
        Me.lblPoiView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblPoiView.Name = "lblPoiView"
        '
        'Label3
        '
        Me.Label3.Text = "円"
        Me.Label3.Size = New System.Drawing.Size(25, 17)
        Me.Label3.Location = New System.Drawing.Point(120, 108)
        Me.Label3.TabIndex = 7
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Enabled = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.UseMnemonic = True
        Me.Label3.Visible = True
        Me.Label3.AutoSize = False
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label3.Name = "Label3"
        '
        'lblMaxP
        '
        Me.lblMaxP.Text = "最大○ポイント"
        Me.lblMaxP.Size = New System.Drawing.Size(177, 17)
        Me.lblMaxP.Location = New System.Drawing.Point(120, 68)
        Me.lblMaxP.TabIndex = 5
        Me.lblMaxP.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMaxP.BackColor = System.Drawing.SystemColors.Control
        Me.lblMaxP.Enabled = True
        Me.lblMaxP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMaxP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMaxP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMaxP.UseMnemonic = True
        Me.lblMaxP.Visible = True
        Me.lblMaxP.AutoSize = False
        Me.lblMaxP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMaxP.Name = "lblMaxP"
        '
        'Label1
        '
        Me.Label1.Text = "■ 割引利用するポイント"
        Me.Label1.Size = New System.Drawing.Size(145, 17)
        Me.Label1.Location = New System.Drawing.Point(24, 40)
        Me.Label1.TabIndex = 3
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Enabled = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.UseMnemonic = True
        Me.Label1.Visible = True
        Me.Label1.AutoSize = False
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label1.Name = "Label1"
        '
        'frmWariPo
        '
        Me.Controls.Add(txtMoney)
        Me.Controls.Add(txtPoi)
        Me.Controls.Add(cmdOK)
        Me.Controls.Add(cmdCancel)
        Me.Controls.Add(cmdReset)
        Me.Controls.Add(lblPoiView)
        Me.Controls.Add(Label3)
        Me.Controls.Add(lblMaxP)
        Me.Controls.Add(Label1)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
