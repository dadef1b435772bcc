<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOhatsu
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
    Public WithEvents lblKey As System.Windows.Forms.Label
    Public WithEvents txtKey As System.Windows.Forms.TextBox
    Public WithEvents lblUser As System.Windows.Forms.Label
    Public WithEvents txtUser As System.Windows.Forms.TextBox
    Public WithEvents lblPass As System.Windows.Forms.Label
    Public WithEvents txtPass As System.Windows.Forms.TextBox
    Public WithEvents lblConName As System.Windows.Forms.Label
    Public WithEvents txtConName As System.Windows.Forms.TextBox
    Public WithEvents lblShopNo As System.Windows.Forms.Label
    Public WithEvents txtShopNo As System.Windows.Forms.TextBox
    Public WithEvents lblYago As System.Windows.Forms.Label
    Public WithEvents txtYago As System.Windows.Forms.TextBox
    Public WithEvents lblYagoPass As System.Windows.Forms.Label
    Public WithEvents txtYagoPass As System.Windows.Forms.TextBox
    Public WithEvents chkSQLNIN As System.Windows.Forms.CheckBox
    Public WithEvents chkNewDB As System.Windows.Forms.CheckBox
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblKey = New System.Windows.Forms.Label()
        Me.txtKey = New System.Windows.Forms.TextBox()
        Me.lblUser = New System.Windows.Forms.Label()
        Me.txtUser = New System.Windows.Forms.TextBox()
        Me.lblPass = New System.Windows.Forms.Label()
        Me.txtPass = New System.Windows.Forms.TextBox()
        Me.lblConName = New System.Windows.Forms.Label()
        Me.txtConName = New System.Windows.Forms.TextBox()
        Me.lblShopNo = New System.Windows.Forms.Label()
        Me.txtShopNo = New System.Windows.Forms.TextBox()
        Me.lblYago = New System.Windows.Forms.Label()
        Me.txtYago = New System.Windows.Forms.TextBox()
        Me.lblYagoPass = New System.Windows.Forms.Label()
        Me.txtYagoPass = New System.Windows.Forms.TextBox()
        Me.chkSQLNIN = New System.Windows.Forms.CheckBox()
        Me.chkNewDB = New System.Windows.Forms.CheckBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblKey
        '
        Me.lblKey.Location = New System.Drawing.Point(16, 19)
        Me.lblKey.Name = "lblKey"
        Me.lblKey.Size = New System.Drawing.Size(170, 16)
        Me.lblKey.Text = "プロテクトキー"
        '
        'txtKey
        '
        Me.txtKey.Location = New System.Drawing.Point(192, 16)
        Me.txtKey.Name = "txtKey"
        Me.txtKey.Size = New System.Drawing.Size(200, 19)
        Me.txtKey.TabIndex = 0
        '
        'lblUser
        '
        Me.lblUser.Location = New System.Drawing.Point(16, 47)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(170, 16)
        Me.lblUser.Text = "ユーザーID"
        '
        'txtUser
        '
        Me.txtUser.Location = New System.Drawing.Point(192, 44)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(200, 19)
        Me.txtUser.TabIndex = 1
        '
        'lblPass
        '
        Me.lblPass.Location = New System.Drawing.Point(16, 75)
        Me.lblPass.Name = "lblPass"
        Me.lblPass.Size = New System.Drawing.Size(170, 16)
        Me.lblPass.Text = "パスワード"
        '
        'txtPass
        '
        Me.txtPass.Location = New System.Drawing.Point(192, 72)
        Me.txtPass.Name = "txtPass"
        Me.txtPass.Size = New System.Drawing.Size(200, 19)
        Me.txtPass.TabIndex = 2
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        '
        'lblConName
        '
        Me.lblConName.Location = New System.Drawing.Point(16, 103)
        Me.lblConName.Name = "lblConName"
        Me.lblConName.Size = New System.Drawing.Size(170, 16)
        Me.lblConName.Text = "データベースのコンピュータ名"
        '
        'txtConName
        '
        Me.txtConName.Location = New System.Drawing.Point(192, 100)
        Me.txtConName.Name = "txtConName"
        Me.txtConName.Size = New System.Drawing.Size(200, 19)
        Me.txtConName.TabIndex = 3
        '
        'lblShopNo
        '
        Me.lblShopNo.Location = New System.Drawing.Point(16, 131)
        Me.lblShopNo.Name = "lblShopNo"
        Me.lblShopNo.Size = New System.Drawing.Size(170, 16)
        Me.lblShopNo.Text = "店舗番号"
        '
        'txtShopNo
        '
        Me.txtShopNo.Location = New System.Drawing.Point(192, 128)
        Me.txtShopNo.Name = "txtShopNo"
        Me.txtShopNo.Size = New System.Drawing.Size(200, 19)
        Me.txtShopNo.TabIndex = 4
        '
        'lblYago
        '
        Me.lblYago.Location = New System.Drawing.Point(16, 159)
        Me.lblYago.Name = "lblYago"
        Me.lblYago.Size = New System.Drawing.Size(170, 16)
        Me.lblYago.Text = "屋号ID"
        '
        'txtYago
        '
        Me.txtYago.Location = New System.Drawing.Point(192, 156)
        Me.txtYago.Name = "txtYago"
        Me.txtYago.Size = New System.Drawing.Size(200, 19)
        Me.txtYago.TabIndex = 5
        '
        'lblYagoPass
        '
        Me.lblYagoPass.Location = New System.Drawing.Point(16, 187)
        Me.lblYagoPass.Name = "lblYagoPass"
        Me.lblYagoPass.Size = New System.Drawing.Size(170, 16)
        Me.lblYagoPass.Text = "屋号パスワード"
        '
        'txtYagoPass
        '
        Me.txtYagoPass.Location = New System.Drawing.Point(192, 184)
        Me.txtYagoPass.Name = "txtYagoPass"
        Me.txtYagoPass.Size = New System.Drawing.Size(200, 19)
        Me.txtYagoPass.TabIndex = 6
        '
        'chkSQLNIN
        '
        Me.chkSQLNIN.Location = New System.Drawing.Point(16, 212)
        Me.chkSQLNIN.Name = "chkSQLNIN"
        Me.chkSQLNIN.Size = New System.Drawing.Size(376, 20)
        Me.chkSQLNIN.TabIndex = 7
        Me.chkSQLNIN.Text = "SQL Server 認証を使う"
        '
        'chkNewDB
        '
        Me.chkNewDB.Checked = True
        Me.chkNewDB.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkNewDB.Location = New System.Drawing.Point(16, 236)
        Me.chkNewDB.Name = "chkNewDB"
        Me.chkNewDB.Size = New System.Drawing.Size(376, 20)
        Me.chkNewDB.TabIndex = 8
        Me.chkNewDB.Text = "新しいデータベースを作成する"
        '
        'cmdOK
        '
        Me.cmdOK.Enabled = False
        Me.cmdOK.Location = New System.Drawing.Point(232, 268)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.TabIndex = 9
        Me.cmdOK.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(319, 268)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(73, 25)
        Me.cmdCancel.TabIndex = 10
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        '
        'frmOhatsu
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(408, 308)
        Me.Controls.Add(Me.lblKey)
        Me.Controls.Add(Me.txtKey)
        Me.Controls.Add(Me.lblUser)
        Me.Controls.Add(Me.txtUser)
        Me.Controls.Add(Me.lblPass)
        Me.Controls.Add(Me.txtPass)
        Me.Controls.Add(Me.lblConName)
        Me.Controls.Add(Me.txtConName)
        Me.Controls.Add(Me.lblShopNo)
        Me.Controls.Add(Me.txtShopNo)
        Me.Controls.Add(Me.lblYago)
        Me.Controls.Add(Me.txtYago)
        Me.Controls.Add(Me.lblYagoPass)
        Me.Controls.Add(Me.txtYagoPass)
        Me.Controls.Add(Me.chkSQLNIN)
        Me.Controls.Add(Me.chkNewDB)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOhatsu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "初期設定"
        Me.ResumeLayout(False)
    End Sub
#End Region
End Class
