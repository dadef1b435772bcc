<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrinterR
#Region "Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()
        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents cmdRop As System.Windows.Forms.Button
    Public WithEvents _chkSyu_1 As System.Windows.Forms.CheckBox
    Public WithEvents _chkSyu_0 As System.Windows.Forms.CheckBox
    Public WithEvents _chkEtc_0 As System.Windows.Forms.CheckBox
    Public WithEvents _chkEtc_1 As System.Windows.Forms.CheckBox
    Public WithEvents _lblBu_1 As System.Windows.Forms.Label
    Public WithEvents _lblBu_0 As System.Windows.Forms.Label
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents cmdRogo As System.Windows.Forms.Button
    Public WithEvents _optFig_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optFig_2 As System.Windows.Forms.RadioButton
    Public WithEvents _optFig_0 As System.Windows.Forms.RadioButton
    Public WithEvents cmdSan As System.Windows.Forms.Button
    Public WithEvents lblFig As System.Windows.Forms.Label
    Public WithEvents lblPath As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdPrint As System.Windows.Forms.Button
    ' 注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    ' 変更するには、Windows フォーム デザイナを使用してください。
    '       コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrinterR))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me._udnCopy_1 = New System.Windows.Forms.NumericUpDown
        Me._udnCopy_0 = New System.Windows.Forms.NumericUpDown
        Me.cmdRop = New System.Windows.Forms.Button
        Me._chkSyu_1 = New System.Windows.Forms.CheckBox
        Me._chkSyu_0 = New System.Windows.Forms.CheckBox
        Me._chkEtc_0 = New System.Windows.Forms.CheckBox
        Me._chkEtc_1 = New System.Windows.Forms.CheckBox
        Me._lblBu_1 = New System.Windows.Forms.Label
        Me._lblBu_0 = New System.Windows.Forms.Label
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.cmdRogo = New System.Windows.Forms.Button
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me._optFig_1 = New System.Windows.Forms.RadioButton
        Me._optFig_2 = New System.Windows.Forms.RadioButton
        Me._optFig_0 = New System.Windows.Forms.RadioButton
        Me.cmdSan = New System.Windows.Forms.Button
        Me.lblFig = New System.Windows.Forms.Label
        Me.lblPath = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.Frame1.SuspendLayout()
        CType(Me._udnCopy_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._udnCopy_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._udnCopy_1)
        Me.Frame1.Controls.Add(Me._udnCopy_0)
        Me.Frame1.Controls.Add(Me.cmdRop)
        Me.Frame1.Controls.Add(Me._chkSyu_1)
        Me.Frame1.Controls.Add(Me._chkSyu_0)
        Me.Frame1.Controls.Add(Me._chkEtc_0)
        Me.Frame1.Controls.Add(Me._chkEtc_1)
        Me.Frame1.Controls.Add(Me._lblBu_1)
        Me.Frame1.Controls.Add(Me._lblBu_0)
        Me.Frame1.Controls.Add(Me.Image1)
        Me.Frame1.Controls.Add(Me.Image2)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 8)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(305, 145)
        Me.Frame1.TabIndex = 10
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "印刷部数設定"
        '
        '_udnCopy_1
        '
        Me._udnCopy_1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._udnCopy_1.Location = New System.Drawing.Point(42, 102)
        Me._udnCopy_1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me._udnCopy_1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me._udnCopy_1.Name = "_udnCopy_1"
        Me._udnCopy_1.Size = New System.Drawing.Size(48, 21)
        Me._udnCopy_1.TabIndex = 4
        Me._udnCopy_1.Tag = "1"
        Me._udnCopy_1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        '_udnCopy_0
        '
        Me._udnCopy_0.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._udnCopy_0.Location = New System.Drawing.Point(42, 47)
        Me._udnCopy_0.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me._udnCopy_0.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me._udnCopy_0.Name = "_udnCopy_0"
        Me._udnCopy_0.Size = New System.Drawing.Size(48, 21)
        Me._udnCopy_0.TabIndex = 0
        Me._udnCopy_0.Tag = "0"
        Me._udnCopy_0.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cmdRop
        '
        Me.cmdRop.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRop.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRop.Location = New System.Drawing.Point(248, 96)
        Me.cmdRop.Name = "cmdRop"
        Me.cmdRop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRop.Size = New System.Drawing.Size(49, 41)
        Me.cmdRop.TabIndex = 6
        Me.cmdRop.Text = "ｵﾌﾟｼｮﾝ (&O)"
        Me.cmdRop.UseVisualStyleBackColor = False
        '
        '_chkSyu_1
        '
        Me._chkSyu_1.BackColor = System.Drawing.SystemColors.Control
        Me._chkSyu_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSyu_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkSyu_1.Location = New System.Drawing.Point(24, 80)
        Me._chkSyu_1.Name = "_chkSyu_1"
        Me._chkSyu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSyu_1.Size = New System.Drawing.Size(193, 17)
        Me._chkSyu_1.TabIndex = 3
        Me._chkSyu_1.Tag = "1"
        Me._chkSyu_1.Text = "売上伝票　（店舗控用・配達用）"
        Me._chkSyu_1.UseVisualStyleBackColor = False
        '
        '_chkSyu_0
        '
        Me._chkSyu_0.BackColor = System.Drawing.SystemColors.Control
        Me._chkSyu_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSyu_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkSyu_0.Location = New System.Drawing.Point(24, 24)
        Me._chkSyu_0.Name = "_chkSyu_0"
        Me._chkSyu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSyu_0.Size = New System.Drawing.Size(129, 17)
        Me._chkSyu_0.TabIndex = 0
        Me._chkSyu_0.Tag = "0"
        Me._chkSyu_0.Text = "納品書　（お客様用）"
        Me._chkSyu_0.UseVisualStyleBackColor = False
        '
        '_chkEtc_0
        '
        Me._chkEtc_0.BackColor = System.Drawing.SystemColors.Control
        Me._chkEtc_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkEtc_0.Enabled = False
        Me._chkEtc_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkEtc_0.Location = New System.Drawing.Point(120, 48)
        Me._chkEtc_0.Name = "_chkEtc_0"
        Me._chkEtc_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkEtc_0.Size = New System.Drawing.Size(97, 17)
        Me._chkEtc_0.TabIndex = 2
        Me._chkEtc_0.Tag = "0"
        Me._chkEtc_0.Text = "顧客備考印刷"
        Me._chkEtc_0.UseVisualStyleBackColor = False
        '
        '_chkEtc_1
        '
        Me._chkEtc_1.BackColor = System.Drawing.SystemColors.Control
        Me._chkEtc_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkEtc_1.Enabled = False
        Me._chkEtc_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkEtc_1.Location = New System.Drawing.Point(120, 104)
        Me._chkEtc_1.Name = "_chkEtc_1"
        Me._chkEtc_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkEtc_1.Size = New System.Drawing.Size(97, 17)
        Me._chkEtc_1.TabIndex = 5
        Me._chkEtc_1.Tag = "1"
        Me._chkEtc_1.Text = "顧客備考印刷"
        Me._chkEtc_1.UseVisualStyleBackColor = False
        '
        '_lblBu_1
        '
        Me._lblBu_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblBu_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBu_1.Enabled = False
        Me._lblBu_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBu_1.Location = New System.Drawing.Point(96, 107)
        Me._lblBu_1.Name = "_lblBu_1"
        Me._lblBu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBu_1.Size = New System.Drawing.Size(17, 17)
        Me._lblBu_1.TabIndex = 20
        Me._lblBu_1.Tag = "1"
        Me._lblBu_1.Text = "部"
        '
        '_lblBu_0
        '
        Me._lblBu_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblBu_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblBu_0.Enabled = False
        Me._lblBu_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblBu_0.Location = New System.Drawing.Point(96, 51)
        Me._lblBu_0.Name = "_lblBu_0"
        Me._lblBu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblBu_0.Size = New System.Drawing.Size(17, 17)
        Me._lblBu_0.TabIndex = 19
        Me._lblBu_0.Tag = "0"
        Me._lblBu_0.Text = "部"
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(224, 16)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(64, 30)
        Me.Image1.TabIndex = 22
        Me.Image1.TabStop = False
        '
        'Image2
        '
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Image = CType(resources.GetObject("Image2.Image"), System.Drawing.Image)
        Me.Image2.Location = New System.Drawing.Point(240, 56)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 23
        Me.Image2.TabStop = False
        '
        'cmdRogo
        '
        Me.cmdRogo.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRogo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRogo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRogo.Location = New System.Drawing.Point(16, 162)
        Me.cmdRogo.Name = "cmdRogo"
        Me.cmdRogo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRogo.Size = New System.Drawing.Size(73, 25)
        Me.cmdRogo.TabIndex = 7
        Me.cmdRogo.Text = "ロゴ設定(&S)"
        Me.cmdRogo.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me._optFig_1)
        Me.Frame2.Controls.Add(Me._optFig_2)
        Me.Frame2.Controls.Add(Me._optFig_0)
        Me.Frame2.Controls.Add(Me.cmdSan)
        Me.Frame2.Controls.Add(Me.lblFig)
        Me.Frame2.Controls.Add(Me.lblPath)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 200)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(305, 137)
        Me.Frame2.TabIndex = 6
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "レシートロゴ設定"
        '
        '_optFig_1
        '
        Me._optFig_1.BackColor = System.Drawing.SystemColors.Control
        Me._optFig_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFig_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFig_1.Location = New System.Drawing.Point(16, 42)
        Me._optFig_1.Name = "_optFig_1"
        Me._optFig_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFig_1.Size = New System.Drawing.Size(169, 17)
        Me._optFig_1.TabIndex = 11
        Me._optFig_1.Tag = "1"
        Me._optFig_1.Text = "TMFLogoを利用して挿入する"
        Me._optFig_1.UseVisualStyleBackColor = False
        '
        '_optFig_2
        '
        Me._optFig_2.BackColor = System.Drawing.SystemColors.Control
        Me._optFig_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFig_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFig_2.Location = New System.Drawing.Point(16, 63)
        Me._optFig_2.Name = "_optFig_2"
        Me._optFig_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFig_2.Size = New System.Drawing.Size(169, 17)
        Me._optFig_2.TabIndex = 12
        Me._optFig_2.Tag = "2"
        Me._optFig_2.Text = "ファイルを指定して挿入する"
        Me._optFig_2.UseVisualStyleBackColor = False
        '
        '_optFig_0
        '
        Me._optFig_0.BackColor = System.Drawing.SystemColors.Control
        Me._optFig_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFig_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFig_0.Location = New System.Drawing.Point(16, 20)
        Me._optFig_0.Name = "_optFig_0"
        Me._optFig_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFig_0.Size = New System.Drawing.Size(89, 17)
        Me._optFig_0.TabIndex = 10
        Me._optFig_0.Tag = "0"
        Me._optFig_0.Text = "挿入しない"
        Me._optFig_0.UseVisualStyleBackColor = False
        '
        'cmdSan
        '
        Me.cmdSan.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSan.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSan.Enabled = False
        Me.cmdSan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSan.Location = New System.Drawing.Point(224, 80)
        Me.cmdSan.Name = "cmdSan"
        Me.cmdSan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSan.Size = New System.Drawing.Size(73, 22)
        Me.cmdSan.TabIndex = 13
        Me.cmdSan.Text = "参照(&S)..."
        Me.cmdSan.UseVisualStyleBackColor = False
        '
        'lblFig
        '
        Me.lblFig.BackColor = System.Drawing.SystemColors.Control
        Me.lblFig.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFig.Enabled = False
        Me.lblFig.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFig.Location = New System.Drawing.Point(7, 88)
        Me.lblFig.Name = "lblFig"
        Me.lblFig.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFig.Size = New System.Drawing.Size(110, 15)
        Me.lblFig.TabIndex = 8
        Me.lblFig.Text = "ビットマップファイル名："
        Me.lblFig.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblPath
        '
        Me.lblPath.BackColor = System.Drawing.SystemColors.Control
        Me.lblPath.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPath.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPath.Enabled = False
        Me.lblPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPath.Location = New System.Drawing.Point(16, 105)
        Me.lblPath.Name = "lblPath"
        Me.lblPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPath.Size = New System.Drawing.Size(281, 19)
        Me.lblPath.TabIndex = 7
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(224, 162)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(81, 25)
        Me.cmdCancel.TabIndex = 9
        Me.cmdCancel.Text = "キャンセル"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrint.Enabled = False
        Me.cmdPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrint.Location = New System.Drawing.Point(136, 162)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrint.Size = New System.Drawing.Size(81, 25)
        Me.cmdPrint.TabIndex = 8
        Me.cmdPrint.Text = "印刷(&P)"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'frmPrinterR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(321, 345)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdRogo)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdPrint)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrinterR"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "印刷（レシートプリンター）"
        Me.Frame1.ResumeLayout(False)
        CType(Me._udnCopy_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._udnCopy_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents _udnCopy_0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents _udnCopy_1 As System.Windows.Forms.NumericUpDown
#End Region
End Class
