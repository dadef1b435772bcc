''' <summary>
''' The sales chart, the sales search and the customer's history tab, through the menu items and
''' buttons the user presses.
''' </summary>
Public Class EventTests

    ''' <summary>One finished order: lines as "name:price:count", delivered at the given time.</summary>
    Private Shared Sub AddSale(ByVal skey As Integer, ByVal id As Integer, ByVal deliEnd As Date, ByVal ParamArray lines() As String)
        ' Each column string gets one tab-led entry per line, so every column starts with a tab.
        ' For example, "天丼:1000:1" and "かつ丼:800:1" give goods = tab 天丼 tab かつ丼 and money = tab
        ' 1000 tab 800. The second field of a line goes to money and the third to num.
        Dim goods = "", num = "", money = "", menuSub = ""
        For Each l In lines
            ' A line must hold at least two colons; with fewer, p(1) or p(2) is out of range and
            ' the insert never runs.
            Dim p = l.Split(":"c)
            goods &= vbTab & p(0) : money &= vbTab & p(1) : num &= vbTab & p(2) : menuSub &= vbTab & "（なし）"
        Next
        ' ComeTime and DeliEndTime both get the delivery time, and Day takes its yyyyMMdd date,
        ' which is what the day buttons and ListedDays compare against.
        Dim t = Format(deliEnd, "yyyy/MM/dd HH:mm:ss")
        Shop.Exec("insert into Sales (Day,SKey,ID,ComeTime,Goods,Num,Money,MenuSub,DeliEndTime,Status) values ('" &
                  Format(deliEnd, "yyyyMMdd") & "'," & skey & "," & id & ",'" & t & "','" & goods & "','" & num & "','" &
                  money & "','" & menuSub & "','" & t & "',0)")
    End Sub

    Private Shared Sub AddCust(ByVal id As Integer, ByVal name As String)
        ' The phone number is built from the id, so every customer a test adds has its own Tel1;
        ' 9201, for example, gives 03123459201.
        Shop.Exec("insert into Cust (ID,Tel1,Name,NameKana) values (" & id & ",'0312345" & id & "','" & name & "','ﾃｽﾄ')")
    End Sub

    ''' <summary>Opens 売上検索 from the menu and searches one day (set by the given button) for a customer.</summary>
    Private Shared Function SearchDay(ByVal dayButton As Func(Of deli.frmSalesView, Button), ByVal id As Integer) As deli.frmSalesView
        ' The menu click, the search settings and both button presses run in one UI.Run call, so
        ' the form is opened and searched on the UI thread before the test reads it.
        Dim sv = UI.Run(Function()
                          deli.My.MyProject.Forms.frmMDI.mnuSalesSearch.PerformClick()
                          Dim f = deli.My.MyProject.Forms.frmSalesView
                          f.sstSeach.SelectedIndex = 2
                          f._optTime_0.Checked = True
                          f.txtID.Text = CStr(id)
                          ' The day button fixes which day is searched before _cmdGo_0 runs the
                          ' search, so only orders whose Day matches are listed.
                          dayButton(f).PerformClick()
                          f._cmdGo_0.PerformClick()
                          Return f
                      End Function)
        ' a dialog an earlier test closed is forgotten by the harness only on its next tick
        Threading.Thread.Sleep(300)
        Return sv
    End Function

    Private Shared Function ListedDays(ByVal f As deli.frmSalesView) As List(Of String)
        ' The first eight characters of each row's first cell are its yyyyMMdd day, so days can be
        ' compared whatever follows them; an empty grid gives an empty list.
        Return UI.Run(Function() (From r As DataGridViewRow In f.dgvSales.Rows Select Left(CStr(r.Cells(0).Value), 8)).ToList())
    End Function

    <Fact>
    Public Sub ChartTotalsTheCheckedMonthsInTheChosenTimeBand()
        Shop.Start()
        ' Only the January and February midday sales fall in the checked months and the time band:
        ' January has 1000 × 1 = 1,000 and February has 500 × 2 = 1,000. The 19:00 sale and the
        ' March sale are left out.
        AddSale(1, 0, #1/15/2003 12:00:00 PM#, "天丼:1000:1")
        AddSale(1, 0, #2/10/2003 12:30:00 PM#, "かつ丼:500:2")
        AddSale(2, 0, #2/10/2003 7:00:00 PM#, "天丼:700:1")     ' outside 11:00-14:00
        AddSale(1, 0, #3/5/2003 12:00:00 PM#, "天丼:300:1")     ' March is not checked

        Dim months = UI.Run(Function()
                                deli.My.MyProject.Forms.frmMDI.mnuSalesChart.PerformClick()
                                Dim f = deli.My.MyProject.Forms.frmChSales
                                f.sstSearch.SelectedIndex = 0
                                ' The year is chosen by its listed text; if the text were missing,
                                ' IndexOf would give -1 and the combo would be left with nothing
                                ' selected.
                                f.cboYear.SelectedIndex = f.cboYear.Items.IndexOf("2003年度")
                                For Each c In {f._chkMonth_1, f._chkMonth_2, f._chkMonth_3, f._chkMonth_4, f._chkMonth_5, f._chkMonth_6,
                                               f._chkMonth_7, f._chkMonth_8, f._chkMonth_9, f._chkMonth_10, f._chkMonth_11, f._chkMonth_12}
                                    ' Only the January and February boxes end up checked, so the
                                    ' total covers those two months.
                                    c.Checked = (c Is f._chkMonth_1 Or c Is f._chkMonth_2)
                                Next
                                ' With _optTime_1 chosen, the first pair of time pickers is
                                ' enabled and the second is not, as the two asserts check.
                                f._optTime_1.Checked = True
                                Assert.True(f._dtpTimeS_1.Enabled)
                                Assert.False(f._dtpTimeS_2.Enabled)
                                ' The band runs from 11:00 to 14:00, which takes in the 12:00 and
                                ' 12:30 sales and leaves out the 19:00 one.
                                f._dtpTimeS_1.Value = #1/1/2003 11:00:00 AM#
                                f._dtpTimeE_1.Value = #1/1/2003 2:00:00 PM#
                                f.cboSyu.SelectedIndex = 0
                                f.cmdGo.PerformClick()
                                Assert.True(f.picCh.Visible)
                                ' The period runs from the first day of the first checked month to
                                ' the last day of the last checked month; February has 28 days in
                                ' that year.
                                Assert.Equal("集計期間：2003/01/01  ～ 2003/02/28 ", f.lblKikan.Text)
                                Return (From i As ListViewItem In f.lsvMonth.Items Take 3 Select i.SubItems(2).Text).ToList()
                            End Function)
        ' The first three month rows show January at 1,000, February at 1,000, and the third row
        ' at 0, since no counted sale falls there.
        Assert.Equal({"\1,000", "\1,000", "\0"}, months)
    End Sub

    <Fact>
    Public Sub SalesSearchListsTodayYesterdayAndTomorrow()
        Shop.Start()
        AddCust(9201, "日付客")
        ' All three orders share SKey 5001 but have different Day values, and the search tells
        ' them apart by Day.
        AddSale(5001, 9201, Today.AddHours(12), "天丼:1000:1")
        AddSale(5001, 9201, Today.AddDays(-1).AddHours(12), "天丼:1000:1")
        AddSale(5001, 9201, Today.AddDays(1).AddHours(12), "天丼:1000:1")

        ' Each call opens the search from the menu again, and each day button must list exactly
        ' one order: the one placed on that day.
        Assert.Equal({Format(Today, "yyyyMMdd")}, ListedDays(SearchDay(Function(f) f.cmdToday, 9201)))
        Assert.Equal({Format(Today.AddDays(-1), "yyyyMMdd")}, ListedDays(SearchDay(Function(f) f.btnBack, 9201)))
        Assert.Equal({Format(Today.AddDays(1), "yyyyMMdd")}, ListedDays(SearchDay(Function(f) f.cmdNext, 9201)))
    End Sub

    <Fact>
    Public Sub ChangingAnOrderEditsTheOnePickedInTheList()
        Shop.Start()
        AddCust(9301, "変更客")
        Dim day = Format(Today, "yyyyMMdd")
        ' Order 5011 has two lines and 5012 has one, so deleting a line shows which order the
        ' change dialog edited.
        AddSale(5011, 9301, Today.AddHours(11), "天丼:1000:1", "かつ丼:800:1")
        AddSale(5012, 9301, Today.AddHours(13), "親子丼:700:1")
        Dim f = SearchDay(Function(x) x.cmdToday, 9301)

        ' The handler must be registered before cmdChange opens frmOrderChange modally; otherwise
        ' the dialog would wait unanswered until the harness times out. It deletes the first menu
        ' line and confirms.
        UI.WhenShown(Of deli.frmOrderChange)(Sub(c)
                                                 c.lsvMenu.Items(0).Selected = True
                                                 c.cmdDel.PerformClick()
                                                 c.cmdGo.PerformClick()
                                             End Sub)
        UI.Run(Sub()
                   ' the list is newest first: row 1 is the 11:00 order
                   f.dgvSales.CurrentCell = f.dgvSales.Rows(1).Cells(1)
                   ' The order list shows the lines of the picked row, which confirms that order
                   ' 5011, with 天丼 first, is selected before the change.
                   Assert.Equal("天丼", f.lsvOrder.Items(0).Text)
                   f.cmdChange.PerformClick()
               End Sub)

        ' After 天丼 is deleted, かつ丼 moves into the first slot; the tab after it shows that more
        ' slots follow.
        Assert.StartsWith(vbTab & "かつ丼" & vbTab, CStr(Shop.Scalar("select Goods from Sales where Day='" & day & "' and SKey=5011")))
        ' The other order of the same day must be left unchanged.
        Assert.Equal(vbTab & "親子丼", CStr(Shop.Scalar("select Goods from Sales where Day='" & day & "' and SKey=5012")))
    End Sub

    <Fact>
    Public Sub CustomerHistoryTabTotalsEachOrderOnItsOwnLines()
        Shop.Start()
        AddCust(9401, "履歴客")
        AddSale(5021, 9401, Today.AddHours(11), "天丼:400:1")
        ' Order 5022 comes to 500 × 1 + 300 × 2 = 1,100 across 3 items. Order 5021 comes to 400
        ' across 1 item, so the history total is 1,500.
        AddSale(5022, 9401, Today.AddHours(13), "かつ丼:500:1", "親子丼:300:2")
        Dim f = SearchDay(Function(x) x.cmdToday, 9401)

        Dim rows As New List(Of String)
        Dim rui As String = Nothing
        ' The handler switches to the history tab (index 1), reads cells 2 and 3 of each row as
        ' count/amount, reads the total label, then cancels so cmdCust's modal call can return.
        UI.WhenShown(Of deli.frmCust)(Sub(c)
                                          c.sstMain.SelectedIndex = 1
                                          For Each r As DataGridViewRow In c.dgvSales.Rows
                                              rows.Add(r.Cells(2).Value & "/" & r.Cells(3).Value)
                                          Next
                                          rui = c.lblRui.Text
                                          c.cmdCancel.PerformClick()
                                      End Sub)
        ' UI.Run returns only after the customer dialog has closed, so rows and rui are filled by
        ' the time the asserts run.
        UI.Run(Sub() f.cmdCust.PerformClick())

        ' newest first; the older order has one line, not the newer order's second line as well
        Assert.Equal({"3/1100", "1/400"}, rows)
        Assert.Equal("\1,500", rui)
    End Sub

    <Fact>
    Public Sub SalesListKeepsThePickedOrderWhenTheWindowComesBack()
        Shop.Start()
        AddCust(9501, "再表示客")
        AddSale(5031, 9501, Today.AddHours(11), "天丼:400:1")
        AddSale(5032, 9501, Today.AddHours(13), "かつ丼:500:1")
        Dim f = SearchDay(Function(x) x.cmdToday, 9501)

        ' the customer's history tab loads the other order into SalesData
        UI.WhenShown(Of deli.frmCust)(Sub(c)
                                          ' Opening the history tab alone is enough to load
                                          ' another order into SalesData; the dialog is then
                                          ' closed.
                                          c.sstMain.SelectedIndex = 1
                                          c.cmdCancel.PerformClick()
                                      End Sub)
        UI.Run(Sub()
                   ' Row 1 is the 11:00 order 5031, since the list is newest first.
                   f.dgvSales.CurrentCell = f.dgvSales.Rows(1).Cells(1)
                   f.cmdCust.PerformClick()
               End Sub)
        ' the main window is activated again (Windows does it when the dialog closes; Mono under
        ' Xvfb does not): frmMDI_Activated calls Re_View, which lists anew and picks the same order
        UI.Run(Sub()
                   Dim mdi = deli.My.MyProject.Forms.frmMDI
                   ' OnActivated is protected, so it is called through reflection to raise the
                   ' Activated event on the main window.
                   GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(mdi, {EventArgs.Empty})
                   ' Both the selected row and SalesData must be back on order 5031, even though
                   ' the history tab loaded the other order.
                   Assert.Equal(1, f.dgvSales.CurrentCellAddress.Y)
                   Assert.Equal(5031, CInt(deli.modDB.SalesData.Skey))
               End Sub)
    End Sub
End Class
