''' <summary>
''' Sales (売上管理): an order changed, reprinted and cancelled from the sales search, the item and
''' reservation totals it opens, the rank analysis, and the credit sales (掛売り集計) searched,
''' marked collected and previewed.
''' </summary>
Public Class SalesTests

    ''' <summary>
    ''' Stored in the time columns that hold no time: the delivery times of an order AddSale writes
    ''' with a status other than 0, and the YoTime that tests pass for orders that are not reserved.
    ''' </summary>
    Private Const NO_TIME As String = "1899/12/31 0:00:00"

    ''' <summary>
    ''' Deletes the customer and every sale of that ID before inserting, so a rerun starts from only
    ''' what the test adds. Tel1 is '0339' followed by the ID, the same number AddSale writes as the
    ''' order's Tel; for example, ID 8501 gives 03398501. kake is the customer's credit flag and num
    ''' is their stored order count.
    ''' </summary>
    Private Shared Sub AddCust(ByVal id As Integer, ByVal name As String, Optional ByVal kake As Integer = 0, Optional ByVal num As Integer = 0)
        Shop.Exec("delete from Cust where ID = " & id)
        Shop.Exec("delete from Sales where ID = " & id)
        Shop.Exec("insert into Cust (ID,Tel1,Name,NameKana,Kake,Num,Poi,FirstDay,LastDay,Rank1,Rank2,Rank3,Rank4,Rank5,Rank6) values (" &
                  id & ",'0339" & id & "','" & name & "','ｳﾘｱｹﾞ'," & kake & "," & num & ",-1,'2020/01/01','2020/01/01',7,7,7,7,7,7)")
    End Sub

    ''' <summary>An order as Order_go stores it: lines "name:price:count", delivered (status 0) or reserved at yo.</summary>
    Private Shared Sub AddSale(ByVal skey As Integer, ByVal id As Integer, ByVal come As Date, ByVal status As Integer, ByVal yo As String,
                               ByVal kake As Integer, ByVal ParamArray lines() As String)
        ' Each column is built as tab-prefixed slots, so every stored value begins with a tab. For
        ' example, lines "天丼:1000:1" and "かつ丼:800:1" give a Num of tab 1, tab 1, then 48 more
        ' slots of tab 0; the tests' StartsWith checks rely on this shape.
        Dim goods = "", num = "", money = "", menuSub = "", item = ""
        For i = 0 To 49     ' the 50 slots RecData writes, unused ones blank
            ' A line is name:price:count, so its second part goes to Money and its third to Num.
            ' Slots past the given lines take a blank name and zero price and count.
            Dim p = If(i < lines.Length, lines(i).Split(":"c), {"", "0", "0"})
            ' Only filled slots get a 「（なし）」 MenuSub, and ItemNo gets an empty value in every
            ' slot.
            goods &= vbTab & p(0) : money &= vbTab & p(1) : num &= vbTab & p(2) : menuSub &= vbTab & If(i < lines.Length, "（なし）", "") : item &= vbTab
        Next
        Dim t = Format(come, "yyyy/MM/dd HH:mm:ss")
        ' A delivered order (status 0) is stamped as finished at the moment it came in; any other
        ' status leaves the delivery times at NO_TIME.
        Dim done = If(status = 0, t, NO_TIME)
        Dim day = Format(come, "yyyyMMdd")
        ' Clears a Kake row left from an earlier run for the same day and key. The matching Sales
        ' rows are cleared by AddCust, which every test here calls for the same ID first.
        Shop.Exec("delete from Kake where Day = '" & day & "' and SKey = " & skey)
        Shop.Exec("insert into Sales (Day,SKey,ID,ComeTime,StaffOrder,Goods,Num,Money,MenuSub,ItemNo,Sitei,YoTime,DeliTime,DeliEndTime,OkeTime,Status,Tel,Kake,Poi,Wari,WariPo) values ('" &
                  day & "'," & skey & "," & id & ",'" & t & "','','" & goods & "','" & num & "','" & money & "','" & menuSub & "','" & item & "','','" & yo & "','" &
                  done & "','" & done & "','" & done & "'," & status & ",'0339" & id & "'," & kake & ",0,0,0)")
        ' A credit order also gets a Kake row that is not yet collected (sFlag 0), holding the sum
        ' of price times count over its lines. For example, 天丼 1000 x 1 plus かつ丼 800 x 1 gives
        ' 1800; Wari is not taken into account.
        If kake = 1 Then
            Dim total = lines.Sum(Function(l) CInt(l.Split(":"c)(1)) * CInt(l.Split(":"c)(2)))
            Shop.Exec("insert into Kake (Day,SKey,Money,sFlag) values ('" & day & "'," & skey & "," & total & ",0)")
        End If
    End Sub

    ''' <summary>売上検索 from the menu: today, all day, one customer; sales (0) or reservations (1).</summary>
    Private Shared Function SearchToday(ByVal id As Integer, Optional ByVal reservations As Boolean = False) As deli.frmSalesView
        ' Runs on the UI thread: it opens 売上検索 from the menu, then sets search tab 2, time option
        ' 0, the customer ID and today's range before pressing the search button.
        Dim sv = UI.Run(Function()
                            deli.My.MyProject.Forms.frmMDI.mnuSalesSearch.PerformClick()
                            Dim f = deli.My.MyProject.Forms.frmSalesView
                            f.sstSeach.SelectedIndex = 2
                            f._optTime_0.Checked = True
                            f.txtID.Text = CStr(id)
                            f.cmdToday.PerformClick()
                            ' each search button sits on its own tab (売上 / 予約)
                            f.sstTotal.SelectedIndex = If(reservations, 1, 0)
                            If reservations Then f._cmdGo_1.PerformClick() Else f._cmdGo_0.PerformClick()
                            Return f
                        End Function)
        ' A short pause after the search, before the caller reads or clicks its results.
        Threading.Thread.Sleep(300)
        Return sv
    End Function

    ''' <summary>
    ''' Turns each list row into its subitem texts joined with '|', with the item text first, e.g.
    ''' "天丼|3|\1,000|\3,000|…", so the tests can match a row by its start or end.
    ''' </summary>
    Private Shared Function Rows(ByVal lv As ListView) As List(Of String)
        Return (From i As ListViewItem In lv.Items Select String.Join("|", From s As ListViewItem.ListViewSubItem In i.SubItems Select s.Text)).ToList()
    End Function

    <Fact>
    Public Sub ChangedOrderIsLoggedAndItsCreditFollowsTheNewTotal()
        Shop.Start()
        AddCust(8501, "変更 掛子", 1)
        Dim day = Format(Today, "yyyyMMdd")
        ' The credit order starts at 1000 + 800 = 1800 in Kake.
        AddSale(8551, 8501, Today.AddHours(12), 0, NO_TIME, 1, "天丼:1000:1", "かつ丼:800:1")
        Shop.Exec("insert into Staff (Name) values ('佐藤')")
        Shop.Exec("update Sales set StaffOrder = '佐藤' where Day = '" & day & "' and SKey = 8551")
        Dim f = SearchToday(8501)
        ' The handler is registered before the click because the change window opens modally and
        ' the click does not return until that window is closed.
        UI.WhenShown(Of deli.frmOrderChange)(Sub(c)
                                                 c.lsvMenu.Items(0).Selected = True
                                                 ' Adds one to the first line: 天丼 goes from 1 to 2,
                                                 ' so the new total is 2 x 1000 + 800 = 2800, the
                                                 ' amount the Kake assert expects.
                                                 c._cmdMai_1.PerformClick()     ' +1
                                                 c.cmdGo.PerformClick()
                                             End Sub)
        UI.Run(Sub() f.cmdChange.PerformClick())
        Assert.StartsWith(vbTab & "2" & vbTab & "1" & vbTab, CStr(Shop.Scalar("select Num from Sales where Day = '" & day & "' and SKey = 8551")))
        Assert.Equal(2800, CInt(Shop.Scalar("select Money from Kake where Day = '" & day & "' and SKey = 8551")))
        Assert.Equal("佐藤", CStr(Shop.Scalar("select StaffOrder from Sales where Day = '" & day & "' and SKey = 8551")))
        ' the order as it was is kept in the change log
        Assert.StartsWith(vbTab & "1" & vbTab & "1" & vbTab, CStr(Shop.Scalar("select Num from Sales_log where Day = '" & day & "' and SKey = 8551")))
    End Sub

    <Fact>
    Public Sub SlipOfAPastOrderIsReprintedThroughThePreview()
        Shop.Start()
        AddCust(8502, "再発行 客")
        AddSale(8552, 8502, Today.AddHours(11), 0, NO_TIME, 0, "親子丼:700:2")
        Dim f = SearchToday(8502)
        ' Both values are read inside the preview handler, while the preview is still open, and
        ' only checked after the click returns.
        Dim printed As String = Nothing, goods As String = Nothing
        UI.WhenShown(Of deli.frmPreview)(Sub(p)
                                             printed = deli.modCommon.strPrint
                                             ' Index 1 holds the order's first item, 親子丼, which
                                             ' was written as 2 x 700.
                                             goods = deli.modDB.SalesData.Goods(1)
                                             p.btnClose.PerformClick()
                                         End Sub)
        UI.Run(Sub() f.cmdPrint.PerformClick())
        Assert.Equal("Nohin", printed)
        Assert.Equal("親子丼", goods)
    End Sub

    <Fact>
    Public Sub CancelledOrderMovesToTheLogAndTheCustomerCountsFollow()
        Shop.Start()
        ' The stored count of 2 covers the two orders added below. Cancelling one should bring it
        ' to 1 and move LastDay back to the order of three days ago.
        AddCust(8503, "取消 客", 0, 2)
        Dim day = Format(Today, "yyyyMMdd")
        AddSale(8541, 8503, Today.AddDays(-3).AddHours(12), 0, NO_TIME, 0, "天丼:1000:1")
        AddSale(8553, 8503, Today.AddHours(12), 0, NO_TIME, 1, "天丼:1000:1")
        Dim f = SearchToday(8503)
        ' 「いいえ」 keeps the order
        UI.Answers.Enqueue(DialogResult.No)
        UI.Run(Sub() f.cmdDel.PerformClick())
        Assert.Contains(UI.Messages, Function(m) m.EndsWith(" 「取消 客」 様の売上履歴を削除しますか？"))
        Assert.Equal(1, CInt(Shop.Scalar("select count(*) from Sales where Day = '" & day & "' and SKey = 8553")))
        UI.Answers.Enqueue(DialogResult.Yes)
        UI.Run(Sub() f.cmdDel.PerformClick())
        Assert.Equal(0, CInt(Shop.Scalar("select count(*) from Sales where Day = '" & day & "' and SKey = 8553")))
        Assert.Equal(0, CInt(Shop.Scalar("select count(*) from Kake where Day = '" & day & "' and SKey = 8553")))
        Assert.True(CInt(Shop.Scalar("select count(*) from Sales_log where Day = '" & day & "' and SKey = 8553")) > 0)
        Assert.Equal(1, CInt(Shop.Scalar("select Num from Cust where ID = 8503")))
        Assert.Equal(Today.AddDays(-3), CDate(Shop.Scalar("select LastDay from Cust where ID = 8503")).Date)
        ' The grid empties because the cancelled order was the customer's only order today.
        Assert.Equal(0, UI.Run(Function() f.dgvSales.Rows.Count))
    End Sub

    <Fact>
    Public Sub FirstOrderFoundShowsItsItemsAndStaff()
        Shop.Start()
        AddCust(8508, "先頭 客")
        AddSale(8560, 8508, Today.AddHours(12), 0, NO_TIME, 0, "天ぷら:900:1")
        Dim f = SearchToday(8508)
        UI.Run(Sub()
                   Assert.Equal("天ぷら", f.lsvOrder.Items(0).Text)
                   Assert.Equal("注文受付", f.lsvStaff.Items(0).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ItemTotalsAddUpEachItemOverTheListedOrders()
        Shop.Start()
        AddCust(8504, "集計 客")
        ' Over the two orders, 天丼 adds up to 2 + 1 = 3 at 1000, giving 3000, and かつ丼 to 1 at 800.
        ' The list starts with the largest subtotal first.
        AddSale(8554, 8504, Today.AddHours(11), 0, NO_TIME, 0, "天丼:1000:2", "かつ丼:800:1")
        AddSale(8555, 8504, Today.AddHours(13), 0, NO_TIME, 0, "天丼:1000:1")
        Dim f = SearchToday(8504)
        Dim items As List(Of String) = Nothing, turned As List(Of String) = Nothing
        UI.WhenShown(Of deli.frmSalesM)(Sub(m)
                                            items = Rows(m.lsvM)
                                            ' a click on 小計: the list starts largest first, so it turns
                                            GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(m.lsvM, {New ColumnClickEventArgs(3)})
                                            turned = Rows(m.lsvM)
                                            m.btnClose.PerformClick()
                                        End Sub)
        UI.Run(Sub() f.cmdSales.PerformClick())
        Assert.StartsWith("天丼|3|\1,000|\3,000|", items(0))
        Assert.StartsWith("かつ丼|1|\800|\800|", items(1))
        Assert.StartsWith("かつ丼", turned(0))
    End Sub

    <Fact>
    Public Sub FullyDiscountedOrderShowsItsDiscountWithNoShare()
        Shop.Start()
        AddCust(8506, "値引 客")
        AddSale(8557, 8506, Today.AddHours(11), 0, NO_TIME, 0, "天丼:1000:1")
        ' A discount of -1000 brings the order's 1000 total to zero. The discount row should then
        ' show its share as -.--% instead of a percentage.
        Shop.Exec("update Sales set Wari = -1000 where Day = '" & Format(Today, "yyyyMMdd") & "' and SKey = 8557")
        Dim f = SearchToday(8506)
        Dim items As List(Of String) = Nothing
        UI.WhenShown(Of deli.frmSalesM)(Sub(m)
                                            items = Rows(m.lsvM)
                                            m.btnClose.PerformClick()
                                        End Sub)
        UI.Run(Sub() f.cmdSales.PerformClick())
        Assert.Contains(items, Function(r) r.StartsWith("割引|1|") AndAlso r.EndsWith("|-.--%"))
    End Sub

    <Fact>
    Public Sub ReservationTotalsCountTheOrdersReservedForTheDay()
        Shop.Start()
        AddCust(8505, "予約 客")
        ' Status 1 with a YoTime of 18:00 today makes this a reservation taken at 9:00, and its
        ' delivery times stay at NO_TIME. Its total is 3 x 2000 = 6000.
        AddSale(8556, 8505, Today.AddHours(9), 1, Format(Today.AddHours(18), "yyyy/MM/dd HH:mm:ss"), 0, "寿司:2000:3")
        Dim f = SearchToday(8505, True)
        Assert.Equal(1, UI.Run(Function() f.dgvSales.Rows.Count))
        Dim items As List(Of String) = Nothing
        UI.WhenShown(Of deli.frmSalesY)(Sub(y)
                                            items = Rows(y.lsvM)
                                            y.btnClose.PerformClick()
                                        End Sub)
        UI.Run(Sub() f.cmdYo.PerformClick())
        Assert.Contains(items, Function(r) r.StartsWith("寿司|3|\2,000|\6,000|"))
        UI.Run(Sub() f.sstTotal.SelectedIndex = 0)
    End Sub

    <Fact>
    Public Sub RankAnalysisSplitsLastMonthsSalesByRank()
        Shop.Start()
        ' Starting from the 10th before going back a month always lands inside last month,
        ' whatever the month lengths. For example, 2024/03/31 gives 2024/03/10 and then
        ' 2024/02/10.
        Dim lastMonth = New Date(Today.Year, Today.Month, 10).AddMonths(-1)
        AddCust(8507, "ランク 客")
        Shop.Exec("update Cust set Rank1 = 1, FirstDay = '2020/01/01' where ID = 8507")
        AddSale(8557, 8507, lastMonth.AddHours(12), 0, NO_TIME, 0, "天丼:1000:3")
        ' Ranking is switched on both in the Rank table and in the in-memory RankData, the latter
        ' just before the menu opens the screen.
        Shop.Exec("update Rank set YN = 1")
        UI.Run(Sub()
                   deli.modDB.RankData.YN = 1
                   deli.My.MyProject.Forms.frmMDI.mnuSalesRank.PerformClick()
               End Sub)
        UI.Run(Sub()
                   Dim r = deli.My.MyProject.Forms.frmChRank
                   Dim row = r.lsvRankUri.Items(5)      ' the six months run oldest first: row 5 is last month
                   Assert.Equal(Format(lastMonth, "MM") & "月", row.Text)
                   ' A lower bound is used because other sales of that month in the shared
                   ' database are also counted; this customer's order alone is 3 x 1000 = 3000.
                   Assert.True(CInt(row.SubItems(2).Text.Replace(",", "")) >= 3000)   ' S
                   Assert.True(CInt(r.lsvRankNum.Items(5).SubItems(2).Text.Replace(",", "")) >= 1)
                   r.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' 画面の印刷 on the three chart screens (売上分析, ランク分析, 顧客分析), page setup answered OK:
    ''' the previewed page holds what the screen shows, lists and chart, not the bare background.
    ''' </summary>
    <Fact>
    Public Sub ScreenPrintPageHoldsTheChartAndLists()
        Shop.Start()
        AddCust(8508, "印刷 客")
        AddSale(8560, 8508, Today.AddHours(12), 0, NO_TIME, 0, "天丼:1000:1")
        Shop.Exec("update Rank set YN = 1")
        ' Each function, run on the UI thread in turn, opens one chart screen, runs its search
        ' where the screen has one, and returns that screen's print button.
        For Each open As Func(Of Button) In {Function()
                                                 deli.My.MyProject.Forms.frmMDI.mnuSalesChart.PerformClick()
                                                 deli.My.MyProject.Forms.frmChSales.cmdGo.PerformClick()
                                                 Return deli.My.MyProject.Forms.frmChSales.cmdPrint
                                             End Function,
                                             Function()
                                                 deli.modDB.RankData.YN = 1
                                                 deli.My.MyProject.Forms.frmMDI.mnuSalesRank.PerformClick()
                                                 Return deli.My.MyProject.Forms.frmChRank.cmdPrint
                                             End Function,
                                             Function()
                                                 deli.My.MyProject.Forms.frmMDI.mnuCustChart.PerformClick()
                                                 deli.My.MyProject.Forms.frmChCust.cmdGo.PerformClick()
                                                 Return deli.My.MyProject.Forms.frmChCust.cmdPrint
                                             End Function}
            Dim colours As New HashSet(Of Integer)
            UI.WhenShown(Of PrintPreviewDialog)(Sub(p)
                                                    ' PreviewPrintController renders the document's
                                                    ' pages to images in memory instead of sending them
                                                    ' to a printer, and GetPreviewPageInfo returns those
                                                    ' images. Only the first page is sampled, at every
                                                    ' third pixel in each direction.
                                                    Dim pc As New Drawing.Printing.PreviewPrintController
                                                    p.Document.PrintController = pc
                                                    p.Document.Print()
                                                    Using page As New Drawing.Bitmap(pc.GetPreviewPageInfo()(0).Image)
                                                        For x = 0 To page.Width - 1 Step 3
                                                            For y = 0 To page.Height - 1 Step 3
                                                                colours.Add(page.GetPixel(x, y).ToArgb())
                                                            Next
                                                        Next
                                                    End Using
                                                    p.Close()
                                                End Sub)
            Dim print = UI.Run(open)
            Threading.Thread.Sleep(2000)    ' the screen painted, as the user sees it before the click
            ' The click runs on another task because the page setup dialog it opens is modal.
            ' Running it elsewhere leaves this thread free to find that dialog and answer it.
            Dim click = Threading.Tasks.Task.Run(Sub() UI.Run(Sub() print.PerformClick()))
            Dim setup As Form = Nothing
            Assert.True(UI.WaitFor(Function()
                                       ' The page setup dialog is recognised as a visible modal
                                       ' form from the Windows Forms assembly that is not the
                                       ' preview itself.
                                       setup = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Visible AndAlso x.Modal AndAlso x.GetType().Assembly Is GetType(Form).Assembly AndAlso Not TypeOf x Is PrintPreviewDialog)
                                       Return setup IsNot Nothing
                                   End Function))
            ' Setting DialogResult on a modal form closes it with OK, which lets the screen go on
            ' to its preview, where the handler samples the page.
            UI.Run(Sub() setup.DialogResult = DialogResult.OK)
            click.Wait()
            ' More than 10 distinct colours means the page holds more than a plain background. The
            ' failure message names the screen and the count.
            Assert.True(colours.Count > 10, print.FindForm().Text & ": " & colours.Count)
        Next
    End Sub

    <Fact>
    Public Sub CreditSalesAreMarkedCollectedAndPreviewed()
        Shop.Start()
        AddCust(8506, "掛売 客", 1)
        Dim day = Format(Today, "yyyyMMdd")
        AddSale(8558, 8506, Today.AddHours(11), 0, NO_TIME, 1, "天丼:1000:1")
        ' The second credit order is 2 x 800 = 1600.
        AddSale(8559, 8506, Today.AddHours(12), 0, NO_TIME, 1, "かつ丼:800:2")
        Dim k = UI.Run(Function()
                           deli.My.MyProject.Forms.frmMDI.mnuSalesKake.PerformClick()
                           Dim f = deli.My.MyProject.Forms.frmKake
                           f.sstSeach.SelectedIndex = 2
                           f.cmdToday.PerformClick()
                           ' Customer entries begin with the ID padded to five digits, such as
                           ' 08506, so the entry is found by that prefix.
                           f.cboCust.SelectedIndex = f.cboCust.Items.Cast(Of String).ToList().FindIndex(Function(s) s.StartsWith("08506"))
                           f.chkKake.Checked = True
                           f.cmdGo.PerformClick()
                           Return f
                       End Function)
        UI.Run(Sub()
                   Assert.Equal(2, k.dgvKake.Rows.Count)
                   k.dgvKake.CurrentCell = k.dgvKake.Rows(0).Cells(1)
                   ' With chkAll on, the collected button marks every credit row of the customer
                   ' in the period, and not just the current row.
                   k.chkAll.Checked = True
                   k._cmdSumi_0.PerformClick()          ' 回収済みにする: all of the customer's credit in the period
               End Sub)
        Assert.True(CBool(Shop.Scalar("select sFlag from Kake where Day = '" & day & "' and SKey = 8558")))
        Assert.True(CBool(Shop.Scalar("select sFlag from Kake where Day = '" & day & "' and SKey = 8559")))
        UI.Run(Sub()
                   k.chkAll.Checked = False
                   ' By the asserts that follow, the row at index 1 is order 8558, so the grid
                   ' lists the later order first. Without chkAll, only this row changes back to
                   ' uncollected.
                   k.dgvKake.CurrentCell = k.dgvKake.Rows(1).Cells(1)
                   k._cmdSumi_1.PerformClick()          ' 未回収にする: this order only
               End Sub)
        Assert.False(CBool(Shop.Scalar("select sFlag from Kake where Day = '" & day & "' and SKey = 8558")))
        Assert.True(CBool(Shop.Scalar("select sFlag from Kake where Day = '" & day & "' and SKey = 8559")))
        Dim printed As String = Nothing
        UI.WhenShown(Of deli.frmPreview)(Sub(p)
                                             printed = deli.modCommon.strPrint
                                             p.btnClose.PerformClick()
                                         End Sub)
        UI.Run(Sub()
                   ' Column 4 shows the collected state of each row in grid order: 8559 collected
                   ' (済) and 8558 not collected (未).
                   Assert.Equal({"済", "未"}, (From r As DataGridViewRow In k.dgvKake.Rows Select CStr(r.Cells(4).Value)).ToArray())
                   k.cmdPre.PerformClick()
               End Sub)
        Assert.Equal("Kake", printed)
        UI.Run(Sub() k.Close())
    End Sub

    <Fact>
    Public Sub CollectedButtonsGoOffAfterASearchWithNoCredit()
        Shop.Start()
        AddCust(8509, "空振 客", 1)
        AddSale(8561, 8509, Today.AddHours(11), 0, NO_TIME, 1, "天丼:1000:1")
        UI.Run(Sub()
                   deli.My.MyProject.Forms.frmMDI.mnuSalesKake.PerformClick()
                   Dim k = deli.My.MyProject.Forms.frmKake
                   k.sstSeach.SelectedIndex = 2
                   k.cmdToday.PerformClick()
                   k.cboCust.SelectedIndex = k.cboCust.Items.Cast(Of String).ToList().FindIndex(Function(s) s.StartsWith("08509"))
                   ' With a current row, the collected buttons are enabled.
                   k.dgvKake.CurrentCell = k.dgvKake.Rows(0).Cells(1)
                   Assert.True(k._cmdSumi_0.Enabled)
                   ' yesterday the customer had no credit
                   k.cmdBack.PerformClick()
                   ' After the period has been moved back, the search finds no credit for the
                   ' customer.
                   k.cmdGo.PerformClick()
                   Assert.Equal(0, k.dgvKake.Rows.Count)
                   Assert.False(k._cmdSumi_0.Enabled OrElse k._cmdSumi_1.Enabled)
                   ' In Windows Forms, PerformClick does nothing on a disabled button, so this
                   ' checks that the click has no effect on an empty grid.
                   k._cmdSumi_0.PerformClick()
                   k.Close()
               End Sub)
    End Sub
End Class
