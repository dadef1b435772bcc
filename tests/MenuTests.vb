Imports System.Reflection

''' <summary>
''' The menu and settings jobs: the delivery menu (出前ﾒﾆｭｰ設定), shop settings (店舗設定), CTI
''' settings and line test (CTI設定), input support (入力支援: building names, specific
''' destinations, area place names from ZipDB) and the receipt-printer options inside frmPrinterR.
''' </summary>
Public Class MenuTests
    Private Shared Function Mdi() As deli.frmMDI
        Return deli.My.MyProject.Forms.frmMDI
    End Function

    ''' <summary>
    ''' True when any recorded message box text contains the given text; Nothing entries are
    ''' skipped.
    ''' </summary>
    Private Shared Function Said(ByVal text As String) As Boolean
        Return UI.Messages.Exists(Function(m) m IsNot Nothing AndAlso m.Contains(text))
    End Function

    ''' <summary>
    ''' Reads every row of the query and joins each row's columns with ':' and the rows with a
    ''' space, so rows (a,1) and (b,2) give 'a:1 b:2'. Each column read must be non-null, because
    ''' CStr of DBNull.Value throws.
    ''' </summary>
    Private Shared Function Rows(ByVal sql As String) As String
        Return UI.Run(Function()
                          Dim r As New List(Of String)
                          ' Runs through UI.Run because it uses the application's own shared
                          ' command object, the one the forms use.
                          deli.modDB.sqlCom.CommandText = sql
                          Using rd = deli.modDB.sqlCom.ExecuteReader()
                              Do While rd.Read()
                                  r.Add(String.Join(":", Enumerable.Range(0, rd.FieldCount).Select(Function(i) CStr(rd(i)))))
                              Loop
                          End Using
                          Return String.Join(" ", r)
                      End Function)
    End Function

    ''' <summary>A click on a node of a tree, as the user picks it.</summary>
    Private Shared Sub ClickNode(ByVal tvw As TreeView, ByVal node As TreeNode)
        ' OnNodeMouseClick is protected and is reached by reflection; it raises NodeMouseClick for
        ' a single left click, which setting SelectedNode alone does not.
        GetType(TreeView).GetMethod("OnNodeMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(
            tvw, New Object() {New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 1, 0, 0)})
    End Sub

    ''' <summary>
    ''' Holds the first exception thrown inside any Answer handler; each test asserts it is still
    ''' Nothing after its run. xUnit makes a new instance per test, so it starts empty every time.
    ''' </summary>
    Private mFault As Exception

    ''' <summary>
    ''' Answers the next form of type T as UI.WhenShown does; a fault in the answer is kept for the
    ''' test to report and the form is disposed, so that the test does not wait on it.
    ''' </summary>
    Private Sub Answer(Of T As Form)(ByVal action As Action(Of T))
        UI.WhenShown(Of T)(Sub(f)
                               Try
                                   action(f)
                               Catch ex As Exception
                                   ' Only the first fault is kept, since later ones may only
                                   ' follow from it.
                                   If mFault Is Nothing Then mFault = ex
                                   ' Disposing the faulted form lets the call that showed it
                                   ' return, so the test reaches its asserts instead of hanging.
                                   f.Dispose()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub MenuGroupItemAndOptionAreSavedAndADuplicateGroupRefused()
        Shop.Start()
        ' Each inner answer is queued just before the button that shows its dialog, from inside
        ' frmMenuSet's own handler.
        Answer(Of deli.frmMenuSet)(
            Sub(m)
                Answer(Of deli.frmMenuGroup)(Sub(g)
                                                 g.txtGroup.Text = "丼物"
                                                 g.cmdOK.PerformClick()
                                             End Sub)
                m.btnGroupAdd.PerformClick()
                ' After a group is added it is the selected node; the click tells the form about
                ' that pick before menus are added to the group.
                ClickNode(m.tvwMenu, m.tvwMenu.SelectedNode)
                Answer(Of deli.frmMenuName)(Sub(n)
                                                n.txtName.Text = "カツ丼"
                                                n.txtMoney.Text = "800"
                                                n.txtNameKana.Text = "ｶﾂﾄﾞﾝ"
                                                n.txtItemNo.Text = "A01"
                                                n.cmdOK.PerformClick()
                                            End Sub)
                m.btnMenuAdd.PerformClick()
                ' the same group name again: refused, the dialog stays open until キャンセル
                Answer(Of deli.frmMenuGroup)(Sub(g)
                                                 g.txtGroup.Text = "丼物"
                                                 g.cmdOK.PerformClick()
                                                 ' The first OK is refused with the duplicate message
                                                 ' and leaves the dialog open, so キャンセル is needed to
                                                 ' close it.
                                                 g.cmdCancel.PerformClick()
                                             End Sub)
                m.btnGroupAdd.PerformClick()
                Answer(Of deli.frmMenuSubName)(Sub(s)
                                                   s.txtSubName.Text = "大盛り"
                                                   s.cmdOK.PerformClick()
                                               End Sub)
                m.btnSubAdd.PerformClick()
                ' The first save button writes the tree and closes frmMenuSet, which ends the menu
                ' click's UI.Run.
                m._cmdSave_0.PerformClick()
            End Sub)
        UI.Run(Sub() Mdi().mnuSetMenu.PerformClick())
        Assert.Null(mFault)
        Assert.True(Said("同一名のグループが既に存在します。"))
        ' Money comes back as '800.0000', the string CStr gives for the stored decimal.
        Assert.Equal("丼物:カツ丼:800.0000:ｶﾂﾄﾞﾝ:A01", Rows("select Big,Small,Money,Kana,ItemNo from Menu where Big = N'丼物'"))
        Assert.Equal(1, CInt(Shop.Scalar("select count(*) from MenuSub where Name = N'大盛り'")))
        ' The main window must be enabled again once all the dialogs are gone.
        Assert.True(UI.Run(Function() Mdi().Enabled))
    End Sub

    <Fact>
    Public Sub ShopSettingsAreSavedAndShownAgainAndAnEmptyNameRefused()
        Shop.Start()
        ' a new install: no Shop row yet, the point service off with 0 in its boxes
        Answer(Of deli.frmShop)(Sub(f)
                                    ' The first OK, with an empty shop name, is refused with a
                                    ' message listing '・店舗名'; the form stays open so the fields
                                    ' can be filled and OK pressed again.
                                    f.txtTax.Text = "8"
                                    f.txtShopName.Text = ""
                                    f._cmdOK_1.PerformClick()
                                    f.txtShopName.Text = "でり太郎 本店"
                                    f.txtZip.Text = "1600023"
                                    f.txtAddress.Text = "新宿区西新宿2-8-1"
                                    f._txtTel_0.Text = "03"
                                    f._txtTel_1.Text = "1111"
                                    f._txtTel_2.Text = "2222"
                                    f.txtTax.Text = "10"
                                    f.txtRenraku.Text = "本日は大盛り無料"
                                    f.txtMail.Text = "shop@example.jp"
                                    f._optTaxView_1.Checked = True
                                    f.txtTno.Text = "T1234567890123"
                                    ' Only the time of day is kept: the Shop row's EiTime reads
                                    ' '0530' and the reopened form shows it in HHmm form.
                                    f.dtpTime.Value = DateTime.Parse("2024/05/01 05:30")
                                    f._cmdOK_0.PerformClick()
                                End Sub)
        UI.Run(Sub() Mdi().mnuSetShop.PerformClick())
        Assert.Null(mFault)
        Assert.True(Said("・店舗名"))
        ' TaxView is 1 because _optTaxView_1 was checked, and Tax is the second value typed, 10,
        ' not the first.
        Assert.Equal("でり太郎 本店:1600023:10:本日は大盛り無料:shop@example.jp:1:0530:T1234567890123",
                     Rows("select Name,Zip,Tax,Renraku,Mail,TaxView,EiTime,Tno from Shop"))
        Dim shown As String = Nothing
        Answer(Of deli.frmShop)(Sub(f)
                                    ' Collects what the reopened form loads, to show the saved row
                                    ' is read back into the boxes.
                                    shown = f.txtShopName.Text & "," & f.txtTax.Text & "," & f._optTaxView_1.Checked & "," & Format(f.dtpTime.Value, "HHmm")
                                    f.cmdCancel.PerformClick()
                                End Sub)
        UI.Run(Sub() Mdi().mnuSetShop.PerformClick())
        Assert.Null(mFault)
        Assert.Equal("でり太郎 本店,10,True,0530", shown)
        ' the disabled point boxes are not checked on closing, after OK nor after キャンセル
        Assert.False(Said("０及びマイナスの値は入力できません。"))
        Assert.True(UI.Run(Function() Mdi().Enabled))
    End Sub

    <Fact>
    Public Sub CtiSettingsAreSavedAndTheLineTestReportsNoDevice()
        Shop.Start()
        Dim reply As String = Nothing
        Answer(Of deli.frmDispSet)(Sub(f)
                                       ' The three choices are stored under CTI in the registry;
                                       ' port index 2 is read back as PORT '3'.
                                       f._optCti_1.Checked = True
                                       f._optKiki_0.Checked = True
                                       f.cboPort.SelectedIndex = 2
                                       ' With no device to reach, the line test reports '通信できません。'
                                       ' and leaves txtTest empty.
                                       f.cmdTest.PerformClick()
                                       reply = f.txtTest.Text
                                       f._cmdOK_0.PerformClick()
                                   End Sub)
        UI.Run(Sub() Mdi().mnuSetCTI.PerformClick())
        Assert.Null(mFault)
        Assert.True(Said("通信できません。"))
        Assert.Equal("", reply)
        Assert.Equal("1,0,3", GetSetting("Deli_taro", "CTI", "USE") & "," & GetSetting("Deli_taro", "CTI", "KIKI") & "," & GetSetting("Deli_taro", "CTI", "PORT"))
        ' The in-memory CtiData.Use is updated as well as the registry.
        Assert.Equal("1", UI.Run(Function() deli.modCommon.CtiData.Use))
        Assert.True(UI.Run(Function() Mdi().Enabled))
    End Sub

    <Fact>
    Public Sub BuildingNameAndDestinationAreSavedAndADuplicateBuildingAsks()
        Shop.Start()
        Answer(Of deli.frmShienSet)(
            Sub(s)
                Answer(Of deli.frmMenuBuilding)(Sub(b)
                                                    ' The address is typed with full-width digits and
                                                    ' dash; the saved Banchi reads '2-8' in half width.
                                                    b.txtAddress.Text = "西新宿２－８"
                                                    b.txtBuilding.Text = "メゾン新宿"
                                                    b.txtBanchi.Text = "101"
                                                    b.cmdOK.PerformClick()
                                                End Sub)
                s.btnManAdd.PerformClick()
                ' the same name again: the question, answered キャンセル, keeps the dialog open
                Answer(Of deli.frmMenuBuilding)(Sub(b)
                                                    b.txtAddress.Text = "西新宿3"
                                                    b.txtBuilding.Text = "メゾン新宿"
                                                    ' UI.Answers supplies the reply to the next question
                                                    ' box; キャンセル keeps the dialog open, and its own
                                                    ' キャンセル button then closes it, so only one Building
                                                    ' row is written.
                                                    UI.Answers.Enqueue(DialogResult.Cancel)
                                                    b.cmdOK.PerformClick()
                                                    b.cmdCancel.PerformClick()
                                                End Sub)
                s.btnManAdd.PerformClick()
                ' the destination dialog opens modeless (Show); after it キャンセル asks to save: はい
                Answer(Of deli.frmMenuSiteiName)(Sub(n)
                                                     n.txtSiteiName.Text = "総務部 鈴木様"
                                                     n.cmdOK.PerformClick()
                                                     ' はい is queued before the closing キャンセル so the save
                                                     ' question writes the new destination.
                                                     UI.Answers.Enqueue(DialogResult.Yes)
                                                     s.cmdCancel.PerformClick()
                                                 End Sub)
                s.btnSiteiAdd.PerformClick()
            End Sub)
        UI.Run(Sub() Mdi().mnuSetShien.PerformClick())
        Assert.Null(mFault)
        Assert.True(Said("同一の名称で既に登録されています。"))
        Assert.True(Said("設定内容が変更されています。保存しますか？"))
        Assert.Equal("西新宿2-8:メゾン新宿:101", Rows("select Banchi,Name,Banchi2 from Building"))
        Assert.Equal("総務部 鈴木様", Rows("select Name from Sitei"))
        Assert.True(UI.Run(Function() Mdi().Enabled))
    End Sub

    <Fact>
    Public Sub BuildingNamesAndDestinationsMoveSortAndDelete()
        Shop.Start()
        Dim steps As New List(Of String)
        Try
            ' Both tables are emptied before and after, in Finally, so only these three rows are
            ' in play and none reach other tests.
            Shop.Exec("delete from Building")
            Shop.Exec("delete from Sitei")
            ' Inserted in the order さ, あ, か, so the sort step has something to reorder.
            For Each k In {"さ", "あ", "か"}
                Shop.Exec("insert into Building (Banchi,Name,Banchi2) values (N'" & k & "',N'館','1')")
                Shop.Exec("insert into Sitei (Name) values (N'" & k & "様')")
            Next
            Answer(Of deli.frmShienSet)(Sub(s)
                                            ' A building node reads Banchi, Banchi2, then Name in
                                            ' full-width brackets, as in 'あ1（館）', while the saved
                                            ' check concatenates Banchi, Name and Banchi2, giving
                                            ' 'あ館1'.
                                            steps.AddRange(Trees.MoveSortAndDelete(s.tvwBuilding, s.btnManUp, s.btnManDown, s.btnManSort, s.btnManDel))
                                            steps.AddRange(Trees.MoveSortAndDelete(s.tvwSitei, s.btnSiteiUp, s.btnSiteiDown, s.btnSiteiSort, s.btnSiteiDel))
                                            s._cmdSave_0.PerformClick()
                                        End Sub)
            UI.Run(Sub() Mdi().mnuSetShien.PerformClick())
            Assert.Null(mFault)
            ' Five snapshots per tree: the third is the ascending 50音 sort, 'あ か さ', and the last
            ' two follow the deletions down to one node.
            Assert.Equal({"あ1（館） さ1（館） か1（館）", "さ1（館） あ1（館） か1（館）", "あ1（館） か1（館） さ1（館）", "あ1（館） さ1（館）", "あ1（館）",
                          "あ様 さ様 か様", "さ様 あ様 か様", "あ様 か様 さ様", "あ様 さ様", "あ様"}, steps)
            Assert.Equal("あ館1", Trees.Saved("select Banchi + Name + Banchi2 from Building"))
            Assert.Equal("あ様", Trees.Saved("select Name from Sitei"))
        Finally
            Shop.Exec("delete from Building")
            Shop.Exec("delete from Sitei")
        End Try
    End Sub

    <Fact>
    Public Sub MenuGroupsAndOptionsMoveSortAndDelete()
        Shop.Start()
        ' Both tables are emptied so the tree holds only the three groups and three options added
        ' below.
        Shop.Exec("delete from Menu")
        Shop.Exec("delete from MenuSub")
        For Each k In {"さ", "あ", "か"}
            ' Each group gets one menu, so a group node has exactly one child to delete.
            Shop.Exec("insert into Menu (Big,Small,Money,Kana,ItemNo) values (N'" & k & "組',N'" & k & "品',100,'ｱ','')")
            Shop.Exec("insert into MenuSub (Name) values (N'" & k & "盛り')")
        Next
        Dim steps As New List(Of String)
        Answer(Of deli.frmMenuSet)(Sub(m)
                                       steps.AddRange(Trees.MoveSortAndDelete(m.tvwMenu, m.btnUp, m.btnDown, m.btnSort, m.btnDel))
                                       ' the last menu of the last group, then the group: the root is left, with グループ追加 alone on
                                       Dim group = m.tvwMenu.Nodes(0).Nodes(0)
                                       For Each node In {group.Nodes(0), group}
                                           Trees.Click(m.tvwMenu, node)
                                           ' Each delete asks for confirmation, so one はい is
                                           ' queued per press.
                                           UI.Answers.Enqueue(DialogResult.Yes)
                                           m.btnDel.PerformClick()
                                       Next
                                       ' Enabled state of the seven buttons in this order; with
                                       ' only the root left, the expected result has グループ追加 alone
                                       ' True.
                                       steps.Add(String.Join(" ", {m.btnGroupAdd, m.btnMenuAdd, m.btnChange, m.btnDel, m.btnUp, m.btnDown, m.btnSort}.Select(Function(b) b.Enabled)))
                                       ' The second save button writes the menus and keeps the
                                       ' form open, since the handler goes on to the options tree;
                                       ' the Menu table ends empty.
                                       m._cmdSave_1.PerformClick()
                                       ' the options' 50音順 shares the menu's order switch: now descending
                                       steps.AddRange(Trees.MoveSortAndDelete(m.tvwSub, m.btnSubUp, m.btnSubDown, m.btnSubSort, m.btnSubDel))
                                       m._cmdSave_0.PerformClick()
                                   End Sub)
        UI.Run(Sub() Mdi().mnuSetMenu.PerformClick())
        Assert.Null(mFault)
        Assert.Equal({"あ組 さ組 か組", "さ組 あ組 か組", "あ組 か組 さ組", "あ組 さ組", "あ組", "True False False False False False False",
                      "あ盛り さ盛り か盛り", "さ盛り あ盛り か盛り", "さ盛り か盛り あ盛り", "さ盛り あ盛り", "さ盛り"}, steps)
        Assert.Equal("", Trees.Saved("select Big + Small from Menu"))
        Assert.Equal("さ盛り", Trees.Saved("select Name from MenuSub"))
    End Sub

    <Fact>
    Public Sub AreaPlaceNamesAreAddedFromZipDBAndDeleted()
        Shop.Start()
        Dim listed As String = Nothing
        Answer(Of deli.frmShienSet)(
            Sub(s)
                Answer(Of deli.frmShienSetAddress)(Sub(a)
                                                       ' Only the first three digits are given: every ZipDB
                                                       ' code under 150 is added, and the message reports 3
                                                       ' of 3 registered.
                                                       a.txtZip.Text = "150"
                                                       a.cmdGo.PerformClick()
                                                   End Sub)
                s.btnAddressAdd.PerformClick()
                ' a code already in the list is refused
                Answer(Of deli.frmShienSetAddress)(Sub(a)
                                                       a.txtZip.Text = "150"
                                                       ' A full code already listed is refused with the
                                                       ' duplicate message, so キャンセル closes the dialog.
                                                       a.txtZip_2.Text = "0002"
                                                       a.cmdGo.PerformClick()
                                                       a.cmdCancel.PerformClick()
                                                   End Sub)
                s.btnAddressAdd.PerformClick()
                ' The list is read before the deletion so all three added codes can be checked.
                listed = String.Join(" ", s.tvwAddress.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                ' Nodes(1) is 150-0002, the code the Address table no longer holds at the end.
                ClickNode(s.tvwAddress, s.tvwAddress.Nodes(0).Nodes(1))
                Answer(Of deli.frmShienSetAddressDel)(Sub(d)
                                                          d.optZip_0.PerformClick()
                                                          d.cmdGo.PerformClick()
                                                      End Sub)
                s.btnAddressDel.PerformClick()
                ' キャンセル asks whether to save the changed lists: いいえ
                UI.Answers.Enqueue(DialogResult.No)
                s.cmdCancel.PerformClick()
            End Sub)
        UI.Run(Sub() Mdi().mnuSetShien.PerformClick())
        Assert.Null(mFault)
        Assert.Equal("150-0001 150-0002 150-0043", listed)
        Assert.True(Said("郵便番号 150-○○○○ の地名登録が完了しました。（3件中3件登録処理）"))
        Assert.True(Said("同一の郵便番号が既に登録されています。"))
        Assert.Equal("1500001:ｼﾌﾞﾔｸｼﾞﾝｸﾞｳﾏｴ:渋谷区神宮前 1500043:ｼﾌﾞﾔｸﾄﾞｳｹﾞﾝｻﾞｶ:渋谷区道玄坂", Rows("select Zip,ShikuName,Shiku from Address order by Zip"))
        Assert.True(UI.Run(Function() Mdi().Enabled))
    End Sub

    <Fact>
    Public Sub ReceiptPrinterOptionsAreSavedAndReadBack()
        Shop.Start()
        ' Set only while the two dialogs run and cleared in Finally so later tests do not see it.
        Environment.SetEnvironmentVariable("POS_STANDIN_DEVICES", "DeliPR")
        Dim tall As Integer, shown As String = Nothing
        Try
            ' a click on a check box sets its CheckState (Mono's Checked setter raises no CheckStateChanged)
            Answer(Of deli.frmPrinterR)(Sub(f)
                                            ' The registry values URI, COPY1, ETC1, ROGO, SYOKEI
                                            ' and MojiNum are expected, in this order, to come
                                            ' from _chkSyu_1, _udnCopy_1, _chkEtc_1, _optFig_1,
                                            ' chkSyokei and cboMojiNum.
                                            f._chkSyu_1.CheckState = CheckState.Checked
                                            f._udnCopy_1.Value = 3
                                            f._chkEtc_1.CheckState = CheckState.Checked
                                            f.cmdRogo.PerformClick()
                                            ' The form's height is read after cmdRogo and expected
                                            ' to be 370.
                                            tall = f.Height
                                            f._optFig_1.Checked = True
                                            Answer(Of deli.frmRPSyokei)(Sub(r)
                                                                            r.chkSyokei.Checked = True
                                                                            r.cboMojiNum.SelectedIndex = 2
                                                                            r.cmdOK.PerformClick()
                                                                        End Sub)
                                            f.cmdRop.PerformClick()
                                            ' Closed with キャンセル, yet every value is expected in
                                            ' the registry afterwards, so these options are stored
                                            ' as they are set rather than on OK.
                                            f.cmdCancel.PerformClick()
                                        End Sub)
            UI.Run(Sub() deli.My.MyProject.Forms.frmPrinterR.ShowDialog())
            Answer(Of deli.frmPrinterR)(Sub(f)
                                            ' Booleans join as 'True', so the expected text mixes
                                            ' 'True' with the copy count and the list index.
                                            shown = f._chkSyu_1.Checked & "," & f._udnCopy_1.Value & "," & f._chkEtc_1.Checked & "," & f._optFig_1.Checked
                                            Answer(Of deli.frmRPSyokei)(Sub(r)
                                                                            shown &= "," & r.chkSyokei.Checked & "," & r.cboMojiNum.SelectedIndex
                                                                            r.cmdCancel.PerformClick()
                                                                        End Sub)
                                            f.cmdRop.PerformClick()
                                            f.cmdCancel.PerformClick()
                                        End Sub)
            UI.Run(Sub() deli.My.MyProject.Forms.frmPrinterR.ShowDialog())
        Finally
            Environment.SetEnvironmentVariable("POS_STANDIN_DEVICES", Nothing)
        End Try
        Assert.Null(mFault)
        Assert.Equal(370, tall)
        Assert.Equal("1,3,1,1,1,2", String.Join(",", {"URI", "COPY1", "ETC1", "ROGO", "SYOKEI", "MojiNum"}.Select(Function(k) GetSetting("Deli_taro", "RP", k))))
        Assert.Equal("True,3,True,True,True,2", shown)
    End Sub
End Class
