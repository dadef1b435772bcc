' Adds a staff name to frmStaffSet's tvwStaff tree, or renames its selected node, depending on
' whether Tag is "Add" or "Change". Names are checked against the children of the tree's first
' root node before anything changes. On success, both of frmStaffSet's save buttons are enabled.
' Tag must be set before the form is shown, since Activated reads it once.
Option Strict Off
Option Explicit On
Friend Class frmStaffName
	Inherits System.Windows.Forms.Form
	Private blnActivated As Boolean
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Dim i As Object
		Dim p, s As TreeNode
		
		With frmStaffSet.tvwStaff
			For	Each i In .Nodes.Item(0).Nodes
				If i.Text = txtStaff.Text Then
					MsgBox("同一のスタッフ名が既に存在します。", MsgBoxStyle.Exclamation, "スタッフ名の重複")
					Exit Sub
				End If
			Next 
			
			If Me.Tag = "Add" Then
				
				p = .Nodes.Item(0)
				
				' frmStaffSet shows staff nodes with image 2, and image 0 while selected.
				s = p.Nodes.Add("1", txtStaff.Text, 2, 0)
				p.Expand()
				
				.SelectedNode = s
				
			ElseIf Me.Tag = "Change" Then 
				.SelectedNode.Text = txtStaff.Text
			End If
			
		End With
		
		' Either path has changed the tree, so saving becomes possible.
		frmStaffSet._cmdSave_0.Enabled = True
		frmStaffSet._cmdSave_1.Enabled = True
		
		Me.Close()
	End Sub
	
	Private Sub frmStaffName_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		' Setup runs only on the first activation, so coming back from the duplicate-name message
		' box keeps the typed text.
		If blnActivated Then Exit Sub
		blnActivated = True
		
		If Me.Tag = "Add" Then
			Me.Text = "スタッフの追加"
		Else
			Me.Text = "スタッフ名の変更"
			txtStaff.Text = frmStaffSet.tvwStaff.SelectedNode.Text
			txtStaff.SelectionStart = 0
			txtStaff.SelectionLength = 50
			' Setting the text above fires TextChanged, which enables OK, so it is turned off
			' again here until the name is edited.
			cmdOK.Enabled = False
		End If
	End Sub
	
	Private Sub txtStaff_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtStaff.TextChanged
		
		If txtStaff.Text = "" Then
			cmdOK.Enabled = False
		Else
			cmdOK.Enabled = True
		End If
	End Sub

	' Mono leaves the calling window disabled when a dialog disposes itself inside ShowDialog, so
	' the dialog is closed first and disposed here; the next opening starts empty.
	Private Sub frmStaffName_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Me.Dispose()
	End Sub
End Class
