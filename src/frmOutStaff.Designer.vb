<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmOutStaff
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
	Public WithEvents cmdCust As System.Windows.Forms.Button
	Public WithEvents imlSmall As System.Windows.Forms.ImageList
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents _lsvSales_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
	Public WithEvents _lsvSales_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
	Public WithEvents _lsvSales_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
	Public WithEvents _lsvSales_ColumnHeader_4 As System.Windows.Forms.ColumnHeader
	Public WithEvents _lsvSales_ColumnHeader_5 As System.Windows.Forms.ColumnHeader
	Public WithEvents lsvSales As System.Windows.Forms.ListView
	Public WithEvents _lsvOrder_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
	Public WithEvents _lsvOrder_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
	Public WithEvents _lsvOrder_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
	Public WithEvents lsvOrder As System.Windows.Forms.ListView
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents lblTotalMoney As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Image2 As System.Windows.Forms.PictureBox
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	Public WithEvents lblTotal As System.Windows.Forms.Label
	'メモ:  以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOutStaff))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.cmdCust = New System.Windows.Forms.Button
		Me.imlSmall = New System.Windows.Forms.ImageList(Me.components)
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.lsvSales = New System.Windows.Forms.ListView
		Me._lsvSales_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
		Me._lsvSales_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
		Me._lsvSales_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
		Me._lsvSales_ColumnHeader_4 = New System.Windows.Forms.ColumnHeader
		Me._lsvSales_ColumnHeader_5 = New System.Windows.Forms.ColumnHeader
		Me.lsvOrder = New System.Windows.Forms.ListView
		Me._lsvOrder_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
		Me._lsvOrder_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
		Me._lsvOrder_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
		Me.Label6 = New System.Windows.Forms.Label
		Me.lblTotalMoney = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Image2 = New System.Windows.Forms.PictureBox
		Me.Image1 = New System.Windows.Forms.PictureBox
		Me.lblTotal = New System.Windows.Forms.Label
		CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'cmdCust
		'
		Me.cmdCust.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCust.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCust.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCust.Location = New System.Drawing.Point(504, 416)
		Me.cmdCust.Name = "cmdCust"
		Me.cmdCust.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCust.Size = New System.Drawing.Size(81, 25)
		Me.cmdCust.TabIndex = 1
		Me.cmdCust.Text = "顧客詳細(&K)"
		Me.cmdCust.UseVisualStyleBackColor = False
		'
		'imlSmall
		'
		Me.imlSmall.ImageStream = CType(resources.GetObject("imlSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.imlSmall.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.imlSmall.Images.SetKeyName(0, "Clipboard-001.ico")
		Me.imlSmall.Images.SetKeyName(1, "Clipboard-002.ico")
		Me.imlSmall.Images.SetKeyName(2, "ok")
		Me.imlSmall.Images.SetKeyName(3, "bad")
		'
		'cmdCancel
		'
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(664, 448)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(97, 25)
		Me.cmdCancel.TabIndex = 0
		Me.cmdCancel.Text = "閉じる"
		Me.cmdCancel.UseVisualStyleBackColor = False
		'
		'lsvSales
		'
		Me.lsvSales.BackColor = System.Drawing.SystemColors.Window
		Me.lsvSales.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lsvSales_ColumnHeader_1, Me._lsvSales_ColumnHeader_2, Me._lsvSales_ColumnHeader_3, Me._lsvSales_ColumnHeader_4, Me._lsvSales_ColumnHeader_5})
		Me.lsvSales.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lsvSales.FullRowSelect = True
		Me.lsvSales.GridLines = True
		Me.lsvSales.Location = New System.Drawing.Point(8, 8)
		Me.lsvSales.MultiSelect = False
		Me.lsvSales.Name = "lsvSales"
		Me.lsvSales.Size = New System.Drawing.Size(481, 449)
		Me.lsvSales.TabIndex = 2
		Me.lsvSales.UseCompatibleStateImageBehavior = False
		Me.lsvSales.View = System.Windows.Forms.View.Details
		'
		'_lsvSales_ColumnHeader_1
		'
		Me._lsvSales_ColumnHeader_1.Text = "注文日時"
		Me._lsvSales_ColumnHeader_1.Width = 95
		'
		'_lsvSales_ColumnHeader_2
		'
		Me._lsvSales_ColumnHeader_2.Text = "配達完了日時"
		Me._lsvSales_ColumnHeader_2.Width = 90
		'
		'_lsvSales_ColumnHeader_3
		'
		Me._lsvSales_ColumnHeader_3.Text = "名前"
		Me._lsvSales_ColumnHeader_3.Width = 112
		'
		'_lsvSales_ColumnHeader_4
		'
		Me._lsvSales_ColumnHeader_4.Text = "電話番号"
		Me._lsvSales_ColumnHeader_4.Width = 85
		'
		'_lsvSales_ColumnHeader_5
		'
		Me._lsvSales_ColumnHeader_5.Text = "合計"
		Me._lsvSales_ColumnHeader_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me._lsvSales_ColumnHeader_5.Width = 77
		'
		'lsvOrder
		'
		Me.lsvOrder.BackColor = System.Drawing.SystemColors.Window
		Me.lsvOrder.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lsvOrder_ColumnHeader_1, Me._lsvOrder_ColumnHeader_2, Me._lsvOrder_ColumnHeader_3})
		Me.lsvOrder.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lsvOrder.FullRowSelect = True
		Me.lsvOrder.GridLines = True
		Me.lsvOrder.Location = New System.Drawing.Point(496, 8)
		Me.lsvOrder.MultiSelect = False
		Me.lsvOrder.Name = "lsvOrder"
		Me.lsvOrder.Size = New System.Drawing.Size(281, 401)
		Me.lsvOrder.SmallImageList = Me.imlSmall
		Me.lsvOrder.TabIndex = 3
		Me.lsvOrder.UseCompatibleStateImageBehavior = False
		Me.lsvOrder.View = System.Windows.Forms.View.Details
		'
		'_lsvOrder_ColumnHeader_1
		'
		Me._lsvOrder_ColumnHeader_1.Text = "注文メニュー"
		Me._lsvOrder_ColumnHeader_1.Width = 150
		'
		'_lsvOrder_ColumnHeader_2
		'
		Me._lsvOrder_ColumnHeader_2.Text = "数量"
		Me._lsvOrder_ColumnHeader_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me._lsvOrder_ColumnHeader_2.Width = 40
		'
		'_lsvOrder_ColumnHeader_3
		'
		Me._lsvOrder_ColumnHeader_3.Text = "単価"
		Me._lsvOrder_ColumnHeader_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me._lsvOrder_ColumnHeader_3.Width = 70
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(340, 464)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(77, 17)
		Me.Label6.TabIndex = 8
		Me.Label6.Text = "累計金額："
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblTotalMoney
		'
		Me.lblTotalMoney.BackColor = System.Drawing.SystemColors.Control
		Me.lblTotalMoney.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTotalMoney.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTotalMoney.Location = New System.Drawing.Point(416, 464)
		Me.lblTotalMoney.Name = "lblTotalMoney"
		Me.lblTotalMoney.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTotalMoney.Size = New System.Drawing.Size(65, 17)
		Me.lblTotalMoney.TabIndex = 7
		Me.lblTotalMoney.Text = "\0"
		Me.lblTotalMoney.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(120, 463)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(56, 17)
		Me.Label2.TabIndex = 6
		Me.Label2.Text = "売掛け"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(40, 463)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(49, 17)
		Me.Label1.TabIndex = 5
		Me.Label1.Text = "現金払い"
		'
		'Image2
		'
		Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image2.Image = CType(resources.GetObject("Image2.Image"), System.Drawing.Image)
		Me.Image2.Location = New System.Drawing.Point(96, 460)
		Me.Image2.Name = "Image2"
		Me.Image2.Size = New System.Drawing.Size(16, 16)
		Me.Image2.TabIndex = 9
		Me.Image2.TabStop = False
		'
		'Image1
		'
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
		Me.Image1.Location = New System.Drawing.Point(16, 460)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(16, 16)
		Me.Image1.TabIndex = 10
		Me.Image1.TabStop = False
		'
		'lblTotal
		'
		Me.lblTotal.BackColor = System.Drawing.SystemColors.Control
		Me.lblTotal.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTotal.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTotal.Location = New System.Drawing.Point(592, 416)
		Me.lblTotal.Name = "lblTotal"
		Me.lblTotal.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTotal.Size = New System.Drawing.Size(161, 17)
		Me.lblTotal.TabIndex = 4
		Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'frmOutStaff
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(787, 487)
		Me.Controls.Add(Me.cmdCust)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.lsvSales)
		Me.Controls.Add(Me.lsvOrder)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.lblTotalMoney)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Image2)
		Me.Controls.Add(Me.Image1)
		Me.Controls.Add(Me.lblTotal)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmOutStaff"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "は"
		CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
