' Lets the user choose a folder and stores it as the PICPATH setting. On load, the text box shows
' the saved value, or a default under the data path. Browsing copies the chosen folder into the
' box, OK saves the box only if that folder exists, and an empty box disables OK.
Option Strict Off
Option Explicit On
Friend Class frmCustPicSet
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	''' <summary>
	''' If the folder is missing, nothing is saved and the form stays open so the path can be
	''' corrected.
	''' </summary>
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Dim strDir As String

		strDir = txtDir.Text

        'フォルダの存在確認 20090109
        If Not System.IO.Directory.Exists(strDir) Then
            MsgBox("指定したフォルダは、存在しません。", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

		
		SaveSetting("Deli_taro", "SET", "PICPATH", txtDir.Text)
		
		Me.Close()
		
	End Sub
	
	Private Sub cmdSan_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSan.Click
		Dim fd As New FolderBrowserDialog
		Dim ret As DialogResult
		
		'フォルダー選択ダイアログのタイトルを指定します
		fd.Description = "着信番号読込フォルダの指定"
		'初期表示するフォルダーを指定します
		'デフォルトは Windows のデスクトップです。
		fd.RootFolder = System.Environment.SpecialFolder.Desktop
		'初期表示時に選択させるフォルダーを指定します
		'省略した場合、自動設定されます
		Try
			' An exception from assigning the current text is swallowed, so the dialog still
			' opens.
			fd.SelectedPath = txtDir.Text
		Catch ex As Exception
			
		End Try
		'[新しいフォルダーの作成]ボタンの表示を制御します
		'デフォルトは表示されます。
		fd.ShowNewFolderButton = True
		'フォルダー選択ダイアログを表示します
		'ダイアログの戻り（OK or キャンセル）を列挙します
		ret = fd.ShowDialog(Me)
		' On Cancel, the text box keeps its previous path.
		If ret = System.Windows.Forms.DialogResult.OK Then
			
			txtDir.Text = fd.SelectedPath
			'選択されたフォルダー
		End If
	End Sub
	
	Private Sub frmCustPicSet_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim strPicPath As String
		
		strPicPath = modCommon.pstrDataPath & "\data\pic"
		
		' When no PICPATH value has been saved yet, this uses pstrDataPath plus "\data\pic".
		txtDir.Text = GetSetting("Deli_taro", "SET", "PICPATH", strPicPath)
		
	End Sub
	
	Private Sub txtDir_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDir.TextChanged
		
		' OK stays disabled while the path box is empty.
		If txtDir.Text = vbNullString Then
			cmdOK.Enabled = False
		Else
			cmdOK.Enabled = True
		End If
		
	End Sub
End Class
