<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackUp
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form は コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
	Public WithEvents cmdFtp As System.Windows.Forms.Button
	Public WithEvents txtUser As System.Windows.Forms.TextBox
	Public WithEvents txtPass As System.Windows.Forms.TextBox
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents lblFTP As System.Windows.Forms.Label
	Public WithEvents lblShopNO As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents cmdSyoki As System.Windows.Forms.Button
	Public WithEvents cmdSan As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents txtFile As System.Windows.Forms.TextBox
	Public WithEvents lblPosition As System.Windows.Forms.Label
	Public WithEvents lblFile As System.Windows.Forms.Label
	Public WithEvents lblDir As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents lblFTPStatus As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBackUp))
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.lblFTPStatus = New System.Windows.Forms.Label
		Me.cmdFtp = New System.Windows.Forms.Button
		Me.txtUser = New System.Windows.Forms.TextBox
		Me.txtPass = New System.Windows.Forms.TextBox
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.lblFTP = New System.Windows.Forms.Label
		Me.lblShopNO = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.cmdSyoki = New System.Windows.Forms.Button
		Me.cmdSan = New System.Windows.Forms.Button
		Me.cmdOK = New System.Windows.Forms.Button
		Me.txtFile = New System.Windows.Forms.TextBox
		Me.lblPosition = New System.Windows.Forms.Label
		Me.lblFile = New System.Windows.Forms.Label
		Me.lblDir = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
		Me.Frame2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.lblFTPStatus)
		Me.Frame2.Controls.Add(Me.cmdFtp)
		Me.Frame2.Controls.Add(Me.txtUser)
		Me.Frame2.Controls.Add(Me.txtPass)
		Me.Frame2.Controls.Add(Me.Text1)
		Me.Frame2.Controls.Add(Me.lblFTP)
		Me.Frame2.Controls.Add(Me.lblShopNO)
		Me.Frame2.Controls.Add(Me.Label3)
		Me.Frame2.Controls.Add(Me.Label1)
		Me.Frame2.Controls.Add(Me.Label2)
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(8, 168)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(489, 193)
		Me.Frame2.TabIndex = 13
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "弊社サーバーに保存（インターネット接続が必要）"
		'
		'lblFTPStatus
		'
		Me.lblFTPStatus.BackColor = System.Drawing.SystemColors.Control
		Me.lblFTPStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblFTPStatus.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblFTPStatus.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblFTPStatus.Location = New System.Drawing.Point(18, 164)
		Me.lblFTPStatus.Name = "lblFTPStatus"
		Me.lblFTPStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblFTPStatus.Size = New System.Drawing.Size(329, 18)
		Me.lblFTPStatus.TabIndex = 23
		'
		'cmdFtp
		'
		Me.cmdFtp.BackColor = System.Drawing.SystemColors.Control
		Me.cmdFtp.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdFtp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdFtp.Location = New System.Drawing.Point(64, 120)
		Me.cmdFtp.Name = "cmdFtp"
		Me.cmdFtp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdFtp.Size = New System.Drawing.Size(145, 25)
		Me.cmdFtp.TabIndex = 6
		Me.cmdFtp.Text = "バックアップの実行(&B)"
		Me.cmdFtp.UseVisualStyleBackColor = False
		'
		'txtUser
		'
		Me.txtUser.AcceptsReturn = True
		Me.txtUser.BackColor = System.Drawing.SystemColors.Window
		Me.txtUser.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtUser.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtUser.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtUser.Location = New System.Drawing.Point(72, 24)
		Me.txtUser.MaxLength = 0
		Me.txtUser.Name = "txtUser"
		Me.txtUser.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtUser.Size = New System.Drawing.Size(105, 19)
		Me.txtUser.TabIndex = 4
		Me.txtUser.Text = "ftpuser"
		'
		'txtPass
		'
		Me.txtPass.AcceptsReturn = True
		Me.txtPass.BackColor = System.Drawing.SystemColors.Window
		Me.txtPass.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPass.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPass.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtPass.Location = New System.Drawing.Point(72, 56)
		Me.txtPass.MaxLength = 0
		Me.txtPass.Name = "txtPass"
		Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.txtPass.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPass.Size = New System.Drawing.Size(105, 19)
		Me.txtPass.TabIndex = 5
		Me.txtPass.Text = "YOUR_PASSWORD"
		'
		'Text1
		'
		Me.Text1.AcceptsReturn = True
		Me.Text1.BackColor = System.Drawing.SystemColors.Control
		Me.Text1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1.Location = New System.Drawing.Point(208, 32)
		Me.Text1.MaxLength = 0
		Me.Text1.Multiline = True
		Me.Text1.Name = "Text1"
		Me.Text1.ReadOnly = True
		Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1.Size = New System.Drawing.Size(265, 65)
		Me.Text1.TabIndex = 14
		Me.Text1.TabStop = False
		Me.Text1.Text = "注）サーバーには1個だけしかバックアップファイルを" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　保存できません。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　そのため、保存するごとにバックアップファイルが" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　上書き保存されます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
			"　　また、ファイル名を変更することはできません。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
		'
		'lblFTP
		'
		Me.lblFTP.BackColor = System.Drawing.SystemColors.Control
		Me.lblFTP.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblFTP.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblFTP.Location = New System.Drawing.Point(248, 120)
		Me.lblFTP.Name = "lblFTP"
		Me.lblFTP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblFTP.Size = New System.Drawing.Size(209, 44)
		Me.lblFTP.TabIndex = 22
		'
		'lblShopNO
		'
		Me.lblShopNO.BackColor = System.Drawing.SystemColors.Control
		Me.lblShopNO.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblShopNO.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblShopNO.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblShopNO.Location = New System.Drawing.Point(72, 88)
		Me.lblShopNO.Name = "lblShopNO"
		Me.lblShopNO.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblShopNO.Size = New System.Drawing.Size(105, 19)
		Me.lblShopNO.TabIndex = 20
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(16, 88)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(49, 17)
		Me.Label3.TabIndex = 19
		Me.Label3.Text = "店番号："
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(8, 24)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(57, 17)
		Me.Label1.TabIndex = 16
		Me.Label1.Text = "ﾕｰｻﾞｰ名："
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(8, 56)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(57, 17)
		Me.Label2.TabIndex = 15
		Me.Label2.Text = "ﾊﾟｽﾜｰﾄﾞ："
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.ProgressBar1)
		Me.Frame1.Controls.Add(Me.cmdSyoki)
		Me.Frame1.Controls.Add(Me.cmdSan)
		Me.Frame1.Controls.Add(Me.cmdOK)
		Me.Frame1.Controls.Add(Me.txtFile)
		Me.Frame1.Controls.Add(Me.lblPosition)
		Me.Frame1.Controls.Add(Me.lblFile)
		Me.Frame1.Controls.Add(Me.lblDir)
		Me.Frame1.Controls.Add(Me.Label4)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(8, 16)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(489, 129)
		Me.Frame1.TabIndex = 8
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "ご使用のパソコン又は外部記憶装置に保存"
		'
		'cmdSyoki
		'
		Me.cmdSyoki.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSyoki.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSyoki.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSyoki.Location = New System.Drawing.Point(376, 56)
		Me.cmdSyoki.Name = "cmdSyoki"
		Me.cmdSyoki.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSyoki.Size = New System.Drawing.Size(97, 25)
		Me.cmdSyoki.TabIndex = 2
		Me.cmdSyoki.Text = "最初の設定(&D)"
		Me.cmdSyoki.UseVisualStyleBackColor = False
		'
		'cmdSan
		'
		Me.cmdSan.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSan.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSan.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSan.Location = New System.Drawing.Point(408, 24)
		Me.cmdSan.Name = "cmdSan"
		Me.cmdSan.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSan.Size = New System.Drawing.Size(65, 25)
		Me.cmdSan.TabIndex = 0
		Me.cmdSan.Text = "参照(&R)..."
		Me.cmdSan.UseVisualStyleBackColor = False
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(64, 88)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(145, 25)
		Me.cmdOK.TabIndex = 3
		Me.cmdOK.Text = "バックアップの実行(&B)"
		Me.cmdOK.UseVisualStyleBackColor = False
		'
		'txtFile
		'
		Me.txtFile.AcceptsReturn = True
		Me.txtFile.BackColor = System.Drawing.SystemColors.Window
		Me.txtFile.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFile.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFile.Location = New System.Drawing.Point(64, 56)
		Me.txtFile.MaxLength = 0
		Me.txtFile.Name = "txtFile"
		Me.txtFile.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFile.Size = New System.Drawing.Size(241, 19)
		Me.txtFile.TabIndex = 1
		Me.txtFile.Text = "Text2"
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
		Me.lblPosition.TabIndex = 12
		Me.lblPosition.Text = "場所："
		Me.lblPosition.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblFile
		'
		Me.lblFile.BackColor = System.Drawing.SystemColors.Control
		Me.lblFile.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblFile.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblFile.Location = New System.Drawing.Point(8, 64)
		Me.lblFile.Name = "lblFile"
		Me.lblFile.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblFile.Size = New System.Drawing.Size(49, 17)
		Me.lblFile.TabIndex = 11
		Me.lblFile.Text = "ﾌｧｲﾙ名："
		Me.lblFile.TextAlign = System.Drawing.ContentAlignment.TopRight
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
		Me.lblDir.Size = New System.Drawing.Size(329, 18)
		Me.lblDir.TabIndex = 10
		Me.lblDir.Text = "Label1"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(8, 48)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(49, 17)
		Me.Label4.TabIndex = 9
		Me.Label4.Text = "ﾊﾞｯｸｱｯﾌﾟ"
		'
		'cmdCancel
		'
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(384, 368)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(81, 25)
		Me.cmdCancel.TabIndex = 7
		Me.cmdCancel.Text = "閉じる"
		Me.cmdCancel.UseVisualStyleBackColor = False
		'
		'ProgressBar1
		'
		Me.ProgressBar1.Location = New System.Drawing.Point(224, 92)
		Me.ProgressBar1.Name = "ProgressBar1"
		Me.ProgressBar1.Size = New System.Drawing.Size(249, 18)
		Me.ProgressBar1.TabIndex = 18
		'
		'frmBackUp
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(505, 402)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.cmdCancel)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmBackUp"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "バックアップ"
		Me.Frame2.ResumeLayout(False)
		Me.Frame2.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
#End Region 
End Class
