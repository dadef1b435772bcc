Imports System.Reflection

''' <summary>
''' The register cash-in/out screen (入出金管理 › レジ入出金, frmOut) and what hangs on it: payouts,
''' deposits, a driver's sales paid in, cancelling an entry, one driver's deliveries; the deposit
''' and payout item settings; the staff collection totals of 売上検索; exit, help and web page.
''' The register screen is shown for 2023/06/01, the day the tests' data is made for.
''' </summary>
Public Class CashJobTests
    ''' <summary>
    ''' Day key of every row the tests insert, delete and read back, in the yyyyMMdd form that Out
    ''' also accepts and reformats for its time column.
    ''' </summary>
    Private Const DAY As String = "20230601"
    ''' <summary>
    ''' Driver names that WithShopData adds to Staff before its action and deletes again in its
    ''' Finally; the sales inserted by Sale are credited to these names through the StaffDemae
    ''' column.
    ''' </summary>
    Private Shared ReadOnly Drivers As String() = {"配達A", "配達B"}

    ''' <summary>
    ''' Default instance of the main MDI form from My.Forms; every menu the tests click is reached
    ''' through it, and the register screen is expected to open as its MDI child.
    ''' </summary>
    Private Shared Function Mdi() As deli.frmMDI
        Return deli.My.MyProject.Forms.frmMDI
    End Function

    ''' <summary>
    ''' True when any collected message text contains the given fragment; Nothing entries are
    ''' skipped, so a box without text cannot throw here. WithShopData clears the collection first,
    ''' so inside its action only messages raised since then count.
    ''' </summary>
    Private Shared Function Said(ByVal text As String) As Boolean
        Return UI.Messages.Exists(Function(m) m IsNot Nothing AndAlso m.Contains(text))
    End Function

    ''' <summary>Raises a protected On… event method of a control, as a user's click raises it.</summary>
    Private Shared Sub Raise(ByVal c As Control, ByVal name As String, ByVal e As EventArgs)
        ' GetMethod with NonPublic and Instance also finds protected methods inherited from base
        ' classes such as Control or ListView, so the runtime type of any control works; a
        ' misspelt name yields Nothing and the Invoke then throws.
        c.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {e})
    End Sub

    Private Shared Function Rows(ByVal lsv As ListView) As String()
        ' Joins every column of an item, the item's own text first, with "|"; a driver row becomes
        ' for example "配達A|2|\2,750|…", so a whole row can be compared as one string.
        Return lsv.Items.Cast(Of ListViewItem).Select(Function(li) String.Join("|", li.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToArray()
    End Function

    ''' <summary>
    ''' Inserts one Sales row for the test day. goods, num and money are parallel space-separated
    ''' lists whose spaces become tabs, each list also getting a leading tab; wari and wariPo are
    ''' passed as negative amounts, and kake is 1 for the order counted on credit.
    ''' </summary>
    Private Shared Sub Sale(ByVal skey As Integer, ByVal tel As String, ByVal staff As String, ByVal goods As String, ByVal num As String, ByVal money As String,
                            ByVal wari As Integer, ByVal wariPo As Integer, ByVal kake As Integer)
        ' skey doubles as the minute, so it must be a single digit: skey 4 gives 12:04:00, which
        ' is used for both ComeTime and DeliEndTime.
        Dim t = "2023/06/01 12:0" & skey & ":00"
        ' One tab-prefixed （なし） per goods entry, so MenuSub has as many fields as Goods: "カツ丼 うどん"
        ' splits into two entries and gets two.
        Dim menuSub = String.Concat(Enumerable.Repeat(vbTab & "（なし）", goods.Split(" "c).Length))
        ' Tel "000" marks a counter sale, stored with customer ID 0; any other number is stored
        ' against customer 9101, which WithShopData creates before calling Sale.
        Shop.Exec("insert into Sales (Day,SKey,ID,Goods,Num,Money,MenuSub,Wari,WariPo,ComeTime,DeliEndTime,Tel,Kake,StaffDemae) values ('" & DAY & "'," & skey & "," &
                  If(tel = "000", "0", "9101") & ",'" & vbTab & goods.Replace(" ", vbTab) & "','" & vbTab & num.Replace(" ", vbTab) & "','" & vbTab & money.Replace(" ", vbTab) & "','" &
                  menuSub & "'," & wari & "," & wariPo & ",'" & t & "','" & t & "','" & tel & "'," & kake & ",'" & staff & "')")
    End Sub

    ''' <summary>
    ''' Inserts one OutMoney row. The tests' expected rows show sType 1 as 釣銭持出, 2 as 仕入れ, 3 as 経費,
    ''' 101 as 営業前レジ入金 and 102 as その他, while 201 is what a driver's paying-in writes.
    ''' </summary>
    Private Shared Sub Out(ByVal day As String, ByVal key As Integer, ByVal sType As Integer, ByVal name As String, ByVal money As Integer)
        ' day is split into yyyy/MM/dd and key becomes the minute after 10:0, so key must be one
        ' digit: key 3 gives 10:03, the time the first register test expects on its deposit row.
        Shop.Exec("insert into OutMoney (Day,SKey,Name,Stype,OutTime,Money) values ('" & day & "'," & key & ",'" & name & "'," & sType & ",'" &
                  Left(day, 4) & "/" & Mid(day, 5, 2) & "/" & Right(day, 2) & " 10:0" & key & ":00'," & money & ")")
    End Sub

    ''' <summary>
    ''' Two drivers, the day's orders (配達A: 2,100 less 100 and 50 points, and 800 on credit; a
    ''' counter sale of 2,400 less 200 points), suppliers, an expense and a deposit item; the shop's
    ''' tax as given, the business day from midnight. Runs action, then takes the drivers away again.
    ''' </summary>
    Private Shared Sub WithShopData(ByVal tax As Integer, ByVal taxView As Integer, ByVal action As Action)
        ' Clears cash movements from a month before DAY up to DAY, which also covers the
        ' earlier-day change rows written by PayoutIsRecordedForEachChosenPayee, so every test
        ' starts without leftovers.
        Shop.Exec("delete from OutMoney where Day >= '20230501' and Day <= '" & DAY & "'")
        Shop.Exec("delete from Sales where Day = '" & DAY & "'")
        ' Stock is emptied and refilled below with exactly two suppliers (sType 1), one expense
        ' (2) and one deposit item (3); the settings tests compare their saved lists against this
        ' set.
        Shop.Exec("delete from Stock")
        ' Deleted before insertion so the customer can be recreated on every run without a
        ' duplicate ID.
        Shop.Exec("delete from Cust where ID = 9101")
        Shop.Exec("insert into Cust (ID,Tel1,Name,NameKana) values (9101,'0311112222','青木','ｱｵｷ')")
        For Each d In Drivers
            Shop.Exec("insert into Staff (Name) values ('" & d & "')")
        Next
        ' Each entry is "name:sType", split on the colon into the two inserted values.
        For Each s In {"酒屋:1", "八百屋:1", "電気代:2", "自販機:3"}
            Shop.Exec("insert into Stock (Name,sType) values ('" & s.Split(":"c)(0) & "'," & s.Split(":"c)(1) & ")")
        Next
        ' 配達A's first order: two カツ丼 at 800 and one うどん at 500 make 2,100, less 100 service and 50
        ' point discount, which leaves 1,950.
        Sale(1, "0311112222", "配達A", "カツ丼 うどん", "2 1", "800 500", -100, -50, 0)
        ' Second order of 800 with Kake = 1; the register shows it in brackets and takes it out of
        ' what the driver pays in.
        Sale(2, "0311112222", "配達A", "カツ丼", "1", "800", 0, 0, 1)
        ' Counter sale with no driver: three カツ丼 at 800 = 2,400 less 200 points; it reaches only
        ' the takeout total, never a driver's row.
        Sale(3, "000", "", "カツ丼", "3", "800", 0, -200, 0)
        ' The current settings are read before they are overwritten, so the Finally can put back
        ' exactly what was there.
        Dim shop0 = UI.Run(Function() New Object() {deli.modDB.ShopData.Tax, deli.modDB.ShopData.TaxView, deli.modDB.ShopData.EiTime})
        UI.Run(Sub()
                   deli.modDB.ShopData.Tax = tax
                   deli.modDB.ShopData.TaxView = taxView
                   ' EiTime "0000" starts the business day at midnight, which the collection
                   ' totals test sees as a 00:00 to 23:59 range in its heading.
                   deli.modDB.ShopData.EiTime = "0000"
               End Sub)
        ' Messages left by earlier tests are dropped here, so Said checks only what the action
        ' caused.
        UI.Messages.Clear()
        Try
            action()
        Finally
            UI.Run(Sub()
                       deli.modDB.ShopData.Tax = shop0(0)
                       deli.modDB.ShopData.TaxView = shop0(1)
                       deli.modDB.ShopData.EiTime = shop0(2)
                   End Sub)
            For Each d In Drivers
                Shop.Exec("delete from Staff where Name = '" & d & "'")
            Next
        End Try
    End Sub

    ''' <summary>レジ入出金 from the menu, showing 2023/06/01 (date picked, 更新 pressed).</summary>
    Private Shared Function OpenRegister() As deli.frmOut
        ' The menu item shows the register form; My.Forms then hands back that same default
        ' instance for the test to drive.
        UI.Run(Sub() Mdi().mnuRegiInOut.PerformClick())
        Dim f = UI.Run(Function() deli.My.MyProject.Forms.frmOut)
        UI.Run(Sub()
                   ' Setting the picker alone does not reload the lists; pressing 更新 afterwards
                   ' refills them for the chosen day.
                   f.dtpMoney.Value = #6/1/2023#
                   f.cmdRe.PerformClick()
               End Sub)
        Return f
    End Function

    Private Shared Sub PickDriver(ByVal f As deli.frmOut, ByVal name As String)
        UI.Run(Sub()
                   ' First throws when no row carries the name, so a test fails at once if the
                   ' driver is missing from the list.
                   Dim li = f.lsvStaff.Items.Cast(Of ListViewItem).First(Function(x) x.Text = name)
                   li.Selected = True
                   li.Focused = True
                   ' Selection and focus are both set before Click is raised, so the click handler
                   ' finds the chosen driver.
                   Raise(f.lsvStaff, "OnClick", EventArgs.Empty)
               End Sub)
    End Sub

    ''' <summary>
    ''' Reads the test day's OutMoney rows through the program's own command object, in SKey order,
    ''' as "Stype:Name:Money" joined by spaces, for example "1:配達A:5000 201:配達A:6950".
    ''' </summary>
    Private Shared Function OutRows() As String
        Return UI.Run(Function()
                          Dim r As New List(Of String)
                          deli.modDB.sqlCom.CommandText = "select Stype,Name,Money from OutMoney where Day = '" & DAY & "' order by SKey"
                          Using rd = deli.modDB.sqlCom.ExecuteReader()
                              Do While rd.Read()
                                  ' CInt writes the amount as a whole number, so the expected
                                  ' strings carry no decimals or separators.
                                  r.Add(rd(0) & ":" & rd(1) & ":" & CInt(rd(2)))
                              Loop
                          End Using
                          Return String.Join(" ", r)
                      End Function)
    End Function

    <Fact>
    Public Sub RegisterScreenShowsTheDaysMovementsAndTheDriversCollection()
        Shop.Start()
        WithShopData(10, 1,
                     Sub()
                         Out(DAY, 1, 1, "配達A", 5000)
                         Out(DAY, 2, 2, "酒屋", 3000)
                         Out(DAY, 3, 101, "レジ入金", 30000)
                         Dim f = OpenRegister()
                         UI.Run(Sub()
                                    ' The register screen must open inside the main window rather
                                    ' than as a separate top-level form.
                                    Assert.Same(Mdi(), f.MdiParent)
                                    ' Each row's first six characters are dropped, so the
                                    ' comparison starts at the time column.
                                    Assert.Equal(New String() {"10:01|釣銭持出（配達A）| |\5,000", "10:02|仕入れ（酒屋）| |\3,000", "10:03|営業前レジ入金（レジ入金）|\30,000| "},
                                                 Rows(f.lsvList).Select(Function(r) r.Substring(6)).ToArray())
                                    ' prices include tax: 2,100 - 150 and 800 on credit; 5,000 of change taken out
                                    Assert.Equal(New String() {"配達A|2|\2,750|(-\150)|(\800)|\1,950|\5,000|\6,950"}, Rows(f.lsvStaff))
                                    ' the counter sale less its points, and the register: 30,000 - 8,000 + 2,200
                                    Assert.Equal("\2,200", f.lblTakeOut.Text)
                                    Assert.Equal("\24,200", f.lblRegi.Text)
                                    f.Close()
                                End Sub)
                     End Sub)
    End Sub

    <Fact>
    Public Sub DriverCollectionTakesTheDiscountOffWhenTaxIsAddedOnTop()
        Shop.Start()
        WithShopData(10, 0,
                     Sub()
                         Dim f = OpenRegister()
                         UI.Run(Sub()
                                    ' 2,100 + 10% less 150, and 800 + 10% on credit; the counter: 2,400 + 10% less 200
                                    Assert.Equal(New String() {"配達A|2|\3,040|(-\150)|(\880)|\2,160|\0|\2,160"}, Rows(f.lsvStaff))
                                    ' Here the 200 points come off after tax: 2,400 × 1.1 = 2,640,
                                    ' less 200 = 2,440; no change was taken out in this test, so
                                    ' the driver's change column is \0.
                                    Assert.Equal("\2,440", f.lblTakeOut.Text)
                                    f.Close()
                                End Sub)
                     End Sub)
    End Sub

    <Fact>
    Public Sub PayoutIsRecordedForEachChosenPayee()
        Shop.Start()
        WithShopData(0, 1,
                     Sub()
                         ' Change taken out on two earlier days lies outside the register's day,
                         ' so it reaches neither OutRows nor the register total; the dialog still
                         ' offers the later 4,000 when 配達A is picked, although both rows name 配達B.
                         Out("20230501", 1, 1, "配達B", 3000)
                         Out("20230531", 1, 1, "配達B", 4000)
                         Dim f = OpenRegister()
                         Dim seen As New List(Of String)
                         ' pay picks the payout type, marks the named payees in lsvOut and raises
                         ' MouseClick so the screen takes up that selection; the WhenShown handler
                         ' is registered before cmdMoney is pressed, so it is in place when the
                         ' payout dialog appears.
                         Dim pay = Sub(syu As Integer, names As String(), amount As String)
                                       UI.Run(Sub()
                                                  f.cboSyu.SelectedIndex = syu
                                                  For Each li As ListViewItem In f.lsvOut.Items
                                                      li.Selected = names.Contains(li.Text)
                                                  Next
                                                  Raise(f.lsvOut, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                                              End Sub)
                                       UI.WhenShown(Of deli.frmOutMoney)(Sub(d)
                                                                             ' Records the type, the listed payees, the amount
                                                                             ' offered and whether the go button is enabled, all
                                                                             ' before anything is typed.
                                                                             seen.Add(d.txtSyu.Text & ":" & String.Join(",", d.lstName.Items.Cast(Of String)) & ":" & d.txtMoney.Text & ":" & d.cmdGo.Enabled)
                                                                             d.txtMoney.Text = amount
                                                                             d.cmdGo.PerformClick()
                                                                         End Sub)
                                       UI.Run(Sub() f.cmdMoney.PerformClick())
                                   End Sub
                         ' "1,500" with a separator is accepted and recorded once for each of the
                         ' two suppliers, as 1500 apiece.
                         pay(1, {"酒屋", "八百屋"}, "1,500")
                         pay(2, {"電気代"}, "800")
                         pay(0, {"配達A"}, "4000")
                         ' each dialog shows the type and payees picked; 釣銭持出 offers the latest amount taken out
                         Assert.Equal(New String() {"仕入れ:酒屋,八百屋::False", "経費:電気代::False", "釣銭持出:配達A:4,000:True"}, seen.ToArray())
                         ' SKey follows the order of recording, so both supplier rows come first
                         ' and the change row last.
                         Assert.Equal("2:酒屋:1500 2:八百屋:1500 3:電気代:800 1:配達A:4000", OutRows())
                         UI.Run(Sub()
                                    ' Both sides are sorted ordinally, so the order of the totals
                                    ' list does not matter; 仕入れ is the sum of the two 1,500 rows.
                                    Assert.Equal(New String() {"仕入れ|\3,000", "経費|\800", "釣銭持出|\4,000"}.OrderBy(Function(r) r, StringComparer.Ordinal).ToArray(), Rows(f.lsvTotal).OrderBy(Function(r) r, StringComparer.Ordinal).ToArray())
                                    ' With tax 0 the counter sale brings in 2,200 and the payouts
                                    ' take 3,000 + 800 + 4,000 = 7,800, so 2,200 − 7,800 = −5,600.
                                    Assert.Equal("-\5,600", f.lblRegi.Text)
                                    f.Close()
                                End Sub)
                     End Sub)
    End Sub

    <Fact>
    Public Sub DepositIsRecordedUnderItsItem()
        Shop.Start()
        WithShopData(0, 1,
                     Sub()
                         Dim f = OpenRegister()
                         ' Deposit type index 0 and then index 1, each with the first entry of
                         ' lsvIn; the stored rows show the first recorded as レジ入金 with sType 101
                         ' and the second as 自販機, the only deposit item, with 102.
                         For Each d In {New With {.Syu = 0, .Amount = "30000"}, New With {.Syu = 1, .Amount = "800"}}
                             Dim dep = d
                             UI.Run(Sub()
                                        f.cboInSyu.SelectedIndex = dep.Syu
                                        f.lsvIn.Items(0).Selected = True
                                        Raise(f.lsvIn, "OnClick", EventArgs.Empty)
                                    End Sub)
                             ' Registered before cmdInMoney is pressed, so the amount is typed and
                             ' confirmed as soon as the deposit dialog appears.
                             UI.WhenShown(Of deli.frmOutInMoney)(Sub(dlg)
                                                                     dlg.txtMoney.Text = dep.Amount
                                                                     dlg.cmdGo.PerformClick()
                                                                 End Sub)
                             UI.Run(Sub() f.cmdInMoney.PerformClick())
                         Next
                         Assert.Equal("101:レジ入金:30000 102:自販機:800", OutRows())
                         UI.Run(Sub()
                                    ' Twelve leading characters of each row are dropped, so only
                                    ' the item and amount columns are compared.
                                    Assert.Equal(New String() {"営業前レジ入金（レジ入金）|\30,000| ", "その他（自販機）|\800| "}, Rows(f.lsvList).Select(Function(r) r.Substring(12)).ToArray())
                                    ' 30,000 + 800 deposited plus the counter sale's 2,200 gives
                                    ' 33,000.
                                    Assert.Equal("\33,000", f.lblRegi.Text)
                                    f.Close()
                                End Sub)
                     End Sub)
    End Sub

    <Fact>
    Public Sub OnlyTheFloatDepositOffersTheLastChangeTakenOut()
        Shop.Start()
        WithShopData(0, 1,
                     Sub()
                         Out(DAY, 1, 1, "配達A", 5000)
                         Dim f = OpenRegister()
                         Dim offered As New List(Of String)
                         ' 0 selects 営業前レジ入金 and 1 その他; the dialog is cancelled each time, so
                         ' nothing is recorded.
                         For Each syu In {0, 1}
                             Dim s = syu
                             UI.Run(Sub()
                                        f.cboInSyu.SelectedIndex = s
                                        f.lsvIn.Items(0).Selected = True
                                        Raise(f.lsvIn, "OnClick", EventArgs.Empty)
                                    End Sub)
                             UI.WhenShown(Of deli.frmOutInMoney)(Sub(dlg)
                                                                     offered.Add(dlg.txtMoney.Text)
                                                                     dlg.cmdCancel.PerformClick()
                                                                 End Sub)
                             UI.Run(Sub() f.cmdInMoney.PerformClick())
                         Next
                         ' 営業前レジ入金 offers the 5,000 taken out; その他 opens empty
                         Assert.Equal(New String() {"5,000", ""}, offered.ToArray())
                         UI.Run(Sub() f.Close())
                     End Sub)
    End Sub

    <Fact>
    Public Sub DriverPaysInTheCashOnHandOnce()
        Shop.Start()
        WithShopData(0, 1,
                     Sub()
                         ' 5,000 of change taken out by 配達A, which is added to his 1,950
                         ' collection when he pays in.
                         Out(DAY, 1, 1, "配達A", 5000)
                         Dim f = OpenRegister()
                         PickDriver(f, "配達A")
                         UI.Run(Sub() f.cmdRegi.PerformClick())
                         ' Paying in writes an sType 201 row of 1,950 + 5,000 = 6,950 and leaves
                         ' the change row itself in place.
                         Assert.Equal("1:配達A:5000 201:配達A:6950", OutRows())
                         ' Once paid in, the driver's row switches to image index 5.
                         Assert.Equal(5, UI.Run(Function() f.lsvStaff.Items(0).ImageIndex))
                         ' a second time the user is asked, and Cancel records nothing
                         UI.Answers.Enqueue(DialogResult.Cancel)
                         PickDriver(f, "配達A")
                         UI.Run(Sub() f.cmdRegi.PerformClick())
                         Assert.True(Said("選択したスタッフは既に売上を入金済みです。"))
                         Assert.Equal("1:配達A:5000 201:配達A:6950", OutRows())
                         UI.Run(Sub() f.Close())
                     End Sub)
    End Sub

    <Fact>
    Public Sub NothingIsPaidInOnADayWithoutDeliveries()
        Shop.Start()
        Dim f = OpenRegister()
        UI.Run(Sub()
                   ' The following day has no sales, so this test needs no WithShopData.
                   f.dtpMoney.Value = #6/2/2023#
                   f.cmdRe.PerformClick()
               End Sub)
        ' On a day without deliveries the driver list holds a row with this text, which the test
        ' picks like a driver.
        PickDriver(f, "配達記録なし")
        UI.Run(Sub()
                   Assert.False(f.cmdRegi.Enabled)
                   ' PerformClick does nothing on a disabled button, so this press records nothing
                   ' and raises no error.
                   f.cmdRegi.PerformClick()
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub CancelRemovesOnlyTheChosenEntry()
        Shop.Start()
        WithShopData(0, 1,
                     Sub()
                         Out(DAY, 1, 2, "酒屋", 3000)
                         Out(DAY, 2, 3, "電気代", 800)
                         Dim f = OpenRegister()
                         ' pick selects the 酒屋 payout row, raises Click so the screen takes it as
                         ' the chosen entry, then presses 取消; the confirmation that follows takes
                         ' the next queued answer.
                         Dim pick = Sub()
                                        UI.Run(Sub()
                                                   f.lsvList.Items.Cast(Of ListViewItem).First(Function(li) li.SubItems(1).Text = "仕入れ（酒屋）").Selected = True
                                                   Raise(f.lsvList, "OnClick", EventArgs.Empty)
                                                   f.cmdDel.PerformClick()
                                               End Sub)
                                    End Sub
                         ' Cancel first: both rows must stay.
                         UI.Answers.Enqueue(DialogResult.Cancel)
                         pick()
                         Assert.Equal("2:酒屋:3000 3:電気代:800", OutRows())
                         ' OK second: only the selected 酒屋 row goes, while 電気代 under another SKey
                         ' stays.
                         UI.Answers.Enqueue(DialogResult.OK)
                         pick()
                         Assert.True(Said("選択されている明細を消去してもよろしいですか？"))
                         Assert.Equal("3:電気代:800", OutRows())
                         UI.Run(Sub()
                                    Assert.Equal(New String() {"経費（電気代）"}, f.lsvList.Items.Cast(Of ListViewItem).Select(Function(li) li.SubItems(1).Text).ToArray())
                                    f.Close()
                                End Sub)
                     End Sub)
    End Sub

    <Fact>
    Public Sub DriverDeliveriesListTheOrdersAndTheirLines()
        Shop.Start()
        WithShopData(0, 1,
                     Sub()
                         Dim f = OpenRegister()
                         PickDriver(f, "配達A")
                         Dim seen As New List(Of String)
                         UI.WhenShown(Of deli.frmOutStaff)(Sub(d)
                                                               seen.Add(d.Text)
                                                               ' Each order row loses its first 24 characters; the
                                                               ' rest is customer, phone and order total, 1,950 for
                                                               ' the first order.
                                                               seen.AddRange(Rows(d.lsvSales).Select(Function(r) r.Substring(24)))
                                                               seen.Add(d.lblTotalMoney.Text)
                                                               ' The order totalling 1,950 is focused rather than
                                                               ' selected before Click is raised; its lines then
                                                               ' fill lsvOrder.
                                                               d.lsvSales.Items.Cast(Of ListViewItem).First(Function(li) li.SubItems(4).Text = "\1,950").Focused = True
                                                               Raise(d.lsvSales, "OnClick", EventArgs.Empty)
                                                               seen.AddRange(Rows(d.lsvOrder))
                                                               seen.Add(d.lblTotal.Text)
                                                               d.cmdCancel.PerformClick()
                                                           End Sub)
                         UI.Run(Sub() f.cmdHai.PerformClick())
                         ' 500 and 800 are unit prices, each discount appears as its own line of
                         ' quantity 1, and 2,750 = 1,950 + 800 is the total over both of the
                         ' driver's orders.
                         Assert.Equal(New String() {"本日の [配達A] の配達詳細", "青木|0311112222|\1,950", "青木|0311112222|\800", "\2,750",
                                                    "うどん|1|\500", "カツ丼|2|\800", "サービス割引|1|-\100", "ポイント割引|1|-\50", "税込み合計： \1,950"}, seen.ToArray())
                         UI.Run(Sub() f.Close())
                     End Sub)
    End Sub

    <Fact>
    Public Sub DepositItemsAreAddedOnceAndSavedWhenClosing()
        Shop.Start()
        WithShopData(0, 1,
                     Sub()
                         ' One handler per 追加 press: the first adds 両替, the second offers the same
                         ' name again, is refused with a message and stays visible, so it is
                         ' cancelled.
                         For Each name In {"両替", "両替"}
                             Dim n = name
                             UI.WhenShown(Of deli.frmStockInName)(Sub(d)
                                                                      d.txtStock.Text = n
                                                                      d.cmdOK.PerformClick()
                                                                      ' The dialog is still visible after OK only when the
                                                                      ' name was refused; Cancel then closes it.
                                                                      If d.Visible Then d.cmdCancel.PerformClick()
                                                                  End Sub)
                         Next
                         Dim items As String() = Nothing
                         UI.WhenShown(Of deli.frmOutInSet)(Sub(s)
                                                               ' Each press opens one frmStockInName, taken by the
                                                               ' handlers registered above in their order.
                                                               s.btnAdd.PerformClick()
                                                               s.btnAdd.PerformClick()
                                                               items = s.tvwIn.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(x) x.Text).ToArray()
                                                               ' closing with unsaved items asks, and Yes saves them
                                                               UI.Answers.Enqueue(DialogResult.Yes)
                                                               ' Closing through Cancel with unsaved items asks
                                                               ' first; the queued Yes answers that question.
                                                               s.cmdCancel.PerformClick()
                                                           End Sub)
                         UI.Run(Sub() Mdi().mnuRegiInSet.PerformClick())
                         Assert.Equal(New String() {"自販機", "両替"}, items)
                         Assert.True(Said("同一の入金項目名が既に存在します。"))
                         Assert.True(Said("入金項目が変更されています。保存しますか？"))
                         ' Ordinal order puts 両替 before 自販機; the suppliers must be untouched by
                         ' the deposit settings.
                         Assert.Equal("両替,自販機", String.Join(",", StockNames(3)))
                         Assert.Equal("八百屋,酒屋", String.Join(",", StockNames(1)))
                     End Sub)
    End Sub

    ''' <summary>Three entries of each of the given item kinds (Stock.sType), in no order.</summary>
    Private Shared Sub ThreeItems(ParamArray ByVal sTypes As Integer())
        ' Deletes every item kind, so only the types passed in exist afterwards.
        Shop.Exec("delete from Stock")
        For Each t In sTypes
            For Each name In {"さ行", "あ行", "か行"}
                ' Each name carries its type as a suffix, e.g. あ行3, and is inserted as a Unicode
                ' literal in the order さ, あ, か.
                Shop.Exec("insert into Stock (Name,sType) values (N'" & name & t & "'," & t & ")")
            Next
        Next
    End Sub

    <Fact>
    Public Sub DepositItemsMoveSortAndDelete()
        Shop.Start()
        ThreeItems(3)
        Dim steps As String() = Nothing
        UI.WhenShown(Of deli.frmOutInSet)(Sub(s)
                                              steps = Trees.MoveSortAndDelete(s.tvwIn, s.btnUp, s.btnDown, s.btnSort, s.btnDel)
                                              ' Saving after the steps writes the tree back, so
                                              ' only the one remaining item is stored.
                                              s._cmdSave_0.PerformClick()
                                          End Sub)
        UI.Run(Sub() Mdi().mnuRegiInSet.PerformClick())
        ' First the tree as loaded, then after each step: the first two items swapped, sorted, and
        ' two deletions leaving one item each time fewer.
        Assert.Equal({"あ行3 さ行3 か行3", "さ行3 あ行3 か行3", "あ行3 か行3 さ行3", "あ行3 さ行3", "あ行3"}, steps)
        Assert.Equal("あ行3", Trees.Saved("select Name from Stock where sType = 3"))
    End Sub

    <Fact>
    Public Sub SuppliersAndExpensesMoveSortAndDelete()
        Shop.Start()
        ThreeItems(1, 2)
        Dim steps As New List(Of String)
        UI.WhenShown(Of deli.frmOutSet)(Sub(s)
                                            ' The same sequence runs on the supplier tree and then
                                            ' on the expense tree, each starting from its own
                                            ' three items.
                                            steps.AddRange(Trees.MoveSortAndDelete(s.tvwStock, s.btnStockUp, s.btnStockDown, s.btnStockSort, s.btnStockDel))
                                            steps.AddRange(Trees.MoveSortAndDelete(s.tvwKeihi, s.btnKeihiUp, s.btnKeihiDown, s.btnKeihiSort, s.btnKeihiDel))
                                            s._cmdSave_0.PerformClick()
                                        End Sub)
        UI.Run(Sub() Mdi().mnuRegiOutSet.PerformClick())
        Assert.Equal({"あ行1 さ行1 か行1", "さ行1 あ行1 か行1", "あ行1 か行1 さ行1", "あ行1 さ行1", "あ行1",
                      "あ行2 さ行2 か行2", "さ行2 あ行2 か行2", "あ行2 か行2 さ行2", "あ行2 さ行2", "あ行2"}, steps)
        Assert.Equal("あ行1", Trees.Saved("select Name from Stock where sType = 1"))
        Assert.Equal("あ行2", Trees.Saved("select Name from Stock where sType = 2"))
    End Sub

    ''' <summary>
    ''' Names of one item kind, sorted ordinally so the expected strings do not depend on the
    ''' table's order.
    ''' </summary>
    Private Shared Function StockNames(ByVal sType As Integer) As String()
        Return UI.Run(Function()
                          Dim r As New List(Of String)
                          deli.modDB.sqlCom.CommandText = "select Name from Stock where sType = " & sType
                          Using rd = deli.modDB.sqlCom.ExecuteReader()
                              Do While rd.Read()
                                  r.Add(CStr(rd(0)))
                              Loop
                          End Using
                          r.Sort(StringComparer.Ordinal)
                          Return r.ToArray()
                      End Function)
    End Function

    <Fact>
    Public Sub PayoutItemsSuppliersAndExpensesAreSaved()
        Shop.Start()
        WithShopData(0, 1,
                     Sub()
                         For Each name In {"魚屋", "酒屋"}
                             Dim n = name
                             ' 魚屋 is new; 酒屋 already exists and is refused with a message.
                             UI.WhenShown(Of deli.frmStockName)(Sub(d)
                                                                    d.txtStock.Text = n
                                                                    d.cmdOK.PerformClick()
                                                                    If d.Visible Then d.cmdCancel.PerformClick()
                                                                End Sub)
                         Next
                         For Each name In {"ガス代", "ガス代"}
                             Dim n = name
                             ' The second ガス代 is refused; that box carries the title 経費名称の重複.
                             UI.WhenShown(Of deli.frmKeihiName)(Sub(d)
                                                                    d.txtKeihi.Text = n
                                                                    d.cmdOK.PerformClick()
                                                                    If d.Visible Then d.cmdCancel.PerformClick()
                                                                End Sub)
                         Next
                         ' The third frmKeihiName is the one opened by 変更.
                         UI.WhenShown(Of deli.frmKeihiName)(Sub(d)
                                                                ' the name shown for change comes in with Activated
                                                                Raise(d, "OnActivated", EventArgs.Empty)
                                                                d.txtKeihi.Text = "水道代"
                                                                d.cmdOK.PerformClick()
                                                            End Sub)
                         UI.WhenShown(Of deli.frmOutSet)(Sub(s)
                                                             ' Press order matches the handlers registered above:
                                                             ' two supplier dialogs, two expense dialogs, then
                                                             ' the rename.
                                                             s.btnStockAdd.PerformClick()
                                                             s.btnStockAdd.PerformClick()
                                                             s.btnKeihiAdd.PerformClick()
                                                             s.btnKeihiAdd.PerformClick()
                                                             ' 電気代 renamed
                                                             Dim node = s.tvwKeihi.Nodes(0).Nodes(0)
                                                             ' Raises TreeView's NodeMouseClick for the first
                                                             ' expense node, 電気代, as a left click on it.
                                                             GetType(TreeView).GetMethod("OnNodeMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(
                                                                 s.tvwKeihi, New Object() {New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 1, 5, 5)})
                                                             s.btnKeihiChange.PerformClick()
                                                             s._cmdSave_0.PerformClick()
                                                         End Sub)
                         UI.Run(Sub() Mdi().mnuRegiOutSet.PerformClick())
                         Assert.True(Said("同一の仕入先名が既に存在します。"))
                         Assert.Contains("経費名称の重複", UI.Titles)
                         Assert.Equal("八百屋,酒屋,魚屋", String.Join(",", StockNames(1)))
                         ' 電気代 is gone, renamed to 水道代, and ガス代 is stored once.
                         Assert.Equal("ガス代,水道代", String.Join(",", StockNames(2)))
                         Assert.Equal("自販機", String.Join(",", StockNames(3)))
                     End Sub)
    End Sub

    <Fact>
    Public Sub StaffCollectionTotalsNameEveryDriver()
        Shop.Start()
        WithShopData(0, 1,
                     Sub()
                         ' 配達B's delivery: two うどん at 500 = 1,000.
                         Sale(4, "0311112222", "配達B", "うどん", "2", "500", 0, 0, 0)
                         Dim listed As String() = Nothing
                         Dim total As String = Nothing, heading As String = Nothing
                         UI.WhenShown(Of deli.frmSalesStaff)(Sub(s)
                                                                 heading = s.Text
                                                                 ' Rows with a count of 0 are dropped, leaving only
                                                                 ' staff who delivered, sorted for comparison.
                                                                 listed = Rows(s.lsvStaff).Where(Function(r) Not r.Contains("|0|")).OrderBy(Function(r) r).ToArray()
                                                                 total = s.lblKen.Text & " " & s.lblMoney.Text
                                                                 s.btnClose.PerformClick()
                                                             End Sub)
                         UI.Run(Sub()
                                    Mdi().mnuSalesSearch.PerformClick()
                                    Dim v = deli.My.MyProject.Forms.frmSalesView
                                    ' Second tab, both date pickers on the test day and the first
                                    ' time option, a blank ID, then search and the staff totals.
                                    v.sstSeach.SelectedIndex = 1
                                    v._dtpDate_0.Value = #6/1/2023#
                                    v._dtpDate_1.Value = #6/1/2023#
                                    v._optTime_0.Checked = True
                                    v.txtID.Text = ""
                                    v._cmdGo_0.PerformClick()
                                    v.cmdStaff.PerformClick()
                                    v.Close()
                                End Sub)
                         ' the counter sale is nobody's delivery; each driver keeps his own name
                         Assert.Equal(New String() {"配達A|2|\2,900|-\150|\2,750", "配達B|1|\1,000|\0|\1,000"}, listed)
                         ' Three delivery orders: 2,750 + 1,000 = 3,750; the counter sale is not
                         ' among them.
                         Assert.Equal("3件 \3,750", total)
                         Assert.Contains("[ 2023/06/01 00:00 ～ 2023/06/01 23:59 ]", heading)
                     End Sub)
    End Sub

    <Fact>
    Public Sub ExitAsksAboutTheBackupAndCancelKeepsTheProgramOpen()
        Shop.Start()
        Dim asked As Boolean, saidBefore As String() = Nothing
        ' the database is on this PC ((local)), so 終了 goes through the automatic backup prompt
        UI.Messages.Clear()
        UI.WhenShown(Of deli.frmBackAuto)(Sub(b)
                                              asked = True
                                              saidBefore = UI.Messages.ToArray()
                                              ' This button on the backup prompt ends the exit
                                              ' without closing the program.
                                              b._cmdGO_2.PerformClick()
                                          End Sub)
        UI.Run(Sub() Mdi().mnuExit.PerformClick())
        Assert.True(asked)
        ' straight to the prompt: no message from the hidden DM screen's disabled boxes
        Assert.Empty(saidBefore)
        Assert.Empty(UI.Messages)
        Assert.True(UI.Run(Function() Mdi().Visible AndAlso Not Mdi().IsDisposed))
    End Sub

    <Fact>
    Public Sub HelpContentsAndWebPageAreHandedToTheSystem()
        Shop.Start()
        ' 目次: the HTML Help file beside the program, handed to Help.ShowHelp (a no-op under Mono)
        UI.Run(Sub() Mdi().mnuMokuji.PerformClick())
        ' Only the file name is checked, so the folder the program runs from does not matter.
        Assert.EndsWith("\deli.chm", deli.modCommon.HELP_FILE_NAME)
        ' WEB ﾍﾟｰｼﾞ: the vendor's URL handed to Process.Start, that is to the system's browser; Mono
        ' 6.8 here finds no browser command and says so
        Dim ex = Assert.Throws(Of ComponentModel.Win32Exception)(Sub() UI.Run(Sub() Mdi().mnuWeb.PerformClick()))
        Assert.Contains("System.Diagnostics.Process.Start (System.String fileName)", ex.StackTrace)
        Assert.Contains("deli.frmMDI.mnuWeb_Click", ex.StackTrace)
    End Sub
End Class
