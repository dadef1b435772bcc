''' <summary>
''' Imports building records from a CSV file into the Building table in steps: pick a file, load it
''' and list the first row's fields, map fields to the three targets (name, municipality, lot
''' number), then import. Parsed rows are kept in arrCsvData, and each mapping is kept as a
''' column-index string in the Tag of an lsvList row, so loading must come before mapping and
''' importing. The import validates each row and rejects blanks and duplicates within the file, plus
''' rows already in the table when the first option is checked. It deletes all existing rows first
''' when the second option is checked, inserts the rows that passed, and writes rejected rows to
''' importErr.txt on the desktop.
''' </summary>
Public Class frmBuildingImport
    ''' <summary>
    ''' Holds the two option buttons in a fixed order, filled in Load; cmdImport treats index 0 as
    ''' "check against stored rows" and index 1 as "delete stored rows first".
    ''' </summary>
    Dim _optMenu As New List(Of System.Windows.Forms.RadioButton)
   
    Private Sub cmdSan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSan.Click
        Dim fileDialog As New System.Windows.Forms.OpenFileDialog()
        ' ダイアログボックスの設定 

        fileDialog.Title = "マンション名等データのインポート"
        ' Opens in the application's data folder; RestoreDirectory puts the process's current
        ' directory back after the dialog closes.
        fileDialog.InitialDirectory = modCommon.pstrDataPath
        fileDialog.Filter = "csvﾌｧｲﾙ (*.csv)|*.csv|すべてのﾌｧｲﾙ (*.*)|*.*"

        fileDialog.FilterIndex = 1
        fileDialog.RestoreDirectory = True
        fileDialog.Multiselect = False
        fileDialog.ShowHelp = False
        fileDialog.ShowReadOnly = False
        fileDialog.ReadOnlyChecked = False
        ''NT使用時
        fileDialog.CheckFileExists = True

        ' ダイアログボックスを表示する 
        If fileDialog.ShowDialog = DialogResult.OK Then
            ' Only OK changes the path, and setting the label raises lblPath_TextChanged, which
            ' enables the Next button.
            lblPath.Text = fileDialog.FileName
        End If

        fileDialog.Dispose()
    End Sub


    Private Sub cmdImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImport.Click
        Dim bErr As Boolean
        Dim tmpBuilding As BuildingTable
        Dim lngOkCnt As Integer
        Dim dataErrArrList As New System.Collections.ArrayList
        Dim insertArrList As New System.Collections.ArrayList
        Dim sql_txt As String

        '必須項目のチェック

        If lsvList.Items(0).Tag = Nothing Then
            MsgBox("マンション名等は必ず設定して下さい。", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If lsvList.Items(1).Tag = Nothing Then
            MsgBox("市区町村は必ず設定して下さい。", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Every parsed row is processed, including the first one that was used to build the field
        ' list.
        Dim cnt As Integer = arrCsvData.Count
        If MsgBox(cnt & " 件のデータをインポートしてもよろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "インポートの確認") = MsgBoxResult.No Then
            Exit Sub
        End If

        ' Turns the three mappings into column numbers, with -1 for unmapped; for example, if the
        ' lot number was set from the field shown as "[03]…", ArrCol(2) becomes 3.
        Dim ArrCol(2) As Short
        For i As Integer = 0 To 2
            If lsvList.Items(i).Tag <> Nothing Then
                ArrCol(i) = CShort(lsvList.Items(i).Tag)
            Else
                ArrCol(i) = -1         'サンプルは無い場合：-1
            End If
        Next

        pgbImport.Maximum = cnt

        For i As Integer = 0 To cnt - 1
            bErr = False
            pgbImport.Value = i

            '各カラムのエラーチェック

            If ArrCol(0) = -1 Then ' マンション名等の設定が無い場合
                tmpBuilding.Building = Nothing
            Else
                ' A blank mapped name logs the row's first three fields and jumps to NextData with
                ' bErr set, so the row is never queued.
                If (GetCsvField(ArrCol(0), arrCsvData(i)) = Nothing) Then
                    dataErrArrList.Add("マンション名等が空白：" & GetCsvField(0, arrCsvData(i)) & "," _
                                       & GetCsvField(1, arrCsvData(i)) & "," _
                                        & GetCsvField(2, arrCsvData(i)))
                    bErr = True
                    GoTo NextData
                End If
                ' The name is cut to 30 characters and then passed through modDB.addSlashes,
                ' because it is placed directly into SQL text later.
                tmpBuilding.Building = modDB.addSlashes(Strings.Left(GetCsvField(ArrCol(0), arrCsvData(i)), 30))
            End If

            If ArrCol(1) = -1 Then ' 市区町村の設定が無い場合
                tmpBuilding.Address = Nothing
            Else
                If (GetCsvField(ArrCol(1), arrCsvData(i)) = Nothing) Then
                    dataErrArrList.Add("市区町村が空白：" & GetCsvField(0, arrCsvData(i)) & "," _
                                        & GetCsvField(1, arrCsvData(i)) & "," _
                                        & GetCsvField(2, arrCsvData(i)))
                    bErr = True
                    GoTo NextData
                End If
                ' The municipality is cut to 25 characters and converted to narrow characters; the
                ' lot number below is cut to 30.
                tmpBuilding.Address = modDB.addSlashes(StrConv(Strings.Left(GetCsvField(ArrCol(1), arrCsvData(i)), 25), VbStrConv.Narrow))
            End If


            If ArrCol(2) = -1 Then ' 番地の設定が無い場合
                tmpBuilding.Banchi = Nothing
            Else
                tmpBuilding.Banchi = modDB.addSlashes(StrConv(Strings.Left(GetCsvField(ArrCol(2), arrCsvData(i)), 30), VbStrConv.Narrow))
            End If

            tmpBuilding.Address = StrConv(tmpBuilding.Address, VbStrConv.Narrow)
            tmpBuilding.Banchi = StrConv(tmpBuilding.Banchi, VbStrConv.Narrow)

            'insertArrListの中でエラーチェック
            For j As Integer = 0 To insertArrList.Count - 1
                ' Each queued entry is an Object, so .Address, .Banchi and .Building are
                ' late-bound reads of the stored BuildingTable. A row counts as a duplicate when
                ' the names match and municipality plus lot number match when joined. For example,
                ' "A"+"12" equals "A1"+"2". Every row is compared with all rows accepted before
                ' it.
                With insertArrList(j)
                    '既存データに同じものがあるかをチェック
                    If (tmpBuilding.Address & tmpBuilding.Banchi _
                            = .Address & .Banchi) And _
                            tmpBuilding.Building = .Building Then
                        dataErrArrList.Add("CSV内重複：" & GetCsvField(0, arrCsvData(i)) & "," _
                                            & GetCsvField(1, arrCsvData(i)) & "," _
                                            & GetCsvField(2, arrCsvData(i)))
                        bErr = True
                        GoTo NextData
                    End If
                End With
            Next

            ' The table is queried only when option 0 is checked.
            If _optMenu(0).Checked Then
                'insert processとupdate processでチェック

                '既存データに同じものがあるかをチェック
                If tmpBuilding.Banchi = Nothing Then
                    ' 番地がない場合
                    sql_txt = "SELECT * from building where " & _
                                "(Banchi = '" & tmpBuilding.Address & "')" & _
                                "and(Name = '" & tmpBuilding.Building & "')"
                Else
                    ' In SQL, AND binds tighter than OR, so this matches the name together with
                    ' either the split form (Banchi = municipality and Banchi2 = lot number) or
                    ' the joined form stored in Banchi alone.
                    sql_txt = "SELECT * from building where " & _
                            "(Name = '" & tmpBuilding.Building & "')" & _
                            "and((Banchi = '" & tmpBuilding.Address & "')" & _
                            "and(Banchi2 = '" & tmpBuilding.Banchi & "')" & _
                            " or " & _
                            "(Banchi = '" & tmpBuilding.Address & tmpBuilding.Banchi & "'))"
                End If

                sqlCom.CommandText = sql_txt
                Try
                    ' A match logs the row as already registered and skips it. The GoTo still
                    ' passes through Finally, so the reader is closed before sqlCom runs its next
                    ' command.
                    pRS = sqlCom.ExecuteReader()
                    If pRS.HasRows Then
                        dataErrArrList.Add("登録済み重複：" & GetCsvField(0, arrCsvData(i)) & "," _
                                            & GetCsvField(1, arrCsvData(i)) & "," _
                                            & GetCsvField(2, arrCsvData(i)))
                        bErr = True
                        GoTo NextData
                    End If
                Catch ex As System.Exception
                    ' A query error is reported through DB_Error; bErr stays False, so the row is
                    ' still queued.
                    DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
                Finally
                    pRS.Close()
                End Try
            End If

NextData:
            If bErr = False Then
                insertArrList.Add(tmpBuilding)
            End If
        Next

        ' The success count starts at the number of queued rows and drops by one for each failed
        ' insert.
        lngOkCnt = insertArrList.Count

        ' The delete runs after all validation and before any insert, so every row in the table is
        ' removed even if none of the CSV rows passes.
        If _optMenu(1).Checked Then
            '既存データを削除すると選択されている場合は削除する
            'insert Processでチェック
            sql_txt = "delete from Building"
            sqlCom.CommandText = sql_txt
            Try
                sqlCom.ExecuteNonQuery()
            Catch ex As System.Exception
                DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
            End Try
        End If

        For i As Integer = 0 To insertArrList.Count - 1
            'Errチェックに通ったデータをインサート

            With insertArrList(i)
                ' The name goes to Name, the municipality to Banchi and the lot number to Banchi2;
                ' an unmapped value (Nothing) becomes an empty string in the concatenation.
                sql_txt = "insert into Building (Name,Banchi,Banchi2) values('" & .Building & "','" _
                                        & .Address & "','" _
                                        & .Banchi & "')"
            End With

            sqlCom.CommandText = sql_txt
            Try
                sqlCom.ExecuteNonQuery()
            Catch ex As System.Exception
                DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
                ' A failed insert is logged with the stored escaped and narrowed values, not the
                ' raw CSV fields.
                lngOkCnt = lngOkCnt - 1
                dataErrArrList.Add("登録エラー：" & insertArrList(i).Building & "," _
                                    & insertArrList(i).Address & "," _
                                    & insertArrList(i).Banchi)
            End Try
        Next i

        ' The total counts every parsed row. For example, 10 rows with 2 rejected and 1 failed
        ' insert report 7 successes.
        MsgBox(arrCsvData.Count & " 件中 " & lngOkCnt & " 件のインポートに成功しました。" & vbCrLf & _
                    "失敗したデータはデスクトップの importErr.txt を参照して下さい。", _
                    MsgBoxStyle.Information, "インポート結果")

        '画面初期化
        frmShienSet._cmdSave_0.Enabled = True
        ' Both save buttons on frmShienSet are re-enabled after every import.
        frmShienSet._cmdSave_1.Enabled = True
        pgbImport.Value = 0

        ''エラーファイルの出力
        If dataErrArrList.Count > 0 Then
            Dim hFile As Short = FreeFile()
            Try
                ' Output mode replaces any earlier file, and each line is written as
                ' "index:message". Finally closes the handle on success, on error, and on the Exit
                ' Sub.
                FileOpen(hFile, System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\importErr.txt", OpenMode.Output)
                For i As Integer = 0 To dataErrArrList.Count - 1
                    PrintLine(hFile, i & ":" & dataErrArrList(i))
                Next
            Catch ex As System.Exception
                MsgBox("インポートログファイル書き込みエラー", MsgBoxStyle.Exclamation)
                Exit Sub
            Finally
                FileClose(hFile)
            End Try
        End If

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Refreshes frmShienSet before closing; closing then disposes this form through
        ' FormClosed.
        frmShienSet.Re_View()
        Me.Close()

    End Sub

    ' Mono leaves the calling window disabled when a dialog disposes itself inside ShowDialog, so
    ' the dialog is closed first and disposed here; the next opening starts empty.
    Private Sub frmBuildingImport_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Each element is the String() of one parsed CSV line; cmdNext fills it and cmdImport reads
    ''' it.
    ''' </summary>
    Dim arrCsvData As New System.Collections.ArrayList

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Dim listitem As System.Windows.Forms.ListViewItem
        Dim s As Object, file As String
        Dim i As Short

        ' Dir returns an empty string for a path that does not exist, which compares equal to
        ' Nothing here.
        If Dir(lblPath.Text) = Nothing Then
            MsgBox("指定したファイルは存在しません。", MsgBoxStyle.Exclamation, "ファイルを開けません")
            Exit Sub
        End If

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' Cleared first so that loading again replaces rows instead of adding to them.
        arrCsvData.Clear()
        file = lblPath.Text

        ' TextFieldParserオブジェクトを作成。
        Dim parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(file, System.Text.Encoding.GetEncoding(932))

        '区切り文字は，
        parser.TextFieldType = FileIO.FieldType.Delimited
        ' The file is read with code page 932. Fields are split on commas, a quoted field may
        ' contain commas, and spaces around each field are removed.
        parser.Delimiters = New String() {","}
        '"で囲まれた（カンマ区切りの）フィールドを正しく処理する
        parser.HasFieldsEnclosedInQuotes = True
        '各フィールドのスペースは取り除く
        parser.TrimWhiteSpace = True

        'arrCsvDataに１行ずつcsvデータを格納する

        Try
            While Not parser.EndOfData
                ' A read error ends the load with a message; rows added so far stay in arrCsvData
                ' and the mapping list is not rebuilt.
                Dim data As String() = parser.ReadFields()
                arrCsvData.Add(data)
            End While
        Catch ex As System.Exception
            parser.Close()
            Cursor.Current = System.Windows.Forms.Cursors.Default
            MsgBox("インポートファイル読み込みエラー", MsgBoxStyle.Exclamation)
            Exit Sub
        End Try

        parser.Close()

        Cursor.Current = System.Windows.Forms.Cursors.Default

        If arrCsvData.Count = 0 Then
            MsgBox("指定したファイルは中身がありません。", MsgBoxStyle.Exclamation, "読み込めません")
            Exit Sub
        End If

        'とりあえず、最初の行を読みデータを取得する
        lsvData.Items.Clear()
        i = 0

        '↓データの内容を表示
        '表示というよりデータをコレクションにセットしただけ
        For Each s In arrCsvData(0)
            ' Shows each field of the first row as "[NN]value" and stores its index as the Tag.
            ' For example, the third field "X" shows as "[02]X" with Tag "2", which cmdSet copies
            ' to a target and cmdImport turns into column 2.
            s = "[" & Format(i, "00") & "]" & s
            listitem = lsvData.Items.Add(s)
            listitem.Tag = CStr(i)
            i = i + 1
        Next

        ' Rebuilding the three target rows clears earlier mappings, and their order fixes the
        ' indexes 0, 1 and 2 that ArrCol uses.
        lsvList.Items.Clear()
        listitem = lsvList.Items.Add("マンション名等")
        listitem.SubItems.Add("---未設定---")
        listitem = lsvList.Items.Add("市区町村（都道府県抜き）")
        listitem.SubItems.Add("---未設定---")
        listitem = lsvList.Items.Add("番地")
        listitem.SubItems.Add("---未設定---")

End Sub

    Private Sub cmdSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSet.Click
        If lsvList.SelectedItems.Count = 0 Or lsvData.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        ' Copies both the shown "[NN]value" text and the index Tag to the selected target; the
        ' required-field checks are done only by cmdImport.
        lsvList.SelectedItems(0).SubItems(1).Text = lsvData.SelectedItems(0).Text
        lsvList.SelectedItems(0).Tag = lsvData.SelectedItems(0).Tag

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
        ' The joined Tags are empty only when no target is mapped, so Import stays enabled while
        ' any mapping remains.
        For i As Short = 0 To lsvList.Items.Count - 1
            s = s & lsvList.Items(i).Tag
        Next
        If s = Nothing Then
            cmdImport.Enabled = False
        End If

    End Sub

    Private Sub cmdAllClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAllClear.Click
        ' The target list is empty until a file has been loaded.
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
            ' Double-clicking acts like Set, but a target row must still be selected in lsvList.
            cmdSet_Click(cmdSet, New System.EventArgs)
        End If
    End Sub

    Private Sub frmBuildingImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim hp As System.Windows.Forms.HelpProvider

        hp = New HelpProvider
        hp.HelpNamespace = HELP_FILE_NAME
        hp.SetHelpNavigator(Me, HelpNavigator.Topic)
        hp.SetShowHelp(Me, True)
        ' F1 opens this topic in the application's help file.
        hp.SetHelpKeyword(Me, "200_40_shi.htm")

        ' This order fixes indexes 0 and 1 as read by cmdImport.
        _optMenu.Add(_optMenu_0)
        _optMenu.Add(_optMenu_1)

    End Sub

    Private Sub _optMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _optMenu_0.Click, _optMenu_1.Click
        Dim Index As Short = CShort(DirectCast(sender, System.Windows.Forms.RadioButton).Tag)


    End Sub


    Private Sub lblPath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPath.TextChanged
        ' Next is enabled whenever a path is shown; whether the file exists is checked only when
        ' Next is clicked.
        If lblPath.Text <> Nothing Then
            cmdNext.Enabled = True
        Else
            cmdNext.Enabled = False
        End If
    End Sub

End Class
