<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTopSub
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Windows フォーム デザイナーで必要です。
    'コンポーネント トレイ機能を使用して変更できます。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents _cmdOn_0 As System.Windows.Forms.Button
    Public WithEvents _cmdOn_3 As System.Windows.Forms.Button
    Public WithEvents _cboStaff_3 As System.Windows.Forms.ComboBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Frame6 As System.Windows.Forms.GroupBox
    Public WithEvents _cmdOn_2 As System.Windows.Forms.Button
    Public WithEvents _cboStaff_2 As System.Windows.Forms.ComboBox
    Public WithEvents lblStaff2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents lblstaff As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents _cmdOn_1 As System.Windows.Forms.Button
    Public WithEvents _cboStaff_1 As System.Windows.Forms.ComboBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents cmdBack As System.Windows.Forms.Button
    Public WithEvents shpPro As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents picPro As System.Windows.Forms.Panel
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents Image3 As System.Windows.Forms.PictureBox
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdOk As System.Windows.Forms.Button
    Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTopSub))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.shpPro = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me._cmdOn_0 = New System.Windows.Forms.Button
        Me.Frame6 = New System.Windows.Forms.GroupBox
        Me._cmdOn_3 = New System.Windows.Forms.Button
        Me._cboStaff_3 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me._cmdOn_2 = New System.Windows.Forms.Button
        Me._cboStaff_2 = New System.Windows.Forms.ComboBox
        Me.lblStaff2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.lblstaff = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me._cmdOn_1 = New System.Windows.Forms.Button
        Me._cboStaff_1 = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmdBack = New System.Windows.Forms.Button
        Me.picPro = New System.Windows.Forms.Panel
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.Image3 = New System.Windows.Forms.PictureBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOk = New System.Windows.Forms.Button
        Me.Frame2.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.picPro.SuspendLayout()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpPro})
        Me.ShapeContainer1.Size = New System.Drawing.Size(13, 269)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'shpPro
        '
        Me.shpPro.BackColor = System.Drawing.Color.Blue
        Me.shpPro.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpPro.BorderColor = System.Drawing.SystemColors.WindowText
        Me.shpPro.BorderStyle = System.Drawing.Drawing2D.DashStyle.Custom
        Me.shpPro.FillColor = System.Drawing.Color.Black
        Me.shpPro.Location = New System.Drawing.Point(0, 0)
        Me.shpPro.Name = "shpPro"
        Me.shpPro.Size = New System.Drawing.Size(17, 65)
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me._cmdOn_0)
        Me.Frame2.Controls.Add(Me.Frame6)
        Me.Frame2.Controls.Add(Me.Frame5)
        Me.Frame2.Controls.Add(Me.Frame4)
        Me.Frame2.Controls.Add(Me.Frame3)
        Me.Frame2.Controls.Add(Me.cmdBack)
        Me.Frame2.Controls.Add(Me.picPro)
        Me.Frame2.Controls.Add(Me.Image1)
        Me.Frame2.Controls.Add(Me.Image2)
        Me.Frame2.Controls.Add(Me.Image3)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 8)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(369, 345)
        Me.Frame2.TabIndex = 2
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "出前状況入力"
        '
        '_cmdOn_0
        '
        Me._cmdOn_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdOn_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdOn_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdOn_0.Location = New System.Drawing.Point(224, 307)
        Me._cmdOn_0.Name = "_cmdOn_0"
        Me._cmdOn_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdOn_0.Size = New System.Drawing.Size(129, 25)
        Me._cmdOn_0.TabIndex = 21
        Me._cmdOn_0.Tag = "0"
        Me._cmdOn_0.Text = "すべて完了にする(&A)"
        Me._cmdOn_0.UseVisualStyleBackColor = False
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.SystemColors.Control
        Me.Frame6.Controls.Add(Me._cmdOn_3)
        Me.Frame6.Controls.Add(Me._cboStaff_3)
        Me.Frame6.Controls.Add(Me.Label4)
        Me.Frame6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(72, 232)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(289, 65)
        Me.Frame6.TabIndex = 16
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "容器回収完了"
        '
        '_cmdOn_3
        '
        Me._cmdOn_3.BackColor = System.Drawing.SystemColors.Control
        Me._cmdOn_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdOn_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdOn_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdOn_3.Location = New System.Drawing.Point(200, 24)
        Me._cmdOn_3.Name = "_cmdOn_3"
        Me._cmdOn_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdOn_3.Size = New System.Drawing.Size(81, 25)
        Me._cmdOn_3.TabIndex = 19
        Me._cmdOn_3.Tag = "3"
        Me._cmdOn_3.Text = "回収完了(&K)"
        Me._cmdOn_3.UseVisualStyleBackColor = False
        '
        '_cboStaff_3
        '
        Me._cboStaff_3.BackColor = System.Drawing.SystemColors.Window
        Me._cboStaff_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboStaff_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboStaff_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboStaff_3.Location = New System.Drawing.Point(56, 24)
        Me._cboStaff_3.Name = "_cboStaff_3"
        Me._cboStaff_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboStaff_3.Size = New System.Drawing.Size(137, 20)
        Me._cboStaff_3.TabIndex = 17
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(5, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(44, 17)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "担当："
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me._cmdOn_2)
        Me.Frame5.Controls.Add(Me._cboStaff_2)
        Me.Frame5.Controls.Add(Me.lblStaff2)
        Me.Frame5.Controls.Add(Me.Label1)
        Me.Frame5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(72, 160)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(289, 65)
        Me.Frame5.TabIndex = 12
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "出前完了"
        '
        '_cmdOn_2
        '
        Me._cmdOn_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmdOn_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdOn_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdOn_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdOn_2.Location = New System.Drawing.Point(200, 24)
        Me._cmdOn_2.Name = "_cmdOn_2"
        Me._cmdOn_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdOn_2.Size = New System.Drawing.Size(81, 25)
        Me._cmdOn_2.TabIndex = 14
        Me._cmdOn_2.Tag = "2"
        Me._cmdOn_2.Text = "出前完了(&E)"
        Me._cmdOn_2.UseVisualStyleBackColor = False
        '
        '_cboStaff_2
        '
        Me._cboStaff_2.BackColor = System.Drawing.SystemColors.Window
        Me._cboStaff_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboStaff_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboStaff_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboStaff_2.Location = New System.Drawing.Point(55, 24)
        Me._cboStaff_2.Name = "_cboStaff_2"
        Me._cboStaff_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboStaff_2.Size = New System.Drawing.Size(137, 20)
        Me._cboStaff_2.TabIndex = 13
        Me._cboStaff_2.Visible = False
        '
        'lblStaff2
        '
        Me.lblStaff2.BackColor = System.Drawing.SystemColors.Control
        Me.lblStaff2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStaff2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStaff2.Location = New System.Drawing.Point(56, 24)
        Me.lblStaff2.Name = "lblStaff2"
        Me.lblStaff2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStaff2.Size = New System.Drawing.Size(137, 17)
        Me.lblStaff2.TabIndex = 20
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(5, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(44, 17)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "担当："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.lblstaff)
        Me.Frame4.Controls.Add(Me.Label3)
        Me.Frame4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(72, 32)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(289, 49)
        Me.Frame4.TabIndex = 9
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "注文受付"
        '
        'lblstaff
        '
        Me.lblstaff.BackColor = System.Drawing.SystemColors.Control
        Me.lblstaff.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblstaff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblstaff.Location = New System.Drawing.Point(56, 24)
        Me.lblstaff.Name = "lblstaff"
        Me.lblstaff.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblstaff.Size = New System.Drawing.Size(137, 17)
        Me.lblstaff.TabIndex = 11
        Me.lblstaff.Text = "lblstaff"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(3, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(46, 17)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "担当："
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me._cmdOn_1)
        Me.Frame3.Controls.Add(Me._cboStaff_1)
        Me.Frame3.Controls.Add(Me.Label6)
        Me.Frame3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(72, 88)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(289, 65)
        Me.Frame3.TabIndex = 5
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "出前出発"
        '
        '_cmdOn_1
        '
        Me._cmdOn_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdOn_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdOn_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdOn_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdOn_1.Location = New System.Drawing.Point(200, 24)
        Me._cmdOn_1.Name = "_cmdOn_1"
        Me._cmdOn_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdOn_1.Size = New System.Drawing.Size(81, 25)
        Me._cmdOn_1.TabIndex = 8
        Me._cmdOn_1.Tag = "1"
        Me._cmdOn_1.Text = "出前出発(&S)"
        Me._cmdOn_1.UseVisualStyleBackColor = False
        '
        '_cboStaff_1
        '
        Me._cboStaff_1.BackColor = System.Drawing.SystemColors.Window
        Me._cboStaff_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cboStaff_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cboStaff_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cboStaff_1.Location = New System.Drawing.Point(56, 24)
        Me._cboStaff_1.Name = "_cboStaff_1"
        Me._cboStaff_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cboStaff_1.Size = New System.Drawing.Size(137, 20)
        Me._cboStaff_1.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(5, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(44, 17)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "担当："
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdBack
        '
        Me.cmdBack.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBack.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBack.Enabled = False
        Me.cmdBack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBack.Location = New System.Drawing.Point(72, 307)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBack.Size = New System.Drawing.Size(137, 25)
        Me.cmdBack.TabIndex = 4
        Me.cmdBack.Text = "状況を一つ前に戻す(&R)"
        Me.cmdBack.UseVisualStyleBackColor = False
        '
        'picPro
        '
        Me.picPro.BackColor = System.Drawing.SystemColors.Control
        Me.picPro.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picPro.Controls.Add(Me.ShapeContainer1)
        Me.picPro.Cursor = System.Windows.Forms.Cursors.Default
        Me.picPro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picPro.Location = New System.Drawing.Point(48, 32)
        Me.picPro.Name = "picPro"
        Me.picPro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picPro.Size = New System.Drawing.Size(17, 273)
        Me.picPro.TabIndex = 3
        Me.picPro.TabStop = True
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(8, 56)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(32, 32)
        Me.Image1.TabIndex = 22
        Me.Image1.TabStop = False
        '
        'Image2
        '
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Image = CType(resources.GetObject("Image2.Image"), System.Drawing.Image)
        Me.Image2.Location = New System.Drawing.Point(8, 152)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 23
        Me.Image2.TabStop = False
        '
        'Image3
        '
        Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image3.Image = CType(resources.GetObject("Image3.Image"), System.Drawing.Image)
        Me.Image3.Location = New System.Drawing.Point(8, 248)
        Me.Image3.Name = "Image3"
        Me.Image3.Size = New System.Drawing.Size(32, 32)
        Me.Image3.TabIndex = 24
        Me.Image3.TabStop = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(288, 360)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(81, 25)
        Me.cmdCancel.TabIndex = 1
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOk
        '
        Me.cmdOk.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOk.Location = New System.Drawing.Point(200, 360)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOk.Size = New System.Drawing.Size(81, 25)
        Me.cmdOk.TabIndex = 0
        Me.cmdOk.Text = "OK"
        Me.cmdOk.UseVisualStyleBackColor = False
        '
        'frmTopSub
        '
        Me.AcceptButton = Me.cmdOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(385, 392)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOk)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTopSub"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "出前状況入力"
        Me.Frame2.ResumeLayout(False)
        Me.Frame6.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.picPro.ResumeLayout(False)
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
