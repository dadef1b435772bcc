Imports System.IO
Imports System.Drawing
Imports System.Reflection

''' <summary>
''' Cash screens: 入出金集計 (frmOutTotal, menu レジ › 入出金集計), the change calculator (frmRegi,
''' F12 on the order screen) and the drawer that hangs on the receipt printer (frmCD, レジ button
''' with RP/REGITYPE = 2).
''' </summary>
Public Class CashTests
    Private Shared ReadOnly ESC_P As String = ChrW(27) & "p" & ChrW(0) & ChrW(25) & ChrW(250)

    ''' <summary>Called on the UI thread (default instances belong to it).</summary>
    Private Shared Function Mdi() As deli.frmMDI
        ' Returns the My.Forms default instance of the main window, so the helpers and tests click
        ' the same menus and buttons the program uses.
        Return deli.My.MyProject.Forms.frmMDI
    End Function

    ''' <summary>
    ''' Inserts one cash movement for the fixtures, rebuilding OutTime from the yyyyMMdd day at
    ''' 10:00, so "20240401" becomes "2024/04/01 10:00:00". The assertions count type 2 under 仕入れ,
    ''' type 3 under 経費 and type 102 under その他 of the income list, and leave types 1, 101 and 201
    ''' out of those lists. Values are spliced into the SQL as given, so no argument may contain a
    ''' quote.
    ''' </summary>
    Private Shared Sub Out(ByVal day As String, ByVal key As Integer, ByVal sType As Integer, ByVal name As String, ByVal money As Integer)
        Shop.Exec("insert into OutMoney (Day,SKey,Name,Stype,OutTime,Money) values ('" & day & "'," & key & ",'" & name & "'," & sType & ",'" &
                  Left(day, 4) & "/" & Mid(day, 5, 2) & "/" & Right(day, 2) & " 10:00:00'," & money & ")")
    End Sub

    ''' <summary>
    ''' Inserts a sale that always has the Day 20240401. The space-led lists become tab-led item
    ''' lists, so " 1 3" turns into tab 1 tab 3. The assertions take the amount as quantity times
    ''' price, summed, plus Wari and WariPo: 2 × 5,000 − 500 = 9,500 and 1 × 3,000 + 3 × 1,000 − 100
    ''' = 5,900. The business day comes from DeliEndTime, not from Day.
    ''' </summary>
    Private Shared Sub Sale(ByVal key As Integer, ByVal tel As String, ByVal num As String, ByVal money As String, ByVal wari As Integer, ByVal wariPo As Integer, ByVal deliEnd As String)
        Shop.Exec("insert into Sales (Day,SKey,ID,Num,Money,Wari,WariPo,DeliEndTime,Tel,Kake) values ('20240401'," & key & ",0,'" &
                  num.Replace(" ", vbTab) & "','" & money.Replace(" ", vbTab) & "'," & wari & "," & wariPo & ",'" & deliEnd & "','" & tel & "',0)")
    End Sub

    ''' <summary>
    ''' Flattens a list view into "text|column 1|column 2" strings so a whole list is compared in
    ''' one assertion. An item with fewer than three columns makes SubItems(2) throw.
    ''' </summary>
    Private Shared Function Rows(ByVal lsv As ListView) As String()
        Return lsv.Items.Cast(Of ListViewItem).Select(Function(li) li.Text & "|" & li.SubItems(1).Text & "|" & li.SubItems(2).Text).ToArray()
    End Function

    ''' <summary>What the receipt-printer stand-in wrote for DeliPR after the given length.</summary>
    Private Shared Function PrinterOutput(ByVal from As Long) As String
        Dim path = IO.Path.Combine(Environment.GetEnvironmentVariable("POS_STANDIN_DIR"), "DeliPR.txt")
        ' No file yet means nothing has been written, which the tests read as empty output.
        If Not File.Exists(path) Then Return ""
        ' Skips the first from characters, so with a baseline from PrinterLength only what the
        ' action appended is returned. Both calls decode the file the same way, so the lengths
        ' line up.
        Return File.ReadAllText(path, System.Text.Encoding.UTF8).Substring(CInt(from))
    End Function

    Private Shared Function PrinterLength() As Long
        Return PrinterOutput(0).Length
    End Function

    ''' <summary>Runs action with the drawer on the receipt printer (REGITYPE 2) and the DeliPR device present or not.</summary>
    Private Shared Sub WithDrawer(ByVal devicePresent As Boolean, ByVal regi As String, ByVal action As Action)
        ' The current values are kept so the Finally can write them back. A missing key comes back
        ' as the default given here and is written back as that value.
        Dim oldType = GetSetting("Deli_taro", "RP", "REGITYPE", "0")
        Dim oldRegi = GetSetting("Deli_taro", "SET", "REGI", "")
        SaveSetting("Deli_taro", "RP", "REGITYPE", "2")
        SaveSetting("Deli_taro", "SET", "REGI", regi)
        Environment.SetEnvironmentVariable("POS_STANDIN_DEVICES", If(devicePresent, "DeliPR", Nothing))
        Try
            action()
        Finally
            ' Runs even when the action fails, so a failed test cannot leave REGITYPE 2 or the
            ' device behind. The device variable is cleared rather than restored.
            Environment.SetEnvironmentVariable("POS_STANDIN_DEVICES", Nothing)
            SaveSetting("Deli_taro", "RP", "REGITYPE", oldType)
            SaveSetting("Deli_taro", "SET", "REGI", oldRegi)
        End Try
    End Sub

    ''' <summary>The レジ button, enabled as frmMDI's Activated enables it for the REGITYPE set.</summary>
    Private Shared Sub ClickRegi()
        UI.Run(Sub()
                   ' Raising OnActivated by reflection runs frmMDI's Activated handler, which
                   ' enables the レジ button for the REGITYPE just saved. Without it the click could
                   ' reach a button still set for another type.
                   GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Mdi(), New Object() {EventArgs.Empty})
                   Mdi().btnTopIcon3.PerformClick()
               End Sub)
    End Sub

    ''' <summary>The order screen opened from the menu, showing an order total of 1,280 yen.</summary>
    Private Shared Function OrderScreen() As deli.frmOrder
        UI.Run(Sub() Mdi().mnuMainOrder.PerformClick())
        Dim order = UI.Run(Function() deli.My.MyProject.Forms.frmOrder)
        ' Writes the total straight into the label. The F12 test expects frmRegi to show this same
        ' "\1,280", and every change figure below is worked from 1,280.
        UI.Run(Sub() order.lblTotal.Text = "\1,280")
        Return order
    End Function

    ''' <summary>F12 as the order screen receives it (KeyPreview).</summary>
    Private Shared Sub PressF12(ByVal order As deli.frmOrder)
        ' Control.OnKeyDown is protected, so it is called by reflection on the form, raising
        ' KeyDown there as a real F12 would with KeyPreview on.
        UI.Run(Sub() GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(order, New Object() {New KeyEventArgs(Keys.F12)}))
    End Sub

    <Fact>
    Public Sub OutTotalTotalsThePeriodAndThePagePreviews()
        Shop.Start()
        ' Removes rows left by earlier runs in and around the period, so the totals come only from
        ' these fixtures. Only sales with SKey 901 and up are deleted.
        Shop.Exec("delete from OutMoney where Day >= '20240331' and Day <= '20240403'")
        Shop.Exec("delete from Sales where Day = '20240401' and SKey >= 901")
        Out("20240401", 1, 2, "酒屋", 3000)
        Out("20240402", 1, 2, "酒屋", 2000)
        Out("20240401", 2, 3, "電気代", 1500)
        Out("20240402", 2, 102, "自販機", 800)
        Out("20240401", 3, 1, "山田", 5000)         ' 釣銭持出: not a payout of the totals
        Out("20240401", 4, 101, "レジ入金", 30000)  ' the float: not income
        Out("20240402", 3, 201, "山田", 5900)       ' 売上入金: counted in 配達売上 instead
        Out("20240331", 1, 2, "酒屋", 9999)         ' outside the period
        Out("20240403", 1, 3, "電気代", 9999)
        Sale(901, "000", " 2", " 5000", -500, 0, "2024/04/01 12:00:00")            ' shop: 9,500
        Sale(902, "0312345678", " 1 3", " 3000 1000", 0, -100, "2024/04/03 03:00:00") ' delivery on business day 4/2: 5,900
        Sale(903, "0312345678", " 1", " 7000", 0, 0, "2024/04/03 05:00:00")      ' business day 4/3
        Sale(904, "000", " 1", " 7000", 0, 0, "2024/04/01 04:59:00")             ' business day 3/31

        Dim shop0 = UI.Run(Function() New Object() {deli.modDB.ShopData.TaxView, deli.modDB.ShopData.EiTime})
        UI.Run(Sub()
                   deli.modDB.ShopData.TaxView = 1   ' prices include tax
                   ' With the business day starting at 05:00, a sale delivered before 05:00 counts
                   ' on the previous day. That is how 902 lands inside 4/1–4/2 while 903 and 904
                   ' fall outside it.
                   deli.modDB.ShopData.EiTime = "0500"
               End Sub)
        Try
            UI.Run(Sub() Mdi().mnuRegiTotal.PerformClick())
            ' default instances belong to the UI thread
            Dim f = UI.Run(Function() deli.My.MyProject.Forms.frmOutTotal)
            UI.Run(Sub()
                       Assert.True(f.Visible)
                       Assert.Same(Mdi(), f.MdiParent)
                       f.dtpStart.Value = #4/1/2024#
                       f.dtpEnd.Value = #4/2/2024#
                       f.cmdGo.PerformClick()
                       Assert.Equal("2024/04/01 ～ 2024/04/02", f.lblDay.Text)
                       ' The two 仕入れ payouts to the same payee on different days merge into one
                       ' row: 3,000 + 2,000 = 5,000. The 9,999 rows on 3/31 and 4/3 are outside
                       ' the period.
                       Assert.Equal(New String() {"仕入れ|酒屋|\5,000", "経費|電気代|\1,500"}, Rows(f.lsvOutTotal))
                       Assert.Equal(New String() {"その他|自販機|\800"}, Rows(f.lsvInTotal))
                       ' 6,500 is 5,000 + 1,500, and 15,400 is shop 9,500 plus delivery 5,900. The
                       ' profit 10,400 is 15,400 − 5,000, leaving 経費 and other income out, and
                       ' 10,400 / 15,400 = 67.53 shows as 67.5%.
                       Assert.Equal(New String() {"\5,000", "\1,500", "\6,500", "\800", "\800", "\9,500", "\5,900", "\15,400", "\10,400", "67.5%"},
                                    New String() {f.lblOutShi.Text, f.lblOutKei.Text, f.lblOutTotal.Text, f.lblInEtc.Text, f.lblInTotal.Text,
                                                  f.lblUri.Text, f.lblHai.Text, f.lblUriTotal.Text, f.lblAra.Text, f.lblAraPa.Text})
                   End Sub)

            ' 入出金集計 is previewed through frmPreview, whose pages are CardDrawDC_InOut's
            Dim shown As String = Nothing
            ' Registered before the click so the handler is waiting when the preview appears.
            ' Closing the preview lets the cmdPreview click return.
            UI.WhenShown(Of deli.frmPreview)(Sub(p)
                                                 shown = deli.modCommon.strPrint
                                                 p.btnClose.PerformClick()
                                             End Sub)
            UI.Run(Sub() f.cmdPreview.PerformClick())
            Assert.Equal("InOut", shown)
            Dim pages = UI.Run(Function()
                                   ' Draws page 1 onto an offscreen bitmap in millimetres. The
                                   ' Short returned is the page count, and one page is expected
                                   ' for this period.
                                   Using bmp As New Bitmap(827, 1169), g = Graphics.FromImage(bmp)
                                       g.PageUnit = GraphicsUnit.Millimeter
                                       Return deli.tukPrint.CardDrawDC_InOut(g, 1)
                                   End Using
                               End Function)
            Assert.Equal(1S, pages)
            UI.Run(Sub() f.Close())
        Finally
            ' Runs even after a failed assertion, so later tests see the shop's own tax view and
            ' business-day start.
            UI.Run(Sub()
                       deli.modDB.ShopData.TaxView = shop0(0)
                       deli.modDB.ShopData.EiTime = shop0(1)
                   End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub F12OnTheOrderScreenShowsTheChangeAndOpensTheDrawer()
        Shop.Start()
        Dim order = OrderScreen()
        Dim seen As New List(Of String)
        Dim before = PrinterLength()
        WithDrawer(True, "11",
                   Sub()
                       UI.WhenShown(Of deli.frmRegi)(Sub(r)
                                                         seen.Add(r.lblTotal.Text)
                                                         ' Before any amount is entered, the screen already
                                                         ' shows the change for a 10,000 note and a 5,000
                                                         ' note: 10,000 − 1,280 = 8,720 and 5,000 − 1,280 =
                                                         ' 3,720.
                                                         seen.Add(r.lblOtsuriBack.Text)
                                                         r._cmdNum_2.PerformClick()
                                                         r._cmdNum_10.PerformClick()
                                                         r._cmdNum_0.PerformClick()
                                                         ' Keys 2, _cmdNum_10 and 0 must make "2000", so
                                                         ' _cmdNum_10 adds two zeros. Pressing = then shows
                                                         ' 2,000 − 1,280 = 720.
                                                         r.cmdEqual.PerformClick()
                                                         seen.Add(r.txtAzukari.Text)
                                                         seen.Add(r.lblOtsuri.Text)
                                                         r.cmdClose.PerformClick()
                                                     End Sub)
                       PressF12(order)
                   End Sub)
        Assert.Equal(New String() {"\1,280", "お釣り： 1万：\8,720 5千：\3,720", "2000", "\720"}, seen.ToArray())
        ' Exactly one kick must have been written, because with REGI "11" and the device present,
        ' settling the change opens the drawer.
        Assert.Equal(ESC_P, PrinterOutput(before))
        UI.Run(Sub() order.Close())
    End Sub

    <Fact>
    Public Sub TooLittleTenderedShowsNoChangeAndKeepsTheDrawerShut()
        Shop.Start()
        Dim order = OrderScreen()
        Dim otsuri As String = Nothing
        Dim before = PrinterLength()
        ' Cleared so the message assertion sees only what this test raised.
        UI.Messages.Clear()
        WithDrawer(True, "11",
                   Sub()
                       UI.WhenShown(Of deli.frmRegi)(Sub(r)
                                                         r.txtAzukari.Text = "1000"
                                                         r.cmdEqual.PerformClick()
                                                         otsuri = r.lblOtsuri.Text
                                                         r.cmdClose.PerformClick()
                                                     End Sub)
                       PressF12(order)
                   End Sub)
        Assert.Equal("", otsuri)
        ' 1,000 tendered against 1,280 is 280 short, and the message must name that amount.
        Assert.Contains(UI.Messages, Function(m) m.Contains("お預かり金額が不足しています") AndAlso m.Contains("\280"))
        Assert.Equal("", PrinterOutput(before))
        UI.Run(Sub() order.Close())
    End Sub

    <Fact>
    Public Sub ChangeWithoutTheRegiCheckLeavesTheDrawerShut()
        Shop.Start()
        Dim order = OrderScreen()
        Dim otsuri As String = Nothing
        Dim before = PrinterLength()
        ' 03: the F12 check off, the drawer opened at every order confirmation
        WithDrawer(True, "03",
                   Sub()
                       UI.WhenShown(Of deli.frmRegi)(Sub(r)
                                                         r.txtAzukari.Text = "5000"
                                                         r.cmdEqual.PerformClick()
                                                         otsuri = r.lblOtsuri.Text
                                                         r.cmdClose.PerformClick()
                                                     End Sub)
                       PressF12(order)
                   End Sub)
        ' 5,000 − 1,280 = 3,720, so the change is still worked out under "03"; only the drawer
        ' stays shut.
        Assert.Equal("\3,720", otsuri)
        Assert.Equal("", PrinterOutput(before))
        UI.Run(Sub() order.Close())
    End Sub

    <Fact>
    Public Sub RegiButtonKicksTheDrawerThroughTheReceiptPrinter()
        Shop.Start()
        Dim before = PrinterLength()
        WithDrawer(True, "01", AddressOf ClickRegi)
        Assert.Equal(ESC_P, PrinterOutput(before))
        ' The drawer is opened through the printer alone, and no frmCD window may remain open
        ' after the click.
        Assert.False(UI.Run(Function() Application.OpenForms.OfType(Of deli.frmCD).Any()))
    End Sub

    <Fact>
    Public Sub RegiButtonWithoutTheReceiptPrinterSaysSo()
        Shop.Start()
        Dim before = PrinterLength()
        UI.Messages.Clear()
        ' With DeliPR absent the connection fails, so the message is shown and nothing reaches the
        ' printer output.
        WithDrawer(False, "01", AddressOf ClickRegi)
        Assert.Contains(UI.Messages, Function(m) m.Contains("レシートプリンタとの接続に失敗しました"))
        Assert.Equal("", PrinterOutput(before))
    End Sub
End Class
