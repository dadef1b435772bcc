' Builds a sales summary for the period and time-of-day window set on frmSalesView. On load it
' queries Sales joined to Cust and adds up each order's tab-separated item fields. It fills lsvM
' with per-menu totals and lsvTotal with takeout, delivery, grand-total and discount rows, then
' enables printing and export only when lsvM has rows. Three of the export handlers rebuild the
' same filter, run their own query and write a CSV chosen in a save dialog: one line per ordered
' item, one per order, or totals per region; dataExport writes lsvM as shown. Every query uses the
' shared sqlCom and pRS objects, binds values through SetSalesParameters between setting
' CommandText and ExecuteReader, and closes the reader in Finally.
Option Explicit On

Imports System.Data.SqlClient

Friend Class frmSalesM
    Inherits System.Windows.Forms.Form

    'メニューソート
    Dim lsvMSorter As ListViewItemComparer
    ''' <summary>
    ''' Builds both lists once when the form opens. It reads the period, time window and member ID
    ''' from frmSalesView's controls, so lblStart and lblEnd there must hold parseable dates or
    ''' DateTime.Parse throws before any query runs.
    ''' </summary>
    Private Sub frmSalesM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'ヘルププロバイダインスタンス生成
        Dim hp As New HelpProvider
        'ヘルプファイルの指定
        hp.HelpNamespace = HELP_FILE_NAME
        'この画面のヘルプナビゲータを設定
        hp.SetHelpNavigator(Me, HelpNavigator.Topic)
        'この画面にヘルプを関連付ける
        hp.SetShowHelp(Me, True)
        'この画面のHTMLヘルプファイルを指定する
        hp.SetHelpKeyword(Me, "340_10_ken.htm")


        'ソート用リストビューアダプタ生成
        AddHandler lsvM.ColumnClick, AddressOf lsvM_ColumnClick
        ' The comparer receives 3, Descending and Integer; index 3 of lsvM holds each menu's
        ' amount. lsvMSorter is kept in a field so lsvM_ColumnClick can change its Column later.
        lsvMSorter = New ListViewItemComparer(3, System.Windows.Forms.SortOrder.Descending, ListViewItemComparer.ComparerMode.Integer)
        With lsvMSorter
            ' One mode per lsvM column in display order: name as String, quantity as Integer, then
            ' unit price, amount and share as Decimal. A column added to lsvM needs a matching
            ' entry here.
            .ColumnModes = New ListViewItemComparer.ComparerMode() {ListViewItemComparer.ComparerMode.String, ListViewItemComparer.ComparerMode.Integer, ListViewItemComparer.ComparerMode.Decimal, ListViewItemComparer.ComparerMode.Decimal, ListViewItemComparer.ComparerMode.Decimal}
        End With
        lsvM.ListViewItemSorter = lsvMSorter

        ' TaxView 0 means prices exclude tax, so tax is computed on top and added. Any other value
        ' means prices already include it, so tax is extracted, shown in parentheses and
        ' subtracted. Headers 4, 5 and 7 of lsvTotal are relabelled to match the values filled in
        ' below.
        If ShopData.TaxView = 0 Then
            lsvTotal.Columns.Item(4).Text = "消費税"
            lsvTotal.Columns.Item(5).Text = "税込合計"
            lsvTotal.Columns.Item(7).Text = "税込客単価"
        Else
            lsvTotal.Columns.Item(4).Text = "（消費税）"
            lsvTotal.Columns.Item(5).Text = "税抜合計"
            lsvTotal.Columns.Item(7).Text = "税抜客単価"
        End If


        '売上を集計しメニュー別のリストに表示
        Dim strSql As String

        ' Per-order item subtotal for a takeout order, reset for each row; dMoneyKeiTaxOut plays
        ' the same role for a delivery order.
        Dim dMoneyKei As Decimal
        Dim dMoneyKeiTaxOut As Decimal

        ' Running totals over all rows: takeout amount and tax, delivery amount and tax, and the
        ' sum of negative discounts. The amounts already include each order's Wari and WariPo.
        Dim dMoteKei, dMoteTax, dHaiKei, dHaiTax, dWari As Decimal

        ' Order counts: takeout orders here and delivery orders in dHaiKosu.
        Dim dMokeKosu As Integer
        Dim dHaiKosu As Decimal
        Dim dWariCnt, i, ii, q As Integer
        Dim bFind, bMote As Boolean
        ' Per-menu parallel arrays: GoodsN holds the name and NumN the quantity. Together with ln
        ' (amount), lg (first-seen unit price) and strGK (item number), slot q of each describes
        ' one menu. Slot 0 is a placeholder; output starts at 1.
        Dim GoodsN(0) As String, NumN(0) As Integer
        Dim strDeliEndTime As String
        ' dMoteMoney and dHaiMoney sum item quantities, not money, for takeout and delivery.
        Dim dMoteMoney As Integer
        Dim dHaiMoney As Integer '0009単価と数量の保存項目
        Dim StartTime, EndTime As DateTime
        Dim strStartT, strEndT As String

        Dim ln(), lg() As Integer
        Dim iCnt As Integer
        Dim strGK() As String


        ln = New Integer(0) {}
        lg = New Integer(0) {}

        strGK = New String(0) {}

        ' strStartT and strEndT are later sent to the query as integers, and their first four
        ' characters are shown as HH:MM in this form's labels.
        StartTime = DateTime.Parse(frmSalesView.lblStart.Text)
        EndTime = DateTime.Parse(frmSalesView.lblEnd.Text)
        strStartT = frmSalesView.lblStartT.Text
        strEndT = frmSalesView.lblEndT.Text
        iCnt = frmSalesView.dgvSales.Rows.Count


        '消費税率取得（小数点換算）
        Dim dTax As Decimal = CDec(ShopData.Tax / 100)

        Dim strTime As String
        Dim strAddSql As String
        strTime = Nothing

        '################################ TRY #########################################
        '会員が表示されていた場合の条件文字作成
        If frmSalesView.txtID.Text <> Nothing Then
            ' A numeric member ID is bound as @ID by SetSalesParameters. A non-numeric entry is
            ' not used as a value; the query is restricted to ID '0' instead.
            If IsNumeric(frmSalesView.txtID.Text) Then
                strTime = " and(Sales.ID = @ID)"
            Else
                strTime = " and(Sales.ID = '0')"
            End If
        End If

        ' The column name is kept in one variable and concatenated into every DATEPART call below.
        strDeliEndTime = "DeliEndTime"

        ' DeliEndTime's time of day is rebuilt as six-digit HHMMSS text, each part left-padded by
        ' RIGHT('00'+…,2), so 9:05:07 becomes 090507. SQL Server converts that text to a number to
        ' compare it with the integer @StartT and @EndT. When the start string sorts before the
        ' end string, the window is one BETWEEN range, inclusive at both ends.
        If strStartT < strEndT Then
            strAddSql = " and( RIGHT('00' + cast(DATEPART(hh," & strDeliEndTime & ") as varchar(2)),2) +" _
            & " RIGHT('00' + cast(DATEPART(n," & strDeliEndTime & ") as varchar(2)),2) +" _
            & " RIGHT('00' + cast(DATEPART(s," & strDeliEndTime & ") as varchar(2)),2) " _
            & " between @StartT AND @EndT  )"
        Else
            ' A start not before the end means the window crosses midnight, so a row passes if its
            ' time is at or after the start OR at or before the end. With a 22:00 start and a
            ' 03:00 end, 23:30 and 01:00 pass and 12:00 does not. The OR sits inside the outer
            ' parentheses so the preceding AND conditions still apply.
            strAddSql = " and( RIGHT('00' + cast(DATEPART(hh," & strDeliEndTime & ") as varchar(2)),2) +" _
            & " RIGHT('00' + cast(DATEPART(n," & strDeliEndTime & ") as varchar(2)),2) +" _
            & " RIGHT('00' + cast(DATEPART(s," & strDeliEndTime & ") as varchar(2)),2) " _
            & " >= @StartT OR RIGHT('00' + cast(DATEPART(hh," & strDeliEndTime & ") as varchar(2)),2) +" _
             & " RIGHT('00' + cast(DATEPART(n," & strDeliEndTime & ") as varchar(2)),2) +" _
             & " RIGHT('00' + cast(DATEPART(s," & strDeliEndTime & ") as varchar(2)),2) <= @EndT" _
             & "  )"
        End If

        ' With _optTime_0 checked the time-of-day condition is dropped entirely. The empty
        ' strAddSql also tells SetSalesParameters not to add @StartT and @EndT.
        If frmSalesView._optTime_0.Checked = True Then
            strAddSql = ""
        End If

        ' The bounds pass through GetEiKoe, with flag 0 for the start and 1 for the end, before
        ' they become @StartTime and @EndTime. The query treats the end bound as exclusive.
        StartTime = GetEiKoe(StartTime, 0)
        EndTime = GetEiKoe(EndTime, 1)

        ' LEFT OUTER JOIN keeps sales whose ID has no Cust row; Tel1 is then null and the order
        ' counts as delivery below. Goods, Num, Money and ItemNo each hold a tab-separated list
        ' with one entry per item.
        strSql = "select Goods,Sales.Num,Money,Sales.ID,Wari,WariPo,DeliEndTime ,Tel1,ItemNo " _
            & " from Sales LEFT OUTER JOIN Cust ON Sales.ID = Cust.ID" _
            & " where  (DeliEndTime >= @StartTime)and(DeliEndTime < @EndTime)" _
            & strTime & strAddSql

        sqlCom.CommandText = strSql

        ' Cleared so the lists contain only this run's rows.
        lsvM.Items.Clear()
        lsvTotal.Items.Clear()

        Try
            ' Parameters are bound after CommandText is set and before ExecuteReader. Clearing
            ' them right after execution leaves sqlCom empty for the next query.
            SetSalesParameters(StartTime, EndTime, strStartT, strEndT, strAddSql)
            pRS = sqlCom.ExecuteReader
            sqlCom.Parameters.Clear()
            ' With no rows, lsvM stays empty and lsvTotal still gets its five rows with zero
            ' values.
            If pRS.HasRows Then
                With SalesData
                    While pRS.Read

                        ' bMote marks a takeout order, whose Tel1 is exactly "000". A null Tel1 or
                        ' any other number counts the order as delivery.
                        bMote = False

                        If IsDBNull(pRS.Item("Tel1")) Then
                            dHaiKosu += 1
                        Else
                            Dim strTel As String = pRS.Item("Tel1")
                            If strTel = "000" Then
                                dMokeKosu += 1
                                bMote = True
                            Else
                                dHaiKosu += 1
                            End If
                        End If


                        Dim strGoodsSplit() As String = Nothing

                        ' Split puts the text before the first tab in element 0, which the loop
                        ' skips, so the k-th field after it lands in .Goods(k). A value of tab, A,
                        ' tab, B fills Goods(1) = A and Goods(2) = B. Num and Money are split the
                        ' same way, so positions line up across the lists.
                        strGoodsSplit = Split(pRS.Item("Goods"), vbTab)

                        For i = 1 To UBound(strGoodsSplit)
                            .Goods(i) = CStr(IIf(IsDBNull(strGoodsSplit(i)), vbNullString, strGoodsSplit(i)))
                        Next

                        strGoodsSplit = Nothing

                        strGoodsSplit = Split(pRS.Item("Num"), vbTab)

                        For i = 1 To UBound(strGoodsSplit)
                            ' CInt and CDec throw on non-numeric text; the exception leaves the
                            ' whole read loop through the Catch below.
                            .Num(i) = CInt(IIf(IsDBNull(strGoodsSplit(i)), vbNullString, strGoodsSplit(i)))
                        Next

                        strGoodsSplit = Nothing

                        strGoodsSplit = Split(pRS.Item("Money"), vbTab)

                        For i = 1 To UBound(strGoodsSplit)
                            .Money(i) = CDec(IIf(IsDBNull(strGoodsSplit(i)), vbNullString, strGoodsSplit(i)))
                        Next

                        ' A null ItemNo clears all 50 slots so that item numbers left from an
                        ' earlier order are not attached to this order's goods.
                        If IsDBNull(pRS.Item("ItemNo")) Then
                            For i = 1 To 50
                                .ItemNo(i) = Nothing
                            Next
                        Else
                            strGoodsSplit = Nothing
                            strGoodsSplit = Split(pRS.Item("ItemNo"), vbTab)

                            For i = 1 To UBound(strGoodsSplit)
                                .ItemNo(i) = CStr(IIf(IsDBNull(strGoodsSplit(i)), vbNullString, strGoodsSplit(i)))
                            Next

                        End If

                        ' Wari and WariPo are added to the order's total below, so negative values
                        ' lower it. A null in either column makes CInt or CLng throw and ends the
                        ' loop.
                        .Wari = CInt(pRS.Item("Wari"))
                        .WariPo = CLng(pRS.Item("WariPo"))


                        ' Reset for each order because tax is computed and truncated per order,
                        ' not on the grand total.
                        dMoneyKei = 0
                        dMoneyKeiTaxOut = 0

                        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                        For i = 1 To 50
                            ' The first slot with a quantity of 0 or less ends the order's items,
                            ' so item lists must be packed from slot 1 without gaps.
                            If .Num(i) > 0 Then
                                If bMote = True Then
                                    dMoneyKei += .Money(i) * .Num(i)
                                    dMoteMoney += .Num(i)
                                Else
                                    dMoneyKeiTaxOut += .Money(i) * .Num(i)
                                    dHaiMoney += .Num(i)
                                End If

                                ' Linear search of the menu arrays by name. ii is the current last
                                ' index, and the search starts at slot 0.
                                ii = UBound(GoodsN, 1)
                                bFind = False

                                For q = 0 To ii
                                    If GoodsN(q) = .Goods(i) Then
                                        NumN(q) = NumN(q) + .Num(i)
                                        ' A repeated menu adds its quantity and amount, while its
                                        ' unit price and item number stay those of the first
                                        ' occurrence. 500 × 2 followed by 500 × 1 gives NumN 3, ln
                                        ' 1500 and lg 500. CInt rounds each amount to a whole
                                        ' number.
                                        ln(q) = CInt(ln(q) + .Money(i) * .Num(i))
                                        bFind = True
                                        Exit For
                                    End If
                                Next

                                If bFind = False Then

                                    ' For a new menu, every parallel array grows by one slot
                                    ' together, which keeps index q aligned across all five.
                                    ReDim Preserve GoodsN(ii + 1)
                                    ReDim Preserve ln(ii + 1)
                                    ReDim Preserve lg(ii + 1)
                                    ReDim Preserve NumN(ii + 1)
                                    ReDim Preserve strGK(ii + 1)

                                    GoodsN(ii + 1) = NullCutter(.Goods(i))
                                    NumN(ii + 1) = .Num(i)
                                    ln(ii + 1) = CInt(.Money(i) * .Num(i))
                                    lg(ii + 1) = CInt(.Money(i))
                                    strGK(ii + 1) = NullCutter(.ItemNo(i))
                                End If

                            Else
                                Exit For
                            End If
                        Next

                        ' The discount is added before tax, so tax is charged on the discounted
                        ' amount. Int truncates toward negative infinity for each order; with
                        ' TaxView 0 and Tax 8, a 1,230 order gives Int(98.4) = 98.
                        If bMote = True Then
                            dMoteKei = dMoteKei + dMoneyKei + .Wari + .WariPo
                            If ShopData.TaxView = 0 Then
                                dMoteTax = dMoteTax + Int(((dMoneyKei + .Wari + .WariPo) * dTax))
                            Else
                                ' Tax already inside the price is extracted as amount × Tax / (100
                                ' + Tax); with Tax 10, an amount of 1,100 gives Int(100) = 100.
                                dMoteTax = CDec(dMoteTax + Int(((dMoneyKei + .Wari + .WariPo) * (ShopData.Tax / (100 + ShopData.Tax)))))
                            End If
                        Else
                            dHaiKei = CDec(dHaiKei + dMoneyKeiTaxOut + .Wari + .WariPo)
                            If ShopData.TaxView = 0 Then
                                dHaiTax = CDec(dHaiTax + Int(((dMoneyKeiTaxOut + .Wari + .WariPo) * dTax)))
                            Else
                                dHaiTax = CDec(dHaiTax + Int(((dMoneyKeiTaxOut + .Wari + .WariPo) * (ShopData.Tax / (100 + ShopData.Tax)))))
                            End If
                        End If

                        ' Read from the raw columns: an order whose Wari plus WariPo is negative
                        ' adds that sum to dWari and 1 to dWariCnt. Wari −100 with WariPo −50 adds
                        ' −150 and 1.
                        If pRS.Item("Wari") + pRS.Item("WariPo") < 0 Then
                            dWari = CDec(dWari + pRS.Item("Wari") + pRS.Item("WariPo"))
                            dWariCnt = dWariCnt + 1
                        End If

                    End While
                End With
            End If
        Catch ex As Exception
            ' DB_Error gets the message plus the name of the method one frame up the stack. Rows
            ' read before the failure stay in the totals, which are still displayed below.
            DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
        Finally
            ' The reader is closed here, on success or failure, before sqlCom runs another query.
            pRS.Close()
        End Try


        'ソート
        Dim a, b As Integer
        Dim buf, buf2, buf3 As Integer
        Dim bufs, bufs2 As String

        ' Exchange sort by amount, largest first, over slots 1 to ii, leaving slot 0 out. All five
        ' parallel arrays are swapped together, so each index still describes one menu.
        ii = UBound(NumN)
        For a = 1 To ii - 1
            For b = a + 1 To ii
                If ln(a) < ln(b) Then
                    buf = NumN(a)
                    buf2 = ln(a)
                    buf3 = lg(a)
                    bufs = GoodsN(a)
                    bufs2 = strGK(a)
                    ln(a) = ln(b)
                    NumN(a) = NumN(b)
                    GoodsN(a) = GoodsN(b)
                    lg(a) = lg(b)
                    strGK(a) = strGK(b)
                    ln(b) = buf2
                    NumN(b) = buf
                    GoodsN(b) = bufs
                    lg(b) = buf3
                    strGK(b) = bufs2
                End If
            Next b
        Next a

        '計算が出来た注文数量を一覧に表示
        Dim dSyu As Decimal '一応保存用

        ' dSyu is the grand total with discounts included; it is the base for each menu's share.
        dSyu = dHaiKei + dMoteKei

        For i = 1 To UBound(NumN)

            Dim lvItm As ListViewItem

            lvItm = lsvM.Items.Add(NullCutter(GoodsN(i)))

            lvItm.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, CStr(NumN(i))))
            ' In a .NET custom format a backslash escapes the next character, so "\\#,0" prints a
            ' literal backslash (shown as the yen mark in Japanese fonts) before a comma-grouped
            ' integer: 1500 becomes \1,500.
            lvItm.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(lg(i), "\\#,0")))
            lvItm.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Format(ln(i), "\\#,0")))

            ' Share is amount / dSyu × 100, and "\%" is escaped so Format does not multiply by 100
            ' again: 1500 of 6000 shows 25.00%. A zero grand total shows -.--% because Decimal
            ' division by zero throws.
            If dSyu <> 0 Then
                lvItm.SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, Format(((ln(i) / dSyu) * 100), "#0.00\%")))
            Else
                lvItm.SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, "-.--%"))
            End If
            '商品番号追加
            lvItm.Tag = strGK(i)
        Next


        ' The discount row appears only when some order had a negative discount. Its amount and
        ' share are negative, so the menu shares can add up to more than 100%.
        If dWari < 0 Then
            Dim lvItm As ListViewItem
            lvItm = (lsvM.Items.Add("割引"))
            lvItm.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, dWariCnt))
            ' A literal \0 fills the unit-price column; column 1 holds dWariCnt, the number of
            ' discounted orders.
            lvItm.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, "\0"))
            lvItm.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Format(dWari, "\\#,0")))
            If dSyu <> 0 Then
                lvItm.SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, Format((dWari / dSyu) * 100, "#0.00\%")))
            Else
                lvItm.SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, "-.--%"))
            End If
        End If


        ' The labels show the bounds as returned by GetEiKoe.
        lblStart.Text = Format(StartTime, "yyyy/MM/dd")
        lblEnd.Text = Format(EndTime, "yyyy/MM/dd")
        lblStartT.Text = CStr(Strings.Left(strStartT, 2) & ":" & CStr(Mid(strStartT, 3, 2)))
        lblEndT.Text = CStr(Strings.Left(strEndT, 2) & ":" & CStr(Mid(strEndT, 3, 2)))
        ' The caption shows the end bound one minute earlier because the query excludes
        ' DeliEndTime equal to EndTime.
        Text = "売上集計 [ " & Format(StartTime, "yyyy/MM/dd HH:mm") & " ～ " & Format(DateAdd(Microsoft.VisualBasic.DateInterval.Minute, -1, EndTime), "yyyy/MM/dd HH:mm") & " ] ( " & lblStartT.Text & "-" & lblEndT.Text & " )"

        Dim objItem As ListViewItem

        ' lsvTotal columns: label, order count, item quantity, amount, tax, amount after tax
        ' handling, average per order before tax handling, and average after it.
        objItem = lsvTotal.Items.Add("お持帰り")
        objItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, (CStr(dMokeKosu) & "件")))
        objItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, (CStr(dMoteMoney))))
        objItem.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Format(dMoteKei, "\\#,0")))
        ' With TaxView 0, tax is added to give the tax-inclusive total. Otherwise it is already
        ' inside the amount, so it is shown in parentheses and subtracted: an amount of 1,100 with
        ' tax 100 gives 1,000.
        If ShopData.TaxView = 0 Then
            objItem.SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, Format(dMoteTax, "\\#,0")))
            objItem.SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, Format((dMoteKei + dMoteTax), "\\#,0")))
        Else
            objItem.SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, Format(dMoteTax, "(\\#,0)")))
            objItem.SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, Format((dMoteKei - dMoteTax), "\\#,0")))
        End If
        ' Averages divide by the order count; with no orders, \0 is shown instead, because Decimal
        ' division by zero throws. For example, 6,000 over 4 orders shows \1,500.
        If dMokeKosu = 0 Then
            objItem.SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, "\0"))
            objItem.SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, "\0"))
        Else
            objItem.SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, Format(dMoteKei / dMokeKosu, "\\#,0")))
            If ShopData.TaxView = 0 Then
                objItem.SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, Format((dMoteKei + dMoteTax) / dMokeKosu, "\\#,0")))
            Else
                objItem.SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, Format((dMoteKei - dMoteTax) / dMokeKosu, "\\#,0")))
            End If
        End If

        objItem = lsvTotal.Items.Add("配達")
        objItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, (CStr(dHaiKosu) & "件")))
        objItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, (CStr(dHaiMoney))))
        objItem.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Format(dHaiKei, "\\#,0")))
        If ShopData.TaxView = 0 Then
            objItem.SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, Format(dHaiTax, "\\#,0")))
            objItem.SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, Format((dHaiKei + dHaiTax), "\\#,0")))
        Else
            objItem.SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, Format(dHaiTax, "(\\#,0)")))
            objItem.SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, Format((dHaiKei - dHaiTax), "\\#,0")))
        End If
        If dHaiKosu = 0 Then
            objItem.SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, "\0"))
            objItem.SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, "\0"))
        Else
            objItem.SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, Format(dHaiKei / dHaiKosu, "\\#,0")))
            If ShopData.TaxView = 0 Then
                objItem.SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, Format((dHaiKei + dHaiTax) / dHaiKosu, "\\#,0")))
            Else
                objItem.SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, Format((dHaiKei - dHaiTax) / dHaiKosu, "\\#,0")))
            End If
        End If

        ' Spacer row; all seven subitems are filled so every column has a cell.
        objItem = lsvTotal.Items.Add("")
        For i = 1 To 7
            objItem.SubItems.Insert(i, New ListViewItem.ListViewSubItem(Nothing, ""))
        Next

        ' Grand totals combine the takeout and delivery sums. The averages divide by the combined
        ' order count, again guarded against zero.
        objItem = lsvTotal.Items.Add("合計")
        objItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, (CStr(dHaiKosu + dMokeKosu) & "件")))
        objItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, (dHaiMoney + dMoteMoney)))
        objItem.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Format(dMoteKei + dHaiKei, "\\#,0")))
        If ShopData.TaxView = 0 Then
            objItem.SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, Format(dHaiTax + dMoteTax, "\\#,0")))
            objItem.SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, Format(dHaiKei + dMoteKei + dHaiTax + dMoteTax, "\\#,0")))
        Else
            objItem.SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, Format(dHaiTax + dMoteTax, "(\\#,0)")))
            objItem.SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, Format(dHaiKei + dMoteKei - dHaiTax - dMoteTax, "\\#,0")))
        End If
        If dHaiKosu + dMokeKosu = 0 Then
            objItem.SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, "\0"))
            objItem.SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, "\0"))
        ElseIf ShopData.TaxView = 0 Then
            objItem.SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, Format((dHaiKei + dMoteKei) / (dHaiKosu + dMokeKosu), "\\#,0")))
            objItem.SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, Format((dHaiKei + dMoteKei + dHaiTax + dMoteTax) / (dHaiKosu + dMokeKosu), "\\#,0")))
        Else
            objItem.SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, Format((dHaiKei + dMoteKei) / (dHaiKosu + dMokeKosu), "\\#,0")))
            objItem.SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, Format((dHaiKei + dMoteKei - dHaiTax - dMoteTax) / (dHaiKosu + dMokeKosu), "\\#,0")))
        End If

        ' Discount summary: columns 1 and 2 both show the number of discounted orders, and the
        ' amount is dWari in parentheses. That amount is already included in the totals above, not
        ' subtracted again.
        objItem = lsvTotal.Items.Add("割引")
        objItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, (CStr(dWariCnt) & "件")))
        objItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, (CStr(dWariCnt) & "")))
        objItem.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, "(" & Format(dWari, "\\#,0") & ")"))
        For i = 4 To 7
            objItem.SubItems.Insert(i, New ListViewItem.ListViewSubItem(Nothing, ""))
        Next

        ' Preview, print and all four exports are enabled only when lsvM has a row; the discount
        ' row also counts.
        If lsvM.Items.Count > 0 Then
            btnPreView.Enabled = True
            btnPrint.Enabled = True
            tsbExport1.Enabled = True
            tsbExport2.Enabled = True
            tsbExport3.Enabled = True
            tsbExport4.Enabled = True
        Else
            btnPreView.Enabled = False
            btnPrint.Enabled = False
            tsbExport1.Enabled = False
            tsbExport2.Enabled = False
            tsbExport3.Enabled = False
            tsbExport4.Enabled = False
        End If


    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Attached in Load with AddHandler rather than Handles, so it acts only after Load has created
    ''' lsvMSorter. It changes the sort column and resorts, keeping the column modes set in Load.
    ''' </summary>
    Private Sub lsvM_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        lsvMSorter.Column = e.Column
        lsvM.Sort()
    End Sub

    Private Sub btnPreView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreView.Click
        strPrint = "SK"
        frmPreview.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints without showing the preview. frmPreview_Load is called directly before GoPrint(False)
    ''' because a form that is never shown does not raise its Load event.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        strPrint = "SK"

        frmPreview.frmPreview_Load(sender, e)

        frmPreview.GoPrint(False)
        frmPreview.Close()
    End Sub

    ''' <summary>
    ''' Writes lsvM exactly as displayed, in its current sort order and including the discount row;
    ''' it runs no query.
    ''' </summary>
    Private Sub dataExport()
        Dim fNo As Short

        Dim sfd As New SaveFileDialog

        sfd.Title = "売上データのエクスポート"
        sfd.FileName = ""
        ' The dialog opens in pstrDataPath; RestoreDirectory resets the process's current
        ' directory after the dialog closes.
        sfd.InitialDirectory = pstrDataPath
        sfd.Filter = "csvﾌｧｲﾙ (*.csv)|*.csv|すべてのﾌｧｲﾙ (*.*)|*.*"
        sfd.FilterIndex = 1
        sfd.RestoreDirectory = True
        sfd.ShowHelp = False
        ' CheckFileExists is off so a new name can be typed; OpenMode.Output then creates the file
        ' or overwrites it.
        sfd.CheckFileExists = False

        If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' FreeFile returns an unused file number for the VB FileOpen, WriteLine and FileClose
            ' functions.
            fNo = FreeFile()

            Try

                FileOpen(fNo, sfd.FileName, OpenMode.Output)

                ' WriteLine separates fields with commas and wraps strings in double quotes, so
                ' values with grouping commas, such as 1,500, stay in one field.
                WriteLine(fNo, "商品名", "数量", "単価", "代金", "商品番号")

                Dim lvItm As ListViewItem

                For i As Integer = 0 To lsvM.Items.Count - 1
                    lvItm = lsvM.Items(i)

                    ' The backslash currency mark is removed from unit price and amount, leaving
                    ' comma-grouped digits. Rows without a Tag, such as the discount row, get ---
                    ' as item number.
                    WriteLine(fNo, lvItm.Text, lvItm.SubItems(1).Text, Replace(lvItm.SubItems(2).Text, "\", "", 1), Replace(lvItm.SubItems(3).Text, "\", "", 1), IIf(lvItm.Tag = Nothing, "---", lvItm.Tag))
                Next

                MsgBox("エクスポートが完了しました。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "完了")
            Catch ex As Exception
                ' Any failure while opening or writing shows one generic message; FileClose still
                ' runs after the Try.
                MsgBox("エクスポートファイル書き込みエラー", MsgBoxStyle.Exclamation)

            End Try
            FileClose(fNo)

        End If
        sfd.Dispose()


    End Sub

    ''' <summary>
    ''' Exports one CSV line per ordered item, in delivery order, with order key, staff names and
    ''' customer attribute. The filter is built exactly as in Load, so a change to it there must be
    ''' repeated here.
    ''' </summary>
    Private Sub dataExportParts()
        Dim fNo As Short

        Dim StartTime, EndTime As DateTime
        Dim strStartT, strEndT As String

        Dim iCnt As Integer

        Dim i As Integer
        Dim strDeliEndTime As String


        StartTime = DateTime.Parse(frmSalesView.lblStart.Text)
        EndTime = DateTime.Parse(frmSalesView.lblEnd.Text)
        strStartT = frmSalesView.lblStartT.Text
        strEndT = frmSalesView.lblEndT.Text
        iCnt = frmSalesView.dgvSales.Rows.Count

        '消費税率取得（小数点換算）
        Dim dTax As Decimal = CDec(ShopData.Tax / 100)

        Dim strTime As String
        Dim strAddSql As String
        strTime = Nothing

        '################################ TRY #########################################
        '会員が表示されていた場合の条件文字作成
        If frmSalesView.txtID.Text <> Nothing Then
            If IsNumeric(frmSalesView.txtID.Text) Then
                strTime = " and(Sales.ID = @ID)"
            Else
                strTime = " and(Sales.ID = '0')"
            End If
        End If

        strDeliEndTime = "DeliEndTime"

        If strStartT < strEndT Then
            strAddSql = " and( RIGHT('00' + cast(DATEPART(hh," & strDeliEndTime & ") as varchar(2)),2) +" _
            & " RIGHT('00' + cast(DATEPART(n," & strDeliEndTime & ") as varchar(2)),2) +" _
            & " RIGHT('00' + cast(DATEPART(s," & strDeliEndTime & ") as varchar(2)),2) " _
            & " between @StartT AND @EndT  )"
        Else
            strAddSql = " and( RIGHT('00' + cast(DATEPART(hh," & strDeliEndTime & ") as varchar(2)),2) +" _
            & " RIGHT('00' + cast(DATEPART(n," & strDeliEndTime & ") as varchar(2)),2) +" _
            & " RIGHT('00' + cast(DATEPART(s," & strDeliEndTime & ") as varchar(2)),2) " _
            & " >= @StartT OR RIGHT('00' + cast(DATEPART(hh," & strDeliEndTime & ") as varchar(2)),2) +" _
             & " RIGHT('00' + cast(DATEPART(n," & strDeliEndTime & ") as varchar(2)),2) +" _
             & " RIGHT('00' + cast(DATEPART(s," & strDeliEndTime & ") as varchar(2)),2) <= @EndT" _
             & "  )"
        End If

        If frmSalesView._optTime_0.Checked = True Then
            strAddSql = ""
        End If

        StartTime = GetEiKoe(StartTime, 0)
        EndTime = GetEiKoe(EndTime, 1)

        Dim strSql As String
        ' ORDER BY DeliEndTime gives the CSV its chronological order; within a sale, items keep
        ' their slot order.
        strSql = "select Day,SKey,Goods,Sales.Num,Money,Sales.ID,Wari,WariPo,DeliEndTime,StaffOrder,StaffDemae,StaffOke " _
            & ",Tel1,ItemNo,Cust.Attr " _
            & " from Sales LEFT OUTER JOIN Cust ON Sales.ID = Cust.ID" _
            & " where  (DeliEndTime >= @StartTime)and(DeliEndTime < @EndTime)" _
            & strTime & strAddSql _
            & " ORDER BY DeliEndTime"

        sqlCom.CommandText = strSql

        ' Parallel arrays with one slot per item line; slot 0 is a placeholder and output starts
        ' at 1.
        Dim strGoods(0) As String, intCNum(0), intCK(0), intZK(0) As Integer, strItem(0), strDeliveryTime(0), strSKey(0), strSName(0), strDName(0), strOName(0), strAttr(0) As String

        Try
            ' Bound inside the Try so a bad time string or a query failure is reported by
            ' DB_Error.
            SetSalesParameters(StartTime, EndTime, strStartT, strEndT, strAddSql)
            pRS = sqlCom.ExecuteReader
            sqlCom.Parameters.Clear()
            If pRS.HasRows Then
                With SalesData

                    While pRS.Read

                        Dim strGoodsN() As String = Nothing

                        ' The same tab-split layout as in Load: element 0 is skipped and slot k
                        ' holds the k-th item.
                        strGoodsN = Split(pRS.Item("Goods"), vbTab)

                        For i = 1 To UBound(strGoodsN)
                            .Goods(i) = CStr(IIf(IsDBNull(strGoodsN(i)), vbNullString, strGoodsN(i)))
                        Next

                        strGoodsN = Nothing

                        strGoodsN = Split(pRS.Item("Num"), vbTab)

                        For i = 1 To UBound(strGoodsN)
                            .Num(i) = CInt(IIf(IsDBNull(strGoodsN(i)), vbNullString, strGoodsN(i)))
                        Next

                        strGoodsN = Nothing

                        strGoodsN = Split(pRS.Item("Money"), vbTab)

                        For i = 1 To UBound(strGoodsN)
                            .Money(i) = CDec(IIf(IsDBNull(strGoodsN(i)), vbNullString, strGoodsN(i)))
                        Next

                        If IsDBNull(pRS.Item("ItemNo")) Then
                            For i = 1 To 50
                                .ItemNo(i) = Nothing
                            Next
                        Else
                            strGoodsN = Nothing
                            strGoodsN = Split(pRS.Item("ItemNo"), vbTab)

                            For i = 1 To UBound(strGoodsN)
                                .ItemNo(i) = CStr(IIf(IsDBNull(strGoodsN(i)), vbNullString, strGoodsN(i)))
                            Next

                        End If


                        For i = 1 To 50

                            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                            If .Num(i) > 0 Then

                                ' All eleven arrays grow by one together, so UBound of any of them
                                ' is the index of the line being filled.
                                ReDim Preserve strGoods(UBound(strGoods) + 1), _
                                intCNum(UBound(intCNum) + 1), _
                                intCK(UBound(intCK) + 1), _
                                intZK(UBound(intZK) + 1), _
                                strItem(UBound(strItem) + 1), _
                                strDeliveryTime(UBound(strDeliveryTime) + 1), _
                                strSKey(UBound(strSKey) + 1), _
                                strSName(UBound(strSName) + 1), _
                                strDName(UBound(strDName) + 1), _
                                strOName(UBound(strOName) + 1), _
                                strAttr(UBound(strAttr) + 1)

                                strGoods(UBound(strGoods)) = NullCutter(.Goods(i))
                                intCNum(UBound(intCNum)) = .Num(i)
                                ' The amount is price × quantity rounded by CInt, and the unit
                                ' price is rounded the same way.
                                intCK(UBound(intCK)) = CInt(.Money(i) * .Num(i))
                                intZK(UBound(intZK)) = CInt(.Money(i))
                                strItem(UBound(strItem)) = NullCutter(.ItemNo(i))


                                ' Order-level columns are copied onto each of the order's item
                                ' lines.
                                strDeliveryTime(UBound(strDeliveryTime)) = Format(pRS.Item("DeliEndTime"), "yyyy/MM/dd")
                                ' The order key is Day followed by SKey padded to three digits, so
                                ' SKey 7 adds 007.
                                strSKey(UBound(strSKey)) = pRS.Item("Day") & Format(pRS.Item("Skey"), "000")
                                ' Null staff columns become Nothing here and are written as --- in
                                ' the CSV; a null Attr becomes empty text instead.
                                strSName(UBound(strSName)) = CStr(IIf(IsDBNull(pRS.Item("StaffOrder")), Nothing, pRS.Item("StaffOrder")))
                                strDName(UBound(strDName)) = CStr(IIf(IsDBNull(pRS.Item("StaffDemae")), Nothing, pRS.Item("StaffDemae")))
                                strOName(UBound(strOName)) = CStr(IIf(IsDBNull(pRS.Item("StaffOke")), Nothing, (pRS.Item("StaffOke"))))
                                strAttr(UBound(strAttr)) = CStr(IIf(IsDBNull(pRS.Item("Attr")), "", pRS.Item("Attr")))

                                ' Continue For only moves to the next slot; the loop ends at the
                                ' first quantity of 0 or less.
                                Continue For
                            Else
                                Exit For
                            End If
                        Next

                    End While
                End With
            End If
        Catch ex As Exception
            ' Exit Sub skips the save dialog after a query error; the Finally block still closes
            ' the reader first.
            DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
            Exit Sub
        Finally
            pRS.Close()
        End Try

        Dim sfd As New SaveFileDialog

        sfd.Title = "売上データのエクスポート"
        sfd.FileName = ""
        sfd.InitialDirectory = pstrDataPath
        sfd.Filter = "csvﾌｧｲﾙ (*.csv)|*.csv|すべてのﾌｧｲﾙ (*.*)|*.*"
        sfd.FilterIndex = 1
        sfd.RestoreDirectory = True
        sfd.ShowHelp = False
        sfd.CheckFileExists = False

        If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then

            fNo = FreeFile()

            Try

                FileOpen(fNo, sfd.FileName, OpenMode.Output)

                ' CSV columns: delivery date, order key, name, quantity, unit price, amount, item
                ' number, the three staff names and the attribute.
                WriteLine(fNo, "配達完了日時", "注文番号", "商品名", "数量", "単価", "代金", "商品番号", "受付スタッフ", "出前（集金）スタッフ", "回収スタッフ", "属性")

                For i = 1 To UBound(strGoods)
                    WriteLine(fNo, strDeliveryTime(i), strSKey(i), strGoods(i), intCNum(i), intZK(i), intCK(i), strItem(i), IIf(strSName(i) = Nothing, "---", strSName(i)), IIf(strDName(i) = Nothing, "---", strDName(i)), IIf(strOName(i) = Nothing, "---", strOName(i)), strAttr(i))
                Next

                MsgBox("エクスポートが完了しました。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "完了")
            Catch ex As Exception
                MsgBox("エクスポートファイル書き込みエラー", MsgBoxStyle.Exclamation)

            End Try

            FileClose(fNo)

        End If
        sfd.Dispose()


    End Sub

    ''' <summary>
    ''' Exports one CSV line per order with payment, discount, tax, pre-tax amount, staff and
    ''' customer details. It uses the same filter logic as Load and the other exports.
    ''' </summary>
    Private Sub dataExportOrder()
        Dim fNo As Short

        Dim StartTime, EndTime As DateTime
        Dim strStartT, strEndT As String

        Dim iCnt As Integer

        Dim i As Integer
        Dim strDeliEndTime As String


        StartTime = DateTime.Parse(frmSalesView.lblStart.Text)
        EndTime = DateTime.Parse(frmSalesView.lblEnd.Text)
        strStartT = frmSalesView.lblStartT.Text
        strEndT = frmSalesView.lblEndT.Text
        iCnt = frmSalesView.dgvSales.Rows.Count

        '消費税率取得（小数点換算）
        Dim dTax As Decimal = CDec(ShopData.Tax / 100)

        Dim strTime As String
        Dim strAddSql As String
        strTime = Nothing
        '################################ TRY #########################################
        '会員が表示されていた場合の条件文字作成
        If frmSalesView.txtID.Text <> Nothing Then
            If IsNumeric(frmSalesView.txtID.Text) Then
                strTime = " and(Sales.ID = @ID)"
            Else
                strTime = " and(Sales.ID = '0')"
            End If
        End If

        strDeliEndTime = "DeliEndTime"

        If strStartT < strEndT Then
            strAddSql = " and( RIGHT('00' + cast(DATEPART(hh," & strDeliEndTime & ") as varchar(2)),2) +" _
            & " RIGHT('00' + cast(DATEPART(n," & strDeliEndTime & ") as varchar(2)),2) +" _
            & " RIGHT('00' + cast(DATEPART(s," & strDeliEndTime & ") as varchar(2)),2) " _
            & " between @StartT AND @EndT  )"
        Else
            strAddSql = " and( RIGHT('00' + cast(DATEPART(hh," & strDeliEndTime & ") as varchar(2)),2) +" _
            & " RIGHT('00' + cast(DATEPART(n," & strDeliEndTime & ") as varchar(2)),2) +" _
            & " RIGHT('00' + cast(DATEPART(s," & strDeliEndTime & ") as varchar(2)),2) " _
            & " >= @StartT OR RIGHT('00' + cast(DATEPART(hh," & strDeliEndTime & ") as varchar(2)),2) +" _
             & " RIGHT('00' + cast(DATEPART(n," & strDeliEndTime & ") as varchar(2)),2) +" _
             & " RIGHT('00' + cast(DATEPART(s," & strDeliEndTime & ") as varchar(2)),2) <= @EndT" _
             & "  )"
        End If

        If frmSalesView._optTime_0.Checked = True Then
            strAddSql = ""
        End If

        StartTime = GetEiKoe(StartTime, 0)
        EndTime = GetEiKoe(EndTime, 1)

        Dim strSql As String
        ' CustID and CustNameKana are aliased so the reader can fetch them by those names; both
        ' are null when the sale has no Cust row.
        strSql = "select Day,SKey,Goods,Sales.Num,Money,Sales.ID,Wari,WariPo,DeliEndTime,StaffOrder,StaffDemae,StaffOke " _
        & ",Tel1,ItemNo,Cust.Attr,Cust.ID as CustID,Cust.NameKana as CustNameKana " _
        & " from Sales LEFT OUTER JOIN Cust ON Sales.ID = Cust.ID" _
        & " where  (DeliEndTime >= @StartTime)and(DeliEndTime < @EndTime)" _
            & strTime & strAddSql _
            & " ORDER BY DeliEndTime"

        sqlCom.CommandText = strSql

        ' Per-order parallel arrays indexed from 1, with p counting the orders filled so far.
        Dim strDeliveryTime(0), strSKey(0) As String, dMValue(0), dGKALL(0), dGKALLTax(0), dGKALLTaxOut(0) As Decimal, _
        strSName(0), strDName(0), strOName(0), strCN(0), strCNa(0), strA(0) As String

        Dim p As Integer = 0

        Try
            SetSalesParameters(StartTime, EndTime, strStartT, strEndT, strAddSql)
            pRS = sqlCom.ExecuteReader
            sqlCom.Parameters.Clear()
            If pRS.HasRows Then
                With SalesData

                    While pRS.Read

                        ' The arrays grow before the row is read, so slot p + 1 exists and starts
                        ' at zero or Nothing.
                        ReDim Preserve strDeliveryTime(p + 1), _
                        strSKey(p + 1), _
                        dMValue(p + 1), _
                        dGKALL(p + 1), dGKALLTax(p + 1), dGKALLTaxOut(p + 1), _
                        strOName(p + 1), _
                        strDName(p + 1), _
                        strSName(p + 1), _
                        strCN(p + 1), strCNa(p + 1), strA(p + 1)

                        ' Only Num and Money are parsed, because goods names are not needed for
                        ' order totals.
                        Dim strGoodsN() As String = Nothing

                        strGoodsN = Split(pRS.Item("Num"), vbTab)

                        For i = 1 To UBound(strGoodsN)
                            .Num(i) = CInt(IIf(IsDBNull(strGoodsN(i)), vbNullString, strGoodsN(i)))
                        Next

                        strGoodsN = Nothing

                        strGoodsN = Split(pRS.Item("Money"), vbTab)

                        For i = 1 To UBound(strGoodsN)
                            .Money(i) = CDec(IIf(IsDBNull(strGoodsN(i)), vbNullString, strGoodsN(i)))
                        Next


                        ' Sums price × quantity up to the first non-positive quantity.
                        For i = 1 To 50
                            If .Num(i) > 0 Then
                                dMValue(p + 1) += .Money(i) * .Num(i)
                            Else
                                Exit For
                            End If
                        Next

                        strDeliveryTime(p + 1) = Format(pRS.Item("DeliEndTime"), "yyyy/MM/dd")
                        strSKey(p + 1) = pRS.Item("Day") & Format(pRS.Item("Skey"), "000")
                        ' dGKALL is the order's Wari plus WariPo; it is added to the item total
                        ' before tax is worked out.
                        dGKALL(p + 1) = pRS.Item("WariPo") + pRS.Item("Wari")

                        dMValue(p + 1) += dGKALL(p + 1)

                        ' Example with items 2,000, discount −200 and Tax 10. TaxView 0 gives tax
                        ' Int(180) = 180, pre-tax 1,800 and payment 1,980. Otherwise tax is
                        ' Int(1,800 × 10 / 110) = 163, pre-tax 1,637, and the payment stays 1,800.
                        If ShopData.TaxView = 0 Then
                            dGKALLTax(p + 1) = Int(dMValue(p + 1) * ShopData.Tax / 100)
                            dGKALLTaxOut(p + 1) = dMValue(p + 1)
                            ' The pre-tax value is saved before tax is added, so this order of
                            ' steps matters.
                            dMValue(p + 1) += dGKALLTax(p + 1)
                        Else
                            dGKALLTax(p + 1) = Int(dMValue(p + 1) * (ShopData.Tax / (100 + ShopData.Tax)))
                            dGKALLTaxOut(p + 1) = dMValue(p + 1) - dGKALLTax(p + 1)
                        End If

                        strSName(p + 1) = CStr(IIf(IsDBNull(pRS.Item("StaffOrder")), Nothing, pRS.Item("StaffOrder")))
                        strDName(p + 1) = CStr(IIf(IsDBNull(pRS.Item("StaffDemae")), Nothing, pRS.Item("StaffDemae")))
                        strOName(p + 1) = CStr(IIf(IsDBNull(pRS.Item("StaffOke")), Nothing, pRS.Item("StaffOke")))
                        ' Customer fields default to empty text when no Cust row matched.
                        strCN(p + 1) = CStr(IIf(IsDBNull(pRS.Item("CustID")), "", pRS.Item("CustID")))
                        strCNa(p + 1) = CStr(IIf(IsDBNull(pRS.Item("CustNameKana")), "", pRS.Item("CustNameKana")))
                        strA(p + 1) = CStr(IIf(IsDBNull(pRS.Item("Attr")), "", pRS.Item("Attr")))
                        ' p advances only after every array slot for this order is filled.
                        p += 1

                    End While
                End With
            End If
        Catch ex As Exception
            DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
            Exit Sub
        Finally
            pRS.Close()
        End Try

        Dim sfd As New SaveFileDialog

        sfd.Title = "売上データのエクスポート"
        sfd.FileName = ""
        sfd.InitialDirectory = pstrDataPath
        sfd.Filter = "csvﾌｧｲﾙ (*.csv)|*.csv|すべてのﾌｧｲﾙ (*.*)|*.*"
        sfd.FilterIndex = 1
        sfd.RestoreDirectory = True
        sfd.ShowHelp = False
        sfd.CheckFileExists = False

        If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then

            fNo = FreeFile()

            Try

                FileOpen(fNo, sfd.FileName, OpenMode.Output)

                WriteLine(fNo, "配達完了日時", "注文番号", "支払金額", "割引金額", "税", "税抜売上金額", "受付スタッフ", "出前（集金）スタッフ", "回収スタッフ", "顧客ID", "顧客名", "顧客属性")

                For i = 1 To UBound(strDeliveryTime)
                    ' Staff names left as Nothing print as ---.
                    WriteLine(fNo, strDeliveryTime(i), strSKey(i), dMValue(i), dGKALL(i), dGKALLTax(i), dGKALLTaxOut(i), IIf(strSName(i) = Nothing, "---", strSName(i)), IIf(strDName(i) = Nothing, "---", strDName(i)), IIf(strOName(i) = Nothing, "---", strOName(i)), strCN(i), strCNa(i), strA(i))
                Next

                MsgBox("エクスポートが完了しました。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "完了")
            Catch ex As Exception
                MsgBox("エクスポートファイル書き込みエラー", MsgBoxStyle.Exclamation)

            End Try

            FileClose(fNo)

        End If
        sfd.Dispose()

    End Sub

    ''' <summary>
    ''' Totals orders by region from Cust.Shiku, grouping takeout separately. It exports count, item
    ''' sales, discount, sales after discount and first-day customers per region, largest item sales
    ''' first.
    ''' </summary>
    Private Sub dataExportShiKu()
        Dim fNo As Short

        Dim StartTime, EndTime As DateTime
        Dim strStartT, strEndT As String

        Dim iCnt As Integer

        Dim i, q As Integer
        Dim bFind As Boolean
        Dim strDeliEndTime As String


        StartTime = DateTime.Parse(frmSalesView.lblStart.Text)
        EndTime = DateTime.Parse(frmSalesView.lblEnd.Text)
        strStartT = frmSalesView.lblStartT.Text
        strEndT = frmSalesView.lblEndT.Text
        iCnt = frmSalesView.dgvSales.Rows.Count

        '消費税率取得（小数点換算）
        Dim dTax As Decimal = CDec(ShopData.Tax / 100)

        Dim strTime As String
        Dim strAddSql As String
        strTime = Nothing
        '################################ TRY #########################################
        '会員が表示されていた場合の条件文字作成
        If frmSalesView.txtID.Text <> Nothing Then
            If IsNumeric(frmSalesView.txtID.Text) Then
                strTime = " and(Sales.ID = @ID)"
            Else
                strTime = " and(Sales.ID = '0')"
            End If
        End If

        strDeliEndTime = "DeliEndTime"

        If strStartT < strEndT Then
            strAddSql = " and( RIGHT('00' + cast(DATEPART(hh," & strDeliEndTime & ") as varchar(2)),2) +" _
            & " RIGHT('00' + cast(DATEPART(n," & strDeliEndTime & ") as varchar(2)),2) +" _
            & " RIGHT('00' + cast(DATEPART(s," & strDeliEndTime & ") as varchar(2)),2) " _
            & " between @StartT AND @EndT  )"
        Else
            strAddSql = " and( RIGHT('00' + cast(DATEPART(hh," & strDeliEndTime & ") as varchar(2)),2) +" _
            & " RIGHT('00' + cast(DATEPART(n," & strDeliEndTime & ") as varchar(2)),2) +" _
            & " RIGHT('00' + cast(DATEPART(s," & strDeliEndTime & ") as varchar(2)),2) " _
            & " >= @StartT OR RIGHT('00' + cast(DATEPART(hh," & strDeliEndTime & ") as varchar(2)),2) +" _
             & " RIGHT('00' + cast(DATEPART(n," & strDeliEndTime & ") as varchar(2)),2) +" _
             & " RIGHT('00' + cast(DATEPART(s," & strDeliEndTime & ") as varchar(2)),2) <= @EndT" _
             & "  )"
        End If

        If frmSalesView._optTime_0.Checked = True Then
            strAddSql = ""
        End If

        StartTime = GetEiKoe(StartTime, 0)
        EndTime = GetEiKoe(EndTime, 1)

        Dim strSql As String
        strSql = "select Day,SKey,Goods,Sales.Num,Money,Sales.ID,Wari,WariPo,ComeTime,DeliEndTime " _
        & ",Cust.Tel1,Cust.Shiku,Cust.FirstDay from Sales LEFT OUTER JOIN Cust ON Sales.ID = Cust.ID" _
        & " where  (DeliEndTime >= @StartTime)and(DeliEndTime < @EndTime)" _
            & strTime & strAddSql


        sqlCom.CommandText = strSql

        ' Head is 1 when the order falls on the customer's FirstDay date and 0 otherwise; it is
        ' summed into nZK.
        Dim Head As Short = 0

        ' Per-region parallel arrays: name, order count, item sales, discount sum and first-day
        ' count; slot 0 is a placeholder.
        Dim strName(0) As String, nCnt(0), nGK(0), nC(0), nZK(0) As Integer

        Dim strMemoYmd As String
        Dim iKOKU As Integer

        Try
            SetSalesParameters(StartTime, EndTime, strStartT, strEndT, strAddSql)
            pRS = sqlCom.ExecuteReader
            sqlCom.Parameters.Clear()

            If pRS.HasRows Then

                With SalesData
                    While pRS.Read

                        Dim strGoodsN() As String = Nothing

                        strGoodsN = Split(pRS.Item("Goods"), vbTab)

                        For i = 1 To UBound(strGoodsN)
                            .Goods(i) = CStr(IIf(IsDBNull(strGoodsN(i)), vbNullString, strGoodsN(i)))
                        Next

                        strGoodsN = Nothing

                        strGoodsN = Split(pRS.Item("Num"), vbTab)

                        For i = 1 To UBound(strGoodsN)
                            .Num(i) = CInt(IIf(IsDBNull(strGoodsN(i)), vbNullString, strGoodsN(i)))
                        Next

                        strGoodsN = Nothing

                        strGoodsN = Split(pRS.Item("Money"), vbTab)

                        For i = 1 To UBound(strGoodsN)
                            .Money(i) = CDec(IIf(IsDBNull(strGoodsN(i)), vbNullString, strGoodsN(i)))
                        Next

                        .Wari = CInt(pRS.Item("Wari"))
                        .WariPo = CLng(pRS.Item("WariPo"))

                        ' The region key falls back to 未記入 when Shiku is null or blank after
                        ' NullCutter.
                        If IsDBNull(pRS.Item("Shiku")) Then
                            strMemoYmd = "未記入"
                        Else
                            If NullCutter(pRS.Item("Shiku")) = Nothing Then
                                strMemoYmd = "未記入"
                            Else
                                strMemoYmd = NullCutter(pRS.Item("Shiku"))
                            End If
                        End If

                        ' Checked after the region, so a takeout order with Tel1 "000" is always
                        ' grouped under お持ち帰り, whatever its region.
                        If Not IsDBNull(pRS.Item("Tel1")) Then
                            If pRS.Item("Tel1") = "000" Then
                                strMemoYmd = "お持ち帰り"
                            End If
                        End If

                        ' Declared with an initializer inside the loop, so it restarts at 0 for
                        ' each row; without the initializer, a VB local in a loop keeps the
                        ' previous row's value.
                        Dim d_gk As Decimal = Nothing

                        ' d_gk sums only item price × quantity; the discount is kept apart in nC.
                        For i = 1 To 50
                            If .Num(i) > 0 Then
                                d_gk += .Money(i) * .Num(i)
                            Else
                                Exit For
                            End If
                        Next

                        d_gk = d_gk

                        If Not IsDBNull(pRS.Item("FirstDay")) Then
                            ' Dates are compared as yyyyMMdd text, which ignores the time of day.
                            If Format(pRS.Item("DeliEndTime"), "yyyyMMdd") = Format(pRS.Item("FirstDay"), "yyyyMMdd") Then
                                Head = 1
                            Else
                                Head = 0
                            End If
                        Else
                            Head = 0
                        End If


                        iKOKU = UBound(strName)
                        bFind = False

                        ' Linear search by region name, starting at slot 0.
                        For q = 0 To iKOKU
                            If strName(q) = strMemoYmd Then
                                nCnt(q) += 1
                                nGK(q) += d_gk
                                ' nC collects Wari + WariPo, so it goes negative for discounts,
                                ' and the CSV's nGK + nC is the amount after discount.
                                nC(q) = CInt(nC(q) + .Wari + .WariPo)
                                nZK(q) += Head
                                bFind = True
                                Exit For
                            End If
                        Next

                        If bFind = False Then
                            ' For a new region, all five arrays grow together and the new slot is
                            ' seeded with this order's values.
                            ReDim Preserve strName(iKOKU + 1), nCnt(iKOKU + 1), nGK(iKOKU + 1), nC(iKOKU + 1), nZK(iKOKU + 1)

                            strName(iKOKU + 1) = strMemoYmd

                            nCnt(iKOKU + 1) = 1
                            nGK(iKOKU + 1) = d_gk
                            nC(iKOKU + 1) = CInt(.Wari + .WariPo)
                            nZK(iKOKU + 1) = Head


                        End If


                    End While


                End With

            End If

        Catch ex As Exception
            DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
            Exit Sub
        Finally
            pRS.Close()
        End Try


        'ソート

        iKOKU = UBound(nCnt)

        Dim j As Integer

        Dim buf, buf2, buf3, buf4 As Integer
        Dim buf5 As String

        ' Exchange sort on item sales, largest first, over slots 1 to iKOKU; all five arrays are
        ' swapped together.
        For i = 1 To iKOKU - 1
            For j = i + 1 To iKOKU
                If nGK(i) < nGK(j) Then

                    buf = nCnt(i)
                    buf2 = nGK(i)
                    buf3 = nC(i)
                    buf4 = nZK(i)
                    buf5 = strName(i)

                    nCnt(i) = nCnt(j)
                    nGK(i) = nGK(j)
                    nC(i) = nC(j)
                    nZK(i) = nZK(j)
                    strName(i) = strName(j)

                    nCnt(j) = buf
                    nGK(j) = buf2
                    nC(j) = buf3
                    nZK(j) = buf4
                    strName(j) = buf5
                End If
            Next j
        Next i

        Dim sfd As New SaveFileDialog

        sfd.Title = "売上データのエクスポート（地域別）"
        sfd.FileName = ""
        sfd.InitialDirectory = pstrDataPath
        sfd.Filter = "csvﾌｧｲﾙ (*.csv)|*.csv|すべてのﾌｧｲﾙ (*.*)|*.*"
        sfd.FilterIndex = 1
        sfd.RestoreDirectory = True
        sfd.ShowHelp = False
        sfd.CheckFileExists = False

        If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then

            fNo = FreeFile()

            Try

                FileOpen(fNo, sfd.FileName, OpenMode.Output)

                ' CSV columns: region, order count, item sales, discount, sales after discount and
                ' first-day customer count.
                WriteLine(fNo, "地域名", "件数", "売上金額", "割引金額", "売上合計", "新規顧客数")

                For i = 1 To UBound(strName)
                    WriteLine(fNo, strName(i), nCnt(i), nGK(i), nC(i), nGK(i) + nC(i), nZK(i))

                Next


                MsgBox("エクスポートが完了しました。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "完了")

            Catch ex As Exception
                MsgBox("エクスポートファイル書き込みエラー", MsgBoxStyle.Exclamation)

            End Try

            FileClose(fNo)

        End If
        sfd.Dispose()
    End Sub

    Private Sub SetSalesParameters(ByVal StartTime As DateTime, ByVal EndTime As DateTime, ByVal strStartT As String, ByVal strEndT As String, ByVal strAddSql As String)
        sqlCom.Parameters.Clear()
        sqlCom.Parameters.AddWithValue("@StartTime", StartTime)
        sqlCom.Parameters.AddWithValue("@EndTime", EndTime)
        If frmSalesView.txtID.Text <> Nothing Then
            sqlCom.Parameters.AddWithValue("@ID", frmSalesView.txtID.Text)
        End If
        If strAddSql <> "" Then
            ' CInt turns the time strings into the integers compared with the HHMMSS text;
            ' non-numeric text throws, and each caller runs this inside its Try.
            sqlCom.Parameters.AddWithValue("@StartT", CInt(strStartT))
            sqlCom.Parameters.AddWithValue("@EndT", CInt(strEndT))
        End If
    End Sub

    ''' <summary>
    ''' Export 1 writes the menu list as currently shown.
    ''' </summary>
    Private Sub tsbExport1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExport1.Click
        dataExport()
    End Sub

    ''' <summary>
    ''' Export 4 writes per-region totals.
    ''' </summary>
    Private Sub tsbExport4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExport4.Click
        dataExportShiKu()

    End Sub

    ''' <summary>
    ''' Export 3 writes one line per ordered item.
    ''' </summary>
    Private Sub tsbExport3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExport3.Click
        dataExportParts()
    End Sub

    ''' <summary>
    ''' Export 2 writes one line per order.
    ''' </summary>
    Private Sub tsbExport2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExport2.Click
        dataExportOrder()
    End Sub
End Class
