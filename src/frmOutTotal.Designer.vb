<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmOutTotal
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Public WithEvents cmdGo As System.Windows.Forms.Button
    Public WithEvents cmdPreview As System.Windows.Forms.Button
    Public WithEvents cmdPrint As System.Windows.Forms.Button
    Public WithEvents lblDay As System.Windows.Forms.Label
    Public WithEvents fraOut As System.Windows.Forms.GroupBox
    Public WithEvents fraIn As System.Windows.Forms.GroupBox
    Public WithEvents fraUri As System.Windows.Forms.GroupBox
    Public WithEvents _lsvOutTotal_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvOutTotal_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvOutTotal_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    Public WithEvents lsvOutTotal As System.Windows.Forms.ListView
    Public WithEvents _lsvInTotal_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvInTotal_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvInTotal_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    Public WithEvents lsvInTotal As System.Windows.Forms.ListView
    Public WithEvents _Label2_0 As System.Windows.Forms.Label
    Public WithEvents lblOutShi As System.Windows.Forms.Label
    Public WithEvents _Label2_1 As System.Windows.Forms.Label
    Public WithEvents lblOutKei As System.Windows.Forms.Label
    Public WithEvents _Label2_2 As System.Windows.Forms.Label
    Public WithEvents lblOutTotal As System.Windows.Forms.Label
    Public WithEvents _Label3_0 As System.Windows.Forms.Label
    Public WithEvents lblInEtc As System.Windows.Forms.Label
    Public WithEvents _Label3_1 As System.Windows.Forms.Label
    Public WithEvents lblInTotal As System.Windows.Forms.Label
    Public WithEvents _Label4_3 As System.Windows.Forms.Label
    Public WithEvents lblAra As System.Windows.Forms.Label
    Public WithEvents _Label4_4 As System.Windows.Forms.Label
    Public WithEvents lblAraPa As System.Windows.Forms.Label
    Public WithEvents _Label4_0 As System.Windows.Forms.Label
    Public WithEvents lblUri As System.Windows.Forms.Label
    Public WithEvents _Label4_1 As System.Windows.Forms.Label
    Public WithEvents lblHai As System.Windows.Forms.Label
    Public WithEvents _Label4_2 As System.Windows.Forms.Label
    Public WithEvents lblUriTotal As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._Label1_0 = New System.Windows.Forms.Label
        Me.dtpStart = New System.Windows.Forms.DateTimePicker
        Me._Label1_1 = New System.Windows.Forms.Label
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker
        Me.cmdGo = New System.Windows.Forms.Button
        Me.cmdPreview = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.lblDay = New System.Windows.Forms.Label
        Me.fraOut = New System.Windows.Forms.GroupBox
        Me.fraIn = New System.Windows.Forms.GroupBox
        Me.fraUri = New System.Windows.Forms.GroupBox
        Me._lsvOutTotal_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
        Me._lsvOutTotal_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
        Me._lsvOutTotal_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
        Me.lsvOutTotal = New System.Windows.Forms.ListView
        Me._lsvInTotal_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
        Me._lsvInTotal_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
        Me._lsvInTotal_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
        Me.lsvInTotal = New System.Windows.Forms.ListView
        Me._Label2_0 = New System.Windows.Forms.Label
        Me.lblOutShi = New System.Windows.Forms.Label
        Me._Label2_1 = New System.Windows.Forms.Label
        Me.lblOutKei = New System.Windows.Forms.Label
        Me._Label2_2 = New System.Windows.Forms.Label
        Me.lblOutTotal = New System.Windows.Forms.Label
        Me._Label3_0 = New System.Windows.Forms.Label
        Me.lblInEtc = New System.Windows.Forms.Label
        Me._Label3_1 = New System.Windows.Forms.Label
        Me.lblInTotal = New System.Windows.Forms.Label
        Me._Label4_3 = New System.Windows.Forms.Label
        Me.lblAra = New System.Windows.Forms.Label
        Me._Label4_4 = New System.Windows.Forms.Label
        Me.lblAraPa = New System.Windows.Forms.Label
        Me._Label4_0 = New System.Windows.Forms.Label
        Me.lblUri = New System.Windows.Forms.Label
        Me._Label4_1 = New System.Windows.Forms.Label
        Me.lblHai = New System.Windows.Forms.Label
        Me._Label4_2 = New System.Windows.Forms.Label
        Me.lblUriTotal = New System.Windows.Forms.Label
        Me.fraOut.SuspendLayout()
        Me.fraIn.SuspendLayout()
        Me.fraUri.SuspendLayout()
        Me.SuspendLayout()
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(8, 12)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(64, 17)
        Me._Label1_0.TabIndex = 0
        Me._Label1_0.Text = "集計期間："
        Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpStart
        '
        Me.dtpStart.CustomFormat = "yyyy/MM/dd"
        Me.dtpStart.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStart.Location = New System.Drawing.Point(74, 10)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(105, 21)
        Me.dtpStart.TabIndex = 1
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(178, 12)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(16, 17)
        Me._Label1_1.TabIndex = 2
        Me._Label1_1.Text = "～"
        Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpEnd
        '
        Me.dtpEnd.CustomFormat = "yyyy/MM/dd"
        Me.dtpEnd.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEnd.Location = New System.Drawing.Point(196, 10)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(105, 21)
        Me.dtpEnd.TabIndex = 3
        '
        'cmdGo
        '
        Me.cmdGo.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGo.Location = New System.Drawing.Point(306, 8)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGo.Size = New System.Drawing.Size(80, 25)
        Me.cmdGo.TabIndex = 4
        Me.cmdGo.Text = "集計(&G)"
        Me.cmdGo.UseVisualStyleBackColor = False
        '
        'cmdPreview
        '
        Me.cmdPreview.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPreview.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPreview.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPreview.Location = New System.Drawing.Point(398, 8)
        Me.cmdPreview.Name = "cmdPreview"
        Me.cmdPreview.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPreview.Size = New System.Drawing.Size(100, 25)
        Me.cmdPreview.TabIndex = 5
        Me.cmdPreview.Text = "プレビュー(&V)"
        Me.cmdPreview.UseVisualStyleBackColor = False
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrint.Location = New System.Drawing.Point(504, 8)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrint.Size = New System.Drawing.Size(80, 25)
        Me.cmdPrint.TabIndex = 6
        Me.cmdPrint.Text = "印刷(&P)"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'lblDay
        '
        Me.lblDay.BackColor = System.Drawing.SystemColors.Control
        Me.lblDay.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDay.Location = New System.Drawing.Point(8, 36)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDay.Size = New System.Drawing.Size(300, 17)
        Me.lblDay.TabIndex = 7
        Me.lblDay.Text = ""
        Me.lblDay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fraOut
        '
        Me.fraOut.BackColor = System.Drawing.SystemColors.Control
        Me.fraOut.Controls.Add(Me.lsvOutTotal)
        Me.fraOut.Controls.Add(Me._Label2_0)
        Me.fraOut.Controls.Add(Me.lblOutShi)
        Me.fraOut.Controls.Add(Me._Label2_1)
        Me.fraOut.Controls.Add(Me.lblOutKei)
        Me.fraOut.Controls.Add(Me._Label2_2)
        Me.fraOut.Controls.Add(Me.lblOutTotal)
        Me.fraOut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraOut.Location = New System.Drawing.Point(8, 56)
        Me.fraOut.Name = "fraOut"
        Me.fraOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraOut.Size = New System.Drawing.Size(336, 314)
        Me.fraOut.TabIndex = 8
        Me.fraOut.TabStop = False
        Me.fraOut.Text = "出金"
        '
        'fraIn
        '
        Me.fraIn.BackColor = System.Drawing.SystemColors.Control
        Me.fraIn.Controls.Add(Me.lsvInTotal)
        Me.fraIn.Controls.Add(Me._Label3_0)
        Me.fraIn.Controls.Add(Me.lblInEtc)
        Me.fraIn.Controls.Add(Me._Label3_1)
        Me.fraIn.Controls.Add(Me.lblInTotal)
        Me.fraIn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraIn.Location = New System.Drawing.Point(352, 56)
        Me.fraIn.Name = "fraIn"
        Me.fraIn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraIn.Size = New System.Drawing.Size(336, 314)
        Me.fraIn.TabIndex = 9
        Me.fraIn.TabStop = False
        Me.fraIn.Text = "入金"
        '
        'fraUri
        '
        Me.fraUri.BackColor = System.Drawing.SystemColors.Control
        Me.fraUri.Controls.Add(Me._Label4_3)
        Me.fraUri.Controls.Add(Me.lblAra)
        Me.fraUri.Controls.Add(Me._Label4_4)
        Me.fraUri.Controls.Add(Me.lblAraPa)
        Me.fraUri.Controls.Add(Me._Label4_0)
        Me.fraUri.Controls.Add(Me.lblUri)
        Me.fraUri.Controls.Add(Me._Label4_1)
        Me.fraUri.Controls.Add(Me.lblHai)
        Me.fraUri.Controls.Add(Me._Label4_2)
        Me.fraUri.Controls.Add(Me.lblUriTotal)
        Me.fraUri.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraUri.Location = New System.Drawing.Point(8, 376)
        Me.fraUri.Name = "fraUri"
        Me.fraUri.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraUri.Size = New System.Drawing.Size(680, 100)
        Me.fraUri.TabIndex = 10
        Me.fraUri.TabStop = False
        Me.fraUri.Text = "売上"
        '
        'lsvOutTotal
        '
        Me.lsvOutTotal.AllowColumnReorder = True
        Me.lsvOutTotal.BackColor = System.Drawing.SystemColors.Window
        Me.lsvOutTotal.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lsvOutTotal_ColumnHeader_1, Me._lsvOutTotal_ColumnHeader_2, Me._lsvOutTotal_ColumnHeader_3})
        Me.lsvOutTotal.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lsvOutTotal.FullRowSelect = True
        Me.lsvOutTotal.GridLines = True
        Me.lsvOutTotal.HideSelection = False
        Me.lsvOutTotal.LabelWrap = False
        Me.lsvOutTotal.Location = New System.Drawing.Point(8, 20)
        Me.lsvOutTotal.MultiSelect = False
        Me.lsvOutTotal.Name = "lsvOutTotal"
        Me.lsvOutTotal.Size = New System.Drawing.Size(320, 208)
        Me.lsvOutTotal.TabIndex = 0
        Me.lsvOutTotal.UseCompatibleStateImageBehavior = False
        Me.lsvOutTotal.View = System.Windows.Forms.View.Details
        '
        '_lsvOutTotal_ColumnHeader_1
        '
        Me._lsvOutTotal_ColumnHeader_1.Text = "分類"
        Me._lsvOutTotal_ColumnHeader_1.Width = 60
        '
        '_lsvOutTotal_ColumnHeader_2
        '
        Me._lsvOutTotal_ColumnHeader_2.Text = "項目"
        Me._lsvOutTotal_ColumnHeader_2.Width = 150
        '
        '_lsvOutTotal_ColumnHeader_3
        '
        Me._lsvOutTotal_ColumnHeader_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._lsvOutTotal_ColumnHeader_3.Text = "出金金額"
        Me._lsvOutTotal_ColumnHeader_3.Width = 86
        '
        'lsvInTotal
        '
        Me.lsvInTotal.AllowColumnReorder = True
        Me.lsvInTotal.BackColor = System.Drawing.SystemColors.Window
        Me.lsvInTotal.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lsvInTotal_ColumnHeader_1, Me._lsvInTotal_ColumnHeader_2, Me._lsvInTotal_ColumnHeader_3})
        Me.lsvInTotal.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lsvInTotal.FullRowSelect = True
        Me.lsvInTotal.GridLines = True
        Me.lsvInTotal.HideSelection = False
        Me.lsvInTotal.LabelWrap = False
        Me.lsvInTotal.Location = New System.Drawing.Point(8, 20)
        Me.lsvInTotal.MultiSelect = False
        Me.lsvInTotal.Name = "lsvInTotal"
        Me.lsvInTotal.Size = New System.Drawing.Size(320, 208)
        Me.lsvInTotal.TabIndex = 0
        Me.lsvInTotal.UseCompatibleStateImageBehavior = False
        Me.lsvInTotal.View = System.Windows.Forms.View.Details
        '
        '_lsvInTotal_ColumnHeader_1
        '
        Me._lsvInTotal_ColumnHeader_1.Text = "分類"
        Me._lsvInTotal_ColumnHeader_1.Width = 60
        '
        '_lsvInTotal_ColumnHeader_2
        '
        Me._lsvInTotal_ColumnHeader_2.Text = "項目"
        Me._lsvInTotal_ColumnHeader_2.Width = 150
        '
        '_lsvInTotal_ColumnHeader_3
        '
        Me._lsvInTotal_ColumnHeader_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._lsvInTotal_ColumnHeader_3.Text = "入金金額"
        Me._lsvInTotal_ColumnHeader_3.Width = 86
        '
        '_Label2_0
        '
        Me._Label2_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_0.Location = New System.Drawing.Point(120, 236)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(80, 17)
        Me._Label2_0.TabIndex = 1
        Me._Label2_0.Text = "仕入れ合計"
        Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOutShi
        '
        Me.lblOutShi.BackColor = System.Drawing.SystemColors.Window
        Me.lblOutShi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOutShi.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOutShi.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOutShi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOutShi.Location = New System.Drawing.Point(204, 236)
        Me.lblOutShi.Name = "lblOutShi"
        Me.lblOutShi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOutShi.Size = New System.Drawing.Size(120, 20)
        Me.lblOutShi.TabIndex = 2
        Me.lblOutShi.Text = "\0"
        Me.lblOutShi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label2_1
        '
        Me._Label2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1.Location = New System.Drawing.Point(120, 260)
        Me._Label2_1.Name = "_Label2_1"
        Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1.Size = New System.Drawing.Size(80, 17)
        Me._Label2_1.TabIndex = 3
        Me._Label2_1.Text = "経費合計"
        Me._Label2_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOutKei
        '
        Me.lblOutKei.BackColor = System.Drawing.SystemColors.Window
        Me.lblOutKei.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOutKei.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOutKei.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOutKei.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOutKei.Location = New System.Drawing.Point(204, 260)
        Me.lblOutKei.Name = "lblOutKei"
        Me.lblOutKei.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOutKei.Size = New System.Drawing.Size(120, 20)
        Me.lblOutKei.TabIndex = 4
        Me.lblOutKei.Text = "\0"
        Me.lblOutKei.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label2_2
        '
        Me._Label2_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_2.Location = New System.Drawing.Point(120, 284)
        Me._Label2_2.Name = "_Label2_2"
        Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_2.Size = New System.Drawing.Size(80, 17)
        Me._Label2_2.TabIndex = 5
        Me._Label2_2.Text = "出金合計"
        Me._Label2_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOutTotal
        '
        Me.lblOutTotal.BackColor = System.Drawing.SystemColors.Window
        Me.lblOutTotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOutTotal.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOutTotal.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOutTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOutTotal.Location = New System.Drawing.Point(204, 284)
        Me.lblOutTotal.Name = "lblOutTotal"
        Me.lblOutTotal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOutTotal.Size = New System.Drawing.Size(120, 20)
        Me.lblOutTotal.TabIndex = 6
        Me.lblOutTotal.Text = "\0"
        Me.lblOutTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label3_0
        '
        Me._Label3_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_0.Location = New System.Drawing.Point(120, 236)
        Me._Label3_0.Name = "_Label3_0"
        Me._Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_0.Size = New System.Drawing.Size(80, 17)
        Me._Label3_0.TabIndex = 1
        Me._Label3_0.Text = "その他合計"
        Me._Label3_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInEtc
        '
        Me.lblInEtc.BackColor = System.Drawing.SystemColors.Window
        Me.lblInEtc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInEtc.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblInEtc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInEtc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInEtc.Location = New System.Drawing.Point(204, 236)
        Me.lblInEtc.Name = "lblInEtc"
        Me.lblInEtc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInEtc.Size = New System.Drawing.Size(120, 20)
        Me.lblInEtc.TabIndex = 2
        Me.lblInEtc.Text = "\0"
        Me.lblInEtc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label3_1
        '
        Me._Label3_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_1.Location = New System.Drawing.Point(120, 284)
        Me._Label3_1.Name = "_Label3_1"
        Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1.Size = New System.Drawing.Size(80, 17)
        Me._Label3_1.TabIndex = 3
        Me._Label3_1.Text = "入金合計"
        Me._Label3_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInTotal
        '
        Me.lblInTotal.BackColor = System.Drawing.SystemColors.Window
        Me.lblInTotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInTotal.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblInTotal.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInTotal.Location = New System.Drawing.Point(204, 284)
        Me.lblInTotal.Name = "lblInTotal"
        Me.lblInTotal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInTotal.Size = New System.Drawing.Size(120, 20)
        Me.lblInTotal.TabIndex = 4
        Me.lblInTotal.Text = "\0"
        Me.lblInTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label4_3
        '
        Me._Label4_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label4_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label4_3.Location = New System.Drawing.Point(120, 20)
        Me._Label4_3.Name = "_Label4_3"
        Me._Label4_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_3.Size = New System.Drawing.Size(80, 17)
        Me._Label4_3.TabIndex = 0
        Me._Label4_3.Text = "荒利"
        Me._Label4_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAra
        '
        Me.lblAra.BackColor = System.Drawing.SystemColors.Window
        Me.lblAra.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAra.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAra.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAra.Location = New System.Drawing.Point(204, 20)
        Me.lblAra.Name = "lblAra"
        Me.lblAra.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAra.Size = New System.Drawing.Size(120, 20)
        Me.lblAra.TabIndex = 1
        Me.lblAra.Text = "\0"
        Me.lblAra.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label4_4
        '
        Me._Label4_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label4_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label4_4.Location = New System.Drawing.Point(120, 44)
        Me._Label4_4.Name = "_Label4_4"
        Me._Label4_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_4.Size = New System.Drawing.Size(80, 17)
        Me._Label4_4.TabIndex = 2
        Me._Label4_4.Text = "荒利率"
        Me._Label4_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAraPa
        '
        Me.lblAraPa.BackColor = System.Drawing.SystemColors.Window
        Me.lblAraPa.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAraPa.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAraPa.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAraPa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAraPa.Location = New System.Drawing.Point(204, 44)
        Me.lblAraPa.Name = "lblAraPa"
        Me.lblAraPa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAraPa.Size = New System.Drawing.Size(120, 20)
        Me.lblAraPa.TabIndex = 3
        Me.lblAraPa.Text = ""
        Me.lblAraPa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label4_0
        '
        Me._Label4_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label4_0.Location = New System.Drawing.Point(464, 20)
        Me._Label4_0.Name = "_Label4_0"
        Me._Label4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_0.Size = New System.Drawing.Size(80, 17)
        Me._Label4_0.TabIndex = 4
        Me._Label4_0.Text = "店頭売上"
        Me._Label4_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUri
        '
        Me.lblUri.BackColor = System.Drawing.SystemColors.Window
        Me.lblUri.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUri.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUri.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUri.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUri.Location = New System.Drawing.Point(548, 20)
        Me.lblUri.Name = "lblUri"
        Me.lblUri.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUri.Size = New System.Drawing.Size(120, 20)
        Me.lblUri.TabIndex = 5
        Me.lblUri.Text = "\0"
        Me.lblUri.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label4_1
        '
        Me._Label4_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label4_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label4_1.Location = New System.Drawing.Point(464, 44)
        Me._Label4_1.Name = "_Label4_1"
        Me._Label4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_1.Size = New System.Drawing.Size(80, 17)
        Me._Label4_1.TabIndex = 6
        Me._Label4_1.Text = "配達売上"
        Me._Label4_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHai
        '
        Me.lblHai.BackColor = System.Drawing.SystemColors.Window
        Me.lblHai.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHai.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHai.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHai.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHai.Location = New System.Drawing.Point(548, 44)
        Me.lblHai.Name = "lblHai"
        Me.lblHai.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHai.Size = New System.Drawing.Size(120, 20)
        Me.lblHai.TabIndex = 7
        Me.lblHai.Text = "\0"
        Me.lblHai.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label4_2
        '
        Me._Label4_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label4_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label4_2.Location = New System.Drawing.Point(464, 68)
        Me._Label4_2.Name = "_Label4_2"
        Me._Label4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_2.Size = New System.Drawing.Size(80, 17)
        Me._Label4_2.TabIndex = 8
        Me._Label4_2.Text = "売上合計"
        Me._Label4_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUriTotal
        '
        Me.lblUriTotal.BackColor = System.Drawing.SystemColors.Window
        Me.lblUriTotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUriTotal.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUriTotal.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUriTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUriTotal.Location = New System.Drawing.Point(548, 68)
        Me.lblUriTotal.Name = "lblUriTotal"
        Me.lblUriTotal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUriTotal.Size = New System.Drawing.Size(120, 20)
        Me.lblUriTotal.TabIndex = 9
        Me.lblUriTotal.Text = "\0"
        Me.lblUriTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmOutTotal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(696, 484)
        Me.Controls.Add(Me._Label1_0)
        Me.Controls.Add(Me.dtpStart)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me.dtpEnd)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.cmdPreview)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.lblDay)
        Me.Controls.Add(Me.fraOut)
        Me.Controls.Add(Me.fraIn)
        Me.Controls.Add(Me.fraUri)
        Me.ControlBox = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "frmOutTotal"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "入出金集計"
        Me.fraOut.ResumeLayout(False)
        Me.fraIn.ResumeLayout(False)
        Me.fraUri.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
