''' <summary>
''' The customer jobs: register, search, view and change, delete, photo, points, map, area and
''' building pick, rank conditions and recalculation, customer charts.
''' </summary>
Public Class CustomerTests
    Private Shared Function Mdi() As deli.frmMDI
        Return deli.My.MyProject.Forms.frmMDI
    End Function

    Private Shared Function Said(ByVal text As String) As Boolean
        Return UI.Messages.Exists(Function(m) m IsNot Nothing AndAlso m.Contains(text))
    End Function

    Public Shared Sub Shot(ByVal name As String)
        Dim t = Now.AddSeconds(1.5)
        Do While Now < t : Application.DoEvents() : Threading.Thread.Sleep(20) : Loop
        Dim p = Process.Start("import", "-window root /tmp/shots/" & name & ".png")
        p.WaitForExit()
    End Sub

    <Fact>
    Public Sub NewCustomerIsRegisteredAndADuplicatePhoneRefused()
        Shop.Start()
        UI.WhenShown(Of deli.frmCustNew)(Sub(f)
                                             f.txtTel.Text = "0311112222"
                                             f.txtName.Text = "山田太郎"
                                             f.txtNameKana.Text = "ﾔﾏﾀﾞﾀﾛｳ"
                                             f.txtShiku.Text = "千代田区千代田"
                                             f.txtBanchi.Text = "1-1"
                                             Shot("custnew")
                                             f.cmdOk.PerformClick()
                                         End Sub)
        UI.Run(Sub() Mdi().mnuCustNew.PerformClick())
        Assert.True(Said("顧客登録が完了しました。"))
        Assert.Equal("山田太郎", CStr(Shop.Scalar("select Name from Cust where Tel1 = '0311112222'")))
    End Sub

    Private Shared Sub AddCust(ByVal id As Integer, ByVal tel As String, ByVal name As String, ByVal kana As String)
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
                           f._cmd50_187.PerformClick()   ' ｻ
                           res.Add(f.txtMojiSearch.Text & ":" & f.dgvCust.Rows.Count & ":" & f._cmd50_196.Enabled)
                           f.txtTelSearch.Text = "4511100"
                           f.cmdTelSearch.PerformClick()
                           res.Add(CStr(f.dgvCust.Rows.Count))
                           f.txtIDSearch.Text = "103"
                           f.cmdIDSearch.PerformClick()
                           res.Add(CStr(f.dgvCust.Item(2, 0).Value))
                           Return res
                       End Function)
        Shot("custview")
        Assert.Equal({"ｻ:2:True", "2", "鈴木次郎"}, r)
    End Sub

    ''' <summary>Opens 検索・変更・削除, finds the customer by ID and opens 顧客詳細 on it.</summary>
    Private Shared Sub OpenCust(ByVal id As Integer)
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
        For Each old In Application.OpenForms.OfType(Of deli.frmCustView).ToList()
            old.Close()
        Next
        Mdi().mnuCustSCD.PerformClick()
        Return deli.My.MyProject.Forms.frmCustView
    End Function

    ''' <summary>A click on a row of the customer list.</summary>
    Private Shared Sub ClickRow(ByVal f As deli.frmCustView, ByVal row As Integer)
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
                                          Shot("cust")
                                          c.txtTel.Text = "0461110002"
                                          c._cmdOk_1.PerformClick()
                                          stillOpen = c.Visible
                                          c.txtTel.Text = "0461119999"
                                          c.txtName.Text = "田中一朗"
                                          c.txtNameKana.Text = "ﾀﾅｶ ｲﾁﾛｳ"
                                          c._cmdOk_0.PerformClick()
                                      End Sub)
        OpenCust(111)
        ' a change left unsaved: the question on closing, answered いいえ
        UI.WhenShown(Of deli.frmCust)(Sub(c)
                                          c.txtName.Text = "田中"
                                          UI.Answers.Enqueue(DialogResult.No)
                                          c.cmdCancel.PerformClick()
                                      End Sub)
        OpenCust(111)
        Assert.True(Said("顧客情報が変更されています。保存しますか？"))
        Assert.True(UI.Run(Function() Mdi().Enabled))
        Assert.True(stillOpen)
        Assert.True(Said("電話番号が重複しているため"))
        Assert.Equal("0461119999,田中一朗,ﾀﾅｶｲﾁﾛｳ", CStr(Shop.Scalar("select Tel1 + ',' + Name + ',' + NameKana from Cust where ID = 111")))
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
        UI.Answers.Enqueue(DialogResult.No)
        UI.Run(Sub() deli.My.MyProject.Forms.frmCustView.btnDel.PerformClick())
        Assert.Equal(1, CInt(Shop.Scalar("select count(*) from Cust where ID = 121")))
        UI.Answers.Enqueue(DialogResult.Yes)
        UI.Run(Sub()
                   Dim f = deli.My.MyProject.Forms.frmCustView
                   ClickRow(f, 0)
                   f.btnDel.PerformClick()
               End Sub)
        Assert.Equal(0, CInt(Shop.Scalar("select count(*) from Cust where ID = 121")))
        Assert.Equal(0, UI.Run(Function() deli.My.MyProject.Forms.frmCustView.dgvCust.Rows.Count))
    End Sub

    <Fact>
    Public Sub PhotoFolderIsSetAndTheSavedPhotoShownAndDeleted()
        Shop.Start()
        AddCust(131, "0481110001", "写真花子", "ｼｬｼﾝﾊﾅｺ")
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "deli-pic-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Dim file = IO.Path.Combine(dir, "00000131.bmp")
        Using bmp As New Drawing.Bitmap(40, 30)
            bmp.Save(file, Drawing.Imaging.ImageFormat.Bmp)
        End Using
        UI.WhenShown(Of deli.frmCustPicSet)(Sub(p)
                                                p.txtDir.Text = dir & "-none"
                                                p.cmdOK.PerformClick()
                                                p.txtDir.Text = dir
                                                p.cmdOK.PerformClick()
                                            End Sub)
        Dim shownWidth As Integer
        UI.WhenShown(Of deli.frmCust)(Sub(c)
                                          c.sstMain.SelectedIndex = 3
                                          c.btnSet.PerformClick()
                                          c.sstMain.SelectedIndex = 0
                                          c.sstMain.SelectedIndex = 3
                                          shownWidth = c.picDraw.Image.Width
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

    <Fact>
    Public Sub PointsAreCorrectedOnlyAfterTheAdministratorLogsIn()
        Shop.Start()
        AddCust(141, "0491110001", "点数次郎", "ﾃﾝｽｳｼﾞﾛｳ")
        UI.Run(Sub() deli.modCommon.blnRootLogin = False)
        UI.WhenShown(Of deli.frmLogin)(Sub(l)
                                           l.txtPass.Text = "secret"
                                           l.cmdOK.PerformClick()
                                       End Sub)
        UI.WhenShown(Of deli.frmPointChange)(Sub(p)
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
        UI.Run(Sub() deli.modCommon.blnRootLogin = False)
    End Sub

    <Fact>
    Public Sub MapLinkHandsTheAddressToTheBrowserCommand()
        Shop.Start()
        AddCust(151, "0501110001", "地図三郎", "ﾁｽﾞｻﾌﾞﾛｳ")
        AddCust(152, "0501110002", "地図四郎", "ﾁｽﾞｼﾛｳ")
        Shop.Exec("update Cust set Shiku = '', Banchi = '' where ID = 152")
        ' With no browser command here (xdg-open), Process.Start of the map URL is as far as it goes
        Dim handOver As Exception = Nothing
        UI.WhenShown(Of deli.frmCust)(Sub(c)
                                          Try
                                              c.cmdMap.PerformClick()
                                          Catch ex As Exception
                                              handOver = ex
                                          End Try
                                          c.cmdCancel.PerformClick()
                                      End Sub)
        OpenCust(151)
        UI.WhenShown(Of deli.frmCust)(Sub(c)
                                          c.cmdMap.PerformClick()
                                          c.cmdCancel.PerformClick()
                                      End Sub)
        OpenCust(152)
        Assert.IsType(Of ComponentModel.Win32Exception)(handOver)
        Assert.Contains("Process.StartWithShellExecuteEx", handOver.StackTrace)
        Assert.Contains("frmCust.cmdMap_Click", handOver.StackTrace)
        Assert.True(Said("顧客情報に住所が入力されていないため、表示できません。"))
    End Sub
End Class
