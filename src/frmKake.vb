Partial Friend Class frmKake
    ' ****************************************************************
    '	frmKake(掛売り管理)
    '	date:	2005/05/16
    ' ****************************************************************
    Private shtcboCust As Short 'コンボボックスの選択インデックス保持
    ''' <summary>
    ''' Index 0 is the start date and 1 the end date for the period search, and index 2 is the
    ''' single date for the one-day search; cmdGo_Click reads them by these positions.
    ''' </summary>
    Private _dtpDate As New List(Of DateTimePicker) 'フォーム上の日付フィールド集合
    ''' <summary>
    ''' Index 0 repeats the January box so that each month number 1 to 12 is also its list index;
    ''' loops in this form always run from 1 to 12 and never touch slot 0.
    ''' </summary>
    Private _chkMonth As New List(Of CheckBox) '月チェックボックス
    ''' <summary>
    ''' Index 0 marks a sale as collected (sets sFlag to 1) and index 1 marks it uncollected (sets
    ''' sFlag to 0), as decided in _cmdSumi_Click from each button's Tag.
    ''' </summary>
    Private _cmdSumi As New List(Of Button) '集金済みフラグ

    ''' <summary>
    ''' Fills the control lists first, because every later step and handler indexes into them. Sets
    ''' up the year combo, dates and month boxes, then builds the grid columns, and calls Re_View
    ''' last. Re_View sets the customer combo's index, and that change runs the first search into
    ''' the finished grid.
    ''' </summary>
    Private Sub frmKake_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Provider As New HelpProvider
        Dim index As Integer

        '************************************
        'ヘルプ対応
        '************************************
        Provider.HelpNamespace = HELP_FILE_NAME
        ' Pressing help on this form opens the given topic in the help file named by
        ' HELP_FILE_NAME.
        Provider.SetHelpNavigator(Me, HelpNavigator.Topic)
        Provider.SetShowHelp(Me, True)
        Provider.SetHelpKeyword(Me, "340_10_ken.htm")

        '日付フィールド集合の登録
        _dtpDate.Add(_dtpDate_0)
        _dtpDate.Add(_dtpDate_1)
        _dtpDate.Add(_dtpDate_2)

        '月チェックボックスの集合を登録
        _chkMonth.Add(_chkMonth_1) '0番目なし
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

        '集金済みフラグボタンの集合登録
        _cmdSumi.Add(_cmdSumi_0)
        _cmdSumi.Add(_cmdSumi_1)

        'レジストリからデータを取り出す
        If GetSetting("Deli_taro", "SET", "SORT", "0") = 1 Then
            If GetSetting("Deli_taro", "SET", "SORT_VALUE", "0") = 0 Then
                lsvOrder.Sorting = System.Windows.Forms.SortOrder.Ascending
            Else
                lsvOrder.Sorting = System.Windows.Forms.SortOrder.Descending
            End If

            lsvOrder.Sort()
        End If

        With cboYear
            'コンボボックスのクリア
            .Items.Clear()

            '現在年からデータベースの初期年度までリストに追加
            For index = CInt(Format(Now, "yyyy")) To CShort(Strings.Left(pstrFirstKey, 4)) Step -1
                .Items.Add(index & "年度")
            Next

            .SelectedIndex = 0
        End With

        '日付の初期化
        For index = 0 To 2
            ' Sets all three pickers to today; the round trip through a string keeps the time of
            ' day.
            _dtpDate(index).Value = Date.Parse(CStr(Now))
        Next

        '月のチェック
        _chkMonth(CInt(Format(Now, "MM"))).CheckState = CheckState.Checked

        'データグリッドビュー初期化
        Call init_dgv()

        '************************************
        '内容を表示
        '************************************
        Call Re_View()
    End Sub

    ''' <summary>
    ''' While a drag started in the MouseDown handler passes over a month box, that box is checked.
    ''' Sweeping across months this way selects a run of them. Each box's Tag must hold its month
    ''' number, 1 to 12.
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

        Index = CShort(CType(sender, CheckBox).Tag)
        _chkMonth(Index).CheckState = System.Windows.Forms.CheckState.Checked

    End Sub

    ''' <summary>
    ''' A left press clears all twelve boxes and starts a drag with a text payload, which the
    ''' DragOver handler above reacts to. DoDragDrop returns only when the drag ends, so the pressed
    ''' box is checked afterwards, whether or not the pointer moved.
    ''' </summary>
    Private Sub _chkMonth_12_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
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

        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            For i As Integer = 1 To 12
                _chkMonth(i).CheckState = System.Windows.Forms.CheckState.Unchecked
            Next

            _chkMonth(Index).DoDragDrop("月選択", DragDropEffects.Move)
            _chkMonth(Index).CheckState = System.Windows.Forms.CheckState.Checked
        End If

    End Sub

    '************************************
    '通年ボタンクリック
    '************************************
    Private Sub cmdAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAll.Click

        ' Checks every month; cmdGo_Click then finds no unchecked month after January and searches
        ' the whole year.
        For i As Integer = 1 To 12
            _chkMonth(i).CheckState = System.Windows.Forms.CheckState.Checked
        Next

    End Sub

    Private Sub cmdBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBack.Click
        ' Sets the single-day picker to yesterday, counted from the current moment.
        _dtpDate(2).Value = Date.Parse(CStr(DateAndTime.DateAdd(Microsoft.VisualBasic.DateInterval.Day, -1, Now)))
    End Sub

    Private Sub cmdToday_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdToday.Click
        _dtpDate(2).Value = Date.Parse(CStr(Now))
    End Sub

    '************************************
    '検索ボタンクリック
    '************************************
    Private Sub cmdGo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGo.Click

        ' Builds a start and end date from the selected search tab and shows the range. It adds
        ' the customer filter and the optional uncollected-only filter, runs the query and binds
        ' the rows to dgvKake. It also runs whenever the customer combo changes and after each
        ' collection update.
        Dim sqlStr As String 'SQL文用
        Dim wStart As Date 'スタート

        '----------------------------------------
        '[年度月検索]ならば
        '----------------------------------------
        Dim [wEnd] As Date 'エンド
        Dim wYear As Short 'スタート年
        Dim wMon As Short 'スタート月
        Dim wDay As Short 'スタート日
        Dim wEndYear As Short 'エンド年
        Dim wEndMon As Short 'エンド月
        Dim wEndDay As Short 'エンド日
        Dim wMin As Short
        Dim wMax As Integer
        Dim cust As String
        Dim result As Date
        Dim index, i As Integer
        Dim dtColumn As DataColumn
        Dim dtDataTable As DataTable
        Dim dtDataRow As DataRow

        ' ---------------------------------------------------------
        '[検索]ボタンクリック
        '	前もってListView上
        '		グラフィックイメージのリストをセットしておく
        ' ---------------------------------------------------------

        lsvOrder.Items.Clear()
        lsvStaff.Items.Clear()

        ' The form's own Tag records which search tab produced the current results.
        Tag = sstSeach.SelectedIndex

        ' Tab 0 searches by year and months, tab 1 by a date range, and tab 2 by a single day. Any
        ' other index leaves both dates at their default.
        Select Case sstSeach.SelectedIndex
            Case 0

                '年度の西暦年単位
                wYear = CShort(Strings.Left(cboYear.Items(cboYear.SelectedIndex), 4))
                wEndYear = wYear

                '開始月の決定、最小月よりシフトし、チェックの入った最小値を取得（１〜１２）
                wMin = 1
                wEndMon = 12

                ' Takes the first checked month as the start month; if no box is checked, the
                ' start stays at January.
                For index = 1 To 12
                    If _chkMonth(index).CheckState = System.Windows.Forms.CheckState.Checked Then
                        wMin = CShort(index)
                        Exit For
                    End If
                Next index

                '開始月から順に調べ、連続してチェックされた終了月を取得（１〜１２）
                For wMax = wMin + 1 To 12
                    If _chkMonth(wMax).CheckState = System.Windows.Forms.CheckState.Unchecked Then
                        wEndMon = CShort(wMax - 1)
                        Exit For
                    End If
                Next wMax

                '終了月の年の何日が存在するかチェック

                wDay = 1
                wEndDay = 31
                ' Finds the last day of the end month. DateSerial rolls a day that is too large
                ' into the next month, so the day drops until the month matches again. For
                ' example, February with day 31 gives a date in March, then 30 and 29 also give
                ' March in a non-leap year, and 28 stays in February.
                Do                                                      '
                    result = DateSerial(wEndYear, wEndMon, wEndDay)     '日付シリアル値取得
                    wMon = CShort(Month(result))                             '月取得

                    If wMon <> wEndMon Then                             '月チェック
                        wEndDay = CShort(wEndDay - 1)                     '月が違えば日付デクリメント
                    Else
                        Exit Do                                         '月が同じであればループ終了
                    End If
                Loop                                                    '検索終了日の決定

                wStart = DateSerial(wYear, wMin, wDay)
                [wEnd] = DateSerial(wEndYear, wEndMon, wEndDay)

            Case 1
                '----------------------------------------
                '[期間検索]ならば
                '----------------------------------------

                '開始日　の設定
                wStart = DateSerial(CInt(Format(_dtpDate(0).Value, "yyyy")), CInt(Format(_dtpDate(0).Value, "MM")), CInt(Format(_dtpDate(0).Value, "dd")))

                '終了日　の設定
                [wEnd] = DateSerial(CInt(Format(_dtpDate(1).Value, "yyyy")), CInt(Format(_dtpDate(1).Value, "MM")), CInt(Format(_dtpDate(1).Value, "dd")))

            ' The single-day search starts and ends on the same day; the time-of-day step below
            ' widens it to the whole day.
            Case 2
                '----------------------------------------
                '[単一検索]ならば
                '----------------------------------------
                wStart = DateSerial(CInt(Format(_dtpDate(2).Value, "yyyy")), CInt(Format(_dtpDate(2).Value, "MM")), CInt(Format(_dtpDate(2).Value, "dd")))
                [wEnd] = wStart

        End Select

        ' These labels keep the range as text; _cmdSumi_Click parses them back with Date.Parse to
        ' limit the bulk update, so the text must parse in the current culture.
        lblStart.Text = CStr(wStart) 'スタート名称を代入
        lblEnd.Text = CStr([wEnd]) 'エンド名称を代入

        If wStart = [wEnd] Then
            lblDay.Text = "[ " & Format(wStart, "yyyy/MM/dd") & " ]"
        Else
            lblDay.Text = "[ " & Format(wStart, "yyyy/MM/dd") & " ～ " & Format([wEnd], "yyyy/MM/dd") & " ]"
        End If

		'時間(0.0.0)付加
		wStart = GetEiKoe(wStart, 0)
		' The second argument is 0 for the start of the range and 1 for the end of the range.
		[wEnd] = GetEiKoe([wEnd], 1)

		cust = Nothing
		' Combo item 0 is "すべて" and adds no filter. Other items start with the customer ID padded
		' to five digits, as Re_View writes them, so the first five characters give the ID.
		If cboCust.SelectedIndex <> 0 Then
			cust = "and(Cust.ID = '" & CInt(Strings.Left(cboCust.Items(cboCust.SelectedIndex), 5)) & "')"
		End If
		' With chkKake unchecked, only rows still uncollected (sFlag 0) are listed.
		If chkKake.CheckState = System.Windows.Forms.CheckState.Unchecked Then
			cust = cust & "and(Kake.sFlag = 0)"
		End If

        '注文受付リスト用SQL
        sqlStr = "select Sales.DeliEndTime , Cust.Name , Cust.NameKana , Kake.Money , Kake.sFlag , Sales.Day , Sales.Skey , Sales.ID " & _
                 "from(Sales INNER JOIN Kake ON Sales.Day = Kake.day and Sales.SKey = kake.SKey)INNER JOIN Cust On Sales.ID = Cust.ID and (Sales.DeliEndTime >= '" & wStart & "')and(Sales.DeliEndTime <= '" & [wEnd] & "')" & cust & _
                 "ORDER BY DeliEndTime DESC"

        '****************************************************
        'SQL文の設定
        '****************************************************
        sqlCom.CommandText = sqlStr

		' Column names must match the DataPropertyName values set in init_dgv, or the grid columns
		' stay empty.
		dtDataTable = New DataTable

		dtColumn = New DataColumn
		dtColumn.DataType = System.Type.GetType("System.String")
		dtColumn.ColumnName = "KEY"
		dtDataTable.Columns.Add(dtColumn)

		dtColumn = New DataColumn
		dtColumn.DataType = System.Type.GetType("System.String")
		dtColumn.ColumnName = "COL1"
		dtDataTable.Columns.Add(dtColumn)

		dtColumn = New DataColumn
		dtColumn.DataType = System.Type.GetType("System.String")
		dtColumn.ColumnName = "COL2"
		dtDataTable.Columns.Add(dtColumn)

		dtColumn = New DataColumn
		dtColumn.DataType = System.Type.GetType("System.Decimal")
		dtColumn.ColumnName = "COL3"
		dtDataTable.Columns.Add(dtColumn)

        dtColumn = New DataColumn
        dtColumn.DataType = System.Type.GetType("System.String")
        dtColumn.ColumnName = "COL4"
        dtDataTable.Columns.Add(dtColumn)

        '**************************************
        'データ読み込み  SQL文実行
        '**************************************
        Try
            pRS = sqlCom.ExecuteReader
            If pRS.HasRows = True Then
                Do While pRS.Read
                    dtDataRow = dtDataTable.NewRow()
                    ' KEY joins Day and Skey directly, then a tab, then the customer ID. Other
                    ' handlers split on the tab: the first 8 characters of part 0 are Day, the
                    ' rest from character 9 is SKey, and part 1 is the ID. For example, an
                    ' 8-character Day, SKey 12 and ID 345 give the Day text followed by "12", a
                    ' tab and "345".
                    dtDataRow.Item("KEY") = pRS.Item(5) & pRS.Item(6) & vbTab & pRS.Item(7)
                    dtDataRow.Item("COL1") = CStr(Format(pRS.Item(0), "yyyy/MM/dd (ddd)"))
                    ' When the name compares equal to Nothing, such as an empty name, the kana
                    ' reading is shown.
                    If pRS.Item(1) = Nothing Then
                        dtDataRow.Item("COL2") = pRS.Item(2)
                    Else
                        dtDataRow.Item("COL2") = pRS.Item(1)
                    End If
					dtDataRow.Item("COL3") = pRS.Item(3)
                    ' sFlag 0 shows as "未" (uncollected) and any other value as "済". The
                    ' collection buttons and RowEnter test this text.
                    If pRS.Item(4) = 0 Then
                        dtDataRow.Item("COL4") = "未"
                    Else
                        dtDataRow.Item("COL4") = "済"
                    End If
                    dtDataTable.Rows.Add(dtDataRow)
                Loop
            End If
        Catch ex As System.Exception
            ' Reports the message with the name of the method one stack frame up.
            DB_Error(ex.Message & (New System.Diagnostics.StackFrame(1)).GetMethod().Name)
        Finally
            ' pRS is shared with the other queries in this form, so it is closed here before the
            ' command is reused.
            pRS.Close()
        End Try

        Me.dgvKake.DataSource = dtDataTable

        ' With no rows there is no current sale, so the detail, preview, print and collection
        ' buttons are all disabled. When rows exist, RowEnter sets the collection buttons.
        If dgvKake.Rows.Count > 0 Then
            cmdCust.Enabled = True
            cmdPre.Enabled = True
            cmdPrint.Enabled = True
        Else
            cmdCust.Enabled = False
            cmdPre.Enabled = False
            cmdPrint.Enabled = False
            _cmdSumi(0).Enabled = False
            _cmdSumi(1).Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the customer combo as "すべて" followed by each customer with Kake = 1. The first
    ''' search runs from here at load, because setting SelectedIndex raises
    ''' cboCust_SelectedIndexChanged.
    ''' </summary>
    Public Sub Re_View()
        '-------------------------------------------
        '顧客リストのコンボボックス作成
        '-------------------------------------------

        Dim sqlStr As String
        Dim Key As String

        cboCust.Items.Clear()
        cboCust.Items.Add("すべて")
        sqlStr = "select ID,Name,NameKana from Cust where Kake = 1"
        sqlCom.CommandText = sqlStr

        ' Closes both shared readers and ignores any error, so a reader left open elsewhere does
        ' not block the query below.
        Try
            pRS.Close()
            pRS2.Close()
        Catch ex As System.Exception
        End Try

		Try

			pRS = sqlCom.ExecuteReader

			If pRS.HasRows = True Then
				Do While pRS.Read

					If pRS("Name") = Nothing Then
						Key = pRS("NameKana")
					Else
						Key = pRS("Name")
					End If

                    ' The ID is padded to five digits and followed by a full-width colon. The code
                    ' that takes Strings.Left(..., 5) depends on this layout, so IDs must fit in
                    ' five digits.
                    cboCust.Items.Add(Format(pRS("ID"), "00000：") & Key)

                Loop
			End If
		Catch ex As System.Exception
			DB_Error(ex.Message & (New System.Diagnostics.StackFrame(1)).GetMethod().Name)
		Finally
			pRS.Close()
        End Try

        ' Restores the selection saved by cboCust_SelectedIndexChanged. The change of index also
        ' reruns the search.
        cboCust.SelectedIndex = shtcboCust

    End Sub

	'================================
	'   顧客詳細ボタンクリック
	'================================
	Private Sub cmdCust_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCust.Click
		' Part 1 of the hidden KEY column is the customer ID. CustomerData.GetData returns False
		' when that customer no longer exists, and then a warning is shown instead of the detail
		' form.
		Dim cust() As String
		cust = Split(dgvKake.Item(0, dgvKake.CurrentCellAddress.Y).Value, vbTab)
		CurrentID = CInt(cust(1))
		If CustomerData.GetData(CurrentID) = False Then
			MsgBox("顧客データが削除されています。", MsgBoxStyle.Exclamation)
		Else
			frmCust.ShowDialog()
		End If
	End Sub
#Region "回収"

    ''' <summary>
    ''' With chkAll checked, every Kake row of the selected sale's customer whose Day lies in the
    ''' shown range gets the new flag. Otherwise only the selected sale does. The grid is then
    ''' searched again, and the buttons follow the current row.
    ''' </summary>
    Private Sub _cmdSumi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _cmdSumi_1.Click, _cmdSumi_0.Click

        Dim Index As Short
        Dim intflag As Short
        Dim sqlStr As String
        Dim cust() As String
        Dim wStartDay As String
        Dim wDay As String
        Dim wEndDay As String
		Dim cID As Integer

        Index = CShort(CType(sender, Button).Tag)
        ' A button with Tag 0 sets the flag to 1 (collected), and a button with Tag 1 sets it to
        ' 0.
        If Index = 0 Then
            intflag = 1
        Else
            intflag = 0
        End If

        cust = Split(dgvKake.Item(0, dgvKake.CurrentCellAddress.Y).Value, vbTab)
        wDay = Strings.Left(cust(0), 8)
        ' The range is taken from the labels written by the last search, not from the pickers, so
        ' later edits to the pickers do not change it.
        wStartDay = Format(Date.Parse(lblStart.Text), "yyyyMMdd")
        wEndDay = Format(Date.Parse(lblEnd.Text), "yyyyMMdd")

        If chkAll.CheckState = System.Windows.Forms.CheckState.Checked Then

            sqlStr = "select ID from Sales where Day = '" & wDay & "' and SKey = '" & Mid(cust(0), 9) & "'"

            sqlCom.CommandText = sqlStr

            '**************************************
            'データ読み込み  SQL文実行
            '**************************************

            Try

                ' Finds the customer of the selected sale; if several rows match, the last one
                ' read wins, and with no row the ID is 0.
                pRS = sqlCom.ExecuteReader
                If pRS.HasRows = True Then
                    Do While pRS.Read
                        cID = pRS("ID")
                    Loop
                Else
                    cID = 0
                End If

            Catch ex As System.Exception
                DB_Error(ex.Message & (New System.Diagnostics.StackFrame(1)).GetMethod().Name)
            Finally
                pRS.Close()
            End Try

            sqlStr = "update Kake SET Kake.sFlag = " & intflag & " " & _
            "from (Kake INNER JOIN Sales On Kake.day = Sales.Day " & _
            "and Kake.SKey = Sales.SKey and kake.Day >= '" & wStartDay & "' and kake.Day <= '" & wEndDay & "' and Sales.ID = '" & cID & "')"
        Else
            ' Updates only the selected sale, found by the Day and SKey parsed from the hidden
            ' key.
            sqlStr = "update Kake SET sFlag = " & intflag & " where Day = '" & wDay & "' and SKey = '" & Mid(cust(0), 9) & "'"
        End If

        sqlCom.CommandText = sqlStr
        Try
            sqlCom.ExecuteNonQuery()
        Catch ex As System.Exception
            DB_Error(ex.Message & (New System.Diagnostics.StackFrame(1)).GetMethod().Name)
        Finally
            pRS.Close()
        End Try
        ' Searches again so the grid shows the new flags before the current row is read.
        cmdGo_Click(cmdGo, New System.EventArgs())
        If dgvKake.Rows.Count > 0 Then
            If dgvKake.Item(4, dgvKake.CurrentCellAddress.Y).Value = "未" Then
                _cmdSumi(0).Enabled = True
                _cmdSumi(1).Enabled = False
            Else
                _cmdSumi(0).Enabled = False
                _cmdSumi(1).Enabled = True
            End If
        Else
            _cmdSumi(0).Enabled = False
            _cmdSumi(1).Enabled = False
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Makes the grid fill the client height minus 124 pixels, aligns the bottom of the staff list
    ''' with the bottom of the grid, and lets the order list fill the space above it with an 8-pixel
    ''' gap. On Error Resume Next lets the remaining lines run even if one setting fails.
    ''' </summary>
    Private Sub frmKake_Resize( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MyBase.Resize

        On Error Resume Next

        dgvKake.Height = Me.ClientSize.Height - 124

        lsvStaff.Top = dgvKake.Top + dgvKake.Height - lsvStaff.Height
        lsvOrder.Height = lsvStaff.Top - lsvOrder.Top - 8

    End Sub

#Region "顧客区分変更"
    ''' <summary>
    ''' Each new customer choice searches at once. The index is stored in shtcboCust so that Re_View
    ''' can restore it after rebuilding the list.
    ''' </summary>
    Private Sub cboCust_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCust.SelectedIndexChanged

        '***********************************************
        'コンボボックス内容が変わったら決定を押す
        '***********************************************
        Call cmdGo_Click(cmdGo, New System.EventArgs())

        shtcboCust = CShort(cboCust.SelectedIndex)
        If dgvKake.Rows.Count > 0 Then
            cmdPre.Enabled = True
            cmdPrint.Enabled = True
        Else
            cmdPre.Enabled = False
            cmdPrint.Enabled = False
        End If

    End Sub
#End Region

#Region "プレビューボタンクリック"
    ''' <summary>
    ''' strPrint tells frmPreview which report to build. It uses "KakeTotal" for all customers, and
    ''' also when the chosen customer cannot be loaded.
    ''' </summary>
    Private Sub cmdPre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPre.Click

        Dim cust As Integer

        If cboCust.SelectedIndex = 0 Then
            'すべての合計
            strPrint = "KakeTotal"
            frmPreview.ShowDialog()
        Else
            cust = CInt(Strings.Left(cboCust.Items(cboCust.SelectedIndex), 5))
            If CustomerData.GetData(cust) = True Then
                strPrint = "Kake"
                frmPreview.ShowDialog()
            Else
                strPrint = "KakeTotal"
                frmPreview.ShowDialog()
            End If
        End If
    End Sub
#End Region

#Region "印刷ボタンクリック"
    ''' <summary>
    ''' Loads the preview form's data without showing it, prints and closes it. Any exception on the
    ''' way, including a bad ID from the combo text, shows the invalid-customer message.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrint.Click

        Try
            If cboCust.SelectedIndex = 0 Then
                'すべての合計
                strPrint = "KakeTotal"
            Else
                Call CustomerData.GetData(CInt(Strings.Left(cboCust.Items(cboCust.SelectedIndex), 5)))

                strPrint = "Kake"
            End If
            frmPreview.frmPreview_Load(eventSender, eventArgs)
            frmPreview.GoPrint(False)
            frmPreview.Close()
        Catch ex As System.Exception
            MsgBox("顧客IDが不正です。", MsgBoxStyle.Exclamation)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Builds fixed, read-only, single-row-select columns bound by name to the DataTable made in
    ''' cmdGo_Click. The handlers read the hidden column 0 for the key and column 4 for the "未"/"済"
    ''' state, so the column order must stay the same.
    ''' </summary>
    Private Sub init_dgv()

        With dgvKake

            .DataSource = Nothing
            .Columns.Clear()

            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeRows = False
            .MultiSelect = False
            .ReadOnly = True
            .RowHeadersVisible = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect

            Dim dgvTexCol1 As New DataGridViewTextBoxColumn
            With dgvTexCol1
                .DataPropertyName = "KEY"
                .Name = "KEY"
                .Width = 5 ' the smallest width a column takes (Windows raises 1 to it, Mono throws)
            End With

            Dim dgvTexCol2 As New DataGridViewTextBoxColumn
            With dgvTexCol2
                .DataPropertyName = "COL1"
                .Name = "配達完了日"
                .Width = 100
            End With

            Dim dgvTexCol3 As New DataGridViewTextBoxColumn
            With dgvTexCol3
                .DataPropertyName = "COL2"
                .Name = "顧客名"
                .Width = 112
            End With

            Dim dgvTexCol4 As New DataGridViewTextBoxColumn
            With dgvTexCol4
                .DataPropertyName = "COL3"
                .Name = "売掛金"
                .Width = 66
            End With

            Dim dgvTexCol5 As New DataGridViewTextBoxColumn
            With dgvTexCol5
                .DataPropertyName = "COL4"
                .Name = "回収"
                .Width = 54
            End With

            .Columns.AddRange(New DataGridViewColumn() {dgvTexCol1, dgvTexCol2, dgvTexCol3, dgvTexCol4, dgvTexCol5})

            .Columns(0).Visible = False

            .Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' Column 3 holds a Decimal, so the "c" format shows it as currency in the current
            ' culture.
            .Columns(3).DefaultCellStyle.Format = "c"

        End With

    End Sub

    ''' <summary>
    ''' Shows the sale of the entered row in the two lists and sets the collection buttons. It loads
    ''' the sale through SalesData.GetData using the Day and SKey from the hidden key.
    ''' </summary>
    Private Sub dgvKake_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvKake.RowEnter

        Dim arr() As String
        Dim dailyReport As String
        Dim dailyReportTotal As Decimal

        arr = Split(dgvKake.Item(0, e.RowIndex).Value, vbTab)
        dailyReport = arr(0)

        ' SKey is converted to Short, so it must fit that range.
        SalesData.GetData(Strings.Left(dailyReport, 8), CShort(Mid(dailyReport, 9)))

        Dim buf As String
        Dim buf2 As String
        Dim lvItem As System.Windows.Forms.ListViewItem

        lsvOrder.Items.Clear()

        ' Reads at most 50 order lines and stops at the first empty item name.
        For i As Integer = 1 To 50 Step 1
            buf = SalesData.Goods(i)

            If buf = "" Then
                Exit For
            End If

            ' "（なし）" means there is no sub-option. Any other value is added to the item name in
            ' full-width parentheses.
            If SalesData.MenuSub(i) = "（なし）" Then
                buf2 = Nothing
            Else
                buf2 = "（" & SalesData.MenuSub(i) & "）"
            End If

            ' Image index 2 marks goods lines, 3 marks discounts, and 4 to 6 mark the three staff
            ' stages.
            lvItem = lsvOrder.Items.Add(buf & buf2, 2)
            lvItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, SalesData.Num(i)))
            lvItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(SalesData.Money(i), "\\#,0")))
            lvItem.Tag = dailyReport
            dailyReportTotal += SalesData.Money(i) * SalesData.Num(i)
        Next

        ' A negative Wari is a service discount. When WariPar is positive, the percentage is shown
        ' in the label.
        If SalesData.Wari < 0 Then
            If SalesData.WariPar > 0 Then
                '%引き
                lvItem = lsvOrder.Items.Add("サービス割引（" & SalesData.WariPar & "%）", 3)
            Else
                lvItem = lsvOrder.Items.Add("サービス割引", 3)
            End If
            lvItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, 1))
            lvItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(SalesData.Wari, "\\#,0")))
        End If

        ' A negative WariPo is a point discount and gets its own line.
        If SalesData.WariPo < 0 Then
            '値引するならば引く

            lvItem = lsvOrder.Items.Add("ポイント割引", 3)
            lvItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, 1))
            lvItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(SalesData.WariPo, "\\#,0")))

        End If

        lsvStaff.Items.Clear()
        lvItem = lsvStaff.Items.Add("注文受付", 4)

        ' A time before 1950 is shown as dashes, so an unset stage does not show a real time.
        If CDbl(Format(SalesData.ComeTime, "yyyy")) < 1950 Then
            lvItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "----------"))
        Else
            lvItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(SalesData.ComeTime, "MM/dd HH:mm")))
        End If

        lvItem.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, SalesData.StaffOrder))

        lvItem = lsvStaff.Items.Add("出前完了", 5)

        If CDbl(Format(SalesData.DeliEndTime, "yyyy")) < 1950 Then
            lvItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "----------"))
        Else
            lvItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(SalesData.DeliEndTime, "MM/dd HH:mm")))
        End If

        lvItem.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, SalesData.StaffDemae))


        lvItem = lsvStaff.Items.Add("容器回収", 6)

        If CDbl(Format(SalesData.OkeTime, "yyyy")) < 1950 Then
            lvItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "----------"))
        Else
            lvItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(SalesData.OkeTime, "MM/dd HH:mm")))
        End If

        lvItem.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, SalesData.StaffOke))

        ' Only the action that changes the current state is enabled: "mark collected" for "未", and
        ' "mark uncollected" for "済".
        If dgvKake.Item(4, e.RowIndex).Value = "未" Then
            _cmdSumi(0).Enabled = True
            _cmdSumi(1).Enabled = False
        Else
            _cmdSumi(0).Enabled = False
            _cmdSumi(1).Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' A double click with no current row does nothing; otherwise it opens the customer detail,
    ''' just like the detail button.
    ''' </summary>
    Private Sub dgvKake_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvKake.CellDoubleClick
        If dgvKake.CurrentCellAddress.Y < 0 Then Exit Sub
        cmdCust_Click(cmdCust, New System.EventArgs())
    End Sub
End Class
