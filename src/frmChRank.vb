''' <summary>
''' Builds, on load, a six-month view of customer counts and sales by rank, each shown as a stacked
''' bar chart plus a list view of figures and percentages. Load first reads every Cust row to fill
''' per-month rank counts and a per-customer rank table. It then reads Sales rows for the same six
''' months and uses that table to credit each sale to a rank. Resize places one chart above the
''' other, each with its list view to the right. The print button captures the form before page
''' setup and preview, and the page handler draws that capture.
''' </summary>
Friend Class frmChRank
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set by the print click and only read by pd_PrintPage, so it must hold a capture before the
    ''' preview renders.
    ''' </summary>
    Private bmpScreen As Bitmap

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' The form becomes a child of the shared MDI form, which is then shown so the child has a
        ' visible container.
        MdiParent = My.Forms.frmMDI
        My.Forms.frmMDI.Show()
    End Sub

    Private Sub frmChRank_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' F1 on this form opens the given topic in HELP_FILE_NAME.
        Dim hpMain As New System.Windows.Forms.HelpProvider
        hpMain.HelpNamespace = HELP_FILE_NAME
        hpMain.SetHelpNavigator(Me, HelpNavigator.Topic)
        hpMain.SetShowHelp(Me, True)
        hpMain.SetHelpKeyword(Me, "340_30_rank.htm")
        '登録件数と金額を取得します
        Dim sDB As String
        Dim sDay As String
        Dim sNum4 As String
        Dim i As Integer
        Dim sCount As Integer
        Dim vNames() As String

        ' マウスポインタを砂時計にする
        Cursor.Current = Cursors.WaitCursor
        Dim int As Integer
        ' Indexed by customer ID (0 to GetMaxID()) and month slot 1 to 6. It holds that customer's
        ' rank for the slot, plus 10 for the slot in which the customer is new. Slots older than
        ' registration stay 0.
        Dim CustRank(GetMaxID(), 6) As Short
        ' code(rank, slot) counts customers per rank per month slot: rows 1 to 5 feed the S to D
        ' series, row 6 is the unranked column, and rank 7 is counted but never displayed.
        Dim code(7, 6) As Integer
        ' KosuS counts new customers per slot; KosuAll counts customers whose rank is not 7 and is
        ' the base for the count percentages.
        Dim KosuS(6) As Integer

        Dim KosuAll(6) As Integer
        Dim LF As Integer

        Dim kData(6) As String
        Dim sRank As Short

        Dim n5(6) As String
        Dim kStr As String
        Dim s() As String
        Dim LF2 As Short
        Dim int2 As Short
        Dim Num4 As Decimal
        ' Slot n is the yyyyMM of n months before now, so slot 1 is last month, slot 6 is six
        ' months back, and the current month is excluded.
        For sCount = 1 To 6
            kData(sCount) = Format(DateAdd(DateInterval.Month, sCount * -1, DateTime.Parse(Now)), "yyyyMM")
        Next
        sDB = "select ID,FirstDay,Num,Rank1,Rank2,Rank3,Rank4,Rank5,Rank6 from Cust"
        sqlCom.CommandText = sDB
        chRank.PaletteCustomColors = chColor
        Try
            pRS = sqlCom.ExecuteReader
            If pRS.HasRows Then
                Do While pRS.Read
                    ' FirstDay is reduced to yyyyMM so it compares directly with the kData slot
                    ' strings.
                    sDay = Format(pRS("FirstDay"), "yyyyMM")
                    For sCount = 1 To 6
                        ' Columns Rank1 to Rank6 line up with slots 1 to 6.
                        sDB = CStr("Rank" & sCount)
                        sRank = pRS.Item(sDB)
                        '7以外をカウント
                        If sRank <> 7 Then
                            KosuAll(sCount) += 1
                        End If
                        '行列のかぶるところをカウント
                        code(sRank, sCount) += 1
                        '顧客ごとにどのランクか
                        CustRank(pRS.Item("ID"), sCount) = sRank  '6か月分
                        '新規ですか？
                        If sDay = kData(sCount) Then
                            KosuS(sCount) += 1
                            CustRank(pRS.Item("ID"), sCount) += 10
                            ' Stops at the registration month: if FirstDay matches slot 3, slots 1
                            ' to 3 are counted, slot 3 gets rank+10, and slots 4 to 6 are neither
                            ' counted nor set.
                            Exit For
                        End If
                    Next
                Loop
            End If
        Catch e1 As Exception
            ' StackFrame(1) names the method that called this Load handler, which is appended to
            ' the message.
            DB_Error(e1.Message & New System.Diagnostics.StackFrame(1).GetMethod().Name)
        Finally
            pRS.Close()
        End Try
        ' Legend texts for ranks 1 to 6, indexed the same way as the first index of code.
        n5(1) = "S"
        n5(2) = "A"
        n5(3) = "B"
        n5(4) = "C"
        n5(5) = "D"
        n5(6) = "Z"
        '--------------------
        With Me.chRank
            .Series.Clear()                             '現在のすべてのデータ系列を消去する
            '---------------------------
            .ChartAreas(0).AxisY.Title = "ランク別登録人数推移"
            .ChartAreas(0).Area3DStyle.Enable3D = False         '3Dグラフ表示をしない
            .ChartAreas(0).AxisX.MajorGrid.Enabled = False      '不要なグリッドラインを消す
            .ChartAreas(0).AxisY.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Dot   '点線にする
            '------------積み上げグラフ------------------------------
            For int = 1 To 5
                .Series.Add(CStr(int - 1))                   'データ系列の新規追加
                .Series(int - 1).ChartType = DataVisualization.Charting.SeriesChartType.StackedBar  '積み上げグラフにする
                .Series(int - 1).LegendText = n5(int)        'データ系列の名称を設定する。
                For LF = 1 To 6
                    .Series(int - 1).Points.AddXY(LF, code(int, LF)) 'データを設定する
                Next
                .Series(int - 1).Item("DrawingStyle") = "Cylinder"
            Next int
            ' Series 5 stacks the new-customer count on top; these customers are also already
            ' counted in their rank series.
            .Series.Add(CStr(5))                         'データ系列の新規追加
            .Series(5).ChartType = DataVisualization.Charting.SeriesChartType.StackedBar  '積み上げグラフにする
            .Series(5).LegendText = "新規"     'データ系列の名称を設定する。
            .Series(5).Item("DrawingStyle") = "Cylinder"
            For LF = 1 To 6
                .Series(5).Points.AddXY(LF, KosuS(LF)) 'データを設定する
                ' Each label spans x from LF-1 to LF+1, centring the month text (last two yyyyMM
                ' digits plus 月) on bar LF.
                .ChartAreas(0).AxisX.CustomLabels.Add(LF + 1, LF - 1, Strings.Right(kData(LF), 2) & "月")
            Next
            '-----------------
            .Series(0).Color = COLOR_S                      'シリーズ列の色を指定
            .Series(1).Color = COLOR_A
            .Series(2).Color = COLOR_B
            .Series(3).Color = COLOR_C
            .Series(4).Color = COLOR_D
            .Series(5).Color = COLOR_N
        End With
        '----------------------------------
        Dim ListItem As System.Windows.Forms.ListViewItem
        '件数と数字のリストを書く
        lsvRankNum.Items.Clear()
        ' Runs from slot 6 down to 1 so rows read oldest month first. Columns are month, non-7
        ' total, ranks 1 to 5, new, and unranked.
        For LF = 6 To 1 Step -1
            ListItem = lsvRankNum.Items.Add(Strings.Right(kData(LF), 2) & "月")
            ListItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, KosuAll(LF).ToString("#,0") & "人"))
            For int = 1 To 5
                ListItem.SubItems.Insert(int + 1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, code(int, LF).ToString("#,0")))
            Next
            ListItem.SubItems.Insert(7, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, KosuS(LF).ToString("#,0"))) '新規
            ListItem.SubItems.Insert(8, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, code(6, LF).ToString("#,0"))) '無ランク
        Next
        '件数の％です。
        ListItem = lsvRankNum.Items.Add("")
        ListItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "％表記"))
        For LF = 6 To 1 Step -1
            ListItem = lsvRankNum.Items.Add(Strings.Right(kData(LF), 2) & "月")
            ListItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, KosuAll(LF).ToString("#,0") & "人"))
            For int = 1 To 5
                ' With integer operands, VB's / returns a Double, so a zero total would show NaN
                ' or Infinity; "-----" is shown instead. Example: code 3 over KosuAll 12 gives
                ' 25.0%.
                If KosuAll(LF) = 0 Then
                    ListItem.SubItems.Insert(int + 1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "-----"))
                Else
                    ListItem.SubItems.Insert(int + 1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, (code(int, LF) / KosuAll(LF)).ToString("0.0%")))
                End If
            Next
            If KosuAll(LF) = 0 Then
                ListItem.SubItems.Insert(7, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "-----")) '新規
            Else
                ListItem.SubItems.Insert(7, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, (KosuS(LF) / KosuAll(LF)).ToString("0.0%"))) '新規
            End If
            If KosuAll(LF) = 0 Then
                ListItem.SubItems.Insert(8, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "-----")) '無ランク
            Else
                ListItem.SubItems.Insert(8, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, (code(6, LF) / KosuAll(LF)).ToString("0.0%"))) '無ランク
            End If
        Next
        '------------------------------------
        '売上集計
        '配列の初期化
        Dim uriage(7, 6) As Decimal
        Dim MKosu(6) As Decimal
        Dim Money(6) As Decimal

        '今期（当月から6ヶ月分）
        kStr = Format(DateAdd(DateInterval.Month, -6, DateTime.Parse(Now)), "yyyyMM")
        sNum4 = Format(DateAdd(DateInterval.Month, -1, DateTime.Parse(Now)), "yyyyMM") '終了日

        ReDim s(4)
        s(0) = "select Sales.ID,Day,Sales.Num,Money,Tel , NameKana from Sales  LEFT OUTER JOIN Cust " & _
             "ON Sales.ID = Cust.ID where (LEFT(Day,6) BETWEEN '"
        s(1) = kStr
        s(2) = "' and '"
        s(3) = sNum4
        s(4) = "') and Status = '0'"
        sDB = String.Concat(s)
        sqlCom.CommandText = sDB
        ' Unlike the Cust query, this reader runs outside Try, so a failure here propagates out of
        ' Load.
        pRS = sqlCom.ExecuteReader
        If pRS.HasRows Then
            With SalesData
                Do While pRS.Read
                    '--------無名客又はキャンセルは除外
                    For LF = 1 To 6
                        If Strings.Left(pRS.Item("day"), 6) = kData(LF) Then
                            LF2 = LF
                            Exit For
                        End If
                    Next
                    ' With the LEFT OUTER JOIN, a null NameKana means the sale has no matching
                    ' Cust row, so it is treated as rank 7.
                    If IsDBNull(pRS.Item("NameKana")) Then
                        int2 = 7
                    Else
                        int2 = CustRank(pRS.Item("ID"), LF2)
                    End If
                    ' Skips slot ranks of 0 (customer not yet registered in that month), 7 and 17
                    ' (rank 7 in its new month).
                    If int2 = 0 Or int2 = 7 Or int2 = 17 Then GoTo NEXT_Rec 'キャンセルは除く
                    '-----登録された売上ごとの売上高を計算
                    Num4 = 0
                    vNames = Nothing
                    ' Num is cleared so items left from the previous sale cannot extend this
                    ' sale's sum; Money is only read where Num is positive.
                    Array.Clear(.Num, 0, .Num.Length)
                    ' Num and Money are tab-separated lists whose element 0 is ignored; items
                    ' start at index 1.
                    vNames = Split(pRS.Item("Num"), vbTab)
                    For i = 1 To UBound(vNames)
                        .Num(i) = CShort(vNames(i))
                    Next
                    Erase vNames
                    vNames = Split(pRS.Item("Money"), vbTab)
                    For i = 1 To UBound(vNames)
                        .Money(i) = CDec(vNames(i))
                    Next
                    ' Sums price times quantity up to the first non-positive quantity or item 50.
                    ' Example: Num "\t2\t1" and Money "\t500\t300" give 2×500 + 1×300 = 1300.
                    For i = 1 To 50
                        If .Num(i) > 0 Then
                            Num4 += (.Money(i) * .Num(i))  '売上高
                        Else
                            Exit For
                        End If
                    Next
                    Money(LF2) += Num4 'ランクの期間ごとの金額
                    ' Values under 10 are plain ranks. Values of 10 and up are new customers:
                    ' subtracting 10 recovers the rank, and the amount also goes to MKosu.
                    If int2 < 10 Then
                        uriage(int2, LF2) += Num4    'ランクごとの売上高を計算 :   int2 = ランク
                    Else
                        MKosu(LF2) += Num4                  '新規の今期の顧客の売上高
                        uriage(int2 - 10, LF2) += Num4      '新規のランクごとの売上高
                    End If
