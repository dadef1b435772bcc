<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChRank
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Me.chRank = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.lsvRankNum = New System.Windows.Forms.ListView
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader
        Me.chRankUri = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.lsvRankUri = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdRank = New System.Windows.Forms.Button
        Me.cmdJyo = New System.Windows.Forms.Button
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.cmdPrint = New System.Windows.Forms.Button
        CType(Me.chRank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chRankUri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chRank
        '
        ChartArea1.Name = "ChartArea1"
        Me.chRank.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.chRank.Legends.Add(Legend1)
        Me.chRank.Location = New System.Drawing.Point(2, 2)
        Me.chRank.Name = "chRank"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.chRank.Series.Add(Series1)
        Me.chRank.Size = New System.Drawing.Size(412, 200)
        Me.chRank.TabIndex = 0
        Me.chRank.TabStop = False
        Me.chRank.Text = "Chart1"
        '
        'lsvRankNum
        '
        Me.lsvRankNum.BackColor = System.Drawing.Color.White
        Me.lsvRankNum.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader18, Me.ColumnHeader1, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader2, Me.ColumnHeader24})
        Me.lsvRankNum.GridLines = True
        Me.lsvRankNum.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvRankNum.Location = New System.Drawing.Point(420, 3)
        Me.lsvRankNum.MultiSelect = False
        Me.lsvRankNum.Name = "lsvRankNum"
        Me.lsvRankNum.Size = New System.Drawing.Size(266, 200)
        Me.lsvRankNum.TabIndex = 0
        Me.lsvRankNum.TabStop = False
        Me.lsvRankNum.UseCompatibleStateImageBehavior = False
        Me.lsvRankNum.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "月"
        Me.ColumnHeader18.Width = 32
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "総人数"
        Me.ColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "ランクS"
        Me.ColumnHeader19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader19.Width = 50
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "ランクA"
        Me.ColumnHeader20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader20.Width = 50
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "ランクB"
        Me.ColumnHeader21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader21.Width = 50
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "ランクC"
        Me.ColumnHeader22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader22.Width = 50
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "ランクD"
        Me.ColumnHeader23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader23.Width = 50
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "新規"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 50
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "ランクZ"
        Me.ColumnHeader24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader24.Width = 50
        '
        'chRankUri
        '
        ChartArea4.Name = "ChartArea1"
        Me.chRankUri.ChartAreas.Add(ChartArea4)
        Legend2.Name = "Legend1"
        Me.chRankUri.Legends.Add(Legend2)
        Me.chRankUri.Location = New System.Drawing.Point(2, 222)
        Me.chRankUri.Name = "chRankUri"
        Series2.ChartArea = "ChartArea1"
        Series2.Legend = "Legend1"
        Series2.Name = "Series1"
        Me.chRankUri.Series.Add(Series2)
        Me.chRankUri.Size = New System.Drawing.Size(338, 200)
        Me.chRankUri.TabIndex = 0
        Me.chRankUri.TabStop = False
        Me.chRankUri.Text = "Chart1"
        '
        'lsvRankUri
        '
        Me.lsvRankUri.BackColor = System.Drawing.Color.White
        Me.lsvRankUri.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11})
        Me.lsvRankUri.GridLines = True
        Me.lsvRankUri.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvRankUri.Location = New System.Drawing.Point(205, 222)
        Me.lsvRankUri.MultiSelect = False
        Me.lsvRankUri.Name = "lsvRankUri"
        Me.lsvRankUri.Size = New System.Drawing.Size(462, 182)
        Me.lsvRankUri.TabIndex = 0
        Me.lsvRankUri.TabStop = False
        Me.lsvRankUri.UseCompatibleStateImageBehavior = False
        Me.lsvRankUri.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "月"
        Me.ColumnHeader3.Width = 32
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "総売上高"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "ランクS"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 50
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "ランクA"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader6.Width = 50
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "ランクB"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader7.Width = 50
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "ランクC"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader8.Width = 50
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "ランクD"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader9.Width = 50
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "新規"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader10.Width = 50
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "ランクZ"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader11.Width = 50
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmdPrint)
        Me.Panel1.Controls.Add(Me.cmdRank)
        Me.Panel1.Controls.Add(Me.cmdJyo)
        Me.Panel1.Controls.Add(Me.ShapeContainer1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 432)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(688, 32)
        Me.Panel1.TabIndex = 255
        '
        'cmdRank
        '
        Me.cmdRank.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRank.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRank.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRank.Location = New System.Drawing.Point(321, 5)
        Me.cmdRank.Name = "cmdRank"
        Me.cmdRank.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRank.Size = New System.Drawing.Size(105, 23)
        Me.cmdRank.TabIndex = 3
        Me.cmdRank.Text = "ランク条件設定(&S)"
        Me.cmdRank.UseVisualStyleBackColor = False
        '
        'cmdJyo
        '
        Me.cmdJyo.BackColor = System.Drawing.SystemColors.Control
        Me.cmdJyo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdJyo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdJyo.Location = New System.Drawing.Point(211, 5)
        Me.cmdJyo.Name = "cmdJyo"
        Me.cmdJyo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdJyo.Size = New System.Drawing.Size(105, 23)
        Me.cmdJyo.TabIndex = 2
        Me.cmdJyo.Text = "ランク条件確認(&K)"
        Me.cmdJyo.UseVisualStyleBackColor = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(688, 32)
        Me.ShapeContainer1.TabIndex = 6
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.DarkGray
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 3
        Me.LineShape1.X2 = 684
        Me.LineShape1.Y1 = 1
        Me.LineShape1.Y2 = 1
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.Color.DarkGray
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 4
        Me.LineShape2.X2 = 685
        Me.LineShape2.Y1 = 213
        Me.LineShape2.Y2 = 213
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2})
        Me.ShapeContainer2.Size = New System.Drawing.Size(688, 464)
        Me.ShapeContainer2.TabIndex = 256
        Me.ShapeContainer2.TabStop = False
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cmdPrint.Location = New System.Drawing.Point(45, 5)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(105, 23)
        Me.cmdPrint.TabIndex = 1
        Me.cmdPrint.Text = "画面の印刷(&P)"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'frmChRank
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(688, 464)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lsvRankUri)
        Me.Controls.Add(Me.chRankUri)
        Me.Controls.Add(Me.lsvRankNum)
        Me.Controls.Add(Me.chRank)
        Me.Controls.Add(Me.ShapeContainer2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "frmChRank"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "顧客ランク分析"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.chRank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chRankUri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chRank As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents lsvRankNum As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chRankUri As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents lsvRankUri As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents cmdRank As System.Windows.Forms.Button
    Public WithEvents cmdJyo As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
End Class
