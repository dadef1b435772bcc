' Lets the user edit the customer ranking settings: whether ranking is used at all, whether each
' of the usage-count and monthly-purchase criteria applies, and five thresholds per criterion for
' grades S, A, B, C and D, held at list indexes 0 to 4. Load copies the saved values from RankData
' into the controls and then marks the form unchanged. After that, each edit enables both save
' buttons, and _cmdGo_1.Enabled acts as the unsaved-changes flag that FormClosing checks.
' cmdGo_Click checks the entries, writes them into RankData and calls UpdateData, clearing the
' flag only when that succeeds.
Option Strict Off
Option Explicit On

Friend Class frmCustRank
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The lists let the handlers reach designer controls by index; the order of the Add calls in
    ''' Load fixes that index, so position i is grade i (0 is S, 4 is D) in every list.
    ''' </summary>
    Private _cmdGo As New List(Of System.Windows.Forms.Button)
    Private _chkSyu As New List(Of System.Windows.Forms.CheckBox)
    Private _cboNum As New List(Of System.Windows.Forms.ComboBox)
    Private _cboMoney As New List(Of System.Windows.Forms.ComboBox)
    Private _lblNum As New List(Of System.Windows.Forms.Label)
    Private _lblMoney As New List(Of System.Windows.Forms.Label)

    Private Sub frmCustRank_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objHelpProvider As New System.Windows.Forms.HelpProvider
        objHelpProvider.HelpNamespace = HELP_FILE_NAME
        Call objHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Call objHelpProvider.SetShowHelp(Me, True)
        Call objHelpProvider.SetHelpKeyword(Me, "200_70_custr.htm")

        ' The combo and button handlers look a control up by its Tag, so each control's Tag must
        ' equal the position it gets here.
        Call _cmdGo.Add(_cmdGo_0)
        Call _cmdGo.Add(_cmdGo_1)
        Call _chkSyu.Add(_chkSyu_0)
        Call _chkSyu.Add(_chkSyu_1)
        Call _cboNum.Add(_cboNum_0)
        Call _cboNum.Add(_cboNum_1)
        Call _cboNum.Add(_cboNum_2)
        Call _cboNum.Add(_cboNum_3)
        Call _cboNum.Add(_cboNum_4)
        Call _cboMoney.Add(_cboMoney_0)
        Call _cboMoney.Add(_cboMoney_1)
        Call _cboMoney.Add(_cboMoney_2)
        Call _cboMoney.Add(_cboMoney_3)
        Call _cboMoney.Add(_cboMoney_4)
        Call _lblNum.Add(_lblNum_0)
        Call _lblNum.Add(_lblNum_1)
        Call _lblNum.Add(_lblNum_2)
        Call _lblNum.Add(_lblNum_3)
        Call _lblNum.Add(_lblNum_4)
        Call _lblMoney.Add(_lblMoney_0)
        Call _lblMoney.Add(_lblMoney_1)
        Call _lblMoney.Add(_lblMoney_2)
        Call _lblMoney.Add(_lblMoney_3)
        Call _lblMoney.Add(_lblMoney_4)

        ' Preset choices per grade, with higher grades offering larger values; the user may still
        ' type other text, which the Validating handlers check.
        Call _cboNum.Item(4).Items.Clear()
        Call _cboNum.Item(4).Items.Add("1")
        Call _cboNum.Item(4).Items.Add("2")
        Call _cboNum.Item(4).Items.Add("3")
        Call _cboNum.Item(3).Items.Clear()
        Call _cboNum.Item(3).Items.Add("2")
        Call _cboNum.Item(3).Items.Add("3")
        Call _cboNum.Item(3).Items.Add("5")
        Call _cboNum.Item(2).Items.Clear()
        Call _cboNum.Item(2).Items.Add("3")
        Call _cboNum.Item(2).Items.Add("5")
        Call _cboNum.Item(2).Items.Add("7")
        Call _cboNum.Item(1).Items.Clear()
        Call _cboNum.Item(1).Items.Add("5")
        Call _cboNum.Item(1).Items.Add("7")
        Call _cboNum.Item(1).Items.Add("10")
        Call _cboNum.Item(1).Items.Add("15")
        Call _cboNum.Item(0).Items.Clear()
        Call _cboNum.Item(0).Items.Add("7")
        Call _cboNum.Item(0).Items.Add("10")
        Call _cboNum.Item(0).Items.Add("15")
        Call _cboNum.Item(0).Items.Add("20")

        Call _cboMoney.Item(4).Items.Clear()
        Call _cboMoney.Item(4).Items.Add("500")
        Call _cboMoney.Item(4).Items.Add("1,000")
        Call _cboMoney.Item(4).Items.Add("1,500")
        Call _cboMoney.Item(4).Items.Add("2,000")
        Call _cboMoney.Item(3).Items.Clear()
        Call _cboMoney.Item(3).Items.Add("1,500")
        Call _cboMoney.Item(3).Items.Add("2,000")
        Call _cboMoney.Item(3).Items.Add("3,000")
        Call _cboMoney.Item(3).Items.Add("5,000")
        Call _cboMoney.Item(3).Items.Add("7,500")
        Call _cboMoney.Item(2).Items.Clear()
        Call _cboMoney.Item(2).Items.Add("3,000")
        Call _cboMoney.Item(2).Items.Add("5,000")
        Call _cboMoney.Item(2).Items.Add("7,500")
        Call _cboMoney.Item(2).Items.Add("10,000")
        Call _cboMoney.Item(2).Items.Add("20,000")
        Call _cboMoney.Item(1).Items.Clear()
        Call _cboMoney.Item(1).Items.Add("5,000")
        Call _cboMoney.Item(1).Items.Add("7,500")
        Call _cboMoney.Item(1).Items.Add("10,000")
        Call _cboMoney.Item(1).Items.Add("20,000")
        Call _cboMoney.Item(1).Items.Add("30,000")
        Call _cboMoney.Item(0).Items.Clear()
        Call _cboMoney.Item(0).Items.Add("5,000")
        Call _cboMoney.Item(0).Items.Add("7,500")
        Call _cboMoney.Item(0).Items.Add("10,000")
        Call _cboMoney.Item(0).Items.Add("20,000")
        Call _cboMoney.Item(0).Items.Add("30,000")
        Call _cboMoney.Item(0).Items.Add("50,000")

        ' The query result is only used to drive the loop below; the values shown come from
        ' RankData's fields.
        strSQL = "select * from Rank"
        sqlCom.CommandText = strSQL
        Try
            pRS = sqlCom.ExecuteReader
            ' With no rows the combos keep blank text and the radio buttons keep their designer
            ' state.
            If pRS.HasRows Then
                With RankData
                    ' Each row read copies RankData's fields into the controls; setting Text here
                    ' raises TextChanged, which enables the save buttons until the end of Load.
                    Do Until Not pRS.Read
                        _chkSyu.Item(0).CheckState = IIf(.Num_Use = 1, System.Windows.Forms.CheckState.Checked, System.Windows.Forms.CheckState.Unchecked)
                        _chkSyu.Item(1).CheckState = IIf(.Money_Use = 1, System.Windows.Forms.CheckState.Checked, System.Windows.Forms.CheckState.Unchecked)

                        _cboNum.Item(0).Text = .NumS
                        _cboNum.Item(1).Text = .NumA
                        _cboNum.Item(2).Text = .NumB
                        _cboNum.Item(3).Text = .NumC
                        _cboNum.Item(4).Text = .NumD
                        ' "#,0" adds thousands separators, e.g. 5000 becomes "5,000", so the text
                        ' matches the preset items.
                        _cboMoney.Item(0).Text = Format(.MoneyS, "#,0")
                        _cboMoney.Item(1).Text = Format(.MoneyA, "#,0")
                        _cboMoney.Item(2).Text = Format(.MoneyB, "#,0")
                        _cboMoney.Item(3).Text = Format(.MoneyC, "#,0")
                        _cboMoney.Item(4).Text = Format(.MoneyD, "#,0")

                        ' YN = 1 means ranking is used and selects _optRank_1; any other value
                        ' selects _optRank_0.
                        If .YN = 1 Then
                            _optRank_1.Checked = True
                            _optRank_0.Checked = False
                        Else
                            _optRank_1.Checked = False
                            _optRank_0.Checked = True
                        End If
                    Loop
                End With
            Else

            End If

        Catch ex As Exception
            ' The logged text is the exception message followed by the name of the calling method
            ' taken from StackFrame(1).
            DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
        Finally
            ' Closing in Finally releases the reader even when the read throws.
            pRS.Close()
        End Try

        ' Syncs the enabled state to the loaded option; this call and the TextChanged events above
        ' enable the save buttons, so disabling them must come last to mark the form as unchanged.
        Call optRank_CheckedChanged(_optRank_0, New System.EventArgs())
        _cmdGo_0.Enabled = False
        _cmdGo_1.Enabled = False
    End Sub

    ''' <summary>
    ''' Any change of selection marks the settings as unsaved.
    ''' </summary>
    Private Sub cboMoney_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cboMoney_0.SelectedIndexChanged, _cboMoney_1.SelectedIndexChanged, _cboMoney_2.SelectedIndexChanged, _cboMoney_3.SelectedIndexChanged, _cboMoney_4.SelectedIndexChanged
        _cmdGo_0.Enabled = True
        _cmdGo_1.Enabled = True
    End Sub

    Private Sub cboMoney_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles _cboMoney_0.Validating, _cboMoney_1.Validating, _cboMoney_2.Validating, _cboMoney_3.Validating, _cboMoney_4.Validating

        ' Tag supplies the list index of the combo that is losing focus.
        Dim index As Short = CShort(CType(sender, System.Windows.Forms.ComboBox).Tag)

        ' Blank text is accepted here; cmdGo_Click decides later whether a blank is allowed.
        If Me._cboMoney.Item(index).Text = "" Then
            e.Cancel = False
        ElseIf Not IsNumeric(Me._cboMoney.Item(index).Text) Then
            e.Cancel = True
            Call MsgBox("数字以外は入力できません。", MsgBoxStyle.Exclamation, "数字以外が入力されました")
        ElseIf Me._cboMoney.Item(index).Text < 0 Or Me._cboMoney.Item(index).Text > 3000000 Then
            e.Cancel = True
            Call MsgBox("マイナスの値は入力できません。", MsgBoxStyle.Exclamation, "入力値が不適当です")
        End If
    End Sub

    Private Sub cboMoney_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cboMoney_0.TextChanged, _cboMoney_1.TextChanged, _cboMoney_2.TextChanged, _cboMoney_3.TextChanged, _cboMoney_4.TextChanged
        _cmdGo_0.Enabled = True
        _cmdGo_1.Enabled = True
    End Sub

    ''' <summary>
    ''' Shared by both radio buttons and also called directly from Load, so it must not depend on
    ''' the sender.
    ''' </summary>
    Private Sub optRank_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _optRank_1.CheckedChanged, _optRank_0.CheckedChanged
        Dim blnEnabled As Boolean

        If _optRank_0.Checked Then
            blnEnabled = False
        Else
            blnEnabled = True
        End If

        ' When _optRank_0 (ranking off) is checked, the criterion frame, both check boxes and
        ' cmdRe are disabled; otherwise they are enabled.
        Me.frame2.Enabled = blnEnabled
        _chkSyu_0.Enabled = blnEnabled
        _chkSyu_1.Enabled = blnEnabled
        cmdRe.Enabled = blnEnabled
        ' Switching the option always counts as an unsaved change.
        _cmdGo_0.Enabled = True
        _cmdGo_1.Enabled = True
    End Sub

    Private Sub cboNum_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles _cboNum_0.Validating, _cboNum_1.Validating, _cboNum_2.Validating, _cboNum_3.Validating, _cboNum_4.Validating
        Dim index As Short = CShort(CType(sender, System.Windows.Forms.ComboBox).Tag)

        If Me._cboNum.Item(index).Text = "" Then
            e.Cancel = False
        ElseIf Not IsNumeric(Me._cboNum.Item(index).Text) Then
            e.Cancel = True
            Call MsgBox("数字以外は入力できません。", MsgBoxStyle.Exclamation, "数字以外が入力されました")
        ElseIf Me._cboNum.Item(index).Text < 0 Or Me._cboNum.Item(index).Text > 30000 Then
            e.Cancel = True
            Call MsgBox("マイナスの値は入力できません。", MsgBoxStyle.Exclamation, "入力値が不適当です")
        End If
    End Sub

    Private Sub cboNum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cboNum_0.TextChanged, _cboNum_1.TextChanged, _cboNum_2.TextChanged, _cboNum_3.TextChanged, _cboNum_4.TextChanged
        _cmdGo_0.Enabled = True
        _cmdGo_1.Enabled = True
    End Sub

    Private Sub cboNum_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cboNum_0.SelectedIndexChanged, _cboNum_1.SelectedIndexChanged, _cboNum_2.SelectedIndexChanged, _cboNum_3.SelectedIndexChanged, _cboNum_4.SelectedIndexChanged
        _cmdGo_0.Enabled = True
        _cmdGo_1.Enabled = True
    End Sub

    ''' <summary>
    ''' Both groups are recomputed from both check boxes on every call, so it does not matter which
    ''' box raised the event.
    ''' </summary>
    Private Sub chkSyu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkSyu_0.CheckedChanged, _chkSyu_1.CheckedChanged
        Dim i As Short

        If _chkSyu.Item(0).CheckState = System.Windows.Forms.CheckState.Checked Then
            For i = 0 To 4
                Me._lblNum.Item(i).Enabled = True
                Me._cboNum.Item(i).Enabled = True
            Next i
        Else
            For i = 0 To 4
                Me._lblNum.Item(i).Enabled = False
                Me._cboNum.Item(i).Enabled = False
            Next i
        End If

        If _chkSyu.Item(1).CheckState = System.Windows.Forms.CheckState.Checked Then
            For i = 0 To 4
                Me._lblMoney.Item(i).Enabled = True
                Me._cboMoney.Item(i).Enabled = True
            Next i
        Else
            For i = 0 To 4
                Me._lblMoney.Item(i).Enabled = False
                Me._cboMoney.Item(i).Enabled = False
            Next i
        End If

        _cmdGo_0.Enabled = True
        _cmdGo_1.Enabled = True

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Call Me.Close()
    End Sub

    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmdGo_0.Click, _cmdGo_1.Click
        ' Tag 0 means save and close; any other Tag saves and keeps the form open.
        Dim index As Short = CShort(CType(sender, System.Windows.Forms.Button).Tag)

        If _optRank_1.Checked Then
            If _chkSyu.Item(0).CheckState = System.Windows.Forms.CheckState.Checked Then
                ' When ranking is on and the count criterion is ticked, all five count thresholds
                ' are required.
                If Me._cboNum.Item(0).Text = Nothing Or Me._cboNum.Item(1).Text = Nothing _
                Or Me._cboNum.Item(2).Text = Nothing Or Me._cboNum.Item(3).Text = Nothing _
                Or Me._cboNum.Item(4).Text = Nothing Then
                    Call MsgBox("利用回数を入力して下さい。", MsgBoxStyle.Exclamation)
                    Exit Sub
                ElseIf CShort(Me._cboNum.Item(0).Text) > CShort(Me._cboNum.Item(1).Text) And CShort(Me._cboNum.Item(1).Text) > CShort(Me._cboNum.Item(2).Text) And CShort(Me._cboNum.Item(2).Text) > CShort(Me._cboNum.Item(3).Text) And CShort(Me._cboNum.Item(3).Text) > CShort(Me._cboNum.Item(4).Text) Then
                Else
                    ' Reached unless each threshold is strictly greater than the next one; e.g.
                    ' 20, 15, 7, 5, 3 passes, while 10, 10, 7, 5, 3 fails because 10 > 10 is
                    ' false. "And" does not short-circuit, so all five conversions run.
                    Call MsgBox("利用回数の設定が不正です。" & vbNewLine & "S > A > B > C > D になるように設定して下さい。", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If

            If Me._chkSyu.Item(1).CheckState = System.Windows.Forms.CheckState.Checked Then
                ' The same rules apply to amounts, converted with CDec, which accepts separator
                ' text such as "7,500".
                If Me._cboMoney.Item(0).Text = Nothing Or Me._cboMoney.Item(1).Text = Nothing Or Me._cboMoney.Item(2).Text = Nothing Or Me._cboMoney.Item(3).Text = Nothing Or Me._cboMoney.Item(4).Text = Nothing Then
                    Call MsgBox("月間お買い上げ総額を入力して下さい。", MsgBoxStyle.Exclamation)
                    Exit Sub
                ElseIf CDec(Me._cboMoney.Item(0).Text) > CDec(Me._cboMoney.Item(1).Text) And CDec(Me._cboMoney.Item(1).Text) > CDec(Me._cboMoney.Item(2).Text) And CDec(Me._cboMoney.Item(2).Text) > CDec(Me._cboMoney.Item(3).Text) And CDec(Me._cboMoney.Item(3).Text) > CDec(Me._cboMoney.Item(4).Text) Then

                Else
                    Call MsgBox("月間お買い上げ総額の設定が不正です。" & vbNewLine & "S > A > B > C > D になるように設定して下さい。", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

            End If
            ' Checked converts to 1 and Unchecked to 0, so a sum of 0 means neither criterion is
            ' ticked; this is only tested when ranking is on.
            If CInt(Me._chkSyu.Item(0).CheckState) + CInt(Me._chkSyu.Item(1).CheckState) = 0 Then
                Call MsgBox("ランク分けの条件を最低一つチェックして下さい。", MsgBoxStyle.Exclamation)
                Exit Sub

            End If

        Else
            ' With ranking off, blank thresholds become "0" both on screen and in the conversions
            ' below, so the stored values are 0 rather than a conversion of empty text.
            If Me._cboNum.Item(0).Text = Nothing Then Me._cboNum.Item(0).Text = "0"
            If Me._cboNum.Item(1).Text = Nothing Then Me._cboNum.Item(1).Text = "0"
            If Me._cboNum.Item(2).Text = Nothing Then Me._cboNum.Item(2).Text = "0"
            If Me._cboNum.Item(3).Text = Nothing Then Me._cboNum.Item(3).Text = "0"
            If Me._cboNum.Item(4).Text = Nothing Then Me._cboNum.Item(4).Text = "0"
            If Me._cboMoney.Item(0).Text = Nothing Then Me._cboMoney.Item(0).Text = "0"
            If Me._cboMoney.Item(1).Text = Nothing Then Me._cboMoney.Item(1).Text = "0"
            If Me._cboMoney.Item(2).Text = Nothing Then Me._cboMoney.Item(2).Text = "0"
            If Me._cboMoney.Item(3).Text = Nothing Then Me._cboMoney.Item(3).Text = "0"
            If Me._cboMoney.Item(4).Text = Nothing Then Me._cboMoney.Item(4).Text = "0"
        End If

        With RankData
            ' The flags are stored as 1 or 0, the same encoding Load reads back.
            .YN = IIf(_optRank_1.Checked, 1, 0)
            .Num_Use = IIf(_chkSyu.Item(0).CheckState = System.Windows.Forms.CheckState.Checked, 1, 0)
            .Money_Use = IIf(_chkSyu.Item(1).CheckState = System.Windows.Forms.CheckState.Checked, 1, 0)
            .NumS = CShort(_cboNum.Item(0).Text)
            .NumA = CShort(_cboNum.Item(1).Text)
            .NumB = CShort(_cboNum.Item(2).Text)
            .NumC = CShort(_cboNum.Item(3).Text)
            .NumD = CShort(_cboNum.Item(4).Text)
            .MoneyS = CDec(_cboMoney.Item(0).Text)
            .MoneyA = CDec(_cboMoney.Item(1).Text)
            .MoneyB = CDec(_cboMoney.Item(2).Text)
            .MoneyC = CDec(_cboMoney.Item(3).Text)
            .MoneyD = CDec(_cboMoney.Item(4).Text)
        End With
        ' On failure the save buttons stay enabled, so the form still counts as unsaved and
        ' FormClosing will offer to save again.
        If Not RankData.UpdateData() Then
            Call MsgBox("顧客ランクの更新に失敗しました。", MsgBoxStyle.Exclamation, "更新失敗")
            Exit Sub
        End If

        ' A successful save clears the unsaved-changes flag, so the Close call below passes
        ' through FormClosing without a prompt.
        _cmdGo_0.Enabled = False
        _cmdGo_1.Enabled = False
        If index = 0 Then
            Call Close()
        End If
    End Sub

    Private Sub frmCustRank_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim intButton As Short

        ' The enabled state of _cmdGo_1 is the flag set by every edit handler and cleared by Load
        ' and by a successful save.
        If _cmdGo_1.Enabled Then
            intButton = MsgBox("顧客ランク設定が変更されています。保存しますか？", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Exclamation, "保存確認")

            'YESボタンが押されたとき
            If intButton = MsgBoxResult.Yes Then
                ' Passing _cmdGo_0 takes the save-and-close path. If validation or UpdateData
                ' fails, cmdGo_Click shows its message and returns with the buttons still enabled,
                ' and closing is then cancelled below.
                Call cmdGo_Click(_cmdGo_0, New System.EventArgs())
                If _cmdGo_1.Enabled Then
                    e.Cancel = True
                Else
                    Call Close()
                End If
            ElseIf intButton = MsgBoxResult.No Then
                ' No discards the edits; RankData and the Rank table are left as they were.
                Call Me.Dispose()
            Else
                ' Cancel, or closing the message box, keeps the form open with the edits intact.
                e.Cancel = True
            End If

        End If
    End Sub

    Private Sub cmdRe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRe.Click
        ' Opens the default instance of frmCustRankSub modally; cmdRe can only be clicked while
        ' ranking is on.
        Call frmCustRankSub.ShowDialog()
    End Sub
End Class
