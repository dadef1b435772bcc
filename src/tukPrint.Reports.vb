' Draws one page of one of several reports onto a Graphics surface: the day's in/out totals, DM
' address labels, per-customer letters, a product sales summary and a per-staff sales list. Each
' function takes a page number and recomputes the report's total page count from an open form's
' ListView or DataGridView. It stores that count in the shared shtTotalPage, draws only the rows
' that fall on the requested page, and returns the count. Totals blocks are drawn only when the
' requested page equals that count. All functions share the module-level MyFont, MyLinePen, myText
' and margins, and send text through DrawStr (drawn at a point) and DrawText (drawn into a
' rectangle with an alignment code). Because data is read straight from form controls, those forms
' must be filled before any page is drawn.
Imports System.Drawing.Text
Imports System.Drawing.Printing
Partial Module tukPrint

#Region "40　入出金集計"

    '*******************************************************************************
    '　機能：入出金集計のカード描画 (Out In)
    '　引数： pshtPage   : ページ番号
    '　戻値：総ページ数
    '*******************************************************************************
    Public Function CardDrawDC_InOut(ByVal g As System.Drawing.Graphics, ByVal pshtPage As Short) As Short
        ' The outgoing list (oList) and incoming list (iList) print side by side in two columns 95
        ' units apart. Both use the same 35-rows-per-page limit, so the longer list decides the
        ' page count.
        Dim iList As ListView
        Dim oList As ListView
        Dim shtList As Integer
        Dim sngCC As Single
        Dim sngRR As Single
        ' Rows per column per page. With a 5.5 pitch starting at 25.5 below the top margin, row 35
        ' sits at 212.5 and ends at 217, just above the rule at 219 that opens the totals block.
        Const LIMITLINE_FIRST As Integer = 35

        'オブジェクト定義
        Dim rcF As New RectangleF

        'ペンを定義
        MyLinePen = New Pen(Color.Black, 0.25)
        oList = frmOutTotal.lsvOutTotal
        iList = frmOutTotal.lsvInTotal

        'ページ設定
        Dim shtT As Short
        Dim shtL As Short
        Dim i As Integer
        Dim s As Integer
        Dim len As Short

        '最大行数セット
        If oList.Items.Count() > iList.Items.Count Then
            shtList = oList.Items.Count
        Else
            shtList = iList.Items.Count
        End If

        len = LIMITLINE_FIRST
        ' Ceiling division: 70 rows gives 70 Mod 35 = 0, so 70/35 = 2 pages; 71 rows gives 71\35+1
        ' = 3. Both IIf branches are evaluated. When both lists are empty the total is 0, so the
        ' last-page totals block below is not drawn.
        shtTotalPage = IIf(shtList Mod len = 0, shtList / len, (shtList \ len) + 1)

        'タイトル
        MyFont = New Font("ＭＳ Ｐゴシック", 14, FontStyle.Bold)
        myText = "入出金集計 " & frmOutTotal.lblDay.Text
        DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 10, sngTopMargin + 10)

        'ページ数
        myText = pshtPage & "/" & shtTotalPage
        ' Drawn in the 14pt bold title font, for example "2/3".
        DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 180, sngTopMargin + 10)

        '項目名
        MyFont.Dispose()
        MyFont = New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular)
        ' s=0 draws the outgoing headers in the left column and s=1 the incoming ones shifted 95
        ' to the right; only the amount caption differs.
        For s = 0 To 1
            '分類
            myText = "分類"
            DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 10 + 95 * (s), sngTopMargin + 17)
            '項目
            myText = "項目"
            DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 30 + 95 * (s), sngTopMargin + 17)
            '金額
            If s = 0 Then
                myText = "出金金額"
            Else
                myText = "入金金額"
            End If
            DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 85 + 95 * (s), sngTopMargin + 17)
        Next s

        '左項目開始
        shtL = 0
        ' Row numbers are 1-based and read through i-1: page 2 covers rows 36 to 70, which are
        ' Items(35) to Items(69).
        shtT = len * (pshtPage - 1) + 1
        Dim e As Short = len * pshtPage
        For i = shtT To e
            ' Each column stops when its own list runs out, so the shorter list leaves its column
            ' blank on later pages.
            If i > oList.Items.Count Then Exit For
            shtL = shtL + 1
            sngCC = sngLeftMargin + 10
            ' shtL counts rows printed on this page, so y = top + 5.5*shtL + 20; the first row
            ' lands at 25.5.
            sngRR = sngTopMargin + (5.5 * shtL) + 20
            rcF.X = sngCC
            rcF.Y = sngRR
            rcF.Width = 25
            rcF.Height = 4.5
            myText = Left(oList.Items(i - 1).Text, VERTRES)  'VERTRES = 10
            DrawText(g, myText, rcF, 0)

            rcF.X = sngCC + 20
            rcF.Y = sngRR
            rcF.Width = 50
            rcF.Height = 4.5
            ' Column 1 of each item holds the entry name and column 2 its amount.
            myText = Left(oList.Items(i - 1).SubItems(1).Text, 15)  '項目は15文字までで制限 
            DrawText(g, myText, rcF, 0)

            rcF.X = sngCC + 70
            rcF.Y = sngRR
            rcF.Width = 17
            rcF.Height = 4.5
            myText = oList.Items(i - 1).SubItems(2).Text
            ' The last DrawText argument is 2 for amount cells and 0 for text cells, a pattern
            ' every report in this module follows.
            DrawText(g, myText, rcF, 2)

        Next i

        '右項目開始
        shtL = 0
        shtT = len * (pshtPage - 1) + 1
        Dim S2 As Short = len * pshtPage
        For i = shtT To S2
            If i > iList.Items.Count Then Exit For
            shtL = shtL + 1
            sngCC = sngLeftMargin + 10 + 95
            sngRR = sngTopMargin + (5.5 * shtL) + 20
            rcF.X = sngCC
            rcF.Y = sngRR
            rcF.Width = 25
            rcF.Height = 4.5
            myText = Left(iList.Items(i - 1).Text, VERTRES)  'VERTRES = 10
            DrawText(g, myText, rcF, 0)

            rcF.X = sngCC + 20
            rcF.Y = sngRR
            rcF.Width = 50
            rcF.Height = 4.5
            myText = Left(iList.Items(i - 1).SubItems(1).Text, 15)  '項目は15文字までで制限 
            DrawText(g, myText, rcF, 0)

            rcF.X = sngCC + 70
            rcF.Y = sngRR
            rcF.Width = 17
            rcF.Height = 4.5
            myText = iList.Items(i - 1).SubItems(2).Text
            DrawText(g, myText, rcF, 2)
        Next i

        ' Totals are taken as already-formatted text from frmOutTotal labels rather than summed
        ' here, and appear only on the last page.
        If pshtPage = shtTotalPage Then

            '出金集計仕入
            myText = "仕入れ合計"
            DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 20, sngTopMargin + 220)
            '経費合計
            myText = "経費合計"
            DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 20, sngTopMargin + 226)
            myText = "出金合計"
            DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 25, sngTopMargin + 232)

            ' Left-side amounts go in 35-wide rectangles from x 50, so their right edges line up
            ' at x 85.
            With rcF
                .X = sngLeftMargin + 50
                .Y = sngTopMargin + 220
                .Width = 35
                .Height = 4.5
            End With
            myText = frmOutTotal.lblOutShi.Text
            DrawText(g, myText, rcF, 2)
            With rcF
                .X = sngLeftMargin + 50
                .Y = sngTopMargin + 226
                .Width = 35
                .Height = 4.5
            End With
            myText = frmOutTotal.lblOutKei.Text
            DrawText(g, myText, rcF, 2)
            With rcF
                .X = sngLeftMargin + 50
                .Y = sngTopMargin + 232
                .Width = 35
                .Height = 4.5
            End With
            myText = frmOutTotal.lblOutTotal.Text
            DrawText(g, myText, rcF, 2)

            '入金集計売上
            myText = "その他合計"
            DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 20 + 95, sngTopMargin + 220)
            myText = "入金合計"
            DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 25 + 95, sngTopMargin + 232)
            myText = "店頭売上"
            DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 20 + 95, sngTopMargin + 240)
            myText = "配達売上"
            DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 20 + 95, sngTopMargin + 246)
            myText = "売上合計"
            DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 25 + 95, sngTopMargin + 252)

            ' Right-side amounts all start at x 155, one row per caption drawn above, at the same
            ' y offsets 220 to 252.
            With rcF
                .X = sngLeftMargin + 155
                .Y = sngTopMargin + 220
                .Width = 35
                .Height = 4.5
            End With
            myText = frmOutTotal.lblInEtc.Text
            DrawText(g, myText, rcF, 2)
            With rcF
                .X = sngLeftMargin + 155
                .Y = sngTopMargin + 232
                .Width = 25
                .Height = 4.5
            End With
            myText = frmOutTotal.lblInTotal.Text
            DrawText(g, myText, rcF, 2)
            With rcF
                .X = sngLeftMargin + 155
                .Y = sngTopMargin + 240
                .Width = 25
                .Height = 4.5
            End With
            myText = frmOutTotal.lblUri.Text
            DrawText(g, myText, rcF, 2)
            With rcF
                .X = sngLeftMargin + 155
                .Y = sngTopMargin + 246
                .Width = 25
                .Height = 4.5
            End With
            myText = frmOutTotal.lblHai.Text
            DrawText(g, myText, rcF, 2)
            With rcF
                .X = sngLeftMargin + 155
                .Y = sngTopMargin + 252
                .Width = 25
                .Height = 4.5
            End With
            myText = frmOutTotal.lblUriTotal.Text
            DrawText(g, myText, rcF, 2)

            '荒利
            myText = "荒利"
            DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 30, sngTopMargin + 260)
            ' Gross profit and its percentage are joined with two full-width spaces and drawn as a
            ' single string.
            myText = frmOutTotal.lblAra.Text & "　　" & frmOutTotal.lblAraPa.Text
            DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 50, sngTopMargin + 260)
        End If

        'サイドライン
        g.DrawLine(MyLinePen, sngLeftMargin + 8, sngTopMargin + 21, sngLeftMargin + 196, sngTopMargin + 21)
        g.DrawLine(MyLinePen, sngLeftMargin + 8, sngTopMargin + 219, sngLeftMargin + 196, sngTopMargin + 219)
        g.DrawLine(MyLinePen, sngLeftMargin + 8, sngTopMargin + 231, sngLeftMargin + 196, sngTopMargin + 231)
        g.DrawLine(MyLinePen, sngLeftMargin + 8, sngTopMargin + 239, sngLeftMargin + 196, sngTopMargin + 239)
        g.DrawLine(MyLinePen, sngLeftMargin + 8, sngTopMargin + 251, sngLeftMargin + 196, sngTopMargin + 251)
        g.DrawLine(MyLinePen, sngLeftMargin + 8, sngTopMargin + 259, sngLeftMargin + 196, sngTopMargin + 259)
        ' The vertical rule at x 102 falls in the gap between the left column (ending near 97) and
        ' the right column (starting at 105).
        g.DrawLine(MyLinePen, sngLeftMargin + 102, sngTopMargin + 17, sngLeftMargin + 102, sngTopMargin + 259)


        ' Both shared objects are left disposed. Each function in this module creates a fresh
        ' MyFont before drawing.
        MyFont.Dispose()
        MyLinePen.Dispose()
        Return shtTotalPage

    End Function

