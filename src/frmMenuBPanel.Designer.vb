<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenuBPanel
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdGo As System.Windows.Forms.Button
	Public WithEvents txtPanel As System.Windows.Forms.TextBox
	Public WithEvents lblMae As System.Windows.Forms.Label
	'注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.cmdGo = New System.Windows.Forms.Button
		Me.txtPanel = New System.Windows.Forms.TextBox
		Me.lblMae = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(152, 88)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(65, 25)
		Me.cmdCancel.TabIndex = 2
		Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
		Me.cmdCancel.UseVisualStyleBackColor = False
		Me.cmdGo.BackColor = System.Drawing.SystemColors.Control
		Me.cmdGo.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdGo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdGo.Location = New System.Drawing.Point(80, 88)
		Me.cmdGo.Name = "cmdGo"
		Me.cmdGo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdGo.Size = New System.Drawing.Size(65, 25)
		Me.cmdGo.TabIndex = 1
		Me.cmdGo.Text = "変更"
		Me.cmdGo.UseVisualStyleBackColor = False
		Me.txtPanel.AcceptsReturn = True
		Me.txtPanel.BackColor = System.Drawing.SystemColors.Window
		Me.txtPanel.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPanel.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPanel.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.txtPanel.Location = New System.Drawing.Point(16, 56)
		Me.txtPanel.MaxLength = 10
		Me.txtPanel.Name = "txtPanel"
		Me.txtPanel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPanel.Size = New System.Drawing.Size(145, 18)
		Me.txtPanel.TabIndex = 0
		Me.txtPanel.Text = "Text1"
		Me.lblMae.BackColor = System.Drawing.SystemColors.Control
		Me.lblMae.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblMae.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMae.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMae.Location = New System.Drawing.Point(16, 16)
		Me.lblMae.Name = "lblMae"
		Me.lblMae.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMae.Size = New System.Drawing.Size(145, 18)
		Me.lblMae.TabIndex = 3
		Me.lblMae.Text = "Label1"
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(23, 37)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(57, 17)
		Me.Label1.TabIndex = 5
		Me.Label1.Text = "を"
        Me.AcceptButton = Me.cmdGo
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(228, 122)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.txtPanel)
        Me.Controls.Add(Me.lblMae)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(3, 19)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMenuBPanel"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "パネル見出しの変更"
        Me.ResumeLayout(False)

	End Sub
	Public WithEvents Label1 As System.Windows.Forms.Label
#End Region 
End Class
