' Draws two printed reports onto a Graphics page: a sales summary from the lists on frmSalesY, and
' a customer usage statement built from the rows marked 未 on frmKake. Both work through the shared
' module fields MyFont, MyLinePen, myText, shtTotalPage and the margin offsets. Each function runs
' once per page with a 1-based page number. It recomputes the page count from the whole data set
' on every call, draws only that page's records, and returns the total page count, which it also
' leaves in shtTotalPage. Each creates MyFont and MyLinePen on entry and disposes them before
' returning, swapping the font between sections, so each draw uses the font set last.
Imports System.Drawing
Imports System.Drawing.Printing

Partial Module tukPrint

    '開始基点を超えてプリントしないように取得した情報を出力用モジュールへ一時的に保存する
    '開始位置（業務用のPrinterHM-350の場合、上下左右に0.3ｍｍ程度）

    '売上集計表
    Public Function CardDrawDC_SKY(ByVal g As Graphics, ByVal pPage As Short) As Short
        ' Reused for both lists: first the item list lsvM, then the totals list lsvTotal for the
        ' last-page summary.
        Dim lsv As ListView
        ' Counts only the items drawn on this page, so the row position restarts at the top on
        ' every page.
        Dim ind As Short  '対象商品項目カウンタ
        Dim RPosX As Single
        Dim RPosY As Single

        '項目描画位置（左上座標)

        Dim rEllipse As RectangleF = New RectangleF(0, 0, 0, 0)

        ' GraphicsオブジェクトのPen、Brushオブジェクトの作成
        MyLinePen = New Pen(Color.Black, 0.25)

        ' Reads straight from the form's ListView, so the form and its list must still exist while
        ' printing.
        lsv = frmSalesY.lsvM

        Dim PrintMax As Short = 92 '一ページに印刷できる最大数
        ' Ceiling division gives the page count. With 100 items, 100 Mod 92 is 8, so 100 \ 92 + 1
        ' = 2 pages. With exactly 184 the result is 2, and an empty list gives 0.
        shtTotalPage = IIf((lsv.Items.Count Mod PrintMax) = 0, lsv.Items.Count / PrintMax, lsv.Items.Count \ PrintMax + 1)

        MyFont = New Font("ＭＳ Ｐゴシック", 14, FontStyle.Bold)

        myText = frmSalesY.Text
        '文字列の描画
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 10, sngTopMargin + 10)

        'ページ数
        myText = pPage & "/" & shtTotalPage
        '文字列の描画
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 180, sngTopMargin + 10)

        '一覧タイトル行
        MyFont.Dispose()
        MyFont = New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular)
        ' Draws the header twice, 95 apart, to match the left item column at +10 and the right
        ' column at +105.
        For i As Integer = 0 To 1
            '文字列の描画
            myText = "商品名"
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 13 + 95 * i, sngTopMargin + 17)
            myText = "数量"
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 53 + 95 * i, sngTopMargin + 17)
            myText = "単価"
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 64 + 95 * i, sngTopMargin + 17)
            myText = "小計"
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 81 + 95 * i, sngTopMargin + 17)
            myText = "割合"
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 92.5 + 95 * i, sngTopMargin + 17)
        Next i

        ind = 0
        ' Covers the 92 list indexes for this page. Page 2 runs from 92 to 183, so every page
        ' starts on an even index.
        For i As Integer = (PrintMax * (pPage - 1)) To (PrintMax * pPage - 1)
            ' Stops at the end of the list or at the first item with empty text. In VB an empty
            ' string equals Nothing, so a blank name ends the page early.
            If i > (lsv.Items.Count - 1) OrElse lsv.Items(i).Text = Nothing Then
                Exit For
            End If

            ind += 1

            ' Items alternate between columns, and each odd item shares the row of the even item
            ' before it. On page 1, i=0 gives ind=1 and Y=top+22.3 on the left. i=1 gives ind=2
            ' but uses ind-1, so it lands at the same Y on the right. This pairing holds only
            ' because each page starts on an even index, which needs an even PrintMax.
            If i Mod 2 = 0 Then
                RPosX = sngLeftMargin + 10
                RPosY = sngTopMargin + 2.3 * ind + 20
            Else
                RPosX = sngLeftMargin + 105
                RPosY = sngTopMargin + 2.3 * (ind - 1) + 20
            End If

            '商品名
            rEllipse.X = RPosX
            rEllipse.Y = RPosY
            rEllipse.Width = 48
            rEllipse.Height = 4.5
            myText = lsv.Items(i).Text
            ' Long names are cut to PLANES characters and marked with an ellipsis so they stay
            ' inside the 48-wide cell.
            If Len(myText) > PLANES Then myText = Left(myText, PLANES) & "..."
            Call DrawText(g, myText, rEllipse, 0)

            '数量
            rEllipse.X = RPosX + 40
            rEllipse.Y = RPosY
            rEllipse.Width = 10
            rEllipse.Height = 4.5
            myText = lsv.Items(i).SubItems(1).Text
            Call DrawText(g, myText, rEllipse, 2)

            '単価
            rEllipse.X = RPosX + 49
            rEllipse.Y = RPosY
            rEllipse.Width = 13
            rEllipse.Height = 4.5
            myText = lsv.Items(i).SubItems(2).Text
            Call DrawText(g, myText, rEllipse, 2)

            '小計
            rEllipse.X = RPosX + 61
            rEllipse.Y = RPosY
            rEllipse.Width = 18.5
            rEllipse.Height = 4.5
            myText = lsv.Items(i).SubItems(3).Text
            Call DrawText(g, myText, rEllipse, 2)

            '割合
            rEllipse.X = RPosX + 71
            rEllipse.Y = RPosY
            rEllipse.Width = 20
            rEllipse.Height = 4.5
            myText = lsv.Items(i).SubItems(4).Text
            Call DrawText(g, myText, rEllipse, 2)
        Next

        ' The summary block is drawn on the last page only. With an empty list shtTotalPage is 0,
        ' so this branch matches only a page number of 0.
        If pPage = shtTotalPage Then
            '商品ごとの件数、数量、売上の合計
            '一覧タイトル行
            '文字列の描画
            myText = "区分"
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 10, sngTopMargin + 240)
            myText = "件数"
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 40, sngTopMargin + 240)
            myText = "数量"
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 60, sngTopMargin + 240)
            myText = "売上合計"
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 83, sngTopMargin + 240)
            ' TaxView only changes the header labels here. The summary values come unchanged from
            ' lsvTotal's subitems, so that list must already match the chosen tax mode.
            If ShopData.TaxView = 0 Then
                myText = "消費税"
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 108, sngTopMargin + 240)
            Else
                myText = "（うち消費税等）"
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 103, sngTopMargin + 240)
            End If
            If ShopData.TaxView = 0 Then
                myText = "税込合計"
            Else
                myText = "税抜合計"
            End If
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 132, sngTopMargin + 240)
            myText = "客単価"
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 157, sngTopMargin + 240)
            If ShopData.TaxView = 0 Then
                myText = "税込客単価"
            Else
                myText = "税抜客単価"
            End If
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 175, sngTopMargin + 240)

            lsv = frmSalesY.lsvTotal

            ' Reads exactly the first five rows of lsvTotal and columns 0 to 7 of each, so that
            ' list needs at least five rows with eight columns. Rows sit 4.5 apart, from top+245.5
            ' to top+263.5.
            For i As Integer = 1 To 5
                RPosY = sngTopMargin + 241 + 4.5 * i  '開始位置の調整

                '区分
                myText = lsv.Items(i - 1).Text
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 10, RPosY)

                '件数
                rEllipse.X = sngLeftMargin + 20
                rEllipse.Y = RPosY
                rEllipse.Width = 28
                rEllipse.Height = 4.5
                myText = lsv.Items(i - 1).SubItems(1).Text
                Call DrawText(g, myText, rEllipse, 2)

                '数量
                rEllipse.X = sngLeftMargin + 49
                rEllipse.Y = RPosY
                rEllipse.Width = 19
                rEllipse.Height = 4.5
                myText = lsv.Items(i - 1).SubItems(2).Text
                Call DrawText(g, myText, rEllipse, 2)

                '売上合計
                rEllipse.X = sngLeftMargin + 70
                rEllipse.Y = RPosY
                rEllipse.Width = 28
                rEllipse.Height = 4.5
                myText = lsv.Items(i - 1).SubItems(3).Text
                Call DrawText(g, myText, rEllipse, 2)

                '消費税
                rEllipse.X = sngLeftMargin + 107
                rEllipse.Y = RPosY
                rEllipse.Width = 19
                rEllipse.Height = 4.5
                myText = lsv.Items(i - 1).SubItems(4).Text
                Call DrawText(g, myText, rEllipse, 2)

                '税込・税抜合計
                rEllipse.X = sngLeftMargin + 120
                rEllipse.Y = RPosY
                rEllipse.Width = 27
                rEllipse.Height = 4.5
                myText = lsv.Items(i - 1).SubItems(5).Text
                Call DrawText(g, myText, rEllipse, 2)

                '客単価
                rEllipse.X = sngLeftMargin + 148
                rEllipse.Y = RPosY
                rEllipse.Width = 21
                rEllipse.Height = 4.5
                myText = lsv.Items(i - 1).SubItems(6).Text
                Call DrawText(g, myText, rEllipse, 2)

                '税込客単価
                rEllipse.X = sngLeftMargin + 170
                rEllipse.Y = RPosY
                rEllipse.Width = 24
                rEllipse.Height = 4.5
                myText = lsv.Items(i - 1).SubItems(7).Text
                Call DrawText(g, myText, rEllipse, 2)
            Next i
        End If

        '罫線７
        g.DrawLine(MyLinePen, sngLeftMargin + 8, sngTopMargin + 244, sngLeftMargin + 196, sngTopMargin + 244)
        '罫線１
        g.DrawLine(MyLinePen, sngLeftMargin + 8, sngTopMargin + 21, sngLeftMargin + 196, sngTopMargin + 21)
        '罫線１
        g.DrawLine(MyLinePen, sngLeftMargin + 8, sngTopMargin + 234, sngLeftMargin + 196, sngTopMargin + 234)
        '縦線
        g.DrawLine(MyLinePen, sngLeftMargin + 102, sngTopMargin + 17, sngLeftMargin + 102, sngTopMargin + 236)

        ' These objects are module fields, so disposing them here leaves them unusable until the
        ' next call creates new ones.
        MyFont.Dispose()
        MyLinePen.Dispose()

        Return shtTotalPage
    End Function

    'かけの明細伝票を出力する
    '------------------------
    Public Function CardDrawDC_Kake(ByVal g As Graphics, ByVal pPage As Short) As Short
        ' Holds the sale loaded for each unpaid row while its lines are copied into lngTemp.
        Dim sales As clsSales
        Dim retu As Integer '列カウンタ
        ' Counts the printed lines of the current record (items, discounts, subtotal), which later
        ' sets its row height in Retsu.
        Dim ind As Short  '対象商品項目カウンタ
        Dim ndsp As Integer
        ' Running row number across the page. The first 46 rows go in the left column and later
        ' rows in the right.
        Dim n As Short  '行数
        Dim lngMoney As Decimal
        Dim lngTotal As Decimal
        Dim lngZeikomi As Decimal
        Dim lngTax As Decimal
        Dim lngSeikyu As Decimal
        Dim lngTaxTotal As Decimal

        '項目描画位置（左上座標)

        Dim rEllipse As RectangleF = New RectangleF(0, 0, 0, 0)

        ' GraphicsオブジェクトのPen、Brushオブジェクトの作成
        MyLinePen = New Pen(Color.Black, 0.25)

        MyFont = New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular)

        '帳票の列数
        Dim Retsu() As Short

        '必要ページ数
        Dim Page() As Short
        ' PageStart(p) and Page(p) hold the first and last record numbers on page p. Index 0 stays
        ' 0 and seeds the first page.
        Dim PageStart() As Short
        Dim DetailPage As Short
        Dim p As Integer

        Dim ldx As Integer

        'バックアップ
        Dim lngTemp(,) As KakeData
        ' Row capacity of one sheet: two columns of 46 rows.
        Dim LineLimit As Short
        Dim LineCount As Short

        'データが2ページ目以降に跨る場合の行数
        Dim pg As Short

        Dim sx As Single
        Dim sy As Single


        Dim buf() As String, work As String
        Dim i As Integer

        '必要総行数カウント
        Dim Total As Short = 0
        ' The first pass only counts rows marked 未, so the arrays can be sized before filling.
        For i = 0 To frmKake.dgvKake.Rows.Count - 1
            If frmKake.dgvKake.Item(4, i).Value = "未" Then
                Total = Total + 1
            End If
        Next
        ReDim Retsu(Total)
        ' Records are numbered from 1, leaving row 0 unused. Slot 0 holds the date, slots 1 to
        ' DETAIL_MAX the goods, DETAIL_MAX+1 and +2 the service and point discounts, +3 the
        ' subtotal line, and +4 the tax carried into the grand total.
        ReDim lngTemp(Total, DETAIL_MAX + 4)
        sales = SalesData
        Total = 0
        For i = 0 To frmKake.dgvKake.Rows.Count - 1
            If frmKake.dgvKake.Item(4, i).Value = "未" Then
                ind = 0
                lngTotal = 0
                lngMoney = 0
                Total = Total + 1
                '以下昨日売上データを見て抽出したカードをプリント
                buf = Nothing
                ' Column 0 holds tab-separated text. Its first field is an 8-character key
                ' followed by a number, and both are passed to GetData.
                buf = Split(frmKake.dgvKake.Item(0, i).Value, vbTab)
                work = buf(0)
                SalesData.GetData(Left(work, 8), CShort(Mid(work, 9)))

                ' The record's date comes from the delivery end time of the loaded sale.
                lngTemp(Total, 0).strday = Format((sales.DeliEndTime), "yyyy/MM/dd")

                ' Goods are copied until the first empty slot, so goods after a gap are not read.
                For retu = 1 To DETAIL_MAX  '明細項目
                    If sales.Goods(retu) = Nothing Then Exit For

                    ind = ind + 1
                    lngTemp(Total, retu).strMenu = sales.Goods(retu)
                    lngTemp(Total, retu).shtNum = sales.Num(retu)
                    lngTemp(Total, retu).curMoney = sales.Money(retu) * sales.Num(retu)
                    ' Names ending in @ still add to the money but not to the quantity total.
                    If Right(lngTemp(Total, retu).strMenu, 1) <> "@" Then
                        lngTotal = lngTotal + sales.Num(retu)
                    End If
                    lngMoney = lngMoney + sales.Money(retu) * sales.Num(retu)
                Next

                ' Wari and WariPo are added to the goods amount before tax, so a negative discount
                ' lowers both the subtotal and the tax.
                lngMoney = lngMoney + sales.Wari + sales.WariPo

                ' With TaxView 0, tax is added on top. An amount of 1000 at Tax 8 gives tax
                ' Int(80)=80 and a subtotal of 1080. In the other mode the tax is taken out of the
                ' amount: 1080 × 8/108 = 80, and the amount stays 1080. Int floors any fraction.
                If ShopData.TaxView = 0 Then
                    '消費税込み販売ルール
                    '外税式
                    lngZeikomi = Int((CDbl(lngMoney) * ShopData.Tax) / 100) + lngMoney
                    lngTax = Int((CDbl(lngMoney) * ShopData.Tax) / 100)
                Else
                    '内税式税込み販売ルール
                    lngTax = Int(CDbl(lngMoney) * (ShopData.Tax / (100 + ShopData.Tax)))
                End If

                ' A discount gets its own line only when it is negative, and each such line adds
                ' one to the record's line count.
                If sales.Wari < 0 Then
                    ind = ind + 1
                    If SalesData.WariPar > 0 Then
                        lngTemp(Total, DETAIL_MAX + 1).strMenu = "サービス割引（" & SalesData.WariPar & "%）"
                    Else
                        lngTemp(Total, DETAIL_MAX + 1).strMenu = "サービス割引"
                    End If
                    lngTemp(Total, DETAIL_MAX + 1).shtNum = 1
                    lngTemp(Total, DETAIL_MAX + 1).curMoney = CDec(sales.Wari)
                End If

                If sales.WariPo < 0 Then
                    ind = ind + 1
                    lngTemp(Total, DETAIL_MAX + 2).strMenu = "ポイント割引"
                    lngTemp(Total, DETAIL_MAX + 2).shtNum = 1
                    lngTemp(Total, DETAIL_MAX + 2).curMoney = CDec(sales.WariPo)
                End If

                '小計
                ind = ind + 1
                ' In both modes the subtotal slot holds the tax-inclusive amount: lngZeikomi when
                ' tax is added on top, lngMoney when it is already included.
                If ShopData.TaxView = 0 Then
                    lngTemp(Total, DETAIL_MAX + 3).strMenu = "　■小計（消費税 " & lngTax & "円含む）"
                    lngTemp(Total, DETAIL_MAX + 3).curMoney = lngZeikomi
                Else
                    lngTemp(Total, DETAIL_MAX + 3).strMenu = "　■小計（うち消費税等" & lngTax & "円）"
                    lngTemp(Total, DETAIL_MAX + 3).curMoney = lngMoney
                End If
                lngTemp(Total, DETAIL_MAX + 3).shtNum = CShort(lngTotal)
                ' Slot DETAIL_MAX+4 has no menu text, so the drawing loop skips it. It only
                ' carries the tax for the grand total.
                lngTemp(Total, DETAIL_MAX + 4).curMoney = lngTax

                ' One extra line is reserved for the blank spacer that the drawing loop adds after
                ' each record.
                Retsu(Total) = ind + 1
            End If
        Next
        sales = Nothing

        LineLimit = 92  '現在機種によって流動的
        ' Sizes the page arrays from the record count with spare entries; the loop below stops
        ' early once every record is placed.
        pg = CShort(Int(Total / 3) + 5)
        ReDim PageStart(pg)
        ReDim Page(pg)

        ' Greedy packing: records fill a page until their summed Retsu passes LineLimit. The
        ' record that overflows starts the next page. With Retsu 40, 40, 40, page 1 holds records
        ' 1 and 2 (120 > 92 pushes record 3 out), and page 2 holds record 3. On p=3, Page(2)
        ' equals Total, so shtTotalPage becomes 2. With no records, shtTotalPage becomes 0 at
        ' once.
        For p = 1 To pg
            LineCount = 0
            If Page(p - 1) = Total Then
                shtTotalPage = p - 1
                Exit For
            Else
                PageStart(p) = CShort(Page(p - 1) + 1)
            End If
            For ldx = Page(p - 1) + 1 To Total
                LineCount = LineCount + Retsu(ldx)
                Page(p) = CShort(ldx)
                If LineCount > LineLimit Then
                    Page(p) = CShort(ldx - 1)
                    Exit For
                End If
            Next
        Next

        MyFont.Dispose()
        MyFont = New Font("ＭＳ Ｐゴシック", 9, FontStyle.Regular)
        ' Only the records from PageStart to Page of the requested page are drawn. Records are
        ' never split across pages.
        For DetailPage = PageStart(pPage) To Page(pPage)

            'ndspは１ページ行数
            For ndsp = 1 To 53
                '行数
                n += 1
                '1列に表示できるデータは基本的には46行（１枚あたり最大列数46×2）
                'ただし、品名記載が複数行になることを考慮すると2列目が多くなる可能性が高いため、
                '1列目は1枚あたり最大列数の半分の下限にして、2列目を上限とする
                If n > LineLimit / 2 Then
                    ' Rows after LineLimit/2 = 46 move to the right column, 96 to the right,
                    ' restarting at the top. Row n=47 gives sy = top+50, and row 46 on the left
                    ' gives top+252.5.
                    sx = sngLeftMargin + 9 + 96
                    sy = sngTopMargin + 4.5 * (n - LineLimit / 2 - 1) + 50
                Else
                    sx = sngLeftMargin + 9
                    sy = sngTopMargin + 4.5 * (n - 1) + 50
                End If
                'この辺りで（列ごとに色や文字数を判断し）与えられたデータから適正なレイアウトを選択できる
                '標準の場合、一行目先頭に日付を記載

                If ndsp = 1 Then
                    'レイアウト用フレームのキャプション印刷領域(X座標、Y座標、幅、高さ)
                    rEllipse.X = sx
                    ' The record's date goes on its first row, left of the item name.
                    rEllipse.Y = sy
                    rEllipse.Width = 30
                    rEllipse.Height = 4.5
                    myText = lngTemp(DetailPage, 0).strday
                    Call DrawText(g, myText, rEllipse, 0)
                End If

                '品名
                If Not lngTemp(DetailPage, ndsp).strMenu = Nothing Then
                    ' The fixed bound of 53 must reach slot DETAIL_MAX+3 for the subtotal to
                    ' print, and must stay within the array's second bound of DETAIL_MAX+4.
                    rEllipse.X = sx + 20
                    rEllipse.Y = sy
                    rEllipse.Width = 44
                    rEllipse.Height = 4.5
                    myText = lngTemp(DetailPage, ndsp).strMenu
                    ' A full-width space indents @ items, which are also the ones left out of the
                    ' quantity total.
                    If Right(myText, 1) = "@" Then myText = "　" & myText
                    Call DrawText(g, myText, rEllipse, 0)
                    '数量
                    rEllipse.X = sx + 66
                    rEllipse.Y = sy
                    rEllipse.Width = 6.5
                    rEllipse.Height = 4.5
                    myText = lngTemp(DetailPage, ndsp).shtNum
                    Call DrawText(g, myText, rEllipse, 2)
                    '値段
                    rEllipse.X = sx + 75
                    rEllipse.Y = sy
                    rEllipse.Width = 14
                    rEllipse.Height = 4.5
                    ' Uses a literal backslash followed by grouped digits. The #,# pattern prints
                    ' nothing for zero.
                    myText = Format(lngTemp(DetailPage, ndsp).curMoney, "\\#,#")
                    Call DrawText(g, myText, rEllipse, 2)
                Else
                    ' Undoes this row's increment, so empty slots between goods, discounts and
                    ' subtotal take no space.
                    n -= 1
                End If
            Next
            ' Leaves one blank row after each record, which matches the extra line counted in
            ' Retsu.
            n += 1
        Next

        'ページ数
        myText = pPage & "/" & shtTotalPage
        '文字列の描画
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 185, sngTopMargin + 10)

        '日付
        rEllipse.X = sngLeftMargin + 90
        rEllipse.Y = sngTopMargin + 10
        rEllipse.Width = 85
        rEllipse.Height = 5
        ' Prints the current date when the page is drawn, not a date from the sale data.
        myText = ShopData.Name & "     " & Format(Now, "yyyy/MM/dd")
        Call DrawText(g, myText, rEllipse, 2)

        myText = "毎度ありがとうございます。"
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 137, sngTopMargin + 29)
        myText = "今後ともよろしくお願いいたします。"
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 137, sngTopMargin + 33)

        MyFont.Dispose()
        MyFont = New Font("ＭＳ Ｐゴシック", 18, FontStyle.Bold)
        '帳票タイトル(X座標, Y座標, 幅, 高さ)
        myText = "ご利用明細書"
        '文字列の描画
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 135, sngTopMargin + 20)

        MyFont.Dispose()
        MyFont = New Font("ＭＳ Ｐゴシック", 14, FontStyle.Bold)
        '顧客名義印刷領域(X座標、Y座標、幅、高さ)
        If CustomerData.Name <> Nothing Then
            ' Falls back to the kana name when the customer name is empty.
            myText = CustomerData.Name & " 様"
        Else
            myText = CustomerData.NameKana & " 様"
        End If
        '文字列の描画
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 25, sngTopMargin + 30)

        '配達日
        myText = frmKake.lblDay.Text
        '文字列の描画
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 20, sngTopMargin + 22)

        '一覧タイトル行
        MyFont.Dispose()
        MyFont = New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular)
        ' Draws the shaded header cells and labels for both columns, offset by 96 to match the two
        ' detail columns.
        For i = 0 To 1
            '日付
            rEllipse.X = sngLeftMargin + 8 + 96 * i
            rEllipse.Y = sngTopMargin + 43
            rEllipse.Width = 19
            rEllipse.Height = 4
            g.FillRectangle(Brushes.LightGray, rEllipse)
            '文字列の描画
            rEllipse.X = sngLeftMargin + 28 + 96 * i
            rEllipse.Y = sngTopMargin + 43
            rEllipse.Width = 46
            rEllipse.Height = 4
            g.FillRectangle(Brushes.LightGray, rEllipse)
            '文字列の描画
            rEllipse.X = sngLeftMargin + 75 + 96 * i
            rEllipse.Y = sngTopMargin + 43
            rEllipse.Width = 9
            rEllipse.Height = 4
            g.FillRectangle(Brushes.LightGray, rEllipse)
            '文字列の描画
            rEllipse.X = sngLeftMargin + 85 + 96 * i
            rEllipse.Y = sngTopMargin + 43
            rEllipse.Width = 15
            rEllipse.Height = 4
            g.FillRectangle(Brushes.LightGray, rEllipse)
            '文字列の描画
            myText = "配達日"
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 9.5 + 96 * i, sngTopMargin + 43.3)
            myText = "品目"
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 29.5 + 96 * i, sngTopMargin + 43.3)
            myText = "数量"
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 76 + 96 * i, sngTopMargin + 43.3)
            myText = "値段"
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 90.5 + 96 * i, sngTopMargin + 43.3)
        Next i

        ' Splits the stored postal code into its first three characters and the next four, joined
        ' by a hyphen.
        myText = "〒" & Left(ShopData.Zip, 3) & "-" & Mid(ShopData.Zip, 4, 4)
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 140, sngTopMargin + 260)
        '住所
        rEllipse.X = sngLeftMargin + 100
        rEllipse.Y = sngTopMargin + 264
        rEllipse.Width = 95
        rEllipse.Height = 5
        myText = ShopData.Address
        '文字列の描画
        Call DrawText(g, myText, rEllipse, 2)
        '電話
        rEllipse.X = sngLeftMargin + 100
        rEllipse.Y = sngTopMargin + 275
        rEllipse.Width = 95
        rEllipse.Height = 5
        ' The phone number is assembled from three stored parts joined by hyphens.
        myText = "TEL: " & ShopData.Tel(0) & "-" & ShopData.Tel(1) & "-" & ShopData.Tel(2)
        '文字列の描画
        Call DrawText(g, myText, rEllipse, 2)
        '屋号
        MyFont.Dispose()
        MyFont = New Font("ＭＳ Ｐゴシック", 13, FontStyle.Regular)
        rEllipse.X = sngLeftMargin + 100
        rEllipse.Y = sngTopMargin + 269
        rEllipse.Width = 95
        rEllipse.Height = 6
        myText = ShopData.Name
        Call DrawText(g, myText, rEllipse, 2)

        ' Sums every record, not just those on this page, so each page shows the same grand total
        ' and tax. At Tax 8, one record of 1000 before tax adds 1080 and 80.
        For retu = 1 To Total
            lngSeikyu += lngTemp(retu, DETAIL_MAX + 3).curMoney
            lngTaxTotal += lngTemp(retu, DETAIL_MAX + 4).curMoney
        Next

        MyFont.Dispose()
        MyFont = New Font("ＭＳ Ｐゴシック", 13, FontStyle.Bold)
        myText = "ご請求金額"
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 30, sngTopMargin + 265)
        ' The trailing hyphen is a literal character after the amount.
        myText = Format(lngSeikyu, "\\#,#-")
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 64, sngTopMargin + 265)

        MyFont.Dispose()
        MyFont = New Font("ＭＳ Ｐゴシック", 11, FontStyle.Regular)
        myText = "（うち消費税等 " & Format(lngTaxTotal, "\\#,#-") & "）"
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 46, sngTopMargin + 272.5)

        '罫線1
        g.DrawLine(MyLinePen, sngLeftMargin + 8, sngTopMargin + 14, sngLeftMargin + 196, sngTopMargin + 14)
        '罫線2
        g.DrawLine(MyLinePen, sngLeftMargin + 8, sngTopMargin + 40, sngLeftMargin + 196, sngTopMargin + 40)
        '罫線3
        g.DrawLine(MyLinePen, sngLeftMargin + 102, sngTopMargin + 40, sngLeftMargin + 102, sngTopMargin + 258)
        '罫線4
        g.DrawLine(MyLinePen, sngLeftMargin + 8, sngTopMargin + 258, sngLeftMargin + 196, sngTopMargin + 258)
        '罫線5
        g.DrawLine(MyLinePen, sngLeftMargin + 25, sngTopMargin + 271, sngLeftMargin + 93, sngTopMargin + 271)

        ' Releases the last font and the pen created at entry. Nothing drawn after this point may
        ' use them.
        MyFont.Dispose()
        MyLinePen.Dispose()

        Return shtTotalPage
    End Function

End Module
