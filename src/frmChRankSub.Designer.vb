<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChRankSub
#Region "Windows フォーム デザイナによって生成されたコード "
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
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents Line12 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents Line11 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents Line10 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents Line9 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents Line8 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents Line7 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents Line6 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents Line5 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents Line4 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents Line3 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents Line2 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents Line1 As Microsoft.VisualBasic.PowerPacks.LineShape
	Public WithEvents _lblUri_5 As System.Windows.Forms.Label
	Public WithEvents _lblUri_4 As System.Windows.Forms.Label
	Public WithEvents _lblUri_3 As System.Windows.Forms.Label
	Public WithEvents _lblUri_2 As System.Windows.Forms.Label
	Public WithEvents _lblUri_1 As System.Windows.Forms.Label
	Public WithEvents _lblNum_6 As System.Windows.Forms.Label
	Public WithEvents _lblNum_5 As System.Windows.Forms.Label
	Public WithEvents _lblNum_4 As System.Windows.Forms.Label
	Public WithEvents _lblNum_3 As System.Windows.Forms.Label
	Public WithEvents _lblNum_2 As System.Windows.Forms.Label
	Public WithEvents _lblNum_1 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents _Label1_6 As System.Windows.Forms.Label
	Public WithEvents _Label1_5 As System.Windows.Forms.Label
	Public WithEvents _Label1_4 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
  Me.components = New System.ComponentModel.Container
  Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChRankSub))
  Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
  Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
  Me.Line12 = New Microsoft.VisualBasic.PowerPacks.LineShape
  Me.Line11 = New Microsoft.VisualBasic.PowerPacks.LineShape
  Me.Line10 = New Microsoft.VisualBasic.PowerPacks.LineShape
  Me.Line9 = New Microsoft.VisualBasic.PowerPacks.LineShape
  Me.Line8 = New Microsoft.VisualBasic.PowerPacks.LineShape
  Me.Line7 = New Microsoft.VisualBasic.PowerPacks.LineShape
  Me.Line6 = New Microsoft.VisualBasic.PowerPacks.LineShape
  Me.Line5 = New Microsoft.VisualBasic.PowerPacks.LineShape
  Me.Line4 = New Microsoft.VisualBasic.PowerPacks.LineShape
  Me.Line3 = New Microsoft.VisualBasic.PowerPacks.LineShape
  Me.Line2 = New Microsoft.VisualBasic.PowerPacks.LineShape
  Me.Line1 = New Microsoft.VisualBasic.PowerPacks.LineShape
  Me.cmdOK = New System.Windows.Forms.Button
  Me._lblUri_5 = New System.Windows.Forms.Label
  Me._lblUri_4 = New System.Windows.Forms.Label
  Me._lblUri_3 = New System.Windows.Forms.Label
  Me._lblUri_2 = New System.Windows.Forms.Label
  Me._lblUri_1 = New System.Windows.Forms.Label
  Me._lblNum_6 = New System.Windows.Forms.Label
  Me._lblNum_5 = New System.Windows.Forms.Label
  Me._lblNum_4 = New System.Windows.Forms.Label
  Me._lblNum_3 = New System.Windows.Forms.Label
  Me._lblNum_2 = New System.Windows.Forms.Label
  Me._lblNum_1 = New System.Windows.Forms.Label
  Me.Label3 = New System.Windows.Forms.Label
  Me.Label2 = New System.Windows.Forms.Label
  Me._Label1_6 = New System.Windows.Forms.Label
  Me._Label1_5 = New System.Windows.Forms.Label
  Me._Label1_4 = New System.Windows.Forms.Label
  Me._Label1_3 = New System.Windows.Forms.Label
  Me._Label1_2 = New System.Windows.Forms.Label
  Me._Label1_1 = New System.Windows.Forms.Label
  Me.SuspendLayout()
  '
  'ShapeContainer1
  '
  Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
  Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
  Me.ShapeContainer1.Name = "ShapeContainer1"
  Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Line12, Me.Line11, Me.Line10, Me.Line9, Me.Line8, Me.Line7, Me.Line6, Me.Line5, Me.Line4, Me.Line3, Me.Line2, Me.Line1})
  Me.ShapeContainer1.Size = New System.Drawing.Size(287, 211)
  Me.ShapeContainer1.TabIndex = 20
  Me.ShapeContainer1.TabStop = False
  '
  'Line12
  '
  Me.Line12.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
  Me.Line12.Name = "Line12"
  Me.Line12.X1 = 8
  Me.Line12.X2 = 280
  Me.Line12.Y1 = 152
  Me.Line12.Y2 = 152
  '
  'Line11
  '
  Me.Line11.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
  Me.Line11.Name = "Line11"
  Me.Line11.X1 = 8
  Me.Line11.X2 = 280
  Me.Line11.Y1 = 128
  Me.Line11.Y2 = 128
  '
  'Line10
  '
  Me.Line10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
  Me.Line10.Name = "Line10"
  Me.Line10.X1 = 8
  Me.Line10.X2 = 280
  Me.Line10.Y1 = 104
  Me.Line10.Y2 = 104
  '
  'Line9
  '
  Me.Line9.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
  Me.Line9.Name = "Line9"
  Me.Line9.X1 = 8
  Me.Line9.X2 = 280
  Me.Line9.Y1 = 80
  Me.Line9.Y2 = 80
  '
  'Line8
  '
  Me.Line8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
  Me.Line8.Name = "Line8"
  Me.Line8.X1 = 8
  Me.Line8.X2 = 280
  Me.Line8.Y1 = 56
  Me.Line8.Y2 = 56
  '
  'Line7
  '
  Me.Line7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
  Me.Line7.Name = "Line7"
  Me.Line7.X1 = 152
  Me.Line7.X2 = 152
  Me.Line7.Y1 = 8
  Me.Line7.Y2 = 152
  '
  'Line6
  '
  Me.Line6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
  Me.Line6.Name = "Line6"
  Me.Line6.X1 = 64
  Me.Line6.X2 = 64
  Me.Line6.Y1 = 8
  Me.Line6.Y2 = 176
  '
  'Line5
  '
  Me.Line5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
  Me.Line5.Name = "Line5"
  Me.Line5.X1 = 8
  Me.Line5.X2 = 280
  Me.Line5.Y1 = 32
  Me.Line5.Y2 = 32
  '
  'Line4
  '
  Me.Line4.BorderColor = System.Drawing.SystemColors.WindowText
  Me.Line4.Name = "Line4"
  Me.Line4.X1 = 280
  Me.Line4.X2 = 280
  Me.Line4.Y1 = 176
  Me.Line4.Y2 = 8
  '
  'Line3
  '
  Me.Line3.BorderColor = System.Drawing.SystemColors.WindowText
  Me.Line3.Name = "Line3"
  Me.Line3.X1 = 280
  Me.Line3.X2 = 8
  Me.Line3.Y1 = 8
  Me.Line3.Y2 = 8
  '
  'Line2
  '
  Me.Line2.BorderColor = System.Drawing.SystemColors.WindowText
  Me.Line2.Name = "Line2"
  Me.Line2.X1 = 8
  Me.Line2.X2 = 8
  Me.Line2.Y1 = 8
  Me.Line2.Y2 = 176
  '
  'Line1
  '
  Me.Line1.BorderColor = System.Drawing.SystemColors.WindowText
  Me.Line1.Name = "Line1"
  Me.Line1.X1 = 8
  Me.Line1.X2 = 280
  Me.Line1.Y1 = 176
  Me.Line1.Y2 = 176
  '
  'cmdOK
  '
  Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
  Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
  Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
  Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
  Me.cmdOK.Location = New System.Drawing.Point(192, 183)
  Me.cmdOK.Name = "cmdOK"
  Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
  Me.cmdOK.Size = New System.Drawing.Size(81, 23)
  Me.cmdOK.TabIndex = 0
  Me.cmdOK.Text = "OK"
  Me.cmdOK.UseVisualStyleBackColor = False
  '
  '_lblUri_5
  '
  Me._lblUri_5.BackColor = System.Drawing.Color.Transparent
  Me._lblUri_5.Cursor = System.Windows.Forms.Cursors.Default
  Me._lblUri_5.ForeColor = System.Drawing.SystemColors.ControlText
  Me._lblUri_5.Location = New System.Drawing.Point(168, 136)
  Me._lblUri_5.Name = "_lblUri_5"
  Me._lblUri_5.RightToLeft = System.Windows.Forms.RightToLeft.No
  Me._lblUri_5.Size = New System.Drawing.Size(81, 12)
  Me._lblUri_5.TabIndex = 18
  Me._lblUri_5.Text = "10,000円以上"
  Me._lblUri_5.TextAlign = System.Drawing.ContentAlignment.TopRight
  '
  '_lblUri_4
  '
  Me._lblUri_4.BackColor = System.Drawing.Color.Transparent
  Me._lblUri_4.Cursor = System.Windows.Forms.Cursors.Default
  Me._lblUri_4.ForeColor = System.Drawing.SystemColors.ControlText
  Me._lblUri_4.Location = New System.Drawing.Point(168, 112)
  Me._lblUri_4.Name = "_lblUri_4"
  Me._lblUri_4.RightToLeft = System.Windows.Forms.RightToLeft.No
  Me._lblUri_4.Size = New System.Drawing.Size(81, 12)
  Me._lblUri_4.TabIndex = 17
  Me._lblUri_4.Text = "10,000円以上"
  Me._lblUri_4.TextAlign = System.Drawing.ContentAlignment.TopRight
  '
  '_lblUri_3
  '
  Me._lblUri_3.BackColor = System.Drawing.Color.Transparent
  Me._lblUri_3.Cursor = System.Windows.Forms.Cursors.Default
  Me._lblUri_3.ForeColor = System.Drawing.SystemColors.ControlText
  Me._lblUri_3.Location = New System.Drawing.Point(168, 88)
  Me._lblUri_3.Name = "_lblUri_3"
  Me._lblUri_3.RightToLeft = System.Windows.Forms.RightToLeft.No
  Me._lblUri_3.Size = New System.Drawing.Size(81, 12)
  Me._lblUri_3.TabIndex = 16
  Me._lblUri_3.Text = "10,000円以上"
  Me._lblUri_3.TextAlign = System.Drawing.ContentAlignment.TopRight
  '
  '_lblUri_2
  '
  Me._lblUri_2.BackColor = System.Drawing.Color.Transparent
  Me._lblUri_2.Cursor = System.Windows.Forms.Cursors.Default
  Me._lblUri_2.ForeColor = System.Drawing.SystemColors.ControlText
  Me._lblUri_2.Location = New System.Drawing.Point(168, 64)
  Me._lblUri_2.Name = "_lblUri_2"
  Me._lblUri_2.RightToLeft = System.Windows.Forms.RightToLeft.No
  Me._lblUri_2.Size = New System.Drawing.Size(81, 12)
  Me._lblUri_2.TabIndex = 15
  Me._lblUri_2.Text = "10,000円以上"
  Me._lblUri_2.TextAlign = System.Drawing.ContentAlignment.TopRight
  '
  '_lblUri_1
  '
  Me._lblUri_1.BackColor = System.Drawing.Color.Transparent
  Me._lblUri_1.Cursor = System.Windows.Forms.Cursors.Default
  Me._lblUri_1.ForeColor = System.Drawing.SystemColors.ControlText
  Me._lblUri_1.Location = New System.Drawing.Point(168, 40)
  Me._lblUri_1.Name = "_lblUri_1"
  Me._lblUri_1.RightToLeft = System.Windows.Forms.RightToLeft.No
  Me._lblUri_1.Size = New System.Drawing.Size(81, 12)
  Me._lblUri_1.TabIndex = 14
  Me._lblUri_1.Text = "10,000円以上"
  Me._lblUri_1.TextAlign = System.Drawing.ContentAlignment.TopRight
  '
  '_lblNum_6
  '
  Me._lblNum_6.BackColor = System.Drawing.Color.Transparent
  Me._lblNum_6.Cursor = System.Windows.Forms.Cursors.Default
  Me._lblNum_6.ForeColor = System.Drawing.SystemColors.ControlText
  Me._lblNum_6.Location = New System.Drawing.Point(112, 160)
  Me._lblNum_6.Name = "_lblNum_6"
  Me._lblNum_6.RightToLeft = System.Windows.Forms.RightToLeft.No
  Me._lblNum_6.Size = New System.Drawing.Size(105, 13)
  Me._lblNum_6.TabIndex = 13
  Me._lblNum_6.Text = "ランクDの条件未満"
  Me._lblNum_6.TextAlign = System.Drawing.ContentAlignment.TopRight
  '
  '_lblNum_5
  '
  Me._lblNum_5.BackColor = System.Drawing.Color.Transparent
  Me._lblNum_5.Cursor = System.Windows.Forms.Cursors.Default
  Me._lblNum_5.ForeColor = System.Drawing.SystemColors.ControlText
  Me._lblNum_5.Location = New System.Drawing.Point(71, 136)
  Me._lblNum_5.Name = "_lblNum_5"
  Me._lblNum_5.RightToLeft = System.Windows.Forms.RightToLeft.No
  Me._lblNum_5.Size = New System.Drawing.Size(65, 13)
  Me._lblNum_5.TabIndex = 12
  Me._lblNum_5.Text = "10回以上"
  Me._lblNum_5.TextAlign = System.Drawing.ContentAlignment.TopRight
  '
  '_lblNum_4
  '
  Me._lblNum_4.BackColor = System.Drawing.Color.Transparent
  Me._lblNum_4.Cursor = System.Windows.Forms.Cursors.Default
  Me._lblNum_4.ForeColor = System.Drawing.SystemColors.ControlText
  Me._lblNum_4.Location = New System.Drawing.Point(71, 112)
  Me._lblNum_4.Name = "_lblNum_4"
  Me._lblNum_4.RightToLeft = System.Windows.Forms.RightToLeft.No
  Me._lblNum_4.Size = New System.Drawing.Size(65, 13)
  Me._lblNum_4.TabIndex = 11
  Me._lblNum_4.Text = "10回以上"
  Me._lblNum_4.TextAlign = System.Drawing.ContentAlignment.TopRight
  '
  '_lblNum_3
  '
  Me._lblNum_3.BackColor = System.Drawing.Color.Transparent
  Me._lblNum_3.Cursor = System.Windows.Forms.Cursors.Default
  Me._lblNum_3.ForeColor = System.Drawing.SystemColors.ControlText
  Me._lblNum_3.Location = New System.Drawing.Point(71, 88)
  Me._lblNum_3.Name = "_lblNum_3"
  Me._lblNum_3.RightToLeft = System.Windows.Forms.RightToLeft.No
  Me._lblNum_3.Size = New System.Drawing.Size(65, 13)
  Me._lblNum_3.TabIndex = 10
  Me._lblNum_3.Text = "10回以上"
  Me._lblNum_3.TextAlign = System.Drawing.ContentAlignment.TopRight
  '
  '_lblNum_2
  '
  Me._lblNum_2.BackColor = System.Drawing.Color.Transparent
  Me._lblNum_2.Cursor = System.Windows.Forms.Cursors.Default
  Me._lblNum_2.ForeColor = System.Drawing.SystemColors.ControlText
  Me._lblNum_2.Location = New System.Drawing.Point(71, 64)
  Me._lblNum_2.Name = "_lblNum_2"
  Me._lblNum_2.RightToLeft = System.Windows.Forms.RightToLeft.No
  Me._lblNum_2.Size = New System.Drawing.Size(65, 13)
  Me._lblNum_2.TabIndex = 9
  Me._lblNum_2.Text = "10回以上"
  Me._lblNum_2.TextAlign = System.Drawing.ContentAlignment.TopRight
  '
  '_lblNum_1
  '
  Me._lblNum_1.BackColor = System.Drawing.Color.Transparent
  Me._lblNum_1.Cursor = System.Windows.Forms.Cursors.Default
  Me._lblNum_1.ForeColor = System.Drawing.SystemColors.ControlText
  Me._lblNum_1.Location = New System.Drawing.Point(71, 40)
  Me._lblNum_1.Name = "_lblNum_1"
  Me._lblNum_1.RightToLeft = System.Windows.Forms.RightToLeft.No
  Me._lblNum_1.Size = New System.Drawing.Size(65, 13)
  Me._lblNum_1.TabIndex = 8
  Me._lblNum_1.Text = "10回以上"
  Me._lblNum_1.TextAlign = System.Drawing.ContentAlignment.TopRight
  '
  'Label3
  '
  Me.Label3.BackColor = System.Drawing.Color.Transparent
  Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
  Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
  Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
  Me.Label3.Location = New System.Drawing.Point(157, 16)
  Me.Label3.Name = "Label3"
  Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
  Me.Label3.Size = New System.Drawing.Size(121, 13)
  Me.Label3.TabIndex = 7
  Me.Label3.Text = "月間お買い上げ総額"
  '
  'Label2
  '
  Me.Label2.BackColor = System.Drawing.Color.Transparent
  Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
  Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
  Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
  Me.Label2.Location = New System.Drawing.Point(67, 16)
  Me.Label2.Name = "Label2"
  Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
  Me.Label2.Size = New System.Drawing.Size(83, 13)
  Me.Label2.TabIndex = 6
  Me.Label2.Text = "月間利用回数"
  '
  '_Label1_6
  '
  Me._Label1_6.BackColor = System.Drawing.Color.Transparent
  Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
  Me._Label1_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
  Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
  Me._Label1_6.Location = New System.Drawing.Point(13, 158)
  Me._Label1_6.Name = "_Label1_6"
  Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
  Me._Label1_6.Size = New System.Drawing.Size(49, 13)
  Me._Label1_6.TabIndex = 5
  Me._Label1_6.Text = "ランクZ"
  '
  '_Label1_5
  '
  Me._Label1_5.BackColor = System.Drawing.Color.Transparent
  Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
  Me._Label1_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
  Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
  Me._Label1_5.Location = New System.Drawing.Point(13, 134)
  Me._Label1_5.Name = "_Label1_5"
  Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
  Me._Label1_5.Size = New System.Drawing.Size(49, 13)
  Me._Label1_5.TabIndex = 4
  Me._Label1_5.Text = "ランクD"
  '
  '_Label1_4
  '
  Me._Label1_4.BackColor = System.Drawing.Color.Transparent
  Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
  Me._Label1_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
  Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
  Me._Label1_4.Location = New System.Drawing.Point(13, 110)
  Me._Label1_4.Name = "_Label1_4"
  Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
  Me._Label1_4.Size = New System.Drawing.Size(49, 13)
  Me._Label1_4.TabIndex = 3
  Me._Label1_4.Text = "ランクC"
  '
  '_Label1_3
  '
  Me._Label1_3.BackColor = System.Drawing.Color.Transparent
  Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
  Me._Label1_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
  Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
  Me._Label1_3.Location = New System.Drawing.Point(13, 86)
  Me._Label1_3.Name = "_Label1_3"
  Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
  Me._Label1_3.Size = New System.Drawing.Size(49, 13)
  Me._Label1_3.TabIndex = 2
  Me._Label1_3.Text = "ランクB"
  '
  '_Label1_2
  '
  Me._Label1_2.BackColor = System.Drawing.Color.Transparent
  Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
  Me._Label1_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
  Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
  Me._Label1_2.Location = New System.Drawing.Point(13, 62)
  Me._Label1_2.Name = "_Label1_2"
  Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
  Me._Label1_2.Size = New System.Drawing.Size(49, 13)
  Me._Label1_2.TabIndex = 1
  Me._Label1_2.Text = "ランクA"
  '
  '_Label1_1
  '
  Me._Label1_1.BackColor = System.Drawing.Color.Transparent
  Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
  Me._Label1_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
  Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
  Me._Label1_1.Location = New System.Drawing.Point(13, 38)
  Me._Label1_1.Name = "_Label1_1"
  Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
  Me._Label1_1.Size = New System.Drawing.Size(49, 13)
  Me._Label1_1.TabIndex = 0
  Me._Label1_1.Text = "ランクS"
  '
  'frmChRankSub
  '
  Me.AcceptButton = Me.cmdOK
  Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
  Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
  Me.BackColor = System.Drawing.Color.LightYellow
  Me.CancelButton = Me.cmdOK
  Me.ClientSize = New System.Drawing.Size(287, 211)
  Me.Controls.Add(Me.cmdOK)
  Me.Controls.Add(Me._lblUri_5)
  Me.Controls.Add(Me._lblUri_4)
  Me.Controls.Add(Me._lblUri_3)
  Me.Controls.Add(Me._lblUri_2)
  Me.Controls.Add(Me._lblUri_1)
  Me.Controls.Add(Me._lblNum_6)
  Me.Controls.Add(Me._lblNum_5)
  Me.Controls.Add(Me._lblNum_4)
  Me.Controls.Add(Me._lblNum_3)
  Me.Controls.Add(Me._lblNum_2)
  Me.Controls.Add(Me._lblNum_1)
  Me.Controls.Add(Me.Label3)
  Me.Controls.Add(Me.Label2)
  Me.Controls.Add(Me._Label1_6)
  Me.Controls.Add(Me._Label1_5)
  Me.Controls.Add(Me._Label1_4)
  Me.Controls.Add(Me._Label1_3)
  Me.Controls.Add(Me._Label1_2)
  Me.Controls.Add(Me._Label1_1)
  Me.Controls.Add(Me.ShapeContainer1)
  Me.Cursor = System.Windows.Forms.Cursors.Default
  Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
  Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
  Me.Location = New System.Drawing.Point(3, 19)
  Me.MaximizeBox = False
  Me.MinimizeBox = False
  Me.Name = "frmChRankSub"
  Me.RightToLeft = System.Windows.Forms.RightToLeft.No
  Me.ShowInTaskbar = False
  Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
  Me.Text = "ランク分け条件"
  Me.ResumeLayout(False)

End Sub
#End Region
End Class
