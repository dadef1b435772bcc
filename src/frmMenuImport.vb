' Imports menu records from a CSV file into the menu table. The user picks a file, and the next
' step parses every record with a shared TextFieldParser into arrCsvData. The first record's
' fields are offered as numbered columns in lsvData. The user then maps those columns onto the
' five target fields in lsvList, and each mapping stores the chosen column index in the row's Tag.
' On import, each record is read through that mapping, checked and truncated, then sorted and
' inserted through the shared sqlCom; rejected records go to a text file on the desktop.
Imports Microsoft.VisualBasic.FileIO


Friend Class frmMenuImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled in Load so that position 1 is the option that wipes the menu table before inserting;
    ''' cmdImport_Click reads it by that position.
    ''' </summary>
    Dim _optMenu As New List(Of RadioButton)
    ''' <summary>
    ''' Each element is one parsed CSV record as a String array; cmdNext_Click fills it and
    ''' cmdImport_Click reads it.
    ''' </summary>
    Dim arrCsvData As New ArrayList

    Private Sub frmMenuImport_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'ヘルププロバイダの設定
        Dim Help As New HelpProvider
        Help.HelpNamespace = HELP_FILE_NAME
        Help.SetHelpNavigator(Me, HelpNavigator.Topic)
        Help.SetShowHelp(Me, True)
        Help.SetHelpKeyword(Me, "200_30_menu.htm")

        ' The order of these Add calls fixes the indexes that _optMenu(1) in cmdImport_Click
        ' relies on.
        _optMenu.Add(_optMenu_0)
        _optMenu.Add(_optMenu_1)
    End Sub

    Private Sub cmdSan_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSan.Click
        ' Shows a file picker and puts the chosen path in lblPath; changing that label also
        ' enables or disables cmdNext through lblPath_TextChanged.
        Dim ofd As New OpenFileDialog

        ofd.Title = "メニューデータのインポート"
        ofd.InitialDirectory = pstrDataPath
        ofd.Filter = "csvﾌｧｲﾙ (*.csv)" _
          & "|*.csv" _
          & "|すべてのﾌｧｲﾙ (*.*)" _
          & "|*.*"

        ofd.FilterIndex = 1
        ofd.RestoreDirectory = True
        ofd.Multiselect = False
        ofd.ShowHelp = False
        ofd.ShowReadOnly = False
        ofd.ReadOnlyChecked = False
        ofd.CheckFileExists = True


        If (ofd.ShowDialog() = DialogResult.OK) Then
            lblPath.Text = ofd.FileName
        End If

        ofd.Dispose()
    End Sub

    Private Sub _optMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optMenu_0.Click, _optMenu_1.Click
        Dim Index As Short = CShort(CType(eventSender, RadioButton).Tag)
    End Sub

    Private Sub cmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Click
        ' Dir returns an empty string when no file matches the path, so a stale or edited path is
        ' rejected here before parsing.
        If Dir(lblPath.Text) = vbNullString Then
            MsgBox("指定したファイルは存在しません。", MsgBoxStyle.Exclamation, "ファイルを開けません")
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        ' Records are cleared first, so a second press of Next replaces the earlier file's data
        ' instead of appending to it.
        arrCsvData.Clear()
        Dim lin As String = lblPath.Text
        ' Code page 932 is Shift-JIS, so the file is expected in that encoding; quoted fields may
        ' hold commas, and surrounding spaces are trimmed.
        Dim parser As TextFieldParser = New TextFieldParser(lin, System.Text.Encoding.GetEncoding(932))

        parser.TextFieldType = FieldType.Delimited
        parser.Delimiters = New String() {","}
        parser.HasFieldsEnclosedInQuotes = True
        parser.TrimWhiteSpace = True

        Try
            While Not parser.EndOfData
                Dim fields() As String = parser.ReadFields()
                arrCsvData.Add(fields)
            End While
        Catch ex As Exception
            ' The parser is closed and the cursor restored on both the failure path and the normal
            ' path, and any record read before the error stays in arrCsvData.
            parser.Close()
            Cursor.Current = Cursors.Default
            MsgBox("インポートファイル読み込みエラー", MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        parser.Close()

        Cursor.Current = Cursors.Default

        If arrCsvData.Count = 0 Then
            MsgBox("指定したファイルは中身がありません。", MsgBoxStyle.Exclamation, "読み込めません")
            Exit Sub
        End If

        lsvData.Items.Clear()

        Dim i As Short = 0
        Dim lvItem As ListViewItem
        ' Only the first record supplies the column list; each item's Tag is its zero-based field
        ' position as text, e.g. field 3 holding "Coffee" is shown as "[03]Coffee" with Tag "3".
        For Each csv As Object In arrCsvData(0)
            csv = "[" & Format(i, "00") & "]" & csv
            lvItem = lsvData.Items.Add(csv)
            lvItem.Tag = CStr(i)
            i += 1
        Next

        ' The order of these five rows matters: cmdImport_Click treats rows 0 to 4 as group, menu
        ' name, price, kana and item number.
        lsvList.Items.Clear()
        lvItem = lsvList.Items.Add("グループ名")
        lvItem.SubItems.Add("---未設定---")
        lvItem = lsvList.Items.Add("メニュー名")
        lvItem.SubItems.Add("---未設定---")
        lvItem = lsvList.Items.Add("値段")
        lvItem.SubItems.Add("---未設定---")
        lvItem = lsvList.Items.Add("ﾒﾆｭｰﾌﾘｶﾞﾅ（半角ｶﾅ）")
        lvItem.SubItems.Add("---未設定---")
        lvItem = lsvList.Items.Add("商品番号")
        lvItem.SubItems.Add("---未設定---")
    End Sub

    Private Sub lblPath_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPath.TextChanged
        If lblPath.Text <> vbNullString Then
            cmdNext.Enabled = True
        Else
            cmdNext.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Resets every mapping row to unset and clears its Tag, which cmdImport_Click treats as
    ''' "column not used".
    ''' </summary>
    Private Sub cmdAllClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAllClear.Click
        Dim i As Short

        If lsvList.Items.Count = 0 Then
            Exit Sub
        End If

        For i = 0 To lsvList.Items.Count - 1
            lsvList.Items(i).SubItems(1).Text = "---未設定---"
            lsvList.Items(i).Tag = Nothing
        Next

        cmdImport.Enabled = False
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        frmMenuSet.Re_View()
        Me.Close()
    End Sub

    ' Mono leaves the calling window disabled when a dialog disposes itself inside ShowDialog, so
    ' the dialog is closed first and disposed here; the next opening starts empty.
    Private Sub frmMenuImport_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub cmdClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClear.Click
        Dim i As Short
        Dim tag As String

        ' Clears only the selected mapping row; Import is disabled only when no row holds a Tag
        ' any more.
        If lsvList.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        lsvList.SelectedItems(0).SubItems(1).Text = "---未設定---"
        lsvList.SelectedItems(0).Tag = Nothing

        tag = Nothing
        ' Concatenating all Tags yields an empty string only when every row is unset, since
        ' appending Nothing adds nothing.
        For i = 0 To lsvList.Items.Count - 1
            tag &= lsvList.Items(i).Tag
        Next

        If tag = vbNullString Then
            cmdImport.Enabled = False
        End If
    End Sub

    Private Sub cmdSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSet.Click
        ' Both a target row and a source column must be selected; the column's index Tag is copied
        ' onto the target row.
        If lsvList.SelectedItems.Count = 0 Or lsvData.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        lsvList.SelectedItems(0).SubItems(1).Text = lsvData.SelectedItems(0).Text
        lsvList.SelectedItems(0).Tag = lsvData.SelectedItems(0).Tag
        cmdImport.Enabled = True
    End Sub

    Private Sub lsvData_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lsvData.MouseDoubleClick
        If lsvData.SelectedItems.Count > 0 Then
            cmdSet_Click(cmdSet, New System.EventArgs())
        End If
    End Sub

    Private Sub cmdImport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdImport.Click
        ' Group and menu name must be mapped even though cmdSet_Click enables Import after any
        ' single mapping.
        If lsvList.Items(0).Tag = Nothing Then
            MsgBox("グループ名は必ず設定して下さい。", MsgBoxStyle.Exclamation)
            Exit Sub
        ElseIf lsvList.Items(1).Tag = Nothing Then
            MsgBox("メニュー名は必ず設定して下さい。", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Counts every parsed record, including the first one that supplied the column list.
        Dim intImport As Integer = arrCsvData.Count

        If MsgBox(intImport & " 件のデータをインポートしてもよろしいですか？", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "インポートの確認") = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim index(5) As Short
        Dim ErrList As New ArrayList
        Dim tmpList As New ArrayList
        Dim MenuSub As New MenuTable
        Dim AllList As New ArrayList
        Dim i As Integer

        ' Converts each mapping row's Tag to a column index, with -1 marking an unmapped field, so
        ' index(0) to index(4) line up with the five lsvList rows.
        For i = 0 To 4
            If lsvList.Items(i).Tag <> Nothing Then
                index(i) = CShort(lsvList.Items(i).Tag)
            Else
                index(i) = -1
            End If
        Next

        pgbImport.Maximum = intImport

        Dim skip_flg As Boolean
        For i = 0 To intImport - 1
            skip_flg = False
            pgbImport.Value = i

            ' An unmapped group gives Nothing, while a mapped but blank group rejects the record;
            ' the error line quotes fields 0 to 2 so the record can be found.
            If index(0) = -1 Then
                MenuSub.Big = Nothing
            Else
                If GetCsvField(index(0), arrCsvData(i)) = vbNullString Then
                    ErrList.Add("グループ名が空白：" & GetCsvField(0, arrCsvData(i)) & "," & GetCsvField(1, arrCsvData(i)) & "," & GetCsvField(2, arrCsvData(i)))
                    skip_flg = True
                    GoTo exit_flg
                Else
                    MenuSub.Big = Strings.Left(GetCsvField(index(0), arrCsvData(i)), 25)
                End If
            End If

            If index(1) = -1 Then
                MenuSub.Small = Nothing
            Else
                If GetCsvField(index(1), arrCsvData(i)) = vbNullString Then
                    ErrList.Add("メニュー名が空白：" & GetCsvField(0, arrCsvData(i)) & "," & GetCsvField(1, arrCsvData(i)) & "," & GetCsvField(2, arrCsvData(i)))
                    skip_flg = True
                    GoTo exit_flg
                Else
                    MenuSub.Small = Strings.Left(GetCsvField(index(1), arrCsvData(i)), 30)
                End If
            End If

            If index(2) = -1 Then
                MenuSub.Money = 0
            Else
                Try
                    ' Full-width characters are narrowed first, so "１２０" becomes "120"; any
                    ' exception while assigning the result to Money rejects the record instead of
                    ' stopping the import.
                    MenuSub.Money = StrConv(GetCsvField(index(2), arrCsvData(i)), vbNarrow)
                Catch ex As Exception
                    ErrList.Add("値段が不正：" & GetCsvField(0, arrCsvData(i)) & "," & GetCsvField(1, arrCsvData(i)) & "," & GetCsvField(2, arrCsvData(i)))
                    skip_flg = True
                    GoTo exit_flg
                End Try
            End If

            If index(3) = -1 Then
                MenuSub.Kana = Nothing
            Else
                'ここで半角カタカナへ変換
                MenuSub.Kana = Strings.Left(StrConv(GetCsvField(index(3), arrCsvData(i)), vbNarrow), 30)
            End If

            If index(4) = -1 Then
                MenuSub.ItemNo = Nothing
            Else
                ' StrConv with vbNarrow turns full-width text into half-width, and the item number
                ' is then cut to 8 characters.
                MenuSub.ItemNo = Strings.Left(StrConv(GetCsvField(index(4), arrCsvData(i)), vbNarrow), 8)
            End If
exit_flg:
            ' Records that jumped here with skip_flg set are left out of tmpList.
            If skip_flg = False Then
                tmpList.Add(MenuSub)
            End If
        Next i

        Dim intSuccess As Integer = tmpList.Count  '正しく読み込めた件数

        '大分類順にソート
        For i = 0 To intSuccess - 1
            AllList.Add(tmpList.Item(i))
        Next i

        With AllList
            Dim j As Integer
            Dim temp As MenuTable

            ' Exchange sort that swaps whenever an earlier Big is smaller, giving descending
            ' order: "A","C","B" becomes "C","A","B", and then "C","B","A".
            For i = 0 To .Count - 1
                For j = i + 1 To .Count - 1
                    If .Item(i).Big < .Item(j).Big Then
                        temp = .Item(i)
                        .Item(i) = .Item(j)
                        .Item(j) = temp
                    End If
                Next
            Next
        End With

        Dim strSQL As String

        ' With the replace option, all existing menu rows are deleted first; a failed delete is
        ' reported, but the inserts still run.
        If _optMenu(1).Checked = True Then
            strSQL = "delete from  menu"
            sqlCom.CommandText = strSQL
            Try
                sqlCom.ExecuteNonQuery()
            Catch ex As Exception
                DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
            End Try
        End If

        For i = 0 To AllList.Count - 1
            With AllList(i)
                strSQL = "insert into menu (Big,Small,Money,Kana,ItemNo)" _
                & " values(@Big,@Small,@Money,@Kana,@ItemNo)"

                sqlCom.CommandText = strSQL
                ' Parameters are cleared on every pass because sqlCom is reused for each row;
                ' appending "" turns Nothing fields into empty strings.
                sqlCom.Parameters.Clear()
                AddSqlParameter("@Big", .Big & "")
                AddSqlParameter("@Small", .Small & "")
                AddSqlParameter("@Money", .Money)
                AddSqlParameter("@Kana", .Kana & "")
                AddSqlParameter("@ItemNo", .ItemNo & "")

                Try
                    sqlCom.ExecuteNonQuery()
                Catch ex As Exception
                    ' A failed insert lowers the success count, so the final message reports only
                    ' the rows actually stored.
                    intSuccess -= 1
                    ErrList.Add("登録エラー：" & .Big & "," & .Small & "," & .Money)
                    DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
                End Try
            End With
        Next
        sqlCom.Parameters.Clear()

        MsgBox(arrCsvData.Count & " 件中 " & intSuccess & " 件のインポートに成功しました。" & vbNewLine & "失敗したデータはデスクトップの importErr.txt を参照して下さい。", MsgBoxStyle.Information, "インポート結果")

        ' Enables the save buttons on frmMenuSet after an import, whether or not any insert
        ' succeeded.
        frmMenuSet._cmdSave_0.Enabled = True
        frmMenuSet._cmdSave_1.Enabled = True
        pgbImport.Value = 0

        If (ErrList.Count > 0) Then
            Dim fileNo As Short = FreeFile()

            Try
                ' OpenMode.Output overwrites any earlier log, and each line is prefixed with its
                ' zero-based position in ErrList.
                FileOpen(fileNo, Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\importErr.txt", OpenMode.Output)

                For i = 0 To ErrList.Count - 1
                    PrintLine(fileNo, i & ":" & ErrList(i))
                Next
            Catch ex As Exception
                MsgBox("インポートログファイル書き込みエラー", MsgBoxStyle.Exclamation)
            Finally
                FileClose(fileNo)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Builds the parameter through sqlCom.CreateParameter so it matches the command's provider,
    ''' then attaches it to that shared command.
    ''' </summary>
    Private Sub AddSqlParameter(ByVal name As String, ByVal value As Object)
        Dim param As System.Data.IDbDataParameter = sqlCom.CreateParameter()
        param.ParameterName = name
        param.Value = value
        sqlCom.Parameters.Add(param)
    End Sub


End Class
