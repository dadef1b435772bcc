' Runs a dialog that adds or renames a supplier under the first root node of frmOutSet.tvwStock,
' using the same flow as the income-item dialog. On OK, it rejects a duplicate name, appends a
' node or renames the selected one, and enables the two save buttons on frmOutSet. Tag "Add"
' selects add mode; any other Tag value means rename.
Option Strict Off
Option Explicit On
Friend Class frmStockName
	Inherits System.Windows.Forms.Form
	Private blnActivated As Boolean
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Dim myNode As TreeNode
		Dim TVW As TreeView
		
		TVW = frmOutSet.tvwStock
		For Each nodeItem As Object In TVW.Nodes.Item(0).Nodes
			If nodeItem.Text = txtStock.Text Then
				MsgBox("同一の仕入先名が既に存在します。", MsgBoxStyle.Exclamation, "仕入先名の重複")
				Exit Sub
			End If
		Next nodeItem
		
		If Me.Tag = "Add" Then
			With TVW.Nodes.Item(0)
				myNode = .Nodes.Add("1", txtStock.Text, 1, 1)
				.Expand()
				TVW.SelectedNode = myNode
			End With
		ElseIf Me.Tag = "Change" Then 
			TVW.SelectedNode.Text = txtStock.Text
		End If
		
		
		frmOutSet._cmdSave_0.Enabled = True
		frmOutSet._cmdSave_1.Enabled = True
		Me.Close()
		
	End Sub
	
	Private Sub frmStockName_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		If blnActivated Then Exit Sub
		blnActivated = True
		
		If Me.Tag = "Add" Then
			Me.Text = "仕入先の追加"
		Else
			Me.Text = "仕入先名称の変更"
			' Rename mode reads tvwStock.SelectedNode, so a node must already be selected.
			txtStock.Text = frmOutSet.tvwStock.SelectedNode.Text
			txtStock.SelectionStart = 0
			' These lines select the pre-filled name so that typing replaces it.
			txtStock.SelectionLength = 50
			cmdOK.Enabled = False
		End If
	End Sub
	
	Private Sub txtStock_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStock.TextChanged
		
		If txtStock.Text = "" Then
			cmdOK.Enabled = False
		Else
			cmdOK.Enabled = True
		End If
	End Sub
	
	Private Sub frmStockName_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		
	End Sub

	' Mono leaves the calling window disabled when a dialog disposes itself inside ShowDialog, so
	' the dialog is closed first and disposed here; the next opening starts empty.
	Private Sub frmStockName_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Me.Dispose()
	End Sub
End Class
