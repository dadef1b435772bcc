Partial Class frmOrderChange
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrderChange))
		Me._cmdMenu_20.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_20.TabIndex = 289
		Me._cmdMenu_20.Tag = "20"
		Me._cmdMenu_20.UseVisualStyleBackColor = False
		Me._cmdMenu_19.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_19.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_19.Location = New System.Drawing.Point(178, 70)
		Me._cmdMenu_19.Name = "_cmdMenu_19"
		Me._cmdMenu_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_19.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_19.TabIndex = 288
		Me._cmdMenu_19.Tag = "19"
		Me._cmdMenu_19.UseVisualStyleBackColor = False
		Me._cmdMenu_18.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_18.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_18.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_18.Location = New System.Drawing.Point(133, 70)
		Me._cmdMenu_18.Name = "_cmdMenu_18"
		Me._cmdMenu_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_18.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_18.TabIndex = 287
		Me._cmdMenu_18.Tag = "18"
		Me._cmdMenu_18.UseVisualStyleBackColor = False
		Me._cmdMenu_17.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_17.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_17.Location = New System.Drawing.Point(88, 70)
		Me._cmdMenu_17.Name = "_cmdMenu_17"
		Me._cmdMenu_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_17.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_17.TabIndex = 286
		Me._cmdMenu_17.Tag = "17"
		Me._cmdMenu_17.UseVisualStyleBackColor = False
		Me._cmdMenu_16.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_16.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_16.Location = New System.Drawing.Point(4, 70)
		Me._cmdMenu_16.Name = "_cmdMenu_16"
		Me._cmdMenu_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_16.Size = New System.Drawing.Size(82, 20)
		Me._cmdMenu_16.TabIndex = 285
		Me._cmdMenu_16.Tag = "16"
		Me._cmdMenu_16.UseVisualStyleBackColor = False
		Me._cmdMenu_6.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_6.Location = New System.Drawing.Point(4, 26)
		Me._cmdMenu_6.Name = "_cmdMenu_6"
		Me._cmdMenu_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_6.Size = New System.Drawing.Size(82, 20)
		Me._cmdMenu_6.TabIndex = 275
		Me._cmdMenu_6.Tag = "6"
		Me._cmdMenu_6.UseVisualStyleBackColor = False
		Me._cmdMenu_7.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_7.Location = New System.Drawing.Point(88, 26)
		Me._cmdMenu_7.Name = "_cmdMenu_7"
		Me._cmdMenu_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_7.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_7.TabIndex = 276
		Me._cmdMenu_7.Tag = "7"
		Me._cmdMenu_7.UseVisualStyleBackColor = False
		Me._cmdMenu_8.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_8.Location = New System.Drawing.Point(133, 26)
		Me._cmdMenu_8.Name = "_cmdMenu_8"
		Me._cmdMenu_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_8.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_8.TabIndex = 277
		Me._cmdMenu_8.Tag = "8"
		Me._cmdMenu_8.UseVisualStyleBackColor = False
		Me._cmdMenu_9.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_9.Location = New System.Drawing.Point(178, 26)
		Me._cmdMenu_9.Name = "_cmdMenu_9"
		Me._cmdMenu_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_9.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_9.TabIndex = 278
		Me._cmdMenu_9.Tag = "9"
		Me._cmdMenu_9.UseVisualStyleBackColor = False
		Me._cmdMenu_10.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_10.Location = New System.Drawing.Point(223, 26)
		Me._cmdMenu_10.Name = "_cmdMenu_10"
		Me._cmdMenu_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_10.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_10.TabIndex = 279
		Me._cmdMenu_10.Tag = "10"
		Me._cmdMenu_10.UseVisualStyleBackColor = False
		Me._cmdMenu_5.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_5.Location = New System.Drawing.Point(223, 4)
		Me._cmdMenu_5.Name = "_cmdMenu_5"
		Me._cmdMenu_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_5.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_5.TabIndex = 274
		Me._cmdMenu_5.Tag = "5"
		Me._cmdMenu_5.UseVisualStyleBackColor = False
		Me._cmdMenu_4.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_4.Location = New System.Drawing.Point(178, 4)
		Me._cmdMenu_4.Name = "_cmdMenu_4"
		Me._cmdMenu_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_4.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_4.TabIndex = 273
		Me._cmdMenu_4.Tag = "4"
		Me._cmdMenu_4.UseVisualStyleBackColor = False
		Me._cmdMenu_2.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_2.Location = New System.Drawing.Point(88, 4)
		Me._cmdMenu_2.Name = "_cmdMenu_2"
		Me._cmdMenu_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_2.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_2.TabIndex = 271
		Me._cmdMenu_2.Tag = "2"
		Me._cmdMenu_2.UseVisualStyleBackColor = False
		Me._cmdMenu_1.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_1.Location = New System.Drawing.Point(4, 4)
		Me._cmdMenu_1.Name = "_cmdMenu_1"
		Me._cmdMenu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_1.Size = New System.Drawing.Size(82, 20)
		Me._cmdMenu_1.TabIndex = 270
		Me._cmdMenu_1.Tag = "1"
		Me._cmdMenu_1.UseVisualStyleBackColor = False
		Me._cmdMenu_3.BackColor = System.Drawing.SystemColors.Control
		Me._cmdMenu_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmdMenu_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmdMenu_3.Location = New System.Drawing.Point(133, 4)
		Me._cmdMenu_3.Name = "_cmdMenu_3"
		Me._cmdMenu_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmdMenu_3.Size = New System.Drawing.Size(44, 20)
		Me._cmdMenu_3.TabIndex = 272
		Me._cmdMenu_3.Tag = "3"
		Me._cmdMenu_3.UseVisualStyleBackColor = False
		Me.vsbMain.Cursor = System.Windows.Forms.Cursors.Default
		Me.vsbMain.LargeChange = 1
		Me.vsbMain.Location = New System.Drawing.Point(268, 24)
		Me.vsbMain.Maximum = 32767
		Me.vsbMain.Name = "vsbMain"
		Me.vsbMain.Size = New System.Drawing.Size(17, 185)
		Me.vsbMain.TabIndex = 102
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(560, 425)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(81, 25)
		Me.cmdCancel.TabIndex = 17
		Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
		Me.cmdCancel.UseVisualStyleBackColor = False
		Me.cmdGo.BackColor = System.Drawing.SystemColors.Control
		Me.cmdGo.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdGo.Enabled = False
		Me.cmdGo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdGo.Location = New System.Drawing.Point(464, 425)
		Me.cmdGo.Name = "cmdGo"
		Me.cmdGo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdGo.Size = New System.Drawing.Size(81, 25)
		Me.cmdGo.TabIndex = 16
		Me.cmdGo.Text = "OK"
		Me.cmdGo.UseVisualStyleBackColor = False
		Me.lblOtu.BackColor = System.Drawing.SystemColors.Control
		Me.lblOtu.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblOtu.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblOtu.Location = New System.Drawing.Point(216, 424)
		Me.lblOtu.Name = "lblOtu"
		Me.lblOtu.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblOtu.Size = New System.Drawing.Size(225, 17)
		Me.lblOtu.TabIndex = 238
		Me.AcceptButton = CType(Me.cmdNoGo, System.Windows.Forms.IButtonControl)
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(696, 456)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.cmdGo)
		Me.Controls.Add(Me.lblOtu)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(4, 23)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmOrderChange"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "注文品目の変更"
		Me.Frame3.ResumeLayout(False)
		Me.pic50.ResumeLayout(False)
		Me.pic50.PerformLayout()
		Me.picGroup.ResumeLayout(False)
		Me.picLeft.ResumeLayout(False)
		Me.picLeft.PerformLayout()
		Me.Frame4.ResumeLayout(False)
		Me.fraNo.ResumeLayout(False)
		Me.fraNo.PerformLayout()
		Me.picFrame.ResumeLayout(False)
		Me.tabM.ResumeLayout(False)
		Me.picDraw.ResumeLayout(False)
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
