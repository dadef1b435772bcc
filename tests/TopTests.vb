''' <summary>
''' The order status board (frmTop, 注文状況): an order taken on frmOrder comes back on it
''' selected, frmTopSub records the delivery progress of the selected order, and the
''' uncollected-containers list (容器未回収リスト) prints the orders whose containers are out.
''' </summary>
Public Class TopTests
    ''' <summary>
    ''' The same ID and telephone link Cust, every Sales row that AddOrder writes, and the telephone
    ''' typed into frmOrder.
    ''' </summary>
    Private Const CUST_ID As Integer = 7001
    Private Const CUST_TEL As String = "0337001000"

    ''' <summary>A customer, two staff and one menu item (number 7001), once per run.</summary>
    Private Shared Sub AddShopData()
        ' The whole sub returns once the customer exists, so later tests in the same run do not
        ' add the two staff or the menu row again.
        If CInt(Shop.Scalar("select count(*) from Cust where ID = " & CUST_ID)) > 0 Then Return
        Shop.Exec("insert into Cust (ID,Tel1,Name,NameKana,ShiKu,Banchi,Building) values (" & CUST_ID & ",'" & CUST_TEL & "','出前 太郎','デマエ タロウ','千代田区','1-2-3','')")
        Shop.Exec("insert into Staff (Name) values ('たろう')")
        Shop.Exec("insert into Staff (Name) values ('はなこ')")
        ' ItemNo '7001' is the number the order test types into txtItemNo.
        Shop.Exec("insert into Menu (Big,Small,Money,Kana,ItemNo) values ('麺','らーめん',800,'ラーメン','7001')")
    End Sub

    ''' <summary>An order of the test customer as Order_go stores it, with the given day, key and status.</summary>
    Private Shared Sub AddOrder(ByVal day As String, ByVal skey As Integer, ByVal status As Integer, ByVal come As Date)
        Dim t As String = Format(come, "yyyy/MM/dd HH:mm:ss")
        ' Times follow the status. Status 1 leaves DeliTime, DeliEndTime and OkeTime at
        ' 1899/12/31. Status 3 sets DeliTime and DeliEndTime only. Status 0 sets all three, and
        ' status 2 sets DeliTime only.
        Dim done As String = IIf(status = 0 Or status = 3, t, "1899/12/31 0:00:00")
        ' Each item column holds one tab-prefixed entry, making a single-item order of one らーめん at
        ' 800.
        Shop.Exec("insert into Sales (Day,SKey,ID,ComeTime,StaffOrder,Goods,Num,Money,MenuSub,ItemNo,Sitei,YoTime,DeliTime,DeliEndTime,OkeTime,Status,Tel,Kake,Poi) values ('" & _
                  day & "'," & skey & "," & CUST_ID & ",'" & t & "','はなこ','" & vbTab & "らーめん','" & vbTab & "1','" & vbTab & "800','" & vbTab & "（なし）','" & vbTab & "7001','','1899/12/31 0:00:00','" & _
                  IIf(status = 1, "1899/12/31 0:00:00", t) & "','" & done & "','" & IIf(status = 0, t, "1899/12/31 0:00:00") & "'," & status & ",'" & CUST_TEL & "',0,0)")
    End Sub

    ''' <summary>
    ''' Opens the board as the side-panel button 注文状況 does, and reads it again as frmMDI_Activated
    ''' does when the main window comes back (the rows were added behind its back).
    ''' </summary>
    Private Shared Function OpenBoard() As deli.frmTop
        ' Both steps run on the UI thread. The same frmTop instance that was reloaded is returned.
        Return UI.Run(Function()
                          deli.My.MyProject.Forms.frmMDI.btnMenu01.PerformClick()
                          deli.My.MyProject.Forms.frmTop.Re_View()
                          Return deli.My.MyProject.Forms.frmTop
                      End Function)
    End Function

    ''' <summary>
    ''' A row's Tag is the day followed by the SKey; for example, "20200103" and 921 give
    ''' "20200103921". Nothing is returned when no row matches, and the board test relies on that to
    ''' check a dropped order.
    ''' </summary>
    Private Shared Function Row(ByVal top As deli.frmTop, ByVal key As String) As ListViewItem
        For Each item As ListViewItem In top.lsvTop.Items
            If CStr(item.Tag) = key Then Return item
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub OrderSavedOnFrmOrderComesBackSelectedOnTheBoard()
        Shop.Start()
        AddShopData()
        UI.Run(Sub()
                   ' 詳細設定: the option dialog is not shown, an item number goes straight into the order
                   SaveSetting("Deli_taro", "SET", "MENU", "1")
                   deli.My.MyProject.Forms.frmMDI.btnMenu02.PerformClick()
                   Dim f = deli.My.MyProject.Forms.frmOrder
                   f.txtTel.Text = CUST_TEL
                   f.cmdCheck.PerformClick()
                   ' Index 3 of cbo5g lets cmdNoGo add the item by the number in txtItemNo.
                   f.cbo5g.SelectedIndex = 3   ' 番号検索
                   f.txtItemNo.Text = "7001"
                   f.cmdNoGo.PerformClick()
                   f.cboStaff.SelectedItem = "たろう"
                   f.btnGo.PerformClick()
               End Sub)
        ' The new order is the highest SKey of the test customer for today, and the board tags it
        ' as day & skey.
        Dim day As String = Format(Now, "yyyyMMdd")
        Dim skey As Integer = CInt(Shop.Scalar("select max(SKey) from Sales where ID = " & CUST_ID & " and Day = '" & day & "'"))
        UI.Run(Sub()
                   Assert.Equal("frmTop", TypeName(deli.My.MyProject.Forms.frmMDI.ActiveMdiChild))
                   Dim top = deli.My.MyProject.Forms.frmTop
                   Assert.Equal(1, top.lsvTop.SelectedItems.Count)
                   Dim item = top.lsvTop.SelectedItems(0)
                   Assert.Equal(day & skey, CStr(item.Tag))
                   ' A newly saved order shows 受付 in column 1. SalesData still holds its SKey
                   ' after the save.
                   Assert.Equal("受付", item.SubItems(1).Text)
                   Assert.Equal("出前 太郎", top.lblName.Text)
                   Assert.Equal("たろう", top.lblStaff.Text)
                   Assert.Equal(skey, deli.modDB.SalesData.Skey)
               End Sub)
    End Sub

    <Fact>
    Public Sub ProgressSetOnFrmTopSubChangesStatusAndTimesInSalesAndOnTheBoard()
        Shop.Start()
        AddShopData()
        Dim day As String = Format(Now, "yyyyMMdd")
        ' A status 1 order has no delivery times yet, so frmTopSub's steps are the only source of
        ' the times checked below.
        AddOrder(day, 901, 1, Now)
        Dim top = OpenBoard()
        ' This handler is registered before cmdSub opens frmTopSub. It sets the staff for step 1,
        ' clicks steps 1 and 2, then confirms.
        UI.WhenShown(Of deli.frmTopSub)(Sub(s)
                                            s._cboStaff_1.SelectedItem = "たろう"
                                            s._cmdOn_1.PerformClick()
                                            s._cmdOn_2.PerformClick()
                                            s.cmdOk.PerformClick()
                                        End Sub)
        UI.Run(Sub()
                   Row(top, day & "901").Selected = True
                   top.cmdSub.PerformClick()
               End Sub)
        ' After both steps the status is 3, DeliTime and DeliEndTime are today, and OkeTime keeps
        ' its 1899 value, which the year-below-1950 check detects.
        Assert.Equal(3, CInt(Shop.Scalar("select Status from Sales where Day = '" & day & "' and SKey = 901")))
        Assert.Equal("たろう", CStr(Shop.Scalar("select StaffDemae from Sales where Day = '" & day & "' and SKey = 901")))
        Dim deli_ As Date = CDate(Shop.Scalar("select DeliTime from Sales where Day = '" & day & "' and SKey = 901"))
        Dim deliEnd As Date = CDate(Shop.Scalar("select DeliEndTime from Sales where Day = '" & day & "' and SKey = 901"))
        Assert.Equal(Today, deli_.Date)
        Assert.Equal(Today, deliEnd.Date)
        Assert.True(CDate(Shop.Scalar("select OkeTime from Sales where Day = '" & day & "' and SKey = 901")).Year < 1950)
        UI.Run(Sub()
                   Dim item = Row(top, day & "901")
                   Assert.True(item.Selected)
                   Assert.Equal("容器未回収", item.SubItems(1).Text)
                   Assert.Equal(Format(deli_, "HH:mm"), item.SubItems(8).Text)
                   Assert.Equal("たろう", item.SubItems(9).Text)
                   Assert.Equal(Format(deliEnd, "HH:mm"), item.SubItems(10).Text)
                   ' Column 11 shows "-----" while OkeTime is unset. Columns 8 and 10 show the
                   ' stored times as HH:mm.
                   Assert.Equal("-----", item.SubItems(11).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub BoardKeepsOpenOrdersOfEarlierDaysAndDropsTheirCompletedOnes()
        Shop.Start()
        AddShopData()
        ' Two orders from the same earlier day: the status 3 order must stay on the board, and the
        ' status 0 order must be dropped.
        AddOrder("20200103", 921, 3, #1/3/2020 12:00:00 PM#)
        AddOrder("20200103", 922, 0, #1/3/2020 12:00:00 PM#)
        Dim top = OpenBoard()
        UI.Run(Sub()
                   Assert.NotNull(Row(top, "20200103921"))
                   Assert.Null(Row(top, "20200103922"))
               End Sub)
    End Sub

    <Fact>
    Public Sub OkeListHoldsExactlyTheOrdersWithContainersOut()
        Shop.Start()
        AddShopData()
        Dim day As String = Format(Now, "yyyyMMdd")
        ' There are four cases: status 3 today, status 3 on an earlier day, status 2 and status 0.
        ' Only the two status 3 orders belong in the list, whatever their day.
        AddOrder(day, 911, 3, Now)
        AddOrder("20200104", 912, 3, #1/4/2020 12:00:00 PM#)
        AddOrder(day, 913, 2, Now)
        AddOrder(day, 914, 0, Now)
        Dim top = OpenBoard()
        ' the click runs after this call returns, and the test watches the preview it opens
        Dim preview = UI.Run(Function() deli.My.MyProject.Forms.frmPreview)
        UI.Run(Sub() top.BeginInvoke(New MethodInvoker(AddressOf top.cmdOke.PerformClick)))
        Assert.True(UI.WaitFor(Function() preview.Visible))
        ' The list is read while the preview is still open. It is comma-separated, and Remove
        ' drops one empty entry left by the split.
        Dim list As String = deli.tukPrint.pstrOkeList
        UI.Run(Sub() preview.btnClose.PerformClick())
        Assert.Equal("OKE_LIST", deli.modCommon.strPrint)
        Dim keys As New List(Of String)(Split(list, ","))
        keys.Remove("")
        Assert.Contains(day & "911", keys)
        Assert.Contains("20200104912", keys)
        Assert.DoesNotContain(day & "913", keys)
        Assert.DoesNotContain(day & "914", keys)
        ' The count covers every status 3 row in Sales, including rows written by other tests, so
        ' no extra or missing keys are allowed.
        Assert.Equal(CInt(Shop.Scalar("select count(*) from Sales where Status = 3")), keys.Count)
    End Sub

    <Fact>
    Public Sub OkeListWithNoContainersOutSaysSoAndPrintsNothing()
        Shop.Start()
        ' Status 3 rows are moved to 30 so that no containers are out. The Finally block moves
        ' them back even when an assert fails.
        Shop.Exec("update Sales set Status = 30 where Status = 3")
        Try
            Dim top = OpenBoard()
            UI.Messages.Clear()
            ' strPrint is cleared, so a print job started by the click would leave it set.
            deli.modCommon.strPrint = Nothing
            UI.Run(Sub() top.cmdOke.PerformClick())
            ' no print job was started
            Assert.Null(deli.modCommon.strPrint)
            ' Exactly one message is shown, and it is the no-containers notice.
            Assert.Equal({"未回収の容器はございません。"}, UI.Messages.ToArray())
        Finally
            Shop.Exec("update Sales set Status = 3 where Status = 30")
        End Try
    End Sub
End Class
