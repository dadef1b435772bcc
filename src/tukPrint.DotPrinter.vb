Partial Module tukPrint
    ''' <summary>
    ''' 図形描画準備：詳細設定の「納品書に挿入するイラスト」が「挿入する」なら、そのファイルを
    ''' 用紙の左・上から FIG_X・FIG_Y (mm) の位置に描く。g は mm 単位 (frmPreview)。
    ''' 位置には各レイアウトの文字と同じく印刷補正 (sngLeftMargin・sngTopMargin) を足す。
    ''' </summary>
    Sub FigSet(ByVal g As Graphics)
        Dim strPath As String

        ' The illustration is drawn only when the FIG setting is exactly "1"; the default "0" and
        ' any other value skip it.
        If GetSetting("Deli_taro", "SET", "FIG", "0") <> "1" Then Exit Sub
        strPath = GetSetting("Deli_taro", "SET", "FIG_PATH", "")
        ' An empty path, or a path with no file on disk, skips the drawing instead of letting
        ' Image.FromFile throw.
        If strPath = vbNullString OrElse Not System.IO.File.Exists(strPath) Then Exit Sub

        ' The Using block disposes the image right after drawing, which releases the file lock
        ' that Image.FromFile holds.
        Using img As Image = Image.FromFile(strPath)
            ' CSng throws if FIG_X or FIG_Y holds text that is not a number.
            g.DrawImage(img, sngLeftMargin + CSng(GetSetting("Deli_taro", "SET", "FIG_X", "0")), _
                        sngTopMargin + CSng(GetSetting("Deli_taro", "SET", "FIG_Y", "0")))
        End Using
    End Sub
    ''' <summary>
    ''' Draws one slip of the delivery note on 5-inch continuous paper (strPrint "Nohin4", 4.33 x 5.98
    ''' in) and returns the slip count. Each slip holds SET/NOHIN_DOT_GYO rows (items, then the
    ''' discounts); the totals, change, receipt and shop go on the last slip, as on the A5 note.
    ''' </summary>
    Function CardDrawDC_Nohin_DOT(ByVal g As Graphics, ByVal page As Short) As Short
        ' Rows per slip, 10 by default. The same value sets the page count and the fixed height of
        ' the item table.
        Dim shtGyo As Short = CShort(GetSetting("Deli_taro", "SET", "NOHIN_DOT_GYO", "10"))
        ' These three lists run in parallel, and every row adds to all three, so one index gives a
        ' row's name, quantity and amount.
        Dim rowName As New List(Of String), rowNum As New List(Of String), rowMoney As New List(Of Decimal)
        Dim rc As New RectangleF
        Dim I As Integer, shtPages As Short
        Dim kei, SyouhizeiT, gouke As Decimal
        Dim shtGoodsSum As Short = 0
        Dim sngY As Single

        ' 行の一覧：商品（数量 0 まで）、サービス割引、ポイント割引
        For I = 1 To DETAIL_MAX
            ' Reading stops at the first empty name or zero quantity, so any later detail lines
            ' are ignored.
            If SalesData.Goods(I) = Nothing Or SalesData.Num(I) = 0 Then Exit For
            myText = SalesData.Goods(I)
            ' A trailing "@" marks an indented line. The mark is replaced by a leading full-width
            ' space, and the line is left out of the goods count below.
            If Right(myText, 1) = "@" Then myText = "　" & Left(myText, Len(myText) - 1)
            If SalesData.MenuSub(I) <> "（なし）" And SalesData.MenuSub(I) <> Nothing Then myText = myText & "（" & SalesData.MenuSub(I) & "）"
            ' The amount is the unit price times the quantity, so 500 x 3 gives 1500.
            rowName.Add(myText) : rowNum.Add(CStr(SalesData.Num(I))) : rowMoney.Add(SalesData.Money(I) * SalesData.Num(I))
            ' kei holds the pre-discount subtotal here. The discounts are added only on the last
            ' slip.
            kei = kei + SalesData.Money(I) * SalesData.Num(I)
            ' Only lines with a positive price and no "@" mark add to the quantity total.
            If SalesData.Money(I) > 0 And Right(SalesData.Goods(I), 1) <> "@" Then shtGoodsSum += SalesData.Num(I)
        Next
        ' Discounts are stored as negatives, so a zero or positive value adds no row. Discount
        ' rows have a blank quantity.
        If SalesData.Wari < 0 Then
            rowName.Add(IIf(SalesData.WariPar > 0, "サービス割引（" & SalesData.WariPar & "%）", "サービス割引")) : rowNum.Add("") : rowMoney.Add(SalesData.Wari)
        End If
        If SalesData.WariPo < 0 Then
            rowName.Add("ポイント割引") : rowNum.Add("") : rowMoney.Add(SalesData.WariPo)
        End If
        ' This is a ceiling division: 23 rows at 10 per slip give 2.3, which rounds up to 3 slips.
        ' No rows still gives 1 slip.
        shtPages = Math.Max(1, Math.Ceiling(rowName.Count / shtGyo))

        FigSet(g) '図形描画準備
        If pOtameshi = True Then
            g.DrawImage(My.Forms.frmPreview.imgUsa.Image, 20, 60)
        End If
        ' MyLinePen and MyFont are shared module fields, and both are disposed at the end of this
        ' function.
        MyLinePen = New Pen(Color.Black, 0.25)

        MyFont = New Font("ＭＳ Ｐゴシック", 16, FontStyle.Regular)
        DrawStr(g, "納品書", MyFont, Brushes.Black, sngLeftMargin + 5, sngTopMargin + 4)
        MyFont.Dispose()
        MyFont = New Font("ＭＳ Ｐゴシック", 8, FontStyle.Regular)
        DrawStr(g, "受付日時： " & Format(SalesData.ComeTime, "yyyy/MM/dd HH:mm"), MyFont, Brushes.Black, sngLeftMargin + 60, sngTopMargin + 4)
        ' A requested time on or before 2002/1/1 prints no line.
        If CDate(SalesData.YoTime) > Date.Parse("2002/1/1") Then
            DrawStr(g, "指定日時： " & Format(SalesData.YoTime, "yyyy/MM/dd HH:mm"), MyFont, Brushes.Black, sngLeftMargin + 60, sngTopMargin + 7.5)
        End If
        ' The slip number is the last four characters of Day plus Skey padded to three digits, so
        ' an Skey of 7 gives "007". The "(2/3)" suffix appears only when there is more than one
        ' slip.
        DrawStr(g, "No." & Right(SalesData.Day, 4) & Format(SalesData.Skey, "000") & IIf(shtPages > 1, "  (" & page & "/" & shtPages & ")", ""), MyFont, Brushes.Black, sngLeftMargin + 60, sngTopMargin + 11)

        '氏名・住所・電話
        MyFont.Dispose()
        MyFont = New Font("ＭＳ Ｐゴシック", 11, FontStyle.Regular)
        ' In VB an empty string equals Nothing, so a blank Name falls back to NameKana.
        DrawStr(g, IIf(CustomerData.Name <> Nothing, CustomerData.Name, CustomerData.NameKana) & " 様", MyFont, Brushes.Black, sngLeftMargin + 5, sngTopMargin + 15)
        MyFont.Dispose()
        MyFont = New Font("ＭＳ Ｐゴシック", 9, FontStyle.Regular)
        ' A designated address replaces the customer's registered address unless Sitei is "（なし）".
        If SalesData.Sitei = "（なし）" Then
            myText = CustomerData.ShiKu & CustomerData.Banchi & " " & CustomerData.Building
        Else
            myText = SalesData.Sitei
        End If
        rc.X = sngLeftMargin + 5 : rc.Y = sngTopMargin + 21 : rc.Width = 100 : rc.Height = 4.5
        DrawText(g, myText, rc, DT_LEFT)
        DrawStr(g, SalesData.Tel, MyFont, Brushes.Black, sngLeftMargin + 5, sngTopMargin + 25.5)

        '項目名（表）
        g.FillRectangle(Brushes.LightGray, sngLeftMargin + 5, sngTopMargin + 31, 11, 4.5F)
        g.FillRectangle(Brushes.LightGray, sngLeftMargin + 17, sngTopMargin + 31, 63, 4.5F)
        g.FillRectangle(Brushes.LightGray, sngLeftMargin + 81, sngTopMargin + 31, 24, 4.5F)
        DrawStr(g, "数量", MyFont, Brushes.Black, sngLeftMargin + 6, sngTopMargin + 31.5)
        DrawStr(g, "商品名", MyFont, Brushes.Black, sngLeftMargin + 19, sngTopMargin + 31.5)
        DrawStr(g, "金額", MyFont, Brushes.Black, sngLeftMargin + 88, sngTopMargin + 31.5)

        ' この伝票の行：(page - 1) * 行数 から 行数分
        For I = (page - 1) * shtGyo To Math.Min(page * shtGyo, rowName.Count) - 1
            ' Each slip restarts its rows at 36. On slip 2 with 10 rows, I = 10 is drawn at 36 and
            ' I = 11 at 40.5.
            sngY = sngTopMargin + 36 + (I - (page - 1) * shtGyo) * 4.5F
            rc.X = sngLeftMargin + 5 : rc.Y = sngY : rc.Width = 10 : rc.Height = 4.5
            DrawText(g, rowNum(I), rc, DT_RIGHT)
            rc.X = sngLeftMargin + 18 : rc.Width = 62
            DrawText(g, rowName(I), rc, DT_LEFT)
            rc.X = sngLeftMargin + 81 : rc.Width = 24
            DrawText(g, Format(rowMoney(I), "\\#,0"), rc, DT_RIGHT)
        Next
        ' The rule sits below a full slip of rows whether or not they are filled, so the totals
        ' stay in the same place. With 10 rows it is at 37 + 45 = 82.
        sngY = sngTopMargin + 37 + shtGyo * 4.5F
        g.DrawLine(MyLinePen, sngLeftMargin + 5, sngY, sngLeftMargin + 105, sngY)

        ' 合計・お釣り・領収証・店は最後の伝票だけ
        If page = shtPages Then
            ' The negative discounts are applied here, only on the slip that prints the totals.
            kei = kei + SalesData.Wari + SalesData.WariPo
            ' With TaxView 0, tax is added on top: a kei of 10000 at 10 gives 1000 and a bill of
            ' 11000. Otherwise kei already includes tax: 11000 x 10/110 gives 1000 and the bill
            ' stays 11000. Int drops any fraction.
            If ShopData.TaxView = 0 Then
                SyouhizeiT = Int(kei * CType(ShopData.Tax, Double) / 100)
                gouke = kei + SyouhizeiT
            Else
                SyouhizeiT = Int(kei * (CType(ShopData.Tax, Double) / (CType(100, Double) + ShopData.Tax)))
                gouke = kei
            End If
            sngY += 2
            g.FillRectangle(Brushes.LightGray, sngLeftMargin + 35, sngY, 10, 4.5F)
            g.FillRectangle(Brushes.LightGray, sngLeftMargin + 46, sngY, 19, 4.5F)
            g.FillRectangle(Brushes.LightGray, sngLeftMargin + 66, sngY, 17, 4.5F)
            g.FillRectangle(Brushes.LightGray, sngLeftMargin + 84, sngY, 21, 4.5F)
            DrawStr(g, "数量", MyFont, Brushes.Black, sngLeftMargin + 36, sngY + 0.5)
            DrawStr(g, "金額", MyFont, Brushes.Black, sngLeftMargin + 53, sngY + 0.5)
            DrawStr(g, IIf(ShopData.TaxView = 0, "消費税", "（消費税）"), MyFont, Brushes.Black, sngLeftMargin + 67, sngY + 0.5)
            DrawStr(g, "ご請求額", MyFont, Brushes.Black, sngLeftMargin + 87, sngY + 0.5)
            rc.Y = sngY + 5 : rc.Height = 4.5
            rc.X = sngLeftMargin + 35 : rc.Width = 10
            DrawText(g, CStr(shtGoodsSum), rc, DT_RIGHT)
            rc.X = sngLeftMargin + 46 : rc.Width = 19
            DrawText(g, Format(kei, "\\#,0"), rc, DT_RIGHT)
            rc.X = sngLeftMargin + 66 : rc.Width = 17
            DrawText(g, Format(SyouhizeiT, IIf(ShopData.TaxView = 0, "\\#,0", "(\\#,0)")), rc, DT_RIGHT)
            rc.X = sngLeftMargin + 84 : rc.Width = 21
            DrawText(g, Format(gouke, "\\#,0"), rc, DT_RIGHT)
            DrawStr(g, GetOtsuriString(gouke, True), MyFont, Brushes.Black, sngLeftMargin + 5, sngY)

            'ポイント
            If ShopData.S_P_Use = "1" And CustomerData.Poi >= 0 Then
                DrawStr(g, "累積ﾎﾟｲﾝﾄ：" & CustomerData.Poi & "、獲得ﾎﾟｲﾝﾄ：" & Point_Sum(), MyFont, Brushes.Black, sngLeftMargin + 35, sngY + 10)
            End If
            'その他
            If GetSetting("Deli_taro", "SET", "NOHIN_ETC", CStr(False)) = True Then
                rc.X = sngLeftMargin + 5 : rc.Y = sngY + 14 : rc.Width = 100 : rc.Height = 4.5
                DrawText(g, CustomerData.Etc, rc, DT_LEFT)
            End If

            '領収証（掛けなら後日清算）
            sngY += 20
            ' Kake 0 prints a receipt for gouke. Any other value prints the deferred-payment
            ' notice instead.
            If SalesData.Kake = 0 Then
                MyFont.Dispose()
                MyFont = New Font("ＭＳ Ｐゴシック", 14, FontStyle.Bold)
                DrawStr(g, "領収証", MyFont, Brushes.Black, sngLeftMargin + 5, sngY)
                MyFont.Dispose()
                MyFont = New Font("ＭＳ Ｐゴシック", 13, FontStyle.Bold)
                ' The amount is formatted with thousands separators and a closing hyphen, so 11000
                ' ends in "11,000-".
                DrawStr(g, Format(gouke, "\\#,0-"), MyFont, Brushes.Black, sngLeftMargin + 40, sngY + 7)
                MyFont.Dispose()
                MyFont = New Font("ＭＳ Ｐゴシック", 11, FontStyle.Regular)
                DrawStr(g, "様", MyFont, Brushes.Black, sngLeftMargin + 78, sngY + 1)
                ' The customer name is written before "様" only when the RECEIPT setting is "1".
                If GetSetting("Deli_taro", "SET", "RECEIPT", "0") = "1" Then
                    DrawStr(g, IIf(CustomerData.Name <> Nothing, CustomerData.Name, CustomerData.NameKana), MyFont, Brushes.Black, sngLeftMargin + 32, sngY + 1)
                End If
                g.DrawLine(MyLinePen, sngLeftMargin + 30, sngY + 6, sngLeftMargin + 85, sngY + 6)
                g.DrawLine(MyLinePen, sngLeftMargin + 25, sngY + 13, sngLeftMargin + 85, sngY + 13)
                MyFont.Dispose()
                MyFont = New Font("ＭＳ Ｐゴシック", 9, FontStyle.Regular)
                DrawStr(g, "金額", MyFont, Brushes.Black, sngLeftMargin + 27, sngY + 8)
                DrawStr(g, "但し", MyFont, Brushes.Black, sngLeftMargin + 27, sngY + 14)
                DrawStr(g, "上記正に領収いたしました", MyFont, Brushes.Black, sngLeftMargin + 20, sngY + 19)
                DrawStr(g, "担当：", MyFont, Brushes.Black, sngLeftMargin + 20, sngY + 24)
            Else
                DrawStr(g, "[商品代金は後日、ご清算させていただきます]", MyFont, Brushes.Black, sngLeftMargin + 5, sngY + 5)
            End If

            '店名・所在地・電話
            If GetSetting("Deli_taro", "SET", "SHOPPRI", 0) = 0 Then
                rc.X = sngLeftMargin + 45 : rc.Y = sngY + 29 : rc.Width = 60 : rc.Height = 15
                ' The zip code is split into its first three and next four characters, and the
                ' three phone parts are joined with hyphens.
                DrawText(g, ShopData.Name & vbCrLf & "〒" & Left(ShopData.Zip, 3) & "-" & Mid(ShopData.Zip, 4, 4) & " " & ShopData.Address & vbCrLf & _
                         "TEL: " & ShopData.Tel(0) & "-" & ShopData.Tel(1) & "-" & ShopData.Tel(2), rc, DT_RIGHT)
            End If
        End If

        ' Each font change disposes the old font first, so only the last font created is still
        ' open here.
        MyFont.Dispose()
        MyLinePen.Dispose()
        ' The caller gets the slip count and uses it to know how many pages to request.
        CardDrawDC_Nohin_DOT = shtPages '戻り値
    End Function
End Module
