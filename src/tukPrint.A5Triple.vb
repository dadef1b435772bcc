' Draws one page of a three-part A5 form that lays a sales slip, a delivery slip and a delivery
' note side by side, each copy offset 65 units right of the one before. The function first counts
' the order's rows to decide whether the items need one page or two, then prints headings,
' customer details and the item rows for the requested page. Totals, tax, dates, the receipt or
' credit notice and the shop details follow, except on page 1 of a two-page order. It reads the
' shared SalesData, CustomerData and ShopData records, draws through DrawStr and DrawText, and
' reuses the module's MyFont, myText and MyLinePen fields. The caller passes the 1-based page to
' draw and gets back the page count, so a return of 2 tells it to call again with page 2.
Option Strict Off
Option Explicit On
Partial Module tukPrint
    Function CardDrawDC_Nohin_A5_3(ByVal g As System.Drawing.Graphics, ByVal pPage As Short) As Short

        Dim Rect As RectangleF = New RectangleF()
        Dim sPoint As Short
        Dim daiwari As Decimal
        Dim zei As Decimal
        Dim komoku As Short
        Dim Maxi_koumoku As Short
        Dim Maxi_Page As Short
        ' My_Page holds the first item index and Koumoku_P the last item index for pages 1 and 2;
        ' index 0 is unused, and My_Page(2) is set only when the order splits.
        Dim My_Page(2) As Short
        Dim Koumoku_P(2) As Short
        Dim sho_kei As Decimal
        Dim String_Temp As String
        Dim Otameshi_X As Integer
        Dim Koumoku_ind As Integer
        Dim Room As Integer
        Dim wariari As Decimal
        Dim Goukei As Short
        Dim Goukei_p As Short
        Dim Shin_raku As Short
        Dim koumoku_st As Short
        Dim beta As Short

        ' Defaults describe a single page over items 1 to 50; the drawing loop also stops at the
        ' first zero quantity, so 50 is only an upper bound.
        My_Page(1) = 1
        Koumoku_P(1) = 50
        Koumoku_P(2) = 50

        'ポイント割は複数回利用の場合がある
        'サービス割引があれば分離対象
        If (SalesData.Wari + SalesData.WariPo) < 0 Then Maxi_koumoku = Maxi_koumoku + 1

        '行数をカウント
        For komoku = 1 To 50
            ' Counting stops at the first empty goods entry. Each item adds one row, or two when
            ' LenApi reports more than 30, on top of the single row already counted when either
            ' discount is negative (one row even when both are).
            If SalesData.Goods(komoku) = Nothing = True Then Exit For
            Maxi_koumoku = Maxi_koumoku + 1
            If LenApi(CStr(SalesData.Goods(komoku))) > 30 Then
                Maxi_koumoku = Maxi_koumoku + 1
            End If

            ' At 19 rows the current item becomes the last on page 1 and page 2 starts at the next
            ' one. With no discount and only short names the count reaches 19 at item 19, so page
            ' 1 holds items 1 to 19 and page 2 starts at 20; a discount or one long name makes it
            ' reach 19 at item 18. If the first goods entry is empty, Maxi_Page is never set and
            ' stays 0.
            If Maxi_koumoku >= 19 Then
                Maxi_Page = 2
                Koumoku_P(1) = komoku
                My_Page(2) = komoku + 1
                Exit For
            Else
                Maxi_Page = 1
            End If
        Next

        '承認フォント「ＭＳ Ｐゴシック」
        FigSet(g)

        ' In pOtameshi mode the preview form image is drawn under each of the three copies.
        If pOtameshi Then
            'おため　罫線
            For Otameshi_X = 0 To 2
                g.DrawImage(My.Forms.frmPreview.imgUsa.Image, 4 + 65 * Otameshi_X, 80)
            Next
        End If

        ' Titles for the three copies, at x offsets 10, 75 and 140.
        MyFont = New Drawing.Font("ＭＳ Ｐゴシック", 12, Drawing.FontStyle.Regular)
        myText = "売上伝票"
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 10, sngTopMargin + 5)

        myText = "配達伝票"
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 75, sngTopMargin + 5)

        myText = "納品書"
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 140, sngTopMargin + 5)

        ' MyFont is one shared field reused through the whole function, so each size change
        ' disposes the current font before creating the next.
        MyFont.Dispose()
        MyFont = New Drawing.Font("ＭＳ Ｐゴシック", 10, Drawing.FontStyle.Regular)

        ' Falls back to the kana name when Name is empty; the receipt and the point guide below
        ' use the same rule.
        If CustomerData.Name <> Nothing Then
            myText = CustomerData.Name & " 様"
        Else
            myText = CustomerData.NameKana & " 様"
        End If
        For Koumoku_ind = 0 To 2
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 5 + 65 * Koumoku_ind, sngTopMargin + 1)
        Next

        ' The shop name prints only on the last page, and only when the SHOPPRI setting read by
        ' GetSetting is 0, which is also its default.
        If pPage = Maxi_Page Then
            'シェア名印字
            myText = ShopData.Name
            Rect.X = sngLeftMargin + 145 : Rect.Y = sngTopMargin + 129 : Rect.Width = 49 : Rect.Height = 4
            'IniFile読込み
            If GetSetting("Deli_taro", "SET", "SHOPPRI", 0) = 0 Then
                'IniFile設定
                Call DrawText(g, myText, Rect, DrawTextAlignment.DT_RIGHT)
            End If
        End If

        MyFont.Dispose()
        MyFont = New Drawing.Font("ＭＳ Ｐゴシック", 8, Drawing.FontStyle.Regular)

        ' "（なし）" marks no designated address, so the customer's own address is printed instead.
        If SalesData.Sitei = "（なし）" Then
            myText = CustomerData.ShiKu & CustomerData.Banchi & " " & CustomerData.Building
        Else
            myText = SalesData.Sitei
        End If

        ' Every copy gets the same text in a 60-wide box at x offset 5 + 65 × copy index, the
        ' pattern used for all three-copy loops here.
        For Room = 0 To 2
            Rect.X = sngLeftMargin + 5 + 65 * Room : Rect.Y = sngTopMargin + 11 : Rect.Width = 60 : Rect.Height = 8.4
            Call DrawText(g, myText, Rect, DrawTextAlignment.DT_LEFT)
        Next

        myText = SalesData.Tel
        For Room = 0 To 2
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 5 + 65 * Room, sngTopMargin + 20.5)
        Next

        ' This pen lives until the end of the function; it draws the receipt underlines and the
        ' separator under each copy's footer labels.
        MyLinePen = New System.Drawing.Pen(Color.Black, 0.25)

        '商品
        Goukei = My_Page(pPage)
        Goukei_p = Koumoku_P(pPage)
        ' Shin_raku counts printed rows and beta adds one for each earlier two-row name, so rows
        ' sit 3 units apart starting at top + 31. Example: the third item after one long name
        ' lands at 28 + (3 + 1) × 3 = 40.
        For komoku = Goukei To Goukei_p

            '10/10修正
            If SalesData.Num(komoku) = 0 Then
                ' A zero quantity ends the list, even when later goods entries are filled.
                Exit For
            End If
            koumoku_st = koumoku_st + 1
            Shin_raku = Shin_raku + 1
            For Koumoku_ind = 0 To 2
                Rect.X = sngLeftMargin + 5 + 65 * Koumoku_ind : Rect.Y = sngTopMargin + 28 + ((Shin_raku + beta) * 3) : Rect.Width = 40 : Rect.Height = 3
                String_Temp = SalesData.Goods(komoku)
                ' Goods ending in "@" are indented with a full-width space and printed without the
                ' marker; they are also left out of the quantity total computed below.
                If Microsoft.VisualBasic.Right(SalesData.Goods(komoku), 1) = "@" Then
                    String_Temp = "　" & String_Temp
                End If
                If Microsoft.VisualBasic.Right(String_Temp, 1) = "@" Then
                    String_Temp = Microsoft.VisualBasic.Left(String_Temp, Len(String_Temp) - 1)
                End If
                ' Option text is appended in full-width brackets unless it is "（なし）".
                If SalesData.MenuSub(komoku) = "（なし）" Then
                    myText = String_Temp
                Else
                    myText = String_Temp & "（" & SalesData.MenuSub(komoku) & "）"
                End If
                Call DrawText(g, myText, Rect, DrawTextAlignment.DT_LEFT)
                myText = SalesData.Num(komoku)
                Rect.X = sngLeftMargin + 44.8 + 65 * Koumoku_ind : Rect.Y = sngTopMargin + 28 + ((Shin_raku + beta) * 3) : Rect.Width = 5 : Rect.Height = 3
                Call DrawText(g, myText, Rect, DrawTextAlignment.DT_RIGHT)
                ' The line amount is unit price times quantity; e.g. 300 × 2 prints \600.
                myText = Format(SalesData.Money(komoku) * SalesData.Num(komoku), "\\#,0")
                Rect.X = sngLeftMargin + 52 + 65 * Koumoku_ind : Rect.Y = sngTopMargin + 28 + ((Shin_raku + beta) * 3) : Rect.Width = 11 : Rect.Height = 3
                Call DrawText(g, myText, Rect, DrawTextAlignment.DT_RIGHT)
            Next
            '商品名２行分の場合、空行を再配置
            If LenApi(CStr(SalesData.Goods(komoku))) > 30 Then
                beta = beta + 1
            End If
        Next

        '指定がサービス割引、希望がサービス割引の場合、サービス割引と希望があった場合追加が必要
        '指定、希望ともにブランクの場合はサービス割引は表示しないにしました(指定、ランクともに共通)
        If SalesData.Wari < 0 And pPage = Maxi_Page = True Then
            For Koumoku_ind = 0 To 2
                If SalesData.WariPar > 0 Then
                    myText = "サービス割引（" & SalesData.WariPar & "%）"
                Else
                    myText = "サービス割引"
                End If
                Rect.X = sngLeftMargin + 5 + 65 * Koumoku_ind : Rect.Y = sngTopMargin + 28 + ((Shin_raku + beta + 1) * 3) : Rect.Width = 39 : Rect.Height = 3
                Call DrawText(g, myText, Rect, DrawTextAlignment.DT_LEFT)
                myText = Format(SalesData.Wari, "\\#,0")
                Rect.X = sngLeftMargin + 52 + 65 * Koumoku_ind : Rect.Y = sngTopMargin + 28 + ((Shin_raku + beta + 1) * 3) : Rect.Width = 11 : Rect.Height = 3
                Call DrawText(g, myText, Rect, DrawTextAlignment.DT_RIGHT)
            Next
            ' Shifts the point discount row below the service discount row when both print.
            Shin_raku = Shin_raku + 1
        End If

        If SalesData.WariPo < 0 And pPage = Maxi_Page = True Then
            For Koumoku_ind = 0 To 2
                myText = "ポイント割引"
                Rect.X = sngLeftMargin + 5 + 65 * Koumoku_ind : Rect.Y = sngTopMargin + 28 + ((Shin_raku + beta + 1) * 3) : Rect.Width = 39 : Rect.Height = 3
                Call DrawText(g, myText, Rect, DrawTextAlignment.DT_LEFT)
                myText = Format(SalesData.WariPo, "\\#,0")
                Rect.X = sngLeftMargin + 52 + 65 * Koumoku_ind : Rect.Y = sngTopMargin + 28 + ((Shin_raku + beta + 1) * 3) : Rect.Width = 11 : Rect.Height = 3
                Call DrawText(g, myText, Rect, DrawTextAlignment.DT_RIGHT)
            Next
        End If

        ' Totals run over all 50 items, not just this page's range, so the footer always shows the
        ' whole order's figures.
        sho_kei = 0
        sPoint = 0
        '合計数(商品数）
        For komoku = 1 To 50
            sho_kei = sho_kei + (SalesData.Money(komoku) * SalesData.Num(komoku))
        Next

        'pPoint(プラスP)計算
        For komoku = 1 To 50
            ' sPoint sums the quantities of goods that have a positive price and no trailing "@";
            ' the footer prints it as the order's quantity.
            If SalesData.Money(komoku) > 0 And Microsoft.VisualBasic.Right(SalesData.Goods(komoku), 1) <> "@" Then
                'プラスP計算
                sPoint = sPoint + SalesData.Num(komoku)
            End If
        Next

        '合計にはサービス割引も入っている
        sho_kei = sho_kei + SalesData.Wari + SalesData.WariPo

        ' Discounts are negative, so adding them lowers the subtotal. TaxView 0 adds tax on top:
        ' subtotal 1,000 at 10% gives tax Int(100) = 100 and a bill of 1,100. Otherwise tax is
        ' taken as included and only shown: Int(10,000 / 110) = 90 while the bill stays 1,000. Int
        ' rounds down, toward negative infinity for a negative subtotal.
        If ShopData.TaxView = 0 Then
            'ご請求額に税込（内税）
            zei = Int(sho_kei * ShopData.Tax / 100)
            'ご請求額
            daiwari = sho_kei + zei
        Else
            zei = Int((sho_kei * ShopData.Tax) / (100 + ShopData.Tax))
            'ご請求額(税込外)
            daiwari = sho_kei
        End If

        ' wariari is the billed amount, reused for the footer bill, the receipt amount and the
        ' change text.
        wariari = daiwari
        ' Grey header boxes for the name, quantity and amount columns of each copy, just above the
        ' first item row.
        For Koumoku_ind = 0 To 2
            '商品名
            Rect.X = sngLeftMargin + 5 + 65 * Koumoku_ind : Rect.Y = sngTopMargin + 26.2 : Rect.Width = 38 : Rect.Height = 3.6
            g.FillRectangle(Brushes.LightGray, Rect)
            '数量
            Rect.X = sngLeftMargin + 44 + 65 * Koumoku_ind : Rect.Y = sngTopMargin + 26.2 : Rect.Width = 8 : Rect.Height = 3.6
            g.FillRectangle(Brushes.LightGray, Rect)
            '金額
            Rect.X = sngLeftMargin + 53 + 65 * Koumoku_ind : Rect.Y = sngTopMargin + 26.2 : Rect.Width = 10 : Rect.Height = 3.6
            g.FillRectangle(Brushes.LightGray, Rect)

            myText = "商品名"
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 12 + 65 * Koumoku_ind, sngTopMargin + 26.7)
            myText = "数量"
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 45.2 + 65 * Koumoku_ind, sngTopMargin + 26.7)
            myText = "金額"
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 55 + 65 * Koumoku_ind, sngTopMargin + 26.7)

            'ポイントシステム導入の為
            If ShopData.S_P_Use = "1" And CustomerData.Poi >= 0 Then
                '商品名
                Rect.X = sngLeftMargin + 23 + 65 * Koumoku_ind : Rect.Y = sngTopMargin + 21.48 : Rect.Width = 40 : Rect.Height = 3.4
                g.FillRectangle(Brushes.LightGray, Rect)
                ' Point_Sum supplies the points earned; this bar only appears when the point
                ' system is on and the customer's balance is not negative.
                myText = "累積P：" + CustomerData.Poi.ToString + "、" + "獲得P：" & Point_Sum()
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 24.5 + 65 * Koumoku_ind, sngTopMargin + 21.9)
            End If

        Next

        ' YoTime values not later than the parsed cutoff count as no designated time, so nothing
        ' is printed at the top right.
        If SalesData.YoTime > Date.Parse("2002/1/1") Then
            myText = "■指定： " & Format(SalesData.YoTime, "MM/dd HH:mm")
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 166.3, sngTopMargin + 7.7)
        End If

        ' The empty Then branch skips the whole footer on page 1 of a two-page order, so totals,
        ' receipt and shop details appear once, on page 2.
        If pPage = 1 And Maxi_Page = 2 Then
        Else

            ' NOHIN_ETC defaults to False; the customer note goes only to the first two copies,
            ' leaving the third column for the receipt block.
            If GetSetting("Deli_taro", "SET", "NOHIN_ETC", False) = True Then
                For Koumoku_ind = 0 To 1
                    myText = CustomerData.Etc
                    Rect.X = sngLeftMargin + 5 + 65 * Koumoku_ind : Rect.Y = sngTopMargin + 28 + 60 : Rect.Width = 60 : Rect.Height = 2.9
                    Call DrawText(g, myText, Rect, DrawTextAlignment.DT_LEFT)
                Next
            End If
            '3人分合計と税
            For Koumoku_ind = 0 To 2
                'ご請求予定額
                Rect.X = sngLeftMargin + 6 + 65 * Koumoku_ind : Rect.Y = sngTopMargin + 91.7 : Rect.Width = 8 : Rect.Height = 3.6
                ' Grey label boxes for the quantity, subtotal, tax and bill columns of each copy's
                ' footer.
                g.FillRectangle(Brushes.LightGray, Rect)
                'ポイント金額	15/4/22変更
                Rect.X = sngLeftMargin + 15 + 65 * Koumoku_ind : Rect.Y = sngTopMargin + 91.7 : Rect.Width = 14 : Rect.Height = 3.6
                g.FillRectangle(Brushes.LightGray, Rect)
                'ご請求額　_減額
                Rect.X = sngLeftMargin + 30 + 65 * Koumoku_ind : Rect.Y = sngTopMargin + 91.7 : Rect.Width = 13 : Rect.Height = 3.6
                g.FillRectangle(Brushes.LightGray, Rect)
                'ポイント金額　ご請求額
                Rect.X = sngLeftMargin + 46 + 65 * Koumoku_ind : Rect.Y = sngTopMargin + 91.7 : Rect.Width = 17 : Rect.Height = 3.6
                g.FillRectangle(Brushes.LightGray, Rect)
                'ご請求額	15/4/22変更

                myText = "数量"
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 7.4 + 65 * Koumoku_ind, sngTopMargin + 92.2)

                '「小計」にて見直し(12/02/02)
                myText = "小計"
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 22.2 + 65 * Koumoku_ind, sngTopMargin + 92.2)

                ' In tax-included mode both the tax label and its figure are bracketed, since that
                ' tax is not added to the bill.
                If ShopData.TaxView = 0 Then
                    myText = "消費税"
                    DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 33 + 65 * Koumoku_ind, sngTopMargin + 92.2)
                Else
                    myText = "（消費税）"
                    DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 31.4 + 65 * Koumoku_ind, sngTopMargin + 92.2)
                End If

                myText = "ご請求額"
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 50.2 + 65 * Koumoku_ind, sngTopMargin + 92.2)
            Next
            MyFont.Dispose()
            MyFont = New Drawing.Font("ＭＳ Ｐゴシック", 9, Drawing.FontStyle.Regular)
            '3人分合計と税
            For Koumoku_ind = 0 To 2
                'ご請求予定額
                myText = Format(sPoint, "#,0")
                Rect.X = sngLeftMargin + 6 + 65 * Koumoku_ind : Rect.Y = sngTopMargin + 95.7 : Rect.Width = 5.5 : Rect.Height = 4.3
                Call DrawText(g, myText, Rect, DrawTextAlignment.DT_RIGHT)
                myText = Format(sho_kei, "\\#,0")
                Rect.X = sngLeftMargin + 15 + 65 * Koumoku_ind : Rect.Y = sngTopMargin + 95.7 : Rect.Width = 13.2 : Rect.Height = 4.3
                Call DrawText(g, myText, Rect, DrawTextAlignment.DT_RIGHT)

                If ShopData.TaxView = 0 Then
                    myText = Format(zei, "\\#,0")
                Else
                    myText = Format(zei, "(\\#,0)")
                End If
                Rect.X = sngLeftMargin + 30 + 65 * Koumoku_ind : Rect.Y = sngTopMargin + 95.7 : Rect.Width = 12.2 : Rect.Height = 4.3
                Call DrawText(g, myText, Rect, DrawTextAlignment.DT_RIGHT)
                myText = Format(wariari, "\\#,0")
                Rect.X = sngLeftMargin + 46 + 65 * Koumoku_ind : Rect.Y = sngTopMargin + 95.7 : Rect.Width = 16.2 : Rect.Height = 4.3
                Call DrawText(g, myText, Rect, DrawTextAlignment.DT_RIGHT)
            Next

            MyFont.Dispose()
            MyFont = New Drawing.Font("ＭＳ Ｐゴシック", 8, Drawing.FontStyle.Regular)

            ' Reception date and the rows below it go only to the first two copies; the third
            ' column holds the receipt drawn from x offset 137.
            For Koumoku_ind = 0 To 1
                Rect.X = sngLeftMargin + 5 + 65 * Koumoku_ind : Rect.Y = sngTopMargin + 102 : Rect.Width = 16 : Rect.Height = 3
                myText = "受付日時："
                Call DrawText(g, myText, Rect, DrawTextAlignment.DT_RIGHT)

                myText = Format(SalesData.ComeTime, "Long Date") & " " & Format(SalesData.ComeTime, "Short Time")
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 22 + 65 * Koumoku_ind, sngTopMargin + 102)
            Next

            For Koumoku_ind = 0 To 1
                Rect.X = sngLeftMargin + 5 + 65 * Koumoku_ind : Rect.Y = sngTopMargin + 107 : Rect.Width = 16 : Rect.Height = 3
                myText = "指定日時："
                Call DrawText(g, myText, Rect, DrawTextAlignment.DT_RIGHT)
                myText = "■■ " & Format(SalesData.YoTime, "Long Date") & " " & Format(SalesData.YoTime, "Short Time") & " ■■"
                ' The label always prints, but the designated time is skipped when YoTime equals
                ' Date.FromOADate(1).
                If SalesData.YoTime <> Date.FromOADate(1) Then
                    DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 22 + 65 * Koumoku_ind, sngTopMargin + 107)
                End If
            Next

            For Koumoku_ind = 0 To 1
                Rect.X = sngLeftMargin + 5 + 65 * Koumoku_ind : Rect.Y = sngTopMargin + 112 : Rect.Width = 16 : Rect.Height = 3
                myText = "担当者："
                Call DrawText(g, myText, Rect, DrawTextAlignment.DT_RIGHT)
            Next
            ' Staff name is printed on the first copy only, and the delivery-time label only on
            ' the second copy, with no value after it.
            myText = SalesData.StaffOrder
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 22, sngTopMargin + 112)

            Rect.X = sngLeftMargin + 5 + 65 : Rect.Y = sngTopMargin + 117 : Rect.Width = 16 : Rect.Height = 3
            myText = "配達日時："
            Call DrawText(g, myText, Rect, DrawTextAlignment.DT_RIGHT)

            For Koumoku_ind = 0 To 1
                Rect.X = sngLeftMargin + 5 + 65 * Koumoku_ind : Rect.Y = sngTopMargin + 122 : Rect.Width = 16 : Rect.Height = 3
                myText = "合計数量："
                Call DrawText(g, myText, Rect, DrawTextAlignment.DT_RIGHT)
                myText = CStr(sPoint)
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 22 + 65 * Koumoku_ind, sngTopMargin + 122)
            Next

            '掛売り
            If SalesData.Kake = 1 Then
                For Koumoku_ind = 0 To 1
                    Rect.X = sngLeftMargin + 5 + 65 * Koumoku_ind : Rect.Y = sngTopMargin + 129 : Rect.Width = 65 : Rect.Height = 3
                    myText = "【******** 掛売り 料金未収 ********】"
                    Call DrawText(g, myText, Rect, DrawTextAlignment.DT_CENTER)
                Next
            End If

            MyFont.Dispose()
            MyFont = New Drawing.Font("ＭＳ Ｐゴシック", 8, Drawing.FontStyle.Regular)

            '指定日付が変わった場合はその日付を表印字
            If DateDiff(DateInterval.Day, DateTime.Parse(Now), SalesData.YoTime) >= 0 Then
                myText = Format(SalesData.YoTime, "Long Date")
            Else
                myText = Format(Now, "Long Date")
            End If
            Rect.X = sngLeftMargin + 170 : Rect.Y = sngTopMargin + 102 : Rect.Width = 24 : Rect.Height = 3
            Call DrawText(g, myText, Rect, DrawTextAlignment.DT_RIGHT)

            '掛売りじゃない場合に強制的に領収書を印字(2回目のイメージ)
            '2017/5/14 IniFile読込みに変更
            If SalesData.Kake = 0 Then
                ' The receipt title and "様" are added only on the last page, and the recipient
                ' name only when the RECEIPT setting is "1".
                If pPage = Maxi_Page Then
                    MyFont.Dispose()
                    MyFont = New Drawing.Font("ＭＳ Ｐゴシック", 8, Drawing.FontStyle.Regular)
                    myText = "領収証"
                    DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 137, sngTopMargin + 102)
                    MyFont.Dispose()
                    MyFont = New Drawing.Font("ＭＳ Ｐゴシック", 10, Drawing.FontStyle.Regular)
                    myText = "様"
                    DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 173, sngTopMargin + 106.5)
                    '2018/3/16 領収証は、納品書との重なりを考慮して表示$設定に変更
                    If GetSetting("Deli_taro", "SET", "RECEIPT", "0") = "1" Then
                        If CustomerData.Name <> Nothing Then
                            myText = CustomerData.Name
                        Else
                            myText = CustomerData.NameKana
                        End If
                        Rect.X = sngLeftMargin + 139 : Rect.Y = sngTopMargin + 106.41 : Rect.Width = 35 : Rect.Height = 4
                        Call DrawText(g, myText, Rect, DT_WORDBREAK)
                    End If
                End If

                '領収証
                MyFont.Dispose()
                MyFont = New Drawing.Font("ＭＳ Ｐゴシック", 8, Drawing.FontStyle.Regular)
                myText = "但し"
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 139, sngTopMargin + 116.1)
                myText = "上記正に領収いたしました"
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 161, sngTopMargin + 116.1)
                myText = "担当："
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 137, sngTopMargin + 130)
                '金額
                myText = "金額"
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 144, sngTopMargin + 112)
                MyFont.Dispose()
                MyFont = New Drawing.Font("ＭＳ Ｐゴシック", 8, Drawing.FontStyle.Bold)
                ' A trailing "-" closes the amount, e.g. 1100 prints \1,100-, and the two lines
                ' below underline it.
                myText = Format(wariari, "\\#,0-")
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 155, sngTopMargin + 112)
                '金額下下線
                g.DrawLine(MyLinePen, sngLeftMargin + 140, sngTopMargin + 110, sngLeftMargin + 177, sngTopMargin + 110)
                g.DrawLine(MyLinePen, sngLeftMargin + 142, sngTopMargin + 115, sngLeftMargin + 178, sngTopMargin + 115)

            Else
                '21/10/6修正
                myText = "[商品代金は後日、ご清算させていただきます]"
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 137, sngTopMargin + 112)

            End If

            '領収証
            MyFont.Dispose()
            MyFont = New Drawing.Font("ＭＳ Ｐゴシック", 8, Drawing.FontStyle.Regular)

            ' The zip is split after three characters, e.g. "1234567" prints 〒123-4567; zip,
            ' address and phone follow the same SHOPPRI setting as the shop name.
            myText = "〒" & Microsoft.VisualBasic.Left(ShopData.Zip, 3) & "-" & Microsoft.VisualBasic.Mid(ShopData.Zip, 4, 4)
            If GetSetting("Deli_taro", "SET", "SHOPPRI", 0) = 0 Then
                Call DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 155, sngTopMargin + 120)
            End If
            myText = ShopData.Address
            Rect.X = sngLeftMargin + 140 : Rect.Y = sngTopMargin + 123 : Rect.Width = 54 : Rect.Height = 7
            If GetSetting("Deli_taro", "SET", "SHOPPRI", 0) = 0 Then
                Call DrawText(g, myText, Rect, DrawTextAlignment.DT_RIGHT)
            End If

            Rect.X = sngLeftMargin + 150 : Rect.Y = sngTopMargin + 133 : Rect.Width = 44 : Rect.Height = 3
            myText = "TEL: " & ShopData.Tel(0) & "-" & ShopData.Tel(1) & "-" & ShopData.Tel(2)
            If GetSetting("Deli_taro", "SET", "SHOPPRI", 0) = 0 Then
                Call DrawText(g, myText, Rect, DrawTextAlignment.DT_RIGHT)
            End If
            'お釣り
            If SalesData.Kake = Nothing Then
                DrawStr(g, GetOtsuriString(wariari, False), MyFont, Brushes.Black, sngLeftMargin + 75, sngTopMargin + 127)
            End If

            '番号
            For Koumoku_ind = 0 To 2
                ' The slip number is "No." plus the last four characters of Day and Skey padded to
                ' three digits, e.g. Skey 7 gives "007".
                myText = "No." & Microsoft.VisualBasic.Right(SalesData.Day, 4) & Format(SalesData.Skey, "000")
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 48 + 65 * Koumoku_ind, sngTopMargin + 5)
            Next

            ' myText still holds the slip number from the loop above, so the same number is
            ' repeated right-aligned in the receipt area.
            Rect.X = sngLeftMargin + 170 : Rect.Y = sngTopMargin + 105 : Rect.Width = 24 : Rect.Height = 3
            Call DrawText(g, myText, Rect, DrawTextAlignment.DT_RIGHT)
            ' Tno, when set, is shown in brackets beside the receipt title.
            If ShopData.Tno <> Nothing Then
                myText = "[" & ShopData.Tno & "]"
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 147, sngTopMargin + 102)
            End If
        End If

        ' Separator under each copy's footer labels; it is drawn on every page, outside the footer
        ' block.
        For Koumoku_ind = 0 To 2
            g.DrawLine(MyLinePen, sngLeftMargin + 6 + 65 * Koumoku_ind, sngTopMargin + 100, sngLeftMargin + 64 + 65 * Koumoku_ind, sngTopMargin + 100)
        Next

        MyFont.Dispose()
        MyFont = New Drawing.Font("ＭＳ Ｐゴシック", 7, Drawing.FontStyle.Regular)
        ' The point guide prints only when the point system is on, the balance is not negative and
        ' the sixth goods entry is empty.
        If ShopData.S_P_Use = "1" And CustomerData.Poi >= 0 And SalesData.Goods(6) = Nothing Then
            If CustomerData.Name <> Nothing Then
                String_Temp = CustomerData.Name & " 様"
            Else
                String_Temp = CustomerData.NameKana & " 様"
            End If
            '2016/2/23変更
            myText = "★ポイントシステムのご案内★"
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 145, sngTopMargin + 63)
            Dim Kigen_satu As Date
            ' Expiry is the last order day plus S_Kigen months; DateAdd moves to the month's last
            ' day when that day does not exist.
            Kigen_satu = DateAdd(DateInterval.Month, CDbl(ShopData.S_Kigen), CustomerData.LastDay)
            '2016/2/23変更
            myText = "お買い上げ" _
                  & ShopData.S_per_En _
                  & "円（消費税を除く）ごとに" _
                  & ShopData.S_Point _
                  & "ポイント進呈！" _
                  & ShopData.S_Point_Back _
                  & "ポイントごとに次回お買い上げより" _
                  & ShopData.S_En_back _
                  & "円割引させていただきます。" & vbCrLf _
                  & "注文時にポイント割引を使用する旨をお伝え下さい。" & vbCrLf _
                  & "ポイントの有効期限は、最終ご注文日から" _
                  & ShopData.S_Kigen _
                  & "ヶ月間です。" & vbCrLf _
                  & "最終ご注文日から" _
                  & ShopData.S_Kigen _
                  & "ヶ月間ご利用のない場合は、累積ポイントが無効になります。" & vbCrLf _
                  & String_Temp _
                  & "の有効期限は" _
                  & Format(Kigen_satu, "Long Date") _
                  & "です。"
            ' The whole guide, line breaks included, goes into one 57 × 25 box on the right side
            ' of the third copy.
            Rect.X = sngLeftMargin + 136 : Rect.Y = sngTopMargin + 66 : Rect.Width = 57 : Rect.Height = 25
            Call DrawText(g, myText, Rect, DrawTextAlignment.DT_LEFT)
        End If

        ' Releases the last font and the pen created before the item rows.
        MyFont.Dispose()
        MyLinePen.Dispose()

        ' Returns the page count worked out at the start, which tells the caller whether a page 2
        ' call is needed.
        CardDrawDC_Nohin_A5_3 = Maxi_Page


    End Function

End Module
