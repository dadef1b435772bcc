' Backs up the deli database to a fixed file under the data folder, or restores it from that same
' file, by sending a single BACKUP or RESTORE statement over the shared connection pConnect. While
' the statement runs, the connection's InfoMessage event goes to SqlConnect_InfoMassage. That
' handler moves the progress bar prg from the server's percent messages, and it records any error
' of severity above 10 in pstrSqlErr. BackupNow raises that recorded error once the statement
' returns.
Imports System.Data.SqlClient

Public Class clsBackup

    Private prg As Object = New clsProgressBarControl
    Private pstrSqlErr As String
    ''' <summary>
    ''' A shtPara of 0 backs up and any other value restores. It returns False after showing a
    ''' message box if anything fails, and True otherwise.
    ''' </summary>
    Public Function BackupNow(Optional ByVal shtPara As Short = 0) As Boolean
        Try
            Dim cmdData As New SqlClient.SqlCommand
            Dim fi As System.IO.FileInfo
            Dim sec As System.Security.AccessControl.FileSecurity
            Dim rule As System.Security.AccessControl.FileSystemAccessRule
            Dim pfpd As String
            cmdData.Connection = pConnect

            ' Both branches use this one path, and INIT makes each backup overwrite the previous
            ' set.
            Dim shtKari As String = pstrDataPath & "\backup\dbbackup.bkf"
            ' The server writes only into an existing folder, and a new install has none yet.
            System.IO.Directory.CreateDirectory(pstrDataPath & "\backup")
            ' Single quotes are doubled so the path stays inside the SQL string literal, e.g.
            ' C:\O'Neil becomes C:\O''Neil.
            Dim strKariSql As String = Replace(shtKari, "'", "''")

            Dim strFile As String
            If shtPara = 0 Then
                ' STATS = 1 makes the server report progress at every percent, which drives the
                ' progress bar.
                strFile = "BACKUP DATABASE deli TO DISK = '" & strKariSql & "' WITH NOFORMAT, INIT,  NAME = N'Deli-Taro',  SKIP, NOREWIND, NOUNLOAD,  STATS = 1"
            Else
                'アクセス権を与える
                fi = New System.IO.FileInfo(shtKari)

                ' Grants Everyone full control of the backup file. Any failure, such as the file
                ' being absent, is swallowed and the restore still runs.
                Try
                    sec = fi.GetAccessControl()
                    rule = New System.Security.AccessControl.FileSystemAccessRule( _
                        "Everyone", _
                        System.Security.AccessControl.FileSystemRights.FullControl, _
                        System.Security.AccessControl.AccessControlType.Allow)
                    sec.AddAccessRule(rule)
                    fi.SetAccessControl(sec)
                Catch ex As Exception

                End Try

                ' A 4-byte IntPtr means a 32-bit process. In a 64-bit process the " (x86)" folder
                ' is used instead.
                If IntPtr.Size = 4 Then
                    pfpd = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
                Else
                    pfpd = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & " (x86)"
                End If
                Dim pfDir As String = pfpd & "\Microsoft SQL Server\MSSQL10.SQLEXPRESS"
                Dim SQLDATA As String = pfpd & "\Microsoft SQL Server\MSSQL11.SQLEXPRESS\MSSQL\DATA"

                ' If the MSSQL10 instance folder exists, the restore keeps the file locations
                ' stored in the backup. Otherwise MOVE relocates data and log into the MSSQL11
                ' data folder, or into the MSSQL12 one when MSSQL11's is absent.
                If System.IO.Directory.Exists(pfDir) Then
                    strFile = "USE master;RESTORE DATABASE deli FROM DISK = '" & strKariSql & "' WITH FILE = 1,  NOUNLOAD, REPLACE , STATS = 1"
                Else

                    If System.IO.Directory.Exists(SQLDATA) = False Then
                        SQLDATA = pfpd & "\Microsoft SQL Server\MSSQL12.SQLEXPRESS\MSSQL\DATA"
                    End If
                    Dim strDataSql As String = Replace(SQLDATA, "'", "''")

                    strFile = "USE master;" + _
                    "RESTORE DATABASE deli FROM DISK = '" & strKariSql & "' " + _
                    "With MOVE 'deli' TO '" & strDataSql & "\deli.mdf', " + _
                    "MOVE 'deli_log' TO '" & strDataSql & "\deli_log.mdf', " + _
                    " FILE = 1,  NOUNLOAD, REPLACE , STATS = 1"
                End If
                ' With the box unchecked, the plain restore is used whichever folder was found.
                If Not frmBackUpR.chkDB.Checked Then
                    strFile = "USE master;RESTORE DATABASE deli FROM DISK = '" & strKariSql & "' WITH FILE = 1,  NOUNLOAD, REPLACE , STATS = 1"


                End If

            End If
            cmdData.CommandTimeout = 90
            cmdData.CommandText = strFile

            ' Cleared first so that an error left from an earlier call cannot fail this one.
            pstrSqlErr = Nothing
            ' Server errors now arrive as InfoMessage events instead of a SqlException, so the
            ' check after ExecuteNonQuery is what turns them into a failure.
            pConnect.FireInfoMessageEventOnUserErrors = True
            AddHandler pConnect.InfoMessage, AddressOf SqlConnect_InfoMassage
            prg.Show()
            cmdData.ExecuteNonQuery()
            If pstrSqlErr IsNot Nothing Then Throw New System.ApplicationException(pstrSqlErr)
        Catch er As Exception
            MsgBox(er.Message)
            Return False
        Finally
            ' Unhooking here keeps the handler from staying attached to the shared connection
            ' after a failed run.
            If pConnect Is Nothing = False Then
                RemoveHandler pConnect.InfoMessage, AddressOf SqlConnect_InfoMassage
                pConnect.FireInfoMessageEventOnUserErrors = False
            End If
            If prg Is Nothing = False Then
                Try
                    prg.Close()
                    prg = Nothing
                Catch ex As Exception
                End Try
            End If
        End Try

        Return True

    End Function

    'これは例外を投げるためのコードではないことに注意してください。
    'イベントを呼び出すことで、エラーが発生しているかどうかを確認します。
    Private Sub SqlConnect_InfoMassage(ByVal sender As Object, ByVal e As SqlInfoMessageEventArgs)
        Dim cl As SqlConnection = CType(sender, SqlConnection) 'Connectionオブジェクトを得ます。
        For Each er As SqlError In e.Errors 'エラーメッセージを順に取得します。
            ' Severity above 10 counts as a real error. The first one is kept, event routing is
            ' switched back off and the scan stops.
            If er.Class > 10 Then
                '重度のエラーは 
                'InfoMessageイベントハンドラ内では深刻度が10より高いエラーを処理
                ' できないので、ここで、処理を行う
                cl.FireInfoMessageEventOnUserErrors = False
                Dim ex As New System.ApplicationException(er.ToString)
                pstrSqlErr = ex.Message
                Exit Sub
            End If
        Next
        'デフォルトのInfoMessageハンドラを利用しない場合、
        'SqlException がスローされないことに注意。この動作は、FireInfoMessageEventOnUserErrorsプロパティにより制御されている。

        'パーセント処理を調べます。
        Dim index As Integer = e.Message.LastIndexOf(" パーセント処理されました。")
        'InfoMessageにパーセント処理されましたを含まない場合は処理を終えます。
        If index < 1 Then Exit Sub
        Dim ValuePercent As Integer
        Try
            ' The text before the suffix is the number, e.g. "45 パーセント処理されました。" gives index 2 and
            ' 45. Missing text (index -1 or 0) or non-numeric text is ignored.
            ValuePercent = CInt(e.Message.Substring(0, index))
        Catch ex As Exception
            Exit Sub
        End Try
        'ValuePercentにプログレスバーコントロールに指定する進捗度が入ります。
        If prg Is Nothing = False Then prg.ValuePercent = ValuePercent
    End Sub

End Class
