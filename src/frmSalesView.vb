' Searches either the sales table or its edit log for a date range, an optional time-of-day window
' and an optional customer ID, then shows the matches in a grid. The user acts on the selected row
' with the buttons below it. The search handler builds the SQL text, reads the rows into a
' five-column string table and binds that table to dgvSales. Each row action reads grid column 0,
' a tab-separated key holding the day, the sales key and the customer ID, and splits it apart
' again. The row buttons are enabled only after a search that returned rows, and cmdDel runs the
' search again to refresh the grid.
Partial Friend Class frmSalesView
    Inherits System.Windows.Forms.Form
#Region "検索"
    ''' <summary>
    ''' The pressed button's Tag sets the mode (0 filters on DeliEndTime, 1 on YoTime, 2 on EditTime
    ''' in Sales_log), and the selected search tab decides how the date range is built.
    ''' </summary>
    Private Sub _cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmdGo_0.Click, _cmdGo_1.Click, _cmdGo_2.Click
        Dim lngSDate As Date
        Dim lngEDate As Date
        Dim S As Integer
        Dim i As Short
        Dim dtToday As Date
        Dim nen1, tuki1, hi1 As Short
        Dim nen2, tuki2, hi2 As Short
        Dim M As Short

        'タグ代入
        i = CShort(CType(sender, Button).Tag)
        ' The mode is kept in the grid's Tag and the tab index in the form's Tag, so other code
        ' can tell what the grid currently holds.
        dgvSales.Tag = CStr(i)
        Me.Tag = sstSeach.SelectedIndex
        Select Case sstSeach.SelectedIndex
            Case 0
                ' Month tab: the year is the first four characters of the combo text. tuki1 is the
                ' first checked month, or 1 if none is checked. tuki2 is the month before the
                ' first unchecked month after tuki1, or 12. Checking 3, 4, 5 gives 3 to 5.
                ' Checking 3 and 7 gives 3 to 3, because month 4 ends the run.
                nen1 = CShort(Strings.Left(cboYear.Items(cboYear.SelectedIndex), 4))
                nen2 = nen1
                tuki1 = 1
                tuki2 = 12
                For S = 1 To 12
                    If _chkMonth(S).CheckState = System.Windows.Forms.CheckState.Checked Then
                        tuki1 = S
                        Exit For
                    End If
                Next S
                For S = tuki1 + 1 To 12
                    If _chkMonth(S).CheckState = System.Windows.Forms.CheckState.Unchecked Then
                        tuki2 = S - 1
                        Exit For
                    End If
                Next S

                ' Finds the last day of tuki2. DateSerial rolls an overflowing day into the next
                ' month, so M counts down from 31 until the month stops changing. For February in
                ' a non-leap year, 31, 30 and 29 fall in March and 28 stops the loop. hi2 holds a
                ' month here, not a day.
                hi1 = 1
                M = 31
                Do
                    dtToday = DateSerial(nen2, tuki2, M)
                    hi2 = CShort(Month(dtToday))
                    If hi2 = tuki2 Then Exit Do
                    M = M - 1
                Loop

                ' Both ends lie in the same year: day 1 of the first month through the last day of
                ' the last month.
                lngSDate = DateSerial(nen1, tuki1, hi1)
                lngEDate = DateSerial(nen2, tuki2, M)
            Case 1
                '年月日
                lngSDate = DateSerial(Format(_dtpDate(0).Value, "yyyy"), Format(_dtpDate(0).Value, "MM"), Format(_dtpDate(0).Value, "dd"))
                lngEDate = DateSerial(Format(_dtpDate(1).Value, "yyyy"), Format(_dtpDate(1).Value, "MM"), Format(_dtpDate(1).Value, "dd"))
            Case 2
                ' Start and end are equal here. Because the query uses a strict < on the end date,
                ' rows are found only if the GetEiKoe adjustments below move the two dates apart.
                lngSDate = DateSerial(Format(_dtpDate(2).Value, "yyyy"), Format(_dtpDate(2).Value, "MM"), Format(_dtpDate(2).Value, "dd"))
                lngEDate = lngSDate
        End Select

        lblStart.Text = CStr(lngSDate)
        lblEnd.Text = CStr(lngEDate)

        '時間オプション無し場合は時間code0000～2359
        Dim strStartTime As String
        Dim strEndTime As String
        ' Each of options 1 to 3 has its own pair of time pickers. Seconds are always written as
        ' 00, so a window ending at 17:30 excludes 17:30:01 and later. With no option checked, the
        ' window covers the whole day.
        If _optTime(1).Checked Then
            strStartTime = (Format(_dtpTimeS(1).Value, "HHmm00"))
            strEndTime = (Format(_dtpTimeE(1).Value, "HHmm00"))
        ElseIf _optTime(2).Checked Then
            strStartTime = (Format(_dtpTimeS(2).Value, "HHmm00"))
            strEndTime = (Format(_dtpTimeE(2).Value, "HHmm00"))
        ElseIf _optTime(3).Checked Then
            strStartTime = (Format(_dtpTimeS(3).Value, "HHmm00"))
            strEndTime = (Format(_dtpTimeE(3).Value, "HHmm00"))
        Else
            strStartTime = "000000"
            strEndTime = "235959"
        End If
        lblStartT.Text = strStartTime
        lblEndT.Text = strEndTime
        Call init_dgv()

        Dim strSQL As String = Nothing
        Dim IDStr As String = Nothing
        Dim TimeSQL As String = Nothing
        Dim timein As String

        'ID,検索
        If txtID.Text <> Nothing Then
            If IsNumeric(txtID.Text) Then
                If i = 2 Then
                    IDStr = " and(Sales_log.ID = '" & txtID.Text & "')"
                Else
                    IDStr = " and(Sales.ID = '" & txtID.Text & "')"
                End If
            Else
                If i = 2 Then
                    IDStr = " and(Sales_log.ID = '0')"
                Else
                    IDStr = " and(Sales.ID = '0')"
                End If
            End If
        End If

        timein = Nothing

        ' 選択された時間で抽出するもの決める
        If i = 0 Then
            timein = "DeliEndTime"
        ElseIf i = 1 Then
            timein = "YoTime"
        ElseIf i = 2 Then
            timein = "EditTime"
        End If

        ' The SQL rebuilds each row's time as a six-digit HHmmss text, zero-padding every part,
        ' for example 9:05:03 becomes 090503. The start and end values are inserted unquoted, so
        ' they are compared as numbers. When start is not below end, the window is taken to cross
        ' midnight. For example, 220000 to 020000 matches 23:30 through the >= part and 01:00
        ' through the <= part. Equal values match every row.
        If strStartTime < strEndTime Then
            TimeSQL = " and( RIGHT('00' + cast(DATEPART(hh," & timein & ") as varchar(2)),2)" & _
                    " + RIGHT('00' + cast(DATEPART(n," & timein & ") as varchar(2)),2)" & _
                    " + RIGHT('00' + cast(DATEPART(s," & timein & ") as varchar(2)),2) " & _
                    " between " & strStartTime & "AND " & strEndTime & "  )"
        Else
            ' The OR sits inside one pair of parentheses, so it does not break the AND chain of
            ' the other conditions.
            TimeSQL = " and( RIGHT('00' + cast(DATEPART(hh," & timein & ") as varchar(2)),2)" & _
                   " + RIGHT('00' + cast(DATEPART(n," & timein & ") as varchar(2)),2)" & _
                   " + RIGHT('00' + cast(DATEPART(s," & timein & ") as varchar(2)),2) " & _
                   " >= " & strStartTime & _
                   "OR RIGHT('00' + cast(DATEPART(hh," & timein & ") as varchar(2)),2)" & _
                   " + RIGHT('00' + cast(DATEPART(n," & timein & ") as varchar(2)),2)" & _
                   " + RIGHT('00' + cast(DATEPART(s," & timein & ") as varchar(2)),2)" & _
                   " <= " & strEndTime & "  )"
        End If

        ' Option 0 means no time filter, whatever the time strings were set to above.
        If _optTime(0).Checked Then
            TimeSQL = ""
        End If

        ' Flag 0 is passed for the start date and 1 for the end date before both are placed into
        ' the SQL.
        lngSDate = GetEiKoe(lngSDate, 0)
        lngEDate = GetEiKoe(lngEDate, 1)

        ' The LEFT OUTER JOIN keeps sales that have no Cust row; their name fields come back null,
        ' and the read loop shows them as 削除. The dates are placed in the SQL through the default
        ' Date-to-text conversion.
        If i = 0 Then
            strSQL = "select Day,Skey,Sales.ID," _
                    & "ComeTime,DeliEndTime,YoTime " _
                    & ",Name, NameKana , Tel1 from Sales" _
                    & " LEFT OUTER JOIN Cust ON Sales.ID = Cust.ID" _
                    & " where (DeliEndTime >= '" & lngSDate & "')and(" _
                    & "DeliEndTime < '" & (lngEDate) & "')" _
                    & IDStr _
                    & TimeSQL

            ' Only the headers of grid columns 1 and 3 change per mode. Column 1 shows the date
            ' that COL1 holds for that mode.
            dgvSales.Columns.Item(1).HeaderText = "出前完了日時"
            dgvSales.Columns.Item(3).HeaderText = "名前"

        ElseIf i = 1 Then
            strSQL = "select Day,Skey,Sales.ID," _
                    & "ComeTime,DeliEndTime,YoTime, " _
                    & "Name,NameKana , Tel1  from Sales" _
                    & " LEFT OUTER JOIN Cust ON Sales.ID = Cust.ID" _
                    & " where (YoTime >= '" & lngSDate & "')and(" _
                    & "YoTime < '" & (lngEDate) & "')" _
                    & IDStr _
                    & TimeSQL
            dgvSales.Columns.Item(1).HeaderText = "出前予約日時"
            dgvSales.Columns.Item(3).HeaderText = "名前"
        ElseIf i = 2 Then
            ' Log mode can narrow the results to sFlag 1 or sFlag 2. The read loop labels these
            ' values [修正] and [削除].
            Dim FlagSQL As String
            If _optLogStatus_0.Checked Then
                FlagSQL = "and(sFlag = '1')"
            ElseIf _optLogStatus_1.Checked Then
                FlagSQL = "and(sFlag = '2')"
            Else
                FlagSQL = ""
            End If

            strSQL = "select Day,Skey,Sales_log.ID," _
                    & "ComeTime,DeliEndTime,YoTime,EditTime,sFlag " _
                    & ",Name, NameKana , Tel1 from Sales_log" _
                    & " LEFT OUTER JOIN Cust ON Sales_log.ID = Cust.ID" _
                    & " where ( EditTime >= '" & lngSDate & "')and(" _
                    & "EditTime < '" & (lngEDate) & "')" _
                    & IDStr _
                    & TimeSQL _
                    & FlagSQL
            dgvSales.Columns.Item(1).HeaderText = "修正日時"
            dgvSales.Columns.Item(3).HeaderText = "[操作]  名前"
        End If
        Dim sButs As String = Nothing
        sqlCom.CommandText = strSQL
        Dim dtTbl1 As New DataTable
        Dim col As DataColumn
        Dim row As DataRow

        '型の定義
        col = New DataColumn
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "KEY"
        dtTbl1.Columns.Add(col)

        col = New DataColumn
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "COL1"
        dtTbl1.Columns.Add(col)


        col = New DataColumn
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "COL2"
        dtTbl1.Columns.Add(col)

        col = New DataColumn
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "COL3"
        dtTbl1.Columns.Add(col)

        col = New DataColumn
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "COL4"
        dtTbl1.Columns.Add(col)


        Try
            pRS = sqlCom.ExecuteReader
            If pRS.HasRows Then
                Do While pRS.Read
                    ' sButs is set only in log mode. In other modes it stays Nothing, and
                    ' concatenating it adds nothing to the name.
                    If i = 2 Then
                        If pRS("sFlag") = 1 Then
                            sButs = "[修正] "
                        ElseIf pRS("sFlag") = 2 Then
                            sButs = "[削除] "
                        Else
                            sButs = ""
                        End If
                    End If

                    row = dtTbl1.NewRow
                    ' Builds the KEY as Day, then SKey, then a tab, then ID. The handlers take the
                    ' first 8 characters as the day and the rest before the tab as the sales key.
                    ' With SKey 12 and ID 345, the key ends in "12", a tab, and "345".
                    row("KEY") = pRS("Day") & pRS("SKey") & vbTab & pRS("ID")

                    If i = 2 Then
                        row("COL1") = Format(pRS("EditTime"), "yyyy/MM/dd HH:mm")
                    ElseIf i = 1 Then
                        row("COL1") = Format(pRS("YoTime"), "yyyy/MM/dd HH:mm")
                    Else
                        row("COL1") = Format(pRS("DeliEndTime"), "yyyy/MM/dd HH:mm")
                    End If
                    ' ID -1 and a null NameKana (which includes the case where the join found no
                    ' customer) both show 削除 and a dashed phone number. Otherwise the name falls
                    ' back to NameKana when Name is null or empty.
                    If pRS("ID") = -1 Then
                        row("COL3") = sButs & "削除"
                        row("COL4") = "-----------"
                    Else
                        Dim strName As String
                        Dim strTel1 As String
                        If IsDBNull(pRS("NameKana")) Then
                            strName = "削除"
                            strTel1 = "-----------"
                        Else
                            If IsDBNull(pRS("Name")) Then
                                strName = pRS("NameKana")
                            ElseIf pRS("Name") = Nothing Then
                                strName = pRS("NameKana")
                            Else
                                strName = pRS("Name")
                            End If

                            strTel1 = pRS("Tel1")

                        End If
                        row("COL3") = sButs & strName
                        row("COL4") = strTel1
                    End If
                    ' COL2 is Day from its fifth character onward, followed by SKey padded to
                    ' three digits. For example, SKey 7 adds "007".
                    row("COL2") = pRS("Day").substring(4) & Format(pRS("Skey"), "000")
                    dtTbl1.Rows.Add(row)
                Loop

            End If

        Catch ex As Exception
            ' The error text carries the name of the method one frame up the call stack.
            Call DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod().Name)
        Finally
            pRS.Close()
        End Try
        ' The detail lists are cleared because they belonged to the previous selection.
        lsvOrder.Items.Clear()
        lsvStaff.Items.Clear()
        dgvSales.DataSource = dtTbl1

        ' Column 1 holds text in the yyyy/MM/dd HH:mm format, so a descending text sort is also
        ' newest-first by time.
        dgvSales.Sort((dgvSales.Columns.Item(1)), System.ComponentModel.ListSortDirection.Descending)
        ' Row buttons are enabled only when rows exist. In log mode, print, change and delete stay
        ' disabled. Export is disabled on an empty result only in log mode; in the other modes it
        ' keeps its previous state.
        If dgvSales.Rows.Count > 0 Then
            cmdCust.Enabled = True
            cmdDel.Enabled = True
            cmdSales.Enabled = True
            cmdYo.Enabled = True
            cmdStaff.Enabled = True
            cmdPrint.Enabled = True
            cmdChange.Enabled = True
            If i = 2 Then
                cmdPrint.Enabled = False
                cmdChange.Enabled = False
                cmdDel.Enabled = False
            End If
            cmdLogExport.Enabled = True

        Else
            cmdCust.Enabled = False
            cmdDel.Enabled = False
            cmdSales.Enabled = False
            cmdYo.Enabled = False
            cmdStaff.Enabled = False
            cmdPrint.Enabled = False
            cmdChange.Enabled = False
            lblTotal.Text = ""
            If i = 0 Then
                MsgBox("該当する売上はございません。", MsgBoxStyle.Information)
            ElseIf i = 1 Then
                MsgBox("該当する予約はございません。", MsgBoxStyle.Information)
            Else
                cmdLogExport.Enabled = False
                MsgBox("該当する修正・削除ログはございません。", MsgBoxStyle.Information)

            End If
            ' Focuses the ID box with its text selected, so the user can type a new ID over it
            ' after an empty result.
            txtID.Focus()
            txtID.SelectionStart = 0
            txtID.SelectionLength = 10

        End If

    End Sub

