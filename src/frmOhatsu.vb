Option Strict Off
Option Explicit On
''' <summary>
''' First start (UserCheck opens it while PROKEY/USER is empty). It takes the protect key, the
''' account, the computer that holds the database and the server settings into the globals that
''' UserCheck then saves. It closes only with a key entered; Cancel ends the program, since
''' nothing can run unset. When the database is on this PC and 新しいデータベースを作成する is
''' on, it creates the deli database and its tables.
''' </summary>
Friend Class frmOhatsu
    Inherits System.Windows.Forms.Form

    Private Sub frmOhatsu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtKey.Text = pstrKey
        txtUser.Text = pstrUser
        txtPass.Text = pstrPass
        txtConName.Text = IIf(pConName <> "", pConName, "(local)")
        chkSQLNIN.Checked = (GetSetting(MY_APPNAME, "PROKEY", "SQLNIN", "0") = "1")
        txtShopNo.Text = GetSetting(MY_APPNAME, "SERVER", "SHOPNO", "1")
        txtYago.Text = GetSetting(MY_APPNAME, "SERVER", "YAGO", "guest")
        txtYagoPass.Text = GetSetting(MY_APPNAME, "SERVER", "YAGOPASS", "1234")
        cmdOK.Enabled = (Trim(txtKey.Text) <> "")
    End Sub

    Private Sub txtKey_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKey.TextChanged
        cmdOK.Enabled = (Trim(txtKey.Text) <> "")
    End Sub

    '新しいデータベースは自分のＰＣにある時だけ作成できる
    Private Sub txtConName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtConName.TextChanged
        chkNewDB.Enabled = (Trim(txtConName.Text) = "(local)" Or Trim(txtConName.Text) = NullCutter(System.Environment.MachineName))
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        pstrKey = Trim(txtKey.Text)
        pstrUser = txtUser.Text
        pstrPass = txtPass.Text
        pConName = Trim(txtConName.Text)
        ' UserCheck built pConNameSQL from the empty name before this dialog
        pConNameSQL = pConName & "\" & "SQLEXPRESS"
        SaveSetting(MY_APPNAME, "PROKEY", "SQLNIN", IIf(chkSQLNIN.Checked, "1", "0"))
        SaveSetting(MY_APPNAME, "SERVER", "SHOPNO", txtShopNo.Text)
        SaveSetting(MY_APPNAME, "SERVER", "YAGO", txtYago.Text)
        SaveSetting(MY_APPNAME, "SERVER", "YAGOPASS", txtYagoPass.Text)

        'データベースの作成
        If chkNewDB.Enabled And chkNewDB.Checked Then
            Me.Cursor = Cursors.WaitCursor
            If Create_DB() Then
                Call DB_Connect()
                Call Create_Table()
            End If
            Me.Cursor = Cursors.Default
        End If
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        End
    End Sub

    Private Sub frmOhatsu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'キーが入力されないまま閉じられた場合は終了
        If pstrKey = vbNullString Then End
    End Sub
End Class
