Option Strict Off
Option Explicit On
Friend Class frmMenuGroup
	Inherits System.Windows.Forms.Form

	Private blnActivated As Boolean

	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub

	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		
		With frmMenuSet.tvwMenu
			' The selected group is compared too, so renaming it to its own name counts as a
			' duplicate.
			For Each n As Object In .Nodes(0).Nodes
				If n.Text = txtGroup.Text Then
					MsgBox("同一名のグループが既に存在します。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "グループ名の重複")
					Exit Sub
				End If
			Next 
			
			If Me.Tag = "Add" Then
				' Index + 1 puts the new group right after the selection. Mono's Insert refuses an
				' index past the end (with the root selected on an empty menu), where .NET adds at
				' the end, so the index is capped at the count.
				Dim n As Windows.Forms.TreeNode = .Nodes(0).Nodes.Insert(Math.Min(.SelectedNode.Index + 1, .Nodes(0).Nodes.Count), "", Me.txtGroup.Text, 2, 3)
				n.Expand()
				.SelectedNode = n
			ElseIf Me.Tag = "Change" Then 
				.SelectedNode.Text = txtGroup.Text
			End If
			
			frmMenuSet._cmdSave_0.Enabled = True
			frmMenuSet._cmdSave_1.Enabled = True
			
			Me.Close()

		End With
		
	End Sub
	
	Private Sub frmMenuGroup_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		If blnActivated Then Exit Sub
		blnActivated = True
		If Me.Tag = "Add" Then
			Me.Text = "グループの追加"
		Else
			Me.Text = "グループ名の変更"
			Me.txtGroup.Text = frmMenuSet.tvwMenu.SelectedNode.Text
			Me.txtGroup.SelectionStart = 0
			Me.txtGroup.SelectionLength = 50
			' Setting the text fired TextChanged and enabled OK, so it is disabled again and an
			' unchanged name can't be submitted.
			Me.cmdOK.Enabled = False
		End If
	End Sub
	
	Private Sub txtGroup_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtGroup.TextChanged
        If txtGroup.Text = "" Then
            cmdOK.Enabled = False
        Else
            cmdOK.Enabled = True
        End If
	End Sub

	' Mono leaves the calling window disabled when a dialog disposes itself inside ShowDialog, so
	' the dialog is closed first and disposed here; the next opening starts empty.
	Private Sub frmMenuGroup_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Me.Dispose()
	End Sub
End Class