#End Region

#Region "55　DM"

    '*******************************************************************************
    '　機能：DM一括印刷のカード描画 CardDrawDC_DM()   
    '　引数： pPage   : ページ番号
    '　戻値：総ページ数
    '*******************************************************************************
    Public Function CardDrawDC_DM(ByVal g As System.Drawing.Graphics, ByVal pPage As Short) As Short

        ' Prints address labels in a grid of m_n rows by 3 columns per sheet, one customer per
        ' cell. Customers are taken in grid-row order from frmDM.dgvList.
        Dim total As Integer
        Dim sngX0 As Single, sngY0 As Single
        Dim page2 As Short
        Dim sngCC As Single, sngRR As Single, sngWW As Single, sngHH As Single, sngUU As Single
        Dim s As Integer, r As Short
        Dim t As Short
        Dim strName As String
        Dim ss() As String

        Dim rcF As New RectangleF

        Dim m_n As Short
        ' Label rows per sheet come from the user's settings under Deli_taro/PAPER. A missing
        ' setting makes CShort of the empty default throw, and a value of 0 makes the Mod below
        ' divide by zero.
        m_n = CShort(GetSetting("Deli_taro", "PAPER", "TATE", ""))
        page2 = m_n * 3

        'ページ設定
        total = frmDM.dgvList.Rows.Count
        ' For example, 8 rows give 24 labels per page, and 50 customers give 50\24+1 = 3 pages.
        shtTotalPage = IIf(total Mod page2 = 0, (total / page2), (total \ page2) + 1)

        ' The first label's top and left offsets and each cell's pitch all come from settings.
        ' Unlike the other reports, this layout ignores sngLeftMargin and sngTopMargin.
        sngUU = CSng(GetSetting("Deli_taro", "PAPER", "UP", ""))
        sngY0 = sngUU
        sngX0 = CSng(GetSetting("Deli_taro", "PAPER", "LEFT", ""))
        sngWW = CSng(GetSetting("Deli_taro", "PAPER", "WIDTH", ""))
        sngHH = CSng(GetSetting("Deli_taro", "PAPER", "HEIGHT", ""))

        MyFont = New Font("ＭＳ Ｐゴシック", 9, FontStyle.Regular)

        ' cls is assigned from the shared CustomerData, and its fields are read after each GetData
        ' call on CustomerData. Setting it to Nothing at the end clears only this local.
        Dim cls As clsCust = CustomerData

        For s = 1 To m_n
            For r = 1 To 3
                '印刷位置XY
                t = ((pPage - 1) * page2) + (s - 1) * 3 + r
                ' This exits only the r loop. The s loop keeps running, but every later t is
                ' larger still, so nothing more is drawn.
                If t > total Then
                    Exit For
                End If
                ' Grid column 1 holds the customer ID. CurrentID is shared, so it still holds the
                ' last printed customer after this call.
                CurrentID = frmDM.dgvList(1, t - 1).Value
                CustomerData.GetData(CurrentID)

                ' Text is inset 5 from the cell's left and top edges. A width of WW-10 leaves 5 on
                ' each side, and the height is fixed at 30.
                sngCC = sngX0 + (r - 1) * sngWW + 5
                sngRR = sngY0 + (s - 1) * sngHH + 5

                rcF.X = sngCC
                rcF.Y = sngRR
                rcF.Width = sngWW - 10
                rcF.Height = 30
                ' An empty name falls back to the kana reading, the same rule the letter uses.
                If cls.Name = vbNullString Then
                    strName = cls.NameKana
                Else
                    strName = cls.Name
                End If
                ' The zip is split into its first 3 and last 4 characters, so "1234567" prints as
                ' "〒123-4567". Then come the address, the building indented by a full-width space,
                ' a blank line, and the name with 様 and the ID padded to five digits (42 becomes
                ' [00042]).
                ss = New String() {"〒", Left(cls.Zip, 3), "-", Right(cls.Zip, 4), vbCrLf, cls.ShiKu, cls.Banchi, vbCrLf & "　", cls.Building, vbCrLf & vbCrLf, strName, " 様 [", Format(cls.ID, "00000"), "]"}
                myText = String.Concat(ss)

                DrawText(g, myText, rcF, 0)

            Next r
        Next s
        cls = Nothing

        MyFont.Dispose()
        Return shtTotalPage

    End Function

    '*******************************************************************************
    '　機能：顧客台帳レタープリント用のカード描画   CardDrawDC_Letter   
    '　引数： pPage   : ページ番号
    '　戻値：総ページ数
    '*******************************************************************************
    Public Function CardDrawDC_Letter(ByVal g As System.Drawing.Graphics, ByVal pPage As Short) As Short

        ' Prints one customer per page. The page count is the number of rows in frmDM.dgvList, and
        ' page n reads row n-1.
        Dim rcF As New RectangleF

        shtTotalPage = frmDM.dgvList.Rows.Count

        Dim strName As String
        Dim cls As clsCust = CustomerData
        CurrentID = frmDM.dgvList(1, pPage - 1).Value
        ' Loads the customer whose ID is in grid column 1, the same lookup the label sheet uses.
        CustomerData.GetData(CurrentID)

        'ここから印刷処理 

        MyFont = New Font("ＭＳ Ｐゴシック", 12, FontStyle.Regular)
        myText = "〒" & Left(cls.Zip, 3) & "-" & Right(cls.Zip, 4)
        DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 15, sngTopMargin + 50)

        ' The address wraps inside a 73×33 rectangle, with ShiKu and Banchi on the first line and
        ' Building after a line break.
        rcF.X = sngLeftMargin + 17
        rcF.Y = sngTopMargin + 57
        rcF.Width = 73
        rcF.Height = 33
        myText = cls.ShiKu & cls.Banchi & vbNewLine & cls.Building
        DrawText(g, myText, rcF, 0)

        ' Each font is disposed before the next is made: 14pt for the name, then 8pt for the ID,
        ' which sits to the right below the name.
        MyFont.Dispose()
        MyFont = New Font("ＭＳ Ｐゴシック", 14, FontStyle.Regular)
        If cls.Name = vbNullString Then
            strName = cls.NameKana
        Else
            strName = cls.Name
        End If
        myText = strName & "　様"
        DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 20, sngTopMargin + 68)

        MyFont.Dispose()
        MyFont = New Font("ＭＳ Ｐゴシック", 8, FontStyle.Regular)
        myText = Format(cls.ID, "00000")
        DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 78, sngTopMargin + 76)

        cls = Nothing
        MyFont.Dispose()
        Return shtTotalPage

    End Function

