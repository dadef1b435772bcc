Friend Class frmMenuSubName
    Inherits System.Windows.Forms.Form

    Private blnActivated As Boolean

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Dim myRoot As TreeNode
        Dim myNode As TreeNode
        ' Needs a root node in tvwSub; only its direct children are checked for duplicates and
        ' added to.
        With frmMenuSet.tvwSub

            '重複チェック
            For Each subNode1 In .Nodes(0).Nodes
                ' Exact text match; the node being renamed is compared too, so an unchanged name
                ' is refused.
                If subNode1.Text = txtSubName.Text Then
                    MsgBox("同一の補助項目が既に存在します。", MsgBoxStyle.Exclamation, "補助項目名の重複")
                    Exit Sub
                End If
            Next subNode1

            ' A Tag other than "Add" or "Change" leaves the tree untouched but still enables
            ' saving.
            If Me.Tag = "Add" Then
                myRoot = .Nodes(0)
                ' Every added node gets key "1"; image 5 shows normally, image 0 while selected.
                myNode = myRoot.Nodes.Add("1", txtSubName.Text, 5, 0)
                myRoot.Expand()
                .SelectedNode = myNode
            ElseIf Me.Tag = "Change" Then
                .SelectedNode.Text = txtSubName.Text
            End If
        End With

        '変更済みとする
        frmMenuSet._cmdSave_0.Enabled = True
        frmMenuSet._cmdSave_1.Enabled = True
        Me.Close()
    End Sub

    Private Sub frmMenuSubName_Activated(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated

        ' Runs on the first activation of each showing, loading the name in change mode; any Tag
        ' but "Add" needs a selected node.
        If blnActivated Then Exit Sub
        blnActivated = True
        If Me.Tag = "Add" Then  '新規追加
            Me.Text = "補助項目の追加"
        Else                    '既存項目の変更
            Me.Text = "補助項目の変更"
            txtSubName.Text = frmMenuSet.tvwSub.SelectedNode.Text
            txtSubName.SelectionStart = 0
            txtSubName.SelectionLength = 50
            ' Must follow the text assignment, whose TextChanged event enables OK.
            cmdOK.Enabled = False
        End If

    End Sub

    Private Sub txtSubname_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSubName.TextChanged

        ' Only an empty string disables OK; a name of spaces passes.
        If txtSubName.Text = "" Then
            cmdOK.Enabled = False
        Else
            cmdOK.Enabled = True
        End If

    End Sub

    Private Sub frmMenuSubName_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ' Mono leaves the calling window disabled when a dialog disposes itself inside ShowDialog, so
    ' the dialog is closed first and disposed here; the next opening starts empty.
    Private Sub frmMenuSubName_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
End Class
