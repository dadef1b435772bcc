' Compares sales for a chosen period with the same period one year earlier and shows the result as
' a chart in chSales and as a table in one of seven ListViews. Load fills the control collections,
' restores the three time ranges from the registry, and prepares the year, month and
' aggregation-type choices; FormClosed writes the time ranges back under the same keys.
' cmdGo_Click reads the search tab, month boxes, date pickers and time option to build date bounds
' and a DeliEndTime time-of-day clause. It then queries Sales through the shared sqlCom and pRS,
' adds each row's amount into bucket arrays, and redraws the chart and list. Changing the
' aggregation type re-runs cmdGo_Click once a chart is on screen, and the copy and print buttons
' work from the chart image and a screen capture taken at the click.
Partial Friend Class frmChSales
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Screen capture taken by cmdPrint_Click before its dialogs open; pd_PrintPage draws a copy of
    ''' it each time it renders a page, so it has to stay alive until the preview dialog closes.
    ''' </summary>
    Private bmpScreen As Bitmap

    ''' <summary>
    ''' The collections are filled first because every later handler, cmdGo_Click included, reaches
    ''' the month boxes, date and time pickers and time options by index through these collections
    ''' rather than by control name.
    ''' </summary>
    Private Sub frmChSales_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim index As Integer

        '日付フィールド集合の登録
        _dtpDate.Add(_dtpDate_0)
        ' Index 0 and 1 are the from and to dates read by the second search tab, and index 2 is
        ' the single day read by the third tab and set by cmdBack and cmdToday.
        _dtpDate.Add(_dtpDate_1)
        _dtpDate.Add(_dtpDate_2)

        '時間フィールド集合の登録（0番目なし）
        _dtpTimeS.Add(_dtpTimeS_1)
        ' The first picker is added twice so that collection index 1 to 3 reaches pickers 1 to 3;
        ' slot 0 is only filler and every loop over the pickers runs from 1.
        _dtpTimeS.Add(_dtpTimeS_1)
        _dtpTimeS.Add(_dtpTimeS_2)
        _dtpTimeS.Add(_dtpTimeS_3)
        _dtpTimeE.Add(_dtpTimeE_1)
        ' Same filler arrangement for the end pickers, so _dtpTimeS(n) and _dtpTimeE(n) always
        ' form the pair for time option n.
        _dtpTimeE.Add(_dtpTimeE_1)
        _dtpTimeE.Add(_dtpTimeE_2)
        _dtpTimeE.Add(_dtpTimeE_3)

        '月チェックボックスの集合を登録
        _chkMonth.Add(_chkMonth_1) '0番目なし
        ' As with the time pickers, month box 1 also fills slot 0 so that _chkMonth(n) is month n;
        ' every loop over the months runs from 1 to 12.
        _chkMonth.Add(_chkMonth_1)
        _chkMonth.Add(_chkMonth_2)
        _chkMonth.Add(_chkMonth_3)
        _chkMonth.Add(_chkMonth_4)
        _chkMonth.Add(_chkMonth_5)
        _chkMonth.Add(_chkMonth_6)
        _chkMonth.Add(_chkMonth_7)
        _chkMonth.Add(_chkMonth_8)
        _chkMonth.Add(_chkMonth_9)
        _chkMonth.Add(_chkMonth_10)
        _chkMonth.Add(_chkMonth_11)
        _chkMonth.Add(_chkMonth_12)

        '時間指定オプションの集合を登録
        _optTime.Add(_optTime_0)
        ' Option 0 means the whole day and options 1 to 3 select the start and end picker pair
        ' with the same number; cmdGo_Click and _optTime_CheckedChanged both rely on this order.
        _optTime.Add(_optTime_1)
        _optTime.Add(_optTime_2)
        _optTime.Add(_optTime_3)

        '営業日の切り替え時刻（分）
        shtEiFun = CDbl(Strings.Left(ShopData.EiTime, 2)) * 60 + CDbl(Strings.Right(ShopData.EiTime, 2))

        With cboYear
            .Items.Clear()
            '現在年からデータベースの初期年度までリストに追加
            For index = CInt(Format(Now, "yyyy")) To CShort(Strings.Left(pstrFirstKey, 4)) Step -1
                .Items.Add(index & "年度")
            Next
            .SelectedIndex = 0
        End With

        '日付の初期化
        For index = 0 To 2
            ' Every date picker starts on today; the conversion to a string and back uses the
            ' current culture both ways and keeps the time of day, which cmdGo_Click later drops.
            _dtpDate(index).Value = Date.Parse(CStr(Now))
        Next

        '指定時間１～３は売上検索と共通の設定
        For index = 1 To 3
            ' Each value is read with the picker's current design value as the default, so a first
            ' run without saved settings keeps the designer times; the keys START1 to START3 and
            ' END1 to END3 are the ones FormClosed writes.
            _dtpTimeS(index).Value = CDate(GetSetting("Deli_taro", "TIME", "START" & CStr(index), CStr(_dtpTimeS(index).Value)))
            _dtpTimeE(index).Value = CDate(GetSetting("Deli_taro", "TIME", "END" & CStr(index), CStr(_dtpTimeE(index).Value)))
        Next

        '月のチェック
        _chkMonth(CInt(Format(Now, "MM"))).CheckState = CheckState.Checked

        With cboSyu
            ' The item order must match the Case numbers in cmdGo_Click: 0 month, 1 day, 2
            ' weekday, 3 hour, 4 item, 5 region, 6 rank.
            .Items.Clear()
            .Items.Add("月別")
            .Items.Add("日別")
            .Items.Add("曜日別")
            .Items.Add("時間別")
            .Items.Add("品目別")
            .Items.Add("地域別")
            .Items.Add("ランク別")
            .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' Writes the three start and end pairs back under the same keys Load reads, so the next
    ''' opening of this form, or of any form reading those keys, starts with these ranges.
    ''' </summary>
    Private Sub frmChSales_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim i As Short

        For i = 1 To 3
            Call SaveSetting("Deli_taro", "TIME", "START" & CStr(i), CStr(_dtpTimeS(i).Value))
            Call SaveSetting("Deli_taro", "TIME", "END" & CStr(i), CStr(_dtpTimeE(i).Value))
        Next i
    End Sub

    ''' <summary>
    ''' Together with _chkMonth_MouseDown this lets a press-and-drag select a run of months: the
    ''' drag started on the press passes over the other boxes, and each box it passes ticks itself.
    ''' Each box's Tag must hold its month number, since it is used as the collection index.
    ''' </summary>
    Private Sub _chkMonth_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles _
    _chkMonth_1.DragOver _
    , _chkMonth_2.DragOver _
    , _chkMonth_3.DragOver _
    , _chkMonth_4.DragOver _
    , _chkMonth_5.DragOver _
    , _chkMonth_6.DragOver _
    , _chkMonth_7.DragOver _
    , _chkMonth_8.DragOver _
    , _chkMonth_9.DragOver _
    , _chkMonth_10.DragOver _
    , _chkMonth_11.DragOver _
    , _chkMonth_12.DragOver

        Dim Index As Short

        ' Tag is an Object; CShort turns a value such as "4" into 4, which then picks
        ' _chkMonth(4).
        Index = CShort(CType(sender, CheckBox).Tag)
        _chkMonth(Index).CheckState = System.Windows.Forms.CheckState.Checked

    End Sub

    Private Sub _chkMonth_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
    _chkMonth_1.MouseDown _
    , _chkMonth_2.MouseDown _
    , _chkMonth_3.MouseDown _
    , _chkMonth_4.MouseDown _
    , _chkMonth_5.MouseDown _
    , _chkMonth_6.MouseDown _
    , _chkMonth_7.MouseDown _
    , _chkMonth_8.MouseDown _
    , _chkMonth_9.MouseDown _
    , _chkMonth_10.MouseDown _
    , _chkMonth_11.MouseDown _
    , _chkMonth_12.MouseDown

        Dim Index As Short
        Index = CShort(CType(sender, CheckBox).Tag)

        ' Only the left button starts a new selection; any other button leaves the ticks as they
        ' are.
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' Clearing all twelve first means a new press replaces the earlier choice instead of
            ' adding to it.
            For i As Integer = 1 To 12
                _chkMonth(i).CheckState = System.Windows.Forms.CheckState.Unchecked
            Next

            ' DoDragDrop does not return until the drag ends, so the DragOver ticks on the boxes
            ' passed happen inside this call; the pressed box is ticked afterwards so it stays
            ' part of the range even if the pointer never left it.
            _chkMonth(Index).DoDragDrop("月選択", DragDropEffects.Move)
            _chkMonth(Index).CheckState = System.Windows.Forms.CheckState.Checked
        End If

    End Sub

    '************************************
    '時間指定：選んだ指定時間の時刻だけ入力できる
    '************************************
    Private Sub _optTime_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _optTime_0.CheckedChanged, _optTime_1.CheckedChanged, _optTime_2.CheckedChanged, _optTime_3.CheckedChanged
        ' CheckedChanged is raised both on the option losing its check and on the one gaining it;
        ' only the newly checked option decides which pickers are enabled.
        If CType(sender, RadioButton).Checked = False Then Exit Sub
        ' The pickers carry the Tag of their option (1 to 3), so 終日 (Tag 0) disables them all.
        For Each ctl As Control In Frame1.Controls
            ' Only pickers placed directly inside Frame1 are looked at, and the Tags are compared
            ' as values, so a picker tagged 2 is enabled only while option 2 is checked.
            If TypeOf ctl Is DateTimePicker Then ctl.Enabled = (ctl.Tag = CType(sender, RadioButton).Tag)
        Next
    End Sub

    '************************************
    '集計種別が変わったら集計を押す
    '************************************
    Private Sub cboSyu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSyu.SelectedIndexChanged
        ' Only once a chart is on screen, so opening the window does not aggregate by itself.
        If picCh.Visible Then Call cmdGo_Click(cmdGo, New System.EventArgs())
    End Sub

    '************************************
    '通年ボタンクリック
    '************************************
    Private Sub cmdAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAll.Click

        ' With every month ticked, cmdGo_Click's month scan finds one run from 1 to 12 and
        ' aggregates the whole year.
        For i As Integer = 1 To 12
            _chkMonth(i).CheckState = System.Windows.Forms.CheckState.Checked
        Next

    End Sub

    Private Sub cmdBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBack.Click
        ' Sets the single-day picker of the third search tab to the same time yesterday;
        ' cmdGo_Click reads only its year, month and day.
        _dtpDate(2).Value = Date.Parse(CStr(DateAndTime.DateAdd(Microsoft.VisualBasic.DateInterval.Day, -1, Now)))
    End Sub

    Private Sub cmdToday_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdToday.Click
        ' Puts the single-day picker back on today, as Load does.
        _dtpDate(2).Value = Date.Parse(CStr(Now))
    End Sub

    '************************************
    'グラフのコピー
    '************************************
    Private Sub cmdClip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClip.Click
        Try
            ' Cleared first, so a failure further on leaves the clipboard empty rather than
            ' holding an older copy.
            My.Computer.Clipboard.Clear()

            ' The chart is saved to a file named after this window's handle and loaded back, as
            ' frmChCust does.
            chSales.SaveImage(CStr(CInt(Handle)), DataVisualization.Charting.ChartImageFormat.Bmp)
            ' Image.FromFile keeps the file open for as long as the image lives, so a separate
            ' Bitmap copy goes to the clipboard and the file-backed image is disposed by Using
            ' before Kill deletes the file.
            Using img As Image = Image.FromFile(CStr(CInt(Handle)))
                My.Computer.Clipboard.SetImage(New Bitmap(img))
            End Using
            Kill(CStr(CInt(Handle)))
        Catch ex As Exception
            ' Any failure in clearing, saving, loading, copying or deleting lands here and returns
            ' before the success message, so exactly one of the two messages is shown.
            MsgBox("クリップボードへのコピーに失敗しました。", MsgBoxStyle.Exclamation, "コピー失敗")
            Return
        End Try

        MsgBox("クリップボードへのコピーが完了しました。", MsgBoxStyle.Information, "コピー完了")
    End Sub

    '************************************
    '画面の印刷
    '************************************
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' pd is wired to pd_PrintPage and shared by both dialogs; the page settings chosen in the
        ' first dialog stay on pd and apply in the preview and in printing from it.
        Dim pd As New System.Drawing.Printing.PrintDocument
        Dim pgsd As New PageSetupDialog()
        Dim ppvd As PrintPreviewDialog

        ' The screen is taken before the dialogs cover it.
        bmpScreen = CaptureClient(Me)
        AddHandler pd.PrintPage, AddressOf pd_PrintPage 'イベントに処理対象を追加
        pgsd.Document = pd  'ページ設定
        ' Printing itself is started only from the preview dialog; cancelling page setup ends
        ' without a preview.
        If pgsd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ppvd = New PrintPreviewDialog   'プレビュー
            ppvd.Document = pd
            ppvd.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' The preview renders the document by running this handler, and printing from the preview runs
    ''' it again, so it works on a copy and leaves bmpScreen intact for the next run.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' The form as it was on screen at the click, drawn unscaled from the page origin on one page.
        Dim bmp As New Bitmap(bmpScreen) 'ビットマップを作成

        ' Width and height are the bitmap's pixel counts taken as page units, which are hundredths
        ' of an inch unless PageUnit is changed, and the page margins are not applied.
        e.Graphics.DrawImage(bmp, 0, 0, bmp.Width, bmp.Height)
        e.HasMorePages = False 'もう一ページ印刷するか指示
        bmp.Dispose()   'ビットマップリソースを開放
    End Sub

    Private Sub frmChSales_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Any error while laying out is ignored (a minimized window has no width).
        On Error Resume Next
        ' The lists keep their designed width (205) and the chart takes the rest.
        picCh.Width = Me.ClientSize.Width - Splitter1.Width - 205
    End Sub

    Private Sub picCh_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCh.Resize
        'グラフをパネルいっぱいに
        chSales.Width = picCh.ClientSize.Width - chSales.Left
        chSales.Height = picCh.ClientSize.Height
    End Sub

    ''' <summary>
    ''' Works in four stages: the search tab becomes a lower and an upper bound for this period and
    ''' for the same period a year back; the time option becomes an SQL clause on DeliEndTime; Sales
    ''' is queried and each row's amount is added into arrays indexed by the chosen bucket; then
    ''' chSales and the matching ListView are rebuilt. Despite the names, dEndDate and dEndDate_pre
    ''' hold the lower bounds and dStartDate and dStartDate_pre the upper bounds.
    ''' </summary>
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        Dim switchVar As String
        Dim i As Integer
        Dim iKekka As Integer
        Dim dKekka As Decimal
        Dim SQL As String
        Dim strDim() As String
        Dim i1 As Integer
        Dim i2 As Integer
        Dim i3 As Integer
        Dim i4 As Integer
        Dim i5 As Integer
        Dim i6 As Integer
        Dim iLastDay As Short
        Dim iLastDay_pre As Short

        Dim sngData(,) As Decimal
        Dim j As Integer
        Dim dEndDate As Date
        Dim dStartDate As Date
        Dim dEndDate_pre As Date
        Dim dStartDate_pre As Date
        Dim iArray() As Integer
        Dim icount As Integer
        Dim iArraycount() As Integer 'データの件数
        Dim iArrayMoney() As Integer
        Dim iArrayNum(,) As Integer
        Dim iArrayNum2() As Integer
        Dim iArrayMoney2() As Short
        Dim iArrayNum3(,) As Integer
        Dim iArrayMoney3(,) As Integer
        Dim iGData() As Integer 'グラフ用
        Dim iGDataNum() As Integer
        Dim strGoods() As String
        Dim strZip() As String
        Dim strZip_Set As String
        Dim strItem As String
        Dim strSet As String
        Dim iArray_Set As Integer
        Dim iArray_Set2 As Integer
        Dim iSumNum As Integer
        Dim iSumMoney As Integer
        Dim cont_flg As Boolean
        Dim iMonth As Integer
        Dim iDay As Integer
        Dim iTime As Integer
        Dim iYoubi As Integer
        Dim iRank As Integer
        Dim lsvItem As ListViewItem
        Dim iCount1 As Integer
        Dim iCount2 As Integer
        Dim iDataCountMoney As Integer
        Dim iKen As Integer
        Dim i_Mon_s As Short
        Dim i_Mon_e As Short
        Dim i_Day_s As Short
        Dim i_Day_e As Short
        Dim dtTmp As Date
        Dim lngDataCount As Integer
        Dim strYoubi(7) As String
        Dim strTime_S As String
        Dim strTime_E As String
        Dim strSQLTime As String
        Dim strTime As String


        'カーソルをビジー状態にする
        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor


        ' Tab 0 is a year with ticked months, tab 1 a from-to range, tab 2 a single day; each case
        ' fills the four bounds with calendar dates without a time of day.
        Select Case sstSearch.SelectedIndex
            Case 0
                i_Mon_s = CShort(Strings.Left(cboYear.Items(cboYear.SelectedIndex), 4))
                i1 = i_Mon_s
                ' i_Mon_e is the year before the selected one and is used only for the _pre
                ' bounds.
                i_Mon_e = i_Mon_s - 1
                i2 = i_Mon_e
                i_Day_s = 1
                i_Day_e = 12

                ' The first ticked month starts the run; with nothing ticked i_Day_s keeps its
                ' starting value 1.
                For iMonth = 1 To 12
                    If _chkMonth(iMonth).CheckState = System.Windows.Forms.CheckState.Checked Then
                        i_Day_s = iMonth
                        Exit For
                    End If
                Next iMonth

                ' The run ends at the month before the first unticked one after the start, or at
                ' 12 when all later months are ticked. Example: ticks on 4, 5, 6 and 9 give 4 to 6
                ' and month 9 is left out; with no tick at all, month 2 is unticked, so the run is
                ' January alone.
                For iMonth = i_Day_s + 1 To 12
                    If _chkMonth(iMonth).CheckState = System.Windows.Forms.CheckState.Unchecked Then
                        i_Day_e = CShort(iMonth - 1)
                        Exit For
                    End If
                Next iMonth

                i3 = i_Day_s
                i5 = i_Day_e
                i4 = 1
                iLastDay = 31
                i6 = 1
                iLastDay_pre = 31
                ' Finds the last day of the end month by trying 31 and stepping down while
                ' DateSerial rolls into the next month: for April, day 31 becomes 1 May, so 30 is
                ' kept; for February, 31, 30 and 29 roll into March in a non-leap year and 28
                ' stays.
                Do
                    dtTmp = DateSerial(i1, i_Day_e, iLastDay)
                    iDay = CShort(DatePart(Microsoft.VisualBasic.DateInterval.Month, dtTmp))
                    If iDay <> i_Day_e Then iLastDay = CShort(iLastDay - 1) Else Exit Do
                Loop
                ' Same search for the year before, so a February run ends on the 29th only in a
                ' year that has that day.
                Do
                    dtTmp = DateSerial(i2, i5, iLastDay_pre)
                    iDay = CShort(DatePart(Microsoft.VisualBasic.DateInterval.Month, dtTmp))
                    If iDay <> i_Day_e Then iLastDay_pre = CShort(iLastDay_pre - 1) Else Exit Do
                Loop
                ' The lower bound is the first day of the first month and the upper bound the last
                ' day of the last month; the _pre pair is the same span one year back, built from
                ' the copies in i2 to i6.
                dEndDate = DateSerial(i_Mon_s, i_Day_s, i4)
                dStartDate = DateSerial(i1, i_Day_e, iLastDay)
                dEndDate_pre = DateSerial(i_Mon_e, i3, i6)
                dStartDate_pre = DateSerial(i2, i5, iLastDay_pre)

            Case 1
                ' Each picker is rebuilt through DateSerial from its year, month and day so its
                ' time part is dropped; picker 0 gives the lower bound and picker 1 the upper.
                dEndDate = DateSerial(CInt(Format(_dtpDate(0).Value, "yyyy")), CInt(Format(_dtpDate(0).Value, "MM")), CInt(Format(_dtpDate(0).Value, "dd")))
                dStartDate = DateSerial(CInt(Format(_dtpDate(1).Value, "yyyy")), CInt(Format(_dtpDate(1).Value, "MM")), CInt(Format(_dtpDate(1).Value, "dd")))
                ' The year-back bounds keep month and day; DateSerial rolls an invalid day
                ' forward, so a 29 February bound becomes 1 March of the year before when that
                ' year has no 29 February.
                dEndDate_pre = DateSerial(CInt(CDbl(Format(_dtpDate(0).Value, "yyyy")) - 1), CInt(Format(_dtpDate(0).Value, "MM")), CInt(Format(_dtpDate(0).Value, "dd")))
                dStartDate_pre = DateSerial(CInt(CDbl(Format(_dtpDate(1).Value, "yyyy")) - 1), CInt(Format(_dtpDate(1).Value, "MM")), CInt(Format(_dtpDate(1).Value, "dd")))

            Case 2
                ' One day on this tab: both bounds are the same date, and the flags passed to
                ' GetEiKoe below are what separate the lower from the upper limit.
                dEndDate = DateSerial(CInt(Format(_dtpDate(2).Value, "yyyy")), CInt(Format(_dtpDate(2).Value, "MM")), CInt(Format(_dtpDate(2).Value, "dd")))
                dStartDate = dEndDate
                dEndDate_pre = DateSerial(CInt(CDbl(Format(_dtpDate(2).Value, "yyyy")) - 1), CInt(Format(_dtpDate(2).Value, "MM")), CInt(Format(_dtpDate(2).Value, "dd")))
                dStartDate_pre = dEndDate_pre
        End Select


        ' Only the checked option's start and end pickers are used, formatted to six digits with
        ' seconds fixed at 00, so 9:30 becomes "093000"; with option 0 the Else branch gives the
        ' whole day and the clause is removed below anyway.
        If _optTime(1).Checked = True Then
            strTime_S = Format(_dtpTimeS(1).Value, "HHmm00")
            strTime_E = Format(_dtpTimeE(1).Value, "HHmm00")
        ElseIf _optTime(2).Checked = True Then
            strTime_S = Format(_dtpTimeS(2).Value, "HHmm00")
            strTime_E = Format(_dtpTimeE(2).Value, "HHmm00")
        ElseIf _optTime(3).Checked = True Then
            strTime_S = Format(_dtpTimeS(3).Value, "HHmm00")
            strTime_E = Format(_dtpTimeE(3).Value, "HHmm00")
        Else
            strTime_S = "000000"
            strTime_E = "235959"
        End If

        strSQLTime = "DeliEndTime"
        ' Both strings have six digits, so string order matches time order. When start is earlier
        ' the clause keeps times between the two; otherwise the range is taken to cross midnight
        ' and keeps times at or after start or at or before end: 22:00 to 02:00 gives "220000" >
        ' "020000", so 23:30 and 01:00 match and 12:00 does not.
        If strTime_S < strTime_E Then
            ' Each DATEPART value is padded by prefixing '00' and keeping the right two
            ' characters, so 9:05:07 becomes 090507 and lines up with the six-digit bounds.
            strTime = " and( RIGHT('00' + cast(DATEPART(hh," & strSQLTime & ") as varchar(2)),2) + RIGHT('00' + cast(DATEPART(n," & strSQLTime & ") as varchar(2)),2) + RIGHT('00' + cast(DATEPART(s," & strSQLTime & ") as varchar(2)),2)  between " & strTime_S & "AND " & strTime_E & "  )"
        Else
            strTime = " and( RIGHT('00' + cast(DATEPART(hh," & strSQLTime & ") as varchar(2)),2) + RIGHT('00' + cast(DATEPART(n," & strSQLTime & ") as varchar(2)),2) + RIGHT('00' + cast(DATEPART(s," & strSQLTime & ") as varchar(2)),2)  >= " & strTime_S & "OR RIGHT('00' + cast(DATEPART(hh," & strSQLTime & ") as varchar(2)),2) + RIGHT('00' + cast(DATEPART(n," & strSQLTime & ") as varchar(2)),2) + RIGHT('00' + cast(DATEPART(s," & strSQLTime & ") as varchar(2)),2) <= " & strTime_E & "  )"
        End If
        ' All day removes the clause entirely instead of using 000000 to 235959, so no row is
        ' filtered by time of day.
        If _optTime(0).Checked = True Then strTime = ""

        ' Index 1 is Sunday so that DayOfWeek, which is 0 for Sunday, plus 1 indexes this array
        ' directly in the weekday case.
        strYoubi(1) = "日曜日"
        strYoubi(2) = "月曜日"
        strYoubi(3) = "火曜日"
        strYoubi(4) = "水曜日"
        strYoubi(5) = "木曜日"
        strYoubi(6) = "金曜日"
        strYoubi(7) = "土曜日"

        ' Once picCh is visible, later changes of cboSyu re-run this method by themselves.
        picCh.Visible = True
        ' Written before the GetEiKoe calls, so the label shows the plain calendar dates chosen
        ' rather than the adjusted bounds.
        lblKikan.Text = "集計期間：" & Format(dEndDate, "yyyy/MM/dd ") & " ～ " & Format(dStartDate, "yyyy/MM/dd ")
        'データの抽出
        dEndDate = GetEiKoe(dEndDate, 0)
        dStartDate = GetEiKoe(dStartDate, 1)
        dEndDate_pre = GetEiKoe(dEndDate_pre, 0)
        dStartDate_pre = GetEiKoe(dStartDate_pre, 1)


        '印刷・コピーボタンが押せる
        cmdClip.Enabled = True
        cmdPrint.Enabled = True


        ' The bucket arrays are re-created on every run so totals never carry over from an earlier
        ' click; in the month, weekday and hour cases the second index 0 holds last year and 1
        ' this year.
        ReDim iArrayNum(12, 1) '数
        ReDim iArrayNum2(1) '売上の積算用
        ReDim iArrayMoney2(1) '件数の積算用
        ReDim iArray(31)
        ReDim iArrayNum3(7, 1) '数の積算用
        ReDim iArrayMoney3(23, 1)
        ReDim sngData(12, 7)
        icount = 0
        ' All seven lists are hidden first and each case shows only its own list at its end, so a
        ' list left over from the previous aggregation type never stays on screen.
        lsvMonth.Visible = False
        lsvDay.Visible = False
        lsvTime.Visible = False
        lsvYoubi.Visible = False
        lsvHinmoku.Visible = False
        lsvRank.Visible = False
        lsvZip.Visible = False

        ' グラフの初期化
        chSales.PaletteCustomColors = chColor

        ' Cases follow the item order of cboSyu set in Load.
        Select Case cboSyu.SelectedIndex
            Case 0
                'データの抽出
                SQL = "select Day,Num,Money,Wari,WariPo,DeliEndTime from Sales where (DeliEndTime >= '" & dEndDate & "')and(DeliEndTime < '" & dStartDate & "')" & strTime

                sqlCom.CommandText = SQL
                Try
                    ' sqlCom and pRS are shared, and each reader is closed in Finally before the
                    ' command runs again, because a connection allows one open reader at a time
                    ' unless multiple active result sets are enabled.
                    pRS = sqlCom.ExecuteReader
                    If pRS.HasRows Then
                        With SalesData 'データ定義
                            Do While pRS.Read
                                iKekka = 0
                                ' The month bucket comes from the date GetEiModori returns for
                                ' DeliEndTime and shtEiFun, not from DeliEndTime as stored.
                                iMonth = CShort(Format(GetEiModori(CDate(pRS("DeliEndTime")), shtEiFun), "MM"))
                                strDim = Nothing
                                ' Num and Money hold tab-separated lists read from element 1, so
                                ' element 0 of each split is never used; SalesData.Num and .Money
                                ' are reused across rows and only the positions present in the
                                ' current row are overwritten.
                                strDim = Split(pRS("Num"), vbTab)
                                For i = 1 To UBound(strDim)
                                    .Num(i) = CShort(strDim(i))
                                Next i
                                strDim = Nothing
                                strDim = Split(pRS("Money"), vbTab)
                                For i = 1 To UBound(strDim)
                                    .Money(i) = CDec(strDim(i))
                                Next i
                                ' The row amount is the sum of Money × Num up to the first line
                                ' whose quantity is 0 or less: Num values 2, 1, 0 with Money
                                ' values 500, 300, 0 give 2 × 500 + 1 × 300 = 1300, and the third
                                ' line stops the loop.
                                For i = 1 To UBound(strDim)
                                    If .Num(i) > 0 Then
                                        iKekka = iKekka + (.Money(i) * .Num(i))
                                    Else
                                        Exit For
                                    End If
                                Next i
                                ' Wari and WariPo are added as stored, so the example row counts
                                ' as 1300 plus those two values.
                                iKekka = iKekka + pRS("Wari") + pRS("WariPo")
                                iArrayNum(iMonth, 1) = iArrayNum(iMonth, 1) + iKekka
                            Loop
                        End With
                    End If
                Catch ex As Exception
                    ' StackFrame(1) is the method that called cmdGo_Click, and its name is
                    ' appended to the message passed to DB_Error.
                    Call DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
                Finally
                    pRS.Close()
                End Try
                ' Same query and summing for the year-back bounds, this time into column 0.
                SQL = "select Day,Num,Money,Wari,WariPo,DeliEndTime from Sales where (DeliEndTime >= '" & dEndDate_pre & "')and(DeliEndTime < '" & dStartDate_pre & "')" & strTime

                sqlCom.CommandText = SQL
                Try
                    pRS = sqlCom.ExecuteReader
                    If pRS.HasRows Then
                        With SalesData 'データ定義
                            Do While pRS.Read
                                iKekka = 0
                                iMonth = CShort(Format(GetEiModori(CDate(pRS("DeliEndTime")), shtEiFun), "MM"))
                                strDim = Nothing
                                strDim = Split(pRS("Num"), vbTab)
                                For i = 1 To UBound(strDim)
                                    .Num(i) = CShort(strDim(i))
                                Next i
                                strDim = Nothing
                                strDim = Split(pRS("Money"), vbTab)
                                For i = 1 To UBound(strDim)
                                    .Money(i) = CDec(strDim(i))
                                Next i
                                For i = 1 To UBound(strDim)
                                    If .Num(i) > 0 Then
                                        iKekka = iKekka + (.Money(i) * .Num(i))
                                    Else
                                        Exit For
                                    End If
                                Next i
                                iKekka = iKekka + pRS("Wari") + pRS("WariPo")
                                iArrayNum(iMonth, 0) = iArrayNum(iMonth, 0) + iKekka
                            Loop
                        End With
                    End If
                Catch ex As Exception
                    Call DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
                Finally
                    pRS.Close()
                End Try
                ' Series 0 is last year from column 0 and series 1 this year from column 1,
                ' matching the legend texts in strMonth.
                With chSales
                    Dim strMonth(5) As String
                    strMonth(0) = "昨年"
                    strMonth(1) = "今年"
                    lsvMonth.Items.Clear()
                    .Series.Clear()
                    .Legends.Clear()
                    .Legends.Add(0)
                    .ChartAreas(0).AxisX.CustomLabels.Clear()
                    .ChartAreas(0).AxisX.Title = "月別売上推移"
                    .ChartAreas(0).Area3DStyle.Enable3D = False
                    .ChartAreas(0).AxisX.MajorGrid.Enabled = False
                    .ChartAreas(0).AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
                    For j = 0 To 1
                        .Series.Add(j)
                        .Series(j).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Column
                        .Series(j).LegendText = strMonth(j)
                        For iMonth = 1 To 12
                            .Series(j).Points.AddXY(iMonth, iArrayNum(iMonth, j))
                            ' iArrayNum2 collects each year's total and iArrayMoney2 counts the
                            ' months whose total is not zero, which becomes the divisor for the
                            ' average row.
                            iArrayNum2(j) = iArrayNum2(j) + iArrayNum(iMonth, j)
                            If iArrayNum(iMonth, j) <> 0 Then iArrayMoney2(j) += 1
                        Next iMonth
                        .Series(j).Item("DrawingStyle") = "Cylinder"
                    Next j
                    For iMonth = 1 To 12
                        ' Each label spans from iMonth - 1 to iMonth + 1, centring it under the
                        ' point plotted at x = iMonth.
                        .ChartAreas(0).AxisX.CustomLabels.Add(iMonth + 1, iMonth - 1, iMonth & "月")
                        lsvItem = lsvMonth.Items.Add(CStr(iMonth) & "月")
                        ' The doubled backslash in the format gives a literal backslash, shown as
                        ' the yen sign in Japanese fonts, before the grouped number, so 1234567
                        ' becomes "\1,234,567"; column 1 is last year and column 2 this year.
                        lsvItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(iArrayNum(iMonth, 0), "\\#,0")))
                        lsvItem.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(iArrayNum(iMonth, 1), "\\#,0")))
                    Next iMonth
                End With
                ' An empty row separates the twelve months from the average and total rows.
                lsvItem = lsvMonth.Items.Add("")
                lsvItem = lsvMonth.Items.Add("平均")
                ' The average divides by the months with sales only: 100, 200 and ten empty months
                ' give 300 / 2 = 150. When no month has sales, "\0" is shown instead of dividing
                ' by zero.
                If iArrayMoney2(0) <> 0 Then
                    lsvItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(iArrayNum2(0) / iArrayMoney2(0), "\\#,0")))
                Else
                    lsvItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "\0"))
                End If
                If iArrayMoney2(1) <> 0 Then
                    lsvItem.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(iArrayNum2(1) / iArrayMoney2(1), "\\#,0")))
                Else
                    lsvItem.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "\0"))
                End If
                lsvItem = lsvMonth.Items.Add("合計")
                lsvItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(iArrayNum2(0), "\\#,0")))
                lsvItem.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(iArrayNum2(1), "\\#,0")))
                lsvMonth.Visible = True


            Case 1
                ' The daily case reads only this period and draws a single series, with no
                ' year-back comparison.
                SQL = "select Day,Num,Money,ComeTime,Wari,WariPo,DeliEndTime from Sales where (DeliEndTime >= '" & dEndDate & "')and(DeliEndTime < '" & dStartDate & "')" & strTime
                sqlCom.CommandText = SQL
                Try
                    pRS = sqlCom.ExecuteReader
                    If pRS.HasRows Then
                        With SalesData 'データ定義
                            Do While pRS.Read
                                iKekka = 0
                                strDim = Nothing
                                strDim = Split(pRS("Num"), vbTab)
                                For i = 1 To UBound(strDim)
                                    .Num(i) = CShort(strDim(i))
                                Next i
                                strDim = Nothing
                                strDim = Split(pRS("Money"), vbTab)
                                For i = 1 To UBound(strDim)
                                    .Money(i) = CDec(strDim(i))
                                Next i
                                For i = 1 To UBound(strDim)
                                    If .Num(i) > 0 Then
                                        iKekka = iKekka + (.Money(i) * .Num(i))
                                    Else

                                        Exit For
                                    End If
                                Next i
                                ' The bucket is the day of the month of the GetEiModori date, so a
                                ' range covering several months adds, for example, the 3rd of each
                                ' month into the same bucket 3.
                                iDay = CShort(Format(GetEiModori(CDate(pRS("DeliEndTime")), shtEiFun), "dd"))
                                iKekka = iKekka + pRS("Wari") + pRS("WariPo")
                                iArray(iDay) = iArray(iDay) + iKekka
                            Loop
                        End With
                    End If
                Catch ex As Exception
                    Call DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
                Finally
                    pRS.Close()
                End Try

                With chSales
                    .Series.Clear()
                    .Legends.Clear()
                    .Legends.Add(0)
                    .ChartAreas(0).AxisX.CustomLabels.Clear()
                    .ChartAreas(0).AxisX.Title = "日別売上推移"
                    .ChartAreas(0).Area3DStyle.Enable3D = False
                    ' This second Clear removes the legend just added, so the one-series chart is
                    ' drawn without a legend.
                    .Legends.Clear()
                    .ChartAreas(0).AxisX.MajorGrid.Enabled = False
                    .ChartAreas(0).AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
                    .Series.Add(0)
                    .Series(0).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Column
                    .Series(0)("DrawingStyle") = "Cylinder"
                    iArrayNum2(1) = 0
                    For iDay = 1 To 31
                        .Series(0).Points.AddXY(iDay, iArray(iDay))
                        ' Each label spans iDay - 1 to iDay + 1 and sits under the point at x =
                        ' iDay.
                        .ChartAreas(0).AxisX.CustomLabels.Add(iDay + 1, iDay - 1, iDay & "日")
                        iArrayNum2(1) = iArrayNum2(1) + iArray(iDay)
                    Next iDay
                End With
                lsvDay.Items.Clear()
                For iDay = 1 To 31
                    lsvItem = lsvDay.Items.Add(iDay & "日")
                    lsvItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(iArray(iDay), "\\#,0")))
                Next iDay
                lsvDay.Visible = True


            Case 2
                ' The weekday case runs this period into column 1 and the year-back period into
                ' column 0, like the month case.
                SQL = "select Day,Num,Money,ComeTime,Wari,WariPo,DeliEndTime from Sales where (DeliEndTime >= '" & dEndDate & "')and(DeliEndTime < '" & dStartDate & "')" & strTime

                sqlCom.CommandText = SQL
                Try
                    pRS = sqlCom.ExecuteReader
                    If pRS.HasRows Then
                        With SalesData 'データ定義
                            Do While pRS.Read
                                iKekka = 0
                                strDim = Nothing
                                strDim = Split(pRS("Num"), vbTab)
                                For i = 1 To UBound(strDim)
                                    .Num(i) = CShort(strDim(i))
                                Next i
                                strDim = Nothing
                                strDim = Split(pRS("Money"), vbTab)
                                For i = 1 To UBound(strDim)
                                    .Money(i) = CDec(strDim(i))
                                Next i
                                For i = 1 To UBound(strDim)
                                    If .Num(i) > 0 Then
                                        iKekka = iKekka + (.Money(i) * .Num(i))
                                    Else
                                        Exit For
                                    End If
                                Next i
                                dtTmp = GetEiModori(CDate(pRS("DeliEndTime")), shtEiFun)
                                ' DayOfWeek.ToString("d") gives the enum's number as text, 0 for
                                ' Sunday up to 6 for Saturday; adding 1 gives 1 to 7, matching
                                ' strYoubi and the rows of iArrayNum3.
                                iYoubi = CShort(CShort(CDate(dtTmp).DayOfWeek.ToString("d")) + 1)
                                iKekka = iKekka + pRS("Wari") + pRS("WariPo")
                                iArrayNum3(iYoubi, 1) = iArrayNum3(iYoubi, 1) + iKekka
                            Loop
                        End With
                    End If
                Catch ex As Exception
                    Call DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
                Finally
                    pRS.Close()
                End Try

                ' Year-back query for the weekday case, summed into column 0.
                SQL = "select Day,Num,Money,Wari,WariPo,DeliEndTime from Sales where (DeliEndTime >= '" & dEndDate_pre & "')and(DeliEndTime < '" & dStartDate_pre & "')" & strTime

                sqlCom.CommandText = SQL
                Try
                    pRS = sqlCom.ExecuteReader
                    If pRS.HasRows Then
                        With SalesData 'データ定義
                            Do While pRS.Read
                                iKekka = 0
                                strDim = Nothing
                                strDim = Split(pRS("Num"), vbTab)
                                For i = 1 To UBound(strDim)
                                    .Num(i) = CShort(strDim(i))
                                Next i
                                strDim = Nothing
                                strDim = Split(pRS("Money"), vbTab)
                                For i = 1 To UBound(strDim)
                                    .Money(i) = CDec(strDim(i))
                                Next i
                                For i = 1 To UBound(strDim)
                                    If .Num(i) > 0 Then
                                        iKekka = iKekka + (.Money(i) * .Num(i))
                                    Else
                                        Exit For
                                    End If
                                Next i
                                dtTmp = GetEiModori(CDate(pRS("DeliEndTime")), shtEiFun)
                                iYoubi = CShort(CShort(CDate(dtTmp).DayOfWeek.ToString("d")) + 1)
                                iKekka = iKekka + pRS("Wari") + pRS("WariPo")
                                iArrayNum3(iYoubi, 0) = iArrayNum3(iYoubi, 0) + iKekka
                            Loop
                        End With
                    End If
                Catch ex As Exception
                    Call DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
                Finally
                    pRS.Close()
                End Try

                Dim strMonth(1) As String
                strMonth(0) = "昨年"
                strMonth(1) = "今年"
                With chSales
                    .Series.Clear()
                    .Legends.Clear()
                    .Legends.Add(0)
                    .ChartAreas(0).AxisX.CustomLabels.Clear()
                    .ChartAreas(0).AxisX.Title = "曜日別売上推移"
                    .ChartAreas(0).Area3DStyle.Enable3D = False
                    .ChartAreas(0).AxisX.MajorGrid.Enabled = False
                    .ChartAreas(0).AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
                    For j = 0 To 1
                        .Series.Add(j)
                        .Series(j).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Column
                        .Series(j).LegendText = strMonth(j)
                        For iYoubi = 1 To 7
                            .Series(j).Points.AddXY(iYoubi, iArrayNum3(iYoubi, j))
                        Next iYoubi
                        .Series(j)("DrawingStyle") = "Cylinder"
                    Next j
                End With
                lsvYoubi.Items.Clear()
                For iYoubi = 1 To 7
                    With chSales
                        ' Labels and list rows show only the first character of the day name, so
                        ' Sunday appears as 日.
                        .ChartAreas(0).AxisX.CustomLabels.Add(iYoubi + 1, iYoubi - 1, Strings.Left(strYoubi(iYoubi), 1))
                    End With
                    lsvItem = lsvYoubi.Items.Add(Strings.Left(strYoubi(iYoubi), 1))
                    lsvItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(iArrayNum3(iYoubi, 0), "\\#,0")))
                    lsvItem.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(iArrayNum3(iYoubi, 1), "\\#,0")))
                Next iYoubi
                lsvYoubi.Visible = True

            Case 3
                ' The hour case fills iArrayMoney3 by hour, this period into column 1 and the
                ' year-back period into column 0.
                SQL = "select Day,Num,Money,ComeTime,Wari,WariPo,DeliEndTime from Sales where (DeliEndTime >= '" & dEndDate & "')and(DeliEndTime < '" & dStartDate & "')" & strTime

                sqlCom.CommandText = SQL
                Try
                    pRS = sqlCom.ExecuteReader
                    If pRS.HasRows Then
                        With SalesData 'データ定義
                            Do While pRS.Read
                                iKekka = 0
                                strDim = Nothing
                                strDim = Split(pRS("Num"), vbTab)
                                For i = 1 To UBound(strDim)
                                    .Num(i) = CShort(strDim(i))
                                Next i
                                strDim = Nothing
                                strDim = Split(pRS("Money"), vbTab)
                                For i = 1 To UBound(strDim)
                                    .Money(i) = CDec(strDim(i))
                                Next i
                                For i = 1 To UBound(strDim)
                                    If .Num(i) > 0 Then
                                        iKekka = iKekka + (.Money(i) * .Num(i))
                                    Else
                                        Exit For
                                    End If
                                Next i
                                ' The hour is taken from ComeTime as stored, without GetEiModori,
                                ' so its value 0 to 23 indexes iArrayMoney3 directly, while the
                                ' period filter still works on DeliEndTime.
                                iTime = CShort(Format(pRS("ComeTime"), "HH"))
                                iKekka = iKekka + pRS("Wari") + pRS("WariPo")
                                iArrayMoney3(iTime, 1) = iArrayMoney3(iTime, 1) + iKekka
                            Loop
                        End With
                    End If
                Catch ex As Exception
                    Call DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
                Finally
                    pRS.Close()
                End Try

                SQL = "select Day,Num,Money,Wari,WariPo,ComeTime,DeliEndTime from Sales where (DeliEndTime >= '" & dEndDate_pre & "')and(DeliEndTime < '" & dStartDate_pre & "')" & strTime

                sqlCom.CommandText = SQL
                Try
                    pRS = sqlCom.ExecuteReader
                    If pRS.HasRows Then
                        With SalesData 'データ定義
                            Do While pRS.Read
                                iKekka = 0
                                strDim = Nothing
                                strDim = Split(pRS("Num"), vbTab)
                                For i = 1 To UBound(strDim)
                                    .Num(i) = CShort(strDim(i))
                                Next i
                                strDim = Nothing
                                strDim = Split(pRS("Money"), vbTab)
                                For i = 1 To UBound(strDim)
                                    .Money(i) = CDec(strDim(i))
                                Next i
                                For i = 1 To UBound(strDim)
                                    If .Num(i) > 0 Then
                                        iKekka = iKekka + (.Money(i) * .Num(i))
                                    Else
                                        Exit For
                                    End If
                                Next i
                                iTime = CShort(Format(pRS("ComeTime"), "HH"))
                                iKekka = iKekka + pRS("Wari") + pRS("WariPo")
                                iArrayMoney3(iTime, 0) = iArrayMoney3(iTime, 0) + iKekka
                            Loop
                        End With
                    End If
                Catch ex As Exception
                    Call DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
                Finally
                    pRS.Close()
                End Try
                Dim strMonth(1) As String
                strMonth(0) = "昨年"
                strMonth(1) = "今年"
                With chSales
                    .Series.Clear()
                    .Legends.Clear()
                    .Legends.Add(0)
                    .ChartAreas(0).AxisX.CustomLabels.Clear()
                    .ChartAreas(0).AxisX.Title = "時間別売上推移"
                    .ChartAreas(0).Area3DStyle.Enable3D = False
                    .ChartAreas(0).AxisX.MajorGrid.Enabled = False
                    .ChartAreas(0).AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
                    For j = 0 To 1
                        .Series.Add(j)
                        .Series(j).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Column
                        .Series(j).LegendText = strMonth(j)
                        For iTime = 0 To 23
                            ' Points go at x = hour + 1 so hour 0 does not sit at x = 0, and each
                            ' label spans hour to hour + 2, so 0時 appears under x = 1.
                            .Series(j).Points.AddXY(iTime + 1, iArrayMoney3(iTime, j))
                        Next iTime
                        .Series(j)("DrawingStyle") = "Cylinder"
                    Next j
                End With
                lsvTime.Items.Clear()
                For iTime = 0 To 23
                    With chSales
                        .ChartAreas(0).AxisX.CustomLabels.Add(iTime + 2, iTime, iTime & "時")
                    End With
                    lsvItem = lsvTime.Items.Add(CStr(iTime) & "時")
                    lsvItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(iArrayMoney3(iTime, 0), "\\#,0")))
                    lsvItem.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(iArrayMoney3(iTime, 1), "\\#,0")))
                Next iTime
                lsvTime.Visible = True


            Case 4
                'データの抽出
                SQL = "select Day,Num,Money,Goods,ComeTime,DeliEndTime from Sales where (DeliEndTime >= '" & dEndDate & "')and(DeliEndTime < '" & dStartDate & "')" & strTime

                sqlCom.CommandText = SQL
                ' Slot 0 of each array is an empty placeholder; items are appended from slot 1
                ' onward, one slot per new name, and the three arrays grow together so index n
                ' always describes the same item.
                ReDim strGoods(0)
                ReDim iGDataNum(0)
                ReDim iGData(0)
                Try
                    pRS = sqlCom.ExecuteReader
                    If pRS.HasRows Then
                        With SalesData 'データ定義
                            Do While pRS.Read
                                strDim = Nothing
                                strDim = Split(pRS("Num"), vbTab)
                                For i = 1 To UBound(strDim)
                                    .Num(i) = CShort(strDim(i))
                                Next i
                                strDim = Nothing
                                strDim = Split(pRS("Money"), vbTab)
                                For i = 1 To UBound(strDim)
                                    .Money(i) = CDec(strDim(i))
                                Next i
                                strDim = Nothing
                                strDim = Split(pRS("Goods"), vbTab)
                                For i = 1 To UBound(strDim)
                                    .Goods(i) = strDim(i)
                                Next i
                                For i = 1 To UBound(strDim)
                                    If .Num(i) > 0 Then
                                        ' iCount1 and iCount2 collect the overall quantity and
                                        ' amount across all items, used later to work out the その他
                                        ' remainder.
                                        iCount1 = iCount1 + .Num(i)
                                        iCount2 = iCount2 + (.Money(i) * .Num(i))
                                        iKen = UBound(strGoods)
                                        cont_flg = False
                                        ' Linear search over the names collected so far; a match
                                        ' adds to that slot, otherwise the name is appended at
                                        ' iKen + 1 with this line's quantity and amount.
                                        For lngDataCount = 0 To iKen
                                            If strGoods(lngDataCount) = .Goods(i) Then
                                                iGDataNum(lngDataCount) = iGDataNum(lngDataCount) + .Num(i)
                                                iGData(lngDataCount) = iGData(lngDataCount) + (.Money(i) * .Num(i))
                                                cont_flg = True
                                                Exit For
                                            End If
                                        Next lngDataCount
                                        If cont_flg = False Then
                                            ReDim Preserve strGoods(iKen + 1)
                                            ReDim Preserve iGDataNum(iKen + 1)
                                            ReDim Preserve iGData(iKen + 1)
                                            strGoods(iKen + 1) = .Goods(i)
                                            iGDataNum(iKen + 1) = .Num(i)
                                            iGData(iKen + 1) = CInt(.Money(i) * .Num(i))
                                        End If
                                    Else
                                        Exit For
                                    End If
                                Next i
                            Loop
                        End With
                        ' 処理終了
                    End If
                Catch ex As Exception
                    Call DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
                Finally
                    pRS.Close()
                End Try
                ' Because of the placeholder slot, the upper bound equals the number of distinct
                ' items found.
                iKen = UBound(iGDataNum)
                '金額降順（sort）
                For iMonth = 1 To (iKen - 1)
                    For lngDataCount = (iMonth + 1) To iKen
                        If iGData(iMonth) < iGData(lngDataCount) Then
                            iArray_Set = iGDataNum(iMonth)
                            iArray_Set2 = iGData(iMonth)
                            switchVar = strGoods(iMonth)
                            iGData(iMonth) = iGData(lngDataCount)
                            iGDataNum(iMonth) = iGDataNum(lngDataCount)
                            strGoods(iMonth) = strGoods(lngDataCount)
                            iGData(lngDataCount) = iArray_Set2
                            iGDataNum(lngDataCount) = iArray_Set
                            strGoods(lngDataCount) = switchVar
                        End If
                    Next lngDataCount
                Next iMonth
                Dim sngData2 As New System.Windows.Forms.DataVisualization.Charting.Series
                ' With at most shtKen items all are shown. Otherwise slots 1 to shtKen - 1 keep
                ' the largest items and slot shtKen becomes その他 with the overall totals minus
                ' those: if shtKen were 5 with 8 items, slot 5 ends up holding the sum of items 5
                ' to 8.
                If iKen <= shtKen Then
                    icount = iKen
                Else
                    strGoods(shtKen) = "その他"
                    For iMonth = 1 To shtKen - 1
                        iSumNum = iSumNum + iGDataNum(iMonth)
                        iSumMoney = iSumMoney + iGData(iMonth)
                    Next iMonth
                    iGDataNum(shtKen) = iCount1 - iSumNum
                    iGData(shtKen) = iCount2 - iSumMoney
                    icount = shtKen
                End If
                With chSales
                    .Series.Clear()
                    .Legends.Clear()
                    .Legends.Add(0)
                    .ChartAreas(0).AxisX.CustomLabels.Clear()
                    .Series.Add(sngData2)
                    .Series(0).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Doughnut
                    .ChartAreas(0).AxisX.Title = "品目別売上割合"
                    .ChartAreas(0).Area3DStyle.Enable3D = True
                    For iMonth = 1 To icount
                        .Series(0).Points.AddXY(iMonth, iGData(iMonth))
                        ' Chart points are numbered from 0 while the slots start at 1, so slot n
                        ' is point n - 1; each point's legend text is its item name.
                        .Series(0).Points(iMonth - 1).LegendText = strGoods(iMonth)
                    Next iMonth
                End With
                lsvHinmoku.Items.Clear()
                For iMonth = 1 To icount
                    lsvItem = lsvHinmoku.Items.Add(strGoods(iMonth))
                    lsvItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(iGData(iMonth), "\\#,0")))
                    ' The amount column carries the currency mark and the quantity column is a
                    ' plain grouped number.
                    lsvItem.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(iGDataNum(iMonth), "#,0")))
                Next iMonth
                lsvHinmoku.Visible = True


            Case 5
                'データの抽出
                SQL = "select Sales.ID,Day,Sales.Num,Money,Wari,WariPo,DeliEndTime , Zip from Sales  LEFT OUTER JOIN Cust ON Sales.ID = Cust.ID where (DeliEndTime >= '" & dEndDate & "')and(DeliEndTime < '" & dStartDate & "')" & strTime

                sqlCom.CommandText = SQL
                ReDim strZip(0)
                ReDim iArrayCount(0)
                ReDim iArrayMoney(0)
                Try
                    pRS = sqlCom.ExecuteReader
                    If pRS.HasRows Then
                        With SalesData 'データ定義
                            Do While pRS.Read
                                iKekka = 0
                                iDataCountMoney = 0
                                strDim = Nothing
                                strDim = Split(pRS("Num"), vbTab)
                                For i = 1 To UBound(strDim)
                                    .Num(i) = CShort(strDim(i))
                                Next i
                                strDim = Nothing
                                strDim = Split(pRS("Money"), vbTab)
                                For i = 1 To UBound(strDim)
                                    .Money(i) = CDec(strDim(i))
                                Next i
                                For i = 1 To UBound(strDim)
                                    If .Num(i) > 0 Then

                                        iDataCountMoney = iDataCountMoney + (.Money(i) * .Num(i))

                                    Else
                                        Exit For
                                    End If
                                Next i
                                ' iCount1 counts rows and iCount2 sums their amounts including
                                ' Wari and WariPo, the totals from which the その他 remainder is
                                ' derived.
                                iCount1 = iCount1 + 1

                                iDataCountMoney = iDataCountMoney + pRS("Wari") + pRS("WariPo")
                                iCount2 = iCount2 + iDataCountMoney
                                iKen = UBound(strZip)
                                cont_flg = False
                                'データがDBNull、NULL、Emptyの場合を除外
                                If IsDBNull(pRS("Zip")) Then
                                    strZip_Set = vbNullString
                                ElseIf pRS("Zip") = Nothing Then
                                    strZip_Set = vbNullString
                                Else
                                    strZip_Set = CStr(pRS("Zip"))
                                End If
                                ' The search starts at slot 1; a row without a code leaves the
                                ' loop at once and, since the append below is skipped too, gets no
                                ' slot: it counts only in iCount1 and iCount2 and so shows up only
                                ' inside the その他 remainder.
                                For lngDataCount = 1 To iKen
                                    If strZip_Set <> vbNullString Then
                                        If strZip(lngDataCount) = strZip_Set Then
                                            iArrayCount(lngDataCount) = iArrayCount(lngDataCount) + 1
                                            iArrayMoney(lngDataCount) = iArrayMoney(lngDataCount) + iDataCountMoney
                                            cont_flg = True
                                            Exit For
                                        End If
                                    Else
                                        Exit For
                                    End If
                                Next lngDataCount
                                If cont_flg = False Then
                                    If strZip_Set <> vbNullString Then
                                        ReDim Preserve strZip(iKen + 1)
                                        ReDim Preserve iArrayCount(iKen + 1)
                                        ReDim Preserve iArrayMoney(iKen + 1)
                                        strZip(iKen + 1) = strZip_Set
                                        iArrayCount(iKen + 1) = 1
                                        iArrayMoney(iKen + 1) = iDataCountMoney
                                    End If
                                End If

                            Loop
                        End With
                        ' 処理終了
                    End If
                Catch ex As Exception
                    Call DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
                Finally
                    pRS.Close()
                End Try

                iKen = UBound(iArrayCount)

                ' Same descending exchange sort as the item case, moving amount, count and code
                ' together.
                For iMonth = 1 To (iKen - 1)
                    For lngDataCount = (iMonth + 1) To iKen
                        If iArrayMoney(iMonth) < iArrayMoney(lngDataCount) Then
                            iArray_Set = iArrayCount(iMonth)
                            iArray_Set2 = iArrayMoney(iMonth)
                            strSet = strZip(iMonth)
                            iArrayMoney(iMonth) = iArrayMoney(lngDataCount)
                            iArrayCount(iMonth) = iArrayCount(lngDataCount)
                            strZip(iMonth) = strZip(lngDataCount)
                            iArrayMoney(lngDataCount) = iArray_Set2
                            iArrayCount(lngDataCount) = iArray_Set
                            strZip(lngDataCount) = strSet
                        End If
                    Next lngDataCount
                Next iMonth

                ' Same cut-off as the item case, except that the remainder slot holds a row count
                ' instead of a quantity.
                If iKen <= shtKen Then
                    icount = iKen
                Else
                    strZip(shtKen) = "その他"
                    For iMonth = 1 To shtKen - 1
                        iSumNum = iSumNum + iArrayCount(iMonth)
                        iSumMoney = iSumMoney + iArrayMoney(iMonth)
                    Next iMonth
                    iArrayCount(shtKen) = iCount1 - iSumNum
                    iArrayMoney(shtKen) = iCount2 - iSumMoney
                    icount = shtKen
                End If

                With chSales
                    .Series.Clear()
                    .Legends.Clear()
                    .Legends.Add(0)
                    .ChartAreas(0).AxisX.CustomLabels.Clear()
                    .ChartAreas(0).AxisX.Title = "地域別売上割合"
                    .ChartAreas(0).Area3DStyle.Enable3D = True
                    .Series.Add(0)
                    .Series(0).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Doughnut
                    .Series(0)("DrawingStyle") = "Cylinder"
                    iArrayNum2(1) = 0
                End With
                lsvZip.Items.Clear()
                For iMonth = 1 To icount
                    ' Code "0000000" is labelled お持ち帰り and any other code is shown as the text
                    ' AddressByZip returns for it.
                    If strZip(iMonth) = vbNullString Then
                        strItem = "未記入"
                    ElseIf strZip(iMonth) = "0000000" Then
                        strItem = "お持ち帰り"
                    Else
                        strItem = AddressByZip(strZip(iMonth))
                    End If
                    ' Points and list rows are added in the same loop, so chart and list always
                    ' share order and length.
                    chSales.Series(0).Points.AddXY(iMonth, iArrayMoney(iMonth))
                    chSales.Series(0).Points(iMonth - 1).LegendText = strItem
                    lsvItem = lsvZip.Items.Add(strItem)
                    lsvItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, iArrayMoney(iMonth).ToString("\\#,0")))
                    lsvItem.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, iArrayCount(iMonth).ToString("#,0")))
                Next iMonth
                chSales.Visible = True
                lsvZip.Visible = True

            Case 6
                'ランクシステムが動いているかのチェック
                If RankData.YN = 0 Then
                    MsgBox("顧客ランクが未設定のため、表示できません。", vbExclamation)
                    ' カーソルを通常のポインタに復元する
                    Cursor.Current = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If

                ' Rank1 comes from the joined Cust row, so a sale without a customer row has a
                ' DBNull rank.
                SQL = "select Sales.ID,Day,Sales.Num,Money,Wari,WariPo,DeliEndTime ,Rank1 from Sales LEFT OUTER JOIN Cust ON Sales.ID = Cust.ID where (DeliEndTime >= '" & dEndDate & "')and(DeliEndTime < '" & dStartDate & "')" & strTime
                sqlCom.CommandText = SQL
                Try
                    pRS = sqlCom.ExecuteReader
                    If pRS.HasRows Then
                        With SalesData 'データ定義
                            Do While pRS.Read
                                ' dKekka is Decimal, matching the Decimal buckets in sngData.
                                dKekka = 0
                                strDim = Nothing
                                strDim = Split(pRS("Num"), vbTab)
                                For i = 1 To UBound(strDim)
                                    .Num(i) = CShort(strDim(i))
                                Next i
                                strDim = Nothing
                                strDim = Split(pRS("Money"), vbTab)
                                For i = 1 To UBound(strDim)
                                    .Money(i) = CDec(strDim(i))
                                Next i

                                For i = 1 To UBound(strDim)
                                    If .Num(i) > 0 Then
                                        dKekka = dKekka + (.Money(i) * .Num(i))
                                    Else
                                        Exit For
                                    End If
                                Next i
                                iMonth = CShort(Format(GetEiModori(CDate(pRS("DeliEndTime")), shtEiFun), "MM"))
                                ' A missing or empty rank becomes 0; the rank value is the second
                                ' index of sngData, whose bounds are 0 to 7.
                                If IsDBNull(pRS("Rank1")) Then
                                    iRank = 0
                                ElseIf pRS("Rank1") = Nothing Then
                                    iRank = 0
                                Else
                                    iRank = CShort(pRS("Rank1"))
                                End If
                                dKekka = dKekka + pRS("Wari") + pRS("WariPo")
                                ' Buckets are month × rank, with the month taken from the
                                ' GetEiModori date as in the month case.
                                sngData(iMonth, iRank) = sngData(iMonth, iRank) + dKekka
                            Loop
                        End With
                    End If
                Catch ex As Exception
                    Call DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
                Finally
                    pRS.Close()
                End Try

                ' Names exist for ranks 1 to 6; rank 0, used for sales without a rank, has none.
                Dim strRank(6) As String
                strRank(1) = "ランクS"
                strRank(2) = "ランクA"
                strRank(3) = "ランクB"
                strRank(4) = "ランクC"
                strRank(5) = "ランクD"
                strRank(6) = "ランクZ"


                With chSales
                    .Series.Clear()
                    .Legends.Clear()
                    .Legends.Add(0)
                    .ChartAreas(0).AxisX.CustomLabels.Clear()
                    .ChartAreas(0).AxisX.Title = "ランク別売上"
                    .ChartAreas(0).Area3DStyle.Enable3D = False
                    .ChartAreas(0).AxisX.MajorGrid.Enabled = False
                    .ChartAreas(0).AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
                    ' One column series per rank from 1 to 5, S to D, over the twelve months; rank
                    ' 6 appears only in the list and rank 0 in neither chart nor list.
                    For j = 1 To 5
                        .Series.Add(j - 1)
                        .Series(j - 1).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Column
                        .Series(j - 1).LegendText = strRank(j)
                        For iMonth = 1 To 12
                            .Series(j - 1).Points.AddXY(iMonth, CDbl(sngData(iMonth, j)))
                        Next iMonth
                        .Series(j - 1).Item("DrawingStyle") = "Cylinder"
                    Next j
                End With

                lsvRank.Items.Clear()

                For iMonth = 1 To 12
                    With chSales
                        ' Same label span as the month case, centred under x = iMonth.
                        .ChartAreas(0).AxisX.CustomLabels.Add(iMonth + 1, iMonth - 1, iMonth & "月")
                    End With
                    lsvItem = lsvRank.Items.Add(CStr(iMonth) & "月")

                    ' Each value is inserted at position 1, pushing the earlier ones right, so
                    ' after the loop the row reads rank 6, 5, 4, 3, 2, 1 from left to right after
                    ' the month name.
                    For j = 1 To 6
                        lsvItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, sngData(iMonth, j).ToString("\\#,0")))
                    Next
                Next iMonth
                lsvRank.Visible = True

        End Select

        ' カーソルを通常のポインタに復元する
        Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

End Class