#End Region


#Region "71　売上集計メニュー"

    '*******************************************************************************
    '　機能：売上集計のカード描画  CardDrawDC_SK   
    '　引数： pPage   : ページ番号
    '　戻値：総ページ数
    '*******************************************************************************
    Public Function CardDrawDC_SK(ByVal g As System.Drawing.Graphics, ByVal pPage As Short) As Short

        ' Product rows fill two columns by alternating between them. A summary table from
        ' frmSalesM.lsvTotal is added on the last page.
        Dim Mylist As ListView   'リストをセット
        Dim shtList As Short
        ' Items per page, laid out as 46 lines of left/right pairs. The value must stay even so
        ' that every page starts in the left column (see the parity test below).
        Const LIMITLINE_FIRST As Short = 92   '37,77,92

        'オブジェクト定義
        Dim rcF As New RectangleF

        'ペンを定義
        MyLinePen = New Pen(Color.Black, 0.25)
        Mylist = frmSalesM.lsvM

        'タイトルなど
        Dim sngCC As Single, sngRR As Single        'ページ設定
        Dim shtL As Short, shtT As Short             '明細
        Dim i As Integer

        'ページ設定
        shtList = Mylist.Items.Count
        Dim shtLen As Short = LIMITLINE_FIRST
        ' Ceiling division as in the in/out report: 93 items give 93\92+1 = 2 pages.
        shtTotalPage = IIf(shtList Mod shtLen = 0, (shtList / shtLen), (shtList \ shtLen) + 1)

        'タイトル表示
        MyFont = New Font("ＭＳ Ｐゴシック", 14, FontStyle.Bold)
        myText = frmSalesM.Text
        DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 10, sngTopMargin + 10)

        'ページ数表示
        myText = pPage & "/" & shtTotalPage
        DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 180, sngTopMargin + 10)

        '項目名
        MyFont.Dispose()
        MyFont = New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular)
        ' Headers are drawn for both halves, offset 95, matching where even and odd items land.
        For i = 0 To 1
            '商品名
            myText = "商品名"
            DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 13 + 95 * (i), sngTopMargin + 17)
            '数量
            myText = "数量"
            DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 53 + 95 * (i), sngTopMargin + 17)
            '単価
            myText = "単価"
            DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 64 + 95 * (i), sngTopMargin + 17)
            '小計
            myText = "小計"
            DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 81 + 95 * (i), sngTopMargin + 17)
            '割合
            myText = "割合"
            DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 92.5 + 95 * (i), sngTopMargin + 17)
        Next i

        '明細
        shtL = 0
        ' Indexes are 0-based here, unlike the in/out report: page 2 covers items 92 to 183.
        shtT = shtLen * (pPage - 1)
        Dim shtL1 As Short = shtLen * pPage - 1
        For i = shtT To shtL1
            If i > Mylist.Items.Count - 1 Then Exit For
            ' The first item with an empty name ends the page's details, and any items after it on
            ' that page are skipped.
            If Mylist.Items(i).Text = vbNullString Then Exit For
            shtL = shtL + 1
            ' The parity of the absolute index picks the column: even goes left, odd goes right on
            ' the previous line (shtL-1). For example, i=0 gives y 22.3 on the left, i=1 gives
            ' 22.3 on the right, and i=2 gives 26.9 on the left. The last pair (shtL 91 and 92)
            ' sits at 229.3 and ends at 232.9, before the rule at 234.
            If i Mod 2 = 0 Then
                sngCC = sngLeftMargin + 10
                sngRR = sngTopMargin + (2.3 * shtL) + 20
            Else
                sngCC = sngLeftMargin + 105
                sngRR = sngTopMargin + (2.3 * (shtL - 1)) + 20
            End If
            rcF.X = sngCC
            rcF.Y = sngRR
            rcF.Width = 46
            rcF.Height = 3.6
            myText = Mylist.Items(i).Text
            ' Names longer than 14 characters are cut to 14 and given "..." so they fit the
            ' 46-wide cell.
            If Len(myText) > 14 Then myText = Left(myText, 14) & "..."
            DrawText(g, myText, rcF, 0)

            rcF.X = sngCC + 40
            rcF.Y = sngRR
            rcF.Width = 10
            rcF.Height = 3.6
            myText = Mylist.Items(i).SubItems(1).Text
            DrawText(g, myText, rcF, 2)

            rcF.X = sngCC + 49
            rcF.Y = sngRR
            rcF.Width = 13
            rcF.Height = 3.6
            myText = Mylist.Items(i).SubItems(2).Text
            DrawText(g, myText, rcF, 2)

            rcF.X = sngCC + 61
            rcF.Y = sngRR
            rcF.Width = 18.5
            rcF.Height = 3.6
            myText = Mylist.Items(i).SubItems(3).Text
            DrawText(g, myText, rcF, 2)

            rcF.X = sngCC + 71
            rcF.Y = sngRR
            rcF.Width = 20
            rcF.Height = 3.6
            myText = Mylist.Items(i).SubItems(4).Text
            DrawText(g, myText, rcF, 2)

        Next i

        '合計
        If pPage = shtTotalPage Then

            '項目
            '区分
            myText = "区分"
            DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 10, sngTopMargin + 240)
            '件数
            myText = "件数"
            DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 40, sngTopMargin + 240)
            '数量
            myText = "数量"
            DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 60, sngTopMargin + 240)
            '売上合計
            myText = "売上合計"
            DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 83, sngTopMargin + 240)
            '消費税
            If ShopData.TaxView = 0 Then    'NetSales
                myText = "消費税"
                DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 108, sngTopMargin + 240)
            Else
                myText = "（うち消費税等）"
                DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 103, sngTopMargin + 240)
            End If
            '税込合計
            If ShopData.TaxView = 0 Then
                myText = "税込合計"
            Else
                myText = "税抜合計"
            End If
            DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 132, sngTopMargin + 240)
            '客単価
            myText = "客単価"
            DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 157, sngTopMargin + 240)
            '税込客単価
            If ShopData.TaxView = 0 Then
                myText = "税込客単価"
            Else
                myText = "税抜客単価"
            End If
            DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 175, sngTopMargin + 240)

            '集計データのセット
            Mylist = frmSalesM.lsvTotal
            For i = 1 To 5
                ' The five summary rows sit at y 245.5 to 263.5, below the rule at 244 under the
                ' summary captions.
                sngRR = sngTopMargin + 241 + 4.5 * i
                '区分
                myText = Mylist.Items(i - 1).Text
                DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 10, sngRR)
                '件数
                rcF.X = sngLeftMargin + 20
                rcF.Y = sngRR
                rcF.Width = 28
                rcF.Height = 4.5
                myText = Mylist.Items(i - 1).SubItems(1).Text
                DrawText(g, myText, rcF, 2)
                '数量
                rcF.X = sngLeftMargin + 49
                rcF.Y = sngRR
                rcF.Width = 19
                rcF.Height = 4.5
                myText = Mylist.Items(i - 1).SubItems(2).Text
                DrawText(g, myText, rcF, 2)
                '売上合計
                rcF.X = sngLeftMargin + 70
                rcF.Y = sngRR
                rcF.Width = 28
                rcF.Height = 4.5
                myText = Mylist.Items(i - 1).SubItems(3).Text
                DrawText(g, myText, rcF, 2)
                '消費税
                rcF.X = sngLeftMargin + 107
                rcF.Y = sngRR
                rcF.Width = 19
                rcF.Height = 4.5
                myText = Mylist.Items(i - 1).SubItems(4).Text
                DrawText(g, myText, rcF, 2)
                '税込or税抜合計
                rcF.X = sngLeftMargin + 120
                rcF.Y = sngRR
                rcF.Width = 27
                rcF.Height = 4.5
                myText = Mylist.Items(i - 1).SubItems(5).Text
                DrawText(g, myText, rcF, 2)
                '客単価
                rcF.X = sngLeftMargin + 148
                rcF.Y = sngRR
                rcF.Width = 21
                rcF.Height = 4.5
                myText = Mylist.Items(i - 1).SubItems(6).Text
                DrawText(g, myText, rcF, 2)
                '税込or税抜客単価
                rcF.X = sngLeftMargin + 170
                rcF.Y = sngRR
                rcF.Width = 24
                rcF.Height = 4.5
                myText = Mylist.Items(i - 1).SubItems(7).Text
                DrawText(g, myText, rcF, 2)

            Next i

        End If

        'サイドライン
        g.DrawLine(MyLinePen, sngLeftMargin + 8, sngTopMargin + 244, sngLeftMargin + 196, sngTopMargin + 244)
        g.DrawLine(MyLinePen, sngLeftMargin + 8, sngTopMargin + 21, sngLeftMargin + 196, sngTopMargin + 21)
        g.DrawLine(MyLinePen, sngLeftMargin + 8, sngTopMargin + 234, sngLeftMargin + 196, sngTopMargin + 234)
        g.DrawLine(MyLinePen, sngLeftMargin + 102, sngTopMargin + 17, sngLeftMargin + 102, sngTopMargin + 236)

        MyFont.Dispose()
        MyLinePen.Dispose()

        Return shtTotalPage

    End Function

    '*******************************************************************************
    '　機能：スタッフ別売上集計のカード描画  CardDrawDC_SS   
    '　引数： pPage   : ページ番号
    '　戻値：総ページ数
    '*******************************************************************************
    Public Function CardDrawDC_SS(ByVal g As System.Drawing.Graphics, ByVal pPage As Short) As Short

        ' Prints one row per staff member from frmSalesStaff.lsvStaff, with form-supplied totals
        ' on the last page, in a single-column layout narrower than the other reports.
        Dim Mylist As ListView   'リストをセット
        Dim shtList As Short
        ' Rows per page. With a 6.5 pitch from 24.5, row 24 sits at 174 and ends at 178.5, before
        ' the rule at 182.
        Const LIMITLINE_FIRST As Short = 24

        'オブジェクト定義
        Dim rcF As New RectangleF

        'ペンを定義
        MyLinePen = New Pen(Color.Black, 0.25)
        Mylist = frmSalesStaff.lsvStaff

        'タイトルなど
        Dim sngRR As Single        'ページ設定
        Dim shtL As Short, shtT As Short             '明細
        Dim i As Integer

        'ページ設定
        shtList = Mylist.Items.Count
        Dim len As Short = LIMITLINE_FIRST
        ' Ceiling by negating around Int, which rounds down: 25 items give 25/24 = 1.04, then
        ' -1.04, then Int gives -2, so 2 pages. Exactly 24 items give 1 page, and 0 give 0.
        shtTotalPage = CShort(-Int(-(shtList / len)))

        'タイトル表示
        MyFont = New Font("ＭＳ Ｐゴシック", 11, FontStyle.Bold)
        myText = frmSalesStaff.Text
        DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 2, sngTopMargin + 8)

        'ページ数表示
        myText = pPage & "/" & shtTotalPage
        DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 136, sngTopMargin + 8)

        '項目名
        MyFont.Dispose()
        ' Headers use 11pt regular, and the detail rows below switch to 12pt.
        MyFont = New Font("ＭＳ Ｐゴシック", 11, FontStyle.Regular)
        'スタッフ名
        myText = "スタッフ名"
        DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 13, sngTopMargin + 16)
        '配達件数
        myText = "配達件数"
        DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 50, sngTopMargin + 16)
        '税込金額
        myText = "税込金額"
        DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 72, sngTopMargin + 16)
        '割引
        myText = "割引"
        DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 102, sngTopMargin + 16)
        '集金合計
        myText = "集金合計"
        DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 121, sngTopMargin + 16)

        '明細
        MyFont.Dispose()
        MyFont = New Font("ＭＳ Ｐゴシック", 12, FontStyle.Regular)
        shtL = 0
        ' Indexes are 0-based: page 2 covers items 24 to 47.
        shtT = len * (pPage - 1)
        Dim shtL1 As Short = len * pPage - 1
        For i = shtT To shtL1
            If i > Mylist.Items.Count - 1 Then Exit For
            shtL = shtL + 1
            sngRR = (6.5 * shtL) + 18 + sngTopMargin
            rcF.X = sngLeftMargin + 8
            rcF.Y = sngRR
            rcF.Width = 37
            rcF.Height = 4.5
            ' Staff names are cut to 20 characters with no ellipsis.
            myText = Left(Mylist.Items(i).Text, 20)
            DrawText(g, myText, rcF, 0)

            rcF.X = sngLeftMargin + 45
            rcF.Y = sngRR
            rcF.Width = 15
            rcF.Height = 4.5
            myText = Mylist.Items(i).SubItems(1).Text
            DrawText(g, myText, rcF, 2)

            rcF.X = sngLeftMargin + 60
            rcF.Y = sngRR
            rcF.Width = 27
            rcF.Height = 4.5
            myText = Mylist.Items(i).SubItems(2).Text
            DrawText(g, myText, rcF, 2)

            rcF.X = sngLeftMargin + 87
            rcF.Y = sngRR
            rcF.Width = 22
            rcF.Height = 4.5
            myText = Mylist.Items(i).SubItems(3).Text
            DrawText(g, myText, rcF, 2)

            rcF.X = sngLeftMargin + 109
            rcF.Y = sngRR
            rcF.Width = 27
            rcF.Height = 4.5
            myText = Mylist.Items(i).SubItems(4).Text
            DrawText(g, myText, rcF, 2)

        Next i

        '合計
        If pPage = shtTotalPage Then

            '合計
            myText = "合計："
            DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, sngLeftMargin + 15, sngTopMargin + 185)
            rcF.X = sngLeftMargin + 35
            rcF.Y = sngTopMargin + 185
            rcF.Width = 25
            rcF.Height = 10
            myText = frmSalesStaff.lblKen.Text
            DrawText(g, myText, rcF, 2)
            rcF.X = sngLeftMargin + 60
            rcF.Y = sngTopMargin + 185
            rcF.Width = 27
            rcF.Height = 10
            myText = frmSalesStaff.lblTotal.Text
            DrawText(g, myText, rcF, 2)
            rcF.X = sngLeftMargin + 87
            rcF.Y = sngTopMargin + 185
            rcF.Width = 22
            rcF.Height = 10
            myText = frmSalesStaff.lblTotalWari.Text
            DrawText(g, myText, rcF, 2)
            rcF.X = sngLeftMargin + 109
            rcF.Y = sngTopMargin + 185
            rcF.Width = 27
            rcF.Height = 10
            myText = frmSalesStaff.lblMoney.Text
            DrawText(g, myText, rcF, 2)

        End If

        'サイドライン
        g.DrawLine(MyLinePen, sngLeftMargin + 8, sngTopMargin + 21, sngLeftMargin + 140, sngTopMargin + 21)
        g.DrawLine(MyLinePen, sngLeftMargin + 8, sngTopMargin + 182, sngLeftMargin + 140, sngTopMargin + 182)

        MyFont.Dispose()
        MyLinePen.Dispose()

        Return shtTotalPage

    End Function

#End Region

End Module
