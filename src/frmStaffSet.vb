Option Strict Off
Option Explicit On

Imports System
Imports System.Data.SqlClient

''' <summary>
''' Edits the staff list as a tree with one root node and one child per Staff row, which Load reads
''' from the database. Deleting, moving and sorting change only the tree in memory, and each of
''' these enables both save buttons. Saving rewrites the table: it flags every existing row with
''' DelCh = 1, inserts one row per child in tree order, and then deletes the flagged rows. The
''' second save button's Enabled state serves as the unsaved-changes flag that FormClosing checks.
''' buttonView keeps the buttons and menu items in step with the level of the selected node.
''' </summary>
Friend Class frmStaffSet
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Filled in Load in the order _cmdSave_0, _cmdSave_1; other handlers reach the buttons by
    ''' these list positions.
    ''' </summary>
    Private _cmdSave As New List(Of Button)

    Private intMenuPosition As Integer

    '上下移動位置
    Private Const UPPER_P As Integer = 1
    Private Const MIDDLE_P As Integer = 2

    Private Sub frmStaffSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim HelpProvider1 As HelpProvider = New HelpProvider()
        HelpProvider1.HelpNamespace = HELP_FILE_NAME
        HelpProvider1.SetHelpNavigator(Me, HelpNavigator.Topic)
        HelpProvider1.SetShowHelp(Me, True)
        HelpProvider1.SetHelpKeyword(Me, "200_50_staff.htm")


        _cmdSave.Add(_cmdSave_0)
        _cmdSave.Add(_cmdSave_1)
        ' Both buttons start disabled so that closing without edits does not prompt to save.
        _cmdSave.Item(0).Enabled = False
        _cmdSave.Item(1).Enabled = False


        With tvwStaff
            .Sorted = False
            .Nodes.Clear()
            ' Every child is also added with key "1", so keys are not unique and the code finds
            ' children by index or by node reference.
            .Nodes.Add("1", "スタッフ一覧", 1, 1)
        End With


        strSQL = "select * from Staff"
        sqlCom.CommandText = strSQL
        Try
            pRS = sqlCom.ExecuteReader()
            If pRS.HasRows Then
                Do While pRS.Read()
                    ' Each row becomes a child with image 2 and selected image 0, in the order the
                    ' reader returns the rows.
                    tvwStaff.Nodes(0).Nodes.Add("1", pRS.Item("name"), 2, 0)
                Loop
            End If
        Catch ex As Exception
            Call DB_Error(ex.Message() + New System.Diagnostics.StackFrame(1).GetMethod().Name())
        Finally
            ' The reader is closed in Finally because sqlCom and pRS are reused by the next
            ' command, and a connection allows only one open reader.
            pRS.Close()
        End Try

        tvwStaff.Nodes(0).Expand()

        tvwStaff.SelectedNode = tvwStaff.Nodes(0)


    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Dispose()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click, mnuAdd.Click
        frmStaffName.Tag = "Add"
        frmStaffName.ShowDialog()
    End Sub

    Private Sub btnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange.Click, mnuChange.Click
        frmStaffName.Tag = "Change"
        frmStaffName.ShowDialog()
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click, mnuDel.Click

        ' Answering No leaves the tree and the save buttons unchanged.
        If MsgBox("「" + tvwStaff.SelectedNode.Text + "」を削除してもよろしいですか？", _
            CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo, MsgBoxStyle), "削除確認") = MsgBoxResult.No Then
            Exit Sub
        End If

        '削除

        '削除予定
        Call RemoveNode(tvwStaff.SelectedNode)

        'ノードのフォーカス移動
        Call buttonView(tvwStaff.SelectedNode)

        ' Marks the tree as changed so FormClosing asks about saving.
        _cmdSave(0).Enabled = True
        _cmdSave(1).Enabled = True
    End Sub

    Private Sub tvwStaff_NodeMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvwStaff.NodeMouseDoubleClick
        '各アイテムをダブルクリックした場合
        If tvwStaff.SelectedNode.Level <> 0 Then
            ' The root is skipped because buttonView disables changing it.
            Call btnChange_Click(btnChange, New System.EventArgs())
        End If
    End Sub

    '括弧が閉じられようとした時に閉じないようにしたい
    Private Sub tvwStaff_AfterCollapse(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwStaff.AfterCollapse
        With e.Node
            '第一階層の場合、閉じないようにする
            If .Level = 0 Then .Expand()
        End With
    End Sub

    Private Sub btnSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSort.Click
        '１段階目がスタッフ２段階目が名前

        If btnSort.Tag Then
            ' The direction flips on each click; while Tag is Nothing or False, the True branch
            ' runs and stores True for the next click.
            Call SortNode(tvwStaff.Nodes(0), False, 2, 0)
            btnSort.Tag = False
        Else
            Call SortNode(tvwStaff.Nodes(0), True, 2, 0)
            btnSort.Tag = True
        End If

        'ノードのフォーカス移動
        Call buttonView(tvwStaff.SelectedNode)


        _cmdSave(0).Enabled = True
        _cmdSave(1).Enabled = True

    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal eventSender As System.EventArgs) Handles _cmdSave_0.Click, _cmdSave_1.Click
        ' The Tag of the clicked button decides whether the form closes after saving; 0 closes it.
        Dim Index As Short = CShort(CType(sender, Button).Tag)
        Dim insFailed As Boolean = False

        ' Old rows are only flagged here. The inserts below do not set DelCh, so the final delete
        ' removes only rows that existed before this save.
        strSQL = "update Staff set DelCh = 1"
        sqlCom.CommandText = strSQL
        Try
            pRS = sqlCom.ExecuteReader()
        Catch ex As Exception
            Call DB_Error(ex.Message() + New System.Diagnostics.StackFrame(1).GetMethod().Name())
            ' If flagging fails, nothing has been inserted yet, so the handler stops before
            ' touching the table further.
            Exit Sub
        Finally
            pRS.Close()
        End Try

        With tvwStaff.Nodes(0)
            If .GetNodeCount(False) <> 0 Then
                For i As Integer = 0 To .GetNodeCount(False) - 1
                    ' The name is cut to its first 30 characters and passed through addSlashes
                    ' before it goes into the literal, so a 35-character name is stored as its
                    ' first 30.
                    strSQL = "insert into Staff (Name) " _
                    + "values(" _
                    + "'" + addSlashes(Strings.Left(.Nodes(i).Text, 30)) + "'" _
                    + ")"
                    sqlCom.CommandText = strSQL
                    Try
                        pRS = sqlCom.ExecuteReader()
                    Catch ex As Exception
                        ' The loop keeps inserting the remaining rows; the flag is checked once
                        ' after the loop.
                        insFailed = True
                        Call DB_Error(ex.Message() + New System.Diagnostics.StackFrame(1).GetMethod().Name())
                    Finally
                        pRS.Close()
                    End Try
                Next
            End If
        End With
        If insFailed Then
            ' Calls UndoInserts and skips the delete, so the rows flagged above are not removed.
            UndoInserts("Staff")
            Exit Sub
        End If


        '全て削除
        strSQL = "delete from Staff where DelCh = 1"
        sqlCom.CommandText = strSQL
        Try
            pRS = sqlCom.ExecuteReader()
        Catch ex As Exception
            Call DB_Error(ex.Message() + New System.Diagnostics.StackFrame(1).GetMethod().Name())
        Finally
            pRS.Close()
        End Try


        ' Only the second button is cleared, which marks the tree as saved so the Close below does
        ' not prompt again.
        _cmdSave(1).Enabled = False

        If Index = 0 Then
            Close()
        End If
    End Sub

    Private Sub frmStaffSet_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim intAnswer As Short

        If _cmdSave(1).Enabled Then
            ' Yes saves, No disposes the form, and any other answer cancels the close.
            intAnswer = MsgBox("スタッフが変更されています。保存しますか？", _
            CType(MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore + _
            MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, MsgBoxStyle), "保存確認")

            If intAnswer = MsgBoxResult.Yes Then
                ' Reuses the save handler with the first button as the sender.
                Call cmdSave_Click(_cmdSave(0), New System.EventArgs())
                Me.Close()
            ElseIf intAnswer = MsgBoxResult.No Then
                Me.Dispose()
            Else
                eventArgs.Cancel = True
            End If

        End If
    End Sub

    Private Sub btnUpDwon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click, btnDown.Click
        ' A Tag of 0 moves the node up; any other value moves it down.
        Dim Index As Short = CShort(CType(sender, Button).Tag)
        Dim prvNode As TreeNode = tvwStaff.SelectedNode
        Dim prvParentNode As TreeNode = tvwStaff.SelectedNode.Parent
        Dim dstNode As TreeNode

        With prvNode
            If Index = 0 Then
                ' At the first or last position the handler exits without marking a change.
                If prvNode IsNot prvParentNode.FirstNode Then
                    ' The move inserts a copy and then removes the original. For a node at index 3
                    ' moving up, the copy goes in at index 2 and the original shifts to 4 before
                    ' removal. Moving down, the copy goes in at 5 and ends at 4 once index 3 is
                    ' removed. Only the text and images are copied.
                    dstNode = prvParentNode.Nodes.Insert(.PrevNode.Index, "", .Text, 2, .SelectedImageIndex)
                Else
                    Exit Sub
                End If
            Else
                If prvNode IsNot prvParentNode.LastNode Then
                    dstNode = prvParentNode.Nodes.Insert(.NextNode.Index + 1, "", .Text, 2, .SelectedImageIndex)
                Else
                    Exit Sub
                End If

            End If
        End With

        ' The copy is selected before the original is removed, so the selection already rests on
        ' the copy.
        tvwStaff.SelectedNode = dstNode

        'ノードのフォーカス移動
        Call buttonView(dstNode)

        prvNode.Remove()

        _cmdSave(0).Enabled = True
        _cmdSave(1).Enabled = True

    End Sub


    'ノードのフォーカス移動
    Sub buttonView(ByVal nNode As TreeNode)

        ' At root level, changing, deleting and moving are disabled; sorting stays enabled at
        ' every level.
        If nNode.Level = tvwStaff.Nodes(0).Level Then
            btnChange.Enabled = False
            btnDel.Enabled = False
            btnUp.Enabled = False
            btnDown.Enabled = False
            btnSort.Enabled = True
            mnuChange.Enabled = False
            mnuDel.Enabled = False
        Else
            btnChange.Enabled = True
            btnDel.Enabled = True
            btnUp.Enabled = True
            btnDown.Enabled = True
            btnSort.Enabled = True
            mnuChange.Enabled = True
            mnuDel.Enabled = True
        End If
    End Sub

    Private Sub tvwStaff_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvwStaff.NodeMouseClick
        ' A right click does not change SelectedNode in a TreeView, so it is set here to make the
        ' menu commands act on the clicked node.
        tvwStaff.SelectedNode = e.Node
        Call buttonView(e.Node)
    End Sub
End Class
