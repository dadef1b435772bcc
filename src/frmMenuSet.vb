' Edits a delivery menu held in two tables and writes it back. Re_View loads the Menu table into
' tvwMenu as a root, group and item tree, and the MenuSub table into tvwSub as a root with a flat
' list of supplementary items. Item nodes carry their fields in a tab-separated Tag. Add and
' change go through dialogs. Delete, move, and sort act on the trees directly and enable the two
' save buttons. cmdSave_Click marks every stored row with DelCh = 1, inserts one row per tree
' node, then deletes the rows still marked. The shared strSQL, sqlCom, and pRS carry every query
' in turn.
Imports System.Data.SqlClient

Friend Class frmMenuSet
    Inherits System.Windows.Forms.Form

    '更新ボタン配列用
    Private _cmdSave As New List(Of Button)

    Private Sub frmMenuSet_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Lets F1 on this form open the menu-settings topic of the application help file.
        Dim hpSample As New HelpProvider
        hpSample.HelpNamespace = HELP_FILE_NAME
        hpSample.SetHelpNavigator(Me, HelpNavigator.Topic)
        hpSample.SetShowHelp(Me, True)
        hpSample.SetHelpKeyword(Me, "200_30_menu.htm")

        ' The order of adding fixes _cmdSave(0) as _cmdSave_0 and _cmdSave(1) as _cmdSave_1, and
        ' every later line indexes by that position.
        _cmdSave.Add(_cmdSave_0)
        _cmdSave.Add(_cmdSave_1)

        ' Both buttons start disabled because nothing has changed yet, so closing right away does
        ' not ask to save.
        _cmdSave(1).Enabled = False
        _cmdSave(0).Enabled = False

        ''メニュー画面を再表示する
        Re_View()
    End Sub

    ''' <summary>
    ''' メニュー画面を再表示する
    ''' </summary>
    ''' <remarks></remarks>
    Sub Re_View()

        ' nNode survives across loop passes. Each item row attaches to the group node created most
        ' recently, so a group node appears once per run of consecutive rows sharing a Big value.
        ' A Big value that comes back after a different one makes a second group node.
        Dim nNode As New TreeNode    ' Create a new node.
        Dim nSubNode As New TreeNode    ' Create a new sub node.
        Dim nItemNode As TreeNode

        '確認２
        tvwMenu.Nodes.Clear()
        tvwSub.Nodes.Clear()

        '追加
        With tvwMenu     ' Add a tree view node with a key and text.
            ' With Sorted off, nodes stay in the order added, and that tree order is the order
            ' cmdSave_Click writes rows back.
            .Sorted = False
            .Nodes.Clear()
            ' The root sits at level 0, groups at level 1 and items at level 2. The button,
            ' change, delete, sort and double-click handlers all branch on these levels.
            .Nodes.Add("1", "出前メニュー", 1, 1)
        End With
        With tvwSub     ' Add a tree view node with a key and text.
            .Sorted = False
            .Nodes.Clear()
            .Nodes.Add("1", "メニュー補助項目", 1, 1)
        End With

        Dim sBig As String
        Dim sKey As String = Nothing
        Dim iSeq As Int16 = 0
        ' sqlCom and pRS are shared by every query in this form, so each reader must be closed
        ' before the command runs again.
        strSQL = "SELECT * from Menu"
        sqlCom.CommandText = strSQL

        Try

            pRS = sqlCom.ExecuteReader()

            If pRS.HasRows = True Then
                Do While (pRS.Read())
                    sBig = pRS("Big")
                    'Bigがある場合 
                    If sBig <> Nothing Then
                        ' A new group starts whenever Big differs from the previous row's value.
                        ' iSeq resets so that group's items are inserted from position 0.
                        If sBig <> sKey Then

                            ' Every node gets the same key "1", so this form finds nodes by
                            ' position and level rather than by key.
                            nNode = tvwMenu.Nodes(0).Nodes.Add("1", sBig, 2, 3)
                            nNode.Tag = Nothing

                            sKey = sBig
                            iSeq = 0
                        End If

                        'Smallsがある場合 
                        If pRS("Small") <> Nothing Then

                            nSubNode = New TreeNode
                            ' The display text is only for showing. For example, Small "Ramen" and
                            ' Money 800 give "Ramen (\800)".
                            nSubNode.Text = pRS("Small") & " (\" & CInt(pRS("Money")) & ")"
                            nSubNode.ImageIndex = 4
                            nSubNode.SelectedImageIndex = 0
                            ' The Tag keeps the item fields in the order Small, Money, Kana,
                            ' ItemNo, separated by tabs. cmdSave_Click splits it back into
                            ' asField(0) to asField(3), so this order must match there.
                            nSubNode.Tag = pRS("Small") & vbTab & CInt(pRS("Money")) & vbTab & pRS("Kana") & vbTab & pRS("ItemNo")

                            ' Inserting at the running iSeq keeps items in the order the rows were
                            ' read.
                            nNode.Nodes.Insert(iSeq, nSubNode)
                            iSeq = iSeq + 1

                            nSubNode = Nothing
                        End If
                    Else
                        Continue Do
                    End If
                Loop
            Else
                'データがない場合
            End If
        Catch excMess As Exception
            ' StackFrame(1) is the frame of the method that called this one, so the error text
            ' ends with the caller's name.
            DB_Error(excMess.Message & New StackFrame(1).GetMethod.Name)
        Finally
            ' The reader is closed even after an error so the shared command can run the MenuSub
            ' query next.
            pRS.Close()
        End Try

        tvwMenu.Nodes(0).Expand()

        '補助項目表示
        strSQL = "SELECT * from MenuSub"
        sqlCom.CommandText = strSQL

        Try

            pRS = sqlCom.ExecuteReader()

            If pRS.HasRows = True Then

                Do While (pRS.Read())
                    ' Each MenuSub row becomes a level-1 node under the root. Saving later reads
                    ' only its Text.
                    nItemNode = tvwSub.Nodes(0).Nodes.Add("1", pRS("Name"), 5, 0)
                    nItemNode.Tag = pRS("Name")
                Loop
            Else
                'データがない場合
            End If
        Catch excMess As Exception
            DB_Error(excMess.Message & New StackFrame(1).GetMethod.Name)
        Finally
            pRS.Close()
        End Try

        tvwMenu.Nodes(0).Expand()
        tvwSub.Nodes(0).Expand()

        ' Selecting both roots gives the handlers that read SelectedNode a node before the user
        ' clicks anything.
        tvwMenu.SelectedNode = tvwMenu.Nodes(0)
        tvwSub.SelectedNode = tvwSub.Nodes(0)

    End Sub
    ''' <summary>
    ''' At the root only "add group" is allowed. Any group or item node, at level 1 or 2, enables
    ''' every menu-tree command.
    ''' </summary>
    Private Sub buttonView(ByVal nNode As System.Windows.Forms.TreeNode)
        Select Case nNode.Level
            Case 0
                btnGroupAdd.Enabled = True
                mnuGroupAdd.Enabled = True
                btnMenuAdd.Enabled = False
                mnuMenuAdd.Enabled = False
                btnChange.Enabled = False
                mnuChange.Enabled = False
                btnDel.Enabled = False
                mnuDel.Enabled = False
                btnUp.Enabled = False
                btnDown.Enabled = False
                btnSort.Enabled = False
            Case Else
                btnGroupAdd.Enabled = True
                mnuGroupAdd.Enabled = True
                btnMenuAdd.Enabled = True
                mnuMenuAdd.Enabled = True
                btnChange.Enabled = True
                mnuChange.Enabled = True
                btnDel.Enabled = True
                mnuDel.Enabled = True
                btnUp.Enabled = True
                btnDown.Enabled = True
                btnSort.Enabled = True
        End Select
    End Sub
    ''' <summary>
    ''' This works like buttonView for the supplementary tree: at the root only adding is possible,
    ''' and on any item every command is on.
    ''' </summary>
    Private Sub buttonViewSub(ByVal nNode As System.Windows.Forms.TreeNode)
        Select Case nNode.Level
            Case 0
                btnSubAdd.Enabled = True
                mnuSubAdd.Enabled = True
                btnSubChange.Enabled = False
                mnuSubChange.Enabled = False
                btnSubDel.Enabled = False
                mnuSubDel.Enabled = False
                btnSubUp.Enabled = False
                btnSubDown.Enabled = False
                btnSubSort.Enabled = False

            Case Else
                btnSubAdd.Enabled = True
                mnuSubAdd.Enabled = True
                btnSubChange.Enabled = True
                mnuSubChange.Enabled = True
                btnSubDel.Enabled = True
                mnuSubDel.Enabled = True
                btnSubUp.Enabled = True
                btnSubDown.Enabled = True
                btnSubSort.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' The dialog's mode travels in its Tag as "Add" or "Change".
    ''' </summary>
    Private Sub mnuGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGroupAdd.Click, btnGroupAdd.Click
        '新規追加の場合　新規フォーム表示
        frmMenuGroup.Tag = "Add"
        frmMenuGroup.ShowDialog()
    End Sub

    Private Sub mnuSubAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSubAdd.Click, btnSubAdd.Click
        '新規追加の場合　新規フォームを表示
        frmMenuSubName.Tag = "Add"
        frmMenuSubName.ShowDialog()
    End Sub

    Private Sub mnuSubChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSubChange.Click, btnSubChange.Click
        '変更の場合
        frmMenuSubName.Tag = "Change"
        frmMenuSubName.ShowDialog()
    End Sub

    Private Sub mnuMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMenuAdd.Click, btnMenuAdd.Click
        '新規追加の場合　新規フォームを表示する
        '新規追加の時　メニューグループを取得していないため後でメニュー入力画面で再取得
        frmMenuName.Tag = "Add"
        frmMenuName.ShowDialog()
    End Sub

    ''' <summary>
    ''' A right-click does not move a TreeView's selection by itself. Selecting here makes the
    ''' context menu and buttons act on the clicked node.
    ''' </summary>
    Private Sub tvwMenu_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) _
    Handles tvwMenu.NodeMouseClick
        tvwMenu.SelectedNode = e.Node
        buttonView(e.Node)
    End Sub

    Private Sub tvwSub_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) _
    Handles tvwSub.NodeMouseClick
        tvwSub.SelectedNode = e.Node
        buttonViewSub(e.Node)
    End Sub

    Private Sub mnuSubDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSubDel.Click, btnSubDel.Click
        ' Answering No leaves the tree and the save buttons unchanged.
        If MsgBox("「" & tvwSub.SelectedNode.Text & "」を削除してもよろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "削除確認") = MsgBoxResult.No Then Exit Sub

        RemoveNode(tvwSub.SelectedNode)

        ' The buttons are refreshed for whatever node is selected after the removal.
        buttonViewSub(tvwSub.SelectedNode)
        '保存を有効にする
        _cmdSave(0).Enabled = True
        _cmdSave(1).Enabled = True
    End Sub

    ''' <summary>
    ''' Move is done by inserting a copy and removing the original. Moving C up in A,B,C inserts at
    ''' B's index 1, giving A,C',B,C, then removes C to leave A,C',B. Moving A down inserts at B's
    ''' index + 1 = 2, giving A,B,A',C, then removes A to leave B,A',C.
    ''' </summary>
    Private Sub btnSubUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubUp.Click, btnSubDown.Click
        Dim nNode As System.Windows.Forms.TreeNode
        Dim iKubun As Int16
        Dim pNode As System.Windows.Forms.TreeNode
        Dim nnNode As System.Windows.Forms.TreeNode
        Dim node2 As System.Windows.Forms.TreeNode

        ' The button's Tag selects the direction: 0 moves up, and any other value moves down.
        iKubun = CShort(CType(sender, System.Windows.Forms.Button).Tag)
        nNode = tvwSub.SelectedNode
        pNode = tvwSub.SelectedNode.Parent

        nnNode = nNode
        Select Case iKubun
            Case 0
                '途中か、先頭かを判断
                If nNode IsNot pNode.FirstNode Then
                    ' The copy takes only Text and icons. That is enough here because the save
                    ' reads only the Text of supplementary items.
                    node2 = pNode.Nodes.Insert(nnNode.PrevNode.Index, "", nnNode.Text, 5, nnNode.SelectedImageIndex)
                Else
                    Exit Sub
                End If
            Case Else
                '途中か、末尾かを判断
                If nNode IsNot pNode.LastNode Then
                    node2 = pNode.Nodes.Insert(nnNode.NextNode.Index + 1, "", nnNode.Text, 5, nnNode.SelectedImageIndex)
                Else
                    Exit Sub
                End If
        End Select
        tvwSub.SelectedNode = node2
        buttonViewSub(node2)

        nnNode = Nothing
        ' The original is removed only after the copy is selected, so the selection stays on the
        ' moved item.
        nNode.Remove()
        '保存を有効にする
        _cmdSave(0).Enabled = True
        _cmdSave(1).Enabled = True
    End Sub

    Private Sub btnSubSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubSort.Click
        ' The sort direction is kept in btnSort.Tag, which the menu tree's sort also uses. Either
        ' button flips the direction for the next press. An unset Tag converts to False, so the
        ' first press passes True.
        If btnSort.Tag Then
            SortNode(tvwSub.Nodes(0), False, 5, 0)
            btnSort.Tag = False
        Else
            SortNode(tvwSub.Nodes(0), True, 5, 0)
            btnSort.Tag = True
        End If

        buttonViewSub(tvwSub.SelectedNode)
        '保存を有効にする
        _cmdSave(0).Enabled = True
        _cmdSave(1).Enabled = True
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmdSave_0.Click, _cmdSave_1.Click
        Dim iKubun As Int16
        Dim pNode As System.Windows.Forms.TreeNode
        Dim nnNode As System.Windows.Forms.TreeNode
        Dim i As Integer
        Dim j As Integer
        Dim iSub As Integer

        Dim asField As String()
        Dim insFailed As Boolean = False

        ' The clicked button's Tag decides the ending: 0 closes the form after a full save.
        iKubun = CShort(CType(sender, System.Windows.Forms.Button).Tag)

        'メニューの外部キーの関係で親テーブル　Menu　の削除確認日付を1クリア
        strSQL = "update Menu set DelCh = 1"
        sqlCom.CommandText = strSQL
        Try
            sqlCom.ExecuteNonQuery()
        Catch excMess As Exception
            DB_Error(excMess.Message & New StackFrame(1).GetMethod.Name)
            ' If marking fails, inserting would stack new rows on old ones that the final delete
            ' would not catch, so the save stops here.
            Exit Sub
        End Try

        ' Rows are inserted in tree order, group by group, with each group's items in their
        ' displayed order.
        pNode = tvwMenu.Nodes(0)
        If pNode.GetNodeCount(False) <> 0 Then
            For i = 0 To pNode.GetNodeCount(False) - 1
                nnNode = pNode.Nodes(i)
                If nnNode.GetNodeCount(False) > 0 Then
                    For j = 0 To nnNode.GetNodeCount(False) - 1
                        'tagに詳細保存
                        asField = Split(nnNode.Nodes(j).Tag, vbTab)

                        '追加　カウントが一致しても何かが修正されている可能性があるために追加とする
                        strSQL = "insert into menu (Big,Small,Money,Kana,ItemNo) values(@Big,@Small,@Money,@Kana,@ItemNo)"
                        sqlCom.CommandText = strSQL
                        sqlCom.Parameters.Clear()
                        ' Values are cut to 25, 30 and 15 characters. For example, a 40-character
                        ' group name is stored as its first 25 characters.
                        sqlCom.Parameters.AddWithValue("@Big", Strings.Left(nnNode.Text, 25))
                        sqlCom.Parameters.AddWithValue("@Small", Strings.Left(asField(0), 30))
                        sqlCom.Parameters.AddWithValue("@Money", CDec(asField(1)))
                        sqlCom.Parameters.AddWithValue("@Kana", Strings.Left(asField(2), 30))
                        sqlCom.Parameters.AddWithValue("@ItemNo", Strings.Left(asField(3), 15))
                        Try
                            sqlCom.ExecuteNonQuery()
                        Catch excMess As Exception
                            ' A failure is recorded but the loop goes on, so every failing row is
                            ' reported before the rollback below.
                            insFailed = True
                            DB_Error(excMess.Message & New StackFrame(1).GetMethod.Name)
                        Finally
                            sqlCom.Parameters.Clear()
                        End Try

                    Next
                Else
                    '大カテゴリのみの場合
                    strSQL = "insert into menu (Big,Small,Money,Kana,ItemNo) values(@Big,'',0,'','')"
                    sqlCom.CommandText = strSQL
                    sqlCom.Parameters.Clear()
                    sqlCom.Parameters.AddWithValue("@Big", Strings.Left(nnNode.Text, 25))
                    Try
                        sqlCom.ExecuteNonQuery()
                    Catch excMess As Exception
                        insFailed = True
                        DB_Error(excMess.Message & New StackFrame(1).GetMethod.Name)
                    Finally
                        sqlCom.Parameters.Clear()
                    End Try
                End If
            Next
        End If
        ' After any failed insert the method stops before the delete, so the rows marked DelCh = 1
        ' remain in the table.
        If insFailed Then
            UndoInserts("Menu")
            Exit Sub
        End If
        '削除データの処理
        strSQL = "delete from Menu where DelCh = 1"
        sqlCom.CommandText = strSQL
        Try
            sqlCom.ExecuteNonQuery()
        Catch excMess As Exception
            DB_Error(excMess.Message & New StackFrame(1).GetMethod.Name)
        End Try

        '補助項目の場合。処理件数を１クリアにする
        strSQL = "update MenuSub set DelCh = 1"
        sqlCom.CommandText = strSQL
        Try
            sqlCom.ExecuteNonQuery()
        Catch excMess As Exception
            DB_Error(excMess.Message & New StackFrame(1).GetMethod.Name)
            Exit Sub
        End Try

        pNode = tvwSub.Nodes(0)
        If pNode.GetNodeCount(False) <> 0 Then
            For iSub = 0 To pNode.GetNodeCount(False) - 1
                strSQL = "insert into MenuSub (Name) values(@Name)"
                sqlCom.CommandText = strSQL
                sqlCom.Parameters.Clear()
                ' Only the node Text, cut to 30 characters, is stored for each supplementary item.
                sqlCom.Parameters.AddWithValue("@Name", Strings.Left(pNode.Nodes(iSub).Text, 30))
                Try
                    sqlCom.ExecuteNonQuery()
                Catch excMess As Exception
                    insFailed = True
                    DB_Error(excMess.Message & New StackFrame(1).GetMethod.Name)
                Finally
                    sqlCom.Parameters.Clear()
                End Try

            Next
        End If
        If insFailed Then
            UndoInserts("MenuSub")
            Exit Sub
        End If
        '削除データの処理
        strSQL = "delete from MenuSub where DelCh = 1"
        sqlCom.CommandText = strSQL
        Try
            sqlCom.ExecuteNonQuery()
        Catch excMess As Exception
            DB_Error(excMess.Message & New StackFrame(1).GetMethod.Name)
        End Try

        '保存を無効にする
        _cmdSave(1).Enabled = False
        If iKubun = 0 Then Me.Close()

    End Sub
    Private Sub frmMenuSet_FormClosing(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Dim iRet As Short

        ' The prompt appears only while there are unsaved changes.
        If _cmdSave(1).Enabled = True Then
            iRet = CShort(MsgBox("メニュー内容が変更されています。保存しますか？", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNoCancel, "保存確認"))
            If iRet = MsgBoxResult.Yes Then
                ' _cmdSave_0 is passed as the sender, so that button's Tag decides whether the
                ' save also closes the form.
                Call cmdSave_Click(_cmdSave_0, New System.EventArgs)
                Me.Close()
            ElseIf iRet = MsgBoxResult.No Then
                ' Choosing No disposes the form without writing anything.
                Me.Dispose()
            Else
                ' Choosing Cancel keeps the form open with the edits intact.
                eventArgs.Cancel = True
            End If
        End If

    End Sub

    Private Sub tvwSub_AfterCollapse(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles tvwSub.AfterCollapse
        Dim Node As System.Windows.Forms.TreeNode
        Node = eventArgs.Node()
        ' Only the root is forced open again, so the root can never stay collapsed. Collapsing a
        ' group is unaffected.
        If Node.Level = 0 Then
            Node.Expand()
        End If
    End Sub


    Private Sub tvwMenu_AfterCollapse(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles tvwMenu.AfterCollapse
        Dim node As System.Windows.Forms.TreeNode
        node = eventArgs.Node()
        If node.Level = 0 Then
            node.Expand()
        End If
    End Sub

    Private Sub tvwSub_NodeMouseDoubleClick(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvwSub.NodeMouseDoubleClick
        ' The root cannot be edited. Double-clicking any item opens the change dialog.
        If tvwSub.SelectedNode.Level <> 0 Then
            mnuSubChange_Click(btnSubChange, New System.EventArgs)
        End If
    End Sub

    Private Sub tvwMenu_NodeMouseDoubleClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles tvwMenu.NodeMouseDoubleClick
        ' Only items at level 2 open the change dialog on double-click. A group double-click is
        ' left to the TreeView's own expand and collapse.
        If tvwMenu.SelectedNode.Level = 2 Then
            mnuChange_Click(btnChange, New System.EventArgs)
        End If
    End Sub

    Private Sub mnuChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChange.Click, btnChange.Click
        '変更の場合
        If tvwMenu.SelectedNode.Level = 1 Then
            'Group
            frmMenuGroup.Tag = "Change"
            frmMenuGroup.ShowDialog()
        ElseIf tvwMenu.SelectedNode.Level = 2 Then
            'メニュー
            frmMenuName.Tag = "Change"
            frmMenuName.ShowDialog()
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub mnuExpand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpand.Click
        ' Only level-1 groups are expanded. Collapsing them in mnu_Click does not trigger the root
        ' re-expand, because they are not level 0.
        If tvwMenu.Nodes(0).GetNodeCount(False) = 0 Then Exit Sub

        For i As Int32 = 0 To tvwMenu.Nodes(0).GetNodeCount(False) - 1
            tvwMenu.Nodes(0).Nodes(i).Expand()
        Next i
    End Sub

    Private Sub mnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu.Click
        If tvwMenu.Nodes(0).GetNodeCount(False) = 0 Then Exit Sub

        For i As Int32 = 0 To tvwMenu.Nodes(0).GetNodeCount(False) - 1
            tvwMenu.Nodes(0).Nodes(i).Collapse()
        Next
    End Sub

    Private Sub mnuDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDel.Click, btnDel.Click
        Dim sKey As String    '識別キー
        ' The word in the prompt comes from the level: level 1 is named a group and anything else
        ' a menu item.
        If tvwMenu.SelectedNode.Level = 1 Then
            'Group
            sKey = "グループ"
        Else
            'メニュー
            sKey = "メニュー"
        End If

        If MsgBox(sKey & "「" & tvwMenu.SelectedNode.Text & "」を削除してもよろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "削除確認") = MsgBoxResult.No Then Exit Sub

        RemoveNode(tvwMenu.SelectedNode)
        buttonView(tvwMenu.SelectedNode)

        '保存を有効にする
        _cmdSave(1).Enabled = True
        _cmdSave(0).Enabled = True

    End Sub

    Private Sub btnSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSort.Click
        Dim iKubun As Int16
        Dim pNode As System.Windows.Forms.TreeNode

        ' At level 1 the groups under the root are sorted with group icons 2 and 3. At level 2 the
        ' items of the selected item's group are sorted with item icons 4 and 0.
        iKubun = tvwMenu.SelectedNode.Level
        pNode = tvwMenu.SelectedNode.Parent

        If btnSort.Tag Then
            If iKubun = 1 Then
                SortNode(pNode, False, 2, 3)
            ElseIf iKubun = 2 Then
                SortNode(pNode, False, 4, 0)
            End If
            btnSort.Tag = False
        Else
            If iKubun = 1 Then
                SortNode(pNode, True, 2, 3)
            ElseIf iKubun = 2 Then
                SortNode(pNode, True, 4, 0)
            End If
            btnSort.Tag = True
        End If
        buttonView(tvwMenu.SelectedNode)
        '保存を有効にする
        _cmdSave(0).Enabled = True
        _cmdSave(1).Enabled = True

    End Sub

    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click, btnDown.Click
        Dim nNode As System.Windows.Forms.TreeNode
        Dim nnNode As System.Windows.Forms.TreeNode
        Dim iKubun As Int16
        Dim pNode As System.Windows.Forms.TreeNode

        Dim iGouIconNo As Short
        Dim iHinbanIconNo As Short
        Dim showNode As Windows.Forms.TreeNode
        Dim childAL As System.Collections.ArrayList

        iKubun = CShort(CType(sender, System.Windows.Forms.Button).Tag)
        nNode = tvwMenu.SelectedNode
        pNode = tvwMenu.SelectedNode.Parent

        ' The copy must get the icon pair of its level: 2 and 3 for a group, 4 and 0 for an item.
        If nNode.Level = 1 Then
            iGouIconNo = 2
            iHinbanIconNo = 3
        Else
            iGouIconNo = 4
            iHinbanIconNo = 0
        End If

        nnNode = nNode
        ' The copy is placed the same way as in btnSubUp_Click: before the previous sibling when
        ' moving up, and after the next sibling when moving down.
        Select Case iKubun
            Case 0 '上へ
                If nNode IsNot pNode.FirstNode Then
                    showNode = pNode.Nodes.Insert(nnNode.PrevNode.Index, "", nnNode.Text, CInt(iGouIconNo), CInt(iHinbanIconNo))
                    ' The Tag is copied because, for items, it holds the fields cmdSave_Click
                    ' writes to the Menu table.
                    showNode.Tag = nNode.Tag
                Else
                    Exit Sub
                End If

            Case Else '下へ
                If nNode IsNot pNode.LastNode Then
                    'メニューグループの場合
                    showNode = pNode.Nodes.Insert(nnNode.NextNode.Index + 1, "", nnNode.Text, CInt(iGouIconNo), CInt(iHinbanIconNo))
                    showNode.Tag = nNode.Tag
                Else
                    Exit Sub
                End If
        End Select
        nnNode = Nothing

        'メニューグループの場合子を移動する
        If nNode.Level = 1 Then
            childAL = New System.Collections.ArrayList
            If nNode.GetNodeCount(False) <> 0 Then
                For i As Int32 = 0 To nNode.GetNodeCount(False) - 1
                    Dim child As Windows.Forms.TreeNode = nNode.Nodes(i)
                    showNode.Nodes.Insert(child.Index, child.Clone)
                Next
            End If
        End If

        ' The original and its subtree are removed only after the children have been cloned.
        nNode.Remove()

        tvwMenu.SelectedNode = showNode
        buttonView(showNode)
        '保存を有効にする
        _cmdSave(0).Enabled = True
        _cmdSave(1).Enabled = True
    End Sub

    Private Sub mnuImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImport.Click
        frmMenuImport.ShowDialog()
    End Sub

    Private Sub mnuExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExport.Click

        Dim iFileNo As Short
        ' This local strSQL hides the shared one, but the query still runs on the shared sqlCom
        ' and pRS.
        Dim strSQL As String

        Dim oFile As New SaveFileDialog()
        oFile.Title = "メニューデータの書き出し"
        oFile.FileName = "Menu.csv"
        oFile.InitialDirectory = pstrDataPath
        oFile.Filter = "csvﾌｧｲﾙ (*.csv)|*.csv|すべてのﾌｧｲﾙ (*.*)|*.*"
        oFile.FilterIndex = 1
        oFile.RestoreDirectory = True    'すでに選択されているフォルダを記憶する場合はTrue
        oFile.CheckFileExists = False    '存在しないファイルを許可
        If oFile.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            oFile.Dispose()
            Exit Sub
        End If

        ' FreeFile returns a file number not currently open for the VB file functions used below.
        iFileNo = CShort(FreeFile())
        '書き込み用にオープン
        Try
            FileOpen(iFileNo, oFile.FileName, OpenMode.Output)
        Catch excMess As Exception
            'エラーの場合
            MsgBox("エクスポートファイル書き込みエラー", MsgBoxStyle.Exclamation)
            ' If the file cannot be opened, the method returns before any query runs.
            Exit Sub
        End Try

        '全件取得
        strSQL = "select Big,Small,Money,Kana,ItemNo from Menu"
        sqlCom.CommandText = strSQL

        Try

            pRS = sqlCom.ExecuteReader()

            If pRS.HasRows = True Then

                Do While (pRS.Read())

                    ' The VB WriteLine writes one comma-separated line per row, putting quotes
                    ' around the string values. For example: "Noodles","Ramen",800,"ラーメン","15".
                    WriteLine(iFileNo, pRS("Big"), pRS("Small"), pRS("Money"), pRS("Kana"), pRS("ItemNo"))
                Loop
            Else
                'データがない場合
            End If
        Catch excMess As Exception
            DB_Error(excMess.Message & New StackFrame(1).GetMethod.Name)
        Finally
            pRS.Close()
        End Try

        '終了処理
        FileClose(iFileNo)
        MsgBox("エクスポートが完了しました。", MsgBoxStyle.Information, "完了")
    End Sub

    Private Sub frmMenuSet_Activated(sender As Object, e As EventArgs) Handles Me.Activated
    End Sub

    ''' <summary>
    ''' よく使うメニューボードを設定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmdBoard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBoard.Click
        ' The save runs first, so the tables hold the current tree before the board dialog opens.
        Call cmdSave_Click(_cmdSave_0, e)

        frmMenuBoard.ShowDialog()
    End Sub

    Private Sub Frame1_Enter(sender As System.Object, e As System.EventArgs) Handles Frame1.Enter

    End Sub
End Class
