Partial Friend Class frmOrder
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrder))
        'UPGRADE_ISSUE: プロパティ 'System.Windows.Forms.Label.TabIndex' は新しいコードによって割り当てられます。 ユーザー プロパティにより、アプリケーションの新しいコードにおけるコードの動作効率が落ちる (または問題が起こる) 可能性があります。 次をクリックしてください: またの詳細については、'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="3073"'
        lblMsg.TabIndex = 51
        lblMsg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        lblMsg.Visible = False
        '
        '_lbl2_0
        '
        _lbl2_0.BackColor = System.Drawing.SystemColors.Control
        _lbl2_0.Cursor = System.Windows.Forms.Cursors.Default
        _lbl2_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        _lbl2_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        'UPGRADE_ISSUE: プロパティ '_lbl2_0.Location' は新しいコードによって割り当てられます。 ユーザー プロパティにより、アプリケーションの新しいコードにおけるコードの動作効率が落ちる (または問題が起こる) 可能性があります。 次をクリックしてください: またの詳細については、'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="3073"'
        _lbl2_0.Location = New System.Drawing.Point(22, 16)
        _lbl2_0.Name = "_lbl2_0"
        _lbl2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        _lbl2_0.Size = New System.Drawing.Size(41, 17)
        _lbl2_0.TabIndex = 50
        _lbl2_0.Text = "ﾌﾘｶﾞﾅ："
        _lbl2_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lbl2_1
        '
        _lbl2_1.BackColor = System.Drawing.SystemColors.Control
        _lbl2_1.Cursor = System.Windows.Forms.Cursors.Default
        _lbl2_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        _lbl2_1.ForeColor = System.Drawing.SystemColors.ControlText
        'UPGRADE_ISSUE: プロパティ '_lbl2_1.Location' は新しいコードによって割り当てられます。 ユーザー プロパティにより、アプリケーションの新しいコードにおけるコードの動作効率が落ちる (または問題が起こる) 可能性があります。 次をクリックしてください: またの詳細については、'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="3073"'
        _lbl2_1.Location = New System.Drawing.Point(6, 40)
        _lbl2_1.Name = "_lbl2_1"
        _lbl2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        _lbl2_1.Size = New System.Drawing.Size(60, 17)
        _lbl2_1.TabIndex = 49
        _lbl2_1.Text = "郵便番号："
        _lbl2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lbl2_2
        '
        _lbl2_2.BackColor = System.Drawing.SystemColors.Control
        _lbl2_2.Cursor = System.Windows.Forms.Cursors.Default
        _lbl2_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        _lbl2_2.ForeColor = System.Drawing.SystemColors.ControlText
        'UPGRADE_ISSUE: プロパティ '_lbl2_2.Location' は新しいコードによって割り当てられます。 ユーザー プロパティにより、アプリケーションの新しいコードにおけるコードの動作効率が落ちる (または問題が起こる) 可能性があります。 次をクリックしてください: またの詳細については、'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="3073"'
        _lbl2_2.Location = New System.Drawing.Point(6, 64)
        _lbl2_2.Name = "_lbl2_2"
        _lbl2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        _lbl2_2.Size = New System.Drawing.Size(60, 17)
        _lbl2_2.TabIndex = 48
        _lbl2_2.Text = "市区町村："
        _lbl2_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lbl2_3
        '
        _lbl2_3.BackColor = System.Drawing.SystemColors.Control
        _lbl2_3.Cursor = System.Windows.Forms.Cursors.Default
        _lbl2_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        _lbl2_3.ForeColor = System.Drawing.SystemColors.ControlText
        'UPGRADE_ISSUE: プロパティ '_lbl2_3.Location' は新しいコードによって割り当てられます。 ユーザー プロパティにより、アプリケーションの新しいコードにおけるコードの動作効率が落ちる (または問題が起こる) 可能性があります。 次をクリックしてください: またの詳細については、'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="3073"'
        _lbl2_3.Location = New System.Drawing.Point(6, 88)
        _lbl2_3.Name = "_lbl2_3"
        _lbl2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        _lbl2_3.Size = New System.Drawing.Size(60, 17)
        _lbl2_3.TabIndex = 47
        _lbl2_3.Text = "番地："
        _lbl2_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lbl2_4
        '
        _lbl2_4.BackColor = System.Drawing.SystemColors.Control
        _lbl2_4.Cursor = System.Windows.Forms.Cursors.Default
        _lbl2_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        _lbl2_4.ForeColor = System.Drawing.SystemColors.ControlText
        'UPGRADE_ISSUE: プロパティ '_lbl2_4.Location' は新しいコードによって割り当てられます。 ユーザー プロパティにより、アプリケーションの新しいコードにおけるコードの動作効率が落ちる (または問題が起こる) 可能性があります。 次をクリックしてください: またの詳細については、'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="3073"'
        _lbl2_4.Location = New System.Drawing.Point(9, 112)
        _lbl2_4.Name = "_lbl2_4"
        _lbl2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        _lbl2_4.Size = New System.Drawing.Size(57, 17)
        _lbl2_4.TabIndex = 46
        _lbl2_4.Text = "ﾏﾝｼｮﾝ名："
        _lbl2_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lbl2_5
        '
        _lbl2_5.BackColor = System.Drawing.SystemColors.Control
        _lbl2_5.Cursor = System.Windows.Forms.Cursors.Default
        _lbl2_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        _lbl2_5.ForeColor = System.Drawing.SystemColors.ControlText
        'UPGRADE_ISSUE: プロパティ '_lbl2_5.Location' は新しいコードによって割り当てられます。 ユーザー プロパティにより、アプリケーションの新しいコードにおけるコードの動作効率が落ちる (または問題が起こる) 可能性があります。 次をクリックしてください: またの詳細については、'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="3073"'
        _lbl2_5.Location = New System.Drawing.Point(6, 136)
        _lbl2_5.Name = "_lbl2_5"
        _lbl2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        _lbl2_5.Size = New System.Drawing.Size(60, 17)
        _lbl2_5.TabIndex = 45
        _lbl2_5.Text = "利用動機："
        _lbl2_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Frame1
        '
        Frame1.BackColor = System.Drawing.SystemColors.Control
        Frame1.Controls.Add(cmdRireki)
        Frame1.Controls.Add(cmdTel)
        Frame1.Controls.Add(cmdOut)
        Frame1.Controls.Add(txtTel)
        Frame1.Controls.Add(cmdCheck)
        Frame1.Controls.Add(cmdCTI)
        Frame1.Controls.Add(lblRireki)
        Frame1.Controls.Add(_Label1_0)
        Frame1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Frame1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        'UPGRADE_ISSUE: プロパティ 'Frame1.Location' は新しいコードによって割り当てられます。 ユーザー プロパティにより、アプリケーションの新しいコードにおけるコードの動作効率が落ちる (または問題が起こる) 可能性があります。 次をクリックしてください: またの詳細については、'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="3073"'
        Frame1.Location = New System.Drawing.Point(4, 8)
        Frame1.Name = "Frame1"
        Frame1.Padding = New System.Windows.Forms.Padding(0)
        Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Frame1.Size = New System.Drawing.Size(152, 169)
        Frame1.TabIndex = 43
        Frame1.TabStop = False
        Frame1.Text = "１．注文者電話番号"
        '
        'cmdRireki
        '
        cmdRireki.BackColor = System.Drawing.SystemColors.Control
        cmdRireki.Cursor = System.Windows.Forms.Cursors.Default
        cmdRireki.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cmdRireki.ForeColor = System.Drawing.SystemColors.ControlText
        'UPGRADE_ISSUE: プロパティ 'cmdRireki.Location' は新しいコードによって割り当てられます。 ユーザー プロパティにより、アプリケーションの新しいコードにおけるコードの動作効率が落ちる (または問題が起こる) 可能性があります。 次をクリックしてください: またの詳細については、'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="3073"'
        cmdRireki.Location = New System.Drawing.Point(120, 24)
        cmdRireki.Name = "cmdRireki"
        cmdRireki.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdRireki.Size = New System.Drawing.Size(24, 24)
        cmdRireki.TabIndex = 2
        cmdRireki.Text = "▼"
        cmdRireki.UseVisualStyleBackColor = False
        '
        'cmdOut
        '
        cmdOut.BackColor = System.Drawing.SystemColors.Control
        cmdOut.Cursor = System.Windows.Forms.Cursors.Default
        cmdOut.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cmdOut.ForeColor = System.Drawing.SystemColors.ControlText
        'UPGRADE_ISSUE: プロパティ 'cmdOut.Location' は新しいコードによって割り当てられます。 ユーザー プロパティにより、アプリケーションの新しいコードにおけるコードの動作効率が落ちる (または問題が起こる) 可能性があります。 次をクリックしてください: またの詳細については、'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="3073"'
        cmdOut.Location = New System.Drawing.Point(8, 136)
        cmdOut.Name = "cmdOut"
        cmdOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdOut.Size = New System.Drawing.Size(137, 25)
        cmdOut.TabIndex = 5
        cmdOut.Text = "店頭お持帰り(&O)"
        cmdOut.UseVisualStyleBackColor = False
        '
        'txtTel
        '
        txtTel.AcceptsReturn = True
        txtTel.AllowDrop = True
        txtTel.BackColor = System.Drawing.SystemColors.Window
        txtTel.Cursor = System.Windows.Forms.Cursors.IBeam
        txtTel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        txtTel.ForeColor = System.Drawing.SystemColors.WindowText
        txtTel.ImeMode = System.Windows.Forms.ImeMode.Disable
        'UPGRADE_ISSUE: プロパティ 'txtTel.Location' は新しいコードによって割り当てられます。 ユーザー プロパティにより、アプリケーションの新しいコードにおけるコードの動作効率が落ちる (または問題が起こる) 可能性があります。 次をクリックしてください: またの詳細については、'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="3073"'
        txtTel.Location = New System.Drawing.Point(8, 24)
        txtTel.MaxLength = 13
        txtTel.Name = "txtTel"
        txtTel.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtTel.Size = New System.Drawing.Size(112, 23)
        txtTel.TabIndex = 1
        txtTel.Text = ""
        '
        'cmdCheck
        '
        cmdCheck.BackColor = System.Drawing.SystemColors.Control
        cmdCheck.Cursor = System.Windows.Forms.Cursors.Default
        cmdCheck.Enabled = False
        cmdCheck.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cmdCheck.ForeColor = System.Drawing.SystemColors.ControlText
        'UPGRADE_ISSUE: プロパティ 'cmdCheck.Location' は新しいコードによって割り当てられます。 ユーザー プロパティにより、アプリケーションの新しいコードにおけるコードの動作効率が落ちる (または問題が起こる) 可能性があります。 次をクリックしてください: またの詳細については、'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="3073"'
        cmdCheck.Location = New System.Drawing.Point(8, 104)
        cmdCheck.Name = "cmdCheck"
        cmdCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdCheck.Size = New System.Drawing.Size(137, 25)
        cmdCheck.TabIndex = 4
        cmdCheck.Text = "顧客チェック(&G)"
        cmdCheck.UseVisualStyleBackColor = False
        '
        'cmdCTI
        '
        cmdCTI.BackColor = System.Drawing.SystemColors.Control
        cmdCTI.Cursor = System.Windows.Forms.Cursors.Default
        cmdCTI.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cmdCTI.ForeColor = System.Drawing.SystemColors.ControlText
        'UPGRADE_ISSUE: プロパティ 'cmdCTI.Location' は新しいコードによって割り当てられます。 ユーザー プロパティにより、アプリケーションの新しいコードにおけるコードの動作効率が落ちる (または問題が起こる) 可能性があります。 次をクリックしてください: またの詳細については、'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="3073"'
        cmdCTI.Location = New System.Drawing.Point(8, 72)
        cmdCTI.Name = "cmdCTI"
        cmdCTI.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdCTI.Size = New System.Drawing.Size(105, 25)
        cmdCTI.TabIndex = 0
        cmdCTI.Text = "自動入力(CTI)(&T)"
        cmdCTI.UseVisualStyleBackColor = False
        '
        'lblRireki
        '
        lblRireki.BackColor = System.Drawing.SystemColors.Control
        lblRireki.Cursor = System.Windows.Forms.Cursors.Default
        lblRireki.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        lblRireki.ForeColor = System.Drawing.SystemColors.ControlText
        'UPGRADE_ISSUE: プロパティ 'lblRireki.Location' は新しいコードによって割り当てられます。 ユーザー プロパティにより、アプリケーションの新しいコードにおけるコードの動作効率が落ちる (または問題が起こる) 可能性があります。 次をクリックしてください: またの詳細については、'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="3073"'
        lblRireki.Location = New System.Drawing.Point(111, 52)
        lblRireki.Name = "lblRireki"
        lblRireki.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblRireki.Size = New System.Drawing.Size(39, 9)
        lblRireki.TabIndex = 137
        lblRireki.Text = "（履歴）"
        lblRireki.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_Label1_0
        '
        _Label1_0.BackColor = System.Drawing.SystemColors.Control
        _Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        _Label1_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        _Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        'UPGRADE_ISSUE: プロパティ '_Label1_0.Location' は新しいコードによって割り当てられます。 ユーザー プロパティにより、アプリケーションの新しいコードにおけるコードの動作効率が落ちる (または問題が起こる) 可能性があります。 次をクリックしてください: またの詳細については、'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="3073"'
        _Label1_0.Location = New System.Drawing.Point(7, 52)
        _Label1_0.Name = "_Label1_0"
        _Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        _Label1_0.Size = New System.Drawing.Size(117, 9)
        _Label1_0.TabIndex = 52
        _Label1_0.Text = "（ハイホンなしで入力）"
        '
        'frmOrder
        '
        Me.AcceptButton = cmdNoGo
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(686, 464)
        Me.ControlBox = False
        Me.Controls.Add(Frame3)
        Me.Controls.Add(Frame2)
        Me.Controls.Add(Frame1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        'UPGRADE_ISSUE: プロパティ 'Me.Location' は新しいコードによって割り当てられます。 ユーザー プロパティにより、アプリケーションの新しいコードにおけるコードの動作効率が落ちる (または問題が起こる) 可能性があります。 次をクリックしてください: またの詳細については、'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="3073"'
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "frmOrder"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "注文受付"
        Frame3.ResumeLayout(False)
        picFrame.ResumeLayout(False)
        tabM.ResumeLayout(False)
        picDraw.ResumeLayout(False)
        picGroup.ResumeLayout(False)
        picLeft.ResumeLayout(False)
        picLeft.PerformLayout()
        Frame4.ResumeLayout(False)
        fraNo.ResumeLayout(False)
        fraNo.PerformLayout()
        pic50.ResumeLayout(False)
        pic50.PerformLayout()
        Frame2.ResumeLayout(False)
        Frame2.PerformLayout()
        Frame1.ResumeLayout(False)
        Frame1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
