<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDispSet
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'Windows フォーム デザイナが必要です。
		InitializeComponent()
	End Sub
	'フォームは Dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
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
    Public WithEvents _optKiki_0 As System.Windows.Forms.RadioButton
    Public WithEvents _optKiki_1 As System.Windows.Forms.RadioButton
    Public WithEvents Frame4 As System.Windows.Forms.Panel
    Public WithEvents _optCti_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optCti_2 As System.Windows.Forms.RadioButton
    Public WithEvents _optCti_0 As System.Windows.Forms.RadioButton
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents txtDir As System.Windows.Forms.TextBox
    Public WithEvents cmdSan As System.Windows.Forms.Button
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents _cmdOK_1 As System.Windows.Forms.Button
    Public WithEvents cmdHelp As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents _cmdOK_0 As System.Windows.Forms.Button
    Public WithEvents txtTest As System.Windows.Forms.TextBox
    Public WithEvents cmdTest As System.Windows.Forms.Button
    Public WithEvents cboPort As System.Windows.Forms.ComboBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDispSet))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.Frame4 = New System.Windows.Forms.Panel
        Me._optKiki_0 = New System.Windows.Forms.RadioButton
        Me._optKiki_1 = New System.Windows.Forms.RadioButton
        Me._optCti_1 = New System.Windows.Forms.RadioButton
        Me._optCti_2 = New System.Windows.Forms.RadioButton
        Me._optCti_0 = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.txtDir = New System.Windows.Forms.TextBox
        Me.cmdSan = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me._cmdOK_1 = New System.Windows.Forms.Button
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me._cmdOK_0 = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.txtTest = New System.Windows.Forms.TextBox
        Me.cmdTest = New System.Windows.Forms.Button
        Me.cboPort = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Frame3.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.Frame4)
        Me.Frame3.Controls.Add(Me._optCti_1)
        Me.Frame3.Controls.Add(Me._optCti_2)
        Me.Frame3.Controls.Add(Me._optCti_0)
        Me.Frame3.Controls.Add(Me.Label6)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(8, 8)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(361, 169)
        Me.Frame3.TabIndex = 21
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "CTIの使用："
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me._optKiki_0)
        Me.Frame4.Controls.Add(Me._optKiki_1)
        Me.Frame4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(40, 80)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(273, 41)
        Me.Frame4.TabIndex = 2
        Me.Frame4.TabStop = True
        '
        '_optKiki_0
        '
        Me._optKiki_0.BackColor = System.Drawing.SystemColors.Control
        Me._optKiki_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optKiki_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optKiki_0.Location = New System.Drawing.Point(8, 0)
        Me._optKiki_0.Name = "_optKiki_0"
        Me._optKiki_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optKiki_0.Size = New System.Drawing.Size(249, 17)
        Me._optKiki_0.TabIndex = 3
        Me._optKiki_0.TabStop = True
        Me._optKiki_0.Text = "ターミナルアダプタ　（デジタル回線）"
        Me._optKiki_0.UseVisualStyleBackColor = False
        '
        '_optKiki_1
        '
        Me._optKiki_1.BackColor = System.Drawing.SystemColors.Control
        Me._optKiki_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optKiki_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optKiki_1.Location = New System.Drawing.Point(8, 24)
        Me._optKiki_1.Name = "_optKiki_1"
        Me._optKiki_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optKiki_1.Size = New System.Drawing.Size(281, 17)
        Me._optKiki_1.TabIndex = 4
        Me._optKiki_1.TabStop = True
        Me._optKiki_1.Text = "ナンバー・ディスプレイアダプタ　（アナログ回線）"
        Me._optKiki_1.UseVisualStyleBackColor = False
        '
        '_optCti_1
        '
        Me._optCti_1.BackColor = System.Drawing.SystemColors.Control
        Me._optCti_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optCti_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optCti_1.Location = New System.Drawing.Point(16, 56)
        Me._optCti_1.Name = "_optCti_1"
        Me._optCti_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optCti_1.Size = New System.Drawing.Size(265, 17)
        Me._optCti_1.TabIndex = 1
        Me._optCti_1.TabStop = True
        Me._optCti_1.Tag = "1"
        Me._optCti_1.Text = "アダプタをこのパソコンに接続して使用する。"
        Me._optCti_1.UseVisualStyleBackColor = False
        '
        '_optCti_2
        '
        Me._optCti_2.BackColor = System.Drawing.SystemColors.Control
        Me._optCti_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optCti_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optCti_2.Location = New System.Drawing.Point(16, 136)
        Me._optCti_2.Name = "_optCti_2"
        Me._optCti_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optCti_2.Size = New System.Drawing.Size(337, 17)
        Me._optCti_2.TabIndex = 5
        Me._optCti_2.TabStop = True
        Me._optCti_2.Tag = "2"
        Me._optCti_2.Text = "アダプタをネットワーク上の他のパソコンに接続して使用する。"
        Me._optCti_2.UseVisualStyleBackColor = False
        '
        '_optCti_0
        '
        Me._optCti_0.BackColor = System.Drawing.SystemColors.Control
        Me._optCti_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optCti_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optCti_0.Location = New System.Drawing.Point(16, 24)
        Me._optCti_0.Name = "_optCti_0"
        Me._optCti_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optCti_0.Size = New System.Drawing.Size(161, 17)
        Me._optCti_0.TabIndex = 0
        Me._optCti_0.TabStop = True
        Me._optCti_0.Tag = "0"
        Me._optCti_0.Text = "CTI機能を使用しない"
        Me._optCti_0.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(40, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(289, 17)
        Me.Label6.TabIndex = 22
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.txtDir)
        Me.Frame2.Controls.Add(Me.cmdSan)
        Me.Frame2.Controls.Add(Me.Label5)
        Me.Frame2.Controls.Add(Me.Label3)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 192)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(361, 113)
        Me.Frame2.TabIndex = 18
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "着信番号参照フォルダの設定："
        '
        'txtDir
        '
        Me.txtDir.AcceptsReturn = True
        Me.txtDir.BackColor = System.Drawing.SystemColors.Window
        Me.txtDir.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDir.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDir.Location = New System.Drawing.Point(16, 48)
        Me.txtDir.MaxLength = 0
        Me.txtDir.Name = "txtDir"
        Me.txtDir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDir.Size = New System.Drawing.Size(329, 19)
        Me.txtDir.TabIndex = 8
        '
        'cmdSan
        '
        Me.cmdSan.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSan.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSan.Location = New System.Drawing.Point(280, 72)
        Me.cmdSan.Name = "cmdSan"
        Me.cmdSan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSan.Size = New System.Drawing.Size(65, 25)
        Me.cmdSan.TabIndex = 9
        Me.cmdSan.Text = "参照(&S)..."
        Me.cmdSan.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(24, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(225, 25)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "CTIネットワークツールで設定したフォルダを指定して下さい。"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(89, 14)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "参照フォルダ名："
        '
        '_cmdOK_1
        '
        Me._cmdOK_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdOK_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdOK_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdOK_1.Location = New System.Drawing.Point(136, 315)
        Me._cmdOK_1.Name = "_cmdOK_1"
        Me._cmdOK_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdOK_1.Size = New System.Drawing.Size(65, 25)
        Me._cmdOK_1.TabIndex = 11
        Me._cmdOK_1.Tag = "1"
        Me._cmdOK_1.Text = "適用(&A)"
        Me._cmdOK_1.UseVisualStyleBackColor = False
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Location = New System.Drawing.Point(288, 315)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(65, 25)
        Me.cmdHelp.TabIndex = 13
        Me.cmdHelp.Text = "ヘルプ(&H)"
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(216, 315)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(65, 25)
        Me.cmdCancel.TabIndex = 12
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        '_cmdOK_0
        '
        Me._cmdOK_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdOK_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdOK_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdOK_0.Location = New System.Drawing.Point(64, 315)
        Me._cmdOK_0.Name = "_cmdOK_0"
        Me._cmdOK_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdOK_0.Size = New System.Drawing.Size(65, 25)
        Me._cmdOK_0.TabIndex = 10
        Me._cmdOK_0.Tag = "0"
        Me._cmdOK_0.Text = "OK"
        Me._cmdOK_0.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.txtTest)
        Me.Frame1.Controls.Add(Me.cmdTest)
        Me.Frame1.Controls.Add(Me.cboPort)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 192)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(361, 113)
        Me.Frame1.TabIndex = 14
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "通信ポートの設定："
        '
        'txtTest
        '
        Me.txtTest.AcceptsReturn = True
        Me.txtTest.BackColor = System.Drawing.SystemColors.Window
        Me.txtTest.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTest.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTest.Location = New System.Drawing.Point(96, 56)
        Me.txtTest.MaxLength = 0
        Me.txtTest.Name = "txtTest"
        Me.txtTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTest.Size = New System.Drawing.Size(217, 19)
        Me.txtTest.TabIndex = 7
        '
        'cmdTest
        '
        Me.cmdTest.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTest.Location = New System.Drawing.Point(232, 24)
        Me.cmdTest.Name = "cmdTest"
        Me.cmdTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdTest.Size = New System.Drawing.Size(81, 25)
        Me.cmdTest.TabIndex = 6
        Me.cmdTest.Text = "通信テスト(&T)"
        Me.cmdTest.UseVisualStyleBackColor = False
        '
        'cboPort
        '
        Me.cboPort.BackColor = System.Drawing.SystemColors.Window
        Me.cboPort.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPort.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboPort.Items.AddRange(New Object() {"COM1", "COM2", "COM3", "COM4"})
        Me.cboPort.Location = New System.Drawing.Point(96, 24)
        Me.cboPort.Name = "cboPort"
        Me.cboPort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboPort.Size = New System.Drawing.Size(97, 20)
        Me.cboPort.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(40, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(289, 25)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "直前の着信電話番号もしくは番号非通知と表示されればCTI機能をご使用いただけます。"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(24, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(65, 17)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "テスト結果："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(65, 17)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "通信ポート："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'frmDispSet
        '
        Me.AcceptButton = Me._cmdOK_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(378, 348)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me._cmdOK_1)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me._cmdOK_0)
        Me.Controls.Add(Me.Frame1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDispSet"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CTI（ナンバーディスプレイ機能）設定"
        Me.Frame3.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Public WithEvents Timer1 As System.Windows.Forms.Timer
#End Region 
End Class
