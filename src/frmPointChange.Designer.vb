Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPointChange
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
	Public WithEvents txtPoint As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPointChange))
Me.components = New System.ComponentModel.Container
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.Frame1 = New System.Windows.Forms.GroupBox
Me.txtPoint = New System.Windows.Forms.TextBox
Me.Label1 = New System.Windows.Forms.Label
Me.cmdCancel = New System.Windows.Forms.Button
Me.cmdOK = New System.Windows.Forms.Button
Me.Frame1.SuspendLayout()
Me.SuspendLayout()
'
'ToolTip1
'
Me.ToolTip1.Active = True
'
'frmPointChange
'
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
Me.Text = "ポイント変更"
Me.ClientSize = New System.Drawing.Size(224, 135)
Me.Location = New System.Drawing.Point(3, 19)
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
Me.Name = "frmPointChange"
'
'Frame1
'
Me.Frame1.Text = "ポイント："
Me.Frame1.Size = New System.Drawing.Size(193, 73)
Me.Frame1.Location = New System.Drawing.Point(16, 16)
Me.Frame1.TabIndex = 2
Me.Frame1.BackColor = System.Drawing.SystemColors.Control
Me.Frame1.Enabled = True
Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Frame1.Visible = True
Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
Me.Frame1.Name = "Frame1"
'
'txtPoint
'
Me.txtPoint.AutoSize = False
Me.txtPoint.Size = New System.Drawing.Size(57, 25)
Me.txtPoint.Location = New System.Drawing.Point(112, 24)
Me.txtPoint.TabIndex = 3
Me.txtPoint.Text = "Text1"
Me.txtPoint.AcceptsReturn = True
Me.txtPoint.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
Me.txtPoint.BackColor = System.Drawing.SystemColors.Window
Me.txtPoint.CausesValidation = True
Me.txtPoint.Enabled = True
Me.txtPoint.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtPoint.HideSelection = True
Me.txtPoint.ReadOnly = False
Me.txtPoint.Maxlength = 0
Me.txtPoint.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtPoint.MultiLine = False
Me.txtPoint.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtPoint.ScrollBars = System.Windows.Forms.ScrollBars.None
Me.txtPoint.TabStop = True
Me.txtPoint.Visible = True
Me.txtPoint.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
Me.txtPoint.Name = "txtPoint"
'
'Label1
'
Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
Me.Label1.Text = "変更後ポイント："
Me.Label1.Size = New System.Drawing.Size(89, 17)
Me.Label1.Location = New System.Drawing.Point(16, 30)
Me.Label1.TabIndex = 4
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
'cmdCancel
'
Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
Me.CancelButton = Me.cmdCancel
Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
Me.cmdCancel.Size = New System.Drawing.Size(65, 25)
Me.cmdCancel.Location = New System.Drawing.Point(136, 96)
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
'cmdOK
'
Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
Me.cmdOK.Text = "変更"
Me.AcceptButton = Me.cmdOK
Me.cmdOK.Size = New System.Drawing.Size(73, 25)
Me.cmdOK.Location = New System.Drawing.Point(48, 96)
Me.cmdOK.TabIndex = 0
Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
Me.cmdOK.CausesValidation = True
Me.cmdOK.Enabled = True
Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdOK.TabStop = True
Me.cmdOK.Name = "cmdOK"
Me.Controls.Add(Frame1)
Me.Controls.Add(cmdCancel)
Me.Controls.Add(cmdOK)
Me.Frame1.Controls.Add(txtPoint)
Me.Frame1.Controls.Add(Label1)
Me.Frame1.ResumeLayout(False)
Me.ResumeLayout(False)
Me.PerformLayout()
End Sub
End Class
