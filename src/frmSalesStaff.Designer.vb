<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmSalesStaff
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
	Public WithEvents _lsvStaff_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
	Public WithEvents _lsvStaff_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
	Public WithEvents _lsvStaff_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
	Public WithEvents _lsvStaff_ColumnHeader_4 As System.Windows.Forms.ColumnHeader
	Public WithEvents _lsvStaff_ColumnHeader_5 As System.Windows.Forms.ColumnHeader
	Public WithEvents lsvStaff As System.Windows.Forms.ListView
	Public WithEvents lblMoney As System.Windows.Forms.Label
	Public WithEvents lblKen As System.Windows.Forms.Label
	Public WithEvents lblTotalWari As System.Windows.Forms.Label
	Public WithEvents lblTotal As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents lblEndT As System.Windows.Forms.Label
	Public WithEvents lblStartT As System.Windows.Forms.Label
	Public WithEvents lblEnd As System.Windows.Forms.Label
	Public WithEvents lblStart As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSalesStaff))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.lsvStaff = New System.Windows.Forms.ListView
		Me._lsvStaff_ColumnHeader_1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
		Me._lsvStaff_ColumnHeader_2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
		Me._lsvStaff_ColumnHeader_3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
		Me._lsvStaff_ColumnHeader_4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
		Me._lsvStaff_ColumnHeader_5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
		Me.lblMoney = New System.Windows.Forms.Label
		Me.lblKen = New System.Windows.Forms.Label
		Me.lblTotalWari = New System.Windows.Forms.Label
		Me.lblTotal = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.lblEndT = New System.Windows.Forms.Label
		Me.lblStartT = New System.Windows.Forms.Label
		Me.lblEnd = New System.Windows.Forms.Label
		Me.lblStart = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.btnClose = New System.Windows.Forms.Button
		Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
		Me.btnPrint = New System.Windows.Forms.Button
		Me.btnPreView = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'lsvStaff
		'
		Me.lsvStaff.BackColor = System.Drawing.SystemColors.Window
		Me.lsvStaff.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lsvStaff_ColumnHeader_1, Me._lsvStaff_ColumnHeader_2, Me._lsvStaff_ColumnHeader_3, Me._lsvStaff_ColumnHeader_4, Me._lsvStaff_ColumnHeader_5})
		Me.lsvStaff.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lsvStaff.FullRowSelect = True
		Me.lsvStaff.GridLines = True
		Me.lsvStaff.Location = New System.Drawing.Point(8, 56)
		Me.lsvStaff.Name = "lsvStaff"
		Me.lsvStaff.Size = New System.Drawing.Size(545, 321)
		Me.lsvStaff.TabIndex = 0
		Me.lsvStaff.UseCompatibleStateImageBehavior = False
		Me.lsvStaff.View = System.Windows.Forms.View.Details
		'
		'_lsvStaff_ColumnHeader_1
		'
		Me._lsvStaff_ColumnHeader_1.Text = "スタッフ名"
		Me._lsvStaff_ColumnHeader_1.Width = 150
		'
		'_lsvStaff_ColumnHeader_2
		'
		Me._lsvStaff_ColumnHeader_2.Text = "配達件数"
		Me._lsvStaff_ColumnHeader_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'_lsvStaff_ColumnHeader_3
		'
		Me._lsvStaff_ColumnHeader_3.Text = "税込金額"
		Me._lsvStaff_ColumnHeader_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me._lsvStaff_ColumnHeader_3.Width = 108
		'
		'_lsvStaff_ColumnHeader_4
		'
		Me._lsvStaff_ColumnHeader_4.Text = "割引"
		Me._lsvStaff_ColumnHeader_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me._lsvStaff_ColumnHeader_4.Width = 98
		'
		'_lsvStaff_ColumnHeader_5
		'
		Me._lsvStaff_ColumnHeader_5.Text = "集金合計"
		Me._lsvStaff_ColumnHeader_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me._lsvStaff_ColumnHeader_5.Width = 108
		'
		'lblMoney
		'
		Me.lblMoney.BackColor = System.Drawing.SystemColors.Control
		Me.lblMoney.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMoney.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMoney.Location = New System.Drawing.Point(456, 384)
		Me.lblMoney.Name = "lblMoney"
		Me.lblMoney.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMoney.Size = New System.Drawing.Size(73, 17)
		Me.lblMoney.TabIndex = 11
		Me.lblMoney.Text = "\0"
		Me.lblMoney.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblKen
		'
		Me.lblKen.BackColor = System.Drawing.SystemColors.Control
		Me.lblKen.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblKen.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblKen.Location = New System.Drawing.Point(154, 384)
		Me.lblKen.Name = "lblKen"
		Me.lblKen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblKen.Size = New System.Drawing.Size(73, 17)
		Me.lblKen.TabIndex = 10
		Me.lblKen.Text = "0"
		Me.lblKen.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblTotalWari
		'
		Me.lblTotalWari.BackColor = System.Drawing.SystemColors.Control
		Me.lblTotalWari.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTotalWari.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTotalWari.Location = New System.Drawing.Point(348, 384)
		Me.lblTotalWari.Name = "lblTotalWari"
		Me.lblTotalWari.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTotalWari.Size = New System.Drawing.Size(73, 17)
		Me.lblTotalWari.TabIndex = 9
		Me.lblTotalWari.Text = "\0"
		Me.lblTotalWari.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblTotal
		'
		Me.lblTotal.BackColor = System.Drawing.SystemColors.Control
		Me.lblTotal.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTotal.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTotal.Location = New System.Drawing.Point(248, 384)
		Me.lblTotal.Name = "lblTotal"
		Me.lblTotal.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTotal.Size = New System.Drawing.Size(73, 17)
		Me.lblTotal.TabIndex = 8
		Me.lblTotal.Text = "\0"
		Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(117, 384)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(41, 17)
		Me.Label2.TabIndex = 7
		Me.Label2.Text = "合計："
		'
		'lblEndT
		'
		Me.lblEndT.BackColor = System.Drawing.SystemColors.Control
		Me.lblEndT.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblEndT.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEndT.Location = New System.Drawing.Point(400, 32)
		Me.lblEndT.Name = "lblEndT"
		Me.lblEndT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblEndT.Size = New System.Drawing.Size(41, 17)
		Me.lblEndT.TabIndex = 6
		Me.lblEndT.Text = "lblEndT"
		Me.lblEndT.Visible = False
		'
		'lblStartT
		'
		Me.lblStartT.BackColor = System.Drawing.SystemColors.Control
		Me.lblStartT.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStartT.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStartT.Location = New System.Drawing.Point(360, 32)
		Me.lblStartT.Name = "lblStartT"
		Me.lblStartT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStartT.Size = New System.Drawing.Size(49, 17)
		Me.lblStartT.TabIndex = 5
		Me.lblStartT.Text = "lblStartT"
		Me.lblStartT.Visible = False
		'
		'lblEnd
		'
		Me.lblEnd.BackColor = System.Drawing.SystemColors.Control
		Me.lblEnd.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblEnd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblEnd.Location = New System.Drawing.Point(328, 32)
		Me.lblEnd.Name = "lblEnd"
		Me.lblEnd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblEnd.Size = New System.Drawing.Size(33, 17)
		Me.lblEnd.TabIndex = 4
		Me.lblEnd.Text = "lblEnd"
		Me.lblEnd.Visible = False
		'
		'lblStart
		'
		Me.lblStart.BackColor = System.Drawing.SystemColors.Control
		Me.lblStart.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStart.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStart.Location = New System.Drawing.Point(288, 32)
		Me.lblStart.Name = "lblStart"
		Me.lblStart.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStart.Size = New System.Drawing.Size(41, 17)
		Me.lblStart.TabIndex = 3
		Me.lblStart.Text = "lblStart"
		Me.lblStart.Visible = False
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(16, 40)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(105, 17)
		Me.Label1.TabIndex = 2
		Me.Label1.Text = "スタッフ別集金表："
		'
		'btnClose
		'
		Me.btnClose.BackColor = System.Drawing.Color.Transparent
		Me.btnClose.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
		Me.btnClose.FlatAppearance.BorderSize = 0
		Me.btnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
		Me.btnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
		Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnClose.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnClose.ImageIndex = 3
		Me.btnClose.ImageList = Me.ImageList1
		Me.btnClose.Location = New System.Drawing.Point(434, 2)
		Me.btnClose.Name = "btnClose"
		Me.btnClose.Size = New System.Drawing.Size(97, 20)
		Me.btnClose.TabIndex = 14
		Me.btnClose.Text = "閉じる"
		Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnClose.UseVisualStyleBackColor = False
		'
		'ImageList1
		'
		Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.ImageList1.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ImageList1.Images.SetKeyName(0, "preview.ico")
		Me.ImageList1.Images.SetKeyName(1, "print.ico")
		Me.ImageList1.Images.SetKeyName(2, "")
		Me.ImageList1.Images.SetKeyName(3, "delete.ico")
		'
		'btnPrint
		'
		Me.btnPrint.BackColor = System.Drawing.Color.Transparent
		Me.btnPrint.Enabled = False
		Me.btnPrint.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
		Me.btnPrint.FlatAppearance.BorderSize = 0
		Me.btnPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
		Me.btnPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
		Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnPrint.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnPrint.ImageIndex = 1
		Me.btnPrint.ImageList = Me.ImageList1
		Me.btnPrint.Location = New System.Drawing.Point(146, 2)
		Me.btnPrint.Name = "btnPrint"
		Me.btnPrint.Size = New System.Drawing.Size(105, 20)
		Me.btnPrint.TabIndex = 13
		Me.btnPrint.Text = "集金表の印刷"
		Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnPrint.UseVisualStyleBackColor = False
		'
		'btnPreView
		'
		Me.btnPreView.BackColor = System.Drawing.Color.Transparent
		Me.btnPreView.Enabled = False
		Me.btnPreView.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
		Me.btnPreView.FlatAppearance.BorderSize = 0
		Me.btnPreView.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
		Me.btnPreView.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
		Me.btnPreView.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnPreView.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnPreView.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnPreView.ImageIndex = 0
		Me.btnPreView.ImageList = Me.ImageList1
		Me.btnPreView.Location = New System.Drawing.Point(19, 2)
		Me.btnPreView.Name = "btnPreView"
		Me.btnPreView.Size = New System.Drawing.Size(121, 20)
		Me.btnPreView.TabIndex = 12
		Me.btnPreView.Text = "集金表のﾌﾟﾚﾋﾞｭｰ"
		Me.btnPreView.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnPreView.UseVisualStyleBackColor = False
		'
		'frmSalesStaff
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(561, 414)
		Me.Controls.Add(Me.btnClose)
		Me.Controls.Add(Me.btnPrint)
		Me.Controls.Add(Me.btnPreView)
		Me.Controls.Add(Me.lsvStaff)
		Me.Controls.Add(Me.lblMoney)
		Me.Controls.Add(Me.lblKen)
		Me.Controls.Add(Me.lblTotalWari)
		Me.Controls.Add(Me.lblTotal)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.lblEndT)
		Me.Controls.Add(Me.lblStartT)
		Me.Controls.Add(Me.lblEnd)
		Me.Controls.Add(Me.lblStart)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmSalesStaff"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Form1"
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents btnClose As System.Windows.Forms.Button
	Friend WithEvents btnPrint As System.Windows.Forms.Button
	Friend WithEvents btnPreView As System.Windows.Forms.Button
	Public WithEvents ImageList1 As System.Windows.Forms.ImageList
#End Region 
End Class
