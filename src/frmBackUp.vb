Option Strict Off
Option Explicit On 
Friend Class frmBackUp
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Set by FileFailure while CreateZip runs. Both cmdOK_Click and cmdFtp_Click reset it to False
	''' before zipping and read it after CreateZip returns, so a failure on one run does not carry
	''' into the next.
	''' </summary>
	Private booZipFailed As Boolean

	''' <summary>
	''' Opens a save dialog seeded with the current folder label and file text box. On OK the chosen
	''' path is split into folder and file name, which go into BackUpPosition(0) and
	''' BackUpPosition(1) and back into the controls. On Cancel nothing changes.
	''' </summary>
	Private Sub cmdSan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSan.Click
		Dim SVDlg As New SaveFileDialog
		Dim strDir, strFile As String
		
		' (1) ﾀｲﾄﾙ
		SVDlg.Title = "バックアップファイルの保存"
		' (2) ﾌｧｲﾙ名
		SVDlg.FileName = txtFile.Text
		strDir = lblDir.Text
		SVDlg.InitialDirectory = strDir
		' (3) フィルタとデフォルトで表示するフィルター
		SVDlg.Filter = "でり太郎ﾃﾞｰﾀﾊﾞｯｸｱｯﾌﾟﾌｧｲﾙ (*.bak)|*.bak|すべてのﾌｧｲﾙ (*.*)|*.*"
		SVDlg.FilterIndex = 1
		' (4) ダイアログボックスを閉じる前に現在のディレクトリを復元
		SVDlg.RestoreDirectory = True
		'(5) ヘルプを表示せず
		SVDlg.ShowHelp = False
		' (6) ダイアログボックスの「ファイル名」に指定された名前のファイルが存在しないときに警告
		SVDlg.CheckFileExists = False
		' (7) ダイアログボックス表示
		If SVDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
			' For example, D:\bk\deli.bak gives the folder D:\bk and the file deli.bak.
			strDir = System.IO.Path.GetDirectoryName(SVDlg.FileName)
			strFile = System.IO.Path.GetFileName(SVDlg.FileName)
			BackUpPosition(0) = strDir
			BackUpPosition(1) = strFile
			' Setting txtFile.Text fires txtFile_TextChanged, which writes the same value into
			' BackUpPosition(1) again.
			lblDir.Text = BackUpPosition(0)
			txtFile.Text = BackUpPosition(1)
		End If
		SVDlg.Dispose()
		
	End Sub


	''' <summary>
	''' Attaches F1 help to the form, then calls BackUpFileRead so that any backup position it
	''' leaves empty can be filled with defaults before the controls are shown.
	''' </summary>
	Private Sub frmBackUp_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim HelpName As New System.Windows.Forms.HelpProvider
        HelpName.HelpNamespace = HELP_FILE_NAME
        'キーワードで検索をセットする
        HelpName.SetHelpNavigator(Me, HelpNavigator.Topic)
        'F1を押すとヘルプを表示するようにセットする
        HelpName.SetShowHelp(Me, True)
        'ヘルプで表示するキーワードをセットする
        HelpName.SetHelpKeyword(Me, "360_20_manu.htm")

        BackUpFileRead()
        'レジストリから取得してデータセット
		If BackUpPosition(0) = Nothing Then
			BackUpPosition(0) = pstrDataPath & "\backup"
		End If
		If BackUpPosition(1) = Nothing Then
			BackUpPosition(1) = "deli.bak"
		End If
		lblDir.Text = BackUpPosition(0)
		' This assignment raises TextChanged, which keeps BackUpPosition(1) equal to the text box.
		txtFile.Text = BackUpPosition(1)
		txtUser.Text = pstrUser
		txtPass.Text = pstrPass
        ' The shop number defaults to an empty string; cmdFtp_Click puts it in front of the upload
        ' file name.
        lblShopNO.Text = GetSetting("Deli_taro", "SERVER", "SHOPNO", "")

    End Sub
	
	''' <summary>
	''' Resets the target to the default backup folder and file name. On Error Resume Next lets the
	''' label and positions still reset if ChDrive or ChDir fails, for example when the data folder
	''' is missing.
	''' </summary>
	Private Sub cmdSyoki_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSyoki.Click
        On Error Resume Next
        ChDrive(pstrDataPath)
        ChDir(pstrDataPath & "\data")
		lblDir.Text = pstrDataPath & "\backup"
		txtFile.Text = "deli.bak"
		BackUpPosition(0) = lblDir.Text
		BackUpPosition(1) = txtFile.Text
	End Sub
	
	'----------------------------------------------------------------------------------
	' 機能      : バックアップ実行ボタンon_clickイベント
	'----------------------------------------------------------------------------------
	'　戻り値  : なし
	'
	'　機能説明: 指定された場所にバックアップファイルを作成する。
	'             既にファイルがあれば上書きの確認を行う。
	'　補足説明: なし
	'     備考  : 
	'----------------------------------------------------------------------------------
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' Validates the name, checks that the target drive is ready, confirms any overwrite, dumps
        ' the database and zips the dump into the chosen file. On success the form closes; on
        ' failure it stays open with the cursor reset.
        Dim strBKFile, strZipFile, strParent, strDetail As String
        Dim booOver As Boolean
		
		'ファイル名入力チェック
		If txtFile.Text = "" Then
			MsgBox("バックアップファイル名を入力して下さい", 48+0, "ファイル名確認")
			Exit Sub
		End If
		
		'ﾀﾞﾝﾌﾟ出力ﾌｧｲﾙの完全修飾名
		strBKFile = pstrDataPath & "\backup\dbbackup.bkf"
		'既にﾌｧｲﾙがあれば削除
        Try
            Kill(strBKFile)
        Catch ex As Exception
        End Try
		'圧縮するﾌｧｲﾙの完全修飾名
		If BackUpPosition(0).EndsWith("\") Then
			strZipFile = BackUpPosition(0) & BackUpPosition(1)
		Else
			strZipFile = BackUpPosition(0) & "\" & BackUpPosition(1)
		End If
		
		'入力された場所をレジストリに保存
		SaveSetting("Deli_taro", "BACKUP", "DIR", BackUpPosition(0))
		SaveSetting("Deli_taro", "BACKUP", "FILE", BackUpPosition(1))
		
		'入力された場所は書き込み可能か
		strParent = System.IO.Path.GetPathRoot(BackUpPosition(0))
		' Network paths starting with \\ are not passed to DriveInfo, which accepts only drive
		' roots. For D:\bk the root is D:\.
		If Not strParent.StartsWith("\\") Then
		Dim dr As New System.IO.DriveInfo(strParent)
		' Retry/Cancel dialog (5 plus critical icon 16): it repeats until the drive is ready or
		' the user cancels.
		Do While Not dr.IsReady
			If MsgBox(strParent & " にアクセスできません。" & vbCrLf & vbCrLf _
				  & "デバイスの準備ができていません。" _
				  , 5 + 16, "デバイスアクセスエラー") = MsgBoxResult.Cancel Then Exit Sub
		Loop
		End If
		
		booOver = False
        '同じファイルがある時の処理
        If Len(Dir(strZipFile)) > 0 Then
            If MsgBox(BackUpPosition(1) + " は既に存在します。" + vbCrLf + _
              "バックアップファイルを上書きしてもよろしいですか？", 1 + 48, "上書きの許可") = MsgBoxResult.Cancel Then
                GoTo b_Exit
            Else
                booOver = True
            End If
        End If

        'ﾀﾞｰﾎﾞﾊﾞｯｸｱｯﾌﾟコマンド実行
        strBKFile = pstrDataPath & "\backup\dbbackup.bkf"
        ' Single quotes in the path are doubled so the path stays a valid SQL string literal.
        strDetail = "BACKUP DATABASE deli TO DISK = '" & Replace(strBKFile, "'", "''") & "'"
        sqlCom.CommandText = strDetail
        ' On SqlConnection this raises low-severity server errors as InfoMessage events instead of
        ' exceptions.
        pConnect.FireInfoMessageEventOnUserErrors = True
        Cursor.Current = Cursors.WaitCursor
        Dim cls As New clsBackup

        ' On failure the partial dump is deleted and frmPgb is closed. The old zip is still
        ' untouched, because it is removed only further down.
        If Not cls.BackupNow(0) Then
            MsgBox("データベースバックアップに失敗しました。", Microsoft.VisualBasic.MsgBoxStyle.Exclamation, "バックアップの失敗")
            Try
                Kill(strBKFile)
            Catch ex As Exception
            End Try
            frmPgb.Close()
            GoTo b_Exit
        Else
            cls = Nothing
        End If

        'ﾌｧｲﾙ圧縮
        If booOver Then
            '上書き許可されたらファイルを.zipを削除
            Try
                Kill(strZipFile)
            Catch ex As Exception
            End Try
        End If
        'コマンド実行
        Dim booRecurse As Boolean = False
        booZipFailed = False
        Dim fzEvents As New ICSharpCode.SharpZipLib.Zip.FastZipEvents
        fzEvents.Progress = New ICSharpCode.SharpZipLib.Core.ProgressHandler(AddressOf Progress)
        fzEvents.CompletedFile = New ICSharpCode.SharpZipLib.Core.CompletedFileHandler(AddressOf CompletedFile)
        fzEvents.FileFailure = New ICSharpCode.SharpZipLib.Core.FileFailureHandler(AddressOf FileFailure)
        Dim fz As New ICSharpCode.SharpZipLib.Zip.FastZip(fzEvents)
        fz.CreateEmptyDirectories = False
        Try
            ' Scans only the top level of the backup folder. The regex keeps just a file whose
            ' path ends in dbbackup.bkf, so the zip gets the dump alone even when the target file
            ' sits in that same folder.
            fz.CreateZip(strZipFile, pstrDataPath & "\backup\", booRecurse, "[\\/]dbbackup.bkf$", Nothing)
        Catch ex As Exception
            MsgBox("バックアップファイルの圧縮に失敗しました。" & vbCrLf & ex.Message, Microsoft.VisualBasic.MsgBoxStyle.Exclamation, "バックアップの失敗")
            GoTo b_Exit
        End Try
        ' FileFailure has already shown its message, so this just stops. The dump is kept because
        ' the Kill below is skipped.
        If booZipFailed Then GoTo b_Exit
        Try
            Kill(strBKFile)
        Catch ex As Exception
        End Try
        'フォームを閉じる
        Me.Close()
        '正常終了
        Exit Sub
' Only resets the cursor, so the form stays open and the user can retry.
b_Exit:
        Cursor.Current = Cursors.Default

    End Sub

    '#Region "バックアップを圧縮する"
    Private Sub Progress(ByVal sender As Object, ByVal e As ICSharpCode.SharpZipLib.Core.ProgressEventArgs)
        ProgressBar1.Maximum = 100
        ' PercentComplete is a floating value from 0 to 100; CInt rounds it to fit the bar.
        ProgressBar1.Value = CInt(e.PercentComplete)
    End Sub

    Private Sub CompletedFile(ByVal sender As Object, ByVal e As ICSharpCode.SharpZipLib.Core.ScanEventArgs)
        ' Raised once per file added; the filter lets in only the dump, so one message appears per
        ' successful run.
        MsgBox("バックアップが完了しました。", Microsoft.VisualBasic.MsgBoxStyle.Information, "バックアップの完了")
    End Sub

    Private Sub FileFailure(ByVal sender As Object, ByVal e As ICSharpCode.SharpZipLib.Core.ScanFailureEventArgs)
        ' Stops the scan and flags the failure so the caller aborts after CreateZip returns.
        e.ContinueRunning = False
        booZipFailed = True
        MsgBox("バックアップファイルの圧縮に失敗しました。" & vbCrLf & e.Exception.Message, Microsoft.VisualBasic.MsgBoxStyle.Exclamation, "バックアップの失敗")
    End Sub

    '----------------------------------------------------------------------------------
    ' 機能      : 閉じる
    '----------------------------------------------------------------------------------
    '　戻り値  : なし
    '
    '　機能説明: フォームを閉じる。
    '　補足説明: なし
    '     備考  : 
    '----------------------------------------------------------------------------------
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub txtFile_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFile.TextChanged
        ' cmdOK_Click builds the path from BackUpPosition, not from the text box, so this keeps
        ' the two in step while the user types.
        BackUpPosition(1) = txtFile.Text
    End Sub

    '----------------------------------------------------------------------------------
    ' 機能      : 弊社サーバーに保存ボタンクリック
    '----------------------------------------------------------------------------------
    Private Sub cmdFtp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFtp.Click
        Dim strBKFile, strZipFile As String

        ' Uploading is refused for the guest user.
        If pstrUser = "guest" Then
            MsgBox("弊社サーバーへバックアップを行うには別途ご契約が必要となります。担当者にお問い合わせ下さい。", Microsoft.VisualBasic.MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'ステータス表示
        lblFTPStatus.Text = "ﾊﾞｯｸｱｯﾌﾟﾌｧｲﾙの作成中..."


        'まず出力ファイル作成
        strBKFile = pstrDataPath & "\backup\dbbackup.bkf"
        '圧縮するファイル
        strZipFile = pstrDataPath & "\backup\" & lblShopNO.Text & "DeliFtp.bak"

        Dim cls As New clsBackup
        If Not cls.BackupNow(0) Then
            MsgBox("データベースバックアップに失敗しました。", Microsoft.VisualBasic.MsgBoxStyle.Exclamation, "バックアップの失敗")
            Try
                Kill(strBKFile)
            Catch ex As Exception
            End Try
            GoTo b_Exit
        End If

        'ファイル圧縮
        lblFTPStatus.Text = "ﾊﾞｯｸｱｯﾌﾟﾌｧｲﾙの圧縮中..."
        'ファイル圧縮
        Dim booRecurse As Boolean = False
        booZipFailed = False
        Dim fzEvents As New ICSharpCode.SharpZipLib.Zip.FastZipEvents
        fzEvents.Progress = New ICSharpCode.SharpZipLib.Core.ProgressHandler(AddressOf Progress)
        fzEvents.CompletedFile = New ICSharpCode.SharpZipLib.Core.CompletedFileHandler(AddressOf CompletedFile)
        fzEvents.FileFailure = New ICSharpCode.SharpZipLib.Core.FileFailureHandler(AddressOf FileFailure)
        Dim fz As New ICSharpCode.SharpZipLib.Zip.FastZip(fzEvents)
        fz.CreateEmptyDirectories = False
        Try
            fz.CreateZip(strZipFile, pstrDataPath & "\backup\", booRecurse, "[\\/]dbbackup.bkf$", Nothing)
        Catch ex As Exception
            MsgBox("バックアップファイルの圧縮に失敗しました。" & vbCrLf & ex.Message, Microsoft.VisualBasic.MsgBoxStyle.Exclamation, "バックアップの失敗")
            GoTo b_Exit
        End Try

        If booZipFailed Then GoTo b_Exit
        'FTPでサーバーへファイルを送信
        Dim ftpUri As New Uri("ftp://files.backup-host.example/" & System.IO.Path.GetFileName(strZipFile))
        Dim req As Net.FtpWebRequest = CType(Net.WebRequest.Create(ftpUri), Net.FtpWebRequest)
        'ログイン IDとパスワードの設定
        req.Credentials = New System.Net.NetworkCredential(txtUser.Text, txtPass.Text)
        '接続を維持しない場合はFalseを設定

        req.KeepAlive = False
        'バイナリモードの設定
        req.UseBinary = True
        'パッシブモードを利用する設定
        req.UsePassive = True
        'メソッドの指定 アップロードの時は STOR を指定'保存の指定
        req.Method = "STOR"

        lblFTPStatus.Text = "ｻｰﾊﾞｰに接続ﾄﾗｲ中..."

        'Try Catch ブロック内でファイルをアップロードする
        Try
            'ファイルをアップロードするためのストリームを取得
            Using reqStream As System.IO.Stream = req.GetRequestStream
                Using fs As New System.IO.FileStream(strZipFile, IO.FileMode.Open, IO.FileAccess.Read)
                    '1kb単位でアップロード
                    Dim buffer() As Byte = New Byte(&H400 - 1) {}
                    ' Copies the file in 1024-byte chunks; Read returns 0 only at end of file.
                    Do While True
                        Dim readSize As Integer = fs.Read(buffer, 0, buffer.Length)
                        If readSize = 0 Then
                            Exit Do
                        End If
                        reqStream.Write(buffer, 0, readSize)
                    Loop
                    fs.Close()
                    reqStream.Close()
                End Using
            End Using
        Catch ex As System.Exception
            ' The error text stays in lblFTP, and b_Exit then adds the general failure message and
            ' cleans up.
            lblFTP.Text = ex.Message
            GoTo b_Exit
        End Try

        PrcMousePointer(False)
        lblFTPStatus.Text = ""
        MsgBox("バックアップファイルの送信が完了しました。", Microsoft.VisualBasic.MsgBoxStyle.Information, "送信完了")

        'テンポラリ削除
        Try
            ' Both files are in one Try, so if deleting the dump throws, the zip is not deleted.
            Kill(strBKFile)
            Kill(strZipFile)
        Catch ex As Exception
        End Try

        Me.Close()
        '正常終了
        Exit Sub
' Shared by every failure after the guest check. It restores the form, tries to delete both
' temporary files the same way as above, and shows the failure.
b_Exit:
        PrcMousePointer(False)
        lblFTPStatus.Text = ""

        'テンポラリ削除
        Try
            Kill(strBKFile)
            Kill(strZipFile)
        Catch ex As Exception
        End Try

        MsgBox("バックアップファイルの送信に失敗しました。", Microsoft.VisualBasic.MsgBoxStyle.Exclamation, "送信失敗")
        lblFTPStatus.Text = "ﾊﾞｯｸｱｯﾌﾟﾌｧｲﾙの送信に失敗しました"

    End Sub

    ''' <summary>
    ''' True disables the form and shows the wait cursor; False enables it again and restores the
    ''' default cursor.
    ''' </summary>
    Private Sub PrcMousePointer(ByVal booBusy As Boolean)
        'マウスポインター変化
        If booBusy Then
            Me.Enabled = False
            Cursor.Current = Cursors.WaitCursor
        Else
            Me.Enabled = True
            Cursor.Current = Cursors.Default
        End If
    End Sub

End Class
