Option Strict Off
Option Explicit On
''' <summary>
''' A settings form that edits two lists of names kept in the Stock table, with rows of sType 1
''' shown under the single root of tvwStock and rows of sType 2 under the single root of tvwKeihi.
''' Re_View fills both trees from the table. Add and Change hand off to the modal frmStockName and
''' frmKeihiName dialogs. Delete, move and sort edit only the trees and enable the two save buttons,
''' and the Enabled state of _cmdSave(1) serves as the unsaved-changes flag. cmdSave_Click writes
''' the trees back by marking the old rows, inserting the current children in tree order, then
''' deleting the marked rows. FormClosing asks to save while that flag is set.
''' </summary>
Friend Class frmOutSet
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Filled in Load in the order _cmdSave_0 then _cmdSave_1, so each index matches the button's
    ''' Tag as read in cmdSave_Click; index 0 saves and closes, index 1 only saves.
    ''' </summary>
    Private _cmdSave As New List(Of Button)
	
    ''' <summary>
    ''' Rebuilds both trees from scratch on every call, so any edits in the trees that have not been
    ''' saved are discarded; rows whose sType is neither 1 nor 2 are skipped.
    ''' </summary>
    Public Sub Re_View()
        With tvwStock
            .Sorted = False
            .Nodes.Clear()
            .Nodes.Add("1", "仕入先", 0, 0)
        End With

        With tvwKeihi
            .Sorted = False
            .Nodes.Clear()
            .Nodes.Add("1", "経費項目", 0, 0)
        End With

        strSQL = "select * from Stock"
        sqlCom.CommandText = strSQL

        Try
            pRS = sqlCom.ExecuteReader
            If pRS.HasRows Then
                Do While pRS.Read
                    If pRS("sType") = 1 Then
                        With tvwStock.Nodes.Item(0).Nodes
                            ' Every child gets the same key "1" and image 1 (the root uses image
                            ' 0), so children are told apart by position, never by key; Tag keeps
                            ' the name as read from the table.
                            Dim ndeX As TreeNode = .Add("1", pRS.Item("Name"), 1, 1)
                            ndeX.Tag = pRS.Item("Name")
                        End With
                    ElseIf pRS("sType") = 2 Then
                        With tvwKeihi.Nodes.Item(0).Nodes
                            Dim ndeX As TreeNode = .Add("1", pRS.Item("Name"), 1, 1)
                            ndeX.Tag = pRS.Item("Name")
                        End With
                    End If
                Loop
            End If

        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)

        Finally
            ' Closing the reader in Finally releases it on both the normal and the error path,
            ' before sqlCom is used again.
            pRS.Close()
        End Try

        ' Expanding and selecting each root leaves SelectedNode set, which the delete, move and
        ' double-click handlers read without a null check.
        tvwStock.Nodes.Item(0).Expand()
        tvwStock.SelectedNode = tvwStock.Nodes.Item(0)

        tvwKeihi.Nodes.Item(0).Expand()
        tvwKeihi.SelectedNode = tvwKeihi.Nodes.Item(0)

    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()

    End Sub
	
	''' <summary>
	''' The sender's Tag gives Idx, where 0 means close after saving. The save runs in three steps:
	''' mark every existing row, insert the current tree, then delete only the marked rows.
	''' </summary>
	Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmdSave_0.Click, _cmdSave_1.Click
		Dim Idx As Short = eventSender.Tag
		Dim sttX As TreeNode
		Dim KeiX As TreeNode
		Dim ii As Integer ' カウンタ
		Dim insFailed As Boolean = False
		
		' If marking fails, nothing has been inserted yet, so the method stops with the table
		' untouched.
		strSQL = "update Stock set DelCh = 1 where sType=1 or sType=2"
		sqlCom.CommandText = strSQL
		
		Try 
			sqlCom.ExecuteNonQuery()
			
		Catch ex As Exception 
			DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
			Exit Sub
		End Try
		
		' 仕入先
		sttX = tvwStock.Nodes.Item(0)
		If sttX.GetNodeCount(False) <> 0 Then
			For ii = 0 To sttX.GetNodeCount(False) - 1
				' Each name is cut to its first 20 characters and passed through addSlashes before
				' being placed inside the quoted SQL literal. Rows go in in tree order, so the
				' tree's order is what the table receives.
				strSQL = "insert into Stock (Name,sType) values('" & addSlashes(Strings.Left(sttX.Nodes.Item(ii).Text, 20)) & "',1)"
				sqlCom.CommandText = strSQL
				
				Try 
					sqlCom.ExecuteNonQuery()
					
				Catch ex As Exception 
					' The loop keeps going after a failed insert so that every error is reported,
					' and the flag stops the delete step later.
					insFailed = True
					DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
				End Try
				
			Next 
		End If

		' 経費項目
		KeiX = tvwKeihi.Nodes.Item(0)
		If KeiX.GetNodeCount(False) <> 0 Then
			For ii = 0 To KeiX.GetNodeCount(False) - 1
				strSQL = "insert into Stock (Name,sType) values('" & addSlashes(Strings.Left(KeiX.Nodes.Item(ii).Text, 20)) & "',2)"
				sqlCom.CommandText = strSQL
				
				Try 
					sqlCom.ExecuteNonQuery()
					
				Catch ex As Exception 
					insFailed = True
					DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
				End Try
				
			Next 
		End If
		If insFailed Then
			' On any insert failure the method returns before the delete step, so this call never
			' removes the rows it marked, and _cmdSave(1) stays enabled.
			UndoInserts("Stock", "sType=1 or sType=2")
			Exit Sub
		End If

		' Only rows marked in the first step match DelCh = 1, so the rows just inserted are kept.
		strSQL = "delete from Stock where DelCh = 1"
		sqlCom.CommandText = strSQL
		
		Try 
			sqlCom.ExecuteNonQuery()
			
		Catch ex As Exception 
			DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
		End Try
        ' Clearing this flag means the closing prompt will not appear again; _cmdSave(0) keeps its
        ' current state.
        _cmdSave(1).Enabled = False
		
		' 閉じる
		If (Idx = 0) Then
			Me.Close()
		End If
	End Sub
	
	Private Sub frmOutSet_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' ヘルプ対応
		Dim obj As New HelpProvider
		' HelpProvider ties F1 on this form to the topic given by the keyword below.
		obj.HelpNamespace = HELP_FILE_NAME
		
		obj.SetHelpNavigator(Me, HelpNavigator.Topic)
		obj.SetShowHelp(Me, True)
		obj.SetHelpKeyword(Me, "350_30_set.htm#out")
		
        _cmdSave.Add(_cmdSave_0)
        _cmdSave.Add(_cmdSave_1)
		' 適用, OKボタンは初期段階では使用不能にする
        _cmdSave(0).Enabled = False
        _cmdSave(1).Enabled = False
		
		Me.Re_View()
	End Sub
	
	Private Sub frmOutSet_FormClosing(ByVal eventSender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		' The decision is kept in a local and written back to e.Cancel at the end; only the Cancel
		' choice sets it to True.
		Dim Cancel As Boolean = e.Cancel
		
		Dim Msg As Short
		
        If _cmdSave(1).Enabled = True Then
			Msg = MsgBox("出金項目が変更されています。保存しますか？", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Exclamation, "保存確認")
			
			' 保存
			If Msg = MsgBoxResult.Yes Then 
                ' Passing _cmdSave(0) as the sender makes Idx 0 inside cmdSave_Click, which takes
                ' its close path after saving.
                cmdSave_Click(_cmdSave(0), New System.EventArgs())
				Me.Close()

				' 閉じる
			ElseIf Msg = MsgBoxResult.No Then 
				' アンロードします。
				Me.Dispose()

			Else
				' アンロードを中止します。
				Cancel = True
			End If
		End If
		
		e.Cancel = Cancel
	End Sub
	
	
	' ノードのコラップス時に何もさせない
	Private Sub tvwKeihi_AfterCollapse(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles tvwKeihi.AfterCollapse
		Dim nNode As TreeNode = eventArgs.Node
		
		' Only the root (Level 0) is re-expanded, so collapsing it has no visible effect and its
		' children stay in view.
		If nNode.Level = 0 Then
			nNode.Expand()
		End If
	End Sub
	
	Private Sub tvwStock_AfterCollapse(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles tvwStock.AfterCollapse
		Dim nNode As TreeNode = eventArgs.Node
		
		If nNode.Level = 0 Then
			nNode.Expand()
		End If
	End Sub

    Private Sub btnStockAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStockAdd.Click, mnuStockAdd.Click
        ' The Tag string tells the shared dialog which mode to open in; ShowDialog blocks until
        ' the dialog closes.
        frmStockName.Tag = "Add"
        frmStockName.ShowDialog()
    End Sub

    Private Sub btnStockChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStockChange.Click, mnuStockChange.Click
        frmStockName.Tag = "Change"
        frmStockName.ShowDialog()

    End Sub

    Private Sub btnStockDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStockDel.Click, mnuStockDel.Click
        Dim Rc As Short

        ' Only an explicit No aborts; the YesNo style offers no other way out.
        Rc = MsgBox("「" & tvwStock.SelectedNode.Text & "」を削除してもよろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "削除確認")


        If Rc = MsgBoxResult.No Then
            Exit Sub
        End If
        RemoveNode(tvwStock.SelectedNode)
        ' Button states are refreshed from whatever node is selected after the removal, and the
        ' edit then marks the form as changed.
        buttonViewStock(tvwStock.SelectedNode)
        _cmdSave(0).Enabled = True
        _cmdSave(1).Enabled = True

    End Sub

    Private Sub btnKeihiAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeihiAdd.Click, mnuKeihiAdd.Click
        frmKeihiName.Tag = "Add"
        frmKeihiName.ShowDialog()
    End Sub

    Private Sub btnKeihiChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeihiChange.Click, mnuKeihiChange.Click
        frmKeihiName.Tag = "Change"
        frmKeihiName.ShowDialog()
    End Sub

    Private Sub btnKeihiDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeihiDel.Click, mnuKeihiDel.Click
        Dim Rc As Short

        Rc = MsgBox("「" & tvwKeihi.SelectedNode.Text & "」を削除してもよろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "削除確認")


        If Rc = MsgBoxResult.No Then
            Exit Sub
        End If
        RemoveNode(tvwKeihi.SelectedNode)
        buttonViewKeihi(tvwKeihi.SelectedNode)
        _cmdSave(0).Enabled = True
        _cmdSave(1).Enabled = True

    End Sub

	''' <summary>
	''' Idx 0 (from the button's Tag) moves the selected node up, and any other value moves it down.
	''' The move inserts a copy and removes the original; only Text and image indexes are copied,
	''' not Tag. Example with children A,B,C and B selected: up inserts at A's index 0, giving
	''' B',A,B,C, and then removing B gives B',A,C. Down inserts at C's index + 1 = 3, giving
	''' A,B,C,B', and then removing B gives A,C,B'.
	''' </summary>
	Private Sub btnStockUpDwon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStockDown.Click, btnStockUp.Click
		Dim Idx As Short = CType(sender, System.Windows.Forms.Button).Tag, nNode As TreeNode, pNode As TreeNode
		
		Dim PrevNode As TreeNode
		Dim NextNode As TreeNode

        Dim selNode As TreeNode = tvwStock.SelectedNode
        pNode = tvwStock.SelectedNode.Parent
        PrevNode = selNode
		NextNode = selNode

		
		If Idx = 0 Then
            ' The first child cannot move up and the last cannot move down, so those cases leave
            ' the tree unchanged and the form unflagged.
            If selNode IsNot pNode.FirstNode Then
                nNode = pNode.Nodes.Insert(PrevNode.PrevNode.Index, "", PrevNode.Text, 1, PrevNode.SelectedImageIndex)
            Else
                Exit Sub
            End If
        Else
            If selNode IsNot pNode.LastNode Then
                nNode = pNode.Nodes.Insert(NextNode.NextNode.Index + 1, "", NextNode.Text, 1, NextNode.SelectedImageIndex)
            Else
                Exit Sub
            End If
        End If

		' The copy is selected before the original is removed, so the selection stays on the moved
		' item.
		tvwStock.SelectedNode = nNode
        buttonViewStock(nNode)

        NextNode = Nothing
        selNode.Remove()
        _cmdSave(0).Enabled = True
        _cmdSave(1).Enabled = True
		
	End Sub

    ''' <summary>
    ''' Same copy-and-remove move as btnStockUpDwon_Click, applied to tvwKeihi.
    ''' </summary>
    Private Sub btnKeihiUpDwon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeihiDown.Click, btnKeihiUp.Click
        Dim Idx As Short = CType(sender, System.Windows.Forms.Button).Tag
        Dim nNode As TreeNode
        Dim pNode As TreeNode

        Dim PrevNode As TreeNode
        Dim NextNode As TreeNode

        Dim selNode As TreeNode = tvwKeihi.SelectedNode
        pNode = tvwKeihi.SelectedNode.Parent
        PrevNode = selNode
        NextNode = selNode


        If Idx = 0 Then
            If selNode IsNot pNode.FirstNode Then
                nNode = pNode.Nodes.Insert(PrevNode.PrevNode.Index, "", PrevNode.Text, 1, PrevNode.SelectedImageIndex)
            Else
                Exit Sub
            End If
        Else
            If selNode IsNot pNode.LastNode Then
                nNode = pNode.Nodes.Insert(NextNode.NextNode.Index + 1, "", NextNode.Text, 1, NextNode.SelectedImageIndex)
            Else
                Exit Sub
            End If
        End If

        tvwKeihi.SelectedNode = nNode
        buttonViewKeihi(nNode)

        NextNode = Nothing
        selNode.Remove()
        _cmdSave(0).Enabled = True
        _cmdSave(1).Enabled = True

    End Sub

    Private Sub tvwStock_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvwStock.NodeMouseClick
        tvwStock.SelectedNode = e.Node
        buttonViewStock(e.Node)
    End Sub

    Public Sub buttonViewStock(ByVal nNode As TreeNode)
        ' Comparing with the root's level disables Change, Delete, Up and Down when the root is
        ' selected, because those actions need a child node; Sort stays enabled in both cases.
        If nNode.Level = tvwStock.Nodes.Item(0).Level Then
            btnStockChange.Enabled = False
            btnStockDel.Enabled = False
            btnStockUp.Enabled = False
            btnStockDown.Enabled = False
            btnStockSort.Enabled = True
            mnuStockChange.Enabled = False
            mnuStockDel.Enabled = False
        Else
            btnStockChange.Enabled = True
            btnStockDel.Enabled = True
            btnStockUp.Enabled = True
            btnStockDown.Enabled = True
            btnStockSort.Enabled = True
            mnuStockChange.Enabled = True
            mnuStockDel.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Setting SelectedNode here on any mouse button keeps the selection in step with what the
    ''' other handlers read.
    ''' </summary>
    Private Sub tvwKeihi_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvwKeihi.NodeMouseClick
        tvwKeihi.SelectedNode = e.Node
        buttonViewKeihi(e.Node)
    End Sub

    Public Sub buttonViewKeihi(ByVal nNode As TreeNode)
        ' Same enabling rule as buttonViewStock, applied to the tvwKeihi buttons and menu items.
        If nNode.Level = tvwKeihi.Nodes.Item(0).Level Then
            btnKeihiChange.Enabled = False
            btnKeihiDel.Enabled = False
            btnKeihiUp.Enabled = False
            btnKeihiDown.Enabled = False
            btnKeihiSort.Enabled = True
            mnuKeihiChange.Enabled = False
            mnuKeihiDel.Enabled = False
        Else
            btnKeihiChange.Enabled = True
            btnKeihiDel.Enabled = True
            btnKeihiUp.Enabled = True
            btnKeihiDown.Enabled = True
            btnKeihiSort.Enabled = True
            mnuKeihiChange.Enabled = True
            mnuKeihiDel.Enabled = True
        End If
    End Sub
	
    Private Sub tvwStock_NodeMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvwStock.NodeMouseDoubleClick
        ' ルート以外は
        If tvwStock.SelectedNode.Level <> 0 Then
            ' Double-clicking a child works like the Change button; the root (Level 0) is ignored.
            btnStockChange_Click(btnStockChange, New System.EventArgs())
        End If
    End Sub

    Private Sub tvwKeihi_NodeMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvwKeihi.NodeMouseDoubleClick
        ' ルート以外は
        If tvwKeihi.SelectedNode.Level <> 0 Then
            btnKeihiChange_Click(btnKeihiChange, New System.EventArgs())
        End If
    End Sub
	
	Private Sub btnStockSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStockSort.Click
		' Tag holds the direction of the last sort, and each click reverses it. Under Option
		' Strict Off an unset Tag (Nothing) converts to False, so in that case the first click
		' passes True.
		If btnStockSort.Tag Then
			SortNode(tvwStock.Nodes(0), False, 1, 1)
			btnStockSort.Tag = False
		Else
			SortNode(tvwStock.Nodes(0), True, 1, 1)
			btnStockSort.Tag = True
		End If
		
		buttonViewStock(tvwStock.SelectedNode)
		_cmdSave(0).Enabled = True
		_cmdSave(1).Enabled = True
	End Sub

    ''' <summary>
    ''' Same alternating sort as btnStockSort_Click, applied to the tvwKeihi root.
    ''' </summary>
    Private Sub btnKeihiSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeihiSort.Click
        If btnKeihiSort.Tag Then
            SortNode(tvwKeihi.Nodes(0), False, 1, 1)
            btnKeihiSort.Tag = False
        Else
            SortNode(tvwKeihi.Nodes(0), True, 1, 1)
            btnKeihiSort.Tag = True
        End If

        buttonViewKeihi(tvwKeihi.SelectedNode)
        _cmdSave(0).Enabled = True
        _cmdSave(1).Enabled = True
    End Sub
End Class
