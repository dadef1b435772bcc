<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRPSyokei
#Region "Windows フォーム デザイナによって生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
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
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cboMojiNum As System.Windows.Forms.ComboBox
	Public WithEvents chkSyokei As System.Windows.Forms.CheckBox
	Public WithEvents lblSyokei As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRPSyokei))
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.cboMojiNum = New System.Windows.Forms.ComboBox
        Me.chkSyokei = New System.Windows.Forms.CheckBox
        Me.lblSyokei = New System.Windows.Forms.Label
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = True
        '
        'frmRPSyokei
        '
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Text = "小計表示設定"
        Me.ClientSize = New System.Drawing.Size(298, 145)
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
        Me.Name = "frmRPSyokei"
        '
        'cmdCancel
        '
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CancelButton = Me.cmdCancel
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.Size = New System.Drawing.Size(81, 25)
        Me.cmdCancel.Location = New System.Drawing.Point(200, 112)
        Me.cmdCancel.TabIndex = 4
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.CausesValidation = True
        Me.cmdCancel.Enabled = True
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.TabStop = True
        Me.cmdCancel.Name = "cmdCancel"
        '
        'cmdOK
        '
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdOK.Text = "OK"
        Me.AcceptButton = Me.cmdOK
        Me.cmdOK.Size = New System.Drawing.Size(81, 25)
        Me.cmdOK.Location = New System.Drawing.Point(112, 112)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.CausesValidation = True
        Me.cmdOK.Enabled = True
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.TabStop = True
        Me.cmdOK.Name = "cmdOK"
        '
        'Frame1
        '
        Me.Frame1.Text = "商品名による数量小計表示"
        Me.Frame1.Size = New System.Drawing.Size(281, 89)
        Me.Frame1.Location = New System.Drawing.Point(8, 16)
        Me.Frame1.TabIndex = 0
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Enabled = True
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Visible = True
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.Name = "Frame1"
        '
        'cboMojiNum
        '
        Me.cboMojiNum.Size = New System.Drawing.Size(89, 20)
        Me.cboMojiNum.Location = New System.Drawing.Point(168, 56)
        Me.cboMojiNum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMojiNum.TabIndex = 2
        Me.cboMojiNum.BackColor = System.Drawing.SystemColors.Window
        Me.cboMojiNum.CausesValidation = True
        Me.cboMojiNum.Enabled = True
        Me.cboMojiNum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMojiNum.IntegralHeight = True
        Me.cboMojiNum.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMojiNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboMojiNum.Sorted = False
        Me.cboMojiNum.TabStop = True
        Me.cboMojiNum.Visible = True
        Me.cboMojiNum.Name = "cboMojiNum"
        '
        'chkSyokei
        '
        Me.chkSyokei.Text = "数量小計表示を行う"
        Me.chkSyokei.Size = New System.Drawing.Size(177, 17)
        Me.chkSyokei.Location = New System.Drawing.Point(16, 24)
        Me.chkSyokei.TabIndex = 1
        Me.chkSyokei.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkSyokei.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.chkSyokei.BackColor = System.Drawing.SystemColors.Control
        Me.chkSyokei.CausesValidation = True
        Me.chkSyokei.Enabled = True
        Me.chkSyokei.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSyokei.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSyokei.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSyokei.Appearance = System.Windows.Forms.Appearance.Normal
        Me.chkSyokei.TabStop = True
        Me.chkSyokei.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.chkSyokei.Visible = True
        Me.chkSyokei.Name = "chkSyokei"
        '
        'lblSyokei
        '
        Me.lblSyokei.Text = "グループ化する先頭からの文字数"
        Me.lblSyokei.Size = New System.Drawing.Size(129, 33)
        Me.lblSyokei.Location = New System.Drawing.Point(32, 48)
        Me.lblSyokei.TabIndex = 5
        Me.lblSyokei.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSyokei.BackColor = System.Drawing.SystemColors.Control
        Me.lblSyokei.Enabled = True
        Me.lblSyokei.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSyokei.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSyokei.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSyokei.UseMnemonic = True
        Me.lblSyokei.Visible = True
        Me.lblSyokei.AutoSize = False
        Me.lblSyokei.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSyokei.Name = "lblSyokei"
        Me.Controls.Add(cmdCancel)
        Me.Controls.Add(cmdOK)
        Me.Controls.Add(Frame1)
        Me.Frame1.Controls.Add(cboMojiNum)
        Me.Frame1.Controls.Add(chkSyokei)
        Me.Frame1.Controls.Add(lblSyokei)
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region 
End Class
