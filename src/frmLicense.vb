Option Strict Off
Option Explicit On
''' <summary>
''' 登録ユーザー名変更。新しいプロテクトキーは modAngo.FKaidoku で解読できた時だけ
''' PROKEY/USER と pstrKey に登録する。
''' </summary>
Friend Class frmLicense
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		
		'解読できないキーは登録しない
		If modAngo.FKaidoku(txtKey.Text) = vbNullString Then
			MsgBox("プロテクトキーエラーです。", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		
		pstrKey = txtKey.Text
		SaveSetting(MY_APPNAME, "PROKEY", "USER", pstrKey)
		
		Me.Close()
	End Sub
	
	Private Sub txtKey_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKey.TextChanged
		
		If txtKey.Text = "" Then
			cmdOK.Enabled = False
		Else
			cmdOK.Enabled = True
		End If
	End Sub

	' Mono leaves the calling window disabled when a dialog disposes itself inside ShowDialog, so
	' the dialog is closed first and disposed here; the next opening starts empty.
	Private Sub frmLicense_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Me.Dispose()
	End Sub
End Class
