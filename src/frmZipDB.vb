''' <summary>
''' Loads a postal code master from zipdata.csv in the startup folder into the zipdata table of a
''' SQL Server database named ZipDB, and creates the database and table when they are missing.
''' btnGo_Click drives the whole run on the shared pConnect and sqlCom. It drops the program's open
''' connection, connects to the server to create ZipDB, and then reconnects to ZipDB. It then
''' empties the table, reads the CSV and inserts the rows in batches. On every path past the second
''' connection it leaves through GO_EXIT, where DB_Connect restores the program's connection before
''' the form closes.
''' </summary>
Public Class frmZipDB
    Private Sub frmZipDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        btnGo.Enabled = True

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' btnGo closes the program's connection first and leaves it closed when it stops early,
        ' so it is opened again on the way out, as btnGo's own exit does.
        Call DB_Connect()
        Me.Close()
    End Sub

    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click

        '一旦閉じる
        pConnect.Close()
        pConnect.Dispose()

        Dim filePath As String
        Dim listCsv As ArrayList
        Dim listRecordCount As Integer

        Dim strJoint As String

        ' When SQLNIN in the program's saved settings is 1, the connection logs in to SQL Server
        ' as sa. Any other value selects Windows integrated security, including no saved value,
        ' since the default is "0".
        If GetSetting("Deli_taro", "PROKEY", "SQLNIN", "0") = "1" Then
            strJoint = " User Id=sa;Password=<password>;"
        Else
            strJoint = " Integrated Security=True;"
        End If

        '１．マスターデータベースへ接続
        pConnect.ConnectionString = "server=" + pConNameSQL + ";User Instance=false;" + strJoint

        Try
            pConnect.Open()
        Catch ex As Exception
            MsgBox("コンピュータ名：" + pConName + "上の" + pConNameSQL + " に接続できません。frmZipDB" & vbCrLf & pConName + "の" + My.Application.Info.Title + "を起動させて下さい。" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try

        sqlCom.Connection = pConnect
        '２．マスターデータベースの中にZipDBデータベースを作成

        strSQL = "CREATE DATABASE ZipDB"
        sqlCom.CommandText = strSQL

        Try
            ' Errors are swallowed so that a later run, where ZipDB already exists, carries on to
            ' the reconnect.
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        sqlCom.Dispose()

        '一旦閉じる
        pConnect.Close()
        pConnect.Dispose()

        'ZipDBデータベースへ接続
        pConnect.ConnectionString = "server=" + pConNameSQL + ";Initial Catalog= ZipDB;User Instance=false;" + strJoint

        Try
            pConnect.Open()
        Catch ex As Exception
            MsgBox("コンピュータ名：" + pConName + "上の" + pConNameSQL + " に接続できません。frmZipDB2" & vbCrLf & pConName + "の" + My.Application.Info.Title + "を起動させて下さい。" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try

        '３．ZipDBデータベースの中にzipdataテーブルを作成

        strSQL = "create table zipdata"
        strSQL = strSQL + "(ID int IDENTITY (0, 1) NOT NULL PRIMARY KEY,"
        strSQL = strSQL + "zip varchar(7) , "
        strSQL = strSQL + "townkana nvarchar(128), "
        strSQL = strSQL + "town nvarchar(256))"

        Try
            sqlCom.CommandText = strSQL

            ' The error is swallowed for the same reason: the table survives from earlier runs and
            ' is emptied below instead.
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Cursor.Current = Cursors.WaitCursor

        'ボタンを使用不可に
        btnGo.Enabled = False
        ' Lets the disabled button and the wait cursor paint before the long blocking work starts.
        Application.DoEvents()

        '内容を消去
        strSQL = "delete from  zipdata"
        Try
            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception
            Call DB_Error(ex.Message)
            GoTo GO_EXIT
        End Try

        filePath = Application.StartupPath & "\zipdata.csv"
        If Dir(filePath) = Nothing Then
            MsgBox("郵便番号ファイルは存在しません。", MsgBoxStyle.Exclamation, "ファイルを開けません")
            GoTo GO_EXIT
        End If

        'ファイルの読み込み
        listCsv = New ArrayList
        listCsv.Clear()

        ' Reads the file with code page 932. Each row becomes a string array of its trimmed
        ' fields, and quoted fields may contain commas.
        Dim myReader As Microsoft.VisualBasic.FileIO.TextFieldParser = New _
        Microsoft.VisualBasic.FileIO.TextFieldParser(filePath, System.Text.Encoding.GetEncoding(932))

        myReader.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
        myReader.Delimiters = New String() {","}
        myReader.HasFieldsEnclosedInQuotes = True
        '空白のトリム
        myReader.TrimWhiteSpace = True

        Dim currentRow As String()
        '残りのファイル(CSVデータ)を 1 行ずつフィールドに分割
        '現在行のフィールドを配列 currentRow に設定
        '行をフィールドに分割した後、 ArrayList に行を格納
        Try
            ' The whole file is held in memory before any insert. A read error anywhere stops the
            ' run after the table has already been emptied.
            Do While Not myReader.EndOfData
                currentRow = myReader.ReadFields()
                listCsv.Add(currentRow)
            Loop
        Catch myex As Exception
            MsgBox("郵便番号ファイル読み込みエラー", MsgBoxStyle.Exclamation)
            myReader.Close()
            GoTo GO_EXIT
        End Try

        myReader.Close()

        If listCsv.Count = 0 Then
            MsgBox("指定した郵便番号ファイルは中身がありません。", MsgBoxStyle.Exclamation, "読み込めません")
            GoTo GO_EXIT
        End If

        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = listCsv.Count
        Dim d As Double
        Dim dStart As Double = 0
        Dim i As Integer

        ' d counts batches of 20 rows. With a Double bound, 45 rows give (45-1)/20 = 2.2, so d
        ' runs 0, 1, 2 and covers rows 0-19, 20-39 and 40-44; the check below ends the last batch
        ' at row 45.
        For d = dStart To (listCsv.Count - 1) / 20
            Application.DoEvents()
            strSQL = "BEGIN TRAN" & vbCrLf

            For i = 0 To 19
                listRecordCount = (d * 20) + i

                If listRecordCount > listCsv.Count - 1 Then
                    Exit For
                End If

                ' Values are spliced into the SQL text with single quotes doubled. zip takes field
                ' 0, townkana joins fields 1 and 2, and town joins fields 3 and 4.
                strSQL += "insert into zipdata (zip,townkana,town)values('" & Replace(GetCsvField(0, listCsv(listRecordCount)), "'", "''") & "','"
                strSQL += Replace(GetCsvField(1, listCsv(listRecordCount)), "'", "''") & Replace(GetCsvField(2, listCsv(listRecordCount)), "'", "''") & "','"
                strSQL += Replace(GetCsvField(3, listCsv(listRecordCount)), "'", "''") & Replace(GetCsvField(4, listCsv(listRecordCount)), "'", "''") & "')" & vbCrLf

                My.Application.DoEvents()

                ProgressBar1.Value = listRecordCount
                Cursor.Current = Cursors.WaitCursor

            Next i

            ' Each batch of up to 20 inserts runs as one command inside its own transaction.
            strSQL = strSQL & "COMMIT TRAN"

            sqlCom.CommandText = strSQL

            Try
                sqlCom.ExecuteNonQuery()
            Catch myex As Exception
                ' A failing batch is reported through DB_Error and the loop moves on, so earlier
                ' batches stay committed.
                Call DB_Error(myex.Message + New System.Diagnostics.StackFrame(1).GetMethod().Name)
            End Try

        Next

        Cursor.Current = Cursors.Default
        MsgBox("郵便番号のマスター登録が完了しました。", MsgBoxStyle.Information, "登録完了")

' Reached on success and after every failure past the second connection. DB_Connect reopens the
' program's normal connection, which was dropped at the start.
GO_EXIT:

        sqlCom.Dispose()

        'データベースとの切断
        pConnect.Close()
        pConnect.Dispose()

        Call DB_Connect()

        Me.Close()
        Me.Dispose()

    End Sub

End Class
