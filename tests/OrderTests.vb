''' <summary>
''' Orders (注文受付): a phone order confirmed on frmOrder, the caller found through the CTI file,
''' the call history and the kana search, a customer registered or corrected from the order
''' screen, takeout, an order for a past day and a web/mail order file; and the reading
''' (フリガナ) that IMEComp.Furigana gives a typed name.
''' </summary>
Public Class OrderTests

    ''' <summary>
    ''' The caller's number and customer ID that AddShopData seeds and the queries look up.
    ''' </summary>
    Private Const TEL As String = "0338100001"
    Private Const CUST_ID As Integer = 8101

    ''' <summary>A customer, a staff member and two menu items (8101 天丼 1000, 8102 かつ丼 800), once per run.</summary>
    Private Shared Sub AddShopData()
        ' If customer 8101 already exists the rows were added earlier in this run, and nothing is
        ' inserted again, so the staff and menu rows are not doubled.
        If CInt(Shop.Scalar("select count(*) from Cust where ID = " & CUST_ID)) > 0 Then Return
        Shop.Exec("insert into Cust (ID,Tel1,Name,NameKana,ShiKu,Banchi,Building) values (" & CUST_ID & ",'" & TEL & "','注文 一郎','ﾁｭｳﾓﾝｲﾁﾛｳ','新宿区','1-1','')")
        Shop.Exec("insert into Staff (Name) values ('じろう')")
        Shop.Exec("insert into Menu (Big,Small,Money,Kana,ItemNo) values ('丼','天丼',1000,'ﾃﾝﾄﾞﾝ','8101')")
        Shop.Exec("insert into Menu (Big,Small,Money,Kana,ItemNo) values ('丼','かつ丼',800,'ｶﾂﾄﾞﾝ','8102')")
    End Sub

    ''' <summary>注文受付 from the side panel, items by number without the option dialog (SET/MENU=1).</summary>
    Private Shared Function OpenOrder() As deli.frmOrder
        Return UI.Run(Function()
                          ' MENU is written before 注文受付 is pressed, so items added by number go
                          ' straight to the list without the quantity dialog.
                          SaveSetting("Deli_taro", "SET", "MENU", "1")
                          deli.My.MyProject.Forms.frmMDI.btnMenu02.PerformClick()
                          Dim f = deli.My.MyProject.Forms.frmOrder
                          f.cbo5g.SelectedIndex = 3   ' 番号検索
                          Return f
                      End Function)
    End Function

    Private Shared Sub AddItem(ByVal f As deli.frmOrder, ByVal no As String)
        ' Unknown numbers add no line and show a message instead.
        f.txtItemNo.Text = no
        f.cmdNoGo.PerformClick()
    End Sub

    ''' <summary>A key pressed on the order screen (KeyPreview sends it to frmOrder_KeyDown).</summary>
    Private Shared Sub Press(ByVal f As Form, ByVal key As Keys)
        ' OnKeyDown is protected and reached through reflection on Control; called on the form, it
        ' goes through KeyPreview as a real key press would.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {New KeyEventArgs(key)})
    End Sub

    Private Shared Function LastSale(ByVal field As String, ByVal id As Integer) As Object
        ' Orders the customer's sales newest first by ComeTime, then SKey for equal times, so the
        ' scalar read is the latest sale's field.
        Return Shop.Scalar("select " & field & " from Sales where ID = " & id & " order by ComeTime desc, SKey desc")
    End Function

    <Fact>
    Public Sub PhoneOrderIsSavedWithItsLinesCreditAndANewOrderer()
        Shop.Start()
        AddShopData()
        Dim f = OpenOrder()
        ' Cleared so the message checked after the run comes from this order only.
        UI.Messages.Clear()
        UI.Run(Sub()
                   f.txtTel.Text = TEL
                   f.cmdCheck.PerformClick()
                   Assert.Contains("顧客です", f.lblMsg.Text)
                   Assert.Equal("注文 一郎", f.txtName.Text)
                   AddItem(f, "9999")          ' not on the menu
                   Assert.Equal(0, f.lsvMenu.Items.Count)
                   AddItem(f, "8101")
                   AddItem(f, "8101")          ' the same item again: one line of 2
                   AddItem(f, "8102")
                   ' The repeated 8101 raises its line's count rather than adding a line, leaving
                   ' two lines.
                   Assert.Equal(2, f.lsvMenu.Items.Count)
                   ' Two 天丼 at 1000 plus one かつ丼 at 800 make 2800, shown as '\2,800'.
                   Assert.Equal("\2,800", f.lblTotal.Text)
                   ' 掛け is checked, so the order's total of 2800 is also written to Kake under the
                   ' sale's Day and SKey.
                   f.chkKake.Checked = True
                   ' A destination name typed into the combo box that is not listed yet is added
                   ' to Sitei.
                   f.cboSitei.Text = "総務部 佐藤様"
                   f.cboStaff.SelectedItem = "じろう"
                   f.btnGo.PerformClick()
               End Sub)
        Assert.Contains("入力された商品番号は登録されていません", UI.Messages)
        Dim day = CStr(LastSale("Day", CUST_ID))
        Dim skey = CInt(LastSale("SKey", CUST_ID))
        Assert.Equal(Format(Now, "yyyyMMdd"), day)
        ' Goods and Num are tab-separated and begin with a tab: the names in order, then the
        ' counts 2 and 1, with empty slots after.
        Assert.StartsWith(vbTab & "天丼" & vbTab & "かつ丼" & vbTab & vbTab, CStr(LastSale("Goods", CUST_ID)))
        Assert.StartsWith(vbTab & "2" & vbTab & "1" & vbTab & "0", CStr(LastSale("Num", CUST_ID)))
        ' Status 1 marks the phone order as not yet completed; the takeout and past-day tests
        ' expect 0.
        Assert.Equal(1, CInt(LastSale("Status", CUST_ID)))
        Assert.Equal("じろう", CStr(LastSale("StaffOrder", CUST_ID)))
        Assert.Equal(2800, CInt(Shop.Scalar("select Money from Kake where Day = '" & day & "' and SKey = " & skey)))
        Assert.Equal(1, CInt(Shop.Scalar("select count(*) from Sitei where Name = '総務部 佐藤様'")))
        ' an order not yet completed, in a shop without points, still dates the customer's visit
        Assert.Equal(Today, CDate(Shop.Scalar("select LastDay from Cust where ID = " & CUST_ID)).Date)
    End Sub

    <Fact>
    Public Sub OrdersTakenThroughTheItemDialogLeaveTheWindowsUsable()
        Shop.Start()
        AddShopData()
        Dim before = CInt(Shop.Scalar("select count(*) from Sales where ID = " & CUST_ID))
        ' Two full orders in a row check that the dialog leaves no window disabled the second time
        ' round.
        For order = 1 To 2
            ' 注文受付 again for each order (確定 closes it); each item number opens the
            ' quantity/option dialog (SET/MENU not 1), and its OK adds the line
            Dim f = OpenOrder()
            UI.Run(Sub()
                       ' MENU is set to 0 after OpenOrder wrote 1, so each item number now opens
                       ' frmMenuIn.
                       SaveSetting("Deli_taro", "SET", "MENU", "0")
                       f.txtTel.Text = TEL
                       f.cmdCheck.PerformClick()
                   End Sub)
            ' the third is the first item again, which adds to its line
            For Each no In {"8101", "8102", "8101"}
                UI.WhenShown(Of deli.frmMenuIn)(Sub(d)
                                                    ' Activated is raised by hand before the dialog is
                                                    ' filled, as the Activate helper in the board tests
                                                    ' does.
                                                    GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d, {EventArgs.Empty})
                                                    ' Each item is taken twice; 8101 comes twice, so its
                                                    ' line reaches 4 with the unit price \1,000 in the
                                                    ' third column.
                                                    d.cboNum.Text = "2"
                                                    d.cmdOk.PerformClick()
                                                End Sub)
                UI.Run(Sub() AddItem(f, no))
                ' After each dialog both the order form and the main window must be enabled again.
                Assert.True(UI.Run(Function() f.Enabled AndAlso deli.My.MyProject.Forms.frmMDI.Enabled))
            Next
            UI.Run(Sub()
                       Assert.Equal(2, f.lsvMenu.Items.Count)
                       Assert.Equal("天丼|4|\1,000", String.Join("|", From s As ListViewItem.ListViewSubItem In f.lsvMenu.Items(0).SubItems Select s.Text))
                       f.btnGo.PerformClick()
                   End Sub)
            Assert.StartsWith(vbTab & "天丼" & vbTab & "かつ丼" & vbTab & vbTab, CStr(LastSale("Goods", CUST_ID)))
            Assert.StartsWith(vbTab & "4" & vbTab & "2" & vbTab & "0", CStr(LastSale("Num", CUST_ID)))
        Next
        ' MENU is put back to 1 so the other tests add items without the dialog.
        UI.Run(Sub() SaveSetting("Deli_taro", "SET", "MENU", "1"))
        ' Exactly one Sales row per round, two in all.
        Assert.Equal(before + 2, CInt(Shop.Scalar("select count(*) from Sales where ID = " & CUST_ID)))
        Assert.True(UI.Run(Function() deli.My.MyProject.Forms.frmMDI.Enabled))
    End Sub

    <Fact>
    Public Sub DiscountLargerThanTheOrderIsRefused()
        Shop.Start()
        AddShopData()
        Dim f = OpenOrder()
        Dim before = CInt(Shop.Scalar("select count(*) from Sales where ID = " & CUST_ID))
        UI.WhenShown(Of deli.frmWari)(Sub(w)
                                          w._optSyu_0.Checked = True
                                          ' A 1500 discount on a single 1000 item: the discount
                                          ' line shows -1,500 and 確定 must refuse to save.
                                          w._cboCoo_0.Text = "1500"
                                          w.cmdOK.PerformClick()
                                      End Sub)
        UI.Run(Sub()
                   f.txtTel.Text = TEL
                   f.cmdCheck.PerformClick()
                   AddItem(f, "8101")
                   f.cmdWari.PerformClick()
                   Assert.Equal("-1,500", f._lblKei_10.Text)
                   UI.Messages.Clear()
                   f.btnGo.PerformClick()
               End Sub)
        Assert.Contains("割引額が注文代金より大きいため、登録できません。" & vbCrLf & "割引額を減らして下さい。", UI.Messages)
        ' No Sales row is added by the refused order.
        Assert.Equal(before, CInt(Shop.Scalar("select count(*) from Sales where ID = " & CUST_ID)))
        UI.Run(Sub()
                   f.lsvMenu.Items.Clear()
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub CallerFromTheCtiFileIsLoggedAndLookedUp()
        Shop.Start()
        AddShopData()
        ' A fresh folder per run, so no cti.dat from another test is read.
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "cti" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        ' The file holds the caller's number on its first line.
        IO.File.WriteAllText(IO.Path.Combine(dir, "cti.dat"), TEL & vbCrLf)
        UI.Run(Sub()
                   ' Use '2' makes cmdCTI read the caller from the file in Path.
                   deli.modCommon.CtiData.Use = "2"
                   deli.modCommon.CtiData.Path = dir
               End Sub)
        Dim f = OpenOrder()
        UI.Run(Sub()
                   Assert.True(f.cmdCTI.Enabled)
                   f.cmdCTI.PerformClick()
                   Assert.Equal(TEL, f.txtTel.Text)
                   Assert.Equal("注文 一郎", f.txtName.Text)
               End Sub)
        ' The lookup also logs the number, newest Time first, in the CTI table.
        Assert.Equal(TEL, CStr(Shop.Scalar("select Tel from CTI order by Time desc")))
        ' no file where the setting points: the folder setting is named as the fault, the caller is not shown again
        IO.File.Delete(IO.Path.Combine(dir, "cti.dat"))
        UI.Messages.Clear()
        UI.Run(Sub() f.cmdCTI.PerformClick())
        Assert.Contains(UI.Messages, Function(m) m.StartsWith("着信番号参照フォルダの設定が間違っています。"))
        UI.Run(Sub()
                   Assert.Equal("", f.txtName.Text)
                   ' Use goes back to '0' so the CTI button is off again for the other tests.
                   deli.modCommon.CtiData.Use = "0"
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub CallsAreLoggedAtTheTimeTheyCameIn()
        Shop.Start()
        AddShopData()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "cti" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        UI.Run(Sub()
                   deli.modCommon.CtiData.Use = "2"
                   deli.modCommon.CtiData.Path = dir
               End Sub)
        Dim f = OpenOrder()
        For Each caller In {"0338100011", "0338100012"}
            ' the log keeps whole seconds (its key): a second apart from any call before
            Threading.Thread.Sleep(1100)
            IO.File.WriteAllText(IO.Path.Combine(dir, "cti.dat"), caller & vbCrLf)
            ' One second back, because the log keeps whole seconds and its stored time can fall up
            ' to a second before Now.
            Dim before = Now.AddSeconds(-1)
            UI.Run(Sub() f.cmdCTI.PerformClick())
            Assert.InRange(CDate(Shop.Scalar("select Time from CTI where Tel = '" & caller & "'")), before, Now)
        Next
        ' The second caller, logged last, is the newest row.
        Assert.Equal("0338100012", CStr(Shop.Scalar("select Tel from CTI order by Time desc")))
        UI.Run(Sub()
                   deli.modCommon.CtiData.Use = "0"
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub NumberPickedFromTheCallHistoryIsLookedUp()
        Shop.Start()
        AddShopData()
        Shop.Exec("delete from CTI")
        ' Rows are inserted out of time order: -5, -1 and -3 minutes. Newest first gives
        ' 0399999999, 0388888888, then TEL, with '*' on the selected one.
        Shop.Exec("insert into CTI (Time,Tel) values ('" & Format(Now.AddMinutes(-5), "yyyy/MM/dd HH:mm:ss") & "','" & TEL & "')")
        Shop.Exec("insert into CTI (Time,Tel) values ('" & Format(Now.AddMinutes(-1), "yyyy/MM/dd HH:mm:ss") & "','0399999999')")
        Shop.Exec("insert into CTI (Time,Tel) values ('" & Format(Now.AddMinutes(-3), "yyyy/MM/dd HH:mm:ss") & "','0388888888')")
        UI.Run(Sub() deli.modCommon.CtiData.Use = "2")
        Dim f = OpenOrder()
        Dim listed As String = Nothing
        UI.WhenShown(Of deli.frmTelIn)(Sub(t)
                                           ' newest first, the newest picked
                                           listed = String.Join(",", t.lsvTel.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text & If(i.Selected, "*", "")))
                                           Dim item = t.lsvTel.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(1).Text = TEL)
                                           ' The newest item is the selected one, yet TEL is the
                                           ' number looked up, so cmdGo takes the focused item.
                                           item.Focused = True
                                           t.cmdGo.PerformClick()
                                       End Sub)
        UI.Run(Sub() f.cmdRireki.PerformClick())
        Assert.Equal("0399999999*,0388888888," & TEL, listed)
        UI.Run(Sub()
                   Assert.Equal(TEL, f.txtTel.Text)
                   Assert.Equal("注文 一郎", f.txtName.Text)
                   deli.modCommon.CtiData.Use = "0"
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub F10FindsTheCustomerByKana()
        Shop.Start()
        AddShopData()
        Dim f = OpenOrder()
        UI.WhenShown(Of deli.frmOrderSub)(Sub(s)
                                              s.txtMojiSearch.Text = "ﾁｭｳﾓﾝ"
                                              ' Cell 2 holds the phone number; the current cell is
                                              ' set on that row's second column before 確定.
                                              Dim row = s.dgvCust.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(2).Value) = TEL)
                                              s.dgvCust.CurrentCell = row.Cells(1)
                                              s.cmdGo.PerformClick()
                                          End Sub)
        ' F10 brings up frmOrderSub, the kana search, whose answer fills the order screen.
        UI.Run(Sub() Press(f, Keys.F10))
        UI.Run(Sub()
                   Assert.Equal(TEL, f.txtTel.Text)
                   Assert.Equal("注文 一郎", f.txtName.Text)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub NewCustomerIsRegisteredOnceAndCorrectedFromTheOrderScreen()
        Shop.Start()
        AddShopData()
        Dim f = OpenOrder()
        UI.Messages.Clear()
        UI.Run(Sub()
                   f.txtTel.Text = "0338100002"
                   f.cmdCheck.PerformClick()
                   Assert.Contains("新規客です", f.lblMsg.Text)
                   ' The kana is typed with a space and stored without it, as 'ｼﾝｷﾊﾅｺ'.
                   f.txtNameKana.Text = "ｼﾝｷ ﾊﾅｺ"
                   f.txtName.Text = "新規 花子"
                   f.txtShiku.Text = "渋谷区"
                   f.cmdNew.PerformClick()
               End Sub)
        Assert.Contains("顧客登録が完了しました。", UI.Messages)
        Dim id = CInt(Shop.Scalar("select ID from Cust where Tel1 = '0338100002'"))
        Assert.Equal("ｼﾝｷﾊﾅｺ", CStr(Shop.Scalar("select NameKana from Cust where ID = " & id)))
        ' the same number a second time
        UI.Run(Sub() f.cmdNew.PerformClick())
        Assert.Contains("電話番号が重複しているため、新規登録できません。", UI.Messages)
        Assert.Equal(1, CInt(Shop.Scalar("select count(*) from Cust where Tel1 = '0338100002'")))
        ' 登録内容変更 on the customer the number now finds
        UI.Run(Sub()
                   ' Looking the number up again finds the new customer and enables 登録内容変更; only
                   ' Banchi changes, the name stays.
                   f.cmdCheck.PerformClick()
                   Assert.True(f.cmdChange.Enabled)
                   f.txtBanchi.Text = "2-3-4"
                   f.cmdChange.PerformClick()
               End Sub)
        Assert.Contains("登録内容の変更が完了しました。", UI.Messages)
        Assert.Equal("2-3-4", CStr(Shop.Scalar("select Banchi from Cust where ID = " & id)))
        Assert.Equal("新規 花子", CStr(Shop.Scalar("select Name from Cust where ID = " & id)))
        UI.Run(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub TakeoutOrderIsSavedCompletedOnTheTakeoutCustomer()
        Shop.Start()
        AddShopData()
        Dim f = OpenOrder()
        UI.Run(Sub()
                   ' お持ち帰り uses the customer whose Tel1 is '000'; its sale is stored completed,
                   ' Status 0, with today's DeliEndTime.
                   f.cmdOut.PerformClick()
                   Assert.Contains("お持帰り", f.lblMsg.Text)
                   AddItem(f, "8102")
                   f.btnGo.PerformClick()
               End Sub)
        Dim id = CInt(Shop.Scalar("select ID from Cust where Tel1 = '000'"))
        Assert.Equal("お持ち帰り", CStr(Shop.Scalar("select Name from Cust where ID = " & id)))
        Assert.Equal(0, CInt(LastSale("Status", id)))
        Assert.StartsWith(vbTab & "かつ丼" & vbTab & vbTab, CStr(LastSale("Goods", id)))
        Assert.Equal(Today, CDate(LastSale("DeliEndTime", id)).Date)
    End Sub

    <Fact>
    Public Sub F8OrderIsStoredOnThePastDayCompleted()
        Shop.Start()
        AddShopData()
        Dim past = Today.AddDays(-10)
        Dim f = OpenOrder()
        ' _optDay_1 with a date ten days back puts the form in past-order mode, shown in its
        ' title.
        UI.WhenShown(Of deli.frmOrderDay)(Sub(d)
                                              d._optDay_1.Checked = True
                                              d.dtpOrder.Value = past
                                              d.cmdOK.PerformClick()
                                          End Sub)
        UI.Run(Sub() Press(f, Keys.F8))
        UI.Run(Sub()
                   Assert.StartsWith("過去注文入力中", f.Text)
                   f.txtTel.Text = TEL
                   f.cmdCheck.PerformClick()
                   AddItem(f, "8101")
                   f.btnGo.PerformClick()
                   ' The module flag is cleared so later orders are taken for today again.
                   deli.modCommon.pblnOrderDay = False
               End Sub)
        Dim day = Format(past, "yyyyMMdd")
        Assert.Equal(0, CInt(Shop.Scalar("select Status from Sales where ID = " & CUST_ID & " and Day = '" & day & "'")))
        ' The past sale is completed, Status 0, and its ComeTime is noon on that day.
        Assert.Equal(past.AddHours(12), CDate(Shop.Scalar("select ComeTime from Sales where ID = " & CUST_ID & " and Day = '" & day & "'")))
    End Sub

    <Fact>
    Public Sub MailOrderFileDroppedOnThePhoneBoxFillsTheOrder()
        Shop.Start()
        AddShopData()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "mail" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Dim file = IO.Path.Combine(dir, "order.txt")
        ' Each line is 'n:label', a tab, then the value, written in Shift_JIS. The item line holds
        ' number:count:option pairs, so 8101 twice with 大盛り and 8102 once give 2×1000 + 800 =
        ' 2800.
        IO.File.WriteAllLines(file, {"1:電話番号" & vbTab & "0338100003", "2:フリガナ" & vbTab & "ﾒｰﾙ ｼﾞﾛｳ", "3:お名前" & vbTab & "メール 次郎",
                                     "4:郵便番号" & vbTab & "1600022", "5:住所" & vbTab & "新宿区新宿", "6:番地" & vbTab & "3-3-3", "7:建物" & vbTab & "",
                                     "8:メール" & vbTab & "jiro@example.com", "9:DM" & vbTab & "1", "10:品番" & vbTab & "8101:2:大盛り,8102:1",
                                     "11:配達時間" & vbTab & Format(Today.AddHours(19), "yyyy/MM/dd HH:mm")}, Text.Encoding.GetEncoding("shift_jis"))
        Dim f = OpenOrder()
        UI.Run(Sub()
                   Dim data As New DataObject(DataFormats.FileDrop, New String() {file})
                   ' OnDragDrop is protected and reached through reflection; a FileDrop of the one
                   ' file on txtTel acts as dropping it on the phone box.
                   GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.txtTel, {New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
                   Assert.Equal("0338100003", f.txtTel.Text)
                   Assert.Contains("新規客です", f.lblMsg.Text)
                   Assert.Equal("メール 次郎", f.txtName.Text)
                   Assert.Equal("ﾒｰﾙ ｼﾞﾛｳ", f.txtNameKana.Text)
                   Assert.Equal("3-3-3", f.txtBanchi.Text)
                   ' the option belongs to its item only
                   Assert.Equal({"天丼(大盛り)", "かつ丼"}, From i As ListViewItem In f.lsvMenu.Items Select i.Text)
                   Assert.Equal("\2,800", f.lblTotal.Text)
                   Assert.True(f.chkTime.Checked)
                   ' A delivery time in the file checks chkTime and sets the picker to today at
                   ' 19:00.
                   Assert.Equal(Today.AddHours(19), f.dtpTime.Value)
                   f.lsvMenu.Items.Clear()
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub NameTypedOnCustNewGivesItsKana()
        Shop.Start()
        UI.WhenShown(Of deli.frmCustNew)(Sub(f)
                                             f.txtTel.Text = "0338001000"
                                             ' Focus goes to the name box first; each SelectedText
                                             ' assignment then stands for one committed
                                             ' conversion, and the kana of both pieces is expected
                                             ' joined in the saved NameKana.
                                             f.txtName.Focus()
                                             ' two conversions committed one after the other
                                             f.txtName.SelectedText = "山田"
                                             f.txtName.SelectedText = "太郎"
                                             f.cmdOk.PerformClick()
                                         End Sub)
        ' btnMenu11 opens frmCustNew, whose queued answer fills it and presses OK.
        UI.Run(Sub() deli.My.MyProject.Forms.frmMDI.btnMenu11.PerformClick())
        Assert.Equal("ﾔﾏﾀﾞﾀﾛｳ", CStr(Shop.Scalar("select NameKana from Cust where Tel1 = '0338001000'")))
    End Sub
End Class
