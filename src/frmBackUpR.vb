Option Strict Off
Option Explicit On

Imports ICSharpCode.SharpZipLib.Zip
Imports ICSharpCode.SharpZipLib.Core
Imports System.IO
Imports System.Net

''' <summary>
''' Form for restoring a backup from either a chosen local .bak archive or a file downloaded over
''' FTP. Both paths share the same sequence: confirm the overwrite, check the archive's entry paths,
''' extract it into the data folder's backup directory, then run clsBackup.BackupNow(1) and
''' reconnect the database. The BackUpPosition array holds the folder (index 0) and file name (index
''' 1), and the code keeps it in step with lblDir and lblFile.
''' </summary>
Friend Class frmBackUpR
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set by FileFailure during extraction. Each restore handler clears it before extracting and
    ''' checks it afterwards, because a per-file failure does not throw out of ExtractZip.
    ''' </summary>
    Private booUnzipFailed As Boolean


    Private Sub frmBackUpR_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim hlb As New HelpProvider
        hlb.HelpNamespace = HELP_FILE_NAME
        hlb.SetHelpNavigator(Me, HelpNavigator.Topic)
        hlb.SetShowHelp(Me, True)
        hlb.SetHelpKeyword(Me, "360_30_fuku.htm")
        Call BackUpFileRead()
        ' Comparing a string to Nothing is also true for an empty string. So a stored value that
        ' is missing or blank falls back to the default backup folder and file name.
        If BackUpPosition(0) = Nothing Then BackUpPosition(0) = pstrDataPath & "\backup"
        If BackUpPosition(1) = Nothing Then BackUpPosition(1) = "deli.bak"
        lblDir.Text = BackUpPosition(0)
        lblFile.Text = BackUpPosition(1)
        txtUser.Text = pstrUser
        txtPass.Text = pstrPass
        lblShopNO.Text = GetSetting("Deli_taro", "SERVER", "SHOPNO", "")

    End Sub

    

    ''' <summary>
    ''' Disables the whole form and shows the wait cursor while busy, so no second click can start
    ''' while work is running. Passing False reverses both.
    ''' </summary>
    Private Sub PrcMousePointer(ByVal booBusy As Boolean)

        If booBusy = True Then

            Me.Enabled = False
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        Else

            Me.Enabled = True
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        End If

    End Sub

   '参照クリック----------------------------------------------------------
	Private Sub cmdSan_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSan.Click
		Dim dlgSample As New OpenFileDialog

		' ダイアログのタイトルを指定する 
        dlgSample.Title = "バックアップファイルの復元"
		' 初期表示するファイル名を指定する 
        dlgSample.FileName = lblFile.Text
		' 初期表示するディレクトリを指定する 
        dlgSample.InitialDirectory = lblDir.Text
        dlgSample.Filter = "でり太郎ﾃﾞｰﾀﾊﾞｯｸｱｯﾌﾟﾌｧｲﾙ (*.bak)|*.bak|すべてのﾌｧｲﾙ (*.*)|*.*"
		' バックアップファイルを選択しておく 
		dlgSample.FilterIndex = 1
		' ダイアログを閉じる前に、現在のディレクトリを復元する 
		dlgSample.RestoreDirectory = True

		' 複数のファイルを選択する場合に True を指定する 
		dlgSample.Multiselect = False
		' [ヘルプ] ボタンを表示する場合に True を指定する 
		dlgSample.ShowHelp = False
		' [読み取り専用ファイルとして開く] チェックボックスを表示する場合に True を指定する 
		dlgSample.ShowReadOnly = False
		' [読み取り専用ファイルとして開く] チェックボックスの初期値が ON にする場合に True を指定する 
		dlgSample.ReadOnlyChecked = False
		' ファイルが存在しない場合に警告メッセージを表示する場合に True を指定する 
		dlgSample.CheckFileExists = True
		' パスが存在しない場合に警告メッセージを表示する場合に True を指定する 
		dlgSample.CheckPathExists = True
		' ファイル名に無効な文字がある場合に警告メッセージを表示する場合に True を指定する 
		dlgSample.ValidateNames = True

		' ダイアログを表示する 
        If dlgSample.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The chosen full path is split so that the array and the labels stay consistent.
            ' cmdOK_Click joins them again and also saves them.
            BackUpPosition(0) = System.IO.Path.GetDirectoryName(dlgSample.FileName)
            BackUpPosition(1) = System.IO.Path.GetFileName(dlgSample.FileName)
            lblDir.Text = BackUpPosition(0)
            lblFile.Text = BackUpPosition(1)
		End If

		dlgSample.Dispose()
	End Sub

    '最初の設定のクリック
    Private Sub cmdSyoki_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSyoki.Click
        ' Any ChDrive or ChDir error is ignored, so the defaults below are always applied even
        ' when the data path is unreachable.
        On Error Resume Next
        ChDrive(pstrDataPath)
        ChDir(pstrDataPath & "\data")
        lblDir.Text = pstrDataPath & "\backup"
        lblFile.Text = "deli.bak"
        BackUpPosition(0) = lblDir.Text
        BackUpPosition(1) = lblFile.Text

    End Sub

    '復元クリック
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Dim FastZip1 As ICSharpCode.SharpZipLib.Zip.FastZip
        Dim events As FastZipEvents
        Dim sFilePath As String
        Dim BKF As String
        Dim BDir As String
        Dim bDrObj As IO.DriveInfo
        ' An empty label also equals Nothing here, so a blank folder or file name stops the
        ' restore before anything is touched.
        If lblFile.Text = Nothing Or lblDir.Text = Nothing Then
            MsgBox("バックアップファイル名を選択して下さい", MsgBoxStyle.Exclamation, "ファイル名確認")
            Exit Sub
        Else
            ' A failure to change the current drive or directory is swallowed. Every path used
            ' below is absolute.
            Try
                ChDrive(pstrDataPath)
                ChDir(pstrDataPath & "\data")
            Catch ex As Exception


            End Try
            ' Saves the selected location so BackUpFileRead can offer it next time. It is saved
            ' before the existence check, so even a missing file is remembered.
            SaveSetting("Deli_taro", "BACKUP", "DIR", BackUpPosition(0))
            SaveSetting("Deli_taro", "BACKUP", "FILE", BackUpPosition(1))
            BKF = pstrDataPath & "\backup\dbbackup.bkf"
            ' Avoids a doubled separator. For example, "D:\" with "deli.bak" gives "D:\deli.bak",
            ' and "D:\bk" gives "D:\bk\deli.bak".
            If lblDir.Text.EndsWith("\") Then
                sFilePath = lblDir.Text & lblFile.Text
            Else
                sFilePath = lblDir.Text & "\" & lblFile.Text
            End If
            ' Dir returns an empty string when no file matches the path.
            If Dir(sFilePath) = "" Then
                MsgBox("指定したバックアップファイルが存在しません。", MsgBoxStyle.Exclamation, "ファイル名確認")
                Exit Sub
            End If
            If MsgBox("バックアップデータを復元すると現在のデータが消去されます。" & Chr(13) & Chr(10) & _
                       "復元してもよろしいですか？" & Chr(13) & Chr(10) & Chr(13) & Chr(10) & _
                       "（現在のデータを復元したいバックアップデータとは別名でバックアップされることを強く推奨します。）", _
                      MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "データ消去の確認") = MsgBoxResult.No Then
                Exit Sub
            End If
            ' The root is taken from BackUpPosition(0), not from the label, and a network share
            ' root such as "\\server\share" skips the readiness check. DriveInfo cannot describe a
            ' UNC root.
            BDir = System.IO.Path.GetPathRoot(BackUpPosition(0))
            If Not BDir.StartsWith("\\") Then
            bDrObj = New IO.DriveInfo(BDir)
            ' IsReady is queried again on each pass. Retry waits for media to be inserted, and
            ' Cancel leaves the handler without extracting.
            While Not bDrObj.IsReady
                If MsgBox(BDir & " にアクセスできません。" & Chr(13) & Chr(10) & _
                Chr(13) & Chr(10) & _
               "デバイスの準備ができていません。", MsgBoxStyle.RetryCancel + MsgBoxStyle.Critical, _
               "デバイスアクセスエラー") = MsgBoxResult.Cancel Then Exit Sub
            End While
            End If


            ' Extraction reports progress to the bar and reports failures through FileFailure.
            ' CompletedFile does nothing.
            events = New ICSharpCode.SharpZipLib.Zip.FastZipEvents

            events.Progress = AddressOf Progress
            events.CompletedFile = AddressOf CompletedFile
            events.FileFailure = AddressOf FileFailure

            FastZip1 = New FastZip(events)
            ' Extracted files keep the current time and default attributes, not the values stored
            ' in the archive.
            FastZip1.RestoreAttributesOnExtract = False
            FastZip1.RestoreDateTimeOnExtract = False
            FastZip1.CreateEmptyDirectories = False

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            booUnzipFailed = False
            Try
                ' The entry check runs before any file is written. A rejected entry throws, lands
                ' in the Catch below, and nothing is extracted. The empty filter passed to
                ' ExtractZip extracts every entry.
                CheckZipEntries(sFilePath, pstrDataPath & "\backup\")
                FastZip1.ExtractZip(sFilePath, _
                                    pstrDataPath & "\backup\", _
                                    "")
            Catch ex As Exception
                MsgBox("バックアップデータの解凍に失敗しました。", MsgBoxStyle.Exclamation, "復元の失敗")
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                Exit Sub
            End Try
            ' FileFailure has already shown the message and reset the cursor, so only an exit is
            ' needed.
            If booUnzipFailed Then Exit Sub
            ' sqlCom is disposed before BackupNow runs. pConnect is disposed and DB_Connect is
            ' called afterwards, whatever the outcome.
            sqlCom.Dispose()
            Dim cBake As New clsBackup
            ' A False return is reported as a failed database restore. On either result,
            ' dbbackup.bkf in the backup folder is deleted below.
            If cBake.BackupNow(1) = False Then
                MsgBox("データベースバックアップの復元に失敗しました。", MsgBoxStyle.Exclamation, "バックアップの復元の失敗")
                Try
                    Kill(BKF)
                Catch ex As Exception

                End Try
            Else
                MsgBox("バックアップデータの復元が完了しました。", MsgBoxStyle.Information, "復元完了")
            End If
            Try
                Kill(BKF)
            Catch ex As Exception

            End Try
            pConnect.Dispose()
            Call DB_Connect()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        End If


    End Sub

    ''' <summary>
    ''' Throws an IOException naming the first entry whose resolved path falls outside targetDir.
    ''' For example, with base "C:\data\backup\", the entry "..\x.txt" resolves to "C:\data\x.txt"
    ''' and is rejected. The trailing separator stops a sibling folder such as "C:\data\backup2\"
    ''' from matching the prefix.
    ''' </summary>
    Private Sub CheckZipEntries(ByVal zipPath As String, ByVal targetDir As String)
        Dim baseDir As String = System.IO.Path.GetFullPath(targetDir)
        If Not baseDir.EndsWith(System.IO.Path.DirectorySeparatorChar.ToString()) Then
            baseDir &= System.IO.Path.DirectorySeparatorChar
        End If
        ' The archive is closed in Finally, so it is released whether the scan passes or throws.
        Dim zf As New ZipFile(zipPath)
        Try
            For Each entry As ZipEntry In zf
                Dim dest As String = System.IO.Path.GetFullPath(System.IO.Path.Combine(baseDir, entry.Name))
                If Not dest.StartsWith(baseDir, StringComparison.OrdinalIgnoreCase) Then
                    Throw New IOException(entry.Name)
                End If
            Next
        Finally
            zf.Close()
        End Try
    End Sub

    Private Sub Progress(ByVal sender As Object, _
                            ByVal e As ICSharpCode.SharpZipLib.Core.ProgressEventArgs)

        ProgressBar1.Maximum = 100
        ' PercentComplete is a fraction of 100, and CInt rounds it. For example, 42.6 shows as 43.
        ProgressBar1.Value = CInt(e.PercentComplete)

    End Sub


    Private Sub CompletedFile(ByVal sender As Object, _
                           ByVal e As ICSharpCode.SharpZipLib.Core.ScanEventArgs)

    End Sub


    Private Sub FileFailure(ByVal sender As Object, _
                            ByVal e As ICSharpCode.SharpZipLib.Core.ScanFailureEventArgs)

        ' Stops the extraction at the first failing file.
        e.ContinueRunning = False
        booUnzipFailed = True
        MsgBox("バックアップデータの解凍に失敗しました。", MsgBoxStyle.Exclamation, "復元の失敗")
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()

    End Sub

    'ＦＴＰから受信後復元
    Private Sub cmdFtp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFtp.Click

        Dim fzip As ICSharpCode.SharpZipLib.Zip.FastZip
        Dim events As ICSharpCode.SharpZipLib.Zip.FastZipEvents
        Dim strPath As String
        Dim BKF As String
        Dim myUri As Uri
        ' The check uses the stored user name, not the text box, so editing txtUser does not get
        ' past it.
        If pstrUser = "guest" Then
            MsgBox("弊社サーバーへバックアップを行うには別途ご契約が必要となります。担当者にお問い合わせ下さい。", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If MsgBox("バックアップデータを復元すると現在のデータが消去されます。" & Chr(13) & Chr(10) & _
               "復元してもよろしいですか？" & Chr(13) & Chr(10) & Chr(13) & Chr(10) & _
               "（現在のデータを復元したいバックアップデータとは別名でバックアップされることを強く推奨します。）", _
              MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "データ消去の確認") = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The local file name is the shop number followed by "DeliFtp.bak", for example
        ' "12DeliFtp.bak". The same name is requested from the server.
        strPath = pstrDataPath & "\backup\" & lblShopNO.Text & "DeliFtp.bak"
        BKF = pstrDataPath & "\backup\dbbackup.bkf"

        myUri = New Uri("ftp://ns6.backup-server.example/" & System.IO.Path.GetFileName(strPath))
        Dim Ftp As Net.FtpWebRequest = Net.FtpWebRequest.Create(myUri)

        ' Credentials come from the text boxes, which Load fills from pstrUser and pstrPass but
        ' which the user may change.
        Ftp.Credentials = New Net.NetworkCredential(txtUser.Text, txtPass.Text)
        Ftp.Method = Net.WebRequestMethods.Ftp.DownloadFile
        ' The connection is closed after this one transfer. Binary mode keeps the archive's bytes
        ' unchanged, and passive mode has the client open the data connection.
        Ftp.KeepAlive = False
        Ftp.UseBinary = True
        Ftp.UsePassive = True

        lblFTPStatus.Text = "ｻｰﾊﾞｰに接続ﾄﾗｲ中..."
		Try

            Dim ftpRes As Net.FtpWebResponse = CType(Ftp.GetResponse(), System.Net.FtpWebResponse)
            Using ftpStream As IO.Stream = ftpRes.GetResponseStream()

                Using localStream As New IO.FileStream(strPath, _
                    IO.FileMode.Create, IO.FileAccess.Write)

                    ' Copies in 1 KB chunks. Read returns 0 only at the end of the stream, which
                    ' ends the loop.
                    Dim buffer(1023) As Byte
                    Dim readSize As Integer
                    Do
                        readSize = ftpStream.Read(buffer, 0, buffer.Length)

                        If readSize = 0 Then Exit Do
                        localStream.Write(buffer, 0, readSize)
                        lblFTPStatus.Text = "ﾊﾞｯｸｱｯﾌﾟﾌｧｲﾙの受信中..."
                    Loop

                    localStream.Close()
                    ftpStream.Close()

                End Using

            End Using

        Catch ex As Exception

            ' The exception text is left in lblFTP. The handler then deletes the partial download
            ' and any leftover dbbackup.bkf.
            lblFTP.Text = ex.Message
            GoTo ERROR_HANDLER
        End Try

        events = New ICSharpCode.SharpZipLib.Zip.FastZipEvents

		events.Progress = AddressOf Progress
		events.CompletedFile = AddressOf CompletedFile
		events.FileFailure = AddressOf FileFailure

		fzip = New ICSharpCode.SharpZipLib.Zip.FastZip(events)
		fzip.RestoreAttributesOnExtract = False
		fzip.RestoreDateTimeOnExtract = False
		fzip.CreateEmptyDirectories = False

		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		booUnzipFailed = False
		Try
			CheckZipEntries(strPath, pstrDataPath & "\backup\")
			fzip.ExtractZip(strPath, _
							pstrDataPath & "\backup\", _
							"")
        Catch ex As Exception
            MsgBox("バックアップデータの解凍に失敗しました。", MsgBoxStyle.Exclamation, "復元の失敗")
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            lblFTPStatus.Text = ""
            Exit Sub
		End Try
        ' The downloaded archive is left in the backup folder on these exits and after a
        ' successful restore. Only the error handler deletes it.
        If booUnzipFailed Then
            lblFTPStatus.Text = ""
            Exit Sub
        End If
        sqlCom.Dispose()
        Dim cBake As New clsBackup
        If cBake.BackupNow(1) = False Then
            MsgBox("データベースバックアップの復元に失敗しました。", MsgBoxStyle.Exclamation, "バックアップの復元の失敗")
            Try
                Kill(BKF)
            Catch ex As Exception

            End Try
        Else
            lblFTPStatus.Text = "バックアップデータの復元が完了しました。"
            MsgBox("バックアップデータの復元が完了しました。", MsgBoxStyle.Information, "復元完了")
        End If
        Try

            Kill(BKF)
        Catch ex As Exception

        End Try
        pConnect.Dispose()
        Call DB_Connect()
        ' Prevents execution from falling through into the download error handler after a
        ' completed restore.
        Exit Sub

ERROR_HANDLER:
        ' Restores the cursor and re-enables the form. Both Kill calls share one Try, so if
        ' deleting BKF fails, the downloaded file is not deleted.
        Call PrcMousePointer(False)
        lblFTPStatus.Text = ""
        Try
            Kill(BKF)
            Kill(strPath)
        Catch ex As Exception

        End Try
        MsgBox("バックアップファイルの受信に失敗しました。", MsgBoxStyle.Exclamation, "受信失敗")
        Exit Sub

    End Sub

  
End Class
