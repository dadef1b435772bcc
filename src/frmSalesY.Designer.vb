<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSalesY
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
    'フォームは、コンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnPreView As System.Windows.Forms.Button
    Public WithEvents ImageList1 As System.Windows.Forms.ImageList
    '注: 以下のプロシージャは Windows フォーム デザイナで必要です。
    '修正するには、Windows フォーム デザイナを使用してください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSalesY))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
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
        Me.btnClose = New System.Windows.Forms.Button
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnExport = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnPreView = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lsvTotal
        '
        Me.lsvTotal.BackColor = System.Drawing.SystemColors.Window
        Me.lsvTotal.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lsvTotal_ColumnHeader_1, Me._lsvTotal_ColumnHeader_2, Me._lsvTotal_ColumnHeader_3, Me._lsvTotal_ColumnHeader_4, Me._lsvTotal_ColumnHeader_5, Me._lsvTotal_ColumnHeader_6, Me._lsvTotal_ColumnHeader_7, Me._lsvTotal_ColumnHeader_8})
        Me.lsvTotal.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvTotal.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lsvTotal.FullRowSelect = True
        Me.lsvTotal.GridLines = True
        Me.lsvTotal.Location = New System.Drawing.Point(8, 368)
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
        Me._lsvTotal_ColumnHeader_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.lsvM.Location = New System.Drawing.Point(8, 48)
        Me.lsvM.Name = "lsvM"
        Me.lsvM.Size = New System.Drawing.Size(545, 297)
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
        Me._lsvM_ColumnHeader_5.Text = "予約割合"
        Me._lsvM_ColumnHeader_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._lsvM_ColumnHeader_5.Width = 70
        '
        'lblStart
        '
        Me.lblStart.BackColor = System.Drawing.SystemColors.Control
        Me.lblStart.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStart.Location = New System.Drawing.Point(360, 32)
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
        Me.lblEnd.Location = New System.Drawing.Point(400, 32)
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
        Me.lblStartT.Location = New System.Drawing.Point(432, 32)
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
        Me.lblEndT.Location = New System.Drawing.Point(472, 32)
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
        Me.Label2.Location = New System.Drawing.Point(16, 352)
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
        Me.Label1.Location = New System.Drawing.Point(16, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(113, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "メニュー別予約状況："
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
        Me.btnClose.TabIndex = 12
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
        'btnExport
        '
        Me.btnExport.BackColor = System.Drawing.Color.Transparent
        Me.btnExport.Enabled = False
        Me.btnExport.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnExport.FlatAppearance.BorderSize = 0
        Me.btnExport.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnExport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnExport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExport.ImageIndex = 2
        Me.btnExport.ImageList = Me.ImageList1
        Me.btnExport.Location = New System.Drawing.Point(278, 2)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(110, 20)
        Me.btnExport.TabIndex = 11
        Me.btnExport.Text = "ﾃﾞｰﾀのｴｸｽﾎﾟｰﾄ"
        Me.btnExport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExport.UseVisualStyleBackColor = False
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
        Me.btnPrint.TabIndex = 10
        Me.btnPrint.Text = "集計表の印刷"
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
        Me.btnPreView.TabIndex = 9
        Me.btnPreView.Text = "集計表のﾌﾟﾚﾋﾞｭｰ"
        Me.btnPreView.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPreView.UseVisualStyleBackColor = False
        '
        'frmSalesY
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(561, 486)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnExport)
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
        Me.Name = "frmSalesY"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
