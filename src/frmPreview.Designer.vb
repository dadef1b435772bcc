<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreview
#Region "Windows フォーム デザイナによって生成されたコード "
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
	'Windows フォーム デザイナーで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents imgUsa As System.Windows.Forms.PictureBox
    '注: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPreview))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.imgUsa = New System.Windows.Forms.PictureBox()
        Me.imlTop = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.picPage = New System.Windows.Forms.Panel()
        Me._cmdPage_3 = New System.Windows.Forms.Button()
        Me._cmdPage_4 = New System.Windows.Forms.Button()
        Me._cmdPage_2 = New System.Windows.Forms.Button()
        Me._cmdPage_1 = New System.Windows.Forms.Button()
        Me.txtPage = New System.Windows.Forms.TextBox()
        Me.cboZoom = New System.Windows.Forms.ComboBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.txtPaper = New System.Windows.Forms.TextBox()
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl()
        Me.pd = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        CType(Me.imgUsa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.picPage.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgUsa
        '
        Me.imgUsa.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgUsa.Image = CType(resources.GetObject("imgUsa.Image"), System.Drawing.Image)
        Me.imgUsa.Location = New System.Drawing.Point(375, 384)
        Me.imgUsa.Name = "imgUsa"
        Me.imgUsa.Size = New System.Drawing.Size(230, 30)
        Me.imgUsa.TabIndex = 13
        Me.imgUsa.TabStop = False
        Me.imgUsa.Visible = False
        '
        'imlTop
        '
        Me.imlTop.ImageStream = CType(resources.GetObject("imlTop.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlTop.TransparentColor = System.Drawing.Color.Transparent
        Me.imlTop.Images.SetKeyName(0, "preview.ico")
        Me.imlTop.Images.SetKeyName(1, "print.ico")
        Me.imlTop.Images.SetKeyName(2, "deli2010.ico")
        Me.imlTop.Images.SetKeyName(3, "delete.ico")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.cboZoom)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.btnPrint)
        Me.Panel1.Controls.Add(Me.txtPaper)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(616, 28)
        Me.Panel1.TabIndex = 80
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.picPage)
        Me.Panel2.Location = New System.Drawing.Point(395, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(154, 23)
        Me.Panel2.TabIndex = 81
        '
        'picPage
        '
        Me.picPage.BackColor = System.Drawing.SystemColors.Window
        Me.picPage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picPage.Controls.Add(Me._cmdPage_3)
        Me.picPage.Controls.Add(Me._cmdPage_4)
        Me.picPage.Controls.Add(Me._cmdPage_2)
        Me.picPage.Controls.Add(Me._cmdPage_1)
        Me.picPage.Controls.Add(Me.txtPage)
        Me.picPage.Cursor = System.Windows.Forms.Cursors.Default
        Me.picPage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picPage.Location = New System.Drawing.Point(24, 2)
        Me.picPage.Name = "picPage"
        Me.picPage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picPage.Size = New System.Drawing.Size(116, 20)
        Me.picPage.TabIndex = 85
        Me.picPage.TabStop = True
        '
        '_cmdPage_3
        '
        Me._cmdPage_3.BackColor = System.Drawing.SystemColors.Control
        Me._cmdPage_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdPage_3.Enabled = False
        Me._cmdPage_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdPage_3.Image = CType(resources.GetObject("_cmdPage_3.Image"), System.Drawing.Image)
        Me._cmdPage_3.Location = New System.Drawing.Point(80, 0)
        Me._cmdPage_3.Name = "_cmdPage_3"
        Me._cmdPage_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdPage_3.Size = New System.Drawing.Size(16, 17)
        Me._cmdPage_3.TabIndex = 6
        Me._cmdPage_3.Tag = "3"
        Me._cmdPage_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmdPage_3.UseVisualStyleBackColor = False
        '
        '_cmdPage_4
        '
        Me._cmdPage_4.BackColor = System.Drawing.SystemColors.Control
        Me._cmdPage_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdPage_4.Enabled = False
        Me._cmdPage_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdPage_4.Image = CType(resources.GetObject("_cmdPage_4.Image"), System.Drawing.Image)
        Me._cmdPage_4.Location = New System.Drawing.Point(96, 0)
        Me._cmdPage_4.Name = "_cmdPage_4"
        Me._cmdPage_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdPage_4.Size = New System.Drawing.Size(16, 17)
        Me._cmdPage_4.TabIndex = 7
        Me._cmdPage_4.Tag = "4"
        Me._cmdPage_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmdPage_4.UseVisualStyleBackColor = False
        '
        '_cmdPage_2
        '
        Me._cmdPage_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmdPage_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdPage_2.Enabled = False
        Me._cmdPage_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdPage_2.Image = CType(resources.GetObject("_cmdPage_2.Image"), System.Drawing.Image)
        Me._cmdPage_2.Location = New System.Drawing.Point(16, 0)
        Me._cmdPage_2.Name = "_cmdPage_2"
        Me._cmdPage_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdPage_2.Size = New System.Drawing.Size(16, 17)
        Me._cmdPage_2.TabIndex = 4
        Me._cmdPage_2.Tag = "2"
        Me._cmdPage_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmdPage_2.UseVisualStyleBackColor = False
        '
        '_cmdPage_1
        '
        Me._cmdPage_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdPage_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdPage_1.Enabled = False
        Me._cmdPage_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdPage_1.Image = CType(resources.GetObject("_cmdPage_1.Image"), System.Drawing.Image)
        Me._cmdPage_1.Location = New System.Drawing.Point(0, 0)
        Me._cmdPage_1.Name = "_cmdPage_1"
        Me._cmdPage_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdPage_1.Size = New System.Drawing.Size(16, 17)
        Me._cmdPage_1.TabIndex = 3
        Me._cmdPage_1.Tag = "1"
        Me._cmdPage_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmdPage_1.UseVisualStyleBackColor = False
        '
        'txtPage
        '
        Me.txtPage.AcceptsReturn = True
        Me.txtPage.BackColor = System.Drawing.SystemColors.Window
        Me.txtPage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPage.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPage.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPage.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPage.Location = New System.Drawing.Point(24, 3)
        Me.txtPage.MaxLength = 0
        Me.txtPage.Name = "txtPage"
        Me.txtPage.ReadOnly = True
        Me.txtPage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPage.Size = New System.Drawing.Size(65, 12)
        Me.txtPage.TabIndex = 5
        Me.txtPage.TabStop = False
        Me.txtPage.Text = "/"
        Me.txtPage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboZoom
        '
        Me.cboZoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZoom.FormattingEnabled = True
        Me.cboZoom.Location = New System.Drawing.Point(96, 4)
        Me.cboZoom.Name = "cboZoom"
        Me.cboZoom.Size = New System.Drawing.Size(69, 20)
        Me.cboZoom.TabIndex = 0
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
        Me.btnClose.ImageList = Me.imlTop
        Me.btnClose.Location = New System.Drawing.Point(191, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(65, 20)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "閉じる"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.Transparent
        Me.btnPrint.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnPrint.FlatAppearance.BorderSize = 0
        Me.btnPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.ImageIndex = 0
        Me.btnPrint.ImageList = Me.imlTop
        Me.btnPrint.Location = New System.Drawing.Point(16, 3)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(64, 20)
        Me.btnPrint.TabIndex = 1
        Me.btnPrint.Text = "印刷"
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'txtPaper
        '
        Me.txtPaper.AcceptsReturn = True
        Me.txtPaper.BackColor = System.Drawing.SystemColors.Control
        Me.txtPaper.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPaper.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPaper.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPaper.Location = New System.Drawing.Point(280, 8)
        Me.txtPaper.MaxLength = 0
        Me.txtPaper.Name = "txtPaper"
        Me.txtPaper.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPaper.Size = New System.Drawing.Size(169, 12)
        Me.txtPaper.TabIndex = 80
        Me.txtPaper.TabStop = False
        Me.txtPaper.Text = "txtPaper"
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.Location = New System.Drawing.Point(3, 30)
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Size = New System.Drawing.Size(532, 435)
        Me.PrintPreviewControl1.TabIndex = 0
        Me.PrintPreviewControl1.UseAntiAlias = True
        '
        'pd
        '
        Me.pd.DocumentName = "でり太郎"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowCurrentPage = True
        Me.PrintDialog1.AllowPrintToFile = False
        Me.PrintDialog1.AllowSomePages = True
        Me.PrintDialog1.Document = Me.pd
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(616, 522)
        Me.Controls.Add(Me.PrintPreviewControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.imgUsa)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "frmPreview"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "[プレビュー]"
        CType(Me.imgUsa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.picPage.ResumeLayout(False)
        Me.picPage.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imlTop As System.Windows.Forms.ImageList
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cboZoom As System.Windows.Forms.ComboBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Public WithEvents txtPaper As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents picPage As System.Windows.Forms.Panel
    Public WithEvents _cmdPage_3 As System.Windows.Forms.Button
    Public WithEvents _cmdPage_4 As System.Windows.Forms.Button
    Public WithEvents _cmdPage_2 As System.Windows.Forms.Button
    Public WithEvents _cmdPage_1 As System.Windows.Forms.Button
    Public WithEvents txtPage As System.Windows.Forms.TextBox
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents pd As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
#End Region
End Class
