<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDMPaper
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは、Windows フォーム デザイナで必要です。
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
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents udnUp As System.Windows.Forms.NumericUpDown
    Public WithEvents _Label2_0 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents udnLeft As System.Windows.Forms.NumericUpDown
    Public WithEvents _Label2_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents udnWidth As System.Windows.Forms.NumericUpDown
    Public WithEvents _Label2_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_3 As System.Windows.Forms.Label
    Public WithEvents udnHeight As System.Windows.Forms.NumericUpDown
    Public WithEvents _Label2_3 As System.Windows.Forms.Label
    Public WithEvents _Label1_4 As System.Windows.Forms.Label
    Public WithEvents udnTate As System.Windows.Forms.NumericUpDown
    Public WithEvents _Label2_4 As System.Windows.Forms.Label
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me._Label1_0 = New System.Windows.Forms.Label()
        Me.udnUp = New System.Windows.Forms.NumericUpDown()
        Me._Label2_0 = New System.Windows.Forms.Label()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me.udnLeft = New System.Windows.Forms.NumericUpDown()
        Me._Label2_1 = New System.Windows.Forms.Label()
        Me._Label1_2 = New System.Windows.Forms.Label()
        Me.udnWidth = New System.Windows.Forms.NumericUpDown()
        Me._Label2_2 = New System.Windows.Forms.Label()
        Me._Label1_3 = New System.Windows.Forms.Label()
        Me.udnHeight = New System.Windows.Forms.NumericUpDown()
        Me._Label2_3 = New System.Windows.Forms.Label()
        Me._Label1_4 = New System.Windows.Forms.Label()
        Me.udnTate = New System.Windows.Forms.NumericUpDown()
        Me._Label2_4 = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        CType(Me.udnUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udnLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udnWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udnHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udnTate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(233, 17)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "■宛名タックシール（横3列）"
        '
        '_Label1_0
        '
        Me._Label1_0.Location = New System.Drawing.Point(16, 43)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.Size = New System.Drawing.Size(97, 17)
        Me._Label1_0.TabIndex = 0
        Me._Label1_0.Text = "上余白："
        Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'udnUp
        '
        Me.udnUp.DecimalPlaces = 1
        Me.udnUp.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udnUp.Location = New System.Drawing.Point(120, 40)
        Me.udnUp.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.udnUp.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.udnUp.Name = "udnUp"
        Me.udnUp.Size = New System.Drawing.Size(81, 19)
        Me.udnUp.TabIndex = 1
        '
        '_Label2_0
        '
        Me._Label2_0.Location = New System.Drawing.Point(208, 43)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.Size = New System.Drawing.Size(33, 17)
        Me._Label2_0.TabIndex = 2
        Me._Label2_0.Text = "mm"
        '
        '_Label1_1
        '
        Me._Label1_1.Location = New System.Drawing.Point(16, 71)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.Size = New System.Drawing.Size(97, 17)
        Me._Label1_1.TabIndex = 3
        Me._Label1_1.Text = "左余白："
        Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'udnLeft
        '
        Me.udnLeft.DecimalPlaces = 1
        Me.udnLeft.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udnLeft.Location = New System.Drawing.Point(120, 68)
        Me.udnLeft.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.udnLeft.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.udnLeft.Name = "udnLeft"
        Me.udnLeft.Size = New System.Drawing.Size(81, 19)
        Me.udnLeft.TabIndex = 4
        '
        '_Label2_1
        '
        Me._Label2_1.Location = New System.Drawing.Point(208, 71)
        Me._Label2_1.Name = "_Label2_1"
        Me._Label2_1.Size = New System.Drawing.Size(33, 17)
        Me._Label2_1.TabIndex = 5
        Me._Label2_1.Text = "mm"
        '
        '_Label1_2
        '
        Me._Label1_2.Location = New System.Drawing.Point(16, 99)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.Size = New System.Drawing.Size(97, 17)
        Me._Label1_2.TabIndex = 6
        Me._Label1_2.Text = "ラベルの幅："
        Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'udnWidth
        '
        Me.udnWidth.DecimalPlaces = 1
        Me.udnWidth.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udnWidth.Location = New System.Drawing.Point(120, 96)
        Me.udnWidth.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.udnWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udnWidth.Name = "udnWidth"
        Me.udnWidth.Size = New System.Drawing.Size(81, 19)
        Me.udnWidth.TabIndex = 7
        '
        '_Label2_2
        '
        Me._Label2_2.Location = New System.Drawing.Point(208, 99)
        Me._Label2_2.Name = "_Label2_2"
        Me._Label2_2.Size = New System.Drawing.Size(33, 17)
        Me._Label2_2.TabIndex = 8
        Me._Label2_2.Text = "mm"
        '
        '_Label1_3
        '
        Me._Label1_3.Location = New System.Drawing.Point(16, 127)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.Size = New System.Drawing.Size(97, 17)
        Me._Label1_3.TabIndex = 9
        Me._Label1_3.Text = "ラベルの高さ："
        Me._Label1_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'udnHeight
        '
        Me.udnHeight.DecimalPlaces = 1
        Me.udnHeight.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.udnHeight.Location = New System.Drawing.Point(120, 124)
        Me.udnHeight.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.udnHeight.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udnHeight.Name = "udnHeight"
        Me.udnHeight.Size = New System.Drawing.Size(81, 19)
        Me.udnHeight.TabIndex = 10
        '
        '_Label2_3
        '
        Me._Label2_3.Location = New System.Drawing.Point(208, 127)
        Me._Label2_3.Name = "_Label2_3"
        Me._Label2_3.Size = New System.Drawing.Size(33, 17)
        Me._Label2_3.TabIndex = 11
        Me._Label2_3.Text = "mm"
        '
        '_Label1_4
        '
        Me._Label1_4.Location = New System.Drawing.Point(16, 155)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.Size = New System.Drawing.Size(97, 17)
        Me._Label1_4.TabIndex = 12
        Me._Label1_4.Text = "縦の枚数："
        Me._Label1_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'udnTate
        '
        Me.udnTate.DecimalPlaces = 0
        Me.udnTate.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udnTate.Location = New System.Drawing.Point(120, 152)
        Me.udnTate.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.udnTate.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udnTate.Name = "udnTate"
        Me.udnTate.Size = New System.Drawing.Size(81, 19)
        Me.udnTate.TabIndex = 13
        '
        '_Label2_4
        '
        Me._Label2_4.Location = New System.Drawing.Point(208, 155)
        Me._Label2_4.Name = "_Label2_4"
        Me._Label2_4.Size = New System.Drawing.Size(33, 17)
        Me._Label2_4.TabIndex = 14
        Me._Label2_4.Text = "段"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(88, 186)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.TabIndex = 16
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(168, 186)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(73, 25)
        Me.cmdCancel.TabIndex = 17
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'frmDMPaper
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(257, 224)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me._Label1_0)
        Me.Controls.Add(Me.udnUp)
        Me.Controls.Add(Me._Label2_0)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me.udnLeft)
        Me.Controls.Add(Me._Label2_1)
        Me.Controls.Add(Me._Label1_2)
        Me.Controls.Add(Me.udnWidth)
        Me.Controls.Add(Me._Label2_2)
        Me.Controls.Add(Me._Label1_3)
        Me.Controls.Add(Me.udnHeight)
        Me.Controls.Add(Me._Label2_3)
        Me.Controls.Add(Me._Label1_4)
        Me.Controls.Add(Me.udnTate)
        Me.Controls.Add(Me._Label2_4)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDMPaper"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "用紙設定"
        CType(Me.udnUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udnLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udnWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udnHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udnTate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
