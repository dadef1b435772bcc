''' <summary>
''' Dialog that adds or renames a child of the first root node in frmShienSet.tvwSitei, with the
''' mode taken from Tag ("Add" or "Change"). On OK, a name equal to any existing child is rejected.
''' Otherwise the node is added or renamed, both save buttons on frmShienSet are enabled, and the
''' dialog closes. blnActivated limits setup to one run per showing, and FormClosed clears it.
''' </summary>
Friend Class frmMenuSiteiName
    Inherits System.Windows.Forms.Form
    Private blnActivated As Boolean

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Dim myRoot As TreeNode
        Dim myNode As TreeNode

        With frmShienSet.tvwSitei

            '重複チェック
            For Each subNode1 In .Nodes(0).Nodes
                ' Exact text match against every child; in change mode this includes the selected
                ' node itself.
                If subNode1.Text = txtSiteiName.Text Then
                    MsgBox("同一の特定配達先が既に存在します。", MsgBoxStyle.Exclamation, "特定配達先の重複")
                    Exit Sub
                End If
            Next subNode1

            If Me.Tag = "Add" Then
                myRoot = .Nodes(0)
                ' Key "1" is reused for every added node; image index 3, selected image index 0.
                myNode = myRoot.Nodes.Add("1", txtSiteiName.Text, 3, 0)
                myRoot.Expand()
                .SelectedNode = myNode
            ElseIf Me.Tag = "Change" Then
                .SelectedNode.Text = txtSiteiName.Text
            End If
        End With

        '変更済みとする
        frmShienSet._cmdSave_0.Enabled = True
        frmShienSet._cmdSave_1.Enabled = True
        Me.Close()


    End Sub

    Private Sub frmMenuSiteiName_Activated(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        If blnActivated Then Exit Sub
        blnActivated = True

        ' Runs on the first activation of each showing, so in change mode the user's edits stay;
        ' any Tag but "Add" needs a selected node.
        If Me.Tag = "Add" Then  '新規追加
            Me.Text = "特定配達先の追加"
        Else                    '既存項目の変更
            Me.Text = "特定配達先の変更"
            txtSiteiName.Text = frmShienSet.tvwSitei.SelectedNode.Text
            txtSiteiName.SelectionStart = 0
            ' Selects the loaded name so that typing replaces it.
            txtSiteiName.SelectionLength = 50
            ' OK stays disabled until TextChanged fires with a non-empty name.
            cmdOK.Enabled = False

        End If

    End Sub

    Private Sub txtSiteiName_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSiteiName.TextChanged

        ' Only the empty string is refused; a name of spaces passes.
        If txtSiteiName.Text = "" Then
            cmdOK.Enabled = False
        Else
            cmdOK.Enabled = True
        End If

    End Sub

    Private Sub frmMenuSiteiName_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        blnActivated = False
    End Sub
End Class
