' Draws one page of an A5 delivery note with an optional receipt onto a Graphics, using order,
' customer and shop data from SalesData, CustomerData and ShopData. Coordinates are millimetres,
' offset by sngLeftMargin and sngTopMargin. DrawStr converts those millimetres for text, and
' sngTextDpi changes how it scales. GetDC, ReleaseDC and GetDeviceCaps return fixed or
' screen-based values that the printer-margin helpers consume. CardDrawDC_Nohin_A5 works out
' whether the items need one or two pages and returns that count. It draws the page asked for, and
' it recreates and disposes the module-level MyFont and MyLinePen as it goes.
Option Strict Off
Option Explicit On
Imports Microsoft.PointOfService
Imports System.Runtime.InteropServices
Partial Module tukPrint

    ''' <summary>
    ''' CardDrawDC_Nohin_A5 declares its own local shtTotalPage, so that function reads and writes
    ''' the local one and leaves this field untouched.
    ''' </summary>
    Public shtTotalPage As Short 'ﾄｰﾀﾙページ数
    Public pstrOkeList As String '割引おけリスト
    ''' <summary>
    ''' Scratch buffer shared by the drawing code; it is reassigned before every draw, so its
    ''' earlier value is never relied on.
    ''' </summary>
    Private myText As String '印字する文字列
    Public Declare Function GetEnhMetaFile Lib "gdi32" Alias "GetEnhMetaFileA" _
    (ByVal MetaFileName As String) As Integer

    ' GetDC/ReleaseDC/GetDeviceCaps answered from .NET (user32/gdi32 are absent under Mono): every DC is
    ' the screen, GetDeviceCaps gives its DPI for LOGPIXELSX (88) / LOGPIXELSY (90) and 0 for anything else.
    Public Function GetDC(ByVal hwnd As Integer) As Integer
        ' Always 0 whatever window is passed. That is harmless here because GetDeviceCaps ignores
        ' its hDC argument.
        Return 0
    End Function

    Public Function ReleaseDC(ByVal hwnd As Integer, ByVal hDC As Integer) As Integer
        Return 1
    End Function

    ''' <summary>
    ''' Ignores hDC and measures the screen through Graphics.FromHwnd(IntPtr.Zero). The Single DPI
    ''' is narrowed to Integer by the implicit conversion that Option Strict Off allows.
    ''' </summary>
    Public Function GetDeviceCaps(ByVal hDC As Integer, ByVal nIndex As Integer) As Integer
        Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromHwnd(IntPtr.Zero)
            Return If(nIndex = LOGPIXELSX, g.DpiX, If(nIndex = LOGPIXELSY, g.DpiY, 0))
        End Using
    End Function
    ''' <summary>
    ''' Alignment flags passed to DrawText. Only DT_LEFT and DT_RIGHT are used by the layout in this
    ''' file.
    ''' </summary>
    Public Const DT_LEFT As Integer = &H0
    Public Const DT_CENTER As Integer = &H1
    Public Const DT_RIGHT As Integer = &H2
    Public Const DT_WORDBREAK As Integer = &H10

    Public Const LOGPIXELSX As Integer = 88
    Public Const LOGPIXELSY As Integer = 90
    ''' <summary>
    ''' Of these indexes, GetDeviceCaps answers only LOGPIXELSX and LOGPIXELSY. The others,
    ''' including the PHYSICAL* values below, come back as 0.
    ''' </summary>
    Public Const VERTSIZE As Integer = 6
    Public Const HORZRES As Integer = 8
    Public Const VERTRES As Integer = 10
    Public Const BITSPIXEL As Integer = 12
    Public Const PLANES As Integer = 14

    Public Const PHYSICALHEIGHT As Short = 111 'Device physical height, in pixels
    Public Const PHYSICALWIDTH As Short = 110 'Device physical width, in pixels
    Public Const PHYSICALOFFSETX As Short = 112 'Physical printable area x margin
    Public Const PHYSICALOFFSETY As Short = 113 'Physical printable area y margin
    ''' <summary>
    ''' Module-level font and pen. CardDrawDC_Nohin_A5 disposes MyFont before each reassignment and
    ''' disposes both at its end, so afterwards these fields still hold disposed objects.
    ''' </summary>
    Dim MyFont As Font, MyLinePen As Pen

    Dim crossBrush As System.Drawing.Drawing2D.HatchBrush

    Dim sngBai, sngFBai As Single
    Public pshtNohinGoodsNo As Short 'ほかは別紙にて でのセット数
    ''' <summary>
    ''' Counts bytes in code page 932 (Shift JIS): half-width characters take one byte and
    ''' full-width take two. For example, "AB" followed by one kanji gives 4. The page split and the
    ''' wrap test use this count against a 43-byte limit.
    ''' </summary>
    Public Function LenApi(ByVal tx As String) As Integer
        '文字列のバイト数を得る
        Dim cd As Integer = 932
        ' VB string comparison with Nothing is also true for "", so both an empty and a null
        ' string return 0.
        If tx = Nothing Then
            Return 0
        End If
        ' 文字列をShift JISでバイト配列にする
        Dim byteTmp As Byte() = System.Text.Encoding.GetEncoding(cd).GetBytes(tx)
        ' バイト数を返す
        Return byteTmp.Length
    End Function
    ''' <summary>
    ''' Millimetre offsets added to every X and Y in the layout, so the whole note moves as a block.
    ''' </summary>
    Public sngLeftMargin, sngTopMargin As Single
    ''' <summary>
    ''' Resolution (dpi) in which the page places text; 0 means the graphics' own DpiX/DpiY.
    ''' frmPreview sets 72 while Mono prints to a printer, whose page places text in points but
    ''' sizes fonts as for 96 dpi.
    ''' </summary>
    Public sngTextDpi As Single

    ''' <summary>
    ''' g.DrawString for the layout routines, which draw in millimetres (PageUnit Millimeter).
    ''' Mono's libgdiplus converts lines and boxes to the page unit but places text (position and
    ''' layout box) in device units, so the text is drawn here with PageUnit Pixel at the
    ''' converted place. The font keeps its size in points either way.
    ''' </summary>
    Public Sub DrawStr(ByVal g As Graphics, ByVal s As String, ByVal font As Font, ByVal brush As Brush, ByVal x As Single, ByVal y As Single)
        ' A zero-sized rectangle tells the other overload to draw at a point rather than into a
        ' layout box.
        DrawStr(g, s, font, brush, New RectangleF(x, y, 0, 0), Nothing)
    End Sub

    Public Sub DrawStr(ByVal g As Graphics, ByVal s As String, ByVal font As Font, ByVal brush As Brush, ByVal rc As RectangleF, ByVal ft As StringFormat)
        ' The page unit and, when scaling, the world transform are changed below and restored at
        ' the end, so callers keep drawing lines and boxes in their own units.
        Dim unit As GraphicsUnit = g.PageUnit
        Dim m As Drawing2D.Matrix = Nothing
        Dim kx As Single = 1, ky As Single = 1
        ' Only millimetre pages are converted. Any other page unit keeps kx = ky = 1, and the
        ' coordinates are passed to DrawString unchanged.
        If unit = GraphicsUnit.Millimeter Then
            ' Millimetres to device pixels. At 600 dpi, kx = 600 / 25.4 ≈ 23.62, so x = 10 mm
            ' becomes about 236.2 px.
            kx = g.DpiX / 25.4F
            ky = g.DpiY / 25.4F
            g.PageUnit = GraphicsUnit.Pixel
            If sngTextDpi > 0 Then
                ' Drawn as on a 96 dpi page, scaled to the page's resolution with the font; PageUnit
                ' Point keeps the layout box (a clip in page units) where the text goes.
                m = g.Transform
                ' Worked case with sngTextDpi = 72: the scale is 0.75 and kx ≈ 3.78. Then 10 mm
                ' becomes 37.8 units, and scaled by 0.75 that is 28.35 points, which is again 10
                ' mm.
                g.ScaleTransform(sngTextDpi / 96, sngTextDpi / 96)
                kx = 96 / 25.4F
                ky = kx
                g.PageUnit = GraphicsUnit.Point
            End If
        End If
        ' Both sides must be zero to take the point form. A rectangle with only one zero side
        ' still goes through the layout-box form.
        If rc.Width = 0 And rc.Height = 0 Then
            g.DrawString(s, font, brush, rc.X * kx, rc.Y * ky)
        Else
            g.DrawString(s, font, brush, New RectangleF(rc.X * kx, rc.Y * ky, rc.Width * kx, rc.Height * ky), ft)
        End If
        ' Restored on both paths. The saved transform m is non-Nothing only when the sngTextDpi
        ' branch replaced it.
        g.PageUnit = unit
        If m IsNot Nothing Then g.Transform = m
    End Sub
    ''' <summary>
    ''' Reads the default printer's left offset and converts pixels to mm as offset × 25.4 / dpi,
    ''' then narrows the result to Short. With the GetDeviceCaps above, PHYSICALOFFSETX yields 0, so
    ''' the result is 0.
    ''' </summary>
    Public Function PrinterLeftMargin() As Short

        '************************************************************************************************
        'PURPOSE:プリンタの印刷可能領域のLeftマージンを取得する
        'OUTPUT:(/O)ret = Leftマージン
        '************************************************************************************************

        Dim MyGraphics As System.Drawing.Graphics
        Dim lnghDC As Integer
        'テンポラリプリンタオブジェクト用変数
        Dim tempPrintDoc As New System.Drawing.Printing.PrintDocument
        '測定用グラフィクスオブジェクト

        MyGraphics = tempPrintDoc.PrinterSettings.CreateMeasurementGraphics()

        'デバイスコンテキストを取得
        lnghDC = MyGraphics.GetHdc

        'Leftマージンを求める(戻り値の単位をmmに変換)
        PrinterLeftMargin = GetDeviceCaps(lnghDC, PHYSICALOFFSETX) * 25.4 / GetDeviceCaps(lnghDC, LOGPIXELSX)

        ' The HDC must be released before the Graphics is disposed, because GDI+ does not allow
        ' the Graphics to be used while the HDC is held.
        MyGraphics.ReleaseHdc()
        MyGraphics.Dispose()
        tempPrintDoc.Dispose()
    End Function
    ''' <summary>
    ''' Same steps as PrinterLeftMargin, but using PHYSICALOFFSETY and LOGPIXELSY, so it also yields
    ''' 0 through this GetDeviceCaps.
    ''' </summary>
    Public Function PrinterTopMargin() As Short

        Dim MyGraphics As System.Drawing.Graphics
        Dim lnghDC As Integer
        'テンポラリプリンタオブジェクト用変数
        Dim tempPrintDoc As New System.Drawing.Printing.PrintDocument
        '測定用グラフィクスオブジェクト

        MyGraphics = tempPrintDoc.PrinterSettings.CreateMeasurementGraphics()

        'デバイスコンテキストを取得
        lnghDC = MyGraphics.GetHdc

        'Topマージンを求める(戻り値の単位をmmに変換)
        PrinterTopMargin = GetDeviceCaps(lnghDC, PHYSICALOFFSETY) * 25.4 / GetDeviceCaps(lnghDC, LOGPIXELSY)

        MyGraphics.ReleaseHdc()
        MyGraphics.Dispose()
        tempPrintDoc.Dispose()
    End Function

    ''' <summary>
    ''' Draws page pPage and returns the total page count. That count is 1, 2, or 0 when the first
    ''' goods slot is empty. Page 1 of a two-page order gets items only; every other page also gets
    ''' the totals, the receipt and the shop block.
    ''' </summary>
    Public Function CardDrawDC_Nohin_A5(ByVal g As Drawing.Graphics, ByVal pPage As Short) As Short
        'Canvasにカードを印刷する
        '注文の納品書
        'INPUT: g：印刷する領域をもったグラフィックオブジェクト

        Dim I, j, k, shtLineNo As Short
        Dim shtTotalPage As Short
        Dim rc As New RectangleF
        Dim ii As Integer

        ' A width of 0.25 is in page units, so it is a quarter millimetre on a millimetre page.
        MyLinePen = New Pen(Color.Black, 0.25)

        Dim lngGoodsCnt As Short
        ' Index 1 or 2 is the page number, holding the first (CurLine) and last (FromLine) item
        ' index for that page. Index 0 is not used. By default page 1 covers items 1 to 50.
        Dim CurLine(2) As Short
        Dim FromLine(2) As Short
        CurLine(1) = 1 : FromLine(1) = 50 : FromLine(2) = 50

        '行数を計算する
        Dim pagStr, lLen As String
        Dim maxLen As Integer
        Dim dtKigen As Date, strName As String
        ' Counts printed rows: one per item, plus one more when goods name and option text exceed
        ' 43 bytes. Example: 19 short items and then a long 20th reach 21 rows, so items 1 to 20
        ' go on page 1 and page 2 starts at item 21.
        For ii = 1 To 50
            '商品がなくなるまで
            If SalesData.Goods(ii) <> Nothing Then
                lngGoodsCnt += 1
            Else
                Exit For
            End If
            ' The "（なし）" placeholder is removed before measuring, because it is not printed with
            ' the item name.
            pagStr = Replace(SalesData.MenuSub(ii), "（なし）", "")
            maxLen = LenApi(SalesData.Goods(ii) & pagStr)
            If maxLen > 43 Then
                lngGoodsCnt += 1 '43バイトを超えると２行使用
            End If
            If lngGoodsCnt >= 21 Then
                '21行以上は２ページに分ける
                shtTotalPage = 2
                FromLine(1) = ii : CurLine(2) = ii + 1
                Exit For
            Else
                shtTotalPage = 1
            End If
        Next
        FigSet(g) '図形描画準備
        If pOtameshi = True Then
            g.DrawImage(frmPreview.imgUsa.Image, 40, 120)
        End If

        MyFont = New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular)
        myText = "受付日時： " & Format(SalesData.ComeTime, "yyyy/MM/dd HH:mm")

        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 95, sngTopMargin + 9.5)

        ' A specified time on or before 2002/1/1 is treated as not set, so no 指定日時 line is
        ' printed.
        If CDate(SalesData.YoTime) > Date.Parse("2002/1/1") Then
            myText = "指定日時： " & Format(SalesData.YoTime, "yyyy/MM/dd HH:mm")
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 95, sngTopMargin + 13)
        End If

        ' "（なし）" means no separate delivery address was entered, so the customer's own address is
        ' printed instead.
        If SalesData.Sitei = "（なし）" Then
            myText = CustomerData.ShiKu & CustomerData.Banchi & " " & CustomerData.Building
        Else
            myText = SalesData.Sitei
        End If
        rc.X = sngLeftMargin + 12
        rc.Y = sngTopMargin + 12
        rc.Width = 83
        rc.Height = 7
        DrawText(g, myText, rc, DT_LEFT)

        myText = SalesData.Tel
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 16, sngTopMargin + 24.5)
        myText = "ご利用ありがとうございました。" & vbCrLf &
                   "今後ともよろしくお願いいたします。"
        rc.X = sngLeftMargin + 85
        rc.Y = sngTopMargin + 26
        rc.Width = 84
        rc.Height = 65

        DrawText(g, myText, rc, DT_LEFT)
        ' Both Nothing and "" fall through to a single space.
        If ShopData.Info <> Nothing Then
            myText = ShopData.Info
        Else
            myText = " "
        End If

        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 12, sngTopMargin + 35)

        MyFont.Dispose()
        MyFont = New Font("ＭＳ Ｐゴシック", 11.5, FontStyle.Regular)

        Dim starts, ends As Short '注文の開始行と終わり行
        ' Page 2 only has a real range after the split set CurLine(2). Without a split, CurLine(2)
        ' is still 0.
        starts = CurLine(pPage)
        ends = FromLine(pPage)
        For I = starts To ends
            ' A zero quantity ends the listing for this page, even if later slots hold goods.
            If SalesData.Num(I) = 0 Then Exit For
            ' j counts drawn items and k counts extra wrapped rows, and each row is 4.5 mm.
            ' Example: if item 1 wraps, item 2 sits at 43 + (2 + 1) × 4.5 = 56.5 mm.
            shtLineNo += 1 : j += 1 '次の行へ

            lLen = SalesData.Goods(I)
            If Right(SalesData.Goods(I), 1) = "@" Then
                ' Only the printed text gets the full-width indent, so SalesData.Goods stays as
                ' it was and the wrap test at the bottom of the loop counts the same bytes as the
                ' page-split count.
                lLen = "　" & lLen
            End If

            ' The trailing "@" is only a marker and is not printed. It also excludes the item from
            ' the quantity total below.
            If Right(lLen, 1) = "@" Then
                lLen = Left(lLen, Len(lLen) - 1)
            End If

            If SalesData.MenuSub(I) = "（なし）" Then
                myText = lLen
            Else
                myText = lLen & "（" & SalesData.MenuSub(I) & "）"
            End If
            '品名
            rc.X = sngLeftMargin + 29
            rc.Y = sngTopMargin + 43 + (j + k) * 4.5
            rc.Width = 92
            rc.Height = 8
            DrawText(g, myText, rc, DT_LEFT)
            '個数
            myText = SalesData.Num(I)

            rc.X = sngLeftMargin + 4.1
            rc.Y = sngTopMargin + 43 + (j + k) * 4.5
            rc.Width = 16
            rc.Height = 4
            DrawText(g, myText, rc, DT_RIGHT)

            '値段
            myText = Format(SalesData.Money(I) * SalesData.Num(I), "\\#,0")
            rc.X = sngLeftMargin + 115
            rc.Y = sngTopMargin + 43 + (j + k) * 4.5
            rc.Width = 21.5
            rc.Height = 4
            DrawText(g, myText, rc, DT_RIGHT)
            '折り返しの場合
            pagStr = Replace(SalesData.MenuSub(I), "（なし）", "")
            maxLen = LenApi(SalesData.Goods(I) & pagStr)
            If maxLen > 43 Then
                k += 1
            End If
        Next I
        'サービス割引
        If SalesData.Wari < 0 And pPage = shtTotalPage Then
            ' The percentage is added to the label only when it is positive.
            If SalesData.WariPar > 0 Then
                myText = "サービス割引（" & SalesData.WariPar & "%）"
            Else
                myText = "サービス割引"
            End If
            rc.X = sngLeftMargin + 29
            rc.Y = sngTopMargin + 43 + (j + k + 1) * 4.5
            rc.Width = 92
            rc.Height = 4
            DrawText(g, myText, rc, DT_LEFT)

            myText = Format(SalesData.Wari, "\\#,0")
            rc.X = sngLeftMargin + 115
            rc.Y = sngTopMargin + 43 + (j + k + 1) * 4.5
            rc.Width = 21.5
            rc.Height = 4
            DrawText(g, myText, rc, DT_RIGHT)

            j += 1 'もし２種類あれば表示するためj=j+1しておく
        End If

        'ポイント割引
        If SalesData.WariPo < 0 And pPage = shtTotalPage Then
            myText = "ポイント割引"
            rc.X = sngLeftMargin + 29
            rc.Y = sngTopMargin + 43 + (j + k + 1) * 4.5
            rc.Width = 92
            rc.Height = 4
            DrawText(g, myText, rc, DT_LEFT)

            myText = Format(SalesData.WariPo, "\\#,0")
            rc.X = sngLeftMargin + 115
            rc.Y = sngTopMargin + 43 + (j + k + 1) * 4.5
            rc.Width = 21.5
            rc.Height = 4
            DrawText(g, myText, rc, DT_RIGHT)
        End If
        'その他
        If GetSetting("Deli_taro", "SET", "NOHIN_ETC", CStr(False)) = True And pPage = shtTotalPage Then
            rc.X = sngLeftMargin + 12
            rc.Y = sngTopMargin + 43 + 92
            rc.Width = 128
            rc.Height = 4
            myText = CustomerData.Etc
            DrawText(g, myText, rc, DT_RIGHT)
        End If
        'ポイント
        If ShopData.S_P_Use = "1" And CustomerData.Poi >= 0 Then
            rc.X = sngLeftMargin + 12
            rc.Y = sngTopMargin + 29
            rc.Width = 66
            rc.Height = 5
            g.FillRectangle(Brushes.LightGray, rc)
            myText = "累積ﾎﾟｲﾝﾄ：" & CustomerData.Poi & _
            "、獲得ﾎﾟｲﾝﾄ：" & Point_Sum()
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 14, sngTopMargin + 29.5)
        End If

        '項目名（表）
        '数量
        rc.X = sngLeftMargin + 12
        rc.Y = sngTopMargin + 42
        rc.Width = 13
        rc.Height = 4.5
        g.FillRectangle(Brushes.LightGray, rc)
        '品名
        rc.X = sngLeftMargin + 27
        rc.Y = sngTopMargin + 42
        rc.Width = 94
        rc.Height = 4.5
        g.FillRectangle(Brushes.LightGray, rc)
        '金額
        rc.X = sngLeftMargin + 123
        rc.Y = sngTopMargin + 42
        rc.Width = 13
        rc.Height = 4.5
        g.FillRectangle(Brushes.LightGray, rc)

        '品名
        myText = "商品名"
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 32, sngTopMargin + 42.4)
        '数量
        myText = "数量"
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 14, sngTopMargin + 42.4)

        '金額
        myText = "金額"
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 126, sngTopMargin + 42.4)

        '氏名
        MyFont.Dispose()
        MyFont = New Font("ＭＳ Ｐゴシック", 13, FontStyle.Regular)
        ' Falls back to the kana reading when the name is empty or Nothing.
        If CustomerData.Name <> Nothing Then
            myText = CustomerData.Name & " 様"
        Else
            myText = CustomerData.NameKana & " 様"
        End If

        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 15, sngTopMargin + 19.5)

        MyFont.Dispose()
        MyFont = New Font("ＭＳ Ｐゴシック", 18, FontStyle.Regular)
        myText = "納品書"
        DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 98, sngTopMargin + 18)
        ' The Then branch is empty on purpose: page 1 of a two-page order skips the totals, so
        ' they print only on the last page.
        If pPage = 1 And shtTotalPage = 2 Then
        Else
            Dim kei As Decimal, SyouhizeiT As Decimal, gouke, GouZei2 As Decimal
            Dim shtGoodsSum As Short = 0
            ' Sums all items up to the first empty slot, whichever page they were printed on, so
            ' the totals are always for the whole order.
            For intI As Integer = 1 To 50
                If SalesData.Goods(intI) = Nothing Then Exit For
                kei = kei + SalesData.Money(intI) * SalesData.Num(intI) '小計
                ' Only items with a positive price and no "@" marker add to the quantity total.
                ' Their money still counts in the subtotal.
                If SalesData.Money(intI) > 0 And Right(SalesData.Goods(intI), 1) <> "@" Then
                    shtGoodsSum += SalesData.Num(intI)
                End If
            Next
            ' Both discounts are zero or negative, so adding them lowers the subtotal.
            kei = kei + SalesData.Wari + SalesData.WariPo
            ' TaxView 0 adds tax on top, truncated by Int: kei 1980 at 10% gives 198, for a total
            ' of 2178. Otherwise the price already includes tax: Int(1980 × 10 / 110) = 180, the
            ' total stays 1980, and the tax is shown in parentheses.
            If ShopData.TaxView = 0 Then
                SyouhizeiT = Int(kei * CType(ShopData.Tax, Double) / 100)
                gouke = kei + SyouhizeiT
            Else
                SyouhizeiT = Int(kei * (CType(ShopData.Tax, Double) / (CType(100, Double) + ShopData.Tax)))
                gouke = kei
            End If

            GouZei2 = gouke

            myText = ShopData.Name

            MyFont.Dispose()
            MyFont = New Font("ＭＳ Ｐゴシック", 13, FontStyle.Regular)
            rc.X = sngLeftMargin + 50
            rc.Y = sngTopMargin + 183
            rc.Width = 85
            rc.Height = 27
            ' SHOPPRI 0 (the default) prints the shop's name, zip, address and phone. Any other
            ' value leaves all four out.
            If GetSetting("Deli_taro", "SET", "SHOPPRI", 0) = 0 Then
                DrawText(g, myText, rc, DT_RIGHT)
            End If

            '数量
            rc.X = sngLeftMargin + 50
            rc.Y = sngTopMargin + 140
            rc.Width = 12
            rc.Height = 4.5
            g.FillRectangle(Brushes.LightGray, rc)

            '金額
            rc.X = sngLeftMargin + 63
            rc.Y = sngTopMargin + 140
            rc.Width = 23
            rc.Height = 4.5

            g.FillRectangle(Brushes.LightGray, rc)
            '消費税
            rc.X = sngLeftMargin + 87
            rc.Y = sngTopMargin + 140
            rc.Width = 21
            rc.Height = 4.5
            g.FillRectangle(Brushes.LightGray, rc)

            '計
            rc.X = sngLeftMargin + 110
            rc.Y = sngTopMargin + 140
            rc.Width = 26
            rc.Height = 4.5
            g.FillRectangle(Brushes.LightGray, rc)

            MyFont.Dispose()
            MyFont = New Font("ＭＳ Ｐゴシック", 11.5, FontStyle.Regular)

            '数量
            myText = "数量"
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 52, sngTopMargin + 140.4)
            '金額
            myText = "金額"
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 76, sngTopMargin + 140.4)
            '消費税
            If ShopData.TaxView = 0 Then
                myText = "消費税"
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 92, sngTopMargin + 140.4)
            Else
                myText = "（消費税）"
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 89.8, sngTopMargin + 140.4)
            End If
            '計
            myText = "ご請求額"
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 118, sngTopMargin + 140.4)

            rc.X = sngLeftMargin + 45
            rc.Y = sngTopMargin + 145
            rc.Width = 14
            rc.Height = 5

            myText = CStr(shtGoodsSum)
            DrawText(g, myText, rc, DT_RIGHT) '右寄せ

            rc.X = sngLeftMargin + 57
            rc.Y = sngTopMargin + 145
            rc.Width = 28
            rc.Height = 5

            myText = Format(kei, "\\#,0")
            DrawText(g, myText, rc, DT_RIGHT) '右寄せ
            '消費税
            rc.X = sngLeftMargin + 87
            rc.Y = sngTopMargin + 145
            rc.Width = 18
            rc.Height = 5
            If ShopData.TaxView = 0 Then
                myText = Format(SyouhizeiT, "\\#,0")
            Else
                myText = Format(SyouhizeiT, "(\\#,0)")
            End If
            DrawText(g, myText, rc, DT_RIGHT) '右寄せ

            '計
            rc.X = sngLeftMargin + 110
            rc.Y = sngTopMargin + 145
            rc.Width = 25
            rc.Height = 5
            myText = Format(GouZei2, "\\#,0")
            DrawText(g, myText, rc, DT_RIGHT) '右寄せ

            MyFont.Dispose()
            MyFont = New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular)

            ' Prints the specified date when it is today or later by calendar day; otherwise it
            ' prints today's date.
            If DateDiff(DateInterval.Day, Date.Parse(CStr(Now)), SalesData.YoTime) >= 0 Then
                myText = Format(SalesData.YoTime, "Long Date")
            Else
                myText = Format(Now, "Long Date")
            End If
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 110, sngTopMargin + 154)
            ' The slip number is the last four characters of SalesData.Day plus Skey padded to
            ' three digits. For example, "1234" and 7 give "No.1234007".
            myText = "No." & Right(SalesData.Day, 4) + Format(SalesData.Skey, "000")
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 117.3, sngTopMargin + 158)
            '店番
            If ShopData.Tno <> Nothing Then
                myText = ShopData.Tno

                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 109.26, sngTopMargin + 162)
            End If
            '領収書（金額）
            'SalesData.Kakeが0以外ならば金額は表示しない
            If SalesData.Kake = 0 Then
                MyFont.Dispose()
                MyFont = New Font("ＭＳ Ｐゴシック", 16, FontStyle.Bold)
                myText = "領収証"
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 15, sngTopMargin + 154)

                MyFont.Dispose()
                MyFont = New Font("ＭＳ Ｐゴシック", 14, FontStyle.Bold)
                ' The trailing "-" is literal, so 2178 prints as "\2,178-".
                myText = Format(GouZei2, "\\#,0-")
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 66, sngTopMargin + 163)

                MyFont.Dispose()
                MyFont = New Font("ＭＳ Ｐゴシック", 13, FontStyle.Regular)
                myText = "様"
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 94, sngTopMargin + 155)

                '名前を入れる設定だった場合
                If GetSetting("Deli_taro", "SET", "RECEIPT", "0") = "1" Then

                    If CustomerData.Name <> Nothing Then
                        myText = CustomerData.Name
                    Else
                        myText = CustomerData.NameKana
                    End If
                    rc.X = sngLeftMargin + 44
                    rc.Y = sngTopMargin + 155
                    rc.Width = 48
                    rc.Height = 4.8
                    DrawText(g, myText, rc, DT_LEFT) '左寄せ

                End If

                MyFont.Dispose()
                MyFont = New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular)

                myText = "但し"
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 42, sngTopMargin + 170)

                myText = "上記正に領収いたしました"
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 27, sngTopMargin + 178)

                '担当
                myText = "担当："
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 30, sngTopMargin + 185)

                myText = "金額"
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 38, sngTopMargin + 164)

            Else
                myText = "[商品代金は後日、ご清算させていただきます]"
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 15, sngTopMargin + 162)

            End If
            '店所在地
            myText = "〒" & Left(ShopData.Zip, 3) & "-" & Mid(ShopData.Zip, 4, 4)
            If GetSetting("Deli_taro", "SET", "SHOPPRI", 0) = 0 Then
                DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 80, sngTopMargin + 172)
            End If

            myText = ShopData.Address

            rc.X = sngLeftMargin + 75
            rc.Y = sngTopMargin + 176
            rc.Width = 60
            rc.Height = 24
            If GetSetting("Deli_taro", "SET", "SHOPPRI", 0) = 0 Then
                DrawText(g, myText, rc, DT_RIGHT) '右寄せ

            End If

            '店電話番号
            rc.X = sngLeftMargin + 90
            rc.Y = sngTopMargin + 188

            rc.Width = 45

            rc.Height = 7
            myText = "TEL: " & ShopData.Tel(0) & "-" & ShopData.Tel(1) & "-" & ShopData.Tel(2)
            If GetSetting("Deli_taro", "SET", "SHOPPRI", 0) = 0 Then
                DrawText(g, myText, rc, DT_RIGHT) '右寄せ
            End If
            DrawStr(g, GetOtsuriString(GouZei2, True), MyFont, Brushes.Black, sngLeftMargin + 10, sngTopMargin + 139)

            ' The two receipt rule lines belong to the receipt block, so they are drawn only when
            ' it was printed.
            If SalesData.Kake = 0 Then
                g.DrawLine(MyLinePen, sngLeftMargin + 42, sngTopMargin + 160, sngLeftMargin + 100, sngTopMargin + 160)
                g.DrawLine(MyLinePen, sngLeftMargin + 35, sngTopMargin + 168, sngLeftMargin + 105, sngTopMargin + 168)
            End If
        End If

        ' Separator lines at 40 mm and 151 mm, drawn on every page.
        g.DrawLine(MyLinePen, sngLeftMargin + 10, sngTopMargin + 40, sngLeftMargin + 138, sngTopMargin + 40)
        g.DrawLine(MyLinePen, sngLeftMargin + 10, sngTopMargin + 151, sngLeftMargin + 138, sngTopMargin + 151)

        MyFont.Dispose()
        MyFont = New Font("ＭＳ Ｐゴシック", 9.5, FontStyle.Regular)

        ' The point-system guide fills 108 to 140 mm and is drawn only when the 14th goods slot is
        ' empty.
        If ShopData.S_P_Use = "1" And CustomerData.Poi >= 0 And SalesData.Goods(14) = Nothing Then
            myText = "★ポイントシステムのご案内★"
            DrawStr(g, myText, MyFont, Brushes.Black, sngLeftMargin + 15, sngTopMargin + 108)

            ' The expiry is S_Kigen months after the last order day. DateAdd moves a month-end day
            ' back to the last day of a shorter month.
            dtKigen = DateAdd(DateInterval.Month, CDbl(ShopData.S_Kigen), CustomerData.LastDay)
            If CustomerData.Name <> Nothing Then
                strName = CustomerData.Name & " 様"
            Else
                strName = CustomerData.NameKana & " 様"
            End If

            With ShopData
                myText = "お買い上げ" & .S_per_En & "円（消費税を除く）ごとに" & _
                          .S_Point & "ポイント進呈！" & vbCrLf & _
                          .S_Point_Back & "ポイントごとに次回お買い上げより" & _
                          .S_En_back & "円割引させていただきます。" & vbCrLf & _
                          "注文時にポイント割引を使用する旨をお伝え下さい。" & vbCrLf & _
                          "ポイントの有効期限は、最終ご注文日から" & .S_Kigen & "ヶ月間です。" & vbCrLf & _
                          "最終ご注文日から" & .S_Kigen & _
                          "ヶ月間ご利用のない場合は、累積ポイントが無効になります。" & vbCrLf & _
                          strName & "の有効期限は" & Format(dtKigen, "Long Date") & "です。"
            End With

            rc.X = sngLeftMargin + 18
            rc.Y = sngTopMargin + 112.5
            rc.Width = 122
            rc.Height = 27.5
            DrawText(g, myText, rc, DT_LEFT)

        End If

        ' Disposes the last font and the line pen. Each call builds new ones, so nothing carries
        ' over between pages.
        MyFont.Dispose()

        MyLinePen.Dispose()

        ' Returns the local page count, which the page split computed before anything was drawn.
        CardDrawDC_Nohin_A5 = shtTotalPage '戻り値
    End Function

End Module
