' Draws two printed reports a page at a time and returns the total page count, so a print loop can
' call again with the next page number. The credit-totals report sums credit amounts per customer
' over a delivery window and lays 64 customers per page in two columns. The uncollected list turns
' a comma-separated key list into a SQL filter and fetches 50 sales per page with ROW_NUMBER. Both
' methods share module-level state (sqlCom, pRS, MyFont, MyLinePen, myText, shtTotalPage and the
' margins), so they must not run at the same time.
Imports System.Drawing.Printing
Partial Module tukPrint

    Public Structure KakeData
        Dim strday As String
        Dim strMenu As String
        Dim shtNum As Short
        Dim curMoney As Decimal
    End Structure

    ''' <summary>
    ''' Builds the per-customer totals from the database on every call, then draws only the slice
    ''' for pPage (1-based) plus headings, rules and the page counter.
    ''' </summary>
    Public Function CardDrawDC_KakeTotal(ByVal g As Graphics, ByVal pPage As Short) As Short
        Dim strSQL As String
        Dim rect As New RectangleF
        Dim intNumber, intSaleNo As Integer
        Dim x, y As Single
        Dim shtKyu, shtMoji, shtPage() As Short
        Dim shtLoop As Integer
        Dim dctKakedate As Dictionary(Of Integer, Decimal)
        Dim strName2 As Dictionary(Of Integer, String)
        Dim intKey As Integer
        Dim dtS, dtE As DateTime
        MyLinePen = New Pen(Color.Black, 0.25)
        MyFont = New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular)
        dtS = DateTime.Parse(frmKake.lblStart.Text)
        dtE = DateTime.Parse(frmKake.lblEnd.Text)
        ' Start and end pass through GetEiKoe with flags 0 and 1 before being embedded in the SQL
        ' as text.
        dtS = GetEiKoe(dtS, 0)
        dtE = GetEiKoe(dtE, 1)

        ' Keeps sales whose DeliEndTime is within the inclusive range; each row yields one credit
        ' amount, the customer ID and the customer name.
        strSQL = "select Kake.Money, Sales.ID ,Cust.Name  from Kake INNER JOIN Sales ON Kake.day = Sales.Day and kake.SKey = Sales.SKey INNER JOIN Cust ON Sales.ID = Cust.ID where (Sales.DeliEndTime >= '" & dtS & "')and(Sales.DeliEndTime <= '" & dtE & "')"
        sqlCom.CommandText = strSQL

        dctKakedate = New Dictionary(Of Integer, Decimal)
        strName2 = New Dictionary(Of Integer, String)

        Try
            pRS = sqlCom.ExecuteReader
            If pRS.HasRows Then
                Do While pRS.Read()
                    intKey = pRS(1)
                    ' Amounts are summed per customer ID, and the name is stored only on the first
                    ' row seen for that ID.
                    If dctKakedate.ContainsKey(intKey) Then
                        dctKakedate(intKey) += pRS(0)
                    Else
                        dctKakedate.Add(intKey, pRS(0))

                        strName2(intKey) = pRS(2)
                    End If
                Loop
            End If
        Catch ex As Exception
            ' StackFrame(1) appends the calling method's name to the error message.
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
        Finally
            pRS.Close()
        End Try

        intNumber = dctKakedate.Count
        ' 32 rows per column and two columns give 64 customers per page; e.g. 100 customers gives
        ' Int(100/64)+1 = 2 pages, and 0 customers still gives 1 page.
        shtMoji = 32 '行数
        shtTotalPage = Int(intNumber / (shtMoji * 2)) + 1 'ページ数
        ' shtS(p) and shtPage(p) hold the first and last 1-based customer numbers on page p, with
        ' index 0 left at 0 as the seed; for 100 customers, page 1 covers 1–64 and page 2 covers
        ' 65–100.
        Dim shtS(shtTotalPage) As Short
        ReDim shtPage(shtTotalPage)
        For shtLoop = 1 To shtTotalPage 'ページ配列
            shtS(shtLoop) = shtPage(shtLoop - 1) + 1
            If shtLoop = shtTotalPage Then
                shtPage(shtLoop) = intNumber
            Else
                shtPage(shtLoop) = shtPage(shtLoop - 1) + shtMoji * 2
            End If
        Next
        MyFont.Dispose()
        MyFont = New Font("ＭＳ Ｐゴシック", 11, FontStyle.Regular)
        For Each pair In dctKakedate
            intSaleNo += 1
            ' Only customers whose running sequence number falls inside this page's range are
            ' drawn.
            If intSaleNo >= shtS(pPage) And intSaleNo <= shtPage(pPage) Then
                shtKyu += 1
                ' Entries 1–32 go in the left column and 33–64 in the right column, 96 units
                ' further over; each row sits 7 units below the previous, starting 43 below the
                ' top margin.
                If shtKyu > shtMoji Then
                    x = sngLeftMargin + 9 + 96
                    y = sngTopMargin + (7 * ((shtKyu - shtMoji) - 1)) + 43
                Else
                    x = sngLeftMargin + 9
                    y = sngTopMargin + (7 * (shtKyu - 1)) + 43
                End If
                rect.X = x
                rect.Y = y
                rect.Width = 69 'width
                rect.Height = 4 'height
                myText = strName2(pair.Key)
                DrawText(g, myText, rect, 0) 'セル内１行表示
                rect.X = x + 71
                rect.Y = y
                rect.Width = 19 'width
                rect.Height = 4 'height
                ' The escaped backslash prints a literal backslash before the grouped amount; a
                ' total of zero prints only the backslash because # suppresses zero digits.
                myText = Format(pair.Value, "\\#,#")
                DrawText(g, myText, rect, 2) 'セル内１行表示

            End If
        Next
        'ページ
        myText = pPage & "/" & shtTotalPage
        ' Page counter appears as current/total, e.g. 2/3.
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 185, sngTopMargin + 10)
        '発行日
        rect.X = sngLeftMargin + 90
        rect.Y = sngTopMargin + 10
        rect.Width = 85 'width
        rect.Height = 5 'height
        myText = ShopData.Name & "     " & Format(Now, "yyyy/MM/dd")
        DrawText(g, myText, rect, 2) 'セル内１行表示

        '見出し
        MyFont.Dispose()
        MyFont = New Font("ＭＳ Ｐゴシック", 18, FontStyle.Bold)
        myText = "掛売集計表"
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 135, sngTopMargin + 20)
        MyFont.Dispose()
        MyFont = New Font("ＭＳ Ｐゴシック", 14, FontStyle.Bold)
        myText = frmKake.lblDay.Text
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 20, sngTopMargin + 20)
        MyFont.Dispose()
        MyFont = New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular)
        ' Header cells for both columns use the same widths as the data cells (71 for name, 20 for
        ' amount), shifted by the 96-unit column offset.
        For shtLoop = 0 To 1
            rect.X = sngLeftMargin + 8 + (96 * shtLoop)
            rect.Y = sngTopMargin + 36
            rect.Width = 71
            rect.Height = 4
            g.FillRectangle(Brushes.LightGray, rect)
            rect.X = sngLeftMargin + 80 + (96 * shtLoop)
            rect.Y = sngTopMargin + 36
            rect.Width = 20
            rect.Height = 4
            g.FillRectangle(Brushes.LightGray, rect)
            myText = "顧客名"
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 10 + (96 * shtLoop), sngTopMargin + 36.3)
            myText = "合計額"
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 87.8 + (96 * shtLoop), sngTopMargin + 36.3)
        Next
        ' Horizontal rules at 14 and 33, a vertical divider at 102 between the columns, and a
        ' bottom rule at 275.
        g.DrawLine(MyLinePen, sngLeftMargin + 8, sngTopMargin + 14, sngLeftMargin + 196, sngTopMargin + 14) '罫線
        g.DrawLine(MyLinePen, sngLeftMargin + 8, sngTopMargin + 33, sngLeftMargin + 196, sngTopMargin + 33) '罫線
        g.DrawLine(MyLinePen, sngLeftMargin + 102, sngTopMargin + 33, sngLeftMargin + 102, sngTopMargin + 275) '罫線
        g.DrawLine(MyLinePen, sngLeftMargin + 8, sngTopMargin + 275, sngLeftMargin + 196, sngTopMargin + 275) '罫線

        ' These objects were created in this call; the shared fields still refer to them after
        ' disposal.
        MyFont.Dispose()
        MyLinePen.Dispose()

        Return shtTotalPage

    End Function

    ''' <summary>
    ''' Draws page pPage of the uncollected-sales list chosen by pstrOkeList and returns the page
    ''' count.
    ''' </summary>
    Public Function CardDrawDC_OKE_LIST(ByVal g As Graphics, ByVal pPage As Short) As Short

        Dim rect As New RectangleF
        Dim shtLine As Short


        Dim strTBL As String
        Dim strSQL As String
        Dim strName, strDate As String
        Dim i As Integer
        Dim strSplit() As String
        Dim w_sKey As Integer
        Dim shtTotal As Short '総レコード数
        Dim shtPageLine As Short '1ページにつきの行数
        MyLinePen = New Pen(Color.Black, 0.25)
        shtLine = 0
        shtPageLine = 50  ''１ページ50行にする

        Dim strWhere As String
        strWhere = Nothing
        shtTotal = 0

        ' Each non-empty entry holds an 8-character Day followed by the SKey; e.g. an entry whose
        ' text from position 9 on is 12 yields SKey 12.
        strSplit = Split(pstrOkeList, ",")
        For i = 0 To UBound(strSplit)
            If strSplit(i) <> Nothing Then
                strDate = Left(strSplit(i), 8)
                w_sKey = Mid(strSplit(i), 9)

                ' Day is quoted with apostrophes doubled, while SKey is inserted as an integer;
                ' every condition ends in "or".
                strWhere = strWhere & "((Day = '" & strDate.Replace("'", "''") & "')and(SKey = " & w_sKey & "))or"
                shtTotal += 1
            End If
        Next
        ' Removes the trailing "or"; if no non-empty entry was found, Len is 0 and Left receives
        ' -2, which raises an exception.
        strWhere = Left(strWhere, Len(strWhere) - 2)
        ' 50 lines per page; e.g. 120 entries gives Int(2.4)+1 = 3 pages.
        shtTotalPage = Int(shtTotal / shtPageLine) + 1
        MyFont = New Font("ＭＳ Ｐゴシック", 12, FontStyle.Bold)
        myText = "未回収リスト  (" & shtTotal & "件)"
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 10, sngTopMargin + 8)
        MyFont.Dispose()
        MyFont = New Font("ＭＳ Ｐゴシック", 11, FontStyle.Regular)
        myText = Format(Now, "yyyy/MM/dd(ddd) HH:mm") & " 現在           " & pPage & "/" & shtTotalPage
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 125, sngTopMargin + 8)
        myText = "配達完了日時"
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 10, sngTopMargin + 18)
        myText = "顧客名"
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 41, sngTopMargin + 18)
        myText = "電話番号"
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 82, sngTopMargin + 18)
        myText = "住所"
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 108, sngTopMargin + 18)

        strTBL = "Sales INNER JOIN Cust ON Sales.ID = Cust.ID"
        ' Matching sales are numbered in Day, SKey order, aliased as Sales and joined to Cust;
        ' page 2 keeps rows 51 to 100.
        strSQL = "SELECT * FROM (SELECT ROW_NUMBER() OVER(ORDER BY Day,Skey) AS rownum,* FROM Sales WHERE" & strWhere & ") AS " & strTBL & " WHERE rownum BETWEEN " & shtPageLine * (pPage - 1) + 1 & " AND " & shtPageLine * pPage & " ORDER BY Day,Skey"

        sqlCom.CommandText = strSQL

        Try
            pRS = sqlCom.ExecuteReader
            If pRS.HasRows Then
                Do While pRS.Read()
                    ' Row position is counted within this page, so the first row lands 23 units
                    ' below the top margin and each further row 5 units lower.
                    shtLine += 1
                    ' Falls back to the first 20 characters of NameKana when Name is empty;
                    ' otherwise Name is cut to VERTRES characters.
                    If pRS("Name") = Nothing Then
                        strName = Left(pRS("NameKana"), 20) & " 様"
                    Else
                        strName = Left(pRS("Name"), VERTRES) & " 様"
                    End If
                    myText = Format(pRS("DeliEndTime"), "MM/dd (ddd) HH:mm") & "  " & strName
                    DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 10, sngTopMargin + (shtLine * 5) + 18)
                    myText = pRS("Tel")
                    DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 82, sngTopMargin + (shtLine * 5) + 18)
                    ' The address is the three address columns joined with no separator.
                    myText = pRS("ShiKu") & pRS("Banchi") & pRS("Building")
                    DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 107, sngTopMargin + (shtLine * 5) + 18)
                Loop
            End If
        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
        Finally
            pRS.Close()
        End Try
        ' Single rule under the column headings.
        g.DrawLine(MyLinePen, sngLeftMargin + 8, sngTopMargin + 22, sngLeftMargin + 196, sngTopMargin + 22) '罫線

        MyFont.Dispose()
        MyLinePen.Dispose()
        Return shtTotalPage
    End Function

End Module
