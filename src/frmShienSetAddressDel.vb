''' <summary>
''' Deletes rows from the Address table for the postal code selected in frmShienSet's address tree,
''' then refreshes that form. A registry setting chooses the match: an exact code, or every code
''' that starts with the same first three characters. The form reads the "ZIP" setting on load to
''' preset the option buttons, writes it whenever they are clicked, and reads it again on execution
''' to pick the query.
''' </summary>
Public Class frmShienSetAddressDel

    Private Sub frmShienSetAddressDel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If GetSetting("Deli_taro", "SHIEN", "ZIP", 0) = 0 Then
            Me.optZip_0.Checked = True
        Else
            Me.optZip_1.Checked = True
        End If

    End Sub

    'キャンセル
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    '実行
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        Dim strZip As String
        If GetSetting("Deli_taro", "SHIEN", "ZIP", 0) = 0 Then
            ' Hyphens are removed so node text such as "123-4567" matches a stored "1234567".
            strZip = Replace(frmShienSet.tvwAddress.SelectedNode.Text, "-", Nothing)
            strSQL = "DELETE FROM Address where Zip = '" & Replace(strZip, "'", "''") & "'"
        Else
            ' Only the first three characters are kept, so the LIKE pattern removes every code
            ' with that prefix; the node text must be at least three characters long.
            strZip = frmShienSet.tvwAddress.SelectedNode.Text.Substring(0, 3)
            strSQL = "DELETE FROM Address where Zip LIKE '" & Replace(strZip, "'", "''") & "%'"
        End If

        ' The query is built before confirmation but runs only afterwards, so Cancel leaves the
        ' table unchanged.
        If MsgBox(strZip & " で登録されている地名を削除してもよろしいですか？", MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        sqlCom.CommandText = strSQL
        Try
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception
            DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
            Exit Sub
        End Try

        ' The selection moves to the first root node, and the list is redisplayed from there.
        frmShienSet.tvwAddress.SelectedNode = frmShienSet.tvwAddress.Nodes(0)
        Call frmShienSet.buttonViewAddress(frmShienSet.tvwAddress.SelectedNode)        '一覧再表示
        MsgBox("削除が完了しました", MsgBoxStyle.Information)
        ' The save buttons on frmShienSet are enabled only after a successful delete.
        frmShienSet._cmdSave_0.Enabled = True : frmShienSet._cmdSave_1.Enabled = True
        frmShienSet.ReloadAddress()

        Me.Close()
    End Sub

    ''' <summary>
    ''' MyBase.Click is also handled, so clicking the form itself re-saves the current choice.
    ''' </summary>
    Private Sub optZip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click, optZip_0.Click, optZip_1.Click
        If optZip_0.Checked Then
            SaveSetting("Deli_taro", "SHIEN", "ZIP", 0)
        Else
            SaveSetting("Deli_taro", "SHIEN", "ZIP", 1)
        End If
    End Sub
End Class
