<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmPostPA
#Region "Windows Form デザイナーで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナーで必要です。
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
	'Windows フォーム デザイナーで必要です。
	Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents _cmdPA_1 As System.Windows.Forms.Button
    Public WithEvents _cmdPA_0 As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.cmdCancel = New System.Windows.Forms.Button
		Me._cmdPA_1 = New System.Windows.Forms.Button
		Me._cmdPA_0 = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'cmdCancel
		'
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(152, 72)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(89, 25)
		Me.cmdCancel.TabIndex = 2
		Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
		Me.cmdCancel.UseVisualStyleBackColor = False
		'
		'_cmdPA_1
		'
		Me._cmdPA_1.BackColor = System.Drawing.SystemColors.Control
		Me._cmdPA_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdPA_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdPA_1.Location = New System.Drawing.Point(8, 40)
		Me._cmdPA_1.Name = "_cmdPA_1"
		Me._cmdPA_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdPA_1.Size = New System.Drawing.Size(233, 25)
		Me._cmdPA_1.TabIndex = 1
		Me._cmdPA_1.Tag = "1"
		Me._cmdPA_1.Text = "住所から郵便番号を参照する(&Z)"
		Me._cmdPA_1.UseVisualStyleBackColor = False
		'
		'_cmdPA_0
		'
		Me._cmdPA_0.BackColor = System.Drawing.SystemColors.Control
		Me._cmdPA_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdPA_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdPA_0.Location = New System.Drawing.Point(8, 8)
		Me._cmdPA_0.Name = "_cmdPA_0"
		Me._cmdPA_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdPA_0.Size = New System.Drawing.Size(233, 25)
		Me._cmdPA_0.TabIndex = 0
		Me._cmdPA_0.Tag = "0"
		Me._cmdPA_0.Text = "郵便番号から住所を参照する(&A)"
		Me._cmdPA_0.UseVisualStyleBackColor = False
		'
		'frmPostPA
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(250, 106)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me._cmdPA_1)
		Me.Controls.Add(Me._cmdPA_0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(3, 19)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmPostPA"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "参照方法の選択"
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
