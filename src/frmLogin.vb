Option Strict Off
Option Explicit On
''' <summary>
''' 管理者ログイン。初回起動時に登録したパスワード（SERVER/HEIGHT、pstrPass）と一致すれば
''' blnRootLogin を True にする。
''' </summary>
Friend Class frmLogin
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		
		If txtPass.Text <> pstrPass Then
			MsgBox("パスワードが違います。", MsgBoxStyle.Exclamation, "管理者ログイン")
			txtPass.SelectionStart = 0
			txtPass.SelectionLength = Len(txtPass.Text)
			txtPass.Focus()
			Exit Sub
		End If
		
		blnRootLogin = True
		
		Me.Close()
	End Sub

	' Mono leaves the calling window disabled when a dialog disposes itself inside ShowDialog, so
	' the dialog is closed first and disposed here; the next opening starts empty.
	Private Sub frmLogin_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Me.Dispose()
	End Sub
End Class
