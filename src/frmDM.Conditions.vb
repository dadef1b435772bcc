' Manages a customer-selection screen: check boxes and radio buttons turn their matching inputs on
' or off, Validating handlers keep focus on a box until it holds an acceptable number, and "all"
' boxes set or clear a fixed range of sibling boxes. Several handlers are shared by a group of
' controls and pick their branch from the sender's Tag, read as a Short, so each control's Tag
' must hold its index. Re_View removes a row from dgvList, and the two buttons at the end put the
' selected row's ID into CurrentID before showing frmCust modally.
Imports System.Data.SqlClient


Partial Class frmDM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Removes the first dgvList row whose column 1 value equals the number in Me.Tag, then clears
    ''' Tag so a second call removes nothing. An empty Tag leaves the grid unchanged.
    ''' </summary>
    Public Sub Re_View()
        Dim iX As Integer

        For iX = 0 To Me.dgvList.Rows.Count - 1

            If (Me.Tag <> "") Then

                If Int(CDbl(dgvList(1, iX).Value) = CDbl(Me.Tag)) Then
                    dgvList.Rows.RemoveAt(iX)
                    Me.Tag = ""
                    ' Leaving straight after RemoveAt matters because the row count the loop was
                    ' given is now one too high and the later rows have moved up a place.
                    Exit Sub
                End If

            End If
        Next iX
    End Sub
