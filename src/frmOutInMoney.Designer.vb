<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOutInMoney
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
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents lstName As System.Windows.Forms.ListBox
    Public WithEvents txtSyu As System.Windows.Forms.TextBox
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdGo As System.Windows.Forms.Button
    Public WithEvents txtMoney As System.Windows.Forms.TextBox
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です
    '修正するには、Windows フォーム デザイナを使用してください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOutInMoney))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lstName = New System.Windows.Forms.ListBox
        Me.txtSyu = New System.Windows.Forms.TextBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdGo = New System.Windows.Forms.Button
        Me.txtMoney = New System.Windows.Forms.TextBox
        Me._Label1_2 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me._Label1_1 = New System.Windows.Forms.Label
        Me._Label1_0 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lstName
        '
        Me.lstName.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lstName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstName.ForeColor = System.Drawing.Color.White
        Me.lstName.ItemHeight = 12
        Me.lstName.Location = New System.Drawing.Point(72, 40)
        Me.lstName.Name = "lstName"
        Me.lstName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstName.Size = New System.Drawing.Size(185, 88)
        Me.lstName.TabIndex = 8
        '
        'txtSyu
        '
        Me.txtSyu.AcceptsReturn = True
        Me.txtSyu.BackColor = System.Drawing.SystemColors.ControlDark
        Me.txtSyu.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSyu.ForeColor = System.Drawing.Color.White
        Me.txtSyu.Location = New System.Drawing.Point(72, 16)
        Me.txtSyu.MaxLength = 0
        Me.txtSyu.Name = "txtSyu"
        Me.txtSyu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSyu.Size = New System.Drawing.Size(185, 18)
        Me.txtSyu.TabIndex = 7
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(168, 184)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(81, 25)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdGo
        '
        Me.cmdGo.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGo.Enabled = False
        Me.cmdGo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGo.Location = New System.Drawing.Point(48, 184)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGo.Size = New System.Drawing.Size(105, 25)
        Me.cmdGo.TabIndex = 1
        Me.cmdGo.Text = "入金登録"
        Me.cmdGo.UseVisualStyleBackColor = False
        '
        'txtMoney
        '
        Me.txtMoney.AcceptsReturn = True
        Me.txtMoney.BackColor = System.Drawing.SystemColors.Window
        Me.txtMoney.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMoney.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMoney.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMoney.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMoney.Location = New System.Drawing.Point(72, 144)
        Me.txtMoney.MaxLength = 10
        Me.txtMoney.Name = "txtMoney"
        Me.txtMoney.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMoney.Size = New System.Drawing.Size(97, 21)
        Me.txtMoney.TabIndex = 0
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(12, 144)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(53, 17)
        Me._Label1_2.TabIndex = 6
        Me._Label1_2.Text = "金額："
        Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(176, 144)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(25, 17)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "円"
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(8, 40)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(57, 17)
        Me._Label1_1.TabIndex = 4
        Me._Label1_1.Text = "対象："
        Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(3, 16)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(62, 17)
        Me._Label1_0.TabIndex = 3
        Me._Label1_0.Text = "入金種別："
        Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frmOutInMoney
        '
        Me.AcceptButton = Me.cmdGo
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(270, 224)
        Me.Controls.Add(Me.lstName)
        Me.Controls.Add(Me.txtSyu)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.txtMoney)
        Me.Controls.Add(Me._Label1_2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me._Label1_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOutInMoney"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "入金金額の入力"
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
