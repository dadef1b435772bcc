Partial Class frmChSales
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChSales))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me._dtpTimeE_3 = New System.Windows.Forms.DateTimePicker
        Me._dtpTimeS_3 = New System.Windows.Forms.DateTimePicker
        Me._dtpTimeE_2 = New System.Windows.Forms.DateTimePicker
        Me.picSideView = New System.Windows.Forms.Panel
        Me._dtpTimeS_2 = New System.Windows.Forms.DateTimePicker
        Me._dtpTimeE_1 = New System.Windows.Forms.DateTimePicker
        Me._dtpTimeS_1 = New System.Windows.Forms.DateTimePicker
        Me._optTime_2 = New System.Windows.Forms.RadioButton
        Me._optTime_3 = New System.Windows.Forms.RadioButton
        Me._optTime_0 = New System.Windows.Forms.RadioButton
        Me._optTime_1 = New System.Windows.Forms.RadioButton
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.sstSearch = New System.Windows.Forms.TabControl
        Me._sstSearch_TabPage0 = New System.Windows.Forms.TabPage
        Me.cboYear = New System.Windows.Forms.ComboBox
        Me.cmdAll = New System.Windows.Forms.Button
        Me._chkMonth_12 = New System.Windows.Forms.CheckBox
        Me._chkMonth_11 = New System.Windows.Forms.CheckBox
        Me._chkMonth_10 = New System.Windows.Forms.CheckBox
        Me._chkMonth_9 = New System.Windows.Forms.CheckBox
        Me._chkMonth_8 = New System.Windows.Forms.CheckBox
        Me._chkMonth_7 = New System.Windows.Forms.CheckBox
        Me._chkMonth_6 = New System.Windows.Forms.CheckBox
        Me._chkMonth_5 = New System.Windows.Forms.CheckBox
        Me._chkMonth_4 = New System.Windows.Forms.CheckBox
        Me._chkMonth_3 = New System.Windows.Forms.CheckBox
        Me._chkMonth_2 = New System.Windows.Forms.CheckBox
        Me._chkMonth_1 = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me._sstSearch_TabPage1 = New System.Windows.Forms.TabPage
        Me._dtpDate_1 = New System.Windows.Forms.DateTimePicker
        Me._dtpDate_0 = New System.Windows.Forms.DateTimePicker
        Me.Label16 = New System.Windows.Forms.Label
        Me._sstSearch_TabPage2 = New System.Windows.Forms.TabPage
        Me.cmdToday = New System.Windows.Forms.Button
        Me.cmdBack = New System.Windows.Forms.Button
        Me._dtpDate_2 = New System.Windows.Forms.DateTimePicker
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdClip = New System.Windows.Forms.Button
        Me.picCh = New System.Windows.Forms.Panel
        Me.chSales = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.cmdGo = New System.Windows.Forms.Button
        Me.cboSyu = New System.Windows.Forms.ComboBox
        Me.lblKikan = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.lsvYoubi = New System.Windows.Forms.ListView
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lsvRank = New System.Windows.Forms.ListView
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lsvHinmoku = New System.Windows.Forms.ListView
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lsvMonth = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lsvTime = New System.Windows.Forms.ListView
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lsvDay = New System.Windows.Forms.ListView
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lsvZip = New System.Windows.Forms.ListView
        Me.Frame1.SuspendLayout()
        Me.picSideView.SuspendLayout()
        Me.sstSearch.SuspendLayout()
        Me._sstSearch_TabPage0.SuspendLayout()
        Me._sstSearch_TabPage1.SuspendLayout()
        Me._sstSearch_TabPage2.SuspendLayout()
        Me.picCh.SuspendLayout()
        CType(Me.chSales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._dtpTimeE_3)
        Me.Frame1.Controls.Add(Me._dtpTimeS_3)
        Me.Frame1.Controls.Add(Me._dtpTimeE_2)
        Me.Frame1.Controls.Add(Me._dtpTimeS_2)
        Me.Frame1.Controls.Add(Me._dtpTimeE_1)
        Me.Frame1.Controls.Add(Me._dtpTimeS_1)
        Me.Frame1.Controls.Add(Me._optTime_2)
        Me.Frame1.Controls.Add(Me._optTime_3)
        Me.Frame1.Controls.Add(Me._optTime_0)
        Me.Frame1.Controls.Add(Me._optTime_1)
        Me.Frame1.Controls.Add(Me.Label19)
        Me.Frame1.Controls.Add(Me.Label18)
        Me.Frame1.Controls.Add(Me.Label17)
        Me.Frame1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(3, 56)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(540, 58)
        Me.Frame1.TabIndex = 243
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "時間指定："
        '
        '_dtpTimeE_3
        '
        Me._dtpTimeE_3.CustomFormat = "HH:mm"
        Me._dtpTimeE_3.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._dtpTimeE_3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me._dtpTimeE_3.Location = New System.Drawing.Point(473, 32)
        Me._dtpTimeE_3.Name = "_dtpTimeE_3"
        Me._dtpTimeE_3.ShowUpDown = True
        Me._dtpTimeE_3.Size = New System.Drawing.Size(55, 21)
        Me._dtpTimeE_3.TabIndex = 252
        Me._dtpTimeE_3.Tag = "3"
        '
        '_dtpTimeS_3
        '
        Me._dtpTimeS_3.CustomFormat = "HH:mm"
        Me._dtpTimeS_3.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._dtpTimeS_3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me._dtpTimeS_3.Location = New System.Drawing.Point(400, 32)
        Me._dtpTimeS_3.Name = "_dtpTimeS_3"
        Me._dtpTimeS_3.ShowUpDown = True
        Me._dtpTimeS_3.Size = New System.Drawing.Size(55, 21)
        Me._dtpTimeS_3.TabIndex = 251
        Me._dtpTimeS_3.Tag = "3"
        '
        '_dtpTimeE_2
        '
        Me._dtpTimeE_2.CustomFormat = "HH:mm"
        Me._dtpTimeE_2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._dtpTimeE_2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me._dtpTimeE_2.Location = New System.Drawing.Point(320, 32)
        Me._dtpTimeE_2.Name = "_dtpTimeE_2"
        Me._dtpTimeE_2.ShowUpDown = True
        Me._dtpTimeE_2.Size = New System.Drawing.Size(55, 21)
        Me._dtpTimeE_2.TabIndex = 250
        Me._dtpTimeE_2.Tag = "2"
        '
        'picSideView
        '
        Me.picSideView.Controls.Add(Me.lsvZip)
        Me.picSideView.Controls.Add(Me.lsvRank)
        Me.picSideView.Controls.Add(Me.lsvYoubi)
        Me.picSideView.Controls.Add(Me.lsvHinmoku)
        Me.picSideView.Controls.Add(Me.lsvDay)
        Me.picSideView.Controls.Add(Me.lsvMonth)
        Me.picSideView.Controls.Add(Me.lsvTime)
        Me.picSideView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picSideView.Location = New System.Drawing.Point(481, 148)
        Me.picSideView.Name = "picSideView"
        Me.picSideView.Size = New System.Drawing.Size(205, 316)
        Me.picSideView.TabIndex = 255
        '
        '_dtpTimeS_2
        '
        Me._dtpTimeS_2.CustomFormat = "HH:mm"
        Me._dtpTimeS_2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._dtpTimeS_2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me._dtpTimeS_2.Location = New System.Drawing.Point(247, 32)
        Me._dtpTimeS_2.Name = "_dtpTimeS_2"
        Me._dtpTimeS_2.ShowUpDown = True
        Me._dtpTimeS_2.Size = New System.Drawing.Size(55, 21)
        Me._dtpTimeS_2.TabIndex = 249
        Me._dtpTimeS_2.Tag = "2"
        '
        '_dtpTimeE_1
        '
        Me._dtpTimeE_1.CustomFormat = "HH:mm"
        Me._dtpTimeE_1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._dtpTimeE_1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me._dtpTimeE_1.Location = New System.Drawing.Point(167, 32)
        Me._dtpTimeE_1.Name = "_dtpTimeE_1"
        Me._dtpTimeE_1.ShowUpDown = True
        Me._dtpTimeE_1.Size = New System.Drawing.Size(55, 21)
        Me._dtpTimeE_1.TabIndex = 248
        Me._dtpTimeE_1.Tag = "1"
        '
        '_dtpTimeS_1
        '
        Me._dtpTimeS_1.CustomFormat = "HH:mm"
        Me._dtpTimeS_1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._dtpTimeS_1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me._dtpTimeS_1.Location = New System.Drawing.Point(94, 32)
        Me._dtpTimeS_1.Name = "_dtpTimeS_1"
        Me._dtpTimeS_1.ShowUpDown = True
        Me._dtpTimeS_1.Size = New System.Drawing.Size(55, 21)
        Me._dtpTimeS_1.TabIndex = 247
        Me._dtpTimeS_1.Tag = "1"
        '
        '_optTime_2
        '
        Me._optTime_2.BackColor = System.Drawing.SystemColors.Control
        Me._optTime_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optTime_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optTime_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optTime_2.Location = New System.Drawing.Point(232, 14)
        Me._optTime_2.Name = "_optTime_2"
        Me._optTime_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optTime_2.Size = New System.Drawing.Size(81, 17)
        Me._optTime_2.TabIndex = 16
        Me._optTime_2.TabStop = True
        Me._optTime_2.Tag = "2"
        Me._optTime_2.Text = "指定時間２"
        Me._optTime_2.UseVisualStyleBackColor = False
        '
        '_optTime_3
        '
        Me._optTime_3.BackColor = System.Drawing.SystemColors.Control
        Me._optTime_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._optTime_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optTime_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optTime_3.Location = New System.Drawing.Point(384, 14)
        Me._optTime_3.Name = "_optTime_3"
        Me._optTime_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optTime_3.Size = New System.Drawing.Size(81, 17)
        Me._optTime_3.TabIndex = 17
        Me._optTime_3.TabStop = True
        Me._optTime_3.Tag = "3"
        Me._optTime_3.Text = "指定時間３"
        Me._optTime_3.UseVisualStyleBackColor = False
        '
        '_optTime_0
        '
        Me._optTime_0.BackColor = System.Drawing.SystemColors.Control
        Me._optTime_0.Checked = True
        Me._optTime_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optTime_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optTime_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optTime_0.Location = New System.Drawing.Point(16, 14)
        Me._optTime_0.Name = "_optTime_0"
        Me._optTime_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optTime_0.Size = New System.Drawing.Size(49, 17)
        Me._optTime_0.TabIndex = 14
        Me._optTime_0.TabStop = True
        Me._optTime_0.Tag = "0"
        Me._optTime_0.Text = "終日"
        Me._optTime_0.UseVisualStyleBackColor = False
        '
        '_optTime_1
        '
        Me._optTime_1.BackColor = System.Drawing.SystemColors.Control
        Me._optTime_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optTime_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._optTime_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optTime_1.Location = New System.Drawing.Point(80, 14)
        Me._optTime_1.Name = "_optTime_1"
        Me._optTime_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optTime_1.Size = New System.Drawing.Size(81, 17)
        Me._optTime_1.TabIndex = 15
        Me._optTime_1.TabStop = True
        Me._optTime_1.Tag = "1"
        Me._optTime_1.Text = "指定時間１"
        Me._optTime_1.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(150, 37)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(17, 9)
        Me.Label19.TabIndex = 246
        Me.Label19.Text = "～"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(303, 37)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(17, 9)
        Me.Label18.TabIndex = 245
        Me.Label18.Text = "～"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(455, 37)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(17, 9)
        Me.Label17.TabIndex = 244
        Me.Label17.Text = "～"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'sstSearch
        '
        Me.sstSearch.Controls.Add(Me._sstSearch_TabPage0)
        Me.sstSearch.Controls.Add(Me._sstSearch_TabPage1)
        Me.sstSearch.Controls.Add(Me._sstSearch_TabPage2)
        Me.sstSearch.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.sstSearch.ItemSize = New System.Drawing.Size(42, 18)
        Me.sstSearch.Location = New System.Drawing.Point(3, 3)
        Me.sstSearch.Name = "sstSearch"
        Me.sstSearch.SelectedIndex = 0
        Me.sstSearch.Size = New System.Drawing.Size(553, 142)
        Me.sstSearch.TabIndex = 239
        '
        '_sstSearch_TabPage0
        '
        Me._sstSearch_TabPage0.Controls.Add(Me.cboYear)
        Me._sstSearch_TabPage0.Controls.Add(Me.cmdAll)
        Me._sstSearch_TabPage0.Controls.Add(Me.Frame1)
        Me._sstSearch_TabPage0.Controls.Add(Me._chkMonth_12)
        Me._sstSearch_TabPage0.Controls.Add(Me._chkMonth_11)
        Me._sstSearch_TabPage0.Controls.Add(Me._chkMonth_10)
        Me._sstSearch_TabPage0.Controls.Add(Me._chkMonth_9)
        Me._sstSearch_TabPage0.Controls.Add(Me._chkMonth_8)
        Me._sstSearch_TabPage0.Controls.Add(Me._chkMonth_7)
        Me._sstSearch_TabPage0.Controls.Add(Me._chkMonth_6)
        Me._sstSearch_TabPage0.Controls.Add(Me._chkMonth_5)
        Me._sstSearch_TabPage0.Controls.Add(Me._chkMonth_4)
        Me._sstSearch_TabPage0.Controls.Add(Me._chkMonth_3)
        Me._sstSearch_TabPage0.Controls.Add(Me._chkMonth_2)
        Me._sstSearch_TabPage0.Controls.Add(Me._chkMonth_1)
        Me._sstSearch_TabPage0.Controls.Add(Me.Label2)
        Me._sstSearch_TabPage0.Controls.Add(Me.Label1)
        Me._sstSearch_TabPage0.Location = New System.Drawing.Point(4, 22)
        Me._sstSearch_TabPage0.Name = "_sstSearch_TabPage0"
        Me._sstSearch_TabPage0.Size = New System.Drawing.Size(545, 116)
        Me._sstSearch_TabPage0.TabIndex = 0
        Me._sstSearch_TabPage0.Text = "月単位で集計"
        '
        'cboYear
        '
        Me.cboYear.BackColor = System.Drawing.SystemColors.Window
        Me.cboYear.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboYear.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboYear.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboYear.Location = New System.Drawing.Point(16, 25)
        Me.cboYear.Name = "cboYear"
        Me.cboYear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboYear.Size = New System.Drawing.Size(81, 20)
        Me.cboYear.TabIndex = 0
        '
        'cmdAll
        '
        Me.cmdAll.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAll.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAll.Location = New System.Drawing.Point(416, 25)
        Me.cmdAll.Name = "cmdAll"
        Me.cmdAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAll.Size = New System.Drawing.Size(57, 25)
        Me.cmdAll.TabIndex = 1
        Me.cmdAll.Text = "通年(&T)"
        Me.cmdAll.UseVisualStyleBackColor = False
        '
        '_chkMonth_12
        '
        Me._chkMonth_12.AllowDrop = True
        Me._chkMonth_12.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkMonth_12.BackColor = System.Drawing.SystemColors.Control
        Me._chkMonth_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMonth_12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkMonth_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMonth_12.Location = New System.Drawing.Point(392, 25)
        Me._chkMonth_12.Name = "_chkMonth_12"
        Me._chkMonth_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMonth_12.Size = New System.Drawing.Size(25, 25)
        Me._chkMonth_12.TabIndex = 13
        Me._chkMonth_12.Tag = "12"
        Me._chkMonth_12.Text = "12"
        Me._chkMonth_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkMonth_12.UseVisualStyleBackColor = False
        '
        '_chkMonth_11
        '
        Me._chkMonth_11.AllowDrop = True
        Me._chkMonth_11.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkMonth_11.BackColor = System.Drawing.SystemColors.Control
        Me._chkMonth_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMonth_11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkMonth_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMonth_11.Location = New System.Drawing.Point(368, 25)
        Me._chkMonth_11.Name = "_chkMonth_11"
        Me._chkMonth_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMonth_11.Size = New System.Drawing.Size(25, 25)
        Me._chkMonth_11.TabIndex = 12
        Me._chkMonth_11.Tag = "11"
        Me._chkMonth_11.Text = "11"
        Me._chkMonth_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkMonth_11.UseVisualStyleBackColor = False
        '
        '_chkMonth_10
        '
        Me._chkMonth_10.AllowDrop = True
        Me._chkMonth_10.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkMonth_10.BackColor = System.Drawing.SystemColors.Control
        Me._chkMonth_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMonth_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkMonth_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMonth_10.Location = New System.Drawing.Point(344, 25)
        Me._chkMonth_10.Name = "_chkMonth_10"
        Me._chkMonth_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMonth_10.Size = New System.Drawing.Size(25, 25)
        Me._chkMonth_10.TabIndex = 11
        Me._chkMonth_10.Tag = "10"
        Me._chkMonth_10.Text = "10"
        Me._chkMonth_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkMonth_10.UseVisualStyleBackColor = False
        '
        '_chkMonth_9
        '
        Me._chkMonth_9.AllowDrop = True
        Me._chkMonth_9.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkMonth_9.BackColor = System.Drawing.SystemColors.Control
        Me._chkMonth_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMonth_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkMonth_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMonth_9.Location = New System.Drawing.Point(320, 25)
        Me._chkMonth_9.Name = "_chkMonth_9"
        Me._chkMonth_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMonth_9.Size = New System.Drawing.Size(25, 25)
        Me._chkMonth_9.TabIndex = 10
        Me._chkMonth_9.Tag = "9"
        Me._chkMonth_9.Text = "9"
        Me._chkMonth_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkMonth_9.UseVisualStyleBackColor = False
        '
        '_chkMonth_8
        '
        Me._chkMonth_8.AllowDrop = True
        Me._chkMonth_8.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkMonth_8.BackColor = System.Drawing.SystemColors.Control
        Me._chkMonth_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMonth_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkMonth_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMonth_8.Location = New System.Drawing.Point(296, 25)
        Me._chkMonth_8.Name = "_chkMonth_8"
        Me._chkMonth_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMonth_8.Size = New System.Drawing.Size(25, 25)
        Me._chkMonth_8.TabIndex = 9
        Me._chkMonth_8.Tag = "8"
        Me._chkMonth_8.Text = "8"
        Me._chkMonth_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkMonth_8.UseVisualStyleBackColor = False
        '
        '_chkMonth_7
        '
        Me._chkMonth_7.AllowDrop = True
        Me._chkMonth_7.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkMonth_7.BackColor = System.Drawing.SystemColors.Control
        Me._chkMonth_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMonth_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkMonth_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMonth_7.Location = New System.Drawing.Point(272, 25)
        Me._chkMonth_7.Name = "_chkMonth_7"
        Me._chkMonth_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMonth_7.Size = New System.Drawing.Size(25, 25)
        Me._chkMonth_7.TabIndex = 8
        Me._chkMonth_7.Tag = "7"
        Me._chkMonth_7.Text = "7"
        Me._chkMonth_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkMonth_7.UseVisualStyleBackColor = False
        '
        '_chkMonth_6
        '
        Me._chkMonth_6.AllowDrop = True
        Me._chkMonth_6.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkMonth_6.BackColor = System.Drawing.SystemColors.Control
        Me._chkMonth_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMonth_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkMonth_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMonth_6.Location = New System.Drawing.Point(248, 25)
        Me._chkMonth_6.Name = "_chkMonth_6"
        Me._chkMonth_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMonth_6.Size = New System.Drawing.Size(25, 25)
        Me._chkMonth_6.TabIndex = 7
        Me._chkMonth_6.Tag = "6"
        Me._chkMonth_6.Text = "6"
        Me._chkMonth_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkMonth_6.UseVisualStyleBackColor = False
        '
        '_chkMonth_5
        '
        Me._chkMonth_5.AllowDrop = True
        Me._chkMonth_5.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkMonth_5.BackColor = System.Drawing.SystemColors.Control
        Me._chkMonth_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMonth_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkMonth_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMonth_5.Location = New System.Drawing.Point(224, 25)
        Me._chkMonth_5.Name = "_chkMonth_5"
        Me._chkMonth_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMonth_5.Size = New System.Drawing.Size(25, 25)
        Me._chkMonth_5.TabIndex = 6
        Me._chkMonth_5.Tag = "5"
        Me._chkMonth_5.Text = "5"
        Me._chkMonth_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkMonth_5.UseVisualStyleBackColor = False
        '
        '_chkMonth_4
        '
        Me._chkMonth_4.AllowDrop = True
        Me._chkMonth_4.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkMonth_4.BackColor = System.Drawing.SystemColors.Control
        Me._chkMonth_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMonth_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkMonth_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMonth_4.Location = New System.Drawing.Point(200, 25)
        Me._chkMonth_4.Name = "_chkMonth_4"
        Me._chkMonth_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMonth_4.Size = New System.Drawing.Size(25, 25)
        Me._chkMonth_4.TabIndex = 5
        Me._chkMonth_4.Tag = "4"
        Me._chkMonth_4.Text = "4"
        Me._chkMonth_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkMonth_4.UseVisualStyleBackColor = False
        '
        '_chkMonth_3
        '
        Me._chkMonth_3.AllowDrop = True
        Me._chkMonth_3.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkMonth_3.BackColor = System.Drawing.SystemColors.Control
        Me._chkMonth_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMonth_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkMonth_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMonth_3.Location = New System.Drawing.Point(176, 25)
        Me._chkMonth_3.Name = "_chkMonth_3"
        Me._chkMonth_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMonth_3.Size = New System.Drawing.Size(25, 25)
        Me._chkMonth_3.TabIndex = 4
        Me._chkMonth_3.Tag = "3"
        Me._chkMonth_3.Text = "3"
        Me._chkMonth_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkMonth_3.UseVisualStyleBackColor = False
        '
        '_chkMonth_2
        '
        Me._chkMonth_2.AllowDrop = True
        Me._chkMonth_2.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkMonth_2.BackColor = System.Drawing.SystemColors.Control
        Me._chkMonth_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMonth_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkMonth_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMonth_2.Location = New System.Drawing.Point(152, 25)
        Me._chkMonth_2.Name = "_chkMonth_2"
        Me._chkMonth_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMonth_2.Size = New System.Drawing.Size(25, 25)
        Me._chkMonth_2.TabIndex = 3
        Me._chkMonth_2.Tag = "2"
        Me._chkMonth_2.Text = "2"
        Me._chkMonth_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkMonth_2.UseVisualStyleBackColor = False
        '
        '_chkMonth_1
        '
        Me._chkMonth_1.AllowDrop = True
        Me._chkMonth_1.Appearance = System.Windows.Forms.Appearance.Button
        Me._chkMonth_1.BackColor = System.Drawing.SystemColors.Control
        Me._chkMonth_1.Checked = True
        Me._chkMonth_1.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me._chkMonth_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkMonth_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._chkMonth_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkMonth_1.Location = New System.Drawing.Point(128, 25)
        Me._chkMonth_1.Name = "_chkMonth_1"
        Me._chkMonth_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkMonth_1.Size = New System.Drawing.Size(25, 25)
        Me._chkMonth_1.TabIndex = 2
        Me._chkMonth_1.Tag = "1"
        Me._chkMonth_1.Text = "1"
        Me._chkMonth_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._chkMonth_1.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(128, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(225, 17)
        Me.Label2.TabIndex = 241
        Me.Label2.Text = "集計月： （ドラッグで複数月の選択が可能）"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(69, 17)
        Me.Label1.TabIndex = 240
        Me.Label1.Text = "集計年度："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_sstSearch_TabPage1
        '
        Me._sstSearch_TabPage1.Controls.Add(Me._dtpDate_1)
        Me._sstSearch_TabPage1.Controls.Add(Me._dtpDate_0)
        Me._sstSearch_TabPage1.Controls.Add(Me.Label16)
        Me._sstSearch_TabPage1.Location = New System.Drawing.Point(4, 22)
        Me._sstSearch_TabPage1.Name = "_sstSearch_TabPage1"
        Me._sstSearch_TabPage1.Size = New System.Drawing.Size(545, 116)
        Me._sstSearch_TabPage1.TabIndex = 1
        Me._sstSearch_TabPage1.Text = "特定期間で集計"
        '
        '_dtpDate_1
        '
        Me._dtpDate_1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._dtpDate_1.Location = New System.Drawing.Point(320, 22)
        Me._dtpDate_1.Name = "_dtpDate_1"
        Me._dtpDate_1.Size = New System.Drawing.Size(118, 21)
        Me._dtpDate_1.TabIndex = 244
        Me._dtpDate_1.Tag = "1"
        '
        '_dtpDate_0
        '
        Me._dtpDate_0.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._dtpDate_0.Location = New System.Drawing.Point(173, 22)
        Me._dtpDate_0.Name = "_dtpDate_0"
        Me._dtpDate_0.Size = New System.Drawing.Size(118, 21)
        Me._dtpDate_0.TabIndex = 243
        Me._dtpDate_0.Tag = "0"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(297, 27)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(17, 17)
        Me.Label16.TabIndex = 242
        Me.Label16.Text = "～"
        '
        '_sstSearch_TabPage2
        '
        Me._sstSearch_TabPage2.Controls.Add(Me.cmdToday)
        Me._sstSearch_TabPage2.Controls.Add(Me.cmdBack)
        Me._sstSearch_TabPage2.Controls.Add(Me._dtpDate_2)
        Me._sstSearch_TabPage2.Location = New System.Drawing.Point(4, 22)
        Me._sstSearch_TabPage2.Name = "_sstSearch_TabPage2"
        Me._sstSearch_TabPage2.Size = New System.Drawing.Size(545, 116)
        Me._sstSearch_TabPage2.TabIndex = 2
        Me._sstSearch_TabPage2.Text = "特定日で集計"
        '
        'cmdToday
        '
        Me.cmdToday.BackColor = System.Drawing.SystemColors.Control
        Me.cmdToday.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdToday.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdToday.Location = New System.Drawing.Point(263, 20)
        Me.cmdToday.Name = "cmdToday"
        Me.cmdToday.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdToday.Size = New System.Drawing.Size(53, 25)
        Me.cmdToday.TabIndex = 36
        Me.cmdToday.Text = "今日"
        Me.cmdToday.UseVisualStyleBackColor = False
        '
        'cmdBack
        '
        Me.cmdBack.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBack.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBack.Location = New System.Drawing.Point(186, 20)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBack.Size = New System.Drawing.Size(53, 25)
        Me.cmdBack.TabIndex = 37
        Me.cmdBack.Text = "昨日"
        Me.cmdBack.UseVisualStyleBackColor = False
        '
        '_dtpDate_2
        '
        Me._dtpDate_2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._dtpDate_2.Location = New System.Drawing.Point(320, 22)
        Me._dtpDate_2.Name = "_dtpDate_2"
        Me._dtpDate_2.Size = New System.Drawing.Size(118, 21)
        Me._dtpDate_2.TabIndex = 35
        Me._dtpDate_2.Tag = "2"
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrint.Enabled = False
        Me.cmdPrint.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrint.Location = New System.Drawing.Point(569, 121)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrint.Size = New System.Drawing.Size(105, 23)
        Me.cmdPrint.TabIndex = 27
        Me.cmdPrint.Text = "画面の印刷(&P)"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'cmdClip
        '
        Me.cmdClip.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClip.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClip.Enabled = False
        Me.cmdClip.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdClip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClip.Location = New System.Drawing.Point(569, 93)
        Me.cmdClip.Name = "cmdClip"
        Me.cmdClip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClip.Size = New System.Drawing.Size(105, 23)
        Me.cmdClip.TabIndex = 26
        Me.cmdClip.Text = "グラフのコピー(&C)"
        Me.cmdClip.UseVisualStyleBackColor = False
        '
        'picCh
        '
        Me.picCh.BackColor = System.Drawing.SystemColors.Control
        Me.picCh.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCh.Controls.Add(Me.chSales)
        Me.picCh.Cursor = System.Windows.Forms.Cursors.Default
        Me.picCh.Dock = System.Windows.Forms.DockStyle.Left
        Me.picCh.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.picCh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picCh.Location = New System.Drawing.Point(0, 148)
        Me.picCh.Name = "picCh"
        Me.picCh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picCh.Size = New System.Drawing.Size(481, 316)
        Me.picCh.TabIndex = 174
        Me.picCh.Visible = False
        '
        'chSales
        '
        ChartArea1.Name = "ChartArea1"
        Me.chSales.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.chSales.Legends.Add(Legend1)
        Me.chSales.Location = New System.Drawing.Point(1, 0)
        Me.chSales.Name = "chSales"
        Me.chSales.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.None
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.chSales.Series.Add(Series1)
        Me.chSales.Size = New System.Drawing.Size(321, 226)
        Me.chSales.TabIndex = 249
        Me.chSales.Text = "Chart1"
        '
        'cmdGo
        '
        Me.cmdGo.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGo.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdGo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGo.Location = New System.Drawing.Point(569, 57)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGo.Size = New System.Drawing.Size(105, 25)
        Me.cmdGo.TabIndex = 25
        Me.cmdGo.Text = "集計(&M)"
        Me.cmdGo.UseVisualStyleBackColor = False
        '
        'cboSyu
        '
        Me.cboSyu.BackColor = System.Drawing.SystemColors.Window
        Me.cboSyu.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboSyu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSyu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboSyu.Location = New System.Drawing.Point(569, 25)
        Me.cboSyu.Name = "cboSyu"
        Me.cboSyu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboSyu.Size = New System.Drawing.Size(105, 21)
        Me.cboSyu.TabIndex = 24
        '
        'lblKikan
        '
        Me.lblKikan.BackColor = System.Drawing.SystemColors.Control
        Me.lblKikan.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKikan.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKikan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKikan.Location = New System.Drawing.Point(19, 152)
        Me.lblKikan.Name = "lblKikan"
        Me.lblKikan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblKikan.Size = New System.Drawing.Size(241, 17)
        Me.lblKikan.TabIndex = 173
        Me.lblKikan.Text = "集計期間："
        Me.lblKikan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(568, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(60, 17)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "集計種別："
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.sstSearch)
        Me.Panel1.Controls.Add(Me.cmdPrint)
        Me.Panel1.Controls.Add(Me.cboSyu)
        Me.Panel1.Controls.Add(Me.cmdClip)
        Me.Panel1.Controls.Add(Me.cmdGo)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(686, 148)
        Me.Panel1.TabIndex = 246
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(481, 148)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 316)
        Me.Splitter1.TabIndex = 247
        Me.Splitter1.TabStop = False
        '
        'lsvYoubi
        '
        Me.lsvYoubi.BackColor = System.Drawing.Color.White
        Me.lsvYoubi.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.lsvYoubi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvYoubi.GridLines = True
        Me.lsvYoubi.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvYoubi.Location = New System.Drawing.Point(0, 0)
        Me.lsvYoubi.MultiSelect = False
        Me.lsvYoubi.Name = "lsvYoubi"
        Me.lsvYoubi.Size = New System.Drawing.Size(205, 316)
        Me.lsvYoubi.TabIndex = 249
        Me.lsvYoubi.TabStop = False
        Me.lsvYoubi.UseCompatibleStateImageBehavior = False
        Me.lsvYoubi.View = System.Windows.Forms.View.Details
        Me.lsvYoubi.Visible = False
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "曜日"
        Me.ColumnHeader6.Width = 38
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "昨年度"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader7.Width = 75
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "今年度"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader8.Width = 75
        '
        'lsvRank
        '
        Me.lsvRank.BackColor = System.Drawing.Color.White
        Me.lsvRank.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24})
        Me.lsvRank.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvRank.GridLines = True
        Me.lsvRank.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvRank.Location = New System.Drawing.Point(0, 0)
        Me.lsvRank.MultiSelect = False
        Me.lsvRank.Name = "lsvRank"
        Me.lsvRank.Size = New System.Drawing.Size(205, 316)
        Me.lsvRank.TabIndex = 252
        Me.lsvRank.TabStop = False
        Me.lsvRank.UseCompatibleStateImageBehavior = False
        Me.lsvRank.View = System.Windows.Forms.View.Details
        Me.lsvRank.Visible = False
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "月"
        Me.ColumnHeader18.Width = 38
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "ランクS"
        Me.ColumnHeader19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader19.Width = 75
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "ランクA"
        Me.ColumnHeader20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader20.Width = 75
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "ランクB"
        Me.ColumnHeader21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader21.Width = 75
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "ランクC"
        Me.ColumnHeader22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader22.Width = 75
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "ランクD"
        Me.ColumnHeader23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader23.Width = 75
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "ランクZ"
        Me.ColumnHeader24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader24.Width = 75
        '
        'lsvHinmoku
        '
        Me.lsvHinmoku.BackColor = System.Drawing.Color.White
        Me.lsvHinmoku.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13})
        Me.lsvHinmoku.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvHinmoku.GridLines = True
        Me.lsvHinmoku.Location = New System.Drawing.Point(0, 0)
        Me.lsvHinmoku.MultiSelect = False
        Me.lsvHinmoku.Name = "lsvHinmoku"
        Me.lsvHinmoku.Size = New System.Drawing.Size(205, 316)
        Me.lsvHinmoku.TabIndex = 254
        Me.lsvHinmoku.TabStop = False
        Me.lsvHinmoku.UseCompatibleStateImageBehavior = False
        Me.lsvHinmoku.View = System.Windows.Forms.View.Details
        Me.lsvHinmoku.Visible = False
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = ""
        Me.ColumnHeader11.Width = 38
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "売上高"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader12.Width = 75
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "売上数量"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader13.Width = 75
        '
        'lsvMonth
        '
        Me.lsvMonth.BackColor = System.Drawing.Color.White
        Me.lsvMonth.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lsvMonth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvMonth.GridLines = True
        Me.lsvMonth.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvMonth.Location = New System.Drawing.Point(0, 0)
        Me.lsvMonth.MultiSelect = False
        Me.lsvMonth.Name = "lsvMonth"
        Me.lsvMonth.Size = New System.Drawing.Size(205, 316)
        Me.lsvMonth.TabIndex = 256
        Me.lsvMonth.TabStop = False
        Me.lsvMonth.UseCompatibleStateImageBehavior = False
        Me.lsvMonth.View = System.Windows.Forms.View.Details
        Me.lsvMonth.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "月"
        Me.ColumnHeader1.Width = 38
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "昨年度"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 75
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "今年度"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 75
        '
        'lsvTime
        '
        Me.lsvTime.BackColor = System.Drawing.Color.White
        Me.lsvTime.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader14})
        Me.lsvTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvTime.GridLines = True
        Me.lsvTime.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvTime.Location = New System.Drawing.Point(0, 0)
        Me.lsvTime.MultiSelect = False
        Me.lsvTime.Name = "lsvTime"
        Me.lsvTime.Size = New System.Drawing.Size(205, 316)
        Me.lsvTime.TabIndex = 257
        Me.lsvTime.TabStop = False
        Me.lsvTime.UseCompatibleStateImageBehavior = False
        Me.lsvTime.View = System.Windows.Forms.View.Details
        Me.lsvTime.Visible = False
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "時間"
        Me.ColumnHeader9.Width = 38
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "昨年度"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader10.Width = 66
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "今年度"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader14.Width = 66
        '
        'lsvDay
        '
        Me.lsvDay.BackColor = System.Drawing.Color.White
        Me.lsvDay.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lsvDay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvDay.GridLines = True
        Me.lsvDay.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lsvDay.Location = New System.Drawing.Point(0, 0)
        Me.lsvDay.MultiSelect = False
        Me.lsvDay.Name = "lsvDay"
        Me.lsvDay.Size = New System.Drawing.Size(205, 316)
        Me.lsvDay.TabIndex = 258
        Me.lsvDay.TabStop = False
        Me.lsvDay.UseCompatibleStateImageBehavior = False
        Me.lsvDay.View = System.Windows.Forms.View.Details
        Me.lsvDay.Visible = False
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "日"
        Me.ColumnHeader4.Width = 40
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "売上高"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 130
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "地域名"
        Me.ColumnHeader15.Width = 72
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "売上高"
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader16.Width = 75
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "数量"
        Me.ColumnHeader17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader17.Width = 40
        '
        'lsvZip
        '
        Me.lsvZip.BackColor = System.Drawing.Color.White
        Me.lsvZip.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17})
        Me.lsvZip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsvZip.GridLines = True
        Me.lsvZip.Location = New System.Drawing.Point(0, 0)
        Me.lsvZip.MultiSelect = False
        Me.lsvZip.Name = "lsvZip"
        Me.lsvZip.Size = New System.Drawing.Size(205, 316)
        Me.lsvZip.TabIndex = 253
        Me.lsvZip.TabStop = False
        Me.lsvZip.UseCompatibleStateImageBehavior = False
        Me.lsvZip.View = System.Windows.Forms.View.Details
        Me.lsvZip.Visible = False
        '
        'frmChSales
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(686, 464)
        Me.ControlBox = False
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.picSideView)
        Me.Controls.Add(Me.picCh)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblKikan)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "frmChSales"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "売上分析"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Frame1.ResumeLayout(False)
        Me.picSideView.ResumeLayout(False)
        Me.sstSearch.ResumeLayout(False)
        Me._sstSearch_TabPage0.ResumeLayout(False)
        Me._sstSearch_TabPage1.ResumeLayout(False)
        Me._sstSearch_TabPage2.ResumeLayout(False)
        Me.picCh.ResumeLayout(False)
        CType(Me.chSales, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
