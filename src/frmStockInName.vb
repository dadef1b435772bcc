' Runs a small dialog that adds or renames an income item in the root level of frmOutInSet.tvwIn.
' The form's Tag chooses the mode: "Add" appends a node, while any other value pre-fills the text
' box from the tree's selected node. On OK, the name is checked against the root's children, the
' tree is updated, and both save buttons on frmOutInSet are enabled. The dialog then closes and
' disposes itself.
Option Strict Off
Option Explicit On
Friend Class frmStockInName
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Activated fires every time the dialog regains focus, so this flag limits the setup to the
	''' first activation.
	''' </summary>
	Private blnActivated As Boolean
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Dim myNode As TreeNode
		Dim TVW As TreeView
		
		TVW = frmOutInSet.tvwIn
		' Names are matched by exact text against each direct child of the first root node.
		For Each nodeItem As Object In TVW.Nodes.Item(0).Nodes
			If nodeItem.Text = txtStock.Text Then
				MsgBox("同一の入金項目名が既に存在します。", MsgBoxStyle.Exclamation, "入金項目名の重複")
				Exit Sub
			End If
		Next nodeItem
		
		If Me.Tag = "Add" Then
			With TVW.Nodes.Item(0)
				' Each added node gets the key "1" and image index 1 for both its normal and
				' selected image.
				myNode = .Nodes.Add("1", txtStock.Text, 1, 1)
				.Expand()
				TVW.SelectedNode = myNode
			End With
		ElseIf Me.Tag = "Change" Then 
			TVW.SelectedNode.Text = txtStock.Text
		End If
		
		
		frmOutInSet._cmdSave_0.Enabled = True
		frmOutInSet._cmdSave_1.Enabled = True
		Me.Close()
		
	End Sub
	
	Private Sub frmStockInName_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		
		If blnActivated Then Exit Sub
		blnActivated = True
		
		If Me.Tag = "Add" Then
			Me.Text = "入金項目の追加"
		Else
			Me.Text = "入金項目の変更"
			' This branch requires a selected node in tvwIn; otherwise SelectedNode is Nothing.
			txtStock.Text = frmOutInSet.tvwIn.SelectedNode.Text
			txtStock.SelectionStart = 0
			txtStock.SelectionLength = 50
			' Setting the text above raises TextChanged, which enables OK, so OK is disabled again
			' here until the user edits the name.
			cmdOK.Enabled = False
		End If
	End Sub
	
	Private Sub txtStock_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStock.TextChanged
		
		' An empty box keeps OK off, which prevents blank names.
		If txtStock.Text = "" Then
			cmdOK.Enabled = False
		Else
			cmdOK.Enabled = True
		End If
	End Sub
	
	Private Sub frmStockInName_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		
	End Sub

	' Mono leaves the calling window disabled when a dialog disposes itself inside ShowDialog, so
	' the dialog is closed first and disposed here; the next opening starts empty.
	Private Sub frmStockInName_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Me.Dispose()
	End Sub
End Class
