Partial Class frmOrderChange
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        '
        '_lblPoi_0
        '
        Me._lblPoi_0.Text = "00"
        '
        'cmdAdd
        '
        Me.cmdAdd.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAdd.Enabled = False
        Me.cmdAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAdd.Location = New System.Drawing.Point(304, 32)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAdd.Size = New System.Drawing.Size(81, 25)
        Me.cmdAdd.TabIndex = 3
        Me.cmdAdd.Text = "ｵﾌﾟｼｮﾝ(&A) >>"
        Me.cmdAdd.UseVisualStyleBackColor = False
        '
        'cmdNumChange
        '
        Me.cmdNumChange.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNumChange.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNumChange.Enabled = False
        Me.cmdNumChange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNumChange.Location = New System.Drawing.Point(304, 120)
        Me.cmdNumChange.Name = "cmdNumChange"
        Me.cmdNumChange.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNumChange.Size = New System.Drawing.Size(81, 25)
        Me.cmdNumChange.TabIndex = 6
        Me.cmdNumChange.Text = "変更(&C)"
        Me.cmdNumChange.UseVisualStyleBackColor = False
        '
        'cmdReset
        '
        Me.cmdReset.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReset.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReset.Enabled = False
        Me.cmdReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReset.Location = New System.Drawing.Point(304, 88)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReset.Size = New System.Drawing.Size(81, 25)
        Me.cmdReset.TabIndex = 5
        Me.cmdReset.Text = "<< ﾘｾｯﾄ(&R)"
        Me.cmdReset.UseVisualStyleBackColor = False
        '
        'cmdDel
        '
        Me.cmdDel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDel.Enabled = False
        Me.cmdDel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDel.Location = New System.Drawing.Point(304, 64)
        Me.cmdDel.Name = "cmdDel"
        Me.cmdDel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDel.Size = New System.Drawing.Size(81, 25)
        Me.cmdDel.TabIndex = 4
        Me.cmdDel.Text = "<< 削除(&D)"
        Me.cmdDel.UseVisualStyleBackColor = False
        '
        'cmdMenuSet
        '
        Me.cmdMenuSet.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMenuSet.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdMenuSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMenuSet.Location = New System.Drawing.Point(304, 160)
        Me.cmdMenuSet.Name = "cmdMenuSet"
        Me.cmdMenuSet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdMenuSet.Size = New System.Drawing.Size(81, 25)
        Me.cmdMenuSet.TabIndex = 7
        Me.cmdMenuSet.Text = "ﾒﾆｭｰ設定(&M)"
        Me.cmdMenuSet.UseVisualStyleBackColor = False
        '
        'lsvMenu
        '
        Me.lsvMenu.BackColor = System.Drawing.SystemColors.Window
        Me.lsvMenu.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lsvMenu_ColumnHeader_1, Me._lsvMenu_ColumnHeader_2, Me._lsvMenu_ColumnHeader_3})
        Me.lsvMenu.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lsvMenu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lsvMenu.FullRowSelect = True
        Me.lsvMenu.GridLines = True
        Me.lsvMenu.HideSelection = False
        Me.lsvMenu.Location = New System.Drawing.Point(392, 16)
        Me.lsvMenu.MultiSelect = False
        Me.lsvMenu.Name = "lsvMenu"
        Me.lsvMenu.Size = New System.Drawing.Size(281, 217)
        Me.lsvMenu.SmallImageList = Me.imlSmall
        Me.lsvMenu.TabIndex = 88
        Me.lsvMenu.UseCompatibleStateImageBehavior = False
        Me.lsvMenu.View = System.Windows.Forms.View.Details
        '
        '_lsvMenu_ColumnHeader_1
        '
        Me._lsvMenu_ColumnHeader_1.Text = "注文品目"
        Me._lsvMenu_ColumnHeader_1.Width = 152
        '
        '_lsvMenu_ColumnHeader_2
        '
        Me._lsvMenu_ColumnHeader_2.Text = "数量"
        Me._lsvMenu_ColumnHeader_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._lsvMenu_ColumnHeader_2.Width = 40
        '
        '_lsvMenu_ColumnHeader_3
        '
        Me._lsvMenu_ColumnHeader_3.Text = "単価"
        Me._lsvMenu_ColumnHeader_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._lsvMenu_ColumnHeader_3.Width = 70
        '
        'fraNo
        '
        Me.fraNo.BackColor = System.Drawing.SystemColors.Control
        Me.fraNo.Controls.Add(Me.txtItemNo)
        Me.fraNo.Controls.Add(Me.cmdNoGo)
        Me.fraNo.Controls.Add(Me.Label2)
        Me.fraNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraNo.Location = New System.Drawing.Point(11, 31)
        Me.fraNo.Name = "fraNo"
        Me.fraNo.Padding = New System.Windows.Forms.Padding(0)
        Me.fraNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraNo.Size = New System.Drawing.Size(273, 217)
        Me.fraNo.TabIndex = 244
        Me.fraNo.TabStop = False
        '
        'txtItemNo
        '
        Me.txtItemNo.AcceptsReturn = True
        Me.txtItemNo.BackColor = System.Drawing.SystemColors.Window
        Me.txtItemNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtItemNo.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtItemNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtItemNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtItemNo.Location = New System.Drawing.Point(88, 56)
        Me.txtItemNo.MaxLength = 8
        Me.txtItemNo.Name = "txtItemNo"
        Me.txtItemNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtItemNo.Size = New System.Drawing.Size(137, 23)
        Me.txtItemNo.TabIndex = 246
        '
        'cmdNoGo
        '
        Me.cmdNoGo.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNoGo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNoGo.Enabled = False
        Me.cmdNoGo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNoGo.Location = New System.Drawing.Point(136, 104)
        Me.cmdNoGo.Name = "cmdNoGo"
        Me.cmdNoGo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNoGo.Size = New System.Drawing.Size(89, 33)
        Me.cmdNoGo.TabIndex = 245
        Me.cmdNoGo.Text = "入力"
        Me.cmdNoGo.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(21, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(65, 17)
        Me.Label2.TabIndex = 247
        Me.Label2.Text = "商品番号："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lsvPick
        '
        Me.lsvPick.BackColor = System.Drawing.SystemColors.Window
        Me.lsvPick.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lsvPick_ColumnHeader_1, Me._lsvPick_ColumnHeader_2, Me._lsvPick_ColumnHeader_3})
        Me.lsvPick.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lsvPick.FullRowSelect = True
        Me.lsvPick.GridLines = True
        Me.lsvPick.HideSelection = False
        Me.lsvPick.Location = New System.Drawing.Point(8, 16)
        Me.lsvPick.MultiSelect = False
        Me.lsvPick.Name = "lsvPick"
        Me.lsvPick.Size = New System.Drawing.Size(287, 185)
        Me.lsvPick.SmallImageList = Me.imlSmall
        Me.lsvPick.TabIndex = 87
        Me.lsvPick.UseCompatibleStateImageBehavior = False
        Me.lsvPick.View = System.Windows.Forms.View.Details
        '
        '_lsvPick_ColumnHeader_1
        '
        Me._lsvPick_ColumnHeader_1.Text = "メニュー"
        Me._lsvPick_ColumnHeader_1.Width = 140
        '
        '_lsvPick_ColumnHeader_2
        '
        Me._lsvPick_ColumnHeader_2.Text = "カナ"
        Me._lsvPick_ColumnHeader_2.Width = 70
        '
        '_lsvPick_ColumnHeader_3
        '
        Me._lsvPick_ColumnHeader_3.Text = "単価"
        Me._lsvPick_ColumnHeader_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me._lsvPick_ColumnHeader_3.Width = 56
        '
        'picFrame
        '
        Me.picFrame.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.picFrame.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picFrame.Controls.Add(Me.tabM)
        Me.picFrame.Controls.Add(Me.picDraw)
        Me.picFrame.Controls.Add(Me.vsbMain)
        Me.picFrame.Cursor = System.Windows.Forms.Cursors.Default
        Me.picFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picFrame.Location = New System.Drawing.Point(8, 16)
        Me.picFrame.Name = "picFrame"
        Me.picFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picFrame.Size = New System.Drawing.Size(289, 335)
        Me.picFrame.TabIndex = 101
        Me.picFrame.TabStop = True
        '
        'tabM
        '
        Me.tabM.Controls.Add(Me.TabPage1)
        Me.tabM.Controls.Add(Me.TabPage2)
        Me.tabM.Controls.Add(Me.TabPage3)
        Me.tabM.Controls.Add(Me.TabPage4)
        Me.tabM.Controls.Add(Me.TabPage5)
        Me.tabM.Controls.Add(Me.TabPage6)
        Me.tabM.Controls.Add(Me.TabPage7)
        Me.tabM.Controls.Add(Me.TabPage8)
        Me.tabM.Controls.Add(Me.TabPage9)
        Me.tabM.Controls.Add(Me.TabPage10)
        Me.tabM.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tabM.Location = New System.Drawing.Point(0, 0)
        Me.tabM.Name = "tabM"
        Me.tabM.SelectedIndex = 0
        Me.tabM.Size = New System.Drawing.Size(285, 26)
        Me.tabM.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tabM.TabIndex = 167
        '
        'TabPage1
        '
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(277, 0)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ﾊﾟﾈﾙ1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(277, 0)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "ﾊﾟﾈﾙ2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(277, 0)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "ﾊﾟﾈﾙ3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(277, 0)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "ﾊﾟﾈﾙ4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(277, 0)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "ﾊﾟﾈﾙ5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(277, 0)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "ﾊﾟﾈﾙ6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(277, 0)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "ﾊﾟﾈﾙ7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(277, 0)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "ﾊﾟﾈﾙ8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'TabPage9
        '
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(277, 0)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "ﾊﾟﾈﾙ9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'TabPage10
        '
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(277, 0)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "ﾊﾟﾈﾙ10"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'picDraw
        '
        Me.picDraw.BackColor = System.Drawing.SystemColors.ControlDark
        Me.picDraw.Controls.Add(Me._cmdMenu_102)
        Me.picDraw.Controls.Add(Me._cmdMenu_103)
        Me.picDraw.Controls.Add(Me._cmdMenu_104)
        Me.picDraw.Controls.Add(Me._cmdMenu_105)
        Me.picDraw.Controls.Add(Me._cmdMenu_110)
        Me.picDraw.Controls.Add(Me._cmdMenu_109)
        Me.picDraw.Controls.Add(Me._cmdMenu_108)
        Me.picDraw.Controls.Add(Me._cmdMenu_107)
        Me.picDraw.Controls.Add(Me._cmdMenu_117)
        Me.picDraw.Controls.Add(Me._cmdMenu_118)
        Me.picDraw.Controls.Add(Me._cmdMenu_119)
        Me.picDraw.Controls.Add(Me._cmdMenu_120)
        Me.picDraw.Controls.Add(Me._cmdMenu_115)
        Me.picDraw.Controls.Add(Me._cmdMenu_114)
        Me.picDraw.Controls.Add(Me._cmdMenu_113)
        Me.picDraw.Controls.Add(Me._cmdMenu_112)
        Me.picDraw.Controls.Add(Me._cmdMenu_82)
        Me.picDraw.Controls.Add(Me._cmdMenu_83)
        Me.picDraw.Controls.Add(Me._cmdMenu_84)
        Me.picDraw.Controls.Add(Me._cmdMenu_85)
        Me.picDraw.Controls.Add(Me._cmdMenu_90)
        Me.picDraw.Controls.Add(Me._cmdMenu_89)
        Me.picDraw.Controls.Add(Me._cmdMenu_88)
        Me.picDraw.Controls.Add(Me._cmdMenu_87)
        Me.picDraw.Controls.Add(Me._cmdMenu_97)
        Me.picDraw.Controls.Add(Me._cmdMenu_98)
        Me.picDraw.Controls.Add(Me._cmdMenu_99)
        Me.picDraw.Controls.Add(Me._cmdMenu_100)
        Me.picDraw.Controls.Add(Me._cmdMenu_95)
        Me.picDraw.Controls.Add(Me._cmdMenu_94)
        Me.picDraw.Controls.Add(Me._cmdMenu_93)
        Me.picDraw.Controls.Add(Me._cmdMenu_92)
        Me.picDraw.Controls.Add(Me._cmdMenu_62)
        Me.picDraw.Controls.Add(Me._cmdMenu_63)
        Me.picDraw.Controls.Add(Me._cmdMenu_64)
        Me.picDraw.Controls.Add(Me._cmdMenu_65)
        Me.picDraw.Controls.Add(Me._cmdMenu_70)
        Me.picDraw.Controls.Add(Me._cmdMenu_69)
        Me.picDraw.Controls.Add(Me._cmdMenu_68)
        Me.picDraw.Controls.Add(Me._cmdMenu_67)
        Me.picDraw.Controls.Add(Me._cmdMenu_77)
        Me.picDraw.Controls.Add(Me._cmdMenu_78)
        Me.picDraw.Controls.Add(Me._cmdMenu_79)
        Me.picDraw.Controls.Add(Me._cmdMenu_80)
        Me.picDraw.Controls.Add(Me._cmdMenu_75)
        Me.picDraw.Controls.Add(Me._cmdMenu_74)
        Me.picDraw.Controls.Add(Me._cmdMenu_73)
        Me.picDraw.Controls.Add(Me._cmdMenu_72)
        Me.picDraw.Controls.Add(Me._cmdMenu_42)
        Me.picDraw.Controls.Add(Me._cmdMenu_43)
        Me.picDraw.Controls.Add(Me._cmdMenu_44)
        Me.picDraw.Controls.Add(Me._cmdMenu_45)
        Me.picDraw.Controls.Add(Me._cmdMenu_50)
        Me.picDraw.Controls.Add(Me._cmdMenu_49)
        Me.picDraw.Controls.Add(Me._cmdMenu_48)
        Me.picDraw.Controls.Add(Me._cmdMenu_47)
        Me.picDraw.Controls.Add(Me._cmdMenu_57)
        Me.picDraw.Controls.Add(Me._cmdMenu_58)
        Me.picDraw.Controls.Add(Me._cmdMenu_59)
        Me.picDraw.Controls.Add(Me._cmdMenu_60)
        Me.picDraw.Controls.Add(Me._cmdMenu_55)
        Me.picDraw.Controls.Add(Me._cmdMenu_54)
        Me.picDraw.Controls.Add(Me._cmdMenu_53)
        Me.picDraw.Controls.Add(Me._cmdMenu_52)
        Me.picDraw.Controls.Add(Me._cmdMenu_22)
        Me.picDraw.Controls.Add(Me._cmdMenu_23)
        Me.picDraw.Controls.Add(Me._cmdMenu_24)
        Me.picDraw.Controls.Add(Me._cmdMenu_25)
        Me.picDraw.Controls.Add(Me._cmdMenu_30)
        Me.picDraw.Controls.Add(Me._cmdMenu_29)
        Me.picDraw.Controls.Add(Me._cmdMenu_28)
        Me.picDraw.Controls.Add(Me._cmdMenu_27)
        Me.picDraw.Controls.Add(Me._cmdMenu_37)
        Me.picDraw.Controls.Add(Me._cmdMenu_38)
        Me.picDraw.Controls.Add(Me._cmdMenu_39)
        Me.picDraw.Controls.Add(Me._cmdMenu_40)
        Me.picDraw.Controls.Add(Me._cmdMenu_35)
        Me.picDraw.Controls.Add(Me._cmdMenu_34)
        Me.picDraw.Controls.Add(Me._cmdMenu_33)
        Me.picDraw.Controls.Add(Me._cmdMenu_32)
        Me.picDraw.Controls.Add(Me._cmdMenu_116)
        Me.picDraw.Controls.Add(Me._cmdMenu_106)
        Me.picDraw.Controls.Add(Me._cmdMenu_111)
        Me.picDraw.Controls.Add(Me._cmdMenu_101)
        Me.picDraw.Controls.Add(Me._cmdMenu_91)
        Me.picDraw.Controls.Add(Me._cmdMenu_96)
        Me.picDraw.Controls.Add(Me._cmdMenu_81)
        Me.picDraw.Controls.Add(Me._cmdMenu_86)
        Me.picDraw.Controls.Add(Me._cmdMenu_71)
        Me.picDraw.Controls.Add(Me._cmdMenu_76)
        Me.picDraw.Controls.Add(Me._cmdMenu_61)
        Me.picDraw.Controls.Add(Me._cmdMenu_66)
        Me.picDraw.Controls.Add(Me._cmdMenu_51)
        Me.picDraw.Controls.Add(Me._cmdMenu_56)
        Me.picDraw.Controls.Add(Me._cmdMenu_41)
        Me.picDraw.Controls.Add(Me._cmdMenu_46)
        Me.picDraw.Controls.Add(Me._cmdMenu_31)
        Me.picDraw.Controls.Add(Me._cmdMenu_36)
        Me.picDraw.Controls.Add(Me._cmdMenu_21)
        Me.picDraw.Controls.Add(Me._cmdMenu_26)
        Me.picDraw.Controls.Add(Me._cmdMenu_11)
        Me.picDraw.Controls.Add(Me._cmdMenu_12)
        Me.picDraw.Controls.Add(Me._cmdMenu_13)
        Me.picDraw.Controls.Add(Me._cmdMenu_14)
        Me.picDraw.Controls.Add(Me._cmdMenu_15)
        Me.picDraw.Controls.Add(Me._cmdMenu_20)
        Me.picDraw.Controls.Add(Me._cmdMenu_19)
        Me.picDraw.Controls.Add(Me._cmdMenu_18)
        Me.picDraw.Controls.Add(Me._cmdMenu_17)
        Me.picDraw.Controls.Add(Me._cmdMenu_16)
        Me.picDraw.Controls.Add(Me._cmdMenu_6)
        Me.picDraw.Controls.Add(Me._cmdMenu_7)
        Me.picDraw.Controls.Add(Me._cmdMenu_8)
        Me.picDraw.Controls.Add(Me._cmdMenu_9)
        Me.picDraw.Controls.Add(Me._cmdMenu_10)
        Me.picDraw.Controls.Add(Me._cmdMenu_5)
        Me.picDraw.Controls.Add(Me._cmdMenu_4)
        Me.picDraw.Controls.Add(Me._cmdMenu_2)
        Me.picDraw.Controls.Add(Me._cmdMenu_1)
        Me.picDraw.Controls.Add(Me._cmdMenu_3)
        Me.picDraw.Cursor = System.Windows.Forms.Cursors.Default
        Me.picDraw.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picDraw.Location = New System.Drawing.Point(0, 40)
        Me.picDraw.Name = "picDraw"
        Me.picDraw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picDraw.Size = New System.Drawing.Size(271, 560)
        Me.picDraw.TabIndex = 103
        Me.picDraw.TabStop = True
        '
        '_cmdMenu_102
        '
        Me._cmdMenu_102.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_102.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_102.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_102.Location = New System.Drawing.Point(88, 444)
        Me._cmdMenu_102.Name = "_cmdMenu_102"
        Me._cmdMenu_102.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_102.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_102.TabIndex = 371
        Me._cmdMenu_102.Tag = "102"
        Me._cmdMenu_102.UseVisualStyleBackColor = False
        '
        '_cmdMenu_103
        '
        Me._cmdMenu_103.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_103.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_103.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_103.Location = New System.Drawing.Point(133, 444)
        Me._cmdMenu_103.Name = "_cmdMenu_103"
        Me._cmdMenu_103.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_103.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_103.TabIndex = 372
        Me._cmdMenu_103.Tag = "103"
        Me._cmdMenu_103.UseVisualStyleBackColor = False
        '
        '_cmdMenu_104
        '
        Me._cmdMenu_104.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_104.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_104.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_104.Location = New System.Drawing.Point(178, 444)
        Me._cmdMenu_104.Name = "_cmdMenu_104"
        Me._cmdMenu_104.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_104.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_104.TabIndex = 373
        Me._cmdMenu_104.Tag = "104"
        Me._cmdMenu_104.UseVisualStyleBackColor = False
        '
        '_cmdMenu_105
        '
        Me._cmdMenu_105.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_105.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_105.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_105.Location = New System.Drawing.Point(223, 444)
        Me._cmdMenu_105.Name = "_cmdMenu_105"
        Me._cmdMenu_105.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_105.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_105.TabIndex = 374
        Me._cmdMenu_105.Tag = "105"
        Me._cmdMenu_105.UseVisualStyleBackColor = False
        '
        '_cmdMenu_110
        '
        Me._cmdMenu_110.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_110.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_110.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_110.Location = New System.Drawing.Point(223, 466)
        Me._cmdMenu_110.Name = "_cmdMenu_110"
        Me._cmdMenu_110.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_110.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_110.TabIndex = 379
        Me._cmdMenu_110.Tag = "110"
        Me._cmdMenu_110.UseVisualStyleBackColor = False
        '
        '_cmdMenu_109
        '
        Me._cmdMenu_109.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_109.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_109.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_109.Location = New System.Drawing.Point(178, 466)
        Me._cmdMenu_109.Name = "_cmdMenu_109"
        Me._cmdMenu_109.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_109.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_109.TabIndex = 378
        Me._cmdMenu_109.Tag = "109"
        Me._cmdMenu_109.UseVisualStyleBackColor = False
        '
        '_cmdMenu_108
        '
        Me._cmdMenu_108.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_108.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_108.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_108.Location = New System.Drawing.Point(133, 466)
        Me._cmdMenu_108.Name = "_cmdMenu_108"
        Me._cmdMenu_108.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_108.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_108.TabIndex = 377
        Me._cmdMenu_108.Tag = "108"
        Me._cmdMenu_108.UseVisualStyleBackColor = False
        '
        '_cmdMenu_107
        '
        Me._cmdMenu_107.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_107.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_107.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_107.Location = New System.Drawing.Point(88, 466)
        Me._cmdMenu_107.Name = "_cmdMenu_107"
        Me._cmdMenu_107.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_107.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_107.TabIndex = 376
        Me._cmdMenu_107.Tag = "107"
        Me._cmdMenu_107.UseVisualStyleBackColor = False
        '
        '_cmdMenu_117
        '
        Me._cmdMenu_117.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_117.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_117.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_117.Location = New System.Drawing.Point(88, 510)
        Me._cmdMenu_117.Name = "_cmdMenu_117"
        Me._cmdMenu_117.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_117.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_117.TabIndex = 386
        Me._cmdMenu_117.Tag = "117"
        Me._cmdMenu_117.UseVisualStyleBackColor = False
        '
        '_cmdMenu_118
        '
        Me._cmdMenu_118.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_118.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_118.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_118.Location = New System.Drawing.Point(133, 510)
        Me._cmdMenu_118.Name = "_cmdMenu_118"
        Me._cmdMenu_118.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_118.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_118.TabIndex = 387
        Me._cmdMenu_118.Tag = "118"
        Me._cmdMenu_118.UseVisualStyleBackColor = False
        '
        '_cmdMenu_119
        '
        Me._cmdMenu_119.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_119.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_119.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_119.Location = New System.Drawing.Point(178, 510)
        Me._cmdMenu_119.Name = "_cmdMenu_119"
        Me._cmdMenu_119.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_119.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_119.TabIndex = 388
        Me._cmdMenu_119.Tag = "119"
        Me._cmdMenu_119.UseVisualStyleBackColor = False
        '
        '_cmdMenu_120
        '
        Me._cmdMenu_120.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_120.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_120.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_120.Location = New System.Drawing.Point(223, 510)
        Me._cmdMenu_120.Name = "_cmdMenu_120"
        Me._cmdMenu_120.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_120.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_120.TabIndex = 389
        Me._cmdMenu_120.Tag = "120"
        Me._cmdMenu_120.UseVisualStyleBackColor = False
        '
        '_cmdMenu_115
        '
        Me._cmdMenu_115.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_115.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_115.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_115.Location = New System.Drawing.Point(223, 488)
        Me._cmdMenu_115.Name = "_cmdMenu_115"
        Me._cmdMenu_115.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_115.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_115.TabIndex = 384
        Me._cmdMenu_115.Tag = "115"
        Me._cmdMenu_115.UseVisualStyleBackColor = False
        '
        '_cmdMenu_114
        '
        Me._cmdMenu_114.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_114.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_114.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_114.Location = New System.Drawing.Point(178, 488)
        Me._cmdMenu_114.Name = "_cmdMenu_114"
        Me._cmdMenu_114.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_114.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_114.TabIndex = 383
        Me._cmdMenu_114.Tag = "114"
        Me._cmdMenu_114.UseVisualStyleBackColor = False
        '
        '_cmdMenu_113
        '
        Me._cmdMenu_113.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_113.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_113.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_113.Location = New System.Drawing.Point(133, 488)
        Me._cmdMenu_113.Name = "_cmdMenu_113"
        Me._cmdMenu_113.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_113.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_113.TabIndex = 382
        Me._cmdMenu_113.Tag = "113"
        Me._cmdMenu_113.UseVisualStyleBackColor = False
        '
        '_cmdMenu_112
        '
        Me._cmdMenu_112.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_112.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_112.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_112.Location = New System.Drawing.Point(88, 488)
        Me._cmdMenu_112.Name = "_cmdMenu_112"
        Me._cmdMenu_112.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_112.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_112.TabIndex = 381
        Me._cmdMenu_112.Tag = "112"
        Me._cmdMenu_112.UseVisualStyleBackColor = False
        '
        '_cmdMenu_82
        '
        Me._cmdMenu_82.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_82.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_82.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_82.Location = New System.Drawing.Point(88, 356)
        Me._cmdMenu_82.Name = "_cmdMenu_82"
        Me._cmdMenu_82.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_82.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_82.TabIndex = 351
        Me._cmdMenu_82.Tag = "82"
        Me._cmdMenu_82.UseVisualStyleBackColor = False
        '
        '_cmdMenu_83
        '
        Me._cmdMenu_83.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_83.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_83.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_83.Location = New System.Drawing.Point(133, 356)
        Me._cmdMenu_83.Name = "_cmdMenu_83"
        Me._cmdMenu_83.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_83.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_83.TabIndex = 352
        Me._cmdMenu_83.Tag = "83"
        Me._cmdMenu_83.UseVisualStyleBackColor = False
        '
        '_cmdMenu_84
        '
        Me._cmdMenu_84.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_84.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_84.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_84.Location = New System.Drawing.Point(178, 356)
        Me._cmdMenu_84.Name = "_cmdMenu_84"
        Me._cmdMenu_84.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_84.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_84.TabIndex = 353
        Me._cmdMenu_84.Tag = "84"
        Me._cmdMenu_84.UseVisualStyleBackColor = False
        '
        '_cmdMenu_85
        '
        Me._cmdMenu_85.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_85.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_85.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_85.Location = New System.Drawing.Point(223, 356)
        Me._cmdMenu_85.Name = "_cmdMenu_85"
        Me._cmdMenu_85.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_85.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_85.TabIndex = 354
        Me._cmdMenu_85.Tag = "85"
        Me._cmdMenu_85.UseVisualStyleBackColor = False
        '
        '_cmdMenu_90
        '
        Me._cmdMenu_90.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_90.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_90.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_90.Location = New System.Drawing.Point(223, 378)
        Me._cmdMenu_90.Name = "_cmdMenu_90"
        Me._cmdMenu_90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_90.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_90.TabIndex = 359
        Me._cmdMenu_90.Tag = "90"
        Me._cmdMenu_90.UseVisualStyleBackColor = False
        '
        '_cmdMenu_89
        '
        Me._cmdMenu_89.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_89.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_89.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_89.Location = New System.Drawing.Point(178, 378)
        Me._cmdMenu_89.Name = "_cmdMenu_89"
        Me._cmdMenu_89.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_89.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_89.TabIndex = 358
        Me._cmdMenu_89.Tag = "89"
        Me._cmdMenu_89.UseVisualStyleBackColor = False
        '
        '_cmdMenu_88
        '
        Me._cmdMenu_88.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_88.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_88.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_88.Location = New System.Drawing.Point(133, 378)
        Me._cmdMenu_88.Name = "_cmdMenu_88"
        Me._cmdMenu_88.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_88.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_88.TabIndex = 357
        Me._cmdMenu_88.Tag = "88"
        Me._cmdMenu_88.UseVisualStyleBackColor = False
        '
        '_cmdMenu_87
        '
        Me._cmdMenu_87.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_87.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_87.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_87.Location = New System.Drawing.Point(88, 378)
        Me._cmdMenu_87.Name = "_cmdMenu_87"
        Me._cmdMenu_87.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_87.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_87.TabIndex = 356
        Me._cmdMenu_87.Tag = "87"
        Me._cmdMenu_87.UseVisualStyleBackColor = False
        '
        '_cmdMenu_97
        '
        Me._cmdMenu_97.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_97.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_97.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_97.Location = New System.Drawing.Point(88, 422)
        Me._cmdMenu_97.Name = "_cmdMenu_97"
        Me._cmdMenu_97.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_97.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_97.TabIndex = 366
        Me._cmdMenu_97.Tag = "97"
        Me._cmdMenu_97.UseVisualStyleBackColor = False
        '
        '_cmdMenu_98
        '
        Me._cmdMenu_98.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_98.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_98.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_98.Location = New System.Drawing.Point(133, 422)
        Me._cmdMenu_98.Name = "_cmdMenu_98"
        Me._cmdMenu_98.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_98.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_98.TabIndex = 367
        Me._cmdMenu_98.Tag = "98"
        Me._cmdMenu_98.UseVisualStyleBackColor = False
        '
        '_cmdMenu_99
        '
        Me._cmdMenu_99.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_99.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_99.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_99.Location = New System.Drawing.Point(178, 422)
        Me._cmdMenu_99.Name = "_cmdMenu_99"
        Me._cmdMenu_99.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_99.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_99.TabIndex = 368
        Me._cmdMenu_99.Tag = "99"
        Me._cmdMenu_99.UseVisualStyleBackColor = False
        '
        '_cmdMenu_100
        '
        Me._cmdMenu_100.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_100.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_100.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_100.Location = New System.Drawing.Point(223, 422)
        Me._cmdMenu_100.Name = "_cmdMenu_100"
        Me._cmdMenu_100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_100.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_100.TabIndex = 369
        Me._cmdMenu_100.Tag = "100"
        Me._cmdMenu_100.UseVisualStyleBackColor = False
        '
        '_cmdMenu_95
        '
        Me._cmdMenu_95.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_95.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_95.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_95.Location = New System.Drawing.Point(223, 400)
        Me._cmdMenu_95.Name = "_cmdMenu_95"
        Me._cmdMenu_95.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_95.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_95.TabIndex = 364
        Me._cmdMenu_95.Tag = "95"
        Me._cmdMenu_95.UseVisualStyleBackColor = False
        '
        '_cmdMenu_94
        '
        Me._cmdMenu_94.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_94.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_94.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_94.Location = New System.Drawing.Point(178, 400)
        Me._cmdMenu_94.Name = "_cmdMenu_94"
        Me._cmdMenu_94.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_94.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_94.TabIndex = 363
        Me._cmdMenu_94.Tag = "94"
        Me._cmdMenu_94.UseVisualStyleBackColor = False
        '
        '_cmdMenu_93
        '
        Me._cmdMenu_93.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_93.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_93.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_93.Location = New System.Drawing.Point(133, 400)
        Me._cmdMenu_93.Name = "_cmdMenu_93"
        Me._cmdMenu_93.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_93.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_93.TabIndex = 362
        Me._cmdMenu_93.Tag = "93"
        Me._cmdMenu_93.UseVisualStyleBackColor = False
        '
        '_cmdMenu_92
        '
        Me._cmdMenu_92.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_92.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_92.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_92.Location = New System.Drawing.Point(88, 400)
        Me._cmdMenu_92.Name = "_cmdMenu_92"
        Me._cmdMenu_92.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_92.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_92.TabIndex = 361
        Me._cmdMenu_92.Tag = "92"
        Me._cmdMenu_92.UseVisualStyleBackColor = False
        '
        '_cmdMenu_62
        '
        Me._cmdMenu_62.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_62.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_62.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_62.Location = New System.Drawing.Point(88, 268)
        Me._cmdMenu_62.Name = "_cmdMenu_62"
        Me._cmdMenu_62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_62.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_62.TabIndex = 331
        Me._cmdMenu_62.Tag = "62"
        Me._cmdMenu_62.UseVisualStyleBackColor = False
        '
        '_cmdMenu_63
        '
        Me._cmdMenu_63.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_63.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_63.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_63.Location = New System.Drawing.Point(133, 268)
        Me._cmdMenu_63.Name = "_cmdMenu_63"
        Me._cmdMenu_63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_63.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_63.TabIndex = 332
        Me._cmdMenu_63.Tag = "63"
        Me._cmdMenu_63.UseVisualStyleBackColor = False
        '
        '_cmdMenu_64
        '
        Me._cmdMenu_64.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_64.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_64.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_64.Location = New System.Drawing.Point(178, 268)
        Me._cmdMenu_64.Name = "_cmdMenu_64"
        Me._cmdMenu_64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_64.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_64.TabIndex = 333
        Me._cmdMenu_64.Tag = "64"
        Me._cmdMenu_64.UseVisualStyleBackColor = False
        '
        '_cmdMenu_65
        '
        Me._cmdMenu_65.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_65.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_65.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_65.Location = New System.Drawing.Point(223, 268)
        Me._cmdMenu_65.Name = "_cmdMenu_65"
        Me._cmdMenu_65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_65.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_65.TabIndex = 334
        Me._cmdMenu_65.Tag = "65"
        Me._cmdMenu_65.UseVisualStyleBackColor = False
        '
        '_cmdMenu_70
        '
        Me._cmdMenu_70.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_70.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_70.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_70.Location = New System.Drawing.Point(223, 290)
        Me._cmdMenu_70.Name = "_cmdMenu_70"
        Me._cmdMenu_70.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_70.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_70.TabIndex = 339
        Me._cmdMenu_70.Tag = "70"
        Me._cmdMenu_70.UseVisualStyleBackColor = False
        '
        '_cmdMenu_69
        '
        Me._cmdMenu_69.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_69.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_69.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_69.Location = New System.Drawing.Point(178, 290)
        Me._cmdMenu_69.Name = "_cmdMenu_69"
        Me._cmdMenu_69.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_69.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_69.TabIndex = 338
        Me._cmdMenu_69.Tag = "69"
        Me._cmdMenu_69.UseVisualStyleBackColor = False
        '
        '_cmdMenu_68
        '
        Me._cmdMenu_68.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_68.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_68.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_68.Location = New System.Drawing.Point(133, 290)
        Me._cmdMenu_68.Name = "_cmdMenu_68"
        Me._cmdMenu_68.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_68.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_68.TabIndex = 337
        Me._cmdMenu_68.Tag = "68"
        Me._cmdMenu_68.UseVisualStyleBackColor = False
        '
        '_cmdMenu_67
        '
        Me._cmdMenu_67.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_67.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_67.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_67.Location = New System.Drawing.Point(88, 290)
        Me._cmdMenu_67.Name = "_cmdMenu_67"
        Me._cmdMenu_67.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_67.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_67.TabIndex = 336
        Me._cmdMenu_67.Tag = "67"
        Me._cmdMenu_67.UseVisualStyleBackColor = False
        '
        '_cmdMenu_77
        '
        Me._cmdMenu_77.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_77.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_77.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_77.Location = New System.Drawing.Point(88, 334)
        Me._cmdMenu_77.Name = "_cmdMenu_77"
        Me._cmdMenu_77.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_77.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_77.TabIndex = 346
        Me._cmdMenu_77.Tag = "77"
        Me._cmdMenu_77.UseVisualStyleBackColor = False
        '
        '_cmdMenu_78
        '
        Me._cmdMenu_78.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_78.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_78.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_78.Location = New System.Drawing.Point(133, 334)
        Me._cmdMenu_78.Name = "_cmdMenu_78"
        Me._cmdMenu_78.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_78.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_78.TabIndex = 347
        Me._cmdMenu_78.Tag = "78"
        Me._cmdMenu_78.UseVisualStyleBackColor = False
        '
        '_cmdMenu_79
        '
        Me._cmdMenu_79.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_79.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_79.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_79.Location = New System.Drawing.Point(178, 334)
        Me._cmdMenu_79.Name = "_cmdMenu_79"
        Me._cmdMenu_79.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_79.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_79.TabIndex = 348
        Me._cmdMenu_79.Tag = "79"
        Me._cmdMenu_79.UseVisualStyleBackColor = False
        '
        '_cmdMenu_80
        '
        Me._cmdMenu_80.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_80.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_80.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_80.Location = New System.Drawing.Point(223, 334)
        Me._cmdMenu_80.Name = "_cmdMenu_80"
        Me._cmdMenu_80.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_80.Size = New System.Drawing.Size(44, 20)
        Me._cmdMenu_80.TabIndex = 349
        Me._cmdMenu_80.Tag = "80"
        Me._cmdMenu_80.UseVisualStyleBackColor = False
        '
        '_cmdMenu_75
        '
        Me._cmdMenu_75.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_75.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_75.ForeColor = System.Drawing.SystemColors.ControlText
    End Sub
#End Region
End Class
