<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPicMax
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents picMax As System.Windows.Forms.PictureBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPicMax))
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.picMax = New System.Windows.Forms.PictureBox
CType(Me.picMax, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'picMax
'
Me.picMax.BackColor = System.Drawing.SystemColors.ControlDark
Me.picMax.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
Me.picMax.Cursor = System.Windows.Forms.Cursors.Default
Me.picMax.ForeColor = System.Drawing.SystemColors.ControlText
Me.picMax.Location = New System.Drawing.Point(0, 0)
Me.picMax.Name = "picMax"
Me.picMax.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.picMax.Size = New System.Drawing.Size(193, 105)
Me.picMax.TabIndex = 0
'
'frmPicMax
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.SystemColors.Control
Me.ClientSize = New System.Drawing.Size(312, 213)
Me.Controls.Add(Me.picMax)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.KeyPreview = True
Me.Location = New System.Drawing.Point(4, 23)
Me.Name = "frmPicMax"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Text = "登録画像"
Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
CType(Me.picMax, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)

End Sub
End Class
