''' <summary>
''' A dialog that names an expense entry in frmOutSet's tree, either adding a child under the first
''' root node or renaming the selected node. The caller sets Tag to "Add" or "Change" before showing
''' it, and Activated reads that Tag to set up the form.
''' </summary>
Friend Class frmKeihiName
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Activated fires whenever the window regains focus, so this flag limits setup to the first
	''' activation.
	''' </summary>
	Private blnActivated As Boolean
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Dim i As Object
		Dim p, s As TreeNode
		
		With frmOutSet.tvwKeihi
			' Only the first root's children are checked, by exact text, so renaming a node to its
			' current name is also rejected.
			For	Each i In .Nodes.Item(0).Nodes
				If i.Text = txtKeihi.Text Then
					MsgBox("同一の経費名称が既に存在します。", MsgBoxStyle.Exclamation, "経費名称の重複")
					Exit Sub
				End If
			Next 
			
			If Me.Tag = "Add" Then
				
				p = .Nodes.Item(0)
				
				s = p.Nodes.Add("1", txtKeihi.Text, 1, 1)
				p.Expand()
				
				.SelectedNode = s
				
			ElseIf Me.Tag = "Change" Then 
				.SelectedNode.Text = txtKeihi.Text
			End If
			
		End With
		
		' Any accepted add or rename enables both save buttons.
		frmOutSet._cmdSave_0.Enabled = True
		frmOutSet._cmdSave_1.Enabled = True
		
		Me.Close()
	End Sub
	
	Private Sub frmKeihiName_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		If blnActivated Then Exit Sub
		blnActivated = True
		
		If Me.Tag = "Add" Then
			Me.Text = "経費名称の追加"
		Else
			Me.Text = "経費名称の変更"
			txtKeihi.Text = frmOutSet.tvwKeihi.SelectedNode.Text
			txtKeihi.SelectionStart = 0
			txtKeihi.SelectionLength = 50
			' In Change mode, OK stays off until the text is edited.
			cmdOK.Enabled = False
		End If
	End Sub
	
	
	Private Sub txtkeihi_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKeihi.TextChanged
		
		If txtKeihi.Text = "" Then
			cmdOK.Enabled = False
		Else
			cmdOK.Enabled = True
		End If
	End Sub
	
    Private Sub frmKeihiName_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

	' Mono leaves the calling window disabled when a dialog disposes itself inside ShowDialog, so
	' the dialog is closed first and disposed here; the next opening starts empty.
	Private Sub frmKeihiName_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Me.Dispose()
	End Sub
End Class
