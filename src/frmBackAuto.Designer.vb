<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackAuto
#Region "Windows Form デザイナにより生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> <System.Security.Permissions.PermissionSet(System.Security.Permissions.SecurityAction.Demand, Name:="FullTrust")> Public Sub New()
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
    Public WithEvents cmdGuide As System.Windows.Forms.Button
    Public WithEvents _cmdGO_2 As System.Windows.Forms.Button
    Public WithEvents _cmdGO_1 As System.Windows.Forms.Button
    Public WithEvents _cmdGO_0 As System.Windows.Forms.Button
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents lblPosition As System.Windows.Forms.Label
    Public WithEvents lblDir As System.Windows.Forms.Label
    Public WithEvents lblFileName As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents lblFile As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    '変更するには、Windows フォーム デザイナを使用してください。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBackAuto))
        Me.cmdGuide = New System.Windows.Forms.Button
        Me._cmdGO_2 = New System.Windows.Forms.Button
        Me._cmdGO_1 = New System.Windows.Forms.Button
        Me._cmdGO_0 = New System.Windows.Forms.Button
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.lblPosition = New System.Windows.Forms.Label
        Me.lblDir = New System.Windows.Forms.Label
        Me.lblFileName = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblFile = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdGuide
        '
        Me.cmdGuide.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGuide.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGuide.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGuide.Location = New System.Drawing.Point(312, 128)
        Me.cmdGuide.Name = "cmdGuide"
        Me.cmdGuide.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGuide.Size = New System.Drawing.Size(73, 25)
        Me.cmdGuide.TabIndex = 3
        Me.cmdGuide.Text = "ヘルプ(&H)"
        Me.cmdGuide.UseVisualStyleBackColor = False
        '
        '_cmdGO_2
        '
        Me._cmdGO_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmdGO_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdGO_2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me._cmdGO_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdGO_2.Location = New System.Drawing.Point(232, 128)
        Me._cmdGO_2.Name = "_cmdGO_2"
        Me._cmdGO_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdGO_2.Size = New System.Drawing.Size(73, 25)
        Me._cmdGO_2.TabIndex = 2
        Me._cmdGO_2.Text = "ｷｬﾝｾﾙ"
        Me._cmdGO_2.UseVisualStyleBackColor = False
        '
        '_cmdGO_1
        '
        Me._cmdGO_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdGO_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdGO_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdGO_1.Location = New System.Drawing.Point(144, 128)
        Me._cmdGO_1.Name = "_cmdGO_1"
        Me._cmdGO_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdGO_1.Size = New System.Drawing.Size(73, 25)
        Me._cmdGO_1.TabIndex = 1
        Me._cmdGO_1.Text = "いいえ(&N)"
        Me._cmdGO_1.UseVisualStyleBackColor = False
        '
        '_cmdGO_0
        '
        Me._cmdGO_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdGO_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdGO_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdGO_0.Location = New System.Drawing.Point(64, 128)
        Me._cmdGO_0.Name = "_cmdGO_0"
        Me._cmdGO_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdGO_0.Size = New System.Drawing.Size(73, 25)
        Me._cmdGO_0.TabIndex = 0
        Me._cmdGO_0.Text = "はい(&Y)"
        Me._cmdGO_0.UseVisualStyleBackColor = False
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(16, 88)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(32, 32)
        Me.Image1.TabIndex = 11
        Me.Image1.TabStop = False
        '
        'lblPosition
        '
        Me.lblPosition.BackColor = System.Drawing.SystemColors.Control
        Me.lblPosition.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPosition.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPosition.Location = New System.Drawing.Point(10, 24)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPosition.Size = New System.Drawing.Size(47, 17)
        Me.lblPosition.TabIndex = 9
        Me.lblPosition.Text = "場所："
        Me.lblPosition.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDir
        '
        Me.lblDir.BackColor = System.Drawing.SystemColors.Control
        Me.lblDir.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDir.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDir.Location = New System.Drawing.Point(64, 24)
        Me.lblDir.Name = "lblDir"
        Me.lblDir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDir.Size = New System.Drawing.Size(337, 18)
        Me.lblDir.TabIndex = 8
        Me.lblDir.Text = "Label1"
        '
        'lblFileName
        '
        Me.lblFileName.BackColor = System.Drawing.SystemColors.Control
        Me.lblFileName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFileName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFileName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFileName.Location = New System.Drawing.Point(64, 56)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFileName.Size = New System.Drawing.Size(225, 18)
        Me.lblFileName.TabIndex = 7
        Me.lblFileName.Text = "Label1"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(5, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(62, 17)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "ﾊﾞｯｸｱｯﾌﾟ"
        '
        'lblFile
        '
        Me.lblFile.BackColor = System.Drawing.SystemColors.Control
        Me.lblFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFile.Location = New System.Drawing.Point(-7, 64)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFile.Size = New System.Drawing.Size(64, 17)
        Me.lblFile.TabIndex = 5
        Me.lblFile.Text = "ﾌｧｲﾙ名："
        Me.lblFile.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(56, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(145, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "バックアップを行いますか？"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(192, 96)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(192, 14)
        Me.ProgressBar1.TabIndex = 12
        '
        'frmBackAuto
        '
        Me.AcceptButton = Me._cmdGO_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me._cmdGO_2
        Me.ClientSize = New System.Drawing.Size(411, 172)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.cmdGuide)
        Me.Controls.Add(Me._cmdGO_2)
        Me.Controls.Add(Me._cmdGO_1)
        Me.Controls.Add(Me._cmdGO_0)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.lblPosition)
        Me.Controls.Add(Me.lblDir)
        Me.Controls.Add(Me.lblFileName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblFile)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBackAuto"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "終了処理（バックアップの実行）"
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
#End Region 
End Class
