<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenuBCheck
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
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
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents chkColor As System.Windows.Forms.CheckBox
    Public WithEvents cmdColor As System.Windows.Forms.Button
    Public WithEvents txtView As System.Windows.Forms.TextBox
    Public WithEvents cboRetsu As System.Windows.Forms.ComboBox
    Public WithEvents _optDel_2 As System.Windows.Forms.RadioButton
    Public WithEvents _optDel_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optDel_0 As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents lblColor As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents lblName As System.Windows.Forms.Label
    Public WithEvents lblMoney As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMenuBCheck))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkColor = New System.Windows.Forms.CheckBox
        Me.cmdColor = New System.Windows.Forms.Button
        Me.txtView = New System.Windows.Forms.TextBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.cboRetsu = New System.Windows.Forms.ComboBox
        Me._optDel_2 = New System.Windows.Forms.RadioButton
        Me._optDel_1 = New System.Windows.Forms.RadioButton
        Me._optDel_0 = New System.Windows.Forms.RadioButton
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.lblColor = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblMoney = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblItemNo = New System.Windows.Forms.Label
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkColor
        '
        Me.chkColor.BackColor = System.Drawing.SystemColors.Control
        Me.chkColor.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkColor.Location = New System.Drawing.Point(168, 153)
        Me.chkColor.Name = "chkColor"
        Me.chkColor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkColor.Size = New System.Drawing.Size(105, 17)
        Me.chkColor.TabIndex = 1
        Me.chkColor.Text = "行すべてを変更"
        Me.chkColor.UseVisualStyleBackColor = False
        '
        'cmdColor
        '
        Me.cmdColor.BackColor = System.Drawing.SystemColors.Control
        Me.cmdColor.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdColor.Location = New System.Drawing.Point(280, 148)
        Me.cmdColor.Name = "cmdColor"
        Me.cmdColor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdColor.Size = New System.Drawing.Size(65, 25)
        Me.cmdColor.TabIndex = 2
        Me.cmdColor.Text = "設定(&S)..."
        Me.cmdColor.UseVisualStyleBackColor = False
        '
        'txtView
        '
        Me.txtView.AcceptsReturn = True
        Me.txtView.BackColor = System.Drawing.SystemColors.Window
        Me.txtView.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtView.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtView.Location = New System.Drawing.Point(112, 111)
        Me.txtView.MaxLength = 0
        Me.txtView.Name = "txtView"
        Me.txtView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtView.Size = New System.Drawing.Size(233, 19)
        Me.txtView.TabIndex = 0
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.cboRetsu)
        Me.Frame1.Controls.Add(Me._optDel_2)
        Me.Frame1.Controls.Add(Me._optDel_1)
        Me.Frame1.Controls.Add(Me._optDel_0)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(24, 193)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(321, 97)
        Me.Frame1.TabIndex = 11
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "登録ボタンの操作"
        '
        'cboRetsu
        '
        Me.cboRetsu.BackColor = System.Drawing.SystemColors.Window
        Me.cboRetsu.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboRetsu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRetsu.Enabled = False
        Me.cboRetsu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboRetsu.Location = New System.Drawing.Point(160, 64)
        Me.cboRetsu.Name = "cboRetsu"
        Me.cboRetsu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboRetsu.Size = New System.Drawing.Size(129, 20)
        Me.cboRetsu.TabIndex = 6
        '
        '_optDel_2
        '
        Me._optDel_2.BackColor = System.Drawing.SystemColors.Control
        Me._optDel_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optDel_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optDel_2.Location = New System.Drawing.Point(32, 64)
        Me._optDel_2.Name = "_optDel_2"
        Me._optDel_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optDel_2.Size = New System.Drawing.Size(161, 17)
        Me._optDel_2.TabIndex = 5
        Me._optDel_2.TabStop = True
        Me._optDel_2.Tag = "2"
        Me._optDel_2.Text = "行全体を入れ替える"
        Me._optDel_2.UseVisualStyleBackColor = False
        '
        '_optDel_1
        '
        Me._optDel_1.BackColor = System.Drawing.SystemColors.Control
        Me._optDel_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optDel_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optDel_1.Location = New System.Drawing.Point(32, 40)
        Me._optDel_1.Name = "_optDel_1"
        Me._optDel_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optDel_1.Size = New System.Drawing.Size(161, 17)
        Me._optDel_1.TabIndex = 4
        Me._optDel_1.TabStop = True
        Me._optDel_1.Tag = "1"
        Me._optDel_1.Text = "行全体を削除する"
        Me._optDel_1.UseVisualStyleBackColor = False
        '
        '_optDel_0
        '
        Me._optDel_0.BackColor = System.Drawing.SystemColors.Control
        Me._optDel_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optDel_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optDel_0.Location = New System.Drawing.Point(32, 16)
        Me._optDel_0.Name = "_optDel_0"
        Me._optDel_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optDel_0.Size = New System.Drawing.Size(161, 17)
        Me._optDel_0.TabIndex = 3
        Me._optDel_0.TabStop = True
        Me._optDel_0.Tag = "0"
        Me._optDel_0.Text = "削除する"
        Me._optDel_0.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(240, 303)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(89, 25)
        Me.cmdCancel.TabIndex = 8
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(136, 303)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(89, 25)
        Me.cmdOK.TabIndex = 7
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'lblColor
        '
        Me.lblColor.BackColor = System.Drawing.SystemColors.Control
        Me.lblColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblColor.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColor.Location = New System.Drawing.Point(112, 148)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblColor.Size = New System.Drawing.Size(41, 25)
        Me.lblColor.TabIndex = 17
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(16, 153)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(89, 17)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "ボタンの色："
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(97, 25)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "ボタンに表示されるメニュー名："
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(168, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(17, 17)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "円"
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblName.ForeColor = System.Drawing.Color.White
        Me.lblName.Location = New System.Drawing.Point(112, 16)
        Me.lblName.Name = "lblName"
        Me.lblName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblName.Size = New System.Drawing.Size(233, 20)
        Me.lblName.TabIndex = 13
        '
        'lblMoney
        '
        Me.lblMoney.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lblMoney.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMoney.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMoney.ForeColor = System.Drawing.Color.White
        Me.lblMoney.Location = New System.Drawing.Point(112, 44)
        Me.lblMoney.Name = "lblMoney"
        Me.lblMoney.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMoney.Size = New System.Drawing.Size(49, 20)
        Me.lblMoney.TabIndex = 12
        Me.lblMoney.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(58, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(47, 17)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "値段："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(89, 17)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "正式メニュー名："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(17, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(89, 17)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "商品番号："
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblItemNo
        '
        Me.lblItemNo.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lblItemNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblItemNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblItemNo.ForeColor = System.Drawing.Color.White
        Me.lblItemNo.Location = New System.Drawing.Point(112, 72)
        Me.lblItemNo.Name = "lblItemNo"
        Me.lblItemNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblItemNo.Size = New System.Drawing.Size(130, 20)
        Me.lblItemNo.TabIndex = 18
        Me.lblItemNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMenuBCheck
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(368, 341)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblItemNo)
        Me.Controls.Add(Me.chkColor)
        Me.Controls.Add(Me.cmdColor)
        Me.Controls.Add(Me.txtView)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.lblColor)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblMoney)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 344)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMenuBCheck"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "メニューボードの操作"
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents lblItemNo As System.Windows.Forms.Label
#End Region
End Class