' Skipped sales never reach Money, so the sales percentages exclude them.
NEXT_Rec:
                Loop
            End With
        End If
        pRS.Close()
        '
        With Me.chRankUri
            .Series.Clear()                             '現在のすべてのデータ系列を消去する
            '---------------------------
            .ChartAreas(0).AxisY.Title = "ランク別売上高推移"
            .ChartAreas(0).Area3DStyle.Enable3D = False     '3Dグラフ表示をしない
            .ChartAreas(0).AxisX.MajorGrid.Enabled = False   '不要なグリッドラインを消す
            .ChartAreas(0).AxisY.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Dot   '点線にする
            '------------積み上げグラフ------------------------------
            For int = 1 To 5
                .Series.Add(CStr(int - 1))                   'データ系列の新規追加
                .Series(int - 1).ChartType = DataVisualization.Charting.SeriesChartType.StackedBar  '積み上げグラフにする
                .Series(int - 1).LegendText = n5(int)        'データ系列の名称を設定する。
                For LF = 1 To 6
                    .Series(int - 1).Points.AddXY(LF, uriage(int, LF)) 'データを設定する
                Next
                .Series(int - 1).Item("DrawingStyle") = "Cylinder"
            Next int
            .Series.Add(CStr(5))                         'データ系列の新規追加
            .Series(5).ChartType = DataVisualization.Charting.SeriesChartType.StackedBar  '積み上げグラフにする
            .Series(5).LegendText = "新規"     'データ系列の名称を設定する。
            .Series(5).Item("DrawingStyle") = "Cylinder"
            For LF = 1 To 6
                .Series(5).Points.AddXY(LF, MKosu(LF)) 'データを設定する
                .ChartAreas(0).AxisX.CustomLabels.Add(LF + 1, LF - 1, Strings.Right(kData(LF), 2) & "月")
            Next
            .Series(0).Color = COLOR_S                      'シリーズ列の色を指定
            .Series(1).Color = COLOR_A
            .Series(2).Color = COLOR_B
            .Series(3).Color = COLOR_C
            .Series(4).Color = COLOR_D
            .Series(5).Color = COLOR_N
        End With
        lsvRankUri.Items.Clear()
        For LF = 6 To 1 Step -1
            ListItem = lsvRankUri.Items.Add(Strings.Right(kData(LF), 2) & "月")
            ' In the format, the doubled backslash escapes to one literal backslash printed before
            ' the total.
            ListItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Money(LF).ToString("\\#,0")))
            For int = 1 To 5
                ListItem.SubItems.Insert(int + 1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, uriage(int, LF).ToString("#,0")))
            Next
            ListItem.SubItems.Insert(7, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, MKosu(LF).ToString("#,0"))) '新規
            ListItem.SubItems.Insert(8, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, uriage(6, LF).ToString("#,0"))) '無ランク
        Next
        '売上の％です。
        ListItem = lsvRankUri.Items.Add("")
        ListItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "％表記"))
        For LF = 6 To 1 Step -1
            ListItem = lsvRankUri.Items.Add(Strings.Right(kData(LF), 2) & "月")
            ListItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Money(LF).ToString("\\#,0")))
            For int = 1 To 5
                ' A zero monthly total shows "-----" instead of a division result.
                If Money(LF) = 0 Then
                    ListItem.SubItems.Insert(int + 1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "-----"))
                Else
                    ListItem.SubItems.Insert(int + 1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, (uriage(int, LF) / Money(LF)).ToString("0.0%")))
                End If
            Next
            If Money(LF) = 0 Then
                ListItem.SubItems.Insert(7, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "-----")) '新規
            Else
                ListItem.SubItems.Insert(7, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, (MKosu(LF) / Money(LF)).ToString("0.0%"))) '新規
            End If
            If Money(LF) = 0 Then
                ListItem.SubItems.Insert(8, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "-----")) '無ランク
            Else
                ListItem.SubItems.Insert(8, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, (uriage(6, LF) / Money(LF)).ToString("0.0%"))) '無ランク
            End If
        Next
        ' マウスポインタを元に戻す
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Opens the other form modally; this form waits until it closes.
    ''' </summary>
    Private Sub cmdJyo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdJyo.Click
        frmChRankSub.ShowDialog()
    End Sub
    Private Sub cmdRank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRank.Click
        frmCustRank.ShowDialog()
    End Sub

    Private Sub frmChRank_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' An error in any layout assignment below is ignored and the next line still runs.
        On Error Resume Next
        'コマンドボタンの外側の線の移動
        Panel1.Width = Me.Width
        LineShape1.X1 = 3
        LineShape1.X2 = Me.Width - 3
        LineShape2.X1 = 3
        LineShape2.X2 = Me.Width - 3
        ' The divider sits halfway down the client height left above Panel1; both charts and lists
        ' are sized from it.
        LineShape2.Y1 = Int((Me.ClientSize.Height - Panel1.Height - 2) / 2)
        LineShape2.Y2 = LineShape2.Y1
        '上と下のチャートに分ける
        chRank.Height = LineShape2.Y1 - 5
        chRankUri.Top = LineShape2.Y1 + 4
        chRankUri.Height = chRank.Height
        lsvRankNum.Top = chRank.Top
        lsvRankUri.Top = chRankUri.Top
        lsvRankNum.Height = chRank.Height
        lsvRankUri.Height = chRankUri.Height
        ' 544 pixels (100*2 + 64*5 + 24) are reserved for the list. At a width of 1200, half is
        ' 600, so the chart gets 1200-544-6 = 650. At 1000, half is 500, below 544, so the chart
        ' gets 500.
        If Int(Me.Width / 2) < (100 * 2 + 64 * 5 + 24) Then
            chRank.Width = Int(Me.Width / 2)
            chRankUri.Width = Int(Me.Width / 2)
        Else
            chRank.Width = Me.Width - (100 * 2 + 64 * 5 + 24) - 6
            chRankUri.Width = Me.Width - (100 * 2 + 64 * 5 + 24) - 6
        End If
        ' The lists overlap the chart's right edge by 3 pixels and fill the rest of the client
        ' width.
        lsvRankNum.Left = chRank.Width - 3
        lsvRankUri.Left = chRank.Width - 3
        lsvRankNum.Width = ClientSize.Width - chRank.Width
        lsvRankUri.Width = ClientSize.Width - chRank.Width
    End Sub

    ''' <summary>
    ''' Handles cmdPrint. The preview dialog drives pd_PrintPage, which draws the capture stored in
    ''' bmpScreen.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Dim pd As New Printing.PrintDocument
        ' The screen is taken before the dialogs cover it.
        bmpScreen = CaptureClient(Me)
        AddHandler pd.PrintPage, AddressOf pd_PrintPage

        Dim psdlg As New PageSetupDialog
        psdlg.Document = pd
        If psdlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim ppview As New PrintPreviewDialog
            ppview.Document = pd
            ppview.ShowDialog()
        End If
    End Sub

    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs)
        ' The form's image taken at the click is drawn unscaled at the top-left of a single page,
        ' so a form larger than the page is cut off.
        Dim bmp As New Bitmap(bmpScreen)

        Dim img As Image = bmp

        e.Graphics.DrawImage(img, 0, 0, img.Width, img.Height)
        ' Only one page is ever produced.
        e.HasMorePages = False

        ' Only the copy is disposed, so bmpScreen survives for a later render of the same preview.
        img.Dispose()
        bmp.Dispose()
    End Sub

End Class
