' Renders one page of a three-copy slip onto a Graphics surface and returns the page count the
' order needs. The same layout is repeated in three columns spaced 99 units apart. A first pass
' over SalesData.Goods counts printed lines, with an entry whose goods-plus-option text is longer
' than 43 by LenApi counting as two, and splits the item list once 20 lines are reached. Item
' rows, discounts, tax totals, footer details, the receipt block and a points notice are then
' drawn through DrawText and DrawStr, using shared module state such as MyFont, MyLinePen, myText
' and the margins. Page 1 of a two-page order jumps to SkipSection, so it gets no totals or
' footer.
Option Strict Off
Option Explicit On
Partial Module tukPrint
    ''' <summary>
    ''' pPage picks the item range to draw. The return value is pShoki, which is 2 when the items
    ''' need a second page and 1 otherwise. It stays 0 when the first goods entry is empty, because
    ''' the counting loop exits before assigning it.
    ''' </summary>
    Function CardDrawDC_Nohin_A4_3(ByVal g As System.Drawing.Graphics, ByVal pPage As Short) As Short

        Dim i As Integer
        Dim j As Short
        Dim k As Short
        ' lKei is the subtotal after discounts, lkei2 is the tax amount, lgoukei is the billed
        ' total, and lOtsuri is a copy of that total used by every amount printed in the footer.
        Dim lKei As Decimal
        Dim lkei2 As Decimal
        Dim lgoukei As Decimal
        Dim lOtsuri As Decimal
        Dim endDate As Date
        ' KankiKey1 counts long rows already drawn on this page and pushes later rows down by one
        ' line each; KankiKey2 counts printed lines in the pagination pass.
        Dim KankiKey1 As Short
        Dim KankiKey2 As Short
        Dim myRectF As RectangleF
        ' Per page, myNt holds the first item index and myPage the last. Index 0 is not used.
        Dim myPage(2) As Short
        Dim myNt(2) As Short
        Dim pShoki As Short
        Dim Sub_na2 As String
        Dim S_goods As String
        Dim pKei As Short
        Dim pRyakuKei As Short

        myRectF = New RectangleF()
        KankiKey1 = 0
        KankiKey2 = 0

        ' Page 1 always starts at item 1. Both pages end at item 50 unless the split below lowers
        ' myPage(1).
        myNt(1) = 1
        myPage(1) = 50
        myPage(2) = 50

        ' Example: with 18 short items and a long item 19, KankiKey2 becomes 19 and then 20 at i =
        ' 19. That sets myPage(1) = 19 and myNt(2) = 20, so page 2 starts at item 20. The first
        ' empty goods entry ends counting.
        For i = 1 To 50
            If SalesData.Goods(i) <> vbNullString Then
                KankiKey2 = KankiKey2 + 1
            Else
                Exit For
            End If
            ' The current language's v_na text is removed from the option before measuring, so
            ' only real option text adds to the length.
            Sub_na2 = Replace(SalesData.MenuSub(i), modLang.v_na(modLang.pshtLANG), "")
            If LenApi(SalesData.Goods(i) & Sub_na2) > 43 Then
                KankiKey2 = KankiKey2 + 1
            End If
            ' pShoki is rewritten to 1 on each pass until the 20-line threshold sets it to 2.
            If KankiKey2 >= 20 Then
                pShoki = 2
                myPage(1) = i
                myNt(2) = i + 1
                Exit For
            Else : pShoki = 1
            End If
        Next i

        FigSet(g)

        If pOtameshi = True Then
            For i = 0 To 2
                g.DrawImage(frmPreview.imgUsa.Image, 13 + 99 * i, 100)
            Next
        End If

        ' MyFont is shared module state. Each size change disposes the previous font before
        ' creating the next one.
        MyFont = New System.Drawing.Font("ＭＳ Ｐゴシック", 16, FontStyle.Regular)

        ' Column 0 gets v_nouhin, column 1 v_haitatsu and column 2 v_uriage, each at X = 58 + 99 *
        ' i.
        For i = 0 To 2
            Select Case i
                Case 0
                    myText = modLang.v_nouhin(modLang.pshtLANG)
                Case 1
                    myText = modLang.v_haitatsu(modLang.pshtLANG)
                Case 2
                    myText = modLang.v_uriage(modLang.pshtLANG)
            End Select
            myRectF.X = sngLeftMargin + 58 + 99 * i
            myRectF.Y = sngTopMargin + 19
            myRectF.Width = 26
            myRectF.Height = 6
            DrawText(g, myText, myRectF, 1)
        Next i

        MyFont.Dispose()
        MyFont = New System.Drawing.Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular)

        ' When Name is empty, NameKana is used, followed by v_sama.
        If CustomerData.Name <> vbNullString Then
            myText = CustomerData.Name & " " & modLang.v_sama(modLang.pshtLANG)
        Else : myText = CustomerData.NameKana & " " & modLang.v_sama(modLang.pshtLANG)
        End If
        For i = 0 To 2
            myRectF.X = sngLeftMargin + 99 * i
            myRectF.Y = sngTopMargin + 10
            myRectF.Width = 65
            myRectF.Height = 5
            DrawText(g, myText, myRectF, 0)
        Next i

        ' The shop name appears only when pPage equals pShoki and the SHOPPRI setting is 0.
        ' GetSetting returns 0 when the setting is unset.
        If pPage = pShoki Then
            myText = ShopData.Name
            myRectF.X = sngLeftMargin + 13
            myRectF.Y = sngTopMargin + 178
            myRectF.Width = 69
            myRectF.Height = 9

            If GetSetting("Deli_taro", "SET", "SHOPPRI", 0) = 0 Then
                DrawText(g, myText, myRectF, 2)
            End If
        End If

        MyFont.Dispose()
        MyFont = New System.Drawing.Font("ＭＳ Ｐゴシック", 9, FontStyle.Regular)

        ' If Sitei matches any entry of v_na in any language, the customer's stored address is
        ' printed; otherwise Sitei itself is printed.
        If Array.IndexOf(modLang.v_na, SalesData.Sitei) <> -1 Then
            myText = CustomerData.ShiKu & CustomerData.Banchi & " " & CustomerData.Building
        Else : myText = SalesData.Sitei
        End If

        For i = 0 To 2
            myRectF.X = sngLeftMargin + 99 * i
            myRectF.Y = sngTopMargin + 18
            myRectF.Width = 56
            myRectF.Height = 9.4
            DrawText(g, myText, myRectF, 0)
        Next i

        myText = SalesData.Tel

        ' The phone number is drawn at a fixed point with DrawStr rather than inside a rectangle.
        For i = 0 To 2
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 2 + 99 * i, sngTopMargin + 14)
        Next i

        ' An empty ShopData.Info is replaced by a single space before drawing.
        If pPage = pShoki Then
            If ShopData.Info <> vbNullString Then
                myText = ShopData.Info
            Else : myText = " "
            End If
            For i = 0 To 2
                myRectF.X = sngLeftMargin + 99 * i
                myRectF.Y = sngTopMargin + 30 + 85
                myRectF.Width = 82
                myRectF.Height = 5
                DrawText(g, myText, myRectF, 0)
            Next i
        End If

        ' The pen is shared by the receipt underlines and the separators after SkipSection. It is
        ' disposed at the end of the function.
        MyLinePen = New Pen(Color.Black, 0.25)

        ' The loop stops at the first zero quantity. Row Y is 37.5 + (k + KankiKey1) * 3.8. For
        ' example, the first row (k = 1) sits at 41.3; if it is long, the second row gets k = 2
        ' and KankiKey1 = 1 and moves to 48.9.
        For j = myNt(pPage) To myPage(pPage)

            If SalesData.Num(j) <> 0 Then
                pKei = pKei + 1
                k = k + 1
                For i = 0 To 2
                    myText = SalesData.Num(j)
                    myRectF.X = sngLeftMargin + 99 * i
                    myRectF.Y = sngTopMargin + 37.5 + (k + KankiKey1) * 3.8
                    myRectF.Width = 8
                    myRectF.Height = 3.5
                    DrawText(g, myText, myRectF, 1)

                    myRectF.X = sngLeftMargin + 10 + 99 * i
                    myRectF.Y = sngTopMargin + 37.5 + (k + KankiKey1) * 3.8
                    myRectF.Width = 59
                    ' The 7.5-high name box spans two 3.8 steps, which matches the extra line
                    ' reserved for long rows.
                    myRectF.Height = 7.5

                    S_goods = SalesData.Goods(j)
                    If Right(S_goods, 1) = "@" Then S_goods = ChrW(&H3000) & S_goods
                    If Right(S_goods, 1) = "@" Then S_goods = Left(S_goods, Len(S_goods) - 1)

                    ' The option is appended in full-width parentheses unless MenuSub equals an
                    ' entry of v_na.
                    If Array.IndexOf(modLang.v_na, SalesData.MenuSub(j)) <> -1 Then
                        myText = S_goods
                    Else : myText = S_goods & "（" & SalesData.MenuSub(j) & "）"
                    End If
                    DrawText(g, myText, myRectF, 0)

                    ' The amount is Money * Num with the v_tuuka prefix. "#,0" groups thousands
                    ' and prints "0" for zero.
                    myText = Format(SalesData.Money(j) * SalesData.Num(j), modLang.v_tuuka(modLang.pshtLANG) & "#,0")
                    myRectF.X = sngLeftMargin + 65.5 + 99 * i
                    myRectF.Y = sngTopMargin + 37.5 + (k + KankiKey1) * 3.8
                    myRectF.Width = 16.5
                    myRectF.Height = 3.5
                    DrawText(g, myText, myRectF, 2)
                Next i
            Else : Exit For
            End If
            ' The long-row check runs after the row is drawn, so only the following rows shift. It
            ' uses the same 43 threshold as the pagination pass, which keeps both passes in step.
            Sub_na2 = Replace(SalesData.MenuSub(j), modLang.v_na(modLang.pshtLANG), "")
            If LenApi(SalesData.Goods(j) & Sub_na2) > 43 Then
                KankiKey1 = KankiKey1 + 1
            End If
        Next j

        ' The discount is drawn only when negative and only on the pPage = pShoki page, one line
        ' below the last item. The percentage is appended when WariPar is positive. Bumping k
        ' afterwards moves the point discount one line lower.
        If SalesData.Wari < 0 And pPage = pShoki Then
            For i = 0 To 2

                If SalesData.WariPar > 0 Then
                    myText = modLang.v_waribiki(modLang.pshtLANG) & "(" & SalesData.WariPar & "%)"
                Else : myText = modLang.v_waribiki(modLang.pshtLANG)
                End If

                myRectF.X = sngLeftMargin + 10 + 99 * i
                myRectF.Y = sngTopMargin + 37.5 + (k + KankiKey1 + 1) * 3.8
                myRectF.Width = 59
                myRectF.Height = 3.5
                DrawText(g, myText, myRectF, 0)

                myText = Format(SalesData.Wari, modLang.v_tuuka(modLang.pshtLANG) & "#,0")
                myRectF.X = sngLeftMargin + 65.5 + 99 * i
                myRectF.Y = sngTopMargin + 37.5 + (k + KankiKey1 + 1) * 3.8
                myRectF.Width = 16.5
                myRectF.Height = 3.5
                DrawText(g, myText, myRectF, 2)
            Next i
            k = k + 1
        End If

        ' The point discount needs no k bump because nothing else is drawn below it.
        If SalesData.WariPo < 0 And pPage = pShoki Then
            For i = 0 To 2

                myText = modLang.v_pwaribiki(modLang.pshtLANG)

                myRectF.X = sngLeftMargin + 10 + 99 * i
                myRectF.Y = sngTopMargin + 37.5 + (k + KankiKey1 + 1) * 3.8
                myRectF.Width = 59
                myRectF.Height = 3.5
                DrawText(g, myText, myRectF, 0)

                myText = Format(SalesData.WariPo, modLang.v_tuuka(modLang.pshtLANG) & "#,0")
                myRectF.X = sngLeftMargin + 65.5 + 99 * i
                myRectF.Y = sngTopMargin + 37.5 + (k + KankiKey1 + 1) * 3.8
                myRectF.Width = 16.5
                myRectF.Height = 3.5
                DrawText(g, myText, myRectF, 2)
            Next i
        End If

        lKei = 0
        pRyakuKei = 0

        ' The subtotal sums all 50 items regardless of which page is being drawn, so both pages
        ' compute the same totals.
        For i = 1 To 50
            lKei = lKei + SalesData.Money(i) * SalesData.Num(i)
        Next i

        ' Total quantity counts only items with a positive price whose name does not end in "@".
        ' Zero-price items and "@" items are left out.
        For i = 1 To 50
            If SalesData.Money(i) > 0 And Right(SalesData.Goods(i), 1) <> "@" Then
                pRyakuKei = pRyakuKei + SalesData.Num(i)
            End If
        Next

        ' Discounts are stored as negative values, so adding them lowers the subtotal. For
        ' example, 3000 + (-300) + (-100) gives 2600.
        lKei = lKei + SalesData.Wari
        lKei = lKei + SalesData.WariPo

        ' When TaxView is 0, tax is added on top: for lKei 1000 at Tax 10, lkei2 is 100 and the
        ' total is 1100. Otherwise tax is extracted from an inclusive price: for 1100 at Tax 10,
        ' Int(1100 * 10 / 110) gives 100 and the total stays 1100.
        If ShopData.TaxView = 0 Then
            lkei2 = Int(lKei * ShopData.Tax / 100)
            lgoukei = lKei + lkei2
        Else
            lkei2 = Int(lKei * (ShopData.Tax / (100 + ShopData.Tax)))
            lgoukei = lKei
        End If

        ' lOtsuri feeds the billed cell, the receipt amount and the GetOtsuriString text.
        lOtsuri = lgoukei

        ' Each column gets gray header boxes at y 36 for quantity, description and amount, just
        ' above the first item row at 41.3.
        For i = 0 To 2

            myRectF.X = sngLeftMargin + 99 * i
            myRectF.Y = sngTopMargin + 36
            myRectF.Width = 8
            myRectF.Height = 4
            g.FillRectangle(Brushes.LightGray, myRectF)

            myRectF.X = sngLeftMargin + 9 + 99 * i
            myRectF.Y = sngTopMargin + 36
            myRectF.Width = 60
            myRectF.Height = 4
            g.FillRectangle(Brushes.LightGray, myRectF)

            myRectF.X = sngLeftMargin + 70 + 99 * i
            myRectF.Y = sngTopMargin + 36
            myRectF.Width = 12
            myRectF.Height = 4
            g.FillRectangle(Brushes.LightGray, myRectF)

            myText = modLang.v_suuryo(modLang.pshtLANG)
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 0.3 + 99 * i, sngTopMargin + 36.5)
            myText = modLang.v_syousai(modLang.pshtLANG)
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 12 + 99 * i, sngTopMargin + 36.5)
            myText = modLang.v_kingaku(modLang.pshtLANG)
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 73 + 99 * i, sngTopMargin + 36.5)

            ' The points bar appears when S_P_Use is "1" and Poi is zero or more. It shows the
            ' accumulated points and the result of modCommon.Point_Sum.
            If ShopData.S_P_Use = "1" And CustomerData.Poi >= 0 Then
                myRectF.X = sngLeftMargin + 99 * i
                myRectF.Y = sngTopMargin + 29.3
                myRectF.Width = 55
                myRectF.Height = 4

                g.FillRectangle(Brushes.LightGray, myRectF)
                myText = modLang.v_ruisekip(modLang.pshtLANG) & ":" & CustomerData.Poi & "、" & modLang.v_kakutokup(modLang.pshtLANG) & ":" & modCommon.Point_Sum()
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 2 + 99 * i, sngTopMargin + 29.8)
            End If
        Next i

        ' The designated time is drawn once, in column 0 only. Values not later than 2002/1/1 are
        ' not printed.
        If SalesData.YoTime > Date.Parse("2002/1/1") Then
            myText = "*" & modLang.v_shiteinitiji(modLang.pshtLANG) & ":" & Format(SalesData.YoTime, "MM/dd HH:mm")
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 48, sngTopMargin + 13.9)
        End If

        ' On page 1 of a two-page order, everything up to SkipSection is skipped: totals, footer
        ' and receipt.
        If pPage = 1 And pShoki = 2 Then
            GoTo SkipSection
        End If

        ' The totals header at y 121 holds four cells: quantity, subtotal, tax and billed amount.
        For i = 0 To 2

            myRectF.X = sngLeftMargin + 20 + 99 * i
            myRectF.Y = sngTopMargin + 121
            myRectF.Width = 8
            myRectF.Height = 4
            g.FillRectangle(Brushes.LightGray, myRectF)

            myRectF.X = sngLeftMargin + 29 + 99 * i
            myRectF.Y = sngTopMargin + 121
            myRectF.Width = 16
            myRectF.Height = 4
            g.FillRectangle(Brushes.LightGray, myRectF)

            myRectF.X = sngLeftMargin + 46 + 99 * i
            myRectF.Y = sngTopMargin + 121
            myRectF.Width = 17
            myRectF.Height = 4
            g.FillRectangle(Brushes.LightGray, myRectF)

            myRectF.X = sngLeftMargin + 65 + 99 * i
            myRectF.Y = sngTopMargin + 121
            myRectF.Width = 17
            myRectF.Height = 4
            g.FillRectangle(Brushes.LightGray, myRectF)

            myText = modLang.v_suuryo(modLang.pshtLANG)
            myRectF.X = sngLeftMargin + 20 + 99 * i
            myRectF.Y = sngTopMargin + 121.5
            myRectF.Width = 8
            myRectF.Height = 3.5
            DrawText(g, myText, myRectF, 2)

            myText = modLang.v_shokei(modLang.pshtLANG)
            myRectF.X = sngLeftMargin + 29 + 99 * i
            myRectF.Y = sngTopMargin + 121.5
            myRectF.Width = 16
            myRectF.Height = 3.5
            DrawText(g, myText, myRectF, 2)

            ' vbFalse is 0, so this is the same test as TaxView = 0. Inclusive tax is shown in
            ' parentheses.
            If ShopData.TaxView = vbFalse Then
                myText = modLang.v_tax(modLang.pshtLANG)
            Else : myText = "(" & modLang.v_tax(modLang.pshtLANG) & ")"
            End If
            myRectF.X = sngLeftMargin + 46.5 + 99 * i
            myRectF.Y = sngTopMargin + 121.5
            myRectF.Width = 16
            myRectF.Height = 3.5
            DrawText(g, myText, myRectF, 2)

            myText = modLang.v_seikyu(modLang.pshtLANG)
            myRectF.X = sngLeftMargin + 65.5 + 99 * i
            myRectF.Y = sngTopMargin + 121.5
            myRectF.Width = 16
            myRectF.Height = 3.5
            DrawText(g, myText, myRectF, 2)
        Next i

        For i = 0 To 2

            ' "#,#" prints nothing for a quantity of 0, unlike the "#,0" used for amounts.
            myText = Format(pRyakuKei, "#,#")
            myRectF.X = sngLeftMargin + 20 + 99 * i
            myRectF.Y = sngTopMargin + 125.8
            myRectF.Width = 8
            myRectF.Height = 3.2
            DrawText(g, myText, myRectF, 1)

            myText = Format(lKei, modLang.v_tuuka(modLang.pshtLANG) & "#,0")
            myRectF.X = sngLeftMargin + 29 + 99 * i
            myRectF.Y = sngTopMargin + 125.8
            myRectF.Width = 15.5
            myRectF.Height = 3.2
            DrawText(g, myText, myRectF, 2)

            If ShopData.TaxView = vbFalse Then
                myText = Format(lkei2, modLang.v_tuuka(modLang.pshtLANG) & "#,0")
            Else : myText = Format(lkei2, "(" & modLang.v_tuuka(modLang.pshtLANG) & "#,0)")
            End If
            myRectF.X = sngLeftMargin + 46 + 99 * i
            myRectF.Y = sngTopMargin + 125.8
            myRectF.Width = 15.5
            myRectF.Height = 3.2
            DrawText(g, myText, myRectF, 2)

            myText = Format(lOtsuri, modLang.v_tuuka(modLang.pshtLANG) & "#,0")
            myRectF.X = sngLeftMargin + 65 + 99 * i
            myRectF.Y = sngTopMargin + 125.8
            myRectF.Width = 16.5
            myRectF.Height = 3.2
            DrawText(g, myText, myRectF, 2)
        Next i

        ' The NOHIN_ETC setting defaults to False. CustomerData.Etc is drawn only in columns 1 and
        ' 2.
        If GetSetting("Deli_taro", "SET", "NOHIN_ETC", False) Then

            For i = 1 To 2

                myText = CustomerData.Etc

                myRectF.X = sngLeftMargin + 99 * i
                myRectF.Y = sngTopMargin + 37.5 + 140
                myRectF.Width = 81.5
                myRectF.Height = 3.5
                DrawText(g, myText, myRectF, 0)
            Next i

        End If

        ' Loops from 1 to 2 fill only columns 1 and 2. Column 0 instead gets the receipt block,
        ' drawn at absolute X positions without the 99 offset.
        For i = 1 To 2
            myRectF.X = sngLeftMargin + 2 + 99 * i
            myRectF.Y = sngTopMargin + 137
            myRectF.Width = 18
            myRectF.Height = 4
            myText = "受付日時："
            DrawText(g, myText, myRectF, 2)

            myText = Format(SalesData.ComeTime, "Long Date") & " " & Format(SalesData.ComeTime, "Short Time")
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 19 + 99 * i, sngTopMargin + 137)
        Next

        For i = 1 To 2
            myRectF.X = sngLeftMargin + 2 + 99 * i
            myRectF.Y = sngTopMargin + 143
            myRectF.Width = 18
            myRectF.Height = 4
            myText = "指定日時："
            DrawText(g, myText, myRectF, 2)

            myText = "■■■ " & Format(SalesData.YoTime, "Long Date") & " " & Format(SalesData.YoTime, "Short Time") & " ■■■"

            ' The label is always drawn, but the date line is hidden when YoTime equals
            ' Date.FromOADate(1).
            If SalesData.YoTime <> Date.FromOADate(1) Then
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 19 + 99 * i, sngTopMargin + 143)
            End If
        Next

        For i = 1 To 2
            myRectF.X = sngLeftMargin + 2 + 99 * i
            myRectF.Y = sngTopMargin + 149
            myRectF.Width = 18
            myRectF.Height = 4
            myText = "担当者："
            DrawText(g, myText, myRectF, 2)
        Next
        ' The staff name is drawn in column 2 only.
        myText = SalesData.StaffOrder
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 19 + 99 * (2), sngTopMargin + 149)

        ' This label is drawn in column 1 only, with no value after it.
        myRectF.X = sngLeftMargin + 2 + 99 * 1
        myRectF.Y = sngTopMargin + 155
        myRectF.Width = 18
        myRectF.Height = 4
        myText = "配達日時："
        DrawText(g, myText, myRectF, 2)

        For i = 1 To 2
            myRectF.X = sngLeftMargin + 2 + 99 * i
            myRectF.Y = sngTopMargin + 161
            myRectF.Width = 18
            myRectF.Height = 4
            myText = "合計数量："
            DrawText(g, myText, myRectF, 2)

            myText = CStr(pRyakuKei)
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 19 + 99 * i, sngTopMargin + 161)
        Next

        ' When Kake is 1, the uncollected-payment banner goes into columns 1 and 2.
        If SalesData.Kake = 1 Then
            For i = 1 To 2
                myRectF.X = sngLeftMargin + 2 + 99 * i
                myRectF.Y = sngTopMargin + 170
                myRectF.Width = 78
                myRectF.Height = 4
                myText = "【******** 掛売り 料金未収 ********】"
                DrawText(g, myText, myRectF, 1)
            Next
        End If

        ' If YoTime falls on today or a later calendar day, its date is shown; otherwise today's
        ' date is shown. Language 1 uses the short form.
        If DateDiff(DateInterval.Day, Date.Parse(Now), SalesData.YoTime) >= 0 Then
            If modLang.pshtLANG = 1 Then
                myText = Format(SalesData.YoTime, "Short Date")
            Else : myText = Format(SalesData.YoTime, "Long Date")
            End If
        Else
            If modLang.pshtLANG = 1 Then
                myText = Format(Now, "Short Date")
            Else : myText = Format(Now, "Long Date")
            End If
        End If
        myRectF.X = sngLeftMargin + 55
        myRectF.Y = sngTopMargin + 137
        myRectF.Width = 27
        myRectF.Height = 4
        DrawText(g, myText, myRectF, 2)

        ' The receipt block needs Kake = 0 and language 0. Its title and addressee appear only
        ' when pPage = pShoki, and the customer name appears only when the RECEIPT setting is "1".
        If SalesData.Kake = 0 Then

            If modLang.pshtLANG = 0 Then

                If pPage = pShoki Then

                    MyFont.Dispose()
                    MyFont = New System.Drawing.Font("ＭＳ Ｐゴシック", 16, FontStyle.Regular)
                    myText = "領収証"
                    DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 10, sngTopMargin + 137)
                    MyFont.Dispose()
                    MyFont = New System.Drawing.Font("ＭＳ Ｐゴシック", 9, FontStyle.Regular)
                    myText = "様"
                    DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 59, sngTopMargin + 147)

                    If GetSetting("Deli_taro", "SET", "RECEIPT", "0") = "1" Then
                        If CustomerData.Name <> vbNullString Then
                            myText = CustomerData.Name
                        Else : myText = CustomerData.NameKana
                        End If
                        myRectF.X = sngLeftMargin + 17
                        myRectF.Y = sngTopMargin + 147
                        myRectF.Width = 41
                        myRectF.Height = 3.3
                        DrawText(g, myText, myRectF, 0)
                    End If
                End If

                MyFont.Dispose()
                MyFont = New System.Drawing.Font("ＭＳ Ｐゴシック", 9, FontStyle.Regular)
                myText = "但し"
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 11, sngTopMargin + 160)
                myText = "上記正に領収いたしました"
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 45, sngTopMargin + 165)
                myText = "担当："
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 10, sngTopMargin + 180)
                myText = "金額"
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 14, sngTopMargin + 154)

                MyFont.Dispose()
                MyFont = New System.Drawing.Font("ＭＳ Ｐゴシック", 12, FontStyle.Bold)
                ' "#,#-" adds a trailing dash. For example, 1100 prints as prefix + "1,100-", and
                ' 0 prints as prefix + "-".
                myText = Format(lOtsuri, modLang.v_tuuka(modLang.pshtLANG) & "#,#" & "-")
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 28, sngTopMargin + 153.6)

                ' These two lines underline the addressee area and the amount.
                g.DrawLine(MyLinePen, sngLeftMargin + 15, sngTopMargin + 151, sngLeftMargin + 63, sngTopMargin + 151)
                g.DrawLine(MyLinePen, sngLeftMargin + 10, sngTopMargin + 158, sngLeftMargin + 65, sngTopMargin + 158)

            End If
        Else
            ' This message appears only when Kake is not 0. With Kake = 0 and a language other
            ' than 0, nothing is drawn in this area.
            myText = "[商品代金は後日、ご清算させていただきます]"
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 20, sngTopMargin + 155)
        End If

        MyFont.Dispose()
        MyFont = New System.Drawing.Font("ＭＳ Ｐゴシック", 9, FontStyle.Regular)

        ' A seven-digit Zip such as "1234567" becomes "〒123-4567". Language 1 prints an empty
        ' string instead.
        If modLang.pshtLANG = 1 Then
            myText = ""
        Else
            myText = "〒" & Left(ShopData.Zip, 3) & "-" & Mid(ShopData.Zip, 4, 4)
        End If
        ' The zip, address and phone lines are each gated on SHOPPRI being 0, like the shop name
        ' above.
        If GetSetting("Deli_taro", "SET", "SHOPPRI", 0) = 0 Then
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 30, sngTopMargin + 170)
        End If

        myText = ShopData.Address
        myRectF.X = sngLeftMargin + 5
        myRectF.Y = sngTopMargin + 174
        myRectF.Width = 77
        myRectF.Height = 3.3
        If GetSetting("Deli_taro", "SET", "SHOPPRI", 0) = 0 Then
            DrawText(g, myText, myRectF, 2)
        End If
        myRectF.X = sngLeftMargin + 50
        myRectF.Y = sngTopMargin + 183
        myRectF.Width = 32
        myRectF.Height = 4

        ' The three parts of ShopData.Tel are joined with hyphens.
        myText = "TEL: " & ShopData.Tel(0) & "-" & ShopData.Tel(1) & "-" & ShopData.Tel(2)
        If GetSetting("Deli_taro", "SET", "SHOPPRI", 0) = 0 Then
            DrawText(g, myText, myRectF, 2)
        End If
        MyFont.Dispose()
        MyFont = New System.Drawing.Font("ＭＳ ゴシック", 8, FontStyle.Regular)
        ' For Kake = 0, each column gets the text from GetOtsuriString for lOtsuri, or from
        ' GetOtsuriString_en when the language is 1.
        If SalesData.Kake = 0 Then
            For i = 0 To 2

                myRectF.X = sngLeftMargin + 99 * i
                myRectF.Y = sngTopMargin + 119.5
                myRectF.Width = 23
                myRectF.Height = 10.5

                If modLang.pshtLANG = 1 Then
                    DrawText(g, GetOtsuriString_en(lOtsuri, True), myRectF, 0)
                Else
                    DrawText(g, GetOtsuriString(lOtsuri, True), myRectF, 0)
                End If
            Next i
        End If

        For i = 0 To 2
            ' The slip number is "No." plus the last four characters of Day plus Skey padded to
            ' three digits, so Skey 7 gives "007". The value left in myText after this loop is
            ' drawn again in column 0 at y 140.
            myText = "No." & Right(SalesData.Day, 4) & Format(SalesData.Skey, "000")
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 67 + 99 * i, sngTopMargin + 10)
        Next i

        myRectF.X = sngLeftMargin + 51.5
        myRectF.Y = sngTopMargin + 140
        myRectF.Width = 30
        myRectF.Height = 5
        DrawText(g, myText, myRectF, 2)

        ' Tno is drawn below the slip number only when it is not empty.
        If ShopData.Tno <> vbNullString Then
            myText = ShopData.Tno
            myRectF.X = sngLeftMargin + 51.5
            myRectF.Y = sngTopMargin + 140 + 3
            myRectF.Width = 30
            myRectF.Height = 5
            DrawText(g, myText, myRectF, 2)
        End If

' Both paths reach this point, so every page gets the separators at y 34.5 and y 131 in all three
' columns.
SkipSection:
        For i = 0 To 2
            g.DrawLine(MyLinePen, sngLeftMargin - 1 + 99 * i, sngTopMargin + 131, sngLeftMargin + 83 + 99 * i, sngTopMargin + 131)
            g.DrawLine(MyLinePen, sngLeftMargin - 1 + 99 * i, sngTopMargin + 34.5F, sngLeftMargin + 83 + 99 * i, sngTopMargin + 34.5F)
        Next i
        MyFont.Dispose()
        MyFont = New System.Drawing.Font("ＭＳ Ｐゴシック", 8, FontStyle.Regular)

        ' The points guide appears only when goods slot 6 is empty, meaning five or fewer items.
        ' It is drawn in column 0 between y 82 and 112.
        If ShopData.S_P_Use = "1" And CustomerData.Poi >= 0 And SalesData.Goods(6) = vbNullString Then

            If CustomerData.Name <> vbNullString Then
                Sub_na2 = CustomerData.Name & " 様"
            Else : Sub_na2 = CustomerData.NameKana & " 様"
            End If
            myText = "★ポイントシステムのご案内★"
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 22, sngTopMargin + 82)

            ' The expiry date is CustomerData.LastDay plus S_Kigen months.
            endDate = DateAdd(DateInterval.Month, CDbl(ShopData.S_Kigen), CustomerData.LastDay)

            With ShopData

                ' The guide combines the earning rate, the redemption rate, the validity period
                ' and the customer's expiry date, separated by vbCrLf line breaks.
                myText = "お買い上げ" & .S_per_En & "円（消費税を除く）ごとに" & .S_Point & "ポイント進呈！" & .S_Point_Back & "ポイントごとに次回お買い上げより" & .S_En_back & "円割引させていただきます。" & vbCrLf _
                     & "注文時にポイント割引を使用する旨をお伝え下さい。" & vbCrLf _
                     & "ポイントの有効期限は、最終ご注文日から" & .S_Kigen & "ヶ月間です。" & vbCrLf _
                     & "最終ご注文日から" & .S_Kigen & "ヶ月間ご利用のない場合は、累積ポイントが無効になります。" & vbCrLf _
                     & Sub_na2 & "の有効期限は" & Format(endDate, "Long Date") & "です。"

            End With

            myRectF.X = sngLeftMargin + 2
            myRectF.Y = sngTopMargin + 86
            myRectF.Width = 78
            myRectF.Height = 26

            DrawText(g, myText, myRectF, 0)

        End If

        ' The shared MyFont and MyLinePen are disposed but stay assigned, so later drawing code
        ' must create new ones before using them.
        MyFont.Dispose()
        MyLinePen.Dispose()

        Return (pShoki)

    End Function
End Module
