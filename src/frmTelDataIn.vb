Option Strict Off
Option Explicit On
''' <summary>
''' 電話帳データのインポート。CSV の各列を電話番号・名前・郵便番号・住所に割り当てて Tel テーブルに
''' 取り込む。取り込んだ番号から着信があると、受注画面（GetCTI_Name、frmOrder）に名前が出る。
''' </summary>
Friend Class frmTelDataIn
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Filled in frmTelDataIn_Load in a fixed order: index 0 makes cmdImport skip numbers already
    ''' in the Tel table, and index 1 makes it delete every Tel row before inserting.
    ''' </summary>
    Dim _optMenu As New List(Of System.Windows.Forms.RadioButton)
    ''' <summary>
    ''' Each element is the String() of one CSV row, filled by cmdNext_Click; row 0 also supplies
    ''' the column names offered for mapping.
    ''' </summary>
    Dim arrCsvData As New System.Collections.ArrayList

    Private Sub cmdSan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSan.Click
        Dim fileDialog As New System.Windows.Forms.OpenFileDialog()
        ' ダイアログボックスの設定 

        fileDialog.Title = "電話帳データのインポート"
        ' RestoreDirectory puts the process's current directory back after the dialog closes, so
        ' browsing here does not move later relative paths.
        fileDialog.InitialDirectory = modCommon.pstrDataPath
        fileDialog.Filter = "csvﾌｧｲﾙ (*.csv)|*.csv|すべてのﾌｧｲﾙ (*.*)|*.*"

        fileDialog.FilterIndex = 1
        fileDialog.RestoreDirectory = True
        fileDialog.Multiselect = False
        fileDialog.ShowHelp = False
        fileDialog.ShowReadOnly = False
        fileDialog.ReadOnlyChecked = False
        fileDialog.CheckFileExists = True

        ' ダイアログボックスを表示する 
        If fileDialog.ShowDialog = DialogResult.OK Then
            ' Setting the label fires lblPath_TextChanged, which enables cmdNext; on Cancel the
            ' previous path stays.
            lblPath.Text = fileDialog.FileName
        End If

        fileDialog.Dispose()
    End Sub

    ''' <summary>
    ''' Checks every CSV row, collects the rows that pass in insertArrList, then optionally empties
    ''' Tel and inserts them one by one. Each rejected or failed row is logged in dataErrArrList and
    ''' written to importErr.txt on the desktop.
    ''' </summary>
    Private Sub cmdImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImport.Click
        Dim tmpTel As TelTable
        Dim lngOkCnt As Integer
        Dim dataErrArrList As New System.Collections.ArrayList
        Dim insertArrList As New System.Collections.ArrayList
        Dim strErr As String

        '必須項目のチェック
        If lsvList.Items(0).Tag = Nothing Then
            ' Row 0 of lsvList is the phone-number target, and its Tag holds the mapped CSV column
            ' index set by cmdSet_Click; the other three targets may stay unset.
            MsgBox("電話番号は必ず設定して下さい。", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim cnt As Integer = arrCsvData.Count
        If MsgBox(cnt & " 件のデータをインポートしてもよろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "インポートの確認") = MsgBoxResult.No Then
            Exit Sub
        End If

        ' ArrCol maps target fields 0 phone, 1 name, 2 zip and 3 address to CSV column numbers, so
        ' a Tag of "3" becomes 3. It uses -1 when a field is unmapped, so it is never read for
        ' that field.
        Dim ArrCol(3) As Short
        For i As Integer = 0 To 3
            If lsvList.Items(i).Tag <> Nothing Then
                ArrCol(i) = CShort(lsvList.Items(i).Tag)
            Else
                ArrCol(i) = -1         '設定が無い場合：-1
            End If
        Next

        ' Value runs from 0 to cnt-1 in the loop, so the bar never quite fills; it is reset to 0
        ' after the summary.
        pgbImport.Maximum = cnt

        For i As Integer = 0 To cnt - 1
            pgbImport.Value = i
            ' The first three columns of the row identify it in the error log, whatever the
            ' mapping is.
            strErr = GetCsvField(0, arrCsvData(i)) & "," & GetCsvField(1, arrCsvData(i)) & "," & GetCsvField(2, arrCsvData(i))

            '電話番号はハイフン・空白を除いた半角の数字（顧客の電話番号と同じ形）
            tmpTel.Tel = StrConv(GetCsvField(ArrCol(0), arrCsvData(i)), VbStrConv.Narrow)
            ' For example, "０３-1234 5678" becomes "03-1234 5678" after Narrow, then "0312345678"
            ' once hyphens and spaces are gone, and is cut to 14 characters at most.
            tmpTel.Tel = Strings.Left(Replace(Replace(tmpTel.Tel, "-", vbNullString), " ", vbNullString), 14)
            ' Letters or an empty cell make the row fail here, so it is not inserted.
            If Not IsNumeric(tmpTel.Tel) Then
                dataErrArrList.Add("電話番号が不正：" & strErr)
                Continue For
            End If

            If ArrCol(1) = -1 Then
                tmpTel.Name = Nothing
            Else
                ' Name and address are cut to 60 and 80 characters, but zip keeps only digits
                ' after removing hyphens: "１２３-4567" → "1234567", then at most 7 characters.
                tmpTel.Name = Strings.Left(GetCsvField(ArrCol(1), arrCsvData(i)), 60)
            End If

            If ArrCol(2) = -1 Then
                tmpTel.Zip = Nothing
            Else
                tmpTel.Zip = StrConv(GetCsvField(ArrCol(2), arrCsvData(i)), VbStrConv.Narrow)
                tmpTel.Zip = Strings.Left(Replace(tmpTel.Zip, "-", vbNullString), 7)
            End If

            If ArrCol(3) = -1 Then
                tmpTel.Address = Nothing
            Else
                tmpTel.Address = Strings.Left(GetCsvField(ArrCol(3), arrCsvData(i)), 80)
            End If

            'CSV内の重複
            For j As Integer = 0 To insertArrList.Count - 1
                ' Only rows already accepted are compared, so the first occurrence of a number is
                ' kept and each later one is logged.
                If insertArrList(j).Tel = tmpTel.Tel Then
                    dataErrArrList.Add("CSV内重複：" & strErr)
                    GoTo NextData
                End If
            Next

            ' This check runs only with option 0; with option 1 the table is emptied before
            ' inserting, so existing rows cannot clash.
            If _optMenu(0).Checked Then
                '既存データに同じ電話番号があるかをチェック
                sqlCom.CommandText = "SELECT Tel from Tel where Tel = @Tel"
                sqlCom.Parameters.Clear()
                sqlCom.Parameters.AddWithValue("@Tel", tmpTel.Tel)
                Try
                    pRS = sqlCom.ExecuteReader()
                    If pRS.HasRows Then
                        dataErrArrList.Add("登録済み重複：" & strErr)
                        ' Jumping out of the Try still runs Finally, which clears the parameters
                        ' and closes the reader before the next row reuses sqlCom.
                        GoTo NextData
                    End If
                Catch ex As System.Exception
                    DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
                Finally
                    sqlCom.Parameters.Clear()
                    pRS.Close()
                End Try
            End If

            insertArrList.Add(tmpTel)
NextData:
        Next

        ' Starts at the number of accepted rows and drops by one for each insert that fails.
        lngOkCnt = insertArrList.Count

        ' The delete happens only after all rows are checked, and only if option 1 is chosen; rows
        ' rejected above are still lost from the old data.
        If _optMenu(1).Checked Then
            '既存データを削除すると選択されている場合は削除する
            sqlCom.CommandText = "delete from Tel"
            Try
                sqlCom.ExecuteNonQuery()
            Catch ex As System.Exception
                DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
            End Try
        End If

        For i As Integer = 0 To insertArrList.Count - 1
            'Errチェックに通ったデータをインサート
            With insertArrList(i)
                sqlCom.CommandText = "insert into Tel (Tel,Name,Zip,Address) values(@Tel,@Name,@Zip,@Address)"
                sqlCom.Parameters.Clear()
                sqlCom.Parameters.AddWithValue("@Tel", .Tel)
                ' Unmapped fields are Nothing and are stored as empty strings.
                sqlCom.Parameters.AddWithValue("@Name", If(.Name, ""))
                sqlCom.Parameters.AddWithValue("@Zip", If(.Zip, ""))
                sqlCom.Parameters.AddWithValue("@Address", If(.Address, ""))
            End With

            Try
                sqlCom.ExecuteNonQuery()
            Catch ex As System.Exception
                DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
                ' A failed insert is reported through DB_Error, and the loop then goes on with the
                ' remaining rows.
                lngOkCnt = lngOkCnt - 1
                dataErrArrList.Add("登録エラー：" & insertArrList(i).Tel & "," & insertArrList(i).Name & "," & insertArrList(i).Zip)
            Finally
                sqlCom.Parameters.Clear()
            End Try
        Next i

        ' The total is every CSV row read, including rows rejected during checking.
        MsgBox(arrCsvData.Count & " 件中 " & lngOkCnt & " 件のインポートに成功しました。" & vbCrLf & _
                    "失敗したデータはデスクトップの importErr.txt を参照して下さい。", _
                    MsgBoxStyle.Information, "インポート結果")

        pgbImport.Value = 0

        ''エラーファイルの出力
        If dataErrArrList.Count > 0 Then
            Dim hFile As Short = FreeFile()
            Try
                ' OpenMode.Output replaces any earlier importErr.txt; entries are numbered from 0
                ' in the order the errors arose.
                FileOpen(hFile, System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\importErr.txt", OpenMode.Output)
                For i As Integer = 0 To dataErrArrList.Count - 1
                    PrintLine(hFile, i & ":" & dataErrArrList(i))
                Next
            Catch ex As System.Exception
                MsgBox("インポートログファイル書き込みエラー", MsgBoxStyle.Exclamation)
                ' Leaving here still runs Finally, so the file handle is released.
                Exit Sub
            Finally
                FileClose(hFile)
            End Try
        End If

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ' Mono leaves the calling window disabled when a dialog disposes itself inside ShowDialog, so
    ' the dialog is closed first and disposed here; the next opening starts empty.
    Private Sub frmTelDataIn_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Dim listitem As System.Windows.Forms.ListViewItem
        Dim s As Object, file As String
        Dim i As Short

        ' Dir returns an empty string when nothing matches, which equals Nothing in a VB string
        ' comparison.
        If Dir(lblPath.Text) = Nothing Then
            MsgBox("指定したファイルは存在しません。", MsgBoxStyle.Exclamation, "ファイルを開けません")
            Exit Sub
        End If

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        arrCsvData.Clear()
        file = lblPath.Text

        ' TextFieldParserオブジェクトを作成。
        Dim parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(file, System.Text.Encoding.GetEncoding(932))

        '区切り文字は，
        parser.TextFieldType = FileIO.FieldType.Delimited
        ' The file is read as code page 932 (Shift_JIS), split on commas; quoted fields may
        ' contain commas, and spaces around fields are trimmed.
        parser.Delimiters = New String() {","}
        '"で囲まれた（カンマ区切りの）フィールドを正しく処理する
        parser.HasFieldsEnclosedInQuotes = True
        '各フィールドのスペースは取り除く
        parser.TrimWhiteSpace = True

        'arrCsvDataに１行ずつcsvデータを格納する
        Try
            While Not parser.EndOfData
                ' Rows may have different field counts; each row is stored as read.
                Dim data As String() = parser.ReadFields()
                arrCsvData.Add(data)
            End While
        Catch ex As System.Exception
            MsgBox("インポートファイル読み込みエラー", MsgBoxStyle.Exclamation)
            ' Rows read before the error stay in arrCsvData, while lsvData and lsvList keep their
            ' earlier content.
            Exit Sub
        Finally
            parser.Close()
            Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try

        If arrCsvData.Count = 0 Then
            MsgBox("指定したファイルは中身がありません。", MsgBoxStyle.Exclamation, "読み込めません")
            Exit Sub
        End If

        '最初の行の項目を割り当て用に表示する
        lsvData.Items.Clear()
        i = 0
        For Each s In arrCsvData(0)
            ' For example, the fourth column "Tokyo" is shown as "[03]Tokyo".
            s = "[" & Format(i, "00") & "]" & s
            listitem = lsvData.Items.Add(s)
            ' This index string is what cmdSet_Click copies into the chosen lsvList row and
            ' cmdImport turns into ArrCol.
            listitem.Tag = CStr(i)
            i = i + 1
        Next

        ' The four target rows are rebuilt in the order that ArrCol uses, so loading a file resets
        ' every mapping.
        lsvList.Items.Clear()
        listitem = lsvList.Items.Add("電話番号")
        listitem.SubItems.Add("---未設定---")
        listitem = lsvList.Items.Add("名前")
        listitem.SubItems.Add("---未設定---")
        listitem = lsvList.Items.Add("郵便番号")
        listitem.SubItems.Add("---未設定---")
        listitem = lsvList.Items.Add("住所")
        listitem.SubItems.Add("---未設定---")

    End Sub

    Private Sub cmdSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSet.Click
        If lsvList.SelectedItems.Count = 0 Or lsvData.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        ' Only the first selected item of each list is used; mapping a column again to a target
        ' replaces the earlier one.
        lsvList.SelectedItems(0).SubItems(1).Text = lsvData.SelectedItems(0).Text
        lsvList.SelectedItems(0).Tag = lsvData.SelectedItems(0).Tag

        ' Import is enabled once any field is mapped; cmdImport itself still refuses when the
        ' phone number is unmapped.
        cmdImport.Enabled = True

    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        If lsvList.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        lsvList.SelectedItems(0).SubItems(1).Text = "---未設定---"
        lsvList.SelectedItems(0).Tag = Nothing

        'importボタンのenabled の制御
        Dim s As String = Nothing
        ' All Tags are joined; when every one is Nothing the result equals Nothing, so import is
        ' disabled only when no mapping remains.
        For i As Short = 0 To lsvList.Items.Count - 1
            s = s & lsvList.Items(i).Tag
        Next
        If s = Nothing Then
            cmdImport.Enabled = False
        End If

    End Sub

    Private Sub cmdAllClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAllClear.Click
        If lsvList.Items.Count = 0 Then
            Exit Sub
        End If

        For i As Short = 0 To lsvList.Items.Count - 1
            lsvList.Items(i).SubItems(1).Text = "---未設定---"
            lsvList.Items(i).Tag = Nothing
        Next i

        cmdImport.Enabled = False

    End Sub

    Private Sub lsvData_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lsvData.MouseDoubleClick
        If lsvData.SelectedItems.Count > 0 Then
            ' A double-click does the same as the Set button for the selected row of each list.
            cmdSet_Click(cmdSet, New System.EventArgs)
        End If
    End Sub

    Private Sub frmTelDataIn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The order of these calls fixes the indexes that cmdImport_Click tests.
        _optMenu.Add(_optMenu_0)
        _optMenu.Add(_optMenu_1)
    End Sub

    Private Sub lblPath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPath.TextChanged
        ' An empty path leaves Next disabled, so cmdNext_Click normally runs only with a chosen
        ' file.
        If lblPath.Text <> Nothing Then
            cmdNext.Enabled = True
        Else
            cmdNext.Enabled = False
        End If
    End Sub

End Class
