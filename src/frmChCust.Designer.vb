<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChCust
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponent()
        Me.MdiParent = frmMDI : frmMDI.Show()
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
    Public PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Public WithEvents cmdPrint As System.Windows.Forms.Button
    Public WithEvents cmdClip As System.Windows.Forms.Button
    Public cdgPrintPrint As System.Windows.Forms.PrintDialog
    Public WithEvents picCh As System.Windows.Forms.Panel
    Friend WithEvents chCust As System.Windows.Forms.DataVisualization.Charting.Chart
    Public WithEvents cmdGo As System.Windows.Forms.Button
    Public WithEvents cboSyu As System.Windows.Forms.ComboBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChCust))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdClip = New System.Windows.Forms.Button
        Me.picCh = New System.Windows.Forms.Panel
        Me.chCust = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.cdgPrintPrint = New System.Windows.Forms.PrintDialog
        Me.cmdGo = New System.Windows.Forms.Button
        Me.cboSyu = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.picCh.SuspendLayout()
        CType(Me.chCust, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PrintForm1
        '
        Me.PrintForm1.DocumentName = "document"
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrint.Enabled = False
        Me.cmdPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrint.Location = New System.Drawing.Point(512, 8)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrint.Size = New System.Drawing.Size(113, 25)
        Me.cmdPrint.TabIndex = 3
        Me.cmdPrint.Text = "画面の印刷(&P)"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'cmdClip
        '
        Me.cmdClip.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClip.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClip.Enabled = False
        Me.cmdClip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClip.Location = New System.Drawing.Point(392, 8)
        Me.cmdClip.Name = "cmdClip"
        Me.cmdClip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClip.Size = New System.Drawing.Size(113, 25)
        Me.cmdClip.TabIndex = 2
        Me.cmdClip.Text = "グラフのコピー(&C)"
        Me.cmdClip.UseVisualStyleBackColor = False
        '
        'picCh
        '
        Me.picCh.BackColor = System.Drawing.SystemColors.Control
        Me.picCh.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCh.Controls.Add(Me.chCust)
        Me.picCh.Cursor = System.Windows.Forms.Cursors.Default
        Me.picCh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picCh.Location = New System.Drawing.Point(8, 48)
        Me.picCh.Name = "picCh"
        Me.picCh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picCh.Size = New System.Drawing.Size(593, 409)
        Me.picCh.TabIndex = 16
        Me.picCh.Visible = False
        '
        'chCust
        '
        ChartArea1.Name = "ChartArea1"
        Me.chCust.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.chCust.Legends.Add(Legend1)
        Me.chCust.Location = New System.Drawing.Point(0, 0)
        Me.chCust.Name = "chCust"
        Me.chCust.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.None
        Me.chCust.PaletteCustomColors = New System.Drawing.Color() {System.Drawing.Color.DodgerBlue, System.Drawing.Color.Orange, System.Drawing.Color.Crimson, System.Drawing.Color.RoyalBlue, System.Drawing.Color.DeepSkyBlue, System.Drawing.Color.Gold, System.Drawing.Color.DarkTurquoise, System.Drawing.Color.Gainsboro}
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.chCust.Series.Add(Series1)
        Me.chCust.Size = New System.Drawing.Size(591, 407)
        Me.chCust.TabIndex = 0
        Me.chCust.Text = "Chart1"
        '
        'cmdGo
        '
        Me.cmdGo.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGo.Location = New System.Drawing.Point(232, 8)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGo.Size = New System.Drawing.Size(113, 25)
        Me.cmdGo.TabIndex = 1
        Me.cmdGo.Text = "集計(&T)"
        Me.cmdGo.UseVisualStyleBackColor = False
        '
        'cboSyu
        '
        Me.cboSyu.BackColor = System.Drawing.SystemColors.Window
        Me.cboSyu.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboSyu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSyu.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboSyu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboSyu.Location = New System.Drawing.Point(80, 8)
        Me.cboSyu.Name = "cboSyu"
        Me.cboSyu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboSyu.Size = New System.Drawing.Size(105, 21)
        Me.cboSyu.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(12, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(65, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "集計種別："
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frmChCust
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(686, 464)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdClip)
        Me.Controls.Add(Me.picCh)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.cboSyu)
        Me.Controls.Add(Me.Label3)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "frmChCust"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "顧客分析"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.picCh.ResumeLayout(False)
        CType(Me.chCust, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
