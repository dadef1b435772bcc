<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTelIn
#Region "Windows フォーム デザイナで生成されたコード "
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
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdGo As System.Windows.Forms.Button
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdGo = New System.Windows.Forms.Button
        Me._lsvTel_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
        Me._lsvTel_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
        Me._lsvTel_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
        Me.lsvTel = New System.Windows.Forms.ListView
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(259, 189)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(73, 27)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdGo
        '
        Me.cmdGo.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGo.Location = New System.Drawing.Point(180, 189)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGo.Size = New System.Drawing.Size(73, 27)
        Me.cmdGo.TabIndex = 1
        Me.cmdGo.Text = "入力"
        Me.cmdGo.UseVisualStyleBackColor = False
        '
        '_lsvTel_ColumnHeader_1
        '
        Me._lsvTel_ColumnHeader_1.Text = "時間"
        Me._lsvTel_ColumnHeader_1.Width = 102
        '
        '_lsvTel_ColumnHeader_2
        '
        Me._lsvTel_ColumnHeader_2.Text = "電話番号"
        Me._lsvTel_ColumnHeader_2.Width = 80
        '
        '_lsvTel_ColumnHeader_3
        '
        Me._lsvTel_ColumnHeader_3.Text = "名前"
        Me._lsvTel_ColumnHeader_3.Width = 145
        '
        'lsvTel
        '
        Me.lsvTel.BackColor = System.Drawing.SystemColors.Window
        Me.lsvTel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lsvTel.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lsvTel_ColumnHeader_1, Me._lsvTel_ColumnHeader_2, Me._lsvTel_ColumnHeader_3})
        Me.lsvTel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lsvTel.FullRowSelect = True
        Me.lsvTel.GridLines = True
        Me.lsvTel.Location = New System.Drawing.Point(1, 1)
        Me.lsvTel.MultiSelect = False
        Me.lsvTel.Name = "lsvTel"
        Me.lsvTel.Size = New System.Drawing.Size(348, 184)
        Me.lsvTel.Sorting = System.Windows.Forms.SortOrder.Descending
        Me.lsvTel.TabIndex = 0
        Me.lsvTel.UseCompatibleStateImageBehavior = False
        Me.lsvTel.View = System.Windows.Forms.View.Details
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(350, 221)
        Me.ShapeContainer1.TabIndex = 3
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.RectangleShape1.Location = New System.Drawing.Point(0, 0)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(349, 220)
        '
        'frmTelIn
        '
        Me.AcceptButton = Me.cmdGo
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(350, 221)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.lsvTel)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(33, 33)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTelIn"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "着信履歴"
        Me.ResumeLayout(False)

    End Sub
	Public WithEvents _lsvTel_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
	Public WithEvents _lsvTel_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
	Public WithEvents _lsvTel_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
	Public WithEvents lsvTel As System.Windows.Forms.ListView
	Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
	Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
#End Region 
End Class
