' Runs the sales-history search window: Load fills the control lists, the year list, date pickers,
' saved time ranges and the current month, then builds an empty grid. The month boxes, time
' options and date buttons set the search range. Choosing a grid row loads that order into
' SalesData and fills the item and staff list views, and the form's other handlers act on it. The
' start and end times are read from the VB settings store on Load and written back on FormClosed,
' under the same keys.
Imports System.ComponentModel

Partial Friend Class frmSalesView
    Inherits System.Windows.Forms.Form

    Private Sub frmSalesView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim index As Integer

        '日付フィールド集合の登録
        _dtpDate.Add(_dtpDate_0)
        ' The lists are indexed by position, so each picker's place here is the index used
        ' throughout the form.
        _dtpDate.Add(_dtpDate_1)
        _dtpDate.Add(_dtpDate_2)

        '時間フィールド集合の登録（0番目なし）
        _dtpTimeS.Add(_dtpTimeS_1)
        ' The first entry fills slot 0 so that indexes 1 to 3 match the time options and the
        ' START/END setting keys. Slot 0 is never read by the loops below.
        _dtpTimeS.Add(_dtpTimeS_1)
        _dtpTimeS.Add(_dtpTimeS_2)
        _dtpTimeS.Add(_dtpTimeS_3)
        _dtpTimeE.Add(_dtpTimeE_1)
        _dtpTimeE.Add(_dtpTimeE_1)
        _dtpTimeE.Add(_dtpTimeE_2)
        _dtpTimeE.Add(_dtpTimeE_3)

        '月チェックボックスの集合を登録
        _chkMonth.Add(_chkMonth_1) '0番目なし
        ' With the filler at slot 0, index N is month N, so the current month's number picks its
        ' box directly.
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
        _optTime.Add(_optTime_1)
        _optTime.Add(_optTime_2)
        _optTime.Add(_optTime_3)

        '検索ボタンの集合を登録
        _cmdGo.Add(_cmdGo_0)
        _cmdGo.Add(_cmdGo_1)
        _cmdGo.Add(_cmdGo_2)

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
            ' Round-tripping Now through its string form drops fractional seconds, so the pickers
            ' hold the current time to the second.
            _dtpDate(index).Value = Date.Parse(CStr(Now))
        Next

        '指定時間１～３（閉じるときに保存したもの）
        For index = 1 To 3
            ' The default is the picker's current value, so on a first run, with nothing saved,
            ' the designer's time stays. Values are stored as strings and read back with CDate, so
            ' they follow the current culture's date format.
            _dtpTimeS(index).Value = CDate(GetSetting("Deli_taro", "TIME", "START" & CStr(index), CStr(_dtpTimeS(index).Value)))
            _dtpTimeE(index).Value = CDate(GetSetting("Deli_taro", "TIME", "END" & CStr(index), CStr(_dtpTimeE(index).Value)))
        Next

        '月のチェック
        _chkMonth(CInt(Format(Now, "MM"))).CheckState = CheckState.Checked

        'データグリッドビュー初期化
        Call init_dgv()
    End Sub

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

        ' The Tag holds the month number, which is also the box's index in _chkMonth.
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

        ' A left press clears all twelve boxes and then starts a drag. DoDragDrop does not return
        ' until the drag ends, and meanwhile DragOver checks each box the pointer crosses. After
        ' that the starting box is checked, so one drag selects a run of months.
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            For i As Integer = 1 To 12
                _chkMonth(i).CheckState = System.Windows.Forms.CheckState.Unchecked
            Next

            _chkMonth(Index).DoDragDrop("月選択", DragDropEffects.Move)
            _chkMonth(Index).CheckState = System.Windows.Forms.CheckState.Checked
        End If

    End Sub

    '************************************
    '時間指定：選んだ指定時間の時刻だけ入力できる
    '************************************
    Private Sub _optTime_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _optTime_0.CheckedChanged, _optTime_1.CheckedChanged, _optTime_2.CheckedChanged, _optTime_3.CheckedChanged
        ' CheckedChanged fires both on the option that loses its check and on the one that gains
        ' it. Leaving early on the unchecked one makes the loop run once, for the new choice.
        If CType(sender, RadioButton).Checked = False Then Exit Sub
        ' The pickers carry the Tag of their option (1 to 3), so 終日 (Tag 0) disables them all.
        For Each ctl As Control In Frame1.Controls
            ' Only pickers inside Frame1 are touched. A picker stays enabled only when its Tag
            ' equals the chosen option's Tag.
            If TypeOf ctl Is DateTimePicker Then ctl.Enabled = (ctl.Tag = CType(sender, RadioButton).Tag)
        Next
    End Sub

    Private Sub frmSalesView_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim i As Short

        ' These keys match those read in Load, so the three time ranges survive to the next
        ' session.
        For i = 1 To 3
            Call SaveSetting("Deli_taro", "TIME", "START" & CStr(i), CStr(_dtpTimeS(i).Value))
        Next i
        For i = 1 To 3
            Call SaveSetting("Deli_taro", "TIME", "END" & CStr(i), CStr(_dtpTimeE(i).Value))
        Next i

    End Sub

    '-----------------------------------
    '表示更新（指定日）
    '-----------------------------------
    Private Sub sstTotal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sstTotal.SelectedIndexChanged
        Static selectindex As Short = Me.sstTotal.SelectedIndex

        ' Changing tabs rebuilds the empty grid, disables export and clears both detail lists.
        ' This stops an order loaded under another tab from staying on screen.
        Call init_dgv()

        Me.cmdLogExport.Enabled = False

        selectindex = Me.sstTotal.SelectedIndex

        Me.lsvOrder.Items.Clear()
        Me.lsvStaff.Items.Clear()

    End Sub

    ''' <summary>
    ''' Called when the main window is activated (after a dialog such as 履歴変更 closes): the
    ''' listed search runs again on the tab it was made from, and the order that was selected is
    ''' selected again, so SalesData stays the order the buttons act on.
    ''' </summary>
    Sub Re_View()
        If dgvSales.Rows.Count = 0 Then Exit Sub
        ' The hidden KEY column is read before the search runs again, because the rerun rebuilds
        ' the rows.
        Dim strKey As String = dgvSales.Item(0, dgvSales.CurrentCellAddress.Y).Value

        sstSeach.SelectedIndex = CInt(Me.Tag)
        Call _cmdGo_Click(_cmdGo(CInt(dgvSales.Tag)), New System.EventArgs())
        For Each row As DataGridViewRow In dgvSales.Rows
            ' Cell 1 is used because column 0 is hidden, and a hidden cell can't be made current.
            ' Moving the current cell fires RowEnter, which reloads SalesData for that row.
            If row.Cells(0).Value = strKey Then dgvSales.CurrentCell = row.Cells(1) : Exit For
        Next
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' Sets the single-day date picker to one day before now.
        Me._dtpDate(2).Value = DateAdd(DateInterval.Day, -1, Date.Parse(CStr(Now)))
    End Sub

    Private Sub cmdToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdToday.Click
        ' Sets the single-day picker to the current moment.
        Me._dtpDate(2).Value = Date.Parse(CStr(Now))
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        ' The step is from today, not from the picker's value, so pressing it again still gives
        ' tomorrow.
        Me._dtpDate(2).Value = DateAdd(DateInterval.Day, 1, Date.Parse(CStr(Now)))
    End Sub

    '************************************
    '通年ボタンクリック
    '************************************
    Private Sub cmdAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAll.Click
        For i As Integer = 1 To 12
            _chkMonth(i).CheckState = System.Windows.Forms.CheckState.Checked
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the grid columns from scratch and disables every action button, then clears the
    ''' total label.
    ''' </summary>
    Private Sub init_dgv()

        With Me.dgvSales
            'ヘッダー用データソースの解除
            .DataSource = Nothing
            .Columns.Clear()

            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeRows = False
            .MultiSelect = False
            .ReadOnly = True
            .RowHeadersVisible = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect

            Dim dgKEY As New DataGridViewTextBoxColumn
            With dgKEY
                ' Each column binds through DataPropertyName, so the search results must supply
                ' fields named KEY and COL1 to COL4.
                .DataPropertyName = "KEY"
                .Name = "KEY"
                .Width = 5 ' the smallest width a column takes (Windows raises 1 to it, Mono throws)
            End With

            Dim dgNo As New DataGridViewTextBoxColumn
            With dgNo
                .DataPropertyName = "COL1"
                .Name = "注文日時"
                .Width = 102
            End With

            Dim dgCust As New DataGridViewTextBoxColumn
            With dgCust
                .DataPropertyName = "COL2"
                .Name = "No"
                .Width = 55
            End With

            Dim dgNAME As New DataGridViewTextBoxColumn
            With dgNAME
                .DataPropertyName = "COL3"
                .Name = "名前"
                .Width = 80
            End With

            Dim dgTEL As New DataGridViewTextBoxColumn
            With dgTEL
                .DataPropertyName = "COL4"
                .Name = "電話番号"
                .Width = 80
            End With

            .Columns.AddRange(New DataGridViewColumn() {dgKEY, dgNo, dgCust, dgNAME, dgTEL})

            ' KEY stays in the grid but hidden. RowEnter and Re_View read the order key from it.
            .Columns(0).Visible = False

            .Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        End With

        Me.cmdCust.Enabled = False
        Me.cmdDel.Enabled = False
        Me.cmdSales.Enabled = False
        Me.cmdYo.Enabled = False
        Me.cmdStaff.Enabled = False
        Me.cmdPrint.Enabled = False
        Me.cmdChange.Enabled = False

        Me.lblTotal.Text = ""

    End Sub

    Private Sub dgvSales_RowEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSales.RowEnter
        ' Only the part of the key before any tab is used. Its first eight characters and the
        ' remainder are the two arguments of the data call. For example, "123456783" becomes
        ' ("12345678", 3).
        Dim vKey() As String = Split(Me.dgvSales.Item(0, e.RowIndex).Value, vbTab)
        Dim resultkey As String = vKey(0)

        Dim SalesTotal As Decimal
        Dim item_No As String
        Dim option_No As String
        Dim ListViewItem As ListViewItem

        ' A grid Tag of 2 reads the order through GetData_log, and any other value reads it
        ' through GetData.
        If CDbl(Me.dgvSales.Tag) = 2 Then
            Call SalesData.GetData_log(Microsoft.VisualBasic.Left(resultkey, 8), CShort(Mid(resultkey, 9)))
        Else
            Call SalesData.GetData(Microsoft.VisualBasic.Left(resultkey, 8), CShort(Mid(resultkey, 9)))
        End If

        Me.lsvOrder.Items.Clear()
        Dim i As Integer

        ' Goods are read from slot 1 and stop at the first empty one, up to 50 items.
        For i = 1 To 50
            item_No = SalesData.Goods(i)
            If item_No = "" Then
                Exit For
            Else
                ' "（なし）" means no option, so the item name is shown alone. Any other option is
                ' appended in full-width brackets.
                If SalesData.MenuSub(i) = "（なし）" Then
                    option_No = Nothing
                Else
                    option_No = "（" & SalesData.MenuSub(i) & "）"
                End If
            End If
            ListViewItem = Me.lsvOrder.Items.Add(item_No & option_No, 0)
            ListViewItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, SalesData.Num(i)))
            ' Format "\\#,0" gives a literal backslash, shown as a yen sign in Japanese fonts, and
            ' then a grouped integer. For example, 1300 becomes "\1,300".
            ListViewItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(SalesData.Money(i), "\\#,0")))

            ListViewItem.Tag = resultkey

            ' The total is the sum of price times quantity. For example, 500×2 and 300×1 give
            ' 1300.
            SalesTotal = SalesTotal + SalesData.Money(i) * SalesData.Num(i)
        Next i

        ' The two discounts are added, so they are negative amounts. With Wari = -100, the 1300
        ' above shows as 1200.
        SalesTotal = SalesTotal + SalesData.Wari + SalesData.WariPo

        Me.lblTotal.Text = "合計：" & Format(SalesTotal, "\\#,0")

        ' A discount row appears only for a negative amount. The percentage is shown only when
        ' WariPar is positive.
        If SalesData.Wari < 0 Then
            If SalesData.WariPar > 0 Then
                ListViewItem = Me.lsvOrder.Items.Add("サービス割引（" & SalesData.WariPar & "%）", 4)
            Else
                ListViewItem = Me.lsvOrder.Items.Add("サービス割引", 4)
            End If

            ListViewItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, 1))
            ListViewItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(SalesData.Wari, "\\#,0")))
        End If

        If SalesData.WariPo < 0 Then
            ListViewItem = Me.lsvOrder.Items.Add("ポイント割引", 4)
            ListViewItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, 1))
            ListViewItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(SalesData.WariPo, "\\#,0")))
        End If

        Me.lsvStaff.Items.Clear()

        ListViewItem = Me.lsvStaff.Items.Add("注文受付", 1)
        ' A time whose year is before 1950 is treated as never set and shown as dashes. The same
        ' test applies to the delivery and container times below.
        If Format(SalesData.ComeTime, "yyyy") < 1950 Then
            ListViewItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, "----------"))
        Else
            ListViewItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, Format(SalesData.ComeTime, "MM/dd HH:mm")))
        End If
        ListViewItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, SalesData.StaffOrder))

        ListViewItem = Me.lsvStaff.Items.Add("出前完了", 2)
        If Format(SalesData.DeliEndTime, "yyyy") < 1950 Then
            ListViewItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, "----------"))
        Else
            ListViewItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, Format(SalesData.DeliEndTime, "MM/dd HH:mm")))
        End If
        ListViewItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, SalesData.StaffDemae))

        ListViewItem = Me.lsvStaff.Items.Add("容器回収", 3)
        If Format(SalesData.OkeTime, "yyyy") < 1950 Then
            ListViewItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, "----------"))
        Else
            ListViewItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, Format(SalesData.OkeTime, "MM/dd HH:mm")))
        End If
        ListViewItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, SalesData.StaffOke))

    End Sub

    Private Sub dgvSales_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSales.CellDoubleClick
        ' A double-click on a non-empty grid does the same as pressing cmdCust.
        If Me.dgvSales.Rows.Count > 0 Then
            Call cmdCust_Click(Me.cmdCust, New System.EventArgs())
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Shows the loaded order's Status value in a message box.
        MsgBox(SalesData.Status)
    End Sub

End Class
