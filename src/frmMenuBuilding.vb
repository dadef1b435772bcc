Option Strict Off
Option Explicit On
Friend Class frmMenuBuilding
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Makes the Activated handler load its fields only on the first activation; FormClosed resets
	''' it so the next opening loads them again.
	''' </summary>
	Private blnActivated As Boolean
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Dim tvw As System.Windows.Forms.TreeView
		Dim twNode, nodeBuilding As System.Windows.Forms.TreeNode
		Dim objNode As Object
		Dim sep() As String
		tvw = My.Forms.frmShienSet.tvwBuilding
		Dim strAddress, strBanchi As String
		' Address and banchi are converted to half-width before they go into the node text and
		' tag, so stored values stay consistent.
		strAddress = StrConv(Me.txtAddress.Text, VbStrConv.Narrow)
		strBanchi = StrConv(Me.txtBanchi.Text, VbStrConv.Narrow)
		
		If Me.Tag = "Add" Then
			' The duplicate check compares the building name with field 1 of each child node's
			' tab-separated tag and skips tags with fewer than two fields; choosing Cancel leaves
			' without adding anything.
			For Each objNode In tvw.Nodes(0).Nodes
				sep = Split(objNode.tag, vbTab)
				If UBound(sep) >= 1 Then
					If sep(1) = Me.txtBuilding.Text Then
						If MsgBox("同一の名称で既に登録されています。登録してもよろしいですか？", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question, "マンション名等の重複") = MsgBoxResult.Cancel Then Exit Sub
					End If
				End If
			Next objNode
		End If
		
		If Me.Tag = "Add" Then
			twNode = tvw.Nodes(0)
			nodeBuilding = twNode.Nodes.Add("1", strAddress & strBanchi & "（" & Me.txtBuilding.Text & "）", 2, 0)
			' Tag layout is address, building, banchi; the Activated handler reads these fields
			' back by the same positions.
			nodeBuilding.Tag = strAddress & vbTab & Me.txtBuilding.Text & vbTab & strBanchi
			twNode.Expand()
			'同時に選択
			tvw.SelectedNode = nodeBuilding
		ElseIf Me.Tag = "Change" Then 
			'変更処理
			tvw.SelectedNode.Text = strAddress & strBanchi & "（" & Me.txtBuilding.Text & "）"
			tvw.SelectedNode.Tag = strAddress & vbTab & Me.txtBuilding.Text & vbTab & strBanchi
		End If
		
		' Turns on both save buttons on the parent form so the changed tree can be saved.
		My.Forms.frmShienSet._cmdSave_0.Enabled = True
		My.Forms.frmShienSet._cmdSave_1.Enabled = True
		
		Me.Close()
	End Sub
	
	
	Private Sub frmMenuBuilding_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		If blnActivated Then Exit Sub
		blnActivated = True
		If Me.Tag = "Add" Then
			Me.Text = "マンション名等の追加"
		Else
			Me.Text = "マンション名等の変更"
			Dim sep() As String
			' Change mode needs a node to be selected in tvwBuilding.
			sep = Split(My.Forms.frmShienSet.tvwBuilding.SelectedNode.Tag, vbTab)
			Me.txtAddress.Text = sep(0)
			Me.txtBuilding.Text = sep(1)
			
			' A tag with only two fields has no sep(2); the exception is caught and the banchi box
			' is cleared.
			Try 
				Me.txtBanchi.Text = sep(2)
			Catch ex As Exception
				Me.txtBanchi.Text = Nothing
			End Try
			
			Me.txtBuilding.SelectionStart = 0
			Me.txtBuilding.SelectionLength = Len(Me.txtBuilding.Text)
			' Filling the boxes above fires TextChanged, which enables OK, so OK is disabled again
			' here until the user edits something.
			Me.cmdOK.Enabled = False
		End If
	End Sub
	
	Private Sub txtBuilding_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBanchi.TextChanged, txtBuilding.TextChanged, txtAddress.TextChanged
		' In VB an empty string equals Nothing, so OK needs both building and address; banchi is
		' optional.
		If txtBuilding.Text = Nothing Or txtAddress.Text = Nothing Then
			Me.cmdOK.Enabled = False
		Else
			Me.cmdOK.Enabled = True
		End If
	End Sub

	Private Sub frmMenuBuilding_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		blnActivated = False
	End Sub
End Class
