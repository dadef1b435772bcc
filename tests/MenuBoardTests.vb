''' <summary>
''' The favourite-menu board editor (設定 → メニュー → よく使うメニューのボード設定) and the board it
''' gives the order screen.
''' </summary>
Public Class MenuBoardTests
    ''' <summary>
    ''' Returns the main MDI window's default instance; every test reaches the settings and order
    ''' screens through its menu items.
    ''' </summary>
    Private Shared Function Mdi() As deli.frmMDI
        Return deli.My.MyProject.Forms.frmMDI
    End Function

    ''' <summary>
    ''' Finds the top-level node whose text equals the group and returns its first child. First
    ''' throws if no node matches, so the group must already exist in Menu before the editor opens,
    ''' as each test ensures by inserting a row first.
    ''' </summary>
    Private Shared Function Item(ByVal tree As TreeView, ByVal group As String) As TreeNode
        Return tree.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = group).Nodes(0)
    End Function

    ''' <summary>Raises Activated, which a window manager would (Xvfb has none).</summary>
    Private Shared Sub Activate(ByVal f As Form)
        ' OnActivated is protected, so it can only be called from outside through reflection on
        ' Form with the NonPublic and Instance flags.
        GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Opens the board editor from 設定 → メニュー and hands it to edit.</summary>
    Private Shared Sub OnBoard(ByVal edit As Action(Of deli.frmMenuBoard))
        ' Both answers are queued before the menu click on the last line, because that click is
        ' what brings up frmMenuSet and, through cmdBoard, frmMenuBoard; queued afterwards they
        ' would come too late for those forms.
        UI.WhenShown(Of deli.frmMenuSet)(Sub(f) f.cmdBoard.PerformClick())
        UI.WhenShown(Of deli.frmMenuBoard)(edit)
        UI.Run(Sub() Mdi().mnuSetMenu.PerformClick())
    End Sub

    <Fact>
    Public Sub ButtonSetOnTheBoardIsOnTheOrderBoardAndOrdersItsItem()
        Shop.Start()
        ' The group name here is what Item looks up in the editor's tree, and the price 850 is
        ' what the order line shows at the end.
        Shop.Exec("insert into Menu (Big,Small,Money,Kana,ItemNo) values('ボード麺','味噌ラーメン',850,'ﾐｿﾗｰﾒﾝ','B101')")
        ' The caption typed here is the text the order screen's button 7 is expected to carry
        ' later.
        UI.WhenShown(Of deli.frmMenuBCheck)(Sub(f)
                                                f.txtView.Text = "味噌"
                                                f.cmdOK.PerformClick()
                                            End Sub)
        ' Places the selected item on board button 7, which brings up the frmMenuBCheck answered
        ' above, then saves with the first OK button.
        OnBoard(Sub(f)
                    f.tvwMenu.SelectedNode = Item(f.tvwMenu, "ボード麺")
                    f._cmdMenu(7).PerformClick()
                    f._cmdOK_0.PerformClick()
                End Sub)

        ' The order form's default instance is taken first so the same object can be read after
        ' mnuMainOrder shows it.
        Dim order = UI.Run(Function() deli.My.MyProject.Forms.frmOrder)
        ' The current MENU setting is kept here so the Finally block can put it back for the other
        ' tests.
        Dim menu As String = GetSetting("Deli_taro", "SET", "MENU", "")
        SaveSetting("Deli_taro", "SET", "MENU", "1")    ' a board button adds its line at once (詳細設定)
        Try
            UI.Run(Sub()
                       Mdi().mnuMainOrder.PerformClick()
                       order.cmdOut.PerformClick()      ' お持ち帰り
                       ' With the board showing, button 7 must carry the caption and be visible,
                       ' while button 6, never assigned, must stay hidden.
                       order.cbo5g.SelectedIndex = 2    ' パネル
                   End Sub)
            Assert.Equal("味噌", UI.Run(Function() order._cmdMenu_7.Text))
            Assert.True(UI.Run(Function() order._cmdMenu_7.Visible))
            Assert.False(UI.Run(Function() order._cmdMenu_6.Visible))

            ' With MENU at 1 the click adds the line at once; its text is the menu's Small name
            ' and its third column ends with the price 850.
            UI.Run(Sub() order._cmdMenu_7.PerformClick())
            Assert.Equal("味噌ラーメン", UI.Run(Function() order.lsvMenu.Items(0).Text))
            Assert.EndsWith("850", UI.Run(Function() order.lsvMenu.Items(0).SubItems(2).Text))
        Finally
            SaveSetting("Deli_taro", "SET", "MENU", menu)
            ' Closed in Finally so the default instance is not left open for the next test.
            UI.Run(Sub() order.Close())
        End Try
    End Sub

    <Fact>
    Public Sub RowSwapPanelHeadingAndLayoutAreSavedAndReadBack()
        Shop.Start()
        Shop.Exec("insert into Menu (Big,Small,Money,Kana,ItemNo) values('ボード丼','カツ丼',900,'ｶﾂﾄﾞﾝ','B201')")
        ' Two frmMenuBCheck answers are used in the order the dialogs appear: the first accepts
        ' the item on button 2, the second, from the repeated click, swaps that row with row 3.
        UI.WhenShown(Of deli.frmMenuBCheck)(Sub(f) f.cmdOK.PerformClick())
        UI.WhenShown(Of deli.frmMenuBCheck)(Sub(f)
                                                f._optDel_2.Checked = True
                                                f.cboRetsu.SelectedIndex = 3    ' 3 行目と入れ替え
                                                f.cmdOK.PerformClick()
                                            End Sub)
        UI.WhenShown(Of deli.frmMenuBPanel)(Sub(f)
                                                f.txtPanel.Text = "定番"
                                                f.cmdGo.PerformClick()
                                            End Sub)
        OnBoard(Sub(f)
                    f.tvwMenu.SelectedNode = Item(f.tvwMenu, "ボード丼")
                    ' The second click on the same button is what brings up the second
                    ' frmMenuBCheck, the swap.
                    f._cmdMenu(2).PerformClick()
                    f._cmdMenu(2).PerformClick()
                    ' Panel index 1 gets the heading from the frmMenuBPanel answer, saved in
                    ' MenuB_P.Title2 and shown as tab page 1's text.
                    f.cboPanel.SelectedIndex = 1
                    f.cmdPanel.PerformClick()
                    f._optBoard_1.Checked = True
                    f._cmdOK_0.PerformClick()
                End Sub)
        ' After the swap ID 2 holds '00000' and the item, price included, is stored at ID 12.
        Assert.Equal("00000", Shop.Scalar("select Name from MenuB where ID = 2"))
        Assert.Equal("カツ丼", Shop.Scalar("select Name from MenuB where ID = 12"))
        Assert.Equal(900D, CDec(Shop.Scalar("select Money from MenuB where ID = 12")))
        Assert.Equal("定番", Shop.Scalar("select Title2 from MenuB_P"))
        ' _optBoard_1 is stored in the registry as SET/BOARD = 1 rather than in the database.
        Assert.Equal("1", GetSetting("Deli_taro", "SET", "BOARD"))

        ' Changing the caption straight in the table shows that the editor reads MenuB's Caption
        ' when it opens.
        Shop.Exec("update MenuB set Caption = 'ｶﾂ' where ID = 12")
        ' narrow starts True so the final Assert.False fails if the editor's answer never runs.
        Dim caption As String = Nothing, title As String = Nothing, narrow As Boolean = True
        OnBoard(Sub(f)
                    caption = f._cmdMenu(12).Text
                    title = f.tabM.TabPages(1).Text
                    narrow = f._cmdMenu(14).Visible
                    ' Leaves with キャンセル so this second opening writes nothing back.
                    f.cmdCancel.PerformClick()
                End Sub)
        Assert.Equal("ｶﾂ", caption)
        Assert.Equal("定番", title)
        Assert.False(narrow)
    End Sub
End Class