#Region "会員登録"
    Private Sub txtID_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtID.Validating
        ' An empty box passes, so the ID may be left blank. Only text that IsNumeric rejects
        ' cancels the focus change and shows the message.
        If txtID.Text = "" Then
            e.Cancel = False
        ElseIf Not IsNumeric(txtID.Text) Then
            '数字以外が入力された場合
            e.Cancel = True
            MsgBox("数字以外は入力できません。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "数字以外が入力されました")
        End If
    End Sub
    '郵送未選択時
    Private Sub optEtc_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _optEtc_1.CheckedChanged, _optEtc_0.CheckedChanged
        ' _optEtc_0 switches to entry by ID: the ID box is on and every other criterion is off.
        ' The other option reverses this, but each dependent input follows its own check box
        ' rather than simply being turned on.
        If Me._optEtc_0.Checked Then
            '会員番号を入力する
            Me._lblEtc_0.Enabled = True
            Me.txtID.Enabled = True

            Me._chkEtc_0.Enabled = False
            Me._chkEtc_1.Enabled = False
            Me._chkEtc_2.Enabled = False
            Me._optSex_0.Enabled = False
            Me._optSex_1.Enabled = False
            Me.txtAddress.Enabled = False
            Me.cboBirth.Enabled = False
            Me.lblBirth.Enabled = False
        Else
            Me._lblEtc_0.Enabled = False
            Me.txtID.Enabled = False
            Me._chkEtc_0.Enabled = True
            Me._chkEtc_1.Enabled = True
            Me._chkEtc_2.Enabled = True


            ' The sex options, the birth-date inputs and the address box follow their own check
            ' boxes' current state, so returning to this mode brings back the earlier choices.
            If Me._chkEtc_0.CheckState = CheckState.Checked Then
                Me._optSex_0.Enabled = True
                Me._optSex_1.Enabled = True
            Else
                Me._optSex_0.Enabled = False
                Me._optSex_1.Enabled = False
            End If

            Me.cboBirth.Enabled = (Me._chkEtc_1.CheckState = CheckState.Checked)
            Me.lblBirth.Enabled = (Me._chkEtc_1.CheckState = CheckState.Checked)

            If Me._chkEtc_2.CheckState = CheckState.Checked Then
                '住所を入力する必要あり
                Me.txtAddress.Enabled = True
            Else
                Me.txtAddress.Enabled = False
            End If
        End If
    End Sub
    Private Sub chkEtc_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _chkEtc_2.CheckedChanged, _chkEtc_1.CheckedChanged, _chkEtc_0.CheckedChanged
        ' Tag 0, 1 and 2 pick the sex options, the birth-date inputs and the address box. A check
        ' box with any other Tag changes nothing.
        Select Case CShort((CType(sender, CheckBox).Tag))
            Case 0   '性別
                If Me._chkEtc(0).CheckState = CheckState.Checked Then
                    Me._optSex_0.Enabled = True
                    Me._optSex_1.Enabled = True
                Else
                    Me._optSex_0.Enabled = False
                    Me._optSex_1.Enabled = False
                End If
            Case 1   '生年月日
                If Me._chkEtc(1).CheckState = CheckState.Checked Then
                    '生年月日を入力する必要あり
                    Me.cboBirth.Enabled = True
                    Me.lblBirth.Enabled = True

                Else
                    Me.cboBirth.Enabled = False
                    Me.lblBirth.Enabled = False
                End If
            Case 2   '住所
                If Me._chkEtc(2).CheckState = CheckState.Checked Then
                    '住所を入力する必要あり
                    Me.txtAddress.Enabled = True

                Else
                    Me.txtAddress.Enabled = False
                End If
        End Select

    End Sub
#End Region

#Region "ダイレクトメールの世界"
    Private Sub chkCon_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _chkCon_0.CheckedChanged, _chkCon_1.CheckedChanged, _chkCon_2.CheckedChanged
        Dim blnEnable As Boolean
        ' The Tag is both the index into _chkCon and the Select Case key. For example, Tag 1 reads
        ' _chkCon(1) and turns dtpLast and cboLast on or off together.
        Dim sng As Short = CShort((CType(sender, CheckBox).Tag))

        ' blnEnable is True only for CheckState.Checked, so an Indeterminate box disables its
        ' inputs just as Unchecked does.
        blnEnable = IIf(Me._chkCon(sng).CheckState = CheckState.Checked, True, False)

        Select Case sng
            Case 0   '初回来店日
                Me.dtpFirst.Enabled = blnEnable
                Me.cboFirst.Enabled = blnEnable
            Case 1   '最終来店日
                Me.dtpLast.Enabled = blnEnable
                Me.cboLast.Enabled = blnEnable
            Case 2   '来店回数
                Me.cboKaisu.Enabled = blnEnable
                Me.cboNum.Enabled = blnEnable
        End Select

    End Sub
    Private Sub chkRank_CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _chkRank_0.CheckedChanged, _chkRank_1.CheckedChanged, _chkRank_2.CheckedChanged, _chkRank_3.CheckedChanged, _chkRank_4.CheckedChanged, _chkRank_5.CheckedChanged, _chkRank_6.CheckedChanged
        Dim Sng As Short = CShort((CType(sender, CheckBox).Tag))

        ' Only the box tagged 6 acts, copying its state onto boxes 0 to 5. Setting those boxes
        ' raises this handler again with Tags 0 to 5, and those calls do nothing, so there is no
        ' loop.
        If Sng = 6 Then    'すべてをクリック
            Dim iX As Integer
            If Me._chkRank(6).CheckState = CheckState.Checked Then
                For iX = 0 To 5
                    Me._chkRank(iX).CheckState = CheckState.Checked
                Next iX
            Else
                For iX = 0 To 5
                    Me._chkRank(iX).CheckState = CheckState.Unchecked
                Next iX


            End If
        End If


    End Sub
    Private Sub chkIDO_CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _chkIDO_0.CheckedChanged, _chkIDO_1.CheckedChanged, _chkIDO_2.CheckedChanged, _chkIDO_3.CheckedChanged, _chkIDO_4.CheckedChanged, _chkIDO_5.CheckedChanged, _chkIDO_6.CheckedChanged, _chkIDO_7.CheckedChanged, _chkIDO_8.CheckedChanged, _chkIDO_9.CheckedChanged, _chkIDO_10.CheckedChanged, _chkIDO_11.CheckedChanged
        Dim Sng As Short = CShort((CType(sender, CheckBox).Tag))

        ' The twelve boxes form two groups, each with its own "all" box: Tag 5 drives boxes 0 to 4
        ' and Tag 11 drives boxes 6 to 10. Ticking box 11, for example, checks 6, 7, 8, 9 and 10.
        If Sng = 5 Then    'すべてをクリック
            Dim iX As Integer
            If Me._chkIdo(5).CheckState = CheckState.Checked Then
                For iX = 0 To 4
                    Me._chkIdo(iX).CheckState = CheckState.Checked
                Next iX
            Else
                For iX = 0 To 4
                    Me._chkIdo(iX).CheckState = CheckState.Unchecked
                Next iX
            End If
        ElseIf Sng = 11 Then '以降
            Dim iX As Integer
            If Me._chkIdo(11).CheckState = CheckState.Checked Then
                For iX = 6 To 10
                    Me._chkIdo(iX).CheckState = CheckState.Checked
                Next iX
            Else
                For iX = 6 To 10
                    Me._chkIdo(iX).CheckState = CheckState.Unchecked
                Next iX
            End If
        End If

    End Sub
#End Region

#Region "再来日が未来店の者をひかかるところなんで内かい処理"
    Private Sub chkRank_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _chkRank_0.CheckStateChanged, _chkRank_1.CheckStateChanged, _chkRank_2.CheckStateChanged, _chkRank_3.CheckStateChanged, _chkRank_4.CheckStateChanged, _chkRank_5.CheckStateChanged, _chkRank_6.CheckStateChanged


    End Sub
    Private Sub optRank_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _optRank_0.CheckedChanged, _optRank_1.CheckedChanged
        ' The two options choose which set of check boxes is live. With _optRank_0 checked only
        ' the seven _chkRank boxes can be used, otherwise only the twelve _chkIDO boxes can, and
        ' the boxes keep their checked state while disabled.
        If Me._optRank_0.Checked Then   '履歴から作成
            Me._chkRank_0.Enabled = True
            Me._chkRank_1.Enabled = True
            Me._chkRank_2.Enabled = True
            Me._chkRank_3.Enabled = True
            Me._chkRank_4.Enabled = True
            Me._chkRank_5.Enabled = True
            Me._chkRank_6.Enabled = True

            Me._chkIDO_0.Enabled = False
            Me._chkIDO_1.Enabled = False
            Me._chkIDO_2.Enabled = False
            Me._chkIDO_3.Enabled = False
            Me._chkIDO_4.Enabled = False
            Me._chkIDO_5.Enabled = False
            Me._chkIDO_6.Enabled = False
            Me._chkIDO_7.Enabled = False
            Me._chkIDO_8.Enabled = False
            Me._chkIDO_9.Enabled = False
            Me._chkIDO_10.Enabled = False
            Me._chkIDO_11.Enabled = False


        Else '移動指数で制御
            Me._chkRank_0.Enabled = False
            Me._chkRank_1.Enabled = False
            Me._chkRank_2.Enabled = False
            Me._chkRank_3.Enabled = False
            Me._chkRank_4.Enabled = False
            Me._chkRank_5.Enabled = False
            Me._chkRank_6.Enabled = False

            Me._chkIDO_0.Enabled = True
            Me._chkIDO_1.Enabled = True
            Me._chkIDO_2.Enabled = True
            Me._chkIDO_3.Enabled = True
            Me._chkIDO_4.Enabled = True
            Me._chkIDO_5.Enabled = True
            Me._chkIDO_6.Enabled = True
            Me._chkIDO_7.Enabled = True
            Me._chkIDO_8.Enabled = True
            Me._chkIDO_9.Enabled = True
            Me._chkIDO_10.Enabled = True
            Me._chkIDO_11.Enabled = True

        End If

    End Sub
    Private Sub cboRe_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboRe.Validating
        ' Windows never validates a disabled box (再来店日 unchecked); Mono does, also when the
        ' hidden screen is closed with the program.
        If Not cboRe.Enabled Then Exit Sub
        If Not IsNumeric(Me.cboRe.Text) Then
            '数字以外が入力された場合
            e.Cancel = True
            MsgBox("数字以外は入力できません。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "数字以外が入力されました")
            Exit Sub
        End If

        ' Comparing the text with numbers makes VB convert it, which is safe here because
        ' IsNumeric has already passed. For example, "0" fails the <= 0 test, "2.5" fails because
        ' Int gives 2, and "3" passes.
        If cboRe.Text <= 0 Or cboRe.Text <> Int(CDbl(cboRe.Text)) Then
            '0および整数ではないのでメッセージを出す
            e.Cancel = True
            MsgBox("日数は正の整数を入力して下さい。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "数字以外が入力されました")
            Exit Sub

        End If

    End Sub
    ''' <summary>
    ''' This handler's Enabled setting is what cboRe_Validating tests, so unchecking chkRe also
    ''' stops the day count being checked.
    ''' </summary>
    Private Sub chkRe_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRe.CheckStateChanged
        '再来店日

        If Me.chkRe.CheckState = CheckState.Checked Then
            '入力する必要あり
            Me.cboRe.Enabled = True
            Me.lblRe.Enabled = True

            '未来店選択
            Me._optRe_0.Enabled = True
            Me._optRe_1.Enabled = True
        Else
            Me.cboRe.Enabled = False
            Me.lblRe.Enabled = False

            '未来店選択
            Me._optRe_0.Enabled = False
            Me._optRe_1.Enabled = False
        End If
    End Sub

#End Region

#Region "他のFORMに移動する処理"
    Private Sub cmdCustView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustView.Click
        ' CurrentCellAddress.Y is -1 when the grid has no current cell, so the button does nothing
        ' until a row is chosen.
        If Me.dgvList.CurrentCellAddress.Y < 0 Then Exit Sub
        ' The customer ID is read from column 1 of dgvList, the same column Re_View matches
        ' against Tag.
        CurrentID = CInt(Me.dgvList(1, Me.dgvList.CurrentCellAddress.Y).Value)
        frmCust.ShowDialog()
    End Sub
    Private Sub cmdCust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCust.Click

        If Me.dgvID.CurrentCellAddress.Y < 0 Then Exit Sub
        ' In dgvID the ID sits in column 0, not column 1 as in dgvList.
        CurrentID = CInt(Me.dgvID(0, Me.dgvID.CurrentCellAddress.Y).Value)
        frmCust.ShowDialog()
    End Sub

#End Region
End Class
