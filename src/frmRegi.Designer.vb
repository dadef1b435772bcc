<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegi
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
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents lblTotal As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents txtAzukari As System.Windows.Forms.TextBox
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents lblOtsuri As System.Windows.Forms.Label
    Public WithEvents lblOtsuriBack As System.Windows.Forms.Label
    Public WithEvents _cmdNum_7 As System.Windows.Forms.Button
    Public WithEvents _cmdNum_8 As System.Windows.Forms.Button
    Public WithEvents _cmdNum_9 As System.Windows.Forms.Button
    Public WithEvents _cmdNum_4 As System.Windows.Forms.Button
    Public WithEvents _cmdNum_5 As System.Windows.Forms.Button
    Public WithEvents _cmdNum_6 As System.Windows.Forms.Button
    Public WithEvents _cmdNum_1 As System.Windows.Forms.Button
    Public WithEvents _cmdNum_2 As System.Windows.Forms.Button
    Public WithEvents _cmdNum_3 As System.Windows.Forms.Button
    Public WithEvents _cmdNum_0 As System.Windows.Forms.Button
    Public WithEvents _cmdNum_10 As System.Windows.Forms.Button
    Public WithEvents cmdClear As System.Windows.Forms.Button
    Public WithEvents cmdEqual As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._Label1_0 = New System.Windows.Forms.Label
        Me.lblTotal = New System.Windows.Forms.Label
        Me._Label1_1 = New System.Windows.Forms.Label
        Me.txtAzukari = New System.Windows.Forms.TextBox
        Me._Label1_2 = New System.Windows.Forms.Label
        Me.lblOtsuri = New System.Windows.Forms.Label
        Me.lblOtsuriBack = New System.Windows.Forms.Label
        Me._cmdNum_7 = New System.Windows.Forms.Button
        Me._cmdNum_8 = New System.Windows.Forms.Button
        Me._cmdNum_9 = New System.Windows.Forms.Button
        Me._cmdNum_4 = New System.Windows.Forms.Button
        Me._cmdNum_5 = New System.Windows.Forms.Button
        Me._cmdNum_6 = New System.Windows.Forms.Button
        Me._cmdNum_1 = New System.Windows.Forms.Button
        Me._cmdNum_2 = New System.Windows.Forms.Button
        Me._cmdNum_3 = New System.Windows.Forms.Button
        Me._cmdNum_0 = New System.Windows.Forms.Button
        Me._cmdNum_10 = New System.Windows.Forms.Button
        Me.cmdClear = New System.Windows.Forms.Button
        Me.cmdEqual = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(12, 12)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(90, 30)
        Me._Label1_0.TabIndex = 0
        Me._Label1_0.Text = "合計"
        Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.SystemColors.Window
        Me.lblTotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotal.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotal.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotal.Location = New System.Drawing.Point(108, 12)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotal.Size = New System.Drawing.Size(200, 30)
        Me.lblTotal.TabIndex = 1
        Me.lblTotal.Text = "\0"
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(12, 48)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(90, 30)
        Me._Label1_1.TabIndex = 2
        Me._Label1_1.Text = "お預かり"
        Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAzukari
        '
        Me.txtAzukari.AcceptsReturn = False
        Me.txtAzukari.BackColor = System.Drawing.SystemColors.Window
        Me.txtAzukari.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAzukari.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtAzukari.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAzukari.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtAzukari.Location = New System.Drawing.Point(108, 48)
        Me.txtAzukari.MaxLength = 10
        Me.txtAzukari.Name = "txtAzukari"
        Me.txtAzukari.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAzukari.Size = New System.Drawing.Size(200, 28)
        Me.txtAzukari.TabIndex = 3
        Me.txtAzukari.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(12, 84)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(90, 30)
        Me._Label1_2.TabIndex = 4
        Me._Label1_2.Text = "お釣り"
        Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOtsuri
        '
        Me.lblOtsuri.BackColor = System.Drawing.SystemColors.Window
        Me.lblOtsuri.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOtsuri.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOtsuri.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOtsuri.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOtsuri.Location = New System.Drawing.Point(108, 84)
        Me.lblOtsuri.Name = "lblOtsuri"
        Me.lblOtsuri.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOtsuri.Size = New System.Drawing.Size(200, 30)
        Me.lblOtsuri.TabIndex = 5
        Me.lblOtsuri.Text = ""
        Me.lblOtsuri.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOtsuriBack
        '
        Me.lblOtsuriBack.BackColor = System.Drawing.SystemColors.Control
        Me.lblOtsuriBack.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOtsuriBack.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOtsuriBack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOtsuriBack.Location = New System.Drawing.Point(12, 120)
        Me.lblOtsuriBack.Name = "lblOtsuriBack"
        Me.lblOtsuriBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOtsuriBack.Size = New System.Drawing.Size(296, 22)
        Me.lblOtsuriBack.TabIndex = 6
        Me.lblOtsuriBack.Text = ""
        Me.lblOtsuriBack.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_cmdNum_7
        '
        Me._cmdNum_7.BackColor = System.Drawing.SystemColors.Control
        Me._cmdNum_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdNum_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdNum_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdNum_7.Location = New System.Drawing.Point(12, 150)
        Me._cmdNum_7.Name = "_cmdNum_7"
        Me._cmdNum_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdNum_7.Size = New System.Drawing.Size(56, 46)
        Me._cmdNum_7.TabIndex = 7
        Me._cmdNum_7.Tag = "7"
        Me._cmdNum_7.Text = "7"
        Me._cmdNum_7.UseVisualStyleBackColor = False
        '
        '_cmdNum_8
        '
        Me._cmdNum_8.BackColor = System.Drawing.SystemColors.Control
        Me._cmdNum_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdNum_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdNum_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdNum_8.Location = New System.Drawing.Point(72, 150)
        Me._cmdNum_8.Name = "_cmdNum_8"
        Me._cmdNum_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdNum_8.Size = New System.Drawing.Size(56, 46)
        Me._cmdNum_8.TabIndex = 8
        Me._cmdNum_8.Tag = "8"
        Me._cmdNum_8.Text = "8"
        Me._cmdNum_8.UseVisualStyleBackColor = False
        '
        '_cmdNum_9
        '
        Me._cmdNum_9.BackColor = System.Drawing.SystemColors.Control
        Me._cmdNum_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdNum_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdNum_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdNum_9.Location = New System.Drawing.Point(132, 150)
        Me._cmdNum_9.Name = "_cmdNum_9"
        Me._cmdNum_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdNum_9.Size = New System.Drawing.Size(56, 46)
        Me._cmdNum_9.TabIndex = 9
        Me._cmdNum_9.Tag = "9"
        Me._cmdNum_9.Text = "9"
        Me._cmdNum_9.UseVisualStyleBackColor = False
        '
        '_cmdNum_4
        '
        Me._cmdNum_4.BackColor = System.Drawing.SystemColors.Control
        Me._cmdNum_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdNum_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdNum_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdNum_4.Location = New System.Drawing.Point(12, 200)
        Me._cmdNum_4.Name = "_cmdNum_4"
        Me._cmdNum_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdNum_4.Size = New System.Drawing.Size(56, 46)
        Me._cmdNum_4.TabIndex = 10
        Me._cmdNum_4.Tag = "4"
        Me._cmdNum_4.Text = "4"
        Me._cmdNum_4.UseVisualStyleBackColor = False
        '
        '_cmdNum_5
        '
        Me._cmdNum_5.BackColor = System.Drawing.SystemColors.Control
        Me._cmdNum_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdNum_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdNum_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdNum_5.Location = New System.Drawing.Point(72, 200)
        Me._cmdNum_5.Name = "_cmdNum_5"
        Me._cmdNum_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdNum_5.Size = New System.Drawing.Size(56, 46)
        Me._cmdNum_5.TabIndex = 11
        Me._cmdNum_5.Tag = "5"
        Me._cmdNum_5.Text = "5"
        Me._cmdNum_5.UseVisualStyleBackColor = False
        '
        '_cmdNum_6
        '
        Me._cmdNum_6.BackColor = System.Drawing.SystemColors.Control
        Me._cmdNum_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdNum_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdNum_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdNum_6.Location = New System.Drawing.Point(132, 200)
        Me._cmdNum_6.Name = "_cmdNum_6"
        Me._cmdNum_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdNum_6.Size = New System.Drawing.Size(56, 46)
        Me._cmdNum_6.TabIndex = 12
        Me._cmdNum_6.Tag = "6"
        Me._cmdNum_6.Text = "6"
        Me._cmdNum_6.UseVisualStyleBackColor = False
        '
        '_cmdNum_1
        '
        Me._cmdNum_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdNum_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdNum_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdNum_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdNum_1.Location = New System.Drawing.Point(12, 250)
        Me._cmdNum_1.Name = "_cmdNum_1"
        Me._cmdNum_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdNum_1.Size = New System.Drawing.Size(56, 46)
        Me._cmdNum_1.TabIndex = 13
        Me._cmdNum_1.Tag = "1"
        Me._cmdNum_1.Text = "1"
        Me._cmdNum_1.UseVisualStyleBackColor = False
        '
        '_cmdNum_2
        '
        Me._cmdNum_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmdNum_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdNum_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdNum_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdNum_2.Location = New System.Drawing.Point(72, 250)
        Me._cmdNum_2.Name = "_cmdNum_2"
        Me._cmdNum_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdNum_2.Size = New System.Drawing.Size(56, 46)
        Me._cmdNum_2.TabIndex = 14
        Me._cmdNum_2.Tag = "2"
        Me._cmdNum_2.Text = "2"
        Me._cmdNum_2.UseVisualStyleBackColor = False
        '
        '_cmdNum_3
        '
        Me._cmdNum_3.BackColor = System.Drawing.SystemColors.Control
        Me._cmdNum_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdNum_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdNum_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdNum_3.Location = New System.Drawing.Point(132, 250)
        Me._cmdNum_3.Name = "_cmdNum_3"
        Me._cmdNum_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdNum_3.Size = New System.Drawing.Size(56, 46)
        Me._cmdNum_3.TabIndex = 15
        Me._cmdNum_3.Tag = "3"
        Me._cmdNum_3.Text = "3"
        Me._cmdNum_3.UseVisualStyleBackColor = False
        '
        '_cmdNum_0
        '
        Me._cmdNum_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdNum_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdNum_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdNum_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdNum_0.Location = New System.Drawing.Point(12, 300)
        Me._cmdNum_0.Name = "_cmdNum_0"
        Me._cmdNum_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdNum_0.Size = New System.Drawing.Size(56, 46)
        Me._cmdNum_0.TabIndex = 16
        Me._cmdNum_0.Tag = "0"
        Me._cmdNum_0.Text = "0"
        Me._cmdNum_0.UseVisualStyleBackColor = False
        '
        '_cmdNum_10
        '
        Me._cmdNum_10.BackColor = System.Drawing.SystemColors.Control
        Me._cmdNum_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdNum_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdNum_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdNum_10.Location = New System.Drawing.Point(72, 300)
        Me._cmdNum_10.Name = "_cmdNum_10"
        Me._cmdNum_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdNum_10.Size = New System.Drawing.Size(56, 46)
        Me._cmdNum_10.TabIndex = 17
        Me._cmdNum_10.Tag = "00"
        Me._cmdNum_10.Text = "00"
        Me._cmdNum_10.UseVisualStyleBackColor = False
        '
        'cmdClear
        '
        Me.cmdClear.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClear.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClear.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClear.Location = New System.Drawing.Point(132, 300)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClear.Size = New System.Drawing.Size(56, 46)
        Me.cmdClear.TabIndex = 18
        Me.cmdClear.Text = "C"
        Me.cmdClear.UseVisualStyleBackColor = False
        '
        'cmdEqual
        '
        Me.cmdEqual.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEqual.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEqual.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdEqual.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEqual.Location = New System.Drawing.Point(192, 150)
        Me.cmdEqual.Name = "cmdEqual"
        Me.cmdEqual.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEqual.Size = New System.Drawing.Size(116, 196)
        Me.cmdEqual.TabIndex = 19
        Me.cmdEqual.Text = "＝"
        Me.cmdEqual.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(192, 356)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(116, 30)
        Me.cmdClose.TabIndex = 20
        Me.cmdClose.Text = "閉じる(&X)"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'frmRegi
        '
        Me.AcceptButton = Me.cmdEqual
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(320, 396)
        Me.Controls.Add(Me._Label1_0)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me.txtAzukari)
        Me.Controls.Add(Me._Label1_2)
        Me.Controls.Add(Me.lblOtsuri)
        Me.Controls.Add(Me.lblOtsuriBack)
        Me.Controls.Add(Me._cmdNum_7)
        Me.Controls.Add(Me._cmdNum_8)
        Me.Controls.Add(Me._cmdNum_9)
        Me.Controls.Add(Me._cmdNum_4)
        Me.Controls.Add(Me._cmdNum_5)
        Me.Controls.Add(Me._cmdNum_6)
        Me.Controls.Add(Me._cmdNum_1)
        Me.Controls.Add(Me._cmdNum_2)
        Me.Controls.Add(Me._cmdNum_3)
        Me.Controls.Add(Me._cmdNum_0)
        Me.Controls.Add(Me._cmdNum_10)
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.cmdEqual)
        Me.Controls.Add(Me.cmdClose)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegi"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "お釣り計算機"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