#End Region
#Region "ctr"

    Private Sub cmdCust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCust.Click
        '--------------------------
        'プログラムの概要
        ' 　顧客詳細
        '----------------------
        '変数宣言
        '   過去ログ用タグ (StrTag)
        Dim StrTag() As String


        ' CurrentCellAddress.Y is the current row, and part 1 of the tab split is the customer ID.
        ' The dialog opens only if the customer record still loads.
        StrTag = Split(dgvSales.Item(0, dgvSales.CurrentCellAddress.Y).Value, vbTab)
        CurrentID = StrTag(1)
        If Not CustomerData.GetData(CurrentID) Then
            MsgBox("顧客データが削除されています。", MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        frmCust.ShowDialog()

    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Dim StrTag() As String

        StrTag = Split(dgvSales.Item(0, dgvSales.CurrentCellAddress.Y).Value, vbTab)
        ' Loads the customer and the sale, then picks a printer path. The day is the first 8
        ' characters of the key, and the sales key is everything from the 9th character onward.
        CurrentID = CInt(StrTag(1))
        CustomerData.GetData(CurrentID)

        Dim sDay As String = StrTag(0)
        SalesData.GetData(Strings.Left(sDay, 8), CShort(Mid(sDay, 9)))

        ' Printer setting 0 opens a preview whose layout comes from the NOHIN setting: empty or
        ' "0", "1", "2", and any other value each choose a different layout name. Any other
        ' printer setting opens frmPrinterR.
        If GetSetting("Deli_taro", "SET", "PRINTER", 0) = 0 Then
            If GetSetting("Deli_taro", "SET", "NOHIN", "") = Nothing Or GetSetting("Deli_taro", "SET", "NOHIN", "") = "0" Then
                strPrint = "Nohin"
            ElseIf GetSetting("Deli_taro", "SET", "NOHIN", "") = "1" Then
                strPrint = "Nohin2"
            ElseIf GetSetting("Deli_taro", "SET", "NOHIN", "") = "2" Then
                strPrint = "Nohin3"
            Else
                strPrint = "Nohin4"
            End If
            frmPreview.ShowDialog()
        Else
            frmPrinterR.ShowDialog()
        End If

    End Sub
    Private Sub cmdChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChange.Click
        Dim StrTag() As String


        StrTag = Split(dgvSales.Item(0, dgvSales.CurrentCellAddress.Y).Value, vbTab)
        ' Only the customer is loaded before frmOrderChange opens; the sale itself is not loaded
        ' here.
        CurrentID = StrTag(1)
        CustomerData.GetData(CurrentID)

        frmOrderChange.ShowDialog()


    End Sub
    Private Sub cmdDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDel.Click
        '--------------------------
        'プログラムの概要
        ' 　君がつぶすのだ
        '----------------------
        Dim StrTag() As String
        Dim sDay, sSKey As String


        StrTag = Split(dgvSales.Item(0, dgvSales.CurrentCellAddress.Y).Value, vbTab)
        CurrentID = CInt(StrTag(1))
        ' The points and the counts below are those of this order's customer.
        CustomerData.GetData(CurrentID)

        ' The confirmation message uses grid columns 1 and 3 of the current row. Points are
        ' cleared before the sale rows are deleted, and only when point use is "1" and the
        ' customer's points are not negative.
        If MsgBox(dgvSales.Item(1, dgvSales.CurrentCellAddress.Y).Value & " 「" & dgvSales.Item(3, dgvSales.CurrentCellAddress.Y).Value & "」" & " 様の売上履歴を削除しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, "削除確認") = MsgBoxResult.Yes Then
            If ShopData.S_P_Use = "1" And CustomerData.Poi >= 0 Then
                Call Point_Wari_Clear()
                Call Point_Del()
            End If

            sDay = Strings.Left(StrTag(0), 8)
            sSKey = Mid(StrTag(0), 9)

            SalesData.DelData(sDay, CShort(sSKey))
            Call SalesDel()
            lsvOrder.Items.Clear()
            lsvStaff.Items.Clear()
            ' The refresh passes _cmdGo_0 as the sender, so its Tag decides the mode. That may
            ' differ from the mode the user last searched with.
            Call _cmdGo_Click(_cmdGo_0, New System.EventArgs)
        Else
            Exit Sub
        End If

    End Sub

    Private Sub cmdSales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSales.Click

        frmSalesM.ShowDialog()


    End Sub

    Private Sub cmdStaff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStaff.Click
        frmSalesStaff.ShowDialog()
    End Sub

    Private Sub cmdYo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdYo.Click
        frmSalesY.ShowDialog()
    End Sub

    ''' <summary>
    ''' Builds the whole CSV text in memory, one line per grid row. Each line ends with the pre-edit
    ''' order total, which is recomputed from the logged sale that the row's key identifies.
    ''' </summary>
    Private Sub cmdLogExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLogExport.Click

        Dim intFNo As Short
        Dim strCsv, strAry() As String
        Dim strLine As String
        Dim strDay As String
        Dim strSkey As String
        Dim strOperation As String
        Dim strName As String = Nothing
        Dim strTel As String = Nothing
        Dim dPrice As Decimal
        Dim intCount As Integer
        Dim intGoods As Integer
        Dim strPrice As String

        ' Guards against exporting before a search or after a search with no results.
        If dgvSales.Rows.Count < 1 Then
            MsgBox("該当するデータはございません。最初に検索して下さい。", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim saveFileDialog1 As New SaveFileDialog()

        'ダイアログの説明

        saveFileDialog1.Title = "売上修正データのエクスポート"
        saveFileDialog1.FileName = ""

        'はじめのファイル名を指定する
        'はじめに表示されるフォルダを指定する
        '指定しない（空の文字列）の時は、現在のディレクトリが表示される
        saveFileDialog1.InitialDirectory = pstrDataPath
        '[ファイルの種類]に表示される出力ファイルの種類を設定する
        saveFileDialog1.Filter = "csvﾌｧｲﾙ (*.csv)|*.csv|すべてのﾌｧｲﾙ (*.*)|*.*"
        '[ファイルの種類]ではじめに選択されるものを指定する
        saveFileDialog1.FilterIndex = 1
        'ダイアログを閉じる前に現在のディレクトリを復元するようにする
        saveFileDialog1.RestoreDirectory = True

        saveFileDialog1.ShowHelp = False
        saveFileDialog1.CheckFileExists = False

        '[ファイル名]に表示される選択されたファイル名を取得する
        If saveFileDialog1.ShowDialog() = DialogResult.OK Then

            '改行コードを入れる
            strLine = ("""修正日時"",""売上番号"",""操作"",""名前"",""電話番号"",""操作前注文合計金額""" & vbCrLf)

            ''データ書き込み

            For intCount = 0 To (dgvSales.Rows.Count - 1)
                ' データ書き込み
                strSkey = """" & dgvSales.Item(1, intCount).Value & """"
                strOperation = """" & dgvSales.Item(2, intCount).Value & """"

                ' Column 3 is "[操作] 名前": part 0 is written as the operation and the rest, spaces
                ' and all, as the name.
                strAry = Split(dgvSales.Item(3, intCount).Value, " ", 2)
                strName = """" & strAry(0) & """"
                strTel = """" & strAry(1) & """"
                strPrice = """" & dgvSales.Item(4, intCount).Value & """"
                ' Part 0 of the KEY is the day plus the sales key, which is the lookup for the
                ' logged sale.
                strAry = Split(dgvSales.Item(0, intCount).Value, vbTab)
                strDay = strAry(0)
                System.Console.WriteLine(strDay)
                ' GetData_log is called inside WriteLine. This call is what loads SalesData_log
                ' for the loop below, so removing the line would total stale data.
                System.Console.WriteLine(SalesData_log.GetData_log(Strings.Left(strDay, 8), CShort(Mid(strDay, 9))))
                ''データベースから,操作前の売上日と売上番号で、過去ログ引っ張ってくる
                '' カラム数の取得し、注文品目の総計を計算する

                dPrice = 0
                ' Sums price times quantity over slots 1 to 50 and stops at the first empty goods
                ' name. For example, 500×2 plus 300×1 followed by an empty slot gives 1300.
                For intGoods = 1 To 50
                    If SalesData_log.Goods(intGoods) = "" Then
                        Exit For
                    End If
                    dPrice = dPrice + (SalesData_log.Money(intGoods) * SalesData_log.Num(intGoods))
                Next

                ''割引の金額を計算する
                dPrice = dPrice + SalesData_log.Wari + SalesData_log.WariPo


                ''文字列にして、次の行に書き込み
                strCsv = """" & dPrice & """"

                strLine = strLine & strSkey & "," & strOperation & "," & strName & "," & strTel & "," & strPrice & "," & strCsv & vbCrLf

            Next intCount

            '' ファイル書き込み


            intFNo = FreeFile()

            ' Output mode overwrites any existing file. PrintLine adds its own line end after the
            ' final vbCrLf, so the file ends with a blank line. FileClose runs after the Try
            ' whether or not the write succeeded.
            Try
                FileOpen(intFNo, saveFileDialog1.FileName, OpenMode.Output)
                PrintLine(intFNo, strLine)
                MsgBox("エクスポートが完了しました。", MsgBoxStyle.Information, "完了")
            Catch ex As Exception
                MsgBox("エクスポートファイル書き込みエラー", MsgBoxStyle.Exclamation)
            End Try
            ''ファイルクローズ
            FileClose(intFNo)
            '' dispose
            saveFileDialog1.Dispose()

        End If

    End Sub


#End Region
#Region "自動"
    Private Sub frmSalesView_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub


    Private Sub frmSalesView_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The grid fills the form down to the parent's status bar, less 17. The order list takes
        ' the grid's height minus the staff list and a gap of 70, and the staff list and buttons
        ' are placed below it. The fractional offset is rounded when assigned to Top.
        dgvSales.Height = Me.Height - dgvSales.Top - frmMDI.StatusBar1.Height - 17
        lsvOrder.Height = dgvSales.Height - lsvStaff.Height - 70
        lsvStaff.Top = lsvOrder.Top + lsvOrder.Height + 70
        cmdCust.Top = lsvOrder.Top + lsvOrder.Height + 4.2
        lblTotal.Top = cmdCust.Top
        cmdPrint.Top = lsvOrder.Top + lsvOrder.Height + 36
        cmdDel.Top = cmdPrint.Top
        cmdChange.Top = cmdPrint.Top

    End Sub
#End Region
End Class
