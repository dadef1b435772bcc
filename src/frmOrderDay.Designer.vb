<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrderDay
    Inherits System.Windows.Forms.Form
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
	Public WithEvents _optDay_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optDay_1 As System.Windows.Forms.RadioButton
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Friend WithEvents dtpOrder As System.Windows.Forms.DateTimePicker
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._optDay_0 = New System.Windows.Forms.RadioButton
        Me._optDay_1 = New System.Windows.Forms.RadioButton
        Me.cmdOK = New System.Windows.Forms.Button
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.dtpOrder = New System.Windows.Forms.DateTimePicker
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_optDay_0
        '
        Me._optDay_0.BackColor = System.Drawing.SystemColors.Control
        Me._optDay_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optDay_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optDay_0.Location = New System.Drawing.Point(16, 24)
        Me._optDay_0.Name = "_optDay_0"
        Me._optDay_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optDay_0.Size = New System.Drawing.Size(129, 25)
        Me._optDay_0.TabIndex = 2
        Me._optDay_0.TabStop = True
        Me._optDay_0.Text = "現在の日付"
        Me._optDay_0.UseVisualStyleBackColor = False
        '
        '_optDay_1
        '
        Me._optDay_1.BackColor = System.Drawing.SystemColors.Control
        Me._optDay_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optDay_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optDay_1.Location = New System.Drawing.Point(16, 56)
        Me._optDay_1.Name = "_optDay_1"
        Me._optDay_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optDay_1.Size = New System.Drawing.Size(129, 25)
        Me._optDay_1.TabIndex = 1
        Me._optDay_1.TabStop = True
        Me._optDay_1.Text = "過去の日付で入力"
        Me._optDay_1.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(184, 56)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Location = New System.Drawing.Point(208, 16)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(25, 25)
        Me.Image1.TabIndex = 3
        Me.Image1.TabStop = False
        '
        'dtpOrder
        '
        Me.dtpOrder.Location = New System.Drawing.Point(36, 90)
        Me.dtpOrder.Name = "dtpOrder"
        Me.dtpOrder.Size = New System.Drawing.Size(122, 19)
        Me.dtpOrder.TabIndex = 4
        '
        'frmOrderDay
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(270, 133)
        Me.Controls.Add(Me.dtpOrder)
        Me.Controls.Add(Me._optDay_0)
        Me.Controls.Add(Me._optDay_1)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Image1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOrderDay"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "過去の日付で入力"
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
