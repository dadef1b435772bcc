''' <summary>
''' Shows the Stock rows whose sType is 3 as children of one fixed root node, and lets the user add,
''' rename, delete, reorder and sort them before writing the list back in one save. Re_View loads
''' the tree. The button and tree handlers edit only the tree and enable both save buttons; the
''' enabled state of _cmdSave(1) serves as the unsaved-changes flag. _cmdSave_Click marks every
''' existing sType 3 row with DelCh = 1, inserts one row per child node in displayed order, then
''' deletes the marked rows. The save button whose Tag is 0 also closes the form.
''' </summary>
Friend Class frmOutInSet

    Private _cmdSave As New List(Of Button)

    Private Sub frmOutInSet_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Checks the unsaved-changes flag: edits set it, and a completed save clears it.
        If _cmdSave(1).Enabled = True Then
            Dim yn As Short = MsgBox("入金項目が変更されています。保存しますか？", CType(MsgBoxStyle.YesNoCancel + MsgBoxStyle.Exclamation, MsgBoxStyle), "保存確認")
            If yn = vbYes Then
                _cmdSave_Click(_cmdSave(0), New EventArgs)
                ' This Close raises FormClosing again. After a completed save the flag is off, so
                ' the form closes; if the save stopped early the flag is still set and the prompt
                ' appears again.
                Me.Close()
            ElseIf yn = vbNo Then
                ' Choosing No disposes the form without saving, so the edits are lost.
                Me.Dispose()
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub frmOutInSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim hp As New HelpProvider ' **** ヘルプ機能 ****
        hp.HelpNamespace = HELP_FILE_NAME
        hp.SetHelpNavigator(Me, HelpNavigator.Topic)
        hp.SetShowHelp(Me, True)
        hp.SetHelpKeyword(Me, "350_30_set.htm#in")

        ' List positions come from the order added, so index 0 is _cmdSave_0 and index 1 is
        ' _cmdSave_1. FormClosing relies on this.
        _cmdSave.Add(_cmdSave_0)
        _cmdSave.Add(_cmdSave_1)
        _cmdSave(0).Enabled = False
        _cmdSave(1).Enabled = False
        Re_View()

    End Sub

    Sub Re_View()
        ' Rebuilds the whole tree: one root with image 0, plus children with image 1. Sorted is
        ' False so the tree keeps the order in which rows are read.
        tvwIn.Nodes.Clear()
        With tvwIn
            .Sorted = False
            .Nodes.Clear()
            .Nodes.Add("1", "入金項目", 0, 0)
        End With

        Dim nNode As TreeNode
        strSQL = "select * from Stock"
        sqlCom.CommandText = strSQL
        Try
            pRS = sqlCom.ExecuteReader
            If pRS.HasRows Then
                Do While pRS.Read
                    ' Every Stock row is read and filtered here on sType = 3.
                    If pRS.Item("sType") = 3 Then
                        ' Children reuse the key "1"; the code reads them by position and Text,
                        ' not by key.
                        nNode = tvwIn.Nodes(0).Nodes.Add("1", CStr(pRS.Item("Name")), 1, 1)
                        nNode.Tag = pRS.Item("Name")
                    End If
                Loop
            End If
        Catch ex As Exception
            Call DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
        Finally
            ' Closes the shared reader so sqlCom can run the next command.
            pRS.Close()
        End Try

        tvwIn.Nodes(0).Expand()
        tvwIn.SelectedNode = tvwIn.Nodes(0)

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click, mnuInAdd.Click

        ' The Tag tells the modal name dialog which mode to run in.
        frmStockInName.Tag = "Add"
        frmStockInName.ShowDialog()

    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click, mnuInDel.Click

        If MsgBox("「" & tvwIn.SelectedNode.Text & "」を削除してもよろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "削除確認") = MsgBoxResult.No Then Exit Sub
        RemoveNode(tvwIn.SelectedNode)
        ' After the removal, the buttons are refreshed for whichever node is selected now.
        Call buttonView(tvwIn.SelectedNode)

        _cmdSave(0).Enabled = True
        _cmdSave(1).Enabled = True

    End Sub

    Private Sub btnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange.Click, mnuInChange.Click

        frmStockInName.Tag = "Change"
        frmStockInName.ShowDialog()

    End Sub

    Private Sub _cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmdSave_0.Click, _cmdSave_1.Click
        ' Reads the button's Tag: 0 means save and close, any other value means save and stay
        ' open.
        Dim Index As Short = CShort(CType(sender, Button).Tag)
        Dim nNode As TreeNode
        Dim iNode As Integer
        Dim insFailed As Boolean = False

        ' The final delete removes rows with DelCh = 1. This statement sets that flag on every
        ' current sType 3 row before the new rows are written.
        strSQL = "update Stock set DelCh = 1 where sType=3"
        sqlCom.CommandText = strSQL
        Try
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception
            Call DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
            ' If marking fails, nothing has changed and the unsaved-changes flag stays on.
            Exit Sub
        End Try

        nNode = tvwIn.Nodes(0)
        If nNode.GetNodeCount(False) <> 0 Then
            For iNode = 0 To nNode.GetNodeCount(False) - 1
                ' Names are cut to 20 characters, so a 25-character name is stored as its first
                ' 20.
                strSQL = "insert into Stock (Name,sType) values('" & addSlashes(Strings.Left(nNode.Nodes(iNode).Text, 20)) & "',3)"
                sqlCom.CommandText = strSQL
                Try
                    sqlCom.ExecuteNonQuery()
                Catch ex As Exception
                    ' A failed insert does not stop the loop; the flag decides the outcome after
                    ' all nodes are tried.
                    insFailed = True
                    Call DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
                End Try
            Next
        End If

        ' If any insert failed, the rows inserted above are removed and the old rows are kept.
        If insFailed Then
            UndoInserts("Stock", "sType=3")
            ' Leaves before the delete, so the unsaved-changes flag stays on.
            Exit Sub
        End If

        strSQL = "delete from Stock where DelCh = 1"
        sqlCom.CommandText = strSQL
        Try
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception
            Call DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
        End Try

        ' Clears only the unsaved-changes flag; _cmdSave(0) stays enabled.
        _cmdSave(1).Enabled = False
        If Index = 0 Then Me.Close()

    End Sub

    Public Sub buttonView(ByVal nNode As TreeNode)
        ' The root node cannot be renamed, deleted or moved; Sort stays enabled in both cases.
        If nNode.Level = tvwIn.Nodes(0).Level Then
            btnChange.Enabled = False
            btnDel.Enabled = False
            btnUp.Enabled = False
            btnDown.Enabled = False
            btnSort.Enabled = True
            mnuInChange.Enabled = False
            mnuInDel.Enabled = False
        Else
            btnChange.Enabled = True
            btnDel.Enabled = True
            btnUp.Enabled = True
            btnDown.Enabled = True
            btnSort.Enabled = True
            mnuInChange.Enabled = True
            mnuInDel.Enabled = True
        End If
    End Sub

    Private Sub btnUpDwon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click, btnDown.Click
        Dim Index As Short = CShort(CType(sender, Button).Tag)
        Dim nObj As TreeNode
        Dim nParentObj As TreeNode
        Dim iNode As TreeNode

        nObj = tvwIn.SelectedNode
        nParentObj = tvwIn.SelectedNode.Parent

        With nObj
            If Index = 0 Then ' up
                If nObj IsNot nParentObj.FirstNode Then
                    ' A move inserts a copy at the new place and then removes the original. With
                    ' A,B,C and C moving up, the copy goes in at B's index 1, giving A,C,B,C;
                    ' removing the old C leaves A,C,B.
                    iNode = nParentObj.Nodes.Insert(.PrevNode.Index, "", .Text, 1, .SelectedImageIndex)
                Else
                    Exit Sub
                End If
            Else ' down
                If nObj IsNot nParentObj.LastNode Then
                    ' Moving A down in A,B,C inserts at B's index + 1 = 2, giving A,B,A,C;
                    ' removing the old A leaves B,A,C. The copy carries only the text and image
                    ' indexes, not the Tag.
                    iNode = nParentObj.Nodes.Insert(.NextNode.Index + 1, "", .Text, 1, .SelectedImageIndex)
                Else
                    Exit Sub
                End If
            End If
        End With

        ' The copy is selected before the original is removed.
        tvwIn.SelectedNode = iNode

        Call buttonView(iNode)

        nObj.Remove()
        _cmdSave(0).Enabled = True
        _cmdSave(1).Enabled = True
    End Sub

    Private Sub btnSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSort.Click
        ' btnSort.Tag alternates on each click between passing False and True to SortNode.
        If CBool(btnSort.Tag) = True Then
            SortNode(tvwIn.Nodes(0), False, 1, 1)
            btnSort.Tag = False
        Else
            SortNode(tvwIn.Nodes(0), True, 1, 1)
            btnSort.Tag = True
        End If

        Call buttonView(tvwIn.SelectedNode)
        _cmdSave(0).Enabled = True
        _cmdSave(1).Enabled = True
    End Sub

    Private Sub tvwIn_AfterCollapse(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwIn.AfterCollapse
        Dim nObj As TreeNode
        nObj = e.Node
        ' Expands the root again at once, so it never stays collapsed.
        If nObj.Level = 0 Then nObj.Expand() '０階層目は閉じない
    End Sub

    Private Sub tvwIn_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvwIn.NodeMouseClick
        ' Selects the clicked node explicitly, so the buttons and menu items act on the node that
        ' was clicked.
        tvwIn.SelectedNode = e.Node
        Call buttonView(e.Node)
    End Sub

    Private Sub tvwIn_NodeMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvwIn.NodeMouseDoubleClick
        ' A double-click on a child opens the rename dialog; the root is ignored.
        If tvwIn.SelectedNode.Level <> 0 Then
            btnChange_Click(btnChange, New System.EventArgs)
        End If

    End Sub

End Class
