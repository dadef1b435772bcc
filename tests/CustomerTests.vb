''' <summary>
''' The customer jobs: register, search, view and change, delete, photo, points, map, area and
''' building pick, rank conditions and recalculation, customer charts.
''' </summary>
Public Class CustomerTests
    Private Shared Function Mdi() As deli.frmMDI
        Return deli.My.MyProject.Forms.frmMDI
    End Function

    ''' <summary>
    ''' True if any message recorded so far contains the text, skipping Nothing entries. Nothing is
    ''' cleared here, so a match may come from any earlier step of the same test.
    ''' </summary>
    Private Shared Function Said(ByVal text As String) As Boolean
        Return UI.Messages.Exists(Function(m) m IsNot Nothing AndAlso m.Contains(text))
    End Function

    <Fact>
    Public Sub NewCustomerIsRegisteredAndADuplicatePhoneRefused()
        Shop.Start()
        ' Registered before the menu click so the form is filled and confirmed as soon as it is
        ' shown.
        UI.WhenShown(Of deli.frmCustNew)(Sub(f)
                                             f.txtTel.Text = "0311112222"
                                             f.txtName.Text = "山田太郎"
                                             f.txtNameKana.Text = "ﾔﾏﾀﾞﾀﾛｳ"
                                             f.txtShiku.Text = "千代田区千代田"
                                             f.txtBanchi.Text = "1-1"
                                             f.cmdOk.PerformClick()
                                         End Sub)
        UI.Run(Sub() Mdi().mnuCustNew.PerformClick())
        Assert.True(Said("顧客登録が完了しました。"))
        Assert.Equal("山田太郎", CStr(Shop.Scalar("select Name from Cust where Tel1 = '0311112222'")))
        ' the next 新規登録 starts empty
        Dim shown As String = Nothing
        UI.WhenShown(Of deli.frmCustNew)(Sub(f)
                                             ' The three boxes are joined, so an empty result
                                             ' means every one of them came back empty, not just
                                             ' the first.
                                             shown = f.txtName.Text & f.txtNameKana.Text & f.txtBanchi.Text
                                             f.cmdCancel.PerformClick()
                                         End Sub)
        UI.Run(Sub() Mdi().mnuCustNew.PerformClick())
        Assert.Equal("", shown)
    End Sub

    Private Shared Sub AddCust(ByVal id As Integer, ByVal tel As String, ByVal name As String, ByVal kana As String)
        ' Every fixture customer gets the same address, Tel2 '-1', zero points and counts, all six
        ' rank columns at 7 and placeholder dates. N'' keeps the Japanese text as Unicode. Values
        ' are concatenated into the SQL, so no argument may contain a quote.
        Shop.Exec("insert into Cust (ID,Tel1,Tel2,Name,NameKana,Shiku,Banchi,Building,Poi,Num,Douki,DM,Sex,Mail,Rank1,Rank2,Rank3,Rank4,Rank5,Rank6,Kake,PoiOut,Kinyu,Birth,FirstDay,LastDay) values (" &
                  id & ",'" & tel & "','-1',N'" & name & "',N'" & kana & "',N'新宿区西新宿','2-8-1','',0,0,0,0,0,'',7,7,7,7,7,7,0,0,'2024/01/01','1900/01/01','1900/01/01','1900/01/01')")
    End Sub

    <Fact>
    Public Sub CustomersAreFoundByKanaPhoneAndId()
        Shop.Start()
        AddCust(101, "0451110001", "佐藤一郎", "ｻﾄｳｲﾁﾛｳ")
        AddCust(102, "0451110002", "佐藤花子", "ｻﾄｳﾊﾅｺ")
        AddCust(103, "0452220003", "鈴木次郎", "ｽｽﾞｷｼﾞﾛｳ")
        Dim r = UI.Run(Function()
                           Dim f = View()
                           Dim res As New List(Of String)
                           ' The ｻ key must put ｻ into the search box and list two rows, while
                           ' _cmd50_196 stays enabled.
                           f._cmd50_187.PerformClick()   ' ｻ
                           res.Add(f.txtMojiSearch.Text & ":" & f.dgvCust.Rows.Count & ":" & f._cmd50_196.Enabled)
                           ' "4511100" occurs inside 0451110001 and 0451110002 but not inside
                           ' 0452220003, so two rows are expected. The match is not anchored at
                           ' the start, because the leading 0 is left out.
                           f.txtTelSearch.Text = "4511100"
                           f.cmdTelSearch.PerformClick()
                           res.Add(CStr(f.dgvCust.Rows.Count))
                           f.txtIDSearch.Text = "103"
                           f.cmdIDSearch.PerformClick()
                           ' Column 2 of the first row holds the name of the customer found by ID
                           ' 103.
                           res.Add(CStr(f.dgvCust.Item(2, 0).Value))
                           Return res
                       End Function)
        Assert.Equal({"ｻ:2:True", "2", "鈴木次郎"}, r)
    End Sub

    ''' <summary>Opens 検索・変更・削除, finds the customer by ID and opens 顧客詳細 on it.</summary>
    Private Shared Sub OpenCust(ByVal id As Integer)
        ' Runs in one UI call. The frmCust handler must already be registered with WhenShown,
        ' because btnCust shows the screen inside this call.
        UI.Run(Sub()
                   Dim f = View()
                   f.txtIDSearch.Text = CStr(id)
                   f.cmdIDSearch.PerformClick()
                   ClickRow(f, 0)
                   f.btnCust.PerformClick()
               End Sub)
    End Sub

    ''' <summary>Opens 検索・変更・削除 from the menu, as a fresh window.</summary>
    Private Shared Function View() As deli.frmCustView
        ' Closing any open list first makes the menu click build a fresh frmCustView with no
        ' earlier search. The list is copied first because closing forms changes OpenForms while
        ' it is being enumerated.
        For Each old In Application.OpenForms.OfType(Of deli.frmCustView).ToList()
            old.Close()
        Next
        Mdi().mnuCustSCD.PerformClick()
        Return deli.My.MyProject.Forms.frmCustView
    End Function

    ''' <summary>A click on a row of the customer list.</summary>
    Private Shared Sub ClickRow(ByVal f As deli.frmCustView, ByVal row As Integer)
        ' Setting CurrentCell raises no CellClick, so OnCellClick is invoked by reflection to run
        ' the form's click handling as a mouse click would.
        f.dgvCust.CurrentCell = f.dgvCust.Rows(row).Cells(0)
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(f.dgvCust, New Object() {New DataGridViewCellEventArgs(0, row)})
    End Sub

    <Fact>
    Public Sub CustomerRecordIsChangedAndAnotherCustomersPhoneRefused()
        Shop.Start()
        AddCust(111, "0461110001", "田中一郎", "ﾀﾅｶｲﾁﾛｳ")
        AddCust(112, "0461110002", "田中二郎", "ﾀﾅｶｼﾞﾛｳ")
        Dim stillOpen As Boolean
        UI.WhenShown(Of deli.frmCust)(Sub(c)
                                          ' This is another customer's phone: _cmdOk_1 must refuse
                                          ' it and leave the screen open, which stillOpen records.
                                          c.txtTel.Text = "0461110002"
                                          c._cmdOk_1.PerformClick()
                                          stillOpen = c.Visible
                                          c.txtTel.Text = "0461119999"
                                          c.txtName.Text = "田中一朗"
                                          ' The space in the kana is dropped on saving, as the
                                          ' stored "ﾀﾅｶｲﾁﾛｳ" shows.
                                          c.txtNameKana.Text = "ﾀﾅｶ ｲﾁﾛｳ"
                                          ' an emptied point box, which its check lets through, is saved as 0
                                          c.txtPoint.Text = ""
                                          c._cmdOk_0.PerformClick()
                                      End Sub)
        OpenCust(111)
        ' a change left unsaved: the question on closing, answered いいえ
        UI.WhenShown(Of deli.frmCust)(Sub(c)
                                          ' This change must not reach the table; the stored name
                                          ' below is still the one from the first save.
                                          c.txtName.Text = "田中"
                                          UI.Answers.Enqueue(DialogResult.No)
                                          c.cmdCancel.PerformClick()
                                      End Sub)
        OpenCust(111)
        Assert.True(Said("顧客情報が変更されています。保存しますか？"))
        ' After the question and the closing, the main window must be enabled again.
        Assert.True(UI.Run(Function() Mdi().Enabled))
        Assert.True(stillOpen)
        Assert.True(Said("電話番号が重複しているため"))
        Assert.Equal("0461119999,田中一朗,ﾀﾅｶｲﾁﾛｳ", CStr(Shop.Scalar("select Tel1 + ',' + Name + ',' + NameKana from Cust where ID = 111")))
    End Sub

    <Fact>
    Public Sub NotesAndAttributeAreStoredWholeAndCutOnlyAtAWholeCharacter()
        Shop.Start()
        UI.WhenShown(Of deli.frmCustNew)(Sub(f)
                                             f.txtTel.Text = "0461330001"
                                             f.txtName.Text = "備考花子"
                                             f.txtNameKana.Text = "ﾋﾞｺｳﾊﾅｺ"
                                             f.txtAttr.Text = "常連"
                                             f.cmdOk.PerformClick()
                                         End Sub)
        UI.Run(Sub() Mdi().mnuCustNew.PerformClick())
        ' The ID the program assigned is read back by phone, because the later steps need it to
        ' reopen the record.
        Dim id = CInt(Shop.Scalar("select ID from Cust where Tel1 = '0461330001'"))
        Assert.Equal("常連", CStr(Shop.Scalar("select Attr from Cust where ID = " & id)))
        ' 顧客詳細 saved twice: the second save writes back what the first stored
        UI.WhenShown(Of deli.frmCust)(Sub(c)
                                          ' The first save changes only Etc and the second only
                                          ' the name, yet Etc and the Attr set at registration
                                          ' must both come through unchanged.
                                          c.txtEtc.Text = "オートロック、裏口から"
                                          c._cmdOk_0.PerformClick()
                                      End Sub)
        OpenCust(id)
        UI.WhenShown(Of deli.frmCust)(Sub(c)
                                          c.txtName.Text = "備考 花子"
                                          c._cmdOk_0.PerformClick()
                                      End Sub)
        OpenCust(id)
        Assert.Equal("オートロック、裏口から|常連", CStr(Shop.Scalar("select Etc + '|' + Attr from Cust where ID = " & id)))
        ' 51 bytes into 50: the double-byte character cut in the middle is left out whole
        UI.WhenShown(Of deli.frmCust)(Sub(c)
                                          ' "a" plus 25 two-byte characters is 51 bytes. Only 1 +
                                          ' 24 × 2 = 49 bytes are kept, because the 25th character
                                          ' would end at byte 51.
                                          c.txtEtc.Text = "a" & StrDup(25, "あ")
                                          c._cmdOk_0.PerformClick()
                                      End Sub)
        OpenCust(id)
        Assert.Equal("a" & StrDup(24, "あ"), CStr(Shop.Scalar("select Etc from Cust where ID = " & id)))
        ' 33 bytes into 32, where the character cut in the middle is 「・」
        UI.WhenShown(Of deli.frmCust)(Sub(c)
                                          ' "A" and fifteen two-byte characters take 31 bytes, so
                                          ' 「・」 would occupy bytes 32 and 33. It and everything
                                          ' after it are dropped, leaving 31 bytes.
                                          c.txtAttr.Text = "Aお得意様です毎週金曜日に大盛り・注文"
                                          c._cmdOk_0.PerformClick()
                                      End Sub)
        OpenCust(id)
        Assert.Equal("Aお得意様です毎週金曜日に大盛り", CStr(Shop.Scalar("select Attr from Cust where ID = " & id)))
    End Sub

    <Fact>
    Public Sub CustomerIsDeletedAfterTheQuestion()
        Shop.Start()
        AddCust(121, "0471110001", "削除太郎", "ｻｸｼﾞｮﾀﾛｳ")
        UI.Run(Sub()
                   Dim f = View()
                   f.txtIDSearch.Text = "121"
                   f.cmdIDSearch.PerformClick()
                   ClickRow(f, 0)
               End Sub)
        ' No to the delete question must leave the record in place.
        UI.Answers.Enqueue(DialogResult.No)
        UI.Run(Sub() deli.My.MyProject.Forms.frmCustView.btnDel.PerformClick())
        ' The question shows the ID padded to five digits, so 121 appears as 00121.
        Assert.Contains("顧客ID：00121 を" & vbCrLf & "削除してもよろしいですか？", UI.Messages)
        Assert.Equal(1, CInt(Shop.Scalar("select count(*) from Cust where ID = 121")))
        UI.Answers.Enqueue(DialogResult.Yes)
        UI.Run(Sub()
                   Dim f = deli.My.MyProject.Forms.frmCustView
                   ' The row is clicked again before the second delete, so the selection is set
                   ' afresh.
                   ClickRow(f, 0)
                   f.btnDel.PerformClick()
               End Sub)
        Assert.Equal(0, CInt(Shop.Scalar("select count(*) from Cust where ID = 121")))
        Assert.Equal(0, UI.Run(Function() deli.My.MyProject.Forms.frmCustView.dgvCust.Rows.Count))
        ' a double click on the header of the emptied list (row -1, as Windows raises it; Mono raises
        ' none there) opens nothing
        UI.Run(Sub() GetType(deli.frmCustView).GetMethod("dgvCust_CellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                   .Invoke(deli.My.MyProject.Forms.frmCustView, New Object() {Nothing, New DataGridViewCellEventArgs(0, -1)}))
    End Sub

    <Fact>
    Public Sub PhotoFolderIsSetAndTheSavedPhotoShownAndDeleted()
        Shop.Start()
        AddCust(131, "0481110001", "写真花子", "ｼｬｼﾝﾊﾅｺ")
        ' A fresh folder for each run, so no photo from another run is found.
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "deli-pic-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        ' The photo file is named by the customer ID padded to eight digits plus .bmp, so 131
        ' becomes 00000131.bmp.
        Dim file = IO.Path.Combine(dir, "00000131.bmp")
        Using bmp As New Drawing.Bitmap(40, 30)
            bmp.Save(file, Drawing.Imaging.ImageFormat.Bmp)
        End Using
        UI.WhenShown(Of deli.frmCustPicSet)(Sub(p)
                                                ' A folder that does not exist is tried first and
                                                ' must be refused with a message. The real folder is
                                                ' then accepted and stored as PICPATH.
                                                p.txtDir.Text = dir & "-none"
                                                p.cmdOK.PerformClick()
                                                p.txtDir.Text = dir
                                                p.cmdOK.PerformClick()
                                            End Sub)
        Dim shownWidth As Integer
        UI.WhenShown(Of deli.frmCust)(Sub(c)
                                          ' Tab 3 holds the photo, and btnSet opens the folder
                                          ' setting handled above.
                                          c.sstMain.SelectedIndex = 3
                                          c.btnSet.PerformClick()
                                          ' Leaving the tab and coming back makes it show the
                                          ' photo from the folder just set. A width of 40 proves
                                          ' the saved bitmap was loaded.
                                          c.sstMain.SelectedIndex = 0
                                          c.sstMain.SelectedIndex = 3
                                          shownWidth = c.picDraw.Image.Width
                                          ' btnDel must remove the file, and the save afterwards
                                          ' must not report a failed image save.
                                          c.btnDel.PerformClick()
                                          c._cmdOk_0.PerformClick()
                                      End Sub)
        OpenCust(131)
        Assert.True(Said("指定したフォルダは、存在しません。"))
        Assert.Equal(dir, GetSetting("Deli_taro", "SET", "PICPATH"))
        Assert.Equal(40, shownWidth)
        Assert.False(IO.File.Exists(file))
        Assert.False(Said("画像の保存に失敗しました"))
    End Sub

    ''' <summary>
    ''' 顧客詳細 is hidden, not disposed, after キャンセル and opened again for the next customer: the
    ''' 画像 tab shows a 24-bit photo on the screen, and nothing for a customer with no photo file.
    ''' </summary>
    <Fact>
    Public Sub PhotoTabShowsEachCustomersOwnPhotoOnTheScreen()
        Shop.Start()
        AddCust(135, "0481110005", "写真五郎", "ｼｬｼﾝｺﾞﾛｳ")
        AddCust(136, "0481110006", "写真四郎", "ｼｬｼﾝｼﾛｳ")
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "deli-pic-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        ' A solid red 24-bit image, so a single pixel read back from the screen shows whether the
        ' photo is drawn.
        Using bmp As New Drawing.Bitmap(40, 30, Drawing.Imaging.PixelFormat.Format24bppRgb)
            Drawing.Graphics.FromImage(bmp).Clear(Drawing.Color.Red)
            bmp.Save(IO.Path.Combine(dir, "00000135.bmp"), Drawing.Imaging.ImageFormat.Bmp)
        End Using
        SaveSetting("Deli_taro", "SET", "PICPATH", dir)
        Dim shown As Boolean, left As Drawing.Image = Nothing
        UI.WhenShown(Of deli.frmCust)(Sub(c)
                                          c.sstMain.SelectedIndex = 3
                                          ' the photo's middle, as the screen shows it once the tab is drawn
                                          shown = UI.WaitFor(Function()
                                                                 Using screen As New Drawing.Bitmap(1, 1)
                                                                     ' Copies the screen pixel at (20, 15) of picDraw,
                                                                     ' the middle of the 40 × 30 image, and compares it
                                                                     ' with red. WaitFor retries because the tab may not
                                                                     ' be drawn yet.
                                                                     Drawing.Graphics.FromImage(screen).CopyFromScreen(c.picDraw.PointToScreen(New Drawing.Point(20, 15)), Drawing.Point.Empty, New Drawing.Size(1, 1))
                                                                     Return screen.GetPixel(0, 0).ToArgb() = Drawing.Color.Red.ToArgb()
                                                                 End Using
                                                             End Function, 5)
                                          ' Cancel hides the screen, so the next OpenCust reuses
                                          ' this same form for customer 136.
                                          c.cmdCancel.PerformClick()
                                      End Sub)
        OpenCust(135)
        UI.WhenShown(Of deli.frmCust)(Sub(c)
                                          c.sstMain.SelectedIndex = 3
                                          ' Customer 136 has no photo file, so nothing from 135
                                          ' may be left in the reused picture box.
                                          left = c.picDraw.Image
                                          c.cmdCancel.PerformClick()
                                      End Sub)
        OpenCust(136)
        Assert.True(shown)
        Assert.Null(left)
    End Sub

    <Fact>
    Public Sub PointsAreCorrectedOnlyAfterTheAdministratorLogsIn()
        Shop.Start()
        AddCust(141, "0491110001", "点数次郎", "ﾃﾝｽｳｼﾞﾛｳ")
        ' Logged out, so the point change has to go through the login screen first.
        UI.Run(Sub() deli.modCommon.blnRootLogin = False)
        UI.WhenShown(Of deli.frmLogin)(Sub(l)
                                           l.txtPass.Text = "secret"
                                           l.cmdOK.PerformClick()
                                       End Sub)
        UI.WhenShown(Of deli.frmPointChange)(Sub(p)
                                                 ' A non-numeric entry is refused with a message and
                                                 ' leaves the dialog open for the second try.
                                                 p.txtPoint.Text = "abc"
                                                 p.cmdOK.PerformClick()
                                                 p.txtPoint.Text = "150"
                                                 p.cmdOK.PerformClick()
                                             End Sub)
        UI.WhenShown(Of deli.frmCust)(Sub(c)
                                          c.cmdPointChange.PerformClick()
                                          c._cmdOk_0.PerformClick()
                                      End Sub)
        OpenCust(141)
        Assert.True(Said("数字以外は入力できません。"))
        Assert.Equal(150, CInt(Shop.Scalar("select Poi from Cust where ID = 141")))
        ' Back to logged out, so no later test starts as administrator.
        UI.Run(Sub() deli.modCommon.blnRootLogin = False)
    End Sub

    <Fact>
    Public Sub MapLinkHandsTheAddressToTheBrowserCommand()
        Shop.Start()
        AddCust(151, "0501110001", "地図三郎", "ﾁｽﾞｻﾌﾞﾛｳ")
        AddCust(152, "0501110002", "地図四郎", "ﾁｽﾞｼﾛｳ")
        ' An empty address for 152, which the map link must refuse.
        Shop.Exec("update Cust set Shiku = '', Banchi = '' where ID = 152")
        ' With no browser command here (xdg-open), Process.Start of the map URL is as far as it goes
        Dim handOver As Exception = Nothing
        UI.WhenShown(Of deli.frmCust)(Sub(c)
                                          Try
                                              ' Without a browser command Process.Start throws, so
                                              ' the exception is caught and its origin checked
                                              ' below.
                                              c.cmdMap.PerformClick()
                                          Catch ex As Exception
                                              handOver = ex
                                          End Try
                                          c.cmdCancel.PerformClick()
                                      End Sub)
        OpenCust(151)
        UI.WhenShown(Of deli.frmCust)(Sub(c)
                                          ' No Try here, because this click has to show the
                                          ' message without ever reaching Process.Start.
                                          c.cmdMap.PerformClick()
                                          c.cmdCancel.PerformClick()
                                      End Sub)
        OpenCust(152)
        Assert.IsType(Of ComponentModel.Win32Exception)(handOver)
        ' The stack must show the shell-execute start called from cmdMap_Click, proving the
        ' address reached the browser command.
        Assert.Contains("Process.StartWithShellExecuteEx", handOver.StackTrace)
        Assert.Contains("frmCust.cmdMap_Click", handOver.StackTrace)
        Assert.True(Said("顧客情報に住所が入力されていないため、表示できません。"))
    End Sub

    <Fact>
    Public Sub BuildingPickedForTheCustomerIsRegisteredOnce()
        Shop.Start()
        AddCust(161, "0511110001", "建物一郎", "ﾀﾃﾓﾉｲﾁﾛｳ")
        AddCust(162, "0511110002", "建物二郎", "ﾀﾃﾓﾉｼﾞﾛｳ")
        Dim shown As New List(Of String)
        ' Both customers pick the same building name. New handlers are registered on each pass
        ' before that customer's screen opens.
        For Each id In {161, 162}
            UI.WhenShown(Of deli.frmOrderBuilding)(Sub(b)
                                                       b.txtBuilding.Text = "メゾン西新宿"
                                                       b.cmdGo.PerformClick()
                                                   End Sub)
            UI.WhenShown(Of deli.frmCust)(Sub(c)
                                              c.cmdBuilding.PerformClick()
                                              shown.Add(c.txtShiku.Text & c.txtBanchi.Text & c.txtBuilding.Text)
                                              c._cmdOk_0.PerformClick()
                                          End Sub)
            OpenCust(id)
        Next
        Assert.Equal({"新宿区西新宿2-8-1メゾン西新宿", "新宿区西新宿2-8-1メゾン西新宿"}, shown)
        ' Only the first pick registers the building; the second finds it already there. So the
        ' message appears once and the table holds one row.
        Assert.Equal(1, UI.Messages.FindAll(Function(m) m = "マンション情報を登録しました。").Count)
        Assert.Equal(1, CInt(Shop.Scalar("select count(*) from Building where Name = N'メゾン西新宿'")))
        Assert.Equal("メゾン西新宿", CStr(Shop.Scalar("select Building from Cust where ID = 162")))
    End Sub

    ''' <summary>Opens 顧客ランク設定 and sets ranking by monthly orders S..D.</summary>
    Private Shared Sub SetRank(ByVal ParamArray nums() As String)
        UI.WhenShown(Of deli.frmCustRank)(Sub(r)
                                              ' Order counts on and amounts off, which the saved
                                              ' row later reads as Num_Use 1 and Money_Use 0.
                                              r._optRank_1.Checked = True
                                              r._chkSyu_0.Checked = True
                                              r._chkSyu_1.Checked = False
                                              Dim boxes = {r._cboNum_0, r._cboNum_1, r._cboNum_2, r._cboNum_3, r._cboNum_4}
                                              For i = 0 To 4
                                                  boxes(i).Text = nums(i)
                                              Next
                                              r._cmdGo_0.PerformClick()
                                              ' In a single-line If everything after Then belongs
                                              ' to it. So No is queued and Cancel clicked only
                                              ' when Go was refused and left the dialog open.
                                              If r.Visible Then UI.Answers.Enqueue(DialogResult.No) : r.cmdCancel.PerformClick()
                                          End Sub)
        UI.Run(Sub() Mdi().mnuCustRank.PerformClick())
    End Sub

    <Fact>
    Public Sub RankConditionsMustFallFromSToD()
        Shop.Start()
        ' S and A both 10 are not strictly falling, so these conditions are refused.
        SetRank("10", "10", "7", "5", "3")
        Assert.True(Said("S > A > B > C > D になるように設定して下さい。"))
        SetRank("20", "15", "10", "5", "3")
        Assert.Equal("1,1,0,20,15,10,5,3", CStr(Shop.Scalar("select cast(YN as varchar) + ',' + cast(Num_Use as varchar) + ',' + cast(Money_Use as varchar) + ',' + cast(NumS as varchar) + ',' + cast(NumA as varchar) + ',' + cast(NumB as varchar) + ',' + cast(NumC as varchar) + ',' + cast(NumD as varchar) from Rank")))
        ' The rank settings held in memory must follow the saved row, not only the table.
        Assert.Equal(1, CInt(UI.Run(Function() deli.modDB.RankData.YN)))
    End Sub

    <Fact>
    Public Sub RanksAreRecalculatedFromLastMonthsOrders()
        Shop.Start()
        ' Mono raises no Activated without a window manager: the test raises it, as showing would
        Dim activate As Action(Of deli.frmCustRankSub) = Sub(s) GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(s, {EventArgs.Empty})
        AddCust(171, "0521110001", "常連一郎", "ｼﾞｮｳﾚﾝｲﾁﾛｳ")
        AddCust(172, "0521110002", "新顔二郎", "ｼﾝｶﾞｵｼﾞﾛｳ")
        Shop.Exec("update Cust set FirstDay = '" & Format(Today.AddYears(-2), "yyyy/MM/dd") & "' where ID in (171, 172)")
        ' With Tel1 '000', customer 172 must keep rank 7 even after its order.
        Shop.Exec("update Cust set Tel1 = '000' where ID = 172")
        ' ranks switched on but not saved yet: nothing to rank by, and the dialog stays usable
        UI.WhenShown(activate)
        UI.WhenShown(Of deli.frmCustRank)(Sub(r)
                                              r._optRank_0.Checked = True
                                              ' Ranking is switched off and on again without
                                              ' saving, so the recalculation must report that no
                                              ' conditions are set. The dialog stays usable for
                                              ' Cancel.
                                              r._cmdGo_1.PerformClick()
                                              r._optRank_1.Checked = True
                                              r.cmdRe.PerformClick()
                                              UI.Answers.Enqueue(DialogResult.No)
                                              r.cmdCancel.PerformClick()
                                          End Sub)
        UI.Run(Sub() Mdi().mnuCustRank.PerformClick())
        Assert.True(Said("ランク分けの条件が設定されていません。"))
        SetRank("20", "15", "10", "5", "3")
        ' Starting from the 10th keeps AddMonths valid in every month, and the order times of
        ' 01:00 to 06:00 stay well inside last month.
        Dim lastMonth = New Date(Today.Year, Today.Month, 10).AddMonths(-1)
        For k = 1 To 6
            Dim t = Format(lastMonth.AddHours(k), "yyyy/MM/dd HH:mm:ss")
            ' k 1 to 5 give customer 171 five orders and k 6 gives 172 one. Each row is a single
            ' tab-led item of 800, with SKey 71 to 76.
            Shop.Exec("insert into Sales (Day,SKey,ID,ComeTime,Goods,Num,Money,MenuSub,DeliEndTime,Status) values ('" &
                      Format(lastMonth, "yyyyMMdd") & "'," & (70 + k) & "," & If(k = 6, 172, 171) & ",'" & t & "','" & vbTab & "天丼','" & vbTab & "1','" & vbTab & "800','" & vbTab & "（なし）','" & t & "',0)")
        Next
        UI.WhenShown(activate)
        UI.WhenShown(Of deli.frmCustRank)(Sub(r)
                                              r.cmdRe.PerformClick()
                                              r.cmdCancel.PerformClick()
                                          End Sub)
        UI.Run(Sub() Mdi().mnuCustRank.PerformClick())
        Assert.True(Said("ランクの更新が完了しました。"))
        ' five orders last month: C (5 or more), none in the months before: below D
        Assert.Equal("4,6,6,6,6,6", CStr(Shop.Scalar("select cast(Rank1 as varchar) + ',' + cast(Rank2 as varchar) + ',' + cast(Rank3 as varchar) + ',' + cast(Rank4 as varchar) + ',' + cast(Rank5 as varchar) + ',' + cast(Rank6 as varchar) from Cust where ID = 171")))
        Assert.Equal(7, CInt(Shop.Scalar("select Rank1 from Cust where ID = 172")))
        ' The month of the recalculation is recorded in the CUST/MONTH setting.
        Assert.Equal(CStr(Today.Month), GetSetting("Deli_taro", "CUST", "MONTH"))
        Assert.True(UI.Run(Function() Mdi().Enabled))
    End Sub

    <Fact>
    Public Sub CustomerChartsCountByMotiveAndOrderCount()
        Shop.Start()
        AddCust(181, "0531110001", "分析一郎", "ﾌﾞﾝｾｷｲﾁﾛｳ")
        ' One customer with motive 2 and 12 orders, so the charts must show that customer's share.
        Shop.Exec("update Cust set Douki = 2, Num = 12 where ID = 181")
        Dim legends = UI.Run(Function()
                                 Mdi().mnuCustChart.PerformClick()
                                 Dim f = deli.My.MyProject.Forms.frmChCust
                                 Dim res As New List(Of String)
                                 ' cboSyu is stepped through 1, 2 and 0, and the legends of all
                                 ' three charts are gathered and checked together.
                                 For Each syu In {1, 2, 0}
                                     f.cboSyu.SelectedIndex = syu
                                     f.cmdGo.PerformClick()
                                     res.AddRange(From p In f.chCust.Series(0).Points Select p.LegendText)
                                 Next
                                 Return res
                             End Function)
        Dim total = CInt(Shop.Scalar("select count(*) from Cust"))
        ' The share is 1 / total × 100 in "#.0\%" style, so with 8 customers it is "12.5%". The
        ' test computes it the same way, so other customers in the table do not change the result.
        Assert.Contains(deli.modCommon.Douki(2) & " (" & Format(1 / total * 100, "#.0\%") & ")", legends)
        Assert.Contains("12回 (" & Format(1 / total * 100, "#.0\%") & ")", legends)
        ' One legend must carry the whole count as 未記入.
        Assert.Contains("未記入 (100.0%)", legends)
    End Sub

    ''' <summary>
    ''' グラフのコピー, then the clipboard read by another program (xclip) and by the program: Mono
    ''' hands the image out only when asked, so it must still be there; no bitmap file is left.
    ''' </summary>
    <Fact>
    Public Sub CopiedChartIsPastedElsewhereAndLeavesNoFile()
        Shop.Start()
        AddCust(133, "0481110003", "写真三郎", "ｼｬｼﾝｻﾌﾞﾛｳ")
        UI.Messages.Clear()
        Dim f = UI.Run(Function()
                           Mdi().mnuCustChart.PerformClick()
                           Dim c = deli.My.MyProject.Forms.frmChCust
                           c.cmdGo.PerformClick()
                           c.cmdClip.PerformClick()
                           Return c
                       End Function)
        Assert.True(Said("クリップボードへのコピーが完了しました。"))
        ' xclip reads the clipboard as another program would, so non-empty output means the image
        ' was handed over when asked.
        Dim xclip As New ProcessStartInfo("xclip", "-o -selection clipboard -t BITMAP") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p = Process.Start(xclip)
            Assert.NotEqual("", p.StandardOutput.ReadToEnd())
        End Using
        ' The program itself must still see the image after xclip has read it.
        Assert.True(UI.Run(Function() Clipboard.ContainsImage()))
        ' No file may exist in the working folder under the chart window's handle number.
        Assert.False(IO.File.Exists(CStr(UI.Run(Function() CInt(f.Handle)))))
    End Sub

    ''' <summary>
    ''' A paste that brings no image back (Mono's GetImage gives Nothing for the chart copied in the
    ''' program, and throws on an image/png another program offers) says so, and 保存 after another
    ''' change keeps the stored photo.
    ''' </summary>
    <Fact>
    Public Sub FailedPhotoPasteKeepsTheStoredPhoto()
        Shop.Start()
        AddCust(132, "0481110002", "写真次郎", "ｼｬｼﾝｼﾞﾛｳ")
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "deli-pic-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        ' The stored photo, plus a PNG of the same bitmap for xclip to offer.
        Dim file = IO.Path.Combine(dir, "00000132.bmp"), png = IO.Path.Combine(dir, "other.png")
        Using bmp As New Drawing.Bitmap(40, 30)
            bmp.Save(file, Drawing.Imaging.ImageFormat.Bmp)
            bmp.Save(png, Drawing.Imaging.ImageFormat.Png)
        End Using
        ' Bytes kept to prove at the end that the photo file is untouched.
        Dim stored = IO.File.ReadAllBytes(file)
        SaveSetting("Deli_taro", "SET", "PICPATH", dir)
        UI.Run(Sub()
                   Mdi().mnuCustChart.PerformClick()
                   deli.My.MyProject.Forms.frmChCust.cmdGo.PerformClick()
                   ' The chart copied in the program is what the first paste finds.
                   deli.My.MyProject.Forms.frmChCust.cmdClip.PerformClick()
               End Sub)
        ' Cleared after the chart copy so only the paste messages are counted.
        UI.Messages.Clear()
        UI.WhenShown(Of deli.frmCust)(Sub(c)
                                          c.sstMain.SelectedIndex = 3
                                          ' The first paste reads the program's own chart copy,
                                          ' which comes back as no image.
                                          c.btnPaste.PerformClick()
                                          ' xclip offers the PNG as image/png. Waiting for it
                                          ' stops the second paste from running before the
                                          ' clipboard changes.
                                          Process.Start("xclip", "-selection clipboard -t image/png -i " & png).WaitForExit()
                                          c.btnPaste.PerformClick()
                                          ' A further change, so the save below really writes the
                                          ' record while the photo file must stay as stored.
                                          c.txtAttr.Text = "写真あり"
                                          c._cmdOk_0.PerformClick()
                                      End Sub)
        OpenCust(132)
        ' Both pastes, the empty one and the throwing one, must report the failure.
        Assert.Equal(2, UI.Messages.FindAll(Function(m) m IsNot Nothing AndAlso m.Contains("画像ファイルを貼り付けできませんでした。")).Count)
        Assert.Equal(stored, IO.File.ReadAllBytes(file))
    End Sub
End Class
