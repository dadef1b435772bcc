' Lets the user edit the point value in frmCust.txtPoint: the dialog loads the current value,
' allows OK only for non-empty text, and writes it back only if IsNumeric accepts it.
Partial Friend Class frmPointChange

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        ' Closes without writing anything back to frmCust.
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        If IsNumeric(txtPoint.Text) = False Then
            MsgBox("数字以外は入力できません。", MsgBoxStyle.Exclamation, "数字以外が入力されました")
            Exit Sub
        End If

        'メインフォームのテキストに値を入力
        frmCust.txtPoint.Text = txtPoint.Text
        Me.Close()
    End Sub

    Private Sub frmPointChange_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'メインフォームの値が入っているときは取り込む
        txtPoint.Text = frmCust.txtPoint.Text
    End Sub

    Private Sub txtPoint_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPoint.TextChanged
        'ポイントが入っていないときは変更ボタンを押せないようにする
        If txtPoint.Text = vbNullString Then
            cmdOK.Enabled = False
        Else
            cmdOK.Enabled = True
        End If

        End Sub
End Class
