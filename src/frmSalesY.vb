' Builds a reservation sales summary for a period. On load it reads the date range, time window
' and optional slip number from frmSalesView, queries Sales joined to Cust, and totals the
' tab-separated item fields of each sale. A sale counts as takeout when its Tel1 is "000" and as
' delivery otherwise, and each kind keeps its own count, quantity, discounted total and tax.
' Per-menu totals are gathered in parallel arrays, sorted by amount and shown in lsvM, while
' lsvTotal gets takeout, delivery, spacer, grand-total and discount rows. The preview, print and
' export buttons work from what Load put in lsvM, and preview and print set strPrint to "SKY"
' before using frmPreview.
Option Strict Off
Option Explicit On
Imports System.data.SqlClient
Friend Class frmSalesY
    Inherits System.Windows.Forms.Form

    '---------------------------------------------
    'フォーム     : frmSalesY
    '機能         : 期間集計表示
    '作成         : 2003/03/17
    '最終更新     : 2006/07/03
    '---------------------------------------------
    '閉じる
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Everything is computed here at load time from the current state of frmSalesView's controls.
    ''' Nothing in this class reruns it.
    ''' </summary>
    Private Sub frmSalesY_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' HelpProviderオブジェクトを作成する
        Dim hlpProvider As New HelpProvider
        'ヘルプファイルの指定
        hlpProvider.HelpNamespace = HELP_FILE_NAME
        ' Topic navigation combined with the keyword set below opens that page of HELP_FILE_NAME
        ' when F1 is pressed on the form.
        hlpProvider.SetHelpNavigator(Me, HelpNavigator.Topic)
        '[Shift]+[F1]で表示されるウィンドウのタイトル バーに
        'コントロールの説明が表示されるかどうかを設定する
        hlpProvider.SetShowHelp(Me, True)
        '表示するヘルプファイルとトピックIDを指定します。
        hlpProvider.SetHelpKeyword(Me, "340_10_ken.htm")
        'sqlCom　SQLコマンド
        'pRS　　DataReader
        Dim beinomi As Boolean
        '列クリック時にソート
        AddHandler lsvM.ColumnClick, AddressOf lsvM_ColumnClick
        'ソート用オブジェクトを生成
        lsvMSorter = New ListViewItemComparer( _
            3, System.Windows.Forms.SortOrder.Descending, ListViewItemComparer.ComparerMode.Integer)
        '列クリック時にソートするオブジェクトを指定
        With lsvMSorter
            'ソートする方法を指定
            .ColumnModes = New ListViewItemComparer.ComparerMode() { _
                ListViewItemComparer.ComparerMode.String, _
                ListViewItemComparer.ComparerMode.Integer, _
                ListViewItemComparer.ComparerMode.Decimal, _
                ListViewItemComparer.ComparerMode.Decimal, _
                ListViewItemComparer.ComparerMode.Decimal}
        End With
        ' The sorter starts on column 3 (subtotal), descending. ColumnModes gives one mode per
        ' column 0 to 4: the name as text, quantity as integer, and price, subtotal and ratio as
        ' decimal. lsvM_ColumnClick later moves the sort to the clicked column.
        lsvM.ListViewItemSorter = lsvMSorter

        Dim tmpStr() As String
        Dim strTel As String

        ' TMP_N holds the highest used index of the per-menu arrays and TMP_M scans them. TMP_K
        ' and TMP_T are swap temporaries in the sort, and TMP_S walks split fields and output
        ' rows.
        Dim TMP_N As Integer, TMP_M As Integer, TMP_K As Integer, TMP_T As Integer, TMP_S As Integer 'データセット処理用のカウンタ
        ' Counts takeout rows, meaning those whose Tel1 is exactly "000".
        Dim TMP_L As Integer 'お持帰り件数
        Dim tmpI As Integer

        Dim TMP_i As Integer

        ' Parallel arrays hold one slot per distinct menu name. Index 0 is a placeholder from
        ' ReDim(0), and the sort and output loops start at 1.
        Dim TMP_MENU() As String 'メニュー名称
        Dim TMP_KINGAKU() As Integer '金額
        Dim TMP_SU() As Integer '数量
        ' Unit price is taken from the first sale line seen for that menu. Later lines only add to
        ' quantity and amount.
        Dim TMP_Tanka() As Integer '単価
        Dim TMP_ItemNo() As String '商品番号

        Dim strDB_SY As String

        Dim strSQL As String '

        ' Items total of the current delivery row before discounts, reset for every row.
        Dim WKTotal As Decimal '配達 1件分の小計
        ' Sum over delivery rows of the items total plus Wari and WariPo, so negative discount
        ' values reduce it.
        Dim WKTotalY As Decimal '配達 売上合計

        ' Delivery row count. A row whose Tel1 is NULL, including one with no matching Cust row in
        ' the LEFT JOIN, counts here.
        Dim WKKosuuTemp As Decimal '配達件数

        Dim WKTotal2 As Decimal '総合計

        Dim tmpNum As Integer '数量合計 お持ち帰り
        Dim tmpNTotal As Integer '数量合計 配達

        ' Sum of Wari+WariPo over only those rows where that sum is negative. WKWari counts those
        ' rows.
        Dim tmpWariV As Decimal '値引き額
        ' Delivery tax, summed per row after each row's tax is rounded down.
        Dim WariKosuu As Decimal '配達 消費税

        Dim StrOrderBy As String

        '消費税 UPDATE START
        If ShopData.TaxView = 0 Then
            ' TaxView 0 means prices exclude tax, so tax is added on top. Any other value means
            ' prices include tax, and the tax part is shown in parentheses and subtracted.
            lsvTotal.Columns(4).Text = "消費税"
            lsvTotal.Columns(5).Text = "税込合計"
            lsvTotal.Columns(7).Text = "税込客単価"
        Else
            lsvTotal.Columns(4).Text = "（消費税）"
            lsvTotal.Columns(5).Text = "税抜合計"
            lsvTotal.Columns(7).Text = "税抜客単価"
        End If
        '消費税　UPDATE END

        ReDim TMP_MENU(0)
        ' Each array starts with one unused slot 0, so UBound equals the number of menus found.
        ReDim TMP_SU(0)
        ReDim TMP_KINGAKU(0)
        ReDim TMP_Tanka(0)
        ReDim TMP_ItemNo(0)


        Dim SYUKEI_START As Date, SYUKEI_END As Date             '集計範囲の開始時刻、終了時刻
        Dim SYUKEI_STARTT As String, SYUKEI_ENDT As String
        Dim tmpTOTALSU As Integer

        '入力値のチェック
        SYUKEI_START = Date.Parse(frmSalesView.lblStart.Text)     '当年(西暦) 開始年月日
        ' The range comes from frmSalesView's labels, so those labels must already hold dates.
        ' Date.Parse throws if one does not.
        SYUKEI_END = Date.Parse(frmSalesView.lblEnd.Text)         '当年(西暦) 終了年月日
        SYUKEI_STARTT = frmSalesView.lblStartT.Text              '当年 開始時分
        ' Times are digit strings: the first two characters are hours and the next two minutes, as
        ' the label formatting near the end assumes.
        SYUKEI_ENDT = frmSalesView.lblEndT.Text                  '当年 終了時分

        tmpTOTALSU = frmSalesView.dgvSales.Rows.Count

        Dim WKWari As Integer
        Dim tax As Decimal
        ' tax is the exclusive rate as a fraction. For example, ShopData.Tax 8 gives 0.08.
        Dim strSQL2 As String
        '消費税変更  12/07/03
        tax = ShopData.Tax / 100

        Dim sql伝票 As String

        strSQL = Nothing
        sql伝票 = Nothing
        strSQL2 = Nothing

        ' A slip number narrows the query to one Sales.ID. Non-numeric input becomes ID '0' rather
        ' than being dropped.
        If frmSalesView.txtID.Text <> Nothing Then
            If IsNumeric(frmSalesView.txtID.Text) = True Then
                sql伝票 = " and(Sales.ID = '" & frmSalesView.txtID.Text & "')"
            Else
                sql伝票 = " and(Sales.ID = '0')"
            End If
        End If

        ' The time-of-day window applies to the delivery end time, while the date range below
        ' applies to YoTime.
        strDB_SY = "DeliEndTime"


        ' Compared as strings, which orders correctly while both are zero-padded digit strings of
        ' the same length.
        If SYUKEI_STARTT < SYUKEI_ENDT Then

            ' Hours, minutes and seconds are each padded to two digits and joined, so 09:05:07
            ' becomes "090507". SQL Server converts this to int to compare it with the
            ' int-converted parameters.
            strSQL2 = " and( RIGHT('00' + cast(DATEPART(hh," & strDB_SY & ") as varchar(2)),2)" & _
                " + RIGHT('00' + cast(DATEPART(n," & strDB_SY & ") as varchar(2)),2)" & _
                " + RIGHT('00' + cast(DATEPART(s," & strDB_SY & ") as varchar(2)),2) " & _
                " between CONVERT(int, @StartT) AND CONVERT(int, @EndT)  )"
        Else

            ' A start not before the end is treated as a window across midnight. A time matches
            ' when it is at or after the start, or at or before the end, so both the late and the
            ' early part are kept.
            strSQL2 = " and( RIGHT('00' + cast(DATEPART(hh," & strDB_SY & ") as varchar(2)),2)" & _
                " + RIGHT('00' + cast(DATEPART(n," & strDB_SY & ") as varchar(2)),2)" & _
            " + RIGHT('00' + cast(DATEPART(s," & strDB_SY & ") as varchar(2)),2) " & _
            " >= CONVERT(int, @StartT) OR RIGHT('00' + cast(DATEPART(hh," & strDB_SY & ") as varchar(2)),2)" & _
            " + RIGHT('00' + cast(DATEPART(n," & strDB_SY & ") as varchar(2)),2)" & _
            " + RIGHT('00' + cast(DATEPART(s," & strDB_SY & ") as varchar(2)),2) " & _
            "<= CONVERT(int, @EndT)  )"

        End If

        ' With the first time option selected, no time-of-day filter is used. @StartT and @EndT
        ' are still added but the SQL does not reference them.
        If frmSalesView._optTime_0.Checked = True Then
            strSQL2 = ""
        End If

        ' GetEiKoe is called with 0 for the start and 1 for the end. The results bound the query
        ' as start <= YoTime < end, and the title later shows end minus one minute as the last
        ' included time.
        SYUKEI_START = GetEiKoe(SYUKEI_START, 0)
        SYUKEI_END = GetEiKoe(SYUKEI_END, 1)


        'SELECT内容
        strSQL = "select Goods,Sales.Num,Money,Sales.ID,Wari,WariPo,DeliEndTime " & _
                ",Tel1,ItemNo " & _
                " from Sales LEFT OUTER JOIN Cust ON Sales.ID = Cust.ID " & _
                "where(YoTime >= '" & SYUKEI_START & "')and( YoTime < '" & SYUKEI_END & "')" & sql伝票 & strSQL2

        ' Dates are embedded as text from the Date-to-String conversion, while the times travel as
        ' @StartT and @EndT.
        sqlCom.CommandText = strSQL
        ' Clearing first removes parameters left on sqlCom by earlier commands.
        sqlCom.Parameters.Clear()
        sqlCom.Parameters.AddWithValue("@StartT", SYUKEI_STARTT)
        sqlCom.Parameters.AddWithValue("@EndT", SYUKEI_ENDT)
        Dim beinomi2 As Boolean
        Dim WariKAI As Decimal 'お持帰り 売上合計
        Dim ZeiKAI As Decimal 'お持帰り 消費税
        Dim WKMSGO As Decimal 'お持帰り 1件分の小計

        ' Both lists are emptied so a new load does not append to rows from an earlier one.
        lsvM.Items.Clear()
        lsvTotal.Items.Clear()

        Try
            ' The reader is closed in Finally whether aggregation succeeds or fails, so the
            ' connection can run the next command.
            pRS = sqlCom.ExecuteReader()

            If pRS.HasRows Then

                ' SalesData serves as a scratch record. Each row's fields are split into its
                ' 1-based arrays and read back in the item loop below.
                With SalesData
                    Do While pRS.Read
                        '受注書にいのみの集計なら　配達フラグをリセット
                        beinomi2 = False

                        ' Classification: a NULL Tel1 or any value other than "000" is delivery.
                        ' "000" is takeout and sets beinomi2 for this row only.
                        If IsDBNull(pRS.Item("Tel1")) = True Then
                            WKKosuuTemp = WKKosuuTemp + 1
                        Else
                            strTel = pRS.Item("Tel1")

                            If strTel = "000" Then
                                TMP_L = TMP_L + 1
                                beinomi2 = True
                            Else
                                WKKosuuTemp = WKKosuuTemp + 1
                            End If
                        End If
                        Erase tmpStr

                        ' Goods, Num, Money and ItemNo hold tab-separated lists. Split puts the
                        ' text before the first tab at index 0, which is skipped, so a leading tab
                        ' followed by A, a tab and B fills slots 1 and 2 with A and B.
                        tmpStr = Split(pRS.Item("Goods"), vbTab)

                        For TMP_S = 1 To UBound(tmpStr)
                            ' IsDBNull on a string from Split is False, so each slot simply
                            ' receives its split text.
                            .Goods(TMP_S) = IIf(IsDBNull(tmpStr(TMP_S)), Nothing, tmpStr(TMP_S))
                        Next TMP_S
                        Erase tmpStr
                        tmpStr = Split(pRS.Item("Num"), vbTab)

                        For TMP_S = 1 To UBound(tmpStr)
                            .Num(TMP_S) = IIf(IsDBNull(tmpStr(TMP_S)), Nothing, tmpStr(TMP_S))
                        Next TMP_S
                        Erase tmpStr

                        tmpStr = Split(pRS.Item("Money"), vbTab)

                        For TMP_S = 1 To UBound(tmpStr)
                            .Money(TMP_S) = IIf(IsDBNull(tmpStr(TMP_S)), Nothing, tmpStr(TMP_S))
                        Next TMP_S

                        ' ItemNo may be NULL. In that case all 50 slots are cleared so no item
                        ' number carries over from the previous row.
                        If IsDBNull(pRS.Item("ItemNo")) = True Then
                            For TMP_S = 1 To 50
                                .ItemNo(TMP_S) = Nothing
                            Next
                        Else
                            Erase tmpStr
                            tmpStr = Split(pRS.Item("ItemNo"), vbTab)
                            For TMP_S = 1 To UBound(tmpStr)
                                .ItemNo(TMP_S) = IIf(IsDBNull(tmpStr(TMP_S)), Nothing, tmpStr(TMP_S))
                            Next TMP_S
                        End If

                        ' Wari and WariPo are added to the item total below, so discounts are
                        ' expected as negative amounts.
                        .Wari = pRS.Item("Wari") '値引き額
                        .WariPo = pRS.Item("WariPo") '値引き額

                        ' Both subtotals restart per row, and only the one matching the row's type
                        ' is filled.
                        WKTotal = 0
                        WKMSGO = 0

                        ' Items are read from slot 1, up to 50, until the first quantity that is
                        ' not positive. For example, quantities 2, 1, 0 stop after two lines.
                        For TMP_i = 1 To 50
                            If .Num(TMP_i) > 0 Then

                                If beinomi2 = True Then
                                    ' Line amount is price times quantity, so price 500 and
                                    ' quantity 2 adds 1000.
                                    WKMSGO = WKMSGO + .Money(TMP_i) * .Num(TMP_i)
                                    tmpNum = tmpNum + .Num(TMP_i)
                                Else
                                    WKTotal = WKTotal + .Money(TMP_i) * .Num(TMP_i)
                                    tmpNTotal = tmpNTotal + .Num(TMP_i)
                                End If

                                ' Linear search by menu name over the distinct list. A match adds
                                ' quantity and amount; otherwise a new slot is appended.
                                TMP_N = UBound(TMP_MENU)
                                beinomi = False

                                For TMP_M = 0 To TMP_N

                                    If TMP_MENU(TMP_M) = .Goods(TMP_i) Then
                                        TMP_SU(TMP_M) = TMP_SU(TMP_M) + .Num(TMP_i)

                                        ' Example: a menu with 2 earlier units at 500 plus 1 more
                                        ' now gives quantity 3 and amount 1500.
                                        TMP_KINGAKU(TMP_M) = CInt(TMP_KINGAKU(TMP_M) + (.Money(TMP_i) * .Num(TMP_i)))
                                        beinomi = True
                                        Exit For

                                    End If
                                Next TMP_M

                                ' No match: all five arrays grow by one together, so they stay the
                                ' same length and index-aligned.
                                If beinomi = False Then

                                    ReDim Preserve TMP_MENU(TMP_N + 1) '配列再設定
                                    ReDim Preserve TMP_SU(TMP_N + 1) '配列再設定
                                    ReDim Preserve TMP_KINGAKU(TMP_N + 1) '配列再設定
                                    ReDim Preserve TMP_Tanka(TMP_N + 1)
                                    ReDim Preserve TMP_ItemNo(TMP_N + 1)

                                    ' NullCutter is applied to the stored name and item number,
                                    ' but not to the Goods value used in the search above.
                                    TMP_MENU(TMP_N + 1) = NullCutter(.Goods(TMP_i)) 'メニュー名称
                                    TMP_SU(TMP_N + 1) = .Num(TMP_i) '1つ目の数量をセット
                                    TMP_KINGAKU(TMP_N + 1) = .Money(TMP_i) * .Num(TMP_i) '
                                    TMP_Tanka(TMP_N + 1) = .Money(TMP_i) '
                                    TMP_ItemNo(TMP_N + 1) = NullCutter(.ItemNo(TMP_i)) '
                                End If
                            Else
                                ' Lines after the first empty slot are ignored.
                                Exit For
                            End If
                        Next TMP_i
                        '予約
                        If beinomi2 = True Then
                            ' The takeout total includes the row's discounts. Its tax is computed
                            ' on that discounted figure and rounded down per row with Int.
                            WariKAI = WariKAI + WKMSGO + .Wari + .WariPo
                            If ShopData.TaxView = 0 Then
                                ' Exclusive tax: with rate 8, a discounted row total of 1400 gives
                                ' Int(112.0) = 112.
                                ZeiKAI = ZeiKAI + Int((WKMSGO + .Wari + .WariPo) * tax)
                            Else
                                ' Inclusive tax is the tax share inside the total: with rate 8,
                                ' 1080 gives Int(1080 * 8 / 108) = 80, and 1400 gives Int(103.7) =
                                ' 103.
                                ZeiKAI = ZeiKAI + Int((WKMSGO + .Wari + .WariPo) * (ShopData.Tax / (100 + ShopData.Tax)))
                            End If

                        Else
                            ' Delivery follows the same rule as takeout, using WKTotal and
                            ' WariKosuu.
                            WKTotalY = WKTotalY + WKTotal + .Wari + .WariPo
                            If ShopData.TaxView = 0 Then
                                WariKosuu = WariKosuu + Int((WKTotal + .Wari + .WariPo) * tax)
                            Else
                                WariKosuu = WariKosuu + Int((WKTotal + .Wari + .WariPo) * (ShopData.Tax / (100 + ShopData.Tax)))
                            End If
                        End If
                        '

                        If pRS.Item("Wari") + pRS.Item("WariPo") < 0 Then
                            ' Only a negative combined discount is tallied, so Wari -100 with
                            ' WariPo -50 adds -150 and one count. These amounts are already inside
                            ' the sales totals; this tally is only for the discount lines.
                            tmpWariV = tmpWariV + pRS.Item("Wari") + pRS.Item("WariPo")
                            WKWari = WKWari + 1
                        End If
                    Loop
                End With

            End If

        Catch ex As Exception
            'トラップされないエラーラベル用スタックフレームオブジェクトを生成
            DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
        Finally
            ' Parameters are removed so later uses of sqlCom start empty, and the reader is closed
            ' before the lists are built.
            sqlCom.Parameters.Clear()
            pRS.Close()
        End Try

        ' TMP_N is now the number of distinct menus, because slot 0 is the placeholder. With no
        ' rows it is 0, and both the sort and the output loop do nothing.
        TMP_N = UBound(TMP_SU)

        ' Exchange sort by amount, largest first, over slots 1 to TMP_N. Each slot is compared
        ' with every later slot and swapped when the later amount is larger, moving all five
        ' arrays together.
        For TMP_S = 1 To TMP_N - 1
            For TMP_i = TMP_S + 1 To TMP_N
                If TMP_KINGAKU(TMP_S) < TMP_KINGAKU(TMP_i) Then
                    'ソートの入れ替え
                    tmpI = TMP_SU(TMP_S)
                    'TMPにまず退避
                    TMP_K = TMP_KINGAKU(TMP_S)
                    ' tmpI, TMP_K, TMP_T, StrOrderBy and strTel are reused here only as swap
                    ' temporaries.
                    TMP_T = TMP_Tanka(TMP_S)
                    StrOrderBy = TMP_MENU(TMP_S)
                    strTel = TMP_ItemNo(TMP_S)

                    TMP_KINGAKU(TMP_S) = TMP_KINGAKU(TMP_i)
                    TMP_SU(TMP_S) = TMP_SU(TMP_i)
                    TMP_MENU(TMP_S) = TMP_MENU(TMP_i)
                    TMP_Tanka(TMP_S) = TMP_Tanka(TMP_i)

                    TMP_ItemNo(TMP_S) = TMP_ItemNo(TMP_i)

                    TMP_KINGAKU(TMP_i) = TMP_K
                    TMP_SU(TMP_i) = tmpI
                    TMP_MENU(TMP_i) = StrOrderBy
                    TMP_Tanka(TMP_i) = TMP_T
                    TMP_ItemNo(TMP_i) = strTel
                End If
            Next TMP_i
        Next TMP_S

        ' Grand total after discounts for takeout and delivery together. Each menu's share is
        ' measured against it.
        WKTotal2 = WKTotalY + WariKAI

        For TMP_S = 1 To TMP_N 'メニューの数だけループさせる
            With lsvM.Items.Add(NullCutter(TMP_MENU(TMP_S))) 'コード
                ' Subitems 1 to 4 follow the item text at 0, matching the five ColumnModes of the
                ' sorter.
                .SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, TMP_SU(TMP_S))) '数量
                ' The format puts a literal backslash before the grouped number, so 12345 becomes
                ' \12,345. dataExport strips that backslash again.
                .SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(TMP_Tanka(TMP_S), "\\#,0"))) '単価
                .SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Format(TMP_KINGAKU(TMP_S), "\\#,0"))) '小計
                If WKTotal2 <> 0 Then
                    ' Share of the grand total: 2500 against 10000 shows 25.00%. A zero total
                    ' shows -.--% instead of dividing.
                    .SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, Format((TMP_KINGAKU(TMP_S) / WKTotal2) * 100, "#0.00\%"))) '比率
                Else
                    .SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, "-.--%")) '比率
                End If
                ' The item number is kept in Tag rather than a column, and export writes it as the
                ' last field.
                .Tag = TMP_ItemNo(TMP_S)
            End With
        Next TMP_S

        ' The discount line is added only when some row had a negative combined discount. Its
        ' quantity is the number of such rows and its amount is negative.
        If tmpWariV < 0 Then
            With lsvM.Items.Add("割引")
                .SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, WKWari))
                .SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, "\0"))
                .SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Format(tmpWariV, "\\#,0")))
                If WKTotal2 <> 0 Then
                    .SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, Format((tmpWariV / WKTotal2) * 100, "#0.00\%")))
                Else
                    .SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, "-.--%"))
                End If
            End With

        End If
        ' The labels show the dates returned by GetEiKoe, not the raw input.
        lblStart.Text = Format(SYUKEI_START, "yyyy/MM/dd")
        lblEnd.Text = Format(SYUKEI_END, "yyyy/MM/dd")
        ' Times are shown as HH:MM from the first four characters, so "0930" becomes 09:30.
        lblStartT.Text = Strings.Left(SYUKEI_STARTT, 2) & ":" & Mid(SYUKEI_STARTT, 3, 2)
        lblEndT.Text = Strings.Left(SYUKEI_ENDT, 2) & ":" & Mid(SYUKEI_ENDT, 3, 2)

        ' The title shows the end as one minute before SYUKEI_END, because the query excludes the
        ' end itself.
        Me.Text = "予約集計" & " [ " & Format(SYUKEI_START, "yyyy/MM/dd HH:mm") & " ～ " & Format(DateAdd(DateInterval.Minute, -1, SYUKEI_END), "yyyy/MM/dd HH:mm") & " ] " & "( " & lblStartT.Text & "-" & lblEndT.Text & " )"

        ' Summary rows are takeout, delivery, an empty spacer, grand total and discount. Columns 1
        ' to 7 are count, quantity, sales, tax, total with or without tax, and two per-customer
        ' averages.
        With lsvTotal.Items.Add("お持帰り")
            .SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, CStr(TMP_L) & "件")) '当日件数
            .SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, CStr(tmpNum))) '総数量
            ' Sales here already include discounts.
            .SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Format(WariKAI, "\\#,0"))) '当日売上
            '消費税 UPDATE START
            If ShopData.TaxView = 0 Then
                .SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, Format(ZeiKAI, "\\#,0"))) '消費税
                ' Exclusive mode adds tax to sales. Inclusive mode shows the tax in parentheses
                ' and subtracts it, so 1080 with tax 80 gives 1000.
                .SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, Format(WariKAI + ZeiKAI, "\\#,0"))) '税込合計
            Else
                .SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, Format(ZeiKAI, "(\\#,0)"))) '消費税
                .SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, Format(WariKAI - ZeiKAI, "\\#,0"))) '税抜合計
            End If
            '消費税　UPDATE END
            If TMP_L = 0 Then
                ' With no takeout rows, both averages show \0 instead of dividing by zero.
                .SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, "\0")) '客単価
                .SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, "\0")) '客単価
            Else
                ' Average per customer is sales divided by rows, so 3000 over 4 rows shows \750.
                .SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, Format(WariKAI / TMP_L, "\\#,0"))) '客単価
                '消費税 UPDATE START
                If ShopData.TaxView = 0 Then
                    .SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, Format((WariKAI + ZeiKAI) / TMP_L, "\\#,0"))) '客単価
                Else
                    .SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, Format((WariKAI - ZeiKAI) / TMP_L, "\\#,0"))) '客単価
                End If
                '消費税　UPDATE END
            End If


        End With


        With lsvTotal.Items.Add("配達")
            ' Delivery uses the same layout with WKKosuuTemp, tmpNTotal, WKTotalY and WariKosuu.
            .SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, CStr(WKKosuuTemp) & "件")) '当日件数
            .SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, CStr(tmpNTotal))) '総数量
            .SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Format(WKTotalY, "\\#,0"))) '当日売上
            '消費税 UPDATE START
            If ShopData.TaxView = 0 Then
                .SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, Format(WariKosuu, "\\#,0"))) '消費税
                .SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, Format(WKTotalY + WariKosuu, "\\#,0"))) '税込合計
            Else
                .SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, Format(WariKosuu, "(\\#,0)"))) '消費税
                .SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, Format(WKTotalY - WariKosuu, "\\#,0"))) '税抜合計
            End If
            '消費税　UPDATE END

            If WKKosuuTemp = 0 Then
                .SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, "\0")) '客単価
                .SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, "\0")) '客単価
            Else
                .SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, Format(WKTotalY / WKKosuuTemp, "\\#,0"))) '客単価
                '消費税 UPDATE START
                If ShopData.TaxView = 0 Then
                    .SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, Format((WKTotalY + WariKosuu) / WKKosuuTemp, "\\#,0"))) '客単価
                Else
                    .SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, Format((WKTotalY - WariKosuu) / WKKosuuTemp, "\\#,0"))) '客単価
                End If
                '消費税　UPDATE END
            End If

        End With

        ' Spacer row with seven empty subitems, so every column exists.
        With lsvTotal.Items.Add("")
            For TMP_S = 1 To 7
                .SubItems.Insert(TMP_S, New ListViewItem.ListViewSubItem(Nothing, ""))
            Next
        End With

        With lsvTotal.Items.Add("合計")
            ' The grand total adds the takeout and delivery figures, and its averages divide by
            ' the combined row count.
            .SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, CStr(WKKosuuTemp + TMP_L) & "件")) '当日件数
            .SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, CStr(tmpNTotal + tmpNum))) '総数量
            .SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Format(WKTotalY + WariKAI, "\\#,0"))) '当日売上
            '消費税 UPDATE START
            If ShopData.TaxView = 0 Then
                .SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, Format(WariKosuu + ZeiKAI, "\\#,0"))) '消費税
                .SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, Format(WKTotalY + WariKAI + WariKosuu + ZeiKAI, "\\#,0"))) '税込合計
                If WKKosuuTemp + TMP_L = 0 Then
                    .SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, "\0")) '客単価
                    .SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, "\0")) '客単価
                Else
                    .SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, Format((WKTotalY + WariKAI) / (WKKosuuTemp + TMP_L), "\\#,0"))) '客単価
                    .SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, Format((WKTotalY + WariKAI + WariKosuu + ZeiKAI) / (WKKosuuTemp + TMP_L), "\\#,0"))) '客単価
                End If
            Else
                .SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, Format(WariKosuu + ZeiKAI, "(\\#,0)"))) '消費税
                .SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, Format(WKTotalY + WariKAI - WariKosuu - ZeiKAI, "\\#,0"))) '税抜合計
                If WKKosuuTemp + TMP_L = 0 Then
                    .SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, "\0")) '客単価
                    .SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, "\0")) '客単価
                Else
                    .SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, Format((WKTotalY + WariKAI) / (WKKosuuTemp + TMP_L), "\\#,0"))) '客単価
                    .SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, Format((WKTotalY + WariKAI - WariKosuu - ZeiKAI) / (WKKosuuTemp + TMP_L), "\\#,0"))) '客単価
                End If
            End If
            '消費税　UPDATE END

        End With

        ' The discount row repeats the row count in the quantity column and shows the negative
        ' discount sum in parentheses. Tax and average columns stay empty.
        With lsvTotal.Items.Add("割引")
            .SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, CStr(WKWari) & "件")) '当日件数
            .SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, WKWari & "")) '総数量
            .SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, "(" & Format(tmpWariV, "\\#,0") & ")")) '当日売上
            For TMP_S = 4 To 7
                .SubItems.Insert(TMP_S, New ListViewItem.ListViewSubItem(Nothing, ""))
            Next
        End With

        ' Preview, print and export work from lsvM, so they are enabled only when it has at least
        ' one line, the discount line included.
        If lsvM.Items.Count > 0 Then
            btnPreView.Enabled = True
            btnPrint.Enabled = True
            btnExport.Enabled = True
        Else
            btnPreView.Enabled = False
            btnPrint.Enabled = False
            btnExport.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Created in Load and kept so column clicks can change its Column and re-sort.
    ''' </summary>
    Private lsvMSorter As ListViewItemComparer
    ''' <summary>
    ''' Not wired with Handles: Load attaches it with AddHandler, so it fires only after lsvMSorter
    ''' exists. It re-sorts by the clicked column using that column's ColumnModes entry.
    ''' </summary>
    Private Sub lsvM_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        'compareオブジェクトのColumnプロパティにクリックされた列を代入
        lsvMSorter.Column = e.Column
        'ソートする
        lsvM.Sort()
    End Sub

    Private Sub btnPreView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreView.Click
        strPrint = "SKY"
        ' frmPreview is shown modally after strPrint is set, the same value the print button sets
        ' before printing.
        frmPreview.ShowDialog()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        '集計表印刷
        strPrint = "SKY"
        ' Prints without showing the preview: frmPreview's Load is called directly to prepare it,
        ' GoPrint(False) prints, and the form is then closed.
        frmPreview.frmPreview_Load(sender, e)
        frmPreview.GoPrint(False)
        frmPreview.Close()
    End Sub


    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        dataExport()
    End Sub
    ''' <summary>
    ''' Writes the lines of lsvM to a CSV file chosen by the user; lsvTotal is not exported.
    ''' </summary>
    Private Sub dataExport()
        Dim I As Integer
        Dim DataLine As System.Windows.Forms.ListViewItem
        Dim TestFile As Short
        'COMMONダイアログボックス 呼び出し
        Dim openDialog As New OpenFileDialog
        'ダイアログタイトル
        openDialog.Title = "予約売上データのエクスポート"
        'ファイル名
        openDialog.FileName = ""
        'ダイアログ表示時の初期フォルダ(データフォルダ)
        openDialog.InitialDirectory = pstrDataPath
        'データファイル表示
        openDialog.Filter = "csvﾌｧｲﾙ (*.csv)|*.csv|すべてのﾌｧｲﾙ (*.*)|*.*"
        '表示するファイルフィルターインデックス
        openDialog.FilterIndex = 1
        '前回表示フォルダの表示
        openDialog.RestoreDirectory = True
        '複数選択許可しない
        openDialog.Multiselect = False

        openDialog.ShowHelp = False
        openDialog.ShowReadOnly = False
        openDialog.ReadOnlyChecked = False
        ' The OpenFileDialog acts as a save picker: with CheckFileExists off a new file name may
        ' be typed. An existing file is overwritten because Output mode truncates it.
        openDialog.CheckFileExists = False

        If (openDialog.ShowDialog() = DialogResult.OK) Then
            ' FreeFile supplies an unused file number for the FileOpen, WriteLine and FileClose
            ' calls.
            TestFile = CShort(FreeFile())
            Try
                '予約売上表エクスポート/T
                FileOpen(TestFile, openDialog.FileName, OpenMode.Output)
                For I = 0 To lsvM.Items.Count - 1
                    DataLine = lsvM.Items(I)
                    ' WriteLine writes comma-separated fields with strings quoted and ends the
                    ' line. The fields are name, quantity, price and amount with the backslash
                    ' removed, then the item number from Tag. The ratio column is not written, and
                    ' the comma in 12,345 stays inside quotes.
                    WriteLine(TestFile, DataLine.Text, _
                            DataLine.SubItems(1).Text, _
                            Replace(DataLine.SubItems(2).Text, "\", ""), _
                            Replace(DataLine.SubItems(3).Text, "\", ""), _
                            DataLine.Tag)
                Next I
                MsgBox("エクスポートが完了しました。", MsgBoxStyle.Information, "完了")
            Catch ex As Exception
                MsgBox("エクスポートファイル書き込みエラー", MsgBoxStyle.Exclamation)
            End Try
            ' FileClose runs after both success and failure, but only when the dialog was
            ' confirmed.
            FileClose(TestFile)
        End If
        ' The dialog is disposed whether or not a file was chosen.
        openDialog.Dispose()
    End Sub
End Class
