<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmPost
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
	Public WithEvents cmdRe As System.Windows.Forms.Button
	Public WithEvents txtKey As System.Windows.Forms.TextBox
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents lstPostView As System.Windows.Forms.ListBox
	Public WithEvents lblKey As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPost))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.cmdRe = New System.Windows.Forms.Button
		Me.txtKey = New System.Windows.Forms.TextBox
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.cmdOK = New System.Windows.Forms.Button
		Me.lstPostView = New System.Windows.Forms.ListBox
		Me.lblKey = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'cmdRe
		'
		Me.cmdRe.BackColor = System.Drawing.SystemColors.Control
		Me.cmdRe.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdRe.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdRe.Location = New System.Drawing.Point(265, 14)
		Me.cmdRe.Name = "cmdRe"
		Me.cmdRe.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdRe.Size = New System.Drawing.Size(65, 24)
		Me.cmdRe.TabIndex = 2
		Me.cmdRe.Text = "再検索(&R)"
		Me.cmdRe.UseVisualStyleBackColor = False
		'
		'txtKey
		'
		Me.txtKey.AcceptsReturn = True
		Me.txtKey.BackColor = System.Drawing.SystemColors.Window
		Me.txtKey.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtKey.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtKey.Location = New System.Drawing.Point(72, 15)
		Me.txtKey.MaxLength = 0
		Me.txtKey.Name = "txtKey"
		Me.txtKey.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtKey.Size = New System.Drawing.Size(185, 19)
		Me.txtKey.TabIndex = 1
		Me.txtKey.Text = "Text1"
		'
		'cmdCancel
		'
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(264, 264)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(81, 25)
		Me.cmdCancel.TabIndex = 4
		Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
		Me.cmdCancel.UseVisualStyleBackColor = False
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(168, 264)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(81, 25)
		Me.cmdOK.TabIndex = 0
		Me.cmdOK.Text = "OK"
		Me.cmdOK.UseVisualStyleBackColor = False
		'
		'lstPostView
		'
		Me.lstPostView.BackColor = System.Drawing.SystemColors.Window
		Me.lstPostView.Cursor = System.Windows.Forms.Cursors.Default
		Me.lstPostView.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lstPostView.ItemHeight = 12
		Me.lstPostView.Location = New System.Drawing.Point(16, 48)
		Me.lstPostView.Name = "lstPostView"
		Me.lstPostView.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lstPostView.Size = New System.Drawing.Size(337, 208)
		Me.lstPostView.TabIndex = 3
		'
		'lblKey
		'
		Me.lblKey.BackColor = System.Drawing.SystemColors.Control
		Me.lblKey.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblKey.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblKey.Location = New System.Drawing.Point(3, 16)
		Me.lblKey.Name = "lblKey"
		Me.lblKey.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblKey.Size = New System.Drawing.Size(67, 17)
		Me.lblKey.TabIndex = 5
		Me.lblKey.Text = "検索条件："
		Me.lblKey.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'frmPost
		'
		Me.AcceptButton = Me.cmdOK
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(370, 297)
		Me.Controls.Add(Me.cmdRe)
		Me.Controls.Add(Me.txtKey)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.lstPostView)
		Me.Controls.Add(Me.lblKey)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmPost"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "郵便番号辞書"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
