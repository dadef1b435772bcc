' Runs a one-shot automatic backup from a small form: Load fills in the target folder and a
' time-stamped archive name, and the first go button runs BackUpGo and then ends the application.
' BackUpGo asks clsBackup for a database backup, zips the fixed temporary file dbbackup.bkf into
' the autobackup folder with SharpZipLib's FastZip, deletes the temporary file and prunes the
' folder to its newest files. The FastZip failure handler and BackUpGo share booZipFailed, which
' must be cleared before CreateZip and read after it. BackUpGo reads the folder and file name back
' from the labels, so Load must have filled them first.
Option Strict Off
Option Explicit On
Imports ICSharpCode.SharpZipLib.Zip
Imports ICSharpCode.SharpZipLib.Core
Friend Class frmBackAuto
    Inherits System.Windows.Forms.Form
    Private booZipFailed As Boolean
    Dim HelpProv As New HelpProvider

    Private Sub cmdGuide_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGuide.Click
        ' Opens the same topic that Load registers as the F1 keyword, so the button and F1 show
        ' the same page.
        System.Windows.Forms.Help.ShowHelp(Me, HelpProv.HelpNamespace, HelpNavigator.Topic, "360_10_auto.htm")
    End Sub

    Private Sub frmBackAuto_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.HelpProv.HelpNamespace = HELP_FILE_NAME
        Me.HelpProv.SetHelpNavigator(Me, HelpNavigator.Topic)
        Me.HelpProv.SetShowHelp(Me, True)
        Me.HelpProv.SetHelpKeyword(Me, "360_10_auto.htm")

        lblDir.Text = pstrDataPath & "\backup\autobackup"
        ' The name has minute precision, so two runs within the same minute produce the same name
        ' and reach the overwrite prompt in BackUpGo.
        lblFileName.Text = "Deli_" & Format(Now, "yyyy_MM_dd_HH_mm") & ".bak"
    End Sub


    Private Sub BackUpGo()
        '//==================================================================
        ' //  機能    : バックアップディレクトリ以下に
        ' //            Deli_yyyy_mm_dd_hh_nn.bak
        ' //            の形式のバックアップデータを保存し過去30世代を残す
        ' //
        ' //  処理    :
        ' //        1. データベースを差分バックアップ
        ' //        2. バックアップファイルをバックアップディレクトリに複写
        ' //        3. 最新30世代を残してバックアップファイルを削除
        ' //
        ' //  戻り値  : なし
        ' //  備考    : ---
        ' //==================================================================
        Dim strAutoDir As String = Nothing
        Dim strAutoFile As String
        Dim strBackUpFile As String
        Dim blnExist As Boolean ' //上書き許可用
        Dim blnExcludingRoot As Boolean = False
        Dim oBackup As clsBackup
        Try
            ' Errors from changing drive or folder are ignored, and the backup goes on from the
            ' current folder.
            Call ChDrive(pstrDataPath)
            Call ChDir(pstrDataPath & "\data")
        Catch exp As Exception
        End Try
        '自動バックアップディレクトリがなければ、ディレクトリ作成
        Try
            strAutoDir = lblDir.Text
            ' MkDir throws when the folder already exists; the empty Catch turns this into "create
            ' only if missing".
            Call MkDir(strAutoDir)
        Catch exp As Exception
        End Try

        strAutoFile = strAutoDir & "\" & lblFileName.Text

        '以前に同名のバックアップ圧縮ファイルがあるかをチェックし、あればメッセージを返す
        blnExist = False
        ' Dir returns the matching name when the archive already exists, so this branch runs only
        ' for a name collision.
        If Len(Dir(strAutoFile)) > 0 Then
            If MsgBox(lblFileName.Text & " は既に存在します。" & vbCrLf & "バックアップファイルを上書きしてもよろしいですか？", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question, "上書きの許可") = MsgBoxResult.Cancel Then
                Exit Sub
            Else
                ' The old archive is not deleted here but only after the database backup succeeds,
                ' so a failed backup leaves it in place.
                blnExist = True
            End If
        End If

        '一時保存する．bakディレクトリに移動したいが，デフォルトのままにしておく
        strBackUpFile = pstrDataPath & "\backup\dbbackup.bkf"
        '   差分バックアップ実行
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Try
            ' Clears any leftover temporary file so that the zip step cannot pick up a file from
            ' an earlier run.
            Call Kill(strBackUpFile)
        Catch exp As Exception
        End Try
        oBackup = New clsBackup
        If Not oBackup.BackupNow(0) Then
            MsgBox("データベースバックアップに失敗しました。", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "バックアップの失敗")
            Try
                Call Kill(strBackUpFile)
            Catch exp As Exception
            End Try
            frmPgb.Close()
        Else
            ' // 以前バックアップファイルにデータが存在する場合、削除する
            If blnExist Then
                Try
                    Call Kill(strAutoFile)
                Catch exp As Exception
                End Try
            End If
            '//   自動バックアップディレクトリに複写
            Dim eeFiles As New FastZipEvents
            eeFiles.Progress = New ProgressHandler(AddressOf Progress)
            eeFiles.CompletedFile = New CompletedFileHandler(AddressOf CompletedFile)
            eeFiles.FileFailure = New FileFailureHandler(AddressOf FileFailure)
            Dim backup As New FastZip(eeFiles)
            backup.CreateEmptyDirectories = False
            ' Reset on every run because FileFailure sets the flag and FastZip reports such
            ' failures through the event rather than by throwing.
            booZipFailed = False
            Try
                ' Recurse is False, so only the top level of the backup folder is scanned and the
                ' autobackup subfolder is not. The filter is a regular expression on the full path
                ' (whose last separator is / under Mono) that admits only dbbackup.bkf.
                backup.CreateZip(strAutoFile, pstrDataPath & "\backup\", blnExcludingRoot, "[\\/]dbbackup.bkf$", Nothing)
            Catch exp As Exception
                MsgBox("バックアップファイルの圧縮に失敗しました。" & vbCrLf & exp.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "バックアップの失敗")
                Cursor.Current = Cursors.Default
                Exit Sub

            End Try
            ' Set by FileFailure, which stops the zip without raising an exception, so this flag
            ' is the only sign of that failure.
            If booZipFailed Then
                Cursor.Current = Cursors.Default
                Exit Sub
            End If

            Try
                Call Kill(strBackUpFile)
            Catch exp As Exception
            End Try
            ' //   作成したバックアップの30世代前のバックアップを削除

            'ファイルをバックアップディレクトリから取得
            ' 最初はpstrDirをupdateしていけばいいかとも思ったが、
            ' DirInfo, FileInfoプロパティなどでフルパスを持つことができないため
            Dim d As New System.IO.DirectoryInfo(strAutoDir)
            Dim fis() As System.IO.FileInfo = d.GetFiles()
            Dim dts(fis.Length - 1) As System.DateTime
            Dim i As Integer
            '日付の古い順にソート
            For i = 0 To fis.Length - 1
                dts(i) = fis(i).LastWriteTime()
            Next
            ' Sorts fis in step with its write times, oldest first; the reverse below puts the
            ' newest file at index 0.
            Array.Sort(dts, fis)
            'ファイル数を減らしていくため，逆順にして対応
            Array.Reverse(fis)
            For i = 0 To fis.Length - 1
                ' Indexes 0 to 30 are kept, so 31 files remain. With 35 files, indexes 31 to 34
                ' (the four oldest) are deleted. Every file in the folder counts, whatever its
                ' extension.
                If i > 30 Then
                    Try
                        Call Kill(strAutoDir & "\" & fis(i).Name)
                    Catch exp As Exception
                    End Try
                End If
            Next i
            Exit Sub
        End If
        Cursor.Current = Cursors.Default
    End Sub
    Private Sub Progress(ByVal sender As Object, ByVal e As ICSharpCode.SharpZipLib.Core.ProgressEventArgs)
        ProgressBar1.Maximum = 100
        ' PercentComplete runs from 0 to 100, and CInt rounds it to the nearest whole value for
        ' the bar.
        ProgressBar1.Value = CInt(e.PercentComplete)
    End Sub
    Private Sub CompletedFile(ByVal sender As Object, ByVal e As ICSharpCode.SharpZipLib.Core.ScanEventArgs)
    End Sub
    Private Sub FileFailure(ByVal sender As Object, ByVal e As ICSharpCode.SharpZipLib.Core.ScanFailureEventArgs)
        ' Setting ContinueRunning to False stops FastZip after the first file that fails, so the
        ' message box appears only once.
        e.ContinueRunning = False
        booZipFailed = True
        MsgBox("バックアップファイルの圧縮に失敗しました。" & vbCrLf & e.Exception.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "バックアップの失敗")
    End Sub

    Private Sub _cmdGO_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmdGO_0.Click
        ' The application ends right after BackUpGo returns, whether the backup succeeded, failed
        ' or was cancelled at the overwrite prompt.
        BackUpGo()
        ' // アプリケーションの終了
        End
    End Sub

    Private Sub _cmdGO_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmdGO_1.Click
        ' //===========================
        '   //   アプリケーション終了
        '  //===========================
        Me.Close()
        End    'アプリケーションの終了
    End Sub

    Private Sub _cmdGO_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmdGO_2.Click

        ' Unlike the other two buttons, this one only closes the form and does not call End.
        Me.Close()
    End Sub
End Class
