<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSalesM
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
    Public WithEvents ImageList1 As System.Windows.Forms.ImageList
    Public WithEvents _lsvTotal_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvTotal_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvTotal_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvTotal_ColumnHeader_4 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvTotal_ColumnHeader_5 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvTotal_ColumnHeader_6 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvTotal_ColumnHeader_7 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvTotal_ColumnHeader_8 As System.Windows.Forms.ColumnHeader
    Public WithEvents lsvTotal As System.Windows.Forms.ListView
    Public WithEvents _lsvM_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvM_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvM_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvM_ColumnHeader_4 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvM_ColumnHeader_5 As System.Windows.Forms.ColumnHeader
    Public WithEvents lsvM As System.Windows.Forms.ListView
    Public WithEvents lblStart As System.Windows.Forms.Label
    Public WithEvents lblEnd As System.Windows.Forms.Label
    Public WithEvents lblStartT As System.Windows.Forms.Label
    Public WithEvents lblEndT As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSalesM))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.lsvTotal = New System.Windows.Forms.ListView
        Me._lsvTotal_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
        Me._lsvTotal_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
        Me._lsvTotal_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
        Me._lsvTotal_ColumnHeader_4 = New System.Windows.Forms.ColumnHeader
        Me._lsvTotal_ColumnHeader_5 = New System.Windows.Forms.ColumnHeader
        Me._lsvTotal_ColumnHeader_6 = New System.Windows.Forms.ColumnHeader
        Me._lsvTotal_ColumnHeader_7 = New System.Windows.Forms.ColumnHeader
        Me._lsvTotal_ColumnHeader_8 = New System.Windows.Forms.ColumnHeader
        Me.lsvM = New System.Windows.Forms.ListView
        Me._lsvM_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
        Me._lsvM_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
        Me._lsvM_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
        Me._lsvM_ColumnHeader_4 = New System.Windows.Forms.ColumnHeader
        Me._lsvM_ColumnHeader_5 = New System.Windows.Forms.ColumnHeader
        Me.lblStart = New System.Windows.Forms.Label
        Me.lblEnd = New System.Windows.Forms.Label
        Me.lblStartT = New System.Windows.Forms.Label
        Me.lblEndT = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnPreView = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsbExport1 = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbExport2 = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbExport3 = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbExport4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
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
        'lsvTotal
        '
        Me.lsvTotal.BackColor = System.Drawing.SystemColors.Window
        Me.lsvTotal.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lsvTotal_ColumnHeader_1, Me._lsvTotal_ColumnHeader_2, Me._lsvTotal_ColumnHeader_3, Me._lsvTotal_ColumnHeader_4, Me._lsvTotal_ColumnHeader_5, Me._lsvTotal_ColumnHeader_6, Me._lsvTotal_ColumnHeader_7, Me._lsvTotal_ColumnHeader_8})
        Me.lsvTotal.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvTotal.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lsvTotal.FullRowSelect = True
        Me.lsvTotal.GridLines = True
        Me.lsvTotal.Location = New System.Drawing.Point(8, 406)
        Me.lsvTotal.Name = "lsvTotal"
        Me.lsvTotal.Size = New System.Drawing.Size(545, 112)
        Me.lsvTotal.TabIndex = 1
        Me.lsvTotal.TabStop = False
        Me.lsvTotal.UseCompatibleStateImageBehavior = False
        Me.lsvTotal.View = System.Windows.Forms.View.Details
        '
        '_lsvTotal_ColumnHeader_1
        '
        Me._lsvTotal_ColumnHeader_1.Text = "区分"
        Me._lsvTotal_ColumnHeader_1.Width = 70
        '
        '_lsvTotal_ColumnHeader_2
        '
        Me._lsvTotal_ColumnHeader_2.Text = "件数"
        Me._lsvTotal_ColumnHeader_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._lsvTotal_ColumnHeader_2.Width = 46
        '
        '_lsvTotal_ColumnHeader_3
        '
        Me._lsvTotal_ColumnHeader_3.Text = "数量"
        Me._lsvTotal_ColumnHeader_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._lsvTotal_ColumnHeader_3.Width = 45
        '
        '_lsvTotal_ColumnHeader_4
        '
        Me._lsvTotal_ColumnHeader_4.Text = "売上合計"
        Me._lsvTotal_ColumnHeader_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._lsvTotal_ColumnHeader_4.Width = 81
        '
        '_lsvTotal_ColumnHeader_5
        '
        Me._lsvTotal_ColumnHeader_5.Text = "（消費税）"
        Me._lsvTotal_ColumnHeader_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._lsvTotal_ColumnHeader_5.Width = 73
        '
        '_lsvTotal_ColumnHeader_6
        '
        Me._lsvTotal_ColumnHeader_6.Text = "税抜合計"
        Me._lsvTotal_ColumnHeader_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._lsvTotal_ColumnHeader_6.Width = 80
        '
        '_lsvTotal_ColumnHeader_7
        '
        Me._lsvTotal_ColumnHeader_7.Text = "客単価"
        Me._lsvTotal_ColumnHeader_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._lsvTotal_ColumnHeader_7.Width = 70
        '
        '_lsvTotal_ColumnHeader_8
        '
        Me._lsvTotal_ColumnHeader_8.Text = "税抜客単価"
        Me._lsvTotal_ColumnHeader_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._lsvTotal_ColumnHeader_8.Width = 75
        '
        'lsvM
        '
        Me.lsvM.BackColor = System.Drawing.SystemColors.Window
        Me.lsvM.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lsvM_ColumnHeader_1, Me._lsvM_ColumnHeader_2, Me._lsvM_ColumnHeader_3, Me._lsvM_ColumnHeader_4, Me._lsvM_ColumnHeader_5})
        Me.lsvM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lsvM.FullRowSelect = True
        Me.lsvM.GridLines = True
        Me.lsvM.Location = New System.Drawing.Point(8, 72)
        Me.lsvM.Name = "lsvM"
        Me.lsvM.Size = New System.Drawing.Size(545, 309)
        Me.lsvM.Sorting = System.Windows.Forms.SortOrder.Descending
        Me.lsvM.TabIndex = 0
        Me.lsvM.UseCompatibleStateImageBehavior = False
        Me.lsvM.View = System.Windows.Forms.View.Details
        '
        '_lsvM_ColumnHeader_1
        '
        Me._lsvM_ColumnHeader_1.Text = "メニュー"
        Me._lsvM_ColumnHeader_1.Width = 277
        '
        '_lsvM_ColumnHeader_2
        '
        Me._lsvM_ColumnHeader_2.Text = "数量"
        Me._lsvM_ColumnHeader_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._lsvM_ColumnHeader_2.Width = 37
        '
        '_lsvM_ColumnHeader_3
        '
        Me._lsvM_ColumnHeader_3.Text = "単価"
        Me._lsvM_ColumnHeader_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._lsvM_ColumnHeader_3.Width = 65
        '
        '_lsvM_ColumnHeader_4
        '
        Me._lsvM_ColumnHeader_4.Text = "小計"
        Me._lsvM_ColumnHeader_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._lsvM_ColumnHeader_4.Width = 75
        '
        '_lsvM_ColumnHeader_5
        '
        Me._lsvM_ColumnHeader_5.Text = "売上割合"
        Me._lsvM_ColumnHeader_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._lsvM_ColumnHeader_5.Width = 70
        '
        'lblStart
        '
        Me.lblStart.BackColor = System.Drawing.SystemColors.Control
        Me.lblStart.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStart.Location = New System.Drawing.Point(103, 56)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStart.Size = New System.Drawing.Size(41, 17)
        Me.lblStart.TabIndex = 8
        Me.lblStart.Text = "lblStart"
        Me.lblStart.Visible = False
        '
        'lblEnd
        '
        Me.lblEnd.BackColor = System.Drawing.SystemColors.Control
        Me.lblEnd.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEnd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEnd.Location = New System.Drawing.Point(143, 56)
        Me.lblEnd.Name = "lblEnd"
        Me.lblEnd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEnd.Size = New System.Drawing.Size(33, 17)
        Me.lblEnd.TabIndex = 7
        Me.lblEnd.Text = "lblEnd"
        Me.lblEnd.Visible = False
        '
        'lblStartT
        '
        Me.lblStartT.BackColor = System.Drawing.SystemColors.Control
        Me.lblStartT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStartT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStartT.Location = New System.Drawing.Point(175, 56)
        Me.lblStartT.Name = "lblStartT"
        Me.lblStartT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStartT.Size = New System.Drawing.Size(49, 17)
        Me.lblStartT.TabIndex = 6
        Me.lblStartT.Text = "lblStartT"
        Me.lblStartT.Visible = False
        '
        'lblEndT
        '
        Me.lblEndT.BackColor = System.Drawing.SystemColors.Control
        Me.lblEndT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEndT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEndT.Location = New System.Drawing.Point(215, 56)
        Me.lblEndT.Name = "lblEndT"
        Me.lblEndT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEndT.Size = New System.Drawing.Size(41, 17)
        Me.lblEndT.TabIndex = 5
        Me.lblEndT.Text = "lblEndT"
        Me.lblEndT.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(16, 390)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(49, 17)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "集計："
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(89, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "メニュー別売上："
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
        Me.btnPreView.TabIndex = 0
        Me.btnPreView.Text = "集計表のﾌﾟﾚﾋﾞｭｰ"
        Me.btnPreView.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPreView.UseVisualStyleBackColor = False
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
        Me.btnPrint.TabIndex = 1
        Me.btnPrint.Text = "集計表の印刷"
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.UseVisualStyleBackColor = False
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
        Me.btnClose.Location = New System.Drawing.Point(456, 2)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(97, 20)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "閉じる"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(277, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(152, 25)
        Me.ToolStrip1.TabIndex = 13
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.AutoSize = False
        Me.ToolStripDropDownButton1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbExport1, Me.tsbExport2, Me.tsbExport3, Me.tsbExport4})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(118, 22)
        Me.ToolStripDropDownButton1.Text = " ﾃﾞｰﾀのｴｸｽﾎﾟｰﾄ"
        '
        'tsbExport1
        '
        Me.tsbExport1.Name = "tsbExport1"
        Me.tsbExport1.Size = New System.Drawing.Size(155, 22)
        Me.tsbExport1.Text = "商品別集計済み"
        '
        'tsbExport2
        '
        Me.tsbExport2.Name = "tsbExport2"
        Me.tsbExport2.Size = New System.Drawing.Size(155, 22)
        Me.tsbExport2.Text = "1注文ごと"
        '
        'tsbExport3
        '
        Me.tsbExport3.Name = "tsbExport3"
        Me.tsbExport3.Size = New System.Drawing.Size(155, 22)
        Me.tsbExport3.Text = "1注文・１商品ごと"
        '
        'tsbExport4
        '
        Me.tsbExport4.Name = "tsbExport4"
        Me.tsbExport4.Size = New System.Drawing.Size(155, 22)
        Me.tsbExport4.Text = "地域別集計済み"
        '
        'frmSalesM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(561, 528)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnPreView)
        Me.Controls.Add(Me.lsvTotal)
        Me.Controls.Add(Me.lsvM)
        Me.Controls.Add(Me.lblStart)
        Me.Controls.Add(Me.lblEnd)
        Me.Controls.Add(Me.lblStartT)
        Me.Controls.Add(Me.lblEndT)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSalesM"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnPreView As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsbExport1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbExport2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbExport3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbExport4 As System.Windows.Forms.ToolStripMenuItem
#End Region 
End Class
