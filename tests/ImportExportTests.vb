Imports System.IO
Imports System.Reflection
Imports System.Text

''' <summary>
''' CSV import and export through the screens that offer them: the menu (出前ﾒﾆｭｰ設定 › メニューデータ
''' のインポート/エクスポート), customers (新規顧客登録 › 外部データのインポート), building names
''' (入力支援設定), the extracted DM customers (DM発行 › 拡張データ), and from the sales search the item
''' totals (four layouts), the reservation totals and the change/delete log.
''' </summary>
Public Class ImportExportTests
    ''' <summary>
    ''' Returns the program's default frmMDI instance through My.Forms, the same window the menu
    ''' clicks go through.
    ''' </summary>
    Private Shared Function Mdi() As deli.frmMDI
        Return deli.My.MyProject.Forms.frmMDI
    End Function

    ''' <summary>
    ''' Searches every message box text the harness has collected since the last Messages.Clear with
    ''' a substring match, skipping entries that are Nothing.
    ''' </summary>
    Private Shared Function Said(ByVal text As String) As Boolean
        Return UI.Messages.Exists(Function(m) m IsNot Nothing AndAlso m.Contains(text))
    End Function

    ''' <summary>
    ''' Answers the next file dialog (Mono's own dialog form) with the given file name, as a user
    ''' types it and presses 保存/開く.
    ''' </summary>
    Private Shared Sub AnswerFileDialog(ByVal file As String)
        ' The timer is created on the UI thread, so its ticks run there while the file dialog's
        ' modal loop is waiting. It must be armed before the click that opens the dialog, and it
        ' stops at the first visible DialogForm it finds, so it answers one dialog only.
        UI.Run(Sub()
                   Dim t As New Timer With {.Interval = 100}
                   AddHandler t.Tick, Sub()
                                          For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                              If f.Visible AndAlso f.GetType().Name = "DialogForm" Then
                                                  t.Stop()
                                                  ' Private members are read through reflection: the
                                                  ' dialog form's owner field leads to the FileDialog,
                                                  ' whose file-name combo and open/save handler are
                                                  ' then used, as if a user typed the name and pressed
                                                  ' the button.
                                                  Dim owner = f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                                                  Dim combo = CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner), ComboBox)
                                                  combo.Text = file
                                                  GetType(FileDialog).GetMethod("OnClickOpenSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(owner, New Object() {Nothing, EventArgs.Empty})
                                                  Return
                                              End If
                                          Next
                                      End Sub
                   t.Start()
               End Sub)
    End Sub

    Private Shared Function Scalars(ByVal sql As String) As String
        Return UI.Run(Function()
                          Dim r As New List(Of String)
                          ' The query runs on the program's own command object on the UI thread.
                          ' Columns are joined with ":" and rows with " ", so two rows of five
                          ' columns read "a:b:c:d:e f:g:h:i:j".
                          deli.modDB.sqlCom.CommandText = sql
                          Using rd = deli.modDB.sqlCom.ExecuteReader()
                              Do While rd.Read()
                                  r.Add(String.Join(":", Enumerable.Range(0, rd.FieldCount).Select(Function(i) CStr(rd(i)))))
                              Loop
                          End Using
                          Return String.Join(" ", r)
                      End Function)
    End Function

    ''' <summary>Only item i is selected, as a click selects it.</summary>
    Private Shared Sub Pick(ByVal lv As ListView, ByVal i As Integer)
        ' Every other item is deselected, so exactly one item is selected; an index past the end
        ' leaves none selected.
        For Each it As ListViewItem In lv.Items
            it.Selected = (it.Index = i)
        Next
    End Sub

    Private Shared Function NewDir(ByVal name As String) As String
        ' A GUID in the folder name gives each call its own empty folder, so files from earlier
        ' runs cannot be read back.
        Dim dir = Path.Combine(Path.GetTempPath(), "deli-" & name & "-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ''' <summary>Where the importers write the rows they could not take (the desktop), emptied.</summary>
    Private Shared Function ImportErrFile() As String
        ' The desktop folder is created if it does not exist, and any old error file is deleted,
        ' so the asserts only see rows from this import.
        Dim desk = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Directory.CreateDirectory(desk)
        Dim f = Path.Combine(desk, "importErr.txt")
        File.Delete(f)
        Return f
    End Function

    ''' <summary>An order as Order_go stores it (one line, the other 49 slots blank), in Sales or, with an edit time, in Sales_log as changed.</summary>
    Private Shared Sub AddSale(ByVal table As String, ByVal skey As Integer, ByVal id As Integer, ByVal come As Date, ByVal status As Integer, ByVal yo As String,
                               ByVal goods As String, ByVal money As Integer, ByVal num As Integer, ByVal wari As Integer, Optional ByVal editTime As String = Nothing)
        ' Each column gets one filled slot and then 49 more, 50 slots in all. The text columns are
        ' padded with bare tabs and the number columns with tab-0; for example, num 2 becomes tab
        ' 2 followed by 49 copies of tab 0.
        Dim rest = String.Concat(Enumerable.Repeat(vbTab, 49)), rest0 = String.Concat(Enumerable.Repeat(vbTab & "0", 49))
        Dim t = Format(come, "yyyy/MM/dd HH:mm:ss")
        ' Only a finished order (status 0) gets its come time as the delivery and end times; any
        ' other status gets a fixed placeholder time string.
        Dim done = If(status = 0, t, "1899/12/31 0:00:00")
        ' Given an edit time, the row also gets EditTime and sFlag 1. The phone number is 0300
        ' followed by the id, and wari carries the discount, for example -200.
        Shop.Exec("insert into " & table & " (Day,SKey,ID,ComeTime,StaffOrder,Goods,Num,Money,MenuSub,ItemNo,Sitei,YoTime,DeliTime,DeliEndTime,OkeTime,Status,Tel,Kake,Poi,Wari,WariPo" &
                  If(editTime Is Nothing, "", ",EditTime,sFlag") & ") values ('" & Format(come, "yyyyMMdd") & "'," & skey & "," & id & ",'" & t & "','花子','" &
                  vbTab & goods & rest & "','" & vbTab & num & rest0 & "','" & vbTab & money & rest0 & "','" & vbTab & "（なし）" & rest & "','" & vbTab & "A01" & rest & "','','" &
                  yo & "','" & done & "','" & done & "','" & done & "'," & status & ",'0300" & id & "',0,0," & wari & ",0" & If(editTime Is Nothing, "", ",'" & editTime & "',1") & ")")
    End Sub

    ''' <summary>売上検索 from the menu: today, all day, one customer, on the tab given (売上 0, 予約 1, ログ 2).</summary>
    Private Shared Function SearchToday(ByVal id As Integer, ByVal tab As Integer) As deli.frmSalesView
        ' The tab index picks both the sstTotal page and the go button named _cmdGo_ plus that
        ' index; Find(...)(0) throws if no such button exists.
        Return UI.Run(Function()
                          Mdi().mnuSalesSearch.PerformClick()
                          Dim f = deli.My.MyProject.Forms.frmSalesView
                          f.sstSeach.SelectedIndex = 2
                          f._optTime_0.Checked = True
                          f.txtID.Text = CStr(id)
                          f.cmdToday.PerformClick()
                          f.sstTotal.SelectedIndex = tab
                          CType(f.Controls.Find("_cmdGo_" & tab, True)(0), Button).PerformClick()
                          Return f
                      End Function)
    End Function

    <Fact>
    Public Sub MenuCsvIsImportedInPlaceOfTheMenuAndExportedAgain()
        Shop.Start()
        Dim dir = Path.Combine(Path.GetTempPath(), "deli-menu-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim csv = Path.Combine(dir, "menu_in.csv")
        ' The file is written in code page 932. Its first row gives the price in full-width digits
        ' and is still stored as 800; its third row has no dish name.
        File.WriteAllText(csv, "丼,カツ丼,８００,ｶﾂﾄﾞﾝ,A01" & vbCrLf &
                               "麺,うどん,500,ｳﾄﾞﾝ,B01" & vbCrLf &
                               "麺,,600,ｿﾊﾞ,B02" & vbCrLf, Encoding.GetEncoding(932))
        Dim outFile = Path.Combine(dir, "menu_out.csv")
        ' This old menu row must be gone after the import, since the import replaces the menu.
        Shop.Exec("insert into Menu (Big,Small,Money,Kana,ItemNo) values ('旧','旧メニュー',100,'ｷｭｳ','Z99')")
        UI.Messages.Clear()
        ' The path is put straight into the label instead of going through a file dialog. Each
        ' pass selects one field and one column and pairs them with cmdSet.
        UI.WhenShown(Of deli.frmMenuImport)(Sub(f)
                                                f.lblPath.Text = csv
                                                f.cmdNext.PerformClick()
                                                f._optMenu_1.Checked = True
                                                ' グループ名, メニュー名, 値段, ﾌﾘｶﾞﾅ, 商品番号 from columns 0 to 4
                                                For i As Integer = 0 To 4
                                                    f.lsvList.Items(i).Selected = True
                                                    f.lsvData.Items(i).Selected = True
                                                    f.cmdSet.PerformClick()
                                                Next
                                                ' Queued before the click, so the confirmation box
                                                ' the import raises is answered Yes, not the default
                                                ' OK.
                                                UI.Answers.Enqueue(DialogResult.Yes)
                                                f.cmdImport.PerformClick()
                                                f.cmdCancel.PerformClick()
                                            End Sub)
        ' frmMenuSet opens first; its mnuImport opens frmMenuImport, which the earlier handler
        ' answers. The file dialog is armed before mnuExport, and No answers the next message box.
        UI.WhenShown(Of deli.frmMenuSet)(Sub(s)
                                             s.mnuImport.PerformClick()
                                             AnswerFileDialog(outFile)
                                             s.mnuExport.PerformClick()
                                             UI.Answers.Enqueue(DialogResult.No)
                                             s.cmdCancel.PerformClick()
                                         End Sub)
        ' Every step of both handlers runs inside this one call, which returns once frmMenuSet has
        ' closed.
        UI.Run(Sub() Mdi().mnuSetMenu.PerformClick())
        ' the row without a dish name is refused and reported; the old menu is replaced
        Assert.True(Said("3 件中 2 件のインポートに成功しました。"))
        Assert.Equal("麺:うどん:500.0000:ｳﾄﾞﾝ:B01 丼:カツ丼:800.0000:ｶﾂﾄﾞﾝ:A01", Scalars("select Big,Small,Money,Kana,ItemNo from Menu order by ID"))
        Assert.True(Said("エクスポートが完了しました。"))
        ' FileOpen writes in the system code page: Shift_JIS on Japanese Windows, UTF-8 under Mono here
        Assert.Equal(New String() {"""麺"",""うどん"",500,""ｳﾄﾞﾝ"",""B01""", """丼"",""カツ丼"",800,""ｶﾂﾄﾞﾝ"",""A01"""},
                     File.ReadAllLines(outFile, Encoding.Default))
    End Sub

    <Fact>
    Public Sub CustomerCsvIsImportedAndADuplicatePhoneIsLeftOut()
        Shop.Start()
        ' This customer already holds the phone number of the second CSV row, so that row
        ' collides.
        Shop.Exec("insert into Cust (ID,Tel1,Tel2,Name,NameKana,Poi) values (8600,'0355550003','-1','既存 客','ｷｿﾞﾝ',0)")
        Dim csv = Path.Combine(NewDir("cust"), "cust_in.csv")
        ' The hyphens of the first phone number and the space in its kana are dropped on import,
        ' as the expected Cust rows show.
        File.WriteAllText(csv, "03-5555-0001,輸入 一郎,ﾕﾆｭｳ ｲﾁﾛｳ,千代田区丸の内,1-1" & vbCrLf &
                               "0355550003,輸入 三郎,ﾕﾆｭｳｻﾌﾞﾛｳ,千代田区丸の内,1-3" & vbCrLf &
                               "0355550004,輸入 四郎,ﾕﾆｭｳｼﾛｳ,千代田区丸の内,1-4" & vbCrLf, Encoding.GetEncoding(932))
        Dim errFile = ImportErrFile()
        UI.Messages.Clear()
        UI.WhenShown(Of deli.frmCustNew)(Sub(f)
                                             f.sstMain.SelectedIndex = 1
                                             AnswerFileDialog(csv)
                                             f.cmdSan.PerformClick()
                                             f.cmdNext.PerformClick()
                                             ' 電話番号, 名前, ﾌﾘｶﾞﾅ, 市区町村, 番地 from columns 0 to 4
                                             Dim fields() As Integer = {0, 2, 3, 5, 6}
                                             For i As Integer = 0 To 4
                                                 Pick(f.lsvList, fields(i))
                                                 Pick(f.lsvData, i)
                                                 f.cmdSet.PerformClick()
                                             Next
                                             ' Queued before cmdInport so the confirmation box it
                                             ' raises is answered Yes.
                                             UI.Answers.Enqueue(DialogResult.Yes)
                                             f.cmdInport.PerformClick()
                                             f.cmdCancel.PerformClick()
                                         End Sub)
        UI.Run(Sub() Mdi().mnuCustNew.PerformClick())
        Assert.True(Said("3 件中 2 件のインポートに成功しました。"))
        ' Only the first and third rows are stored, and Tel2 is -1 for both.
        Assert.Equal("0355550001:-1:輸入 一郎:ﾕﾆｭｳｲﾁﾛｳ:千代田区丸の内:1-1 0355550004:-1:輸入 四郎:ﾕﾆｭｳｼﾛｳ:千代田区丸の内:1-4",
                     Scalars("select Tel1,Tel2,Name,NameKana,ShiKu,Banchi from Cust where Name like '輸入%' order by Tel1"))
        ' the customer already registered with that phone is left as it was, and the row is reported
        Assert.Equal("既存 客", CStr(Shop.Scalar("select Name from Cust where Tel1 = '0355550003'")))
        Assert.Equal({"1:電話番号の重複：0355550003,"}, File.ReadAllLines(errFile, Encoding.Default))
    End Sub

    <Fact>
    Public Sub BuildingNamesAreAddedFromCsvAndExportedAgain()
        Shop.Start()
        ' The table is emptied and one known building is added, so the import's duplicate check
        ' and the export's contents are fully set by this test.
        Shop.Exec("delete from Building")
        Shop.Exec("insert into Building (Name,Banchi,Banchi2) values ('コーポ大手町','千代田区大手町','2-2')")
        Dim dir = NewDir("building")
        Dim csv = Path.Combine(dir, "building_in.csv"), outFile = Path.Combine(dir, "building_out.csv")
        File.WriteAllText(csv, "メゾン丸の内,千代田区丸の内,1-1" & vbCrLf &
                               "コーポ大手町,千代田区大手町,2-2" & vbCrLf &
                               "ハイツ神田,千代田区神田,3-3" & vbCrLf, Encoding.GetEncoding(932))
        Dim errFile = ImportErrFile()
        UI.Messages.Clear()
        UI.WhenShown(Of deli.frmBuildingImport)(Sub(f)
                                                    AnswerFileDialog(csv)
                                                    f.cmdSan.PerformClick()
                                                    f.cmdNext.PerformClick()
                                                    ' マンション名等, 市区町村, 番地 from columns 0 to 2
                                                    For i As Integer = 0 To 2
                                                        Pick(f.lsvList, i)
                                                        Pick(f.lsvData, i)
                                                        f.cmdSet.PerformClick()
                                                    Next
                                                    UI.Answers.Enqueue(DialogResult.Yes)
                                                    f.cmdImport.PerformClick()
                                                    f.cmdCancel.PerformClick()
                                                End Sub)
        ' frmShienSet's mnuBuildingImport opens frmBuildingImport, which the handler above
        ' answers; the export file dialog is armed before mnuBuildingExport, and _cmdSave_0 then
        ' closes the window.
        UI.WhenShown(Of deli.frmShienSet)(Sub(s)
                                              s.mnuBuildingImport.PerformClick()
                                              AnswerFileDialog(outFile)
                                              s.mnuBuildingExport.PerformClick()
                                              s._cmdSave_0.PerformClick()
                                          End Sub)
        UI.Run(Sub() Mdi().mnuSetShien.PerformClick())
        ' added beside the names there are: the one already registered is left out and reported
        Assert.True(Said("3 件中 2 件のインポートに成功しました。"))
        ' The row that matches the registered building is refused and written to the error file.
        Assert.Equal({"0:登録済み重複：コーポ大手町,千代田区大手町,2-2"}, File.ReadAllLines(errFile, Encoding.Default))
        Assert.True(Said("エクスポートが完了しました。"))
        ' The export lists the building that was already registered first, then the two imported
        ' ones in CSV order.
        Assert.Equal(New String() {"""コーポ大手町"",""千代田区大手町"",""2-2""", """メゾン丸の内"",""千代田区丸の内"",""1-1""", """ハイツ神田"",""千代田区神田"",""3-3"""},
                     File.ReadAllLines(outFile, Encoding.Default))
    End Sub

    <Fact>
    Public Sub ExtractedDmCustomersAreExportedWithAllTheirFields()
        Shop.Start()
        ' Only this customer carries the attribute the extraction filters on, so the export holds
        ' exactly one data row.
        Shop.Exec("insert into Cust (ID,Tel1,Tel2,Name,NameKana,Zip,ShiKu,Banchi,Building,Attr,Mail,DM,Poi,Num,Sex,Birth,FirstDay,LastDay,Kinyu) values " &
                  "(8611,'0366660001','-1','宛先 花子','ｱﾃｻｷﾊﾅｺ','1000005','千代田区丸の内','1-1','丸の内ビル','DM出力','hana@example.jp',0,120,3,2,'1980/04/01','2020/01/10','2020/03/20','2020/01/10')")
        Dim outFile = Path.Combine(NewDir("dm"), "customerfull.csv")
        UI.Messages.Clear()
        UI.Run(Sub()
                   ' The steps after this click run in the same call, so btnMenu14 opens frmDM
                   ' without blocking, and the test closes it at the end.
                   Mdi().btnMenu14.PerformClick()
                   Dim f = deli.My.MyProject.Forms.frmDM
                   f.sstRireki.SelectedIndex = 0
                   ' Conditions are reset before the attribute filter is set, so cmdPic extracts
                   ' by attribute alone.
                   f.cmdReset.PerformClick()
                   f.chkAttr.Checked = True
                   f.txtAttr.Text = "DM出力"
                   f.cmdPic.PerformClick()
                   ' The file dialog is armed and the No answer queued before cmdExFull, which
                   ' shows the file dialog and then the history question.
                   AnswerFileDialog(outFile)
                   UI.Answers.Enqueue(DialogResult.No)      ' not kept in the DM history
                   f.cmdExFull.PerformClick()
                   f.Close()
               End Sub)
        Assert.True(Said("エクスポートが完了しました。"))
        Assert.Equal(New String() {
            """ID"",""電話番号1"",""電話番号2"",""氏名"",""氏名フリガナ"",""郵便番号"",""市区町村"",""番地"",""建物"",""誕生日"",""性別"",""メールアドレス"",""その他"",""初回利用日"",""最終利用日"",""利用回数"",""データ更新日"",""属性"",""ポイント""",
            """8611"",""0366660001"","""",""宛先 花子"",""ｱﾃｻｷﾊﾅｺ"",""100-0005"",""千代田区丸の内"",""1-1"",""丸の内ビル"",""1980/04/01 0:00:00"",""2"",""hana@example.jp"","""",""2020/01/10 0:00:00"",""2020/03/20 0:00:00"",""3"",""2020/01/10 0:00:00"",""DM出力"",""120"""},
            File.ReadAllLines(outFile, Encoding.Default))
    End Sub

    <Fact>
    Public Sub SalesTotalsAreExportedInTheirFourLayouts()
        Shop.Start()
        Shop.Exec("insert into Cust (ID,Tel1,Tel2,Name,NameKana,ShiKu,Attr,Poi,FirstDay) values (8621,'03008621','-1','集計 客','ｼｭｳｹｲ','千代田区丸の内','常連',0,'2020/01/01')")
        ' One finished sale of 2 × 1,000 = 2,000 with a -200 discount, so the amount paid is
        ' 1,800.
        AddSale("Sales", 61, 8621, Today.AddHours(12), 0, "1899/12/31 0:00:00", "天丼", 1000, 2, -200)
        Dim dir = NewDir("salesm")
        ' Four output files, sales1 to sales4, one for each layout, in the order the export
        ' buttons are pressed.
        Dim files = Enumerable.Range(1, 4).Select(Function(i) Path.Combine(dir, "sales" & i & ".csv")).ToArray()
        Dim f = SearchToday(8621, 0)
        ' Each export button gets its own file dialog answer, armed just before its click.
        UI.WhenShown(Of deli.frmSalesM)(Sub(m)
                                            ' 商品別, 注文別, 注文明細別, 地域別
                                            Dim buttons = {m.tsbExport1, m.tsbExport2, m.tsbExport3, m.tsbExport4}
                                            For i As Integer = 0 To 3
                                                AnswerFileDialog(files(i))
                                                buttons(i).PerformClick()
                                            Next
                                            m.btnClose.PerformClick()
                                        End Sub)
        UI.Run(Sub() f.cmdSales.PerformClick())
        ' The order number is the yyyyMMdd date followed by the SKey padded to three digits, so
        ' SKey 61 gives 061.
        Dim day = Format(Today, "yyyy/MM/dd"), no = Format(Today, "yyyyMMdd") & "061"
        Dim lines = files.Select(Function(x) String.Join(" / ", File.ReadAllLines(x, Encoding.Default))).ToArray()
        ' The item layout gives the item line, 2 × 1,000 = 2,000, and the discount as a separate
        ' line of -200.
        Assert.Equal("""商品名"",""数量"",""単価"",""代金"",""商品番号"" / ""天丼"",""2"",""1,000"",""2,000"",""A01"" / ""割引"",""1"",""0"",""-200"",""---""", lines(0))
        Assert.Equal("""配達完了日時"",""注文番号"",""支払金額"",""割引金額"",""税"",""税抜売上金額"",""受付スタッフ"",""出前（集金）スタッフ"",""回収スタッフ"",""顧客ID"",""顧客名"",""顧客属性"" / """ &
                     day & """,""" & no & """,1800,-200,0,1800,""花子"",""---"",""---"",""8621"",""ｼｭｳｹｲ"",""常連""", lines(1))
        Assert.Equal("""配達完了日時"",""注文番号"",""商品名"",""数量"",""単価"",""代金"",""商品番号"",""受付スタッフ"",""出前（集金）スタッフ"",""回収スタッフ"",""属性"" / """ &
                     day & """,""" & no & """,""天丼"",2,1000,2000,""A01"",""花子"",""---"",""---"",""常連""", lines(2))
        ' The region comes from the customer's ShiKu, and its sales total is 2,000 - 200 = 1,800.
        Assert.Equal("""地域名"",""件数"",""売上金額"",""割引金額"",""売上合計"",""新規顧客数"" / ""千代田区丸の内"",1,2000,-200,1800,0", lines(3))
    End Sub

    <Fact>
    Public Sub ReservationTotalsAreExported()
        Shop.Start()
        Shop.Exec("insert into Cust (ID,Tel1,Tel2,Name,NameKana,Poi) values (8631,'03008631','-1','予約 客','ﾖﾔｸ',0)")
        ' A reservation (status 1) due at 18:00 today, for 3 × 2,000 = 6,000.
        AddSale("Sales", 71, 8631, Today.AddHours(9), 1, Format(Today.AddHours(18), "yyyy/MM/dd HH:mm:ss"), "寿司", 2000, 3, 0)
        Dim outFile = Path.Combine(NewDir("salesy"), "yoyaku.csv")
        Dim f = SearchToday(8631, 1)
        UI.Messages.Clear()
        UI.WhenShown(Of deli.frmSalesY)(Sub(y)
                                            AnswerFileDialog(outFile)
                                            y.btnExport.PerformClick()
                                            y.btnClose.PerformClick()
                                        End Sub)
        UI.Run(Sub() f.cmdYo.PerformClick())
        Assert.True(Said("エクスポートが完了しました。"))
        ' This export has a single data line and no header row, unlike the four sales layouts.
        Assert.Equal({"""寿司"",""3"",""2,000"",""6,000"",""A01"""}, File.ReadAllLines(outFile, Encoding.Default))
    End Sub

    <Fact>
    Public Sub ChangeLogIsExportedWithTheTotalBeforeTheChange()
        Shop.Start()
        Shop.Exec("insert into Cust (ID,Tel1,Tel2,Name,NameKana,Poi) values (8641,'03008641','-1','修正 客','ｼｭｳｾｲ',0)")
        ' The order is stored only in Sales_log, as edited at 13:00 today.
        AddSale("Sales_log", 81, 8641, Today.AddHours(11), 0, "1899/12/31 0:00:00", "天丼", 1000, 2, -200, Format(Today.AddHours(13), "yyyy/MM/dd HH:mm:ss"))
        Dim outFile = Path.Combine(NewDir("log"), "log.csv")
        Dim f = SearchToday(8641, 2)
        UI.Messages.Clear()
        ' The file dialog is armed outside UI.Run, since cmdLogExport opens it within the next
        ' call.
        AnswerFileDialog(outFile)
        UI.Run(Sub() f.cmdLogExport.PerformClick())
        Assert.True(Said("エクスポートが完了しました。"))
        ' The log line shows the edit time to the minute, the sales number as MMdd followed by
        ' 081, and the total before the change, 2 × 1,000 - 200 = 1,800; the file ends with an
        ' empty line.
        Assert.Equal({"""修正日時"",""売上番号"",""操作"",""名前"",""電話番号"",""操作前注文合計金額""",
                      """" & Format(Today, "yyyy/MM/dd") & " 13:00"",""" & Format(Today, "MMdd") & "081"",""[修正]"",""修正 客"",""03008641"",""1800""", ""},
                     File.ReadAllLines(outFile, Encoding.Default))
        UI.Run(Sub() f.sstTotal.SelectedIndex = 0)
    End Sub
End Class
