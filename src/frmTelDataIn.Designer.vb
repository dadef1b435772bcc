<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTelDataIn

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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdImport = New System.Windows.Forms.Button()
        Me.cmdSan = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblPath = New System.Windows.Forms.Label()
        Me._optMenu_1 = New System.Windows.Forms.RadioButton()
        Me._optMenu_0 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdAllClear = New System.Windows.Forms.Button()
        Me.cmdClear = New System.Windows.Forms.Button()
        Me.cmdSet = New System.Windows.Forms.Button()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.pgbImport = New System.Windows.Forms.ProgressBar()
        Me.lsvData = New System.Windows.Forms.ListView()
        Me._lsvData_ColumnHeader_1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lsvList = New System.Windows.Forms.ListView()
        Me._lsvList_ColumnHeader_1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me._lsvList_ColumnHeader_2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(400, 384)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(89, 25)
        Me.cmdCancel.TabIndex = 11
        Me.cmdCancel.Text = "閉じる"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdImport
        '
        Me.cmdImport.BackColor = System.Drawing.SystemColors.Control
        Me.cmdImport.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdImport.Enabled = False
        Me.cmdImport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdImport.Location = New System.Drawing.Point(288, 384)
        Me.cmdImport.Name = "cmdImport"
        Me.cmdImport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdImport.Size = New System.Drawing.Size(97, 25)
        Me.cmdImport.TabIndex = 10
        Me.cmdImport.Text = "インポート(&I)"
        Me.cmdImport.UseVisualStyleBackColor = False
        '
        'cmdSan
        '
        Me.cmdSan.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSan.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSan.Location = New System.Drawing.Point(463, 80)
        Me.cmdSan.Name = "cmdSan"
        Me.cmdSan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSan.Size = New System.Drawing.Size(66, 25)
        Me.cmdSan.TabIndex = 18
        Me.cmdSan.Text = "参照(&S)..."
        Me.cmdSan.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(521, 25)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "他のアプリケーションで作成したCSV形式（カンマ区切り）の電話帳データを一括して取り込む事ができます。"
        '
        '
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(505, 17)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "１．インポートしたい電話帳データ（CSV形式）を指定してください。"
        '
        'lblPath
        '
        Me.lblPath.BackColor = System.Drawing.SystemColors.Control
        Me.lblPath.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPath.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPath.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPath.Location = New System.Drawing.Point(24, 80)
        Me.lblPath.Name = "lblPath"
        Me.lblPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPath.Size = New System.Drawing.Size(433, 20)
        Me.lblPath.TabIndex = 19
        '
        '_optMenu_1
        '
        Me._optMenu_1.BackColor = System.Drawing.SystemColors.Control
        Me._optMenu_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optMenu_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optMenu_1.Location = New System.Drawing.Point(32, 176)
        Me._optMenu_1.Name = "_optMenu_1"
        Me._optMenu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optMenu_1.Size = New System.Drawing.Size(281, 17)
        Me._optMenu_1.TabIndex = 24
        Me._optMenu_1.TabStop = True
        Me._optMenu_1.Tag = "1"
        Me._optMenu_1.Text = "既存データを削除してインポートデータを新規登録"
        Me._optMenu_1.UseVisualStyleBackColor = False
        '
        '_optMenu_0
        '
        Me._optMenu_0.BackColor = System.Drawing.SystemColors.Control
        Me._optMenu_0.Checked = True
        Me._optMenu_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optMenu_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optMenu_0.Location = New System.Drawing.Point(32, 152)
        Me._optMenu_0.Name = "_optMenu_0"
        Me._optMenu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optMenu_0.Size = New System.Drawing.Size(281, 17)
        Me._optMenu_0.TabIndex = 23
        Me._optMenu_0.TabStop = True
        Me._optMenu_0.Tag = "0"
        Me._optMenu_0.Text = "既存データを残してインポートデータを追加"
        Me._optMenu_0.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(313, 17)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "２．登録済みデータの操作を選択して下さい。"
        '
        'cmdAllClear
        '
        Me.cmdAllClear.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAllClear.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAllClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAllClear.Location = New System.Drawing.Point(264, 312)
        Me.cmdAllClear.Name = "cmdAllClear"
        Me.cmdAllClear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAllClear.Size = New System.Drawing.Size(81, 25)
        Me.cmdAllClear.TabIndex = 30
        Me.cmdAllClear.Text = "全てクリア(&A)"
        Me.cmdAllClear.UseVisualStyleBackColor = False
        '
        'cmdClear
        '
        Me.cmdClear.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClear.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClear.Location = New System.Drawing.Point(264, 280)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClear.Size = New System.Drawing.Size(81, 25)
        Me.cmdClear.TabIndex = 29
        Me.cmdClear.Text = "クリア(&C) >>"
        Me.cmdClear.UseVisualStyleBackColor = False
        '
        'cmdSet
        '
        Me.cmdSet.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSet.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSet.Location = New System.Drawing.Point(264, 248)
        Me.cmdSet.Name = "cmdSet"
        Me.cmdSet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSet.Size = New System.Drawing.Size(81, 25)
        Me.cmdSet.TabIndex = 27
        Me.cmdSet.Text = "<< 設定(&S)"
        Me.cmdSet.UseVisualStyleBackColor = False
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNext.Enabled = False
        Me.cmdNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNext.Location = New System.Drawing.Point(408, 176)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNext.Size = New System.Drawing.Size(121, 25)
        Me.cmdNext.TabIndex = 26
        Me.cmdNext.Text = "次へ(&N) >"
        Me.cmdNext.UseVisualStyleBackColor = False
        '
        'pgbImport
        '
        Me.pgbImport.Location = New System.Drawing.Point(16, 360)
        Me.pgbImport.Name = "pgbImport"
        Me.pgbImport.Size = New System.Drawing.Size(473, 17)
        Me.pgbImport.TabIndex = 28
        '
        'lsvData
        '
        Me.lsvData.BackColor = System.Drawing.SystemColors.Window
        Me.lsvData.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lsvData_ColumnHeader_1})
        Me.lsvData.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lsvData.FullRowSelect = True
        Me.lsvData.HideSelection = False
        Me.lsvData.Location = New System.Drawing.Point(352, 240)
        Me.lsvData.MultiSelect = False
        Me.lsvData.Name = "lsvData"
        Me.lsvData.Size = New System.Drawing.Size(177, 113)
        Me.lsvData.TabIndex = 31
        Me.lsvData.UseCompatibleStateImageBehavior = False
        Me.lsvData.View = System.Windows.Forms.View.Details
        '
        '_lsvData_ColumnHeader_1
        '
        Me._lsvData_ColumnHeader_1.Text = "インポート元項目"
        Me._lsvData_ColumnHeader_1.Width = 158
        '
        'lsvList
        '
        Me.lsvList.BackColor = System.Drawing.SystemColors.Window
        Me.lsvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lsvList_ColumnHeader_1, Me._lsvList_ColumnHeader_2})
        Me.lsvList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lsvList.FullRowSelect = True
        Me.lsvList.HideSelection = False
        Me.lsvList.Location = New System.Drawing.Point(8, 240)
        Me.lsvList.MultiSelect = False
        Me.lsvList.Name = "lsvList"
        Me.lsvList.Size = New System.Drawing.Size(249, 113)
        Me.lsvList.TabIndex = 32
        Me.lsvList.UseCompatibleStateImageBehavior = False
        Me.lsvList.View = System.Windows.Forms.View.Details
        '
        '_lsvList_ColumnHeader_1
        '
        Me._lsvList_ColumnHeader_1.Text = "本ソフトの項目"
        Me._lsvList_ColumnHeader_1.Width = 120
        '
        '_lsvList_ColumnHeader_2
        '
        Me._lsvList_ColumnHeader_2.Text = "インポート元項目"
        Me._lsvList_ColumnHeader_2.Width = 125
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(8, 216)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(313, 17)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "３．インポートしたい項目を設定して下さい。"
        '
        'frmTelDataIn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(538, 420)
        Me.Controls.Add(Me.cmdAllClear)
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.cmdSet)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.pgbImport)
        Me.Controls.Add(Me.lsvData)
        Me.Controls.Add(Me.lsvList)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me._optMenu_1)
        Me.Controls.Add(Me._optMenu_0)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdSan)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblPath)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdImport)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTelDataIn"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "電話帳データのインポート"
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdImport As System.Windows.Forms.Button
    Public WithEvents cmdSan As System.Windows.Forms.Button
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents lblPath As System.Windows.Forms.Label
    Public WithEvents _optMenu_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optMenu_0 As System.Windows.Forms.RadioButton
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents cmdAllClear As System.Windows.Forms.Button
    Public WithEvents cmdClear As System.Windows.Forms.Button
    Public WithEvents cmdSet As System.Windows.Forms.Button
    Public WithEvents cmdNext As System.Windows.Forms.Button
    Public WithEvents pgbImport As System.Windows.Forms.ProgressBar
    Public WithEvents lsvData As System.Windows.Forms.ListView
    Public WithEvents _lsvData_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents lsvList As System.Windows.Forms.ListView
    Public WithEvents _lsvList_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lsvList_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents Label7 As System.Windows.Forms.Label
End Class
