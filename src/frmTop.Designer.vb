<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTop
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    Public WithEvents imlSmall As System.Windows.Forms.ImageList
    Public WithEvents _lsvTop_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvTop_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvTop_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvTop_ColumnHeader_4 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvTop_ColumnHeader_5 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvTop_ColumnHeader_6 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvTop_ColumnHeader_7 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvTop_ColumnHeader_8 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvTop_ColumnHeader_9 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvTop_ColumnHeader_10 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvTop_ColumnHeader_11 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvTop_ColumnHeader_12 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvTop_ColumnHeader_13 As System.Windows.Forms.ColumnHeader
    Public WithEvents lsvTop As System.Windows.Forms.ListView
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents lblName As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents lblStaff As System.Windows.Forms.Label
    Public WithEvents cmdSub As System.Windows.Forms.Button
    Public WithEvents cmdChange As System.Windows.Forms.Button
    Public WithEvents cmdOke As System.Windows.Forms.Button
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.imlSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.lsvTop = New System.Windows.Forms.ListView
        Me._lsvTop_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
        Me._lsvTop_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
        Me._lsvTop_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
        Me._lsvTop_ColumnHeader_4 = New System.Windows.Forms.ColumnHeader
        Me._lsvTop_ColumnHeader_5 = New System.Windows.Forms.ColumnHeader
        Me._lsvTop_ColumnHeader_6 = New System.Windows.Forms.ColumnHeader
        Me._lsvTop_ColumnHeader_7 = New System.Windows.Forms.ColumnHeader
        Me._lsvTop_ColumnHeader_8 = New System.Windows.Forms.ColumnHeader
        Me._lsvTop_ColumnHeader_9 = New System.Windows.Forms.ColumnHeader
        Me._lsvTop_ColumnHeader_10 = New System.Windows.Forms.ColumnHeader
        Me._lsvTop_ColumnHeader_11 = New System.Windows.Forms.ColumnHeader
        Me._lsvTop_ColumnHeader_12 = New System.Windows.Forms.ColumnHeader
        Me._lsvTop_ColumnHeader_13 = New System.Windows.Forms.ColumnHeader
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblStaff = New System.Windows.Forms.Label
        Me.cmdSub = New System.Windows.Forms.Button
        Me.cmdChange = New System.Windows.Forms.Button
        Me.cmdOke = New System.Windows.Forms.Button
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'imlSmall
        '
        ' There is no .resx, so the icons the other lists use are held under the same keys as
        ' blank 16x16 images.
        Me.imlSmall.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imlSmall.ImageSize = New System.Drawing.Size(16, 16)
        Me.imlSmall.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.imlSmall.Images.Add("Clipboard-001.ico", New System.Drawing.Bitmap(16, 16))
        Me.imlSmall.Images.Add("yoyaku.ico", New System.Drawing.Bitmap(16, 16))
        Me.imlSmall.Images.Add("car.ico", New System.Drawing.Bitmap(16, 16))
        Me.imlSmall.Images.Add("oke.ico", New System.Drawing.Bitmap(16, 16))
        Me.imlSmall.Images.Add("Clipboard-002.ico", New System.Drawing.Bitmap(16, 16))
        '
        'lsvTop
        '
        Me.lsvTop.BackColor = System.Drawing.SystemColors.Window
        Me.lsvTop.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lsvTop_ColumnHeader_1, Me._lsvTop_ColumnHeader_2, Me._lsvTop_ColumnHeader_3, Me._lsvTop_ColumnHeader_4, Me._lsvTop_ColumnHeader_5, Me._lsvTop_ColumnHeader_6, Me._lsvTop_ColumnHeader_7, Me._lsvTop_ColumnHeader_8, Me._lsvTop_ColumnHeader_9, Me._lsvTop_ColumnHeader_10, Me._lsvTop_ColumnHeader_11, Me._lsvTop_ColumnHeader_12, Me._lsvTop_ColumnHeader_13})
        Me.lsvTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvTop.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lsvTop.FullRowSelect = True
        Me.lsvTop.GridLines = True
        Me.lsvTop.HideSelection = False
        Me.lsvTop.LabelWrap = False
        Me.lsvTop.Location = New System.Drawing.Point(0, 0)
        Me.lsvTop.MultiSelect = False
        Me.lsvTop.Name = "lsvTop"
        Me.lsvTop.Size = New System.Drawing.Size(1000, 500)
        Me.lsvTop.SmallImageList = Me.imlSmall
        Me.lsvTop.TabIndex = 0
        Me.lsvTop.UseCompatibleStateImageBehavior = False
        Me.lsvTop.View = System.Windows.Forms.View.Details
        '
        '_lsvTop_ColumnHeader_1
        '
        Me._lsvTop_ColumnHeader_1.Text = "No"
        Me._lsvTop_ColumnHeader_1.Width = 80
        '
        '_lsvTop_ColumnHeader_2
        '
        Me._lsvTop_ColumnHeader_2.Text = "状況"
        Me._lsvTop_ColumnHeader_2.Width = 80
        '
        '_lsvTop_ColumnHeader_3
        '
        Me._lsvTop_ColumnHeader_3.Text = "予約"
        Me._lsvTop_ColumnHeader_3.Width = 80
        '
        '_lsvTop_ColumnHeader_4
        '
        Me._lsvTop_ColumnHeader_4.Text = "掛"
        Me._lsvTop_ColumnHeader_4.Width = 30
        '
        '_lsvTop_ColumnHeader_5
        '
        Me._lsvTop_ColumnHeader_5.Text = "お名前"
        Me._lsvTop_ColumnHeader_5.Width = 120
        '
        '_lsvTop_ColumnHeader_6
        '
        Me._lsvTop_ColumnHeader_6.Text = "住所"
        Me._lsvTop_ColumnHeader_6.Width = 200
        '
        '_lsvTop_ColumnHeader_7
        '
        Me._lsvTop_ColumnHeader_7.Text = "注文受付"
        Me._lsvTop_ColumnHeader_7.Width = 60
        '
        '_lsvTop_ColumnHeader_8
        '
        Me._lsvTop_ColumnHeader_8.Text = "受付担当"
        Me._lsvTop_ColumnHeader_8.Width = 70
        '
        '_lsvTop_ColumnHeader_9
        '
        Me._lsvTop_ColumnHeader_9.Text = "出前出発"
        Me._lsvTop_ColumnHeader_9.Width = 60
        '
        '_lsvTop_ColumnHeader_10
        '
        Me._lsvTop_ColumnHeader_10.Text = "出前担当"
        Me._lsvTop_ColumnHeader_10.Width = 70
        '
        '_lsvTop_ColumnHeader_11
        '
        Me._lsvTop_ColumnHeader_11.Text = "出前完了"
        Me._lsvTop_ColumnHeader_11.Width = 60
        '
        '_lsvTop_ColumnHeader_12
        '
        Me._lsvTop_ColumnHeader_12.Text = "容器回収"
        Me._lsvTop_ColumnHeader_12.Width = 60
        '
        '_lsvTop_ColumnHeader_13
        '
        Me._lsvTop_ColumnHeader_13.Text = "回収担当"
        Me._lsvTop_ColumnHeader_13.Width = 70
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.lblName)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.lblStaff)
        Me.Frame1.Controls.Add(Me.cmdSub)
        Me.Frame1.Controls.Add(Me.cmdChange)
        Me.Frame1.Controls.Add(Me.cmdOke)
        Me.Frame1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(0, 500)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(1000, 80)
        Me.Frame1.TabIndex = 1
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "選択中の注文"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "お名前："
        '
        'lblName
        '
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName.Location = New System.Drawing.Point(64, 20)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(180, 20)
        Me.lblName.TabIndex = 1
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(256, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "受付担当："
        '
        'lblStaff
        '
        Me.lblStaff.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStaff.Location = New System.Drawing.Point(318, 20)
        Me.lblStaff.Name = "lblStaff"
        Me.lblStaff.Size = New System.Drawing.Size(120, 20)
        Me.lblStaff.TabIndex = 3
        Me.lblStaff.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdSub
        '
        Me.cmdSub.Enabled = False
        Me.cmdSub.Location = New System.Drawing.Point(12, 46)
        Me.cmdSub.Name = "cmdSub"
        Me.cmdSub.Size = New System.Drawing.Size(129, 25)
        Me.cmdSub.TabIndex = 4
        Me.cmdSub.Text = "出前状況入力(&S)"
        Me.cmdSub.UseVisualStyleBackColor = True
        '
        'cmdChange
        '
        Me.cmdChange.Enabled = False
        Me.cmdChange.Location = New System.Drawing.Point(149, 46)
        Me.cmdChange.Name = "cmdChange"
        Me.cmdChange.Size = New System.Drawing.Size(97, 25)
        Me.cmdChange.TabIndex = 5
        Me.cmdChange.Text = "注文変更(&C)"
        Me.cmdChange.UseVisualStyleBackColor = True
        '
        'cmdOke
        '
        Me.cmdOke.Location = New System.Drawing.Point(254, 46)
        Me.cmdOke.Name = "cmdOke"
        Me.cmdOke.Size = New System.Drawing.Size(129, 25)
        Me.cmdOke.TabIndex = 6
        Me.cmdOke.Text = "容器未回収リスト(&L)"
        Me.cmdOke.UseVisualStyleBackColor = True
        '
        'frmTop
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1000, 580)
        Me.ControlBox = False
        Me.Controls.Add(Me.lsvTop)
        Me.Controls.Add(Me.Frame1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Name = "frmTop"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "注文状況"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
