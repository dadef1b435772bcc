<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShienSetAddressDel
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmShienSetAddressDel))
        Me.optZip_1 = New System.Windows.Forms.RadioButton
        Me.optZip_0 = New System.Windows.Forms.RadioButton
        Me.cmdGo = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'optZip_1
        '
        Me.optZip_1.AutoSize = True
        Me.optZip_1.Location = New System.Drawing.Point(29, 65)
        Me.optZip_1.Name = "optZip_1"
        Me.optZip_1.Size = New System.Drawing.Size(268, 16)
        Me.optZip_1.TabIndex = 0
        Me.optZip_1.TabStop = True
        Me.optZip_1.Text = "郵便番号先頭３桁が一致するものをすべて削除する"
        Me.optZip_1.UseVisualStyleBackColor = True
        '
        'optZip_0
        '
        Me.optZip_0.AutoSize = True
        Me.optZip_0.Location = New System.Drawing.Point(29, 29)
        Me.optZip_0.Name = "optZip_0"
        Me.optZip_0.Size = New System.Drawing.Size(177, 16)
        Me.optZip_0.TabIndex = 1
        Me.optZip_0.TabStop = True
        Me.optZip_0.Text = "選択した郵便番号のみ削除する"
        Me.optZip_0.UseVisualStyleBackColor = True
        '
        'cmdGo
        '
        Me.cmdGo.Location = New System.Drawing.Point(156, 127)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(85, 30)
        Me.cmdGo.TabIndex = 2
        Me.cmdGo.Text = "削除する"
        Me.cmdGo.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(257, 127)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(85, 30)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'frmShienSetAddressDel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(369, 175)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.optZip_0)
        Me.Controls.Add(Me.optZip_1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShienSetAddressDel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "地名削除"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents optZip_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optZip_0 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdGo As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
