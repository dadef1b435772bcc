''' <summary>
''' Maintains three input-assistance lists: building entries, specific delivery destinations and
''' registered postal codes. Each list is one root node in its own TreeView, and Re_View loads them
''' from the Building, Sitei and Address tables. The move, sort and delete handlers change only the
''' building and destination trees in memory, then turn on both save buttons. cmdSave_Click writes
''' those two trees back in three steps: it flags every old row with DelCh = 1, inserts each child
''' node in tree order, then deletes the flagged rows. Every query uses the shared sqlCom command
''' and pRS reader, and each reader is closed in a Finally before the next command runs.
''' </summary>
Friend Class frmShienSet
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the two save buttons, filled in Load. Index 1 doubles as the unsaved-changes flag read
    ''' in FormClosing, because only a completed save turns it off again.
    ''' </summary>
    Private _cmdSave As New List(Of Button)
	Private Sub frmShienSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim objHelpProvider1 As New HelpProvider

		' HelpProvider の場所(プロパティ)を設定しておきます
		objHelpProvider1.HelpNamespace = HELP_FILE_NAME

		'入力支援設定ヘルプ関連付け
		objHelpProvider1.SetHelpNavigator(Me, HelpNavigator.Topic) ' この行は必要ありません。(省略時既定値)
		objHelpProvider1.SetShowHelp(Me, True)
		' Pressing F1 on this form opens this topic of the help file named above.
		objHelpProvider1.SetHelpKeyword(Me, "200_40_shi.htm")

        _cmdSave.Add(_cmdSave_0)
        _cmdSave.Add(_cmdSave_1)
        ' Both buttons start disabled because nothing has changed yet; FormClosing relies on
        ' _cmdSave(1) being off to close without asking.
        _cmdSave(0).Enabled = False
        _cmdSave(1).Enabled = False
		Call Re_View()
	End Sub
	
	'UPGRADE_NOTE: Load は新しいオブジェクト Me.Re_View に更新されました。 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
	Public Sub Re_View()


		' Each tree is rebuilt from scratch with a single root node. Roots and children are all
		' added under the same key "1", so the code reaches nodes by index rather than by key.
		tvwBuilding.Nodes.Clear()
		tvwSitei.Nodes.Clear()
		tvwAddress.Nodes.Clear()

		With tvwBuilding
            .Sorted = False
            .Nodes.Clear()
            .Nodes.Add("1", "マンション名等", 1, 1)
		End With
		With tvwSitei
            .Sorted = False
            .Nodes.Clear()
            .Nodes.Add("1", "特定配達先", 1, 1)
		End With
		With tvwAddress
            .Sorted = False
            .Nodes.Clear()
            .Nodes.Add("1", "登録済み郵便番号", 1, 1)
		End With

		Dim node As TreeNode
        ' strSQL, sqlCom and pRS are shared with the other methods, so each query sets CommandText
        ' just before it runs.
        strSQL = "SELECT * from Building"
        sqlCom.CommandText = strSQL
        Try
            pRS = sqlCom.ExecuteReader()
            If pRS.HasRows Then
                While pRS.Read
                    ' The display text joins Banchi and Banchi2, then adds the name in full-width
                    ' parentheses. For example, Banchi "1-2", Banchi2 "A" and Name "Sun" show as
                    ' 1-2A（Sun）. The Tag keeps the three fields tab-separated in the order Banchi,
                    ' Name, Banchi2, and cmdSave_Click splits them back into Item(0), Item(1) and
                    ' Item(2).
                    node = tvwBuilding.Nodes(0).Nodes.Add("1", pRS("Banchi") & pRS("Banchi2") & "（" & pRS("Name") & "）", 2, 0)
                    node.Tag = pRS("Banchi") & vbTab & pRS("Name") & vbTab & pRS("Banchi2")
                End While
            End If
        Catch ex As Exception
            ' StackFrame(1) names the calling method, which is appended to the message passed to
            ' DB_Error.
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name())
        Finally
            pRS.Close()
        End Try
        tvwBuilding.Nodes(0).Expand()

        strSQL = "SELECT * from Sitei"
        sqlCom.CommandText = strSQL
        Try
            pRS = sqlCom.ExecuteReader()
            If pRS.HasRows Then
                While pRS.Read
                    ' Destination entries carry only the name as node text and get no Tag, so the
                    ' save step reads Text instead.
                    tvwSitei.Nodes(0).Nodes.Add("1", pRS("Name"), 3, 0)
                End While
            End If
        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name())
        Finally
            pRS.Close()
        End Try

        ' The postal code tree is filled by its own query, so the same method can refresh it after
        ' the add-address dialog.
        Call ReloadAddress()

        tvwBuilding.Nodes(0).Expand()
        tvwSitei.Nodes(0).Expand()
        tvwAddress.Nodes(0).Expand()

        ' Each tree starts with its root selected, so handlers that read SelectedNode have a node
        ' to work on.
        tvwBuilding.SelectedNode = tvwBuilding.Nodes(0)
        tvwSitei.SelectedNode = tvwSitei.Nodes(0)
        tvwAddress.SelectedNode = tvwAddress.Nodes(0)

	End Sub
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub

	' Mono leaves the calling window disabled when a dialog disposes itself inside ShowDialog, so
	' the dialog is closed first and disposed here; the next opening starts empty.
	Private Sub frmShienSet_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Me.Dispose()
	End Sub

	Private Sub mnuAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAdd.Click, btnManAdd.Click
		' Tag tells the building dialog which mode to open in: "Add" here, "Change" in
		' mnuChange_Click.
		frmMenuBuilding.Tag = "Add"
		frmMenuBuilding.ShowDialog()
	End Sub

	Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmdSave_0.Click, _cmdSave_1.Click
		Dim intID As Short
        Dim Item() As String

		' The clicked button's Tag picks the behaviour: 0 closes the form after a full save, and
		' any other value keeps it open.
		intID = CType(CType(eventSender, System.Windows.Forms.Button).Tag, Short)

        Dim blnOK As Boolean = True
        strSQL = "update Building set DelCh = 1"
        sqlCom.CommandText = strSQL
        ' Each failed statement is passed to DB_Error. A failed insert removes this save's new
        ' rows and keeps the marked old ones, and any failure leaves Apply on.
        Try
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name())
            Exit Sub
        End Try

        With tvwBuilding.Nodes(0)
            ' Rows are inserted in child order, so the order set by moves and sorts is the order
            ' of insertion.
            If .GetNodeCount(False) <> 0 Then
                For i As Integer = 0 To .GetNodeCount(False) - 1
                    Item = Split(.Nodes.Item(i).Tag, vbTab)
                    strSQL = "insert into Building (Banchi,Name,Banchi2) values(@Banchi,@Name,@Banchi2)"
                    sqlCom.CommandText = strSQL
                    sqlCom.Parameters.Clear()
                    ' Each field is cut to its first 30 characters by Strings.Left, which returns
                    ' shorter strings unchanged.
                    AddTextParameter("@Banchi", Strings.Left(Item(0), 30))
                    AddTextParameter("@Name", Strings.Left(Item(1), 30))
                    AddTextParameter("@Banchi2", Strings.Left(Item(2), 30))
                    Try
                        sqlCom.ExecuteNonQuery()
                    Catch ex As Exception
                        DB_Error(ex.Message & New StackFrame(1).GetMethod.Name())
                        blnOK = False
                    Finally
                        ' Parameters are cleared after every attempt, so the next statement on the
                        ' shared sqlCom does not carry these values.
                        sqlCom.Parameters.Clear()
                    End Try
                Next
            End If
        End With
        If Not blnOK Then
            UndoInserts("Building")
            Exit Sub
        End If

        ' This delete runs only when every Building insert succeeded.
        strSQL = "delete from  Building where DelCh = 1"
        sqlCom.CommandText = strSQL
        Try
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name())
            Exit Sub
        End Try


        ' Destinations follow the same flag, insert and delete sequence, but only after the
        ' Building table has already been written. A failure from here on therefore leaves the new
        ' Building rows in place.
        strSQL = "update Sitei set DelCh = 1"
        sqlCom.CommandText = strSQL
        Try
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name())
            Exit Sub
        End Try

        With tvwSitei.Nodes(0)
            If .GetNodeCount(False) <> 0 Then
                For i As Integer = 0 To .GetNodeCount(False) - 1
                    Item = Split(.Nodes.Item(i).Tag, vbTab)
                    strSQL = "insert into Sitei (Name) values(@Name)"
                    sqlCom.CommandText = strSQL
                    sqlCom.Parameters.Clear()
                    ' The name comes from the node text, cut to 30 characters.
                    AddTextParameter("@Name", Strings.Left(.Nodes.Item(i).Text, 30))
                    Try
                        sqlCom.ExecuteNonQuery()
                    Catch ex As Exception
                        DB_Error(ex.Message & New StackFrame(1).GetMethod.Name())
                        blnOK = False
                    Finally
                        sqlCom.Parameters.Clear()
                    End Try
                Next
            End If
        End With
        If Not blnOK Then
            UndoInserts("Sitei")
            Exit Sub
        End If

        strSQL = "delete from Sitei where DelCh = 1"
        sqlCom.CommandText = strSQL
        Try
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name())
            Exit Sub
        End Try

        ' Only the Apply button is turned off; FormClosing reads this state as nothing left to
        ' save.
        _cmdSave(1).Enabled = False

		' Tag 0 closes the form once both tables are written.
		If intID = 0 Then Me.Close()
	End Sub

	''' <summary>
	''' Builds the parameter through sqlCom.CreateParameter, so it matches the shared command's
	''' provider, then appends it. Callers clear the collection before and after each statement.
	''' </summary>
	Private Sub AddTextParameter(ByVal name As String, ByVal value As String)
		Dim param = sqlCom.CreateParameter()
		param.ParameterName = name
		param.Value = value
		sqlCom.Parameters.Add(param)
	End Sub

	Private Sub mnuSiteiAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSiteiAdd.Click, btnSiteiAdd.Click
		frmMenuSiteiName.Tag = "Add"
		' Unlike the change path, which uses ShowDialog, this opens the dialog modeless with Show,
		' so this form stays usable while it is open.
		frmMenuSiteiName.Show()
	End Sub

	Private Sub frmShienSet_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim intTmp As Short
		
		' Asks only when Apply is on. Yes runs cmdSave_Click as if _cmdSave(0) were clicked, then
		' closes again; No disposes without saving; Cancel keeps the form open.
		If _cmdSave(1).Enabled Then
			intTmp = MsgBox("設定内容が変更されています。保存しますか？", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNoCancel Or MsgBoxStyle.DefaultButton1, "保存確認")
            If intTmp = MsgBoxResult.Yes Then
                ' If the save fails, Apply stays on, so the Close below raises FormClosing again
                ' and the question is shown again.
                cmdSave_Click(_cmdSave(0), New EventArgs)
                Me.Close()
            ElseIf intTmp = MsgBoxResult.No Then
                Me.Dispose()
            Else
                eventArgs.Cancel = True
            End If
		End If
	End Sub


	Private Sub buttonView(ByVal nNode As TreeNode)

		' Selecting the root, which is the list heading, disables change, delete and move because
		' they need an entry. Sort stays on in both cases because it works on the root's children.
		If nNode.Level = tvwBuilding.Nodes(0).Level Then
			btnManChange.Enabled = False
			btnManDel.Enabled = False
			btnManUp.Enabled = False
			btnManDown.Enabled = False
			btnManSort.Enabled = True
			mnuChange.Enabled = False
			mnuDel.Enabled = False
		Else
			btnManChange.Enabled = True
			btnManDel.Enabled = True
			btnManUp.Enabled = True
			btnManDown.Enabled = True
			btnManSort.Enabled = True
			mnuChange.Enabled = True
			mnuDel.Enabled = True
		End If
	End Sub

	Private Sub buttonViewSitei(ByVal nNode As TreeNode)

		If nNode.Level = tvwSitei.Nodes(0).Level Then
			btnSiteiChange.Enabled = False
			btnSiteiDel.Enabled = False
			btnSiteiUp.Enabled = False
			btnSiteiDown.Enabled = False
			btnSiteiSort.Enabled = True
			mnuSiteiChange.Enabled = False
			mnuSiteiDel.Enabled = False
		Else
			btnSiteiChange.Enabled = True
			btnSiteiDel.Enabled = True
			btnSiteiUp.Enabled = True
			btnSiteiDown.Enabled = True
			btnSiteiSort.Enabled = True
			mnuSiteiChange.Enabled = True
			mnuSiteiDel.Enabled = True
		End If
	End Sub

    Public Sub buttonViewAddress(ByVal nNode As TreeNode)

        ' Only deletion depends on the selection here; adding a postal code is always allowed.
        If nNode.Level = tvwAddress.Nodes(0).Level Then
            btnAddressDel.Enabled = False
            mnuAddressDel.Enabled = False
        Else
            btnAddressDel.Enabled = True
            mnuAddressDel.Enabled = True
        End If
    End Sub

	Private Sub tvwBuilding_NodeMouseClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvwBuilding.NodeMouseClick
		tvwBuilding.SelectedNode = eventArgs.Node
        buttonView(eventArgs.Node)
    End Sub

	Private Sub tvwSitei_NodeMouseClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvwSitei.NodeMouseClick
		tvwSitei.SelectedNode = eventArgs.Node
		buttonViewSitei(eventArgs.Node)
	End Sub


	Private Sub btnManUp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnManDown.Click, btnManUp.Click
		Dim intID As Short
        Dim currentNode As TreeNode
		Dim newNode As TreeNode
		
		' Tag 0 means move up; any other value moves down.
		intID = CType(CType(eventSender, System.Windows.Forms.Button).Tag, Short)
		
		currentNode = tvwBuilding.SelectedNode
		newNode = tvwBuilding.SelectedNode.Parent
		
		' Moves by copying: a new node with the same text, selected image and Tag is inserted, and
		' the old node is removed at the end. For example, with A, B, C and B selected, moving up
		' inserts at A's index 0, giving B', A, B, C, then removing B leaves B', A, C. Moving down
		' inserts at C's index + 1 = 3, giving A, B, C, B', then A, C, B'.
		With currentNode
			If intID = 0 Then
				' The first-position check compares the node itself, so an entry whose text
				' matches the first entry's can still move.
				If currentNode IsNot newNode.FirstNode Then
					' 上に移動
					newNode = newNode.Nodes.Insert(.PrevNode.Index, "", .Text, 2, .SelectedImageIndex)
					newNode.Tag = currentNode.Tag
				Else
					Exit Sub
				End If
			Else
				If currentNode IsNot newNode.LastNode Then
					' 下に移動
					newNode = newNode.Nodes.Insert(.NextNode.Index + 1, "", .Text, 2, .SelectedImageIndex)
					newNode.Tag = currentNode.Tag
				Else
					Exit Sub
				End If
			End If
		End With
		tvwBuilding.SelectedNode = newNode
        buttonView(newNode)
		
		' The original is removed only after the copy has been selected, so the selection stays on
		' the moved entry.
		currentNode.Remove()
        ' 設定保存ボタンを Enabled に
        _cmdSave(0).Enabled = True
        _cmdSave(1).Enabled = True
	End Sub

	Private Sub btnSiteiUp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnSiteiDown.Click, btnSiteiUp.Click
		Dim intID As Short
        Dim currentNode As TreeNode
		Dim newNode As TreeNode
		
		' Uses the same copy-and-remove move as btnManUp_Click, with image index 3 for destination
		' entries.
		intID = CType(CType(eventSender, System.Windows.Forms.Button).Tag, Short)
		
		currentNode = tvwSitei.SelectedNode
		newNode = tvwSitei.SelectedNode.Parent
		
		With currentNode
			If intID = 0 Then
				If currentNode IsNot newNode.FirstNode Then
					' 上に移動
					newNode = newNode.Nodes.Insert(.PrevNode.Index, "", .Text, 3, .SelectedImageIndex)
					newNode.Tag = currentNode.Tag
				Else
					Exit Sub
				End If
			Else
				If currentNode IsNot newNode.LastNode Then
					' 下に移動
					newNode = newNode.Nodes.Insert(.NextNode.Index + 1, "", .Text, 3, .SelectedImageIndex)
					newNode.Tag = currentNode.Tag
				Else
					Exit Sub
				End If
			End If
		End With
		tvwSitei.SelectedNode = newNode
        buttonViewSitei(newNode)
		
		currentNode.Remove()
        ' 設定保存ボタンを Enabled に
        _cmdSave(0).Enabled = True
        _cmdSave(1).Enabled = True
	End Sub

	
	Private Sub mnuChange_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuChange.Click, btnManChange.Click
		frmMenuBuilding.Tag = "Change"
		frmMenuBuilding.ShowDialog()
	End Sub
	
	Private Sub mnuSiteiChange_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSiteiChange.Click, btnSiteiChange.Click
		frmMenuSiteiName.Tag = "Change"
		frmMenuSiteiName.ShowDialog()
	End Sub

	
	Private Sub mnuDel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDel.Click, btnManDel.Click
		' Answering No leaves the tree unchanged; the Sitei and Building tables change only when a
		' save writes the trees back.
		If MsgBox("「" & tvwBuilding.SelectedNode.Text & "」を削除してもよろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "削除確認") = MsgBoxResult.No Then Exit Sub
		RemoveNode(tvwBuilding.SelectedNode)
        ' buttonView reads whichever node the tree selects after the removal.
        buttonView(tvwBuilding.SelectedNode)
        ' 設定保存ボタンを Enabled に
        _cmdSave(0).Enabled = True
        _cmdSave(1).Enabled = True
	End Sub
	
	Private Sub mnuSiteiDel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSiteiDel.Click, btnSiteiDel.Click
		' Works like mnuDel_Click, but on the destination tree.
		If MsgBox("「" & tvwSitei.SelectedNode.Text & "」を削除してもよろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "削除確認") = MsgBoxResult.No Then Exit Sub
		RemoveNode(tvwSitei.SelectedNode)
		buttonViewSitei(tvwSitei.SelectedNode)
        ' 設定保存ボタンを Enabled に
        _cmdSave(0).Enabled = True
        _cmdSave(1).Enabled = True
	End Sub


	Private Sub btnManSort_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnManSort.Click
		' The button's Tag holds the last direction, so repeated clicks alternate between SortNode
		' with True and with False. A Tag that is still Nothing counts as False, so the first
		' click then passes True.
		If btnManSort.Tag Then
			SortNode(tvwBuilding.Nodes(0), False, 2, 0)
            btnManSort.Tag = False
        Else
            SortNode(tvwBuilding.Nodes(0), True, 2, 0)
            btnManSort.Tag = True
        End If
        buttonView(tvwBuilding.SelectedNode)
        ' 設定保存ボタンを Enabled に
        _cmdSave(0).Enabled = True
        _cmdSave(1).Enabled = True
    End Sub


    Private Sub btnSiteiSort_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnSiteiSort.Click
        ' Same alternating sort as btnManSort_Click, on the destination tree with image index 3.
        If btnSiteiSort.Tag Then
            SortNode(tvwSitei.Nodes(0), False, 3, 0)
            btnSiteiSort.Tag = False
        Else
            SortNode(tvwSitei.Nodes(0), True, 3, 0)
            btnSiteiSort.Tag = True
        End If
        buttonViewSitei(tvwSitei.SelectedNode)
        ' 設定保存ボタンを Enabled に
        _cmdSave(0).Enabled = True
        _cmdSave(1).Enabled = True
    End Sub


    Private Sub tvwBuilding_NodeMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvwBuilding.NodeMouseDoubleClick
        ' Level is non-zero only for entries, so double-clicking the root does nothing.
        If tvwBuilding.SelectedNode.Level Then
            mnuChange_Click(btnManChange, New EventArgs)
        End If
    End Sub


    Private Sub tvwSitei_NodeMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvwSitei.NodeMouseDoubleClick
        If tvwSitei.SelectedNode.Level Then
            mnuSiteiChange_Click(btnSiteiChange, New EventArgs)
        End If
    End Sub

	Private Sub tvwBuilding_AfterCollapse(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwBuilding.AfterCollapse
		Dim node As TreeNode
		node = e.Node
		' Keeps the root expanded: a collapse of the root is undone at once, so its entries stay
		' visible.
		If node.Level = 0 Then node.Expand()
	End Sub

	Private Sub tvwSitei_AfterCollapse(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwSitei.AfterCollapse
		Dim node As TreeNode
		node = e.Node
		' Same as tvwBuilding_AfterCollapse, for the destination tree.
		If node.Level = 0 Then node.Expand()
	End Sub
	
	Private Sub tvwAddress_AfterCollapse(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwAddress.AfterCollapse
		Dim node As TreeNode
		node = e.Node
		' Same as tvwBuilding_AfterCollapse, for the postal code tree.
		If node.Level = 0 Then node.Expand()
	End Sub

    Private Sub _cmdSave_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ' Reloads only the postal code tree from the database.
    Friend Sub ReloadAddress()
        ' Clears only the entries under the root, keeping the root node itself.
        tvwAddress.Nodes(0).Nodes.Clear()
        strSQL = "SELECT Zip from Address ORDER BY Zip"
        sqlCom.CommandText = strSQL
        Try
            pRS = sqlCom.ExecuteReader()
            If pRS.HasRows Then
                While pRS.Read
                    ' Each Zip is shown as its first three characters, a hyphen, then the next
                    ' four; for example, 1234567 shows as 123-4567. A value shorter than seven
                    ' characters makes Substring throw, which ends in the Catch and stops the
                    ' loop.
                    tvwAddress.Nodes(0).Nodes.Add("1", pRS(0).Substring(0, 3) & "-" & pRS(0).Substring(3, 4), 4, 0)
                End While
            End If
        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name())
        Finally
            pRS.Close()
        End Try
        tvwAddress.Nodes(0).Expand()
        tvwAddress.SelectedNode = tvwAddress.Nodes(0)
    End Sub

	Private Sub mnuAddressAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAddressAdd.Click, btnAddressAdd.Click
		frmShienSetAddress.ShowDialog()
		' Only the postal code tree is reloaded from the database, so unsaved moves, sorts or
		' deletions in the building and destination trees are kept.
		Call ReloadAddress()
        ' 設定保存ボタンを Enabled に
        _cmdSave(0).Enabled = True
        _cmdSave(1).Enabled = True
	End Sub
	
	Private Sub tvwAddress_NodeMouseClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvwAddress.NodeMouseClick

        tvwAddress.SelectedNode = eventArgs.Node
		buttonViewAddress(eventArgs.Node)
	End Sub

    Private Sub tvwBuilding_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwBuilding.AfterSelect

    End Sub

    Private Sub mnuAddressDel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAddressDel.Click, btnAddressDel.Click
        ' The delete dialog is modal, and this handler changes neither the postal code tree nor
        ' the save buttons.
        frmShienSetAddressDel.ShowDialog()
    End Sub


    Private Sub mnuBuildingImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBuildingImport.Click
        ' マンション名データインポートダイアログ表示
        frmBuildingImport.ShowDialog()
    End Sub

    Private Sub mnuBuildingExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBuildingExport.Click

        ' 出力するcsvファイル名の取得
        Dim sfd As New SaveFileDialog()

        ' ダイアログのタイトルを指定する
        sfd.Title = "マンション名等データの書き出し"
        ' デフォルトの表示名にファイル名を指定する
        sfd.FileName = "Building.csv"
        ' 初期フォルダにデータフォルダを指定する
        sfd.InitialDirectory = pstrDataPath
        ' [ファイルの種類]に表示される選択肢を指定する
        sfd.Filter = "csvﾌｧｲﾙ (*.csv)|*.csv|すべてのﾌｧｲﾙ (*.*)|*.*"
        ' Index 1 is the first filter, so csv files are listed by default.
        sfd.FilterIndex = 1
        ' ダイアログを閉じる前に現在のディレクトリを復元するようにする
        sfd.RestoreDirectory = True
        ' Turned off so a new file name can be typed and accepted.
        sfd.CheckFileExists = False
        ' ダイアログを表示する
        If Not sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            sfd.Dispose()   ' リソース解放
            ' Any result other than OK cancels without touching any file.
            Exit Sub        ' OKボタン以外が押されたら何もしないで戻る
        End If


        Dim fileno As Short
        ' This local strSQL hides the shared field of the same name, so the export query text is
        ' not left in the shared field.
        Dim strSQL As String
        Dim blnOK As Boolean = True

        ' FreeFile returns the next unused file number for the FileOpen, WriteLine and FileClose
        ' calls below.
        fileno = FreeFile()

        ' 書き込み用ファイルのオープン
        Try
            ' OpenMode.Output creates the chosen file or overwrites an existing one.
            FileOpen(fileno, sfd.FileName, OpenMode.Output)
        Catch ex As Exception
            MsgBox("エクスポートファイル書き込みエラー", MsgBoxStyle.Exclamation)
            Exit Sub
        Finally
            ' The dialog is disposed on both paths, after its FileName has been read.
            sfd.Dispose()   ' リソース解放
        End Try

        strSQL = "select Name,Banchi,Banchi2 from Building"
        sqlCom.CommandText = strSQL
        Try
            pRS = sqlCom.ExecuteReader()

            If pRS.HasRows Then
                While pRS.Read
                    ' WriteLine writes one record per line with the values comma-separated and
                    ' strings quoted, in the order Name, Banchi, Banchi2. A null Banchi2 is
                    ' written as Banchi.
                    WriteLine(fileno, pRS("Name"), pRS("Banchi"), IIf(IsDBNull(pRS("Banchi2")), pRS("Banchi"), pRS("Banchi2")))
                End While
            End If
        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name())
            blnOK = False
        Finally
            pRS.Close()
        End Try

        ' The file is closed even when the query failed, and the completion message is shown only
        ' when it did not fail.
        FileClose(fileno)

        If blnOK Then MsgBox("エクスポートが完了しました。", MsgBoxStyle.Information, "完了")
    End Sub
End Class
