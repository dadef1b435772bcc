' Lets the operator set, change or clear a discount on the sale shown in modCommon.formPreMenu,
' either as a fixed amount or as a percentage, chosen with an option pair. On load the form
' rebuilds its state from modDB.SalesData.WariPar and the text of formPreMenu._lblKei_10, so that
' label must stay in the formats OK writes: "-" plus a percent plus "%", or "-" plus an amount. OK
' writes both WariPar and the label, Reset clears both, and Cancel closes without touching either.
' Validating handlers and preset buttons keep the amount and percent fields numeric and in range.
Option Strict Off
Option Explicit On
Friend Class frmWari
	Inherits System.Windows.Forms.Form

    '割引金額欄を配列にする

    Private _cboCoo As New List(Of System.Windows.Forms.ComboBox)

	'// =======================================================
    '// キャンセル
    '// =======================================================
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	    '// =======================================================
    '// OK
    '// =======================================================
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		
		' Amount mode stores WariPar as 0, so a later load recognises the amount only from the
		' label text. The amount is formatted with "#,#", so 1500 becomes "-1,500".
		If _optSyu_0.Checked = True Then
			modDB.SalesData.WariPar = 0
			
			' An empty or "0" amount clears the label, so no discount is shown.
			If _cboCoo(0).Text = vbNullString Or _cboCoo(0).Text = "0" Then
				modCommon.formPreMenu._lblKei_10.text = Nothing
			Else
				modCommon.formPreMenu._lblKei_10.text = "-" & Format(CDec(_cboCoo_0.Text), "#,#")
			End If
		Else
			' A blank percentage counts as no discount. Otherwise WariPar takes the typed value as
			' a Single, so "15" gives 15.
			If txtWari.Text = vbNullString Then
				modDB.SalesData.WariPar = 0
			Else
				modDB.SalesData.WariPar = CSng(Me.txtWari.Text)
			End If

            If txtWari.Text = vbNullString Or txtWari.Text = "0" Then
                modCommon.formPreMenu._lblKei_10.text = Nothing
            Else
                ' The label keeps the typed text as entered, for example "-15%", which load later
                ' strips back to "15".
                modCommon.formPreMenu._lblKei_10.text = "-" & Me.txtWari.Text & "%"
            End If
		End If
		
		Me.Close()
	End Sub
	    '// =======================================================
    '// 割引きを取消
    '// =======================================================
    Private Sub cmdReset_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReset.Click
		' Clears both places that load inspects, so reopening the form finds no discount and
		' leaves its fields as they are.
		modCommon.formPreMenu._lblKei_10.text = Nothing

        modDB.SalesData.WariPar = 0

		Me.Close()
	End Sub
	    '// =======================================================
    '// フォームロード
    '// =======================================================
    Private Sub frmWari_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' The list is rebuilt on every load so that index 0 always refers to _cboCoo_0, which the
        ' Validating handler looks up by Tag.
        _cboCoo.Clear()
        _cboCoo.Add(Me._cboCoo_0)

        With _cboCoo(0)
            .Items.Clear()
            .Items.Add("0")
            .Items.Add("50")
            .Items.Add("60")
            .Items.Add("80")
            .Items.Add("100")
            .Items.Add("150")
            .Items.Add("200")
            .Items.Add("250")
            .Items.Add("300")
            .Items.Add("350")
            .Items.Add("400")
            .Items.Add("450")
            .Items.Add("500")
            .Items.Add("1000")
            .Items.Add("1500")
            .Items.Add("2000")
        End With

        Dim gokei As Decimal
        Dim Ans As Decimal
        Dim iAns As Decimal

        ' lblTotal is read as the total after any discount already applied. Its text must convert
        ' to Decimal or the load fails.
        gokei = CDec(CStr(modCommon.formPreMenu.lblTotal.text))

        Dim wTag As String
        wTag = modCommon.formPreMenu._lblKei_10.text

        ' A stored percentage takes priority over the label. The pre-discount total is rebuilt as
        ' total*100/(100-p), and the discount amount as that base times p/100. For example, a
        ' total of 900 with p at 10 gives a base of 1000 and a discount of 100. At p = 100 the
        ' divisor would be zero, so the total itself is used as the base.
        If modDB.SalesData.WariPar > 0 Then
            _optSyu_1.Checked = True
            txtWari.Text = CStr(modDB.SalesData.WariPar)

            If CDbl(txtWari.Text) = 100 Then
                Ans = gokei
            Else
                Ans = CDec(gokei * 100 / (100 - CDbl(txtWari.Text)))
            End If

            iAns = CDec(Ans * CDbl(txtWari.Text) / 100)

            _cboCoo_0.Text = CStr(Math.Floor(iAns)) '少数点以下は切り捨て

        ElseIf Microsoft.VisualBasic.Right(wTag, 1) = "%" Then
            ' With no stored percentage, a label ending in "%" still means percent mode. Mid drops
            ' the leading "-" and the trailing "%", so "-10%" yields "10". The same
            ' back-calculation follows, but it rounds up instead of down.
            _optSyu_1.Checked = True
            txtWari.Text = Microsoft.VisualBasic.Mid(wTag, 2, Microsoft.VisualBasic.Len(wTag) - 2)

            If CDbl(txtWari.Text) = 100 Then
                Ans = gokei
            Else
                Ans = CDec(gokei * 100 / (100 - CDbl(txtWari.Text)))
            End If

            iAns = CDec(Ans * CDbl(txtWari.Text) / 100)

            _cboCoo_0.Text = CStr(Math.Ceiling(iAns)) '少数点以下は切り上げ

        ElseIf wTag = vbNullString Then
            ' No label text means no discount, so the form opens with its designer defaults.
            Exit Sub
        Else
            ' Any other label is taken as an amount. Mid from position 2 drops the leading "-"
            ' written by OK, so the combo gets the formatted amount, for example "1,500".
            _optSyu_0.Checked = True
            _cboCoo_0.Text = Microsoft.VisualBasic.Mid(wTag, 2)
            Ans = gokei + CDec(_cboCoo_0.Text)
            iAns = CDec(_cboCoo_0.Text)
            txtWari.Text = "0"
        End If

    End Sub

    '// =======================================================
    '// 割引き方式のオプションボタンクリックイベント
    '// =======================================================
    Private Sub optSyu_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optSyu_1.CheckedChanged, _optSyu_0.CheckedChanged

        ' Fires for both option buttons. It enables only the controls of the chosen mode and moves
        ' focus there, so the inactive mode's field cannot be edited.
        If _optSyu_0.Checked = True Then
            _lblMoney_0.Enabled = True
            _cboCoo_0.Enabled = True
            _lblUnit_0.Enabled = True
            fraBtnMoney.Enabled = True

            _lblMoney_1.Enabled = False
            txtWari.Enabled = False
            _lblUnit_1.Enabled = False
            fraBtn.Enabled = False

            _cboCoo_0.Focus()
        Else
            _lblMoney_1.Enabled = True
            txtWari.Enabled = True
            _lblUnit_1.Enabled = True
            fraBtn.Enabled = True

            _lblMoney_0.Enabled = False
            _cboCoo_0.Enabled = False
            _lblUnit_0.Enabled = False
            fraBtnMoney.Enabled = False

            txtWari.Focus()
        End If

    End Sub

    '// =======================================================
    '// 割引き金額のバリデートイベント
    '// =======================================================
    Private Sub _cboCoo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles _cboCoo_0.Validating

        ' The combo's Tag must convert to a Short and be a valid index into _cboCoo, which after
        ' load holds only _cboCoo_0.
        Dim Index As Short = CShort(CType(sender, System.Windows.Forms.ComboBox).Tag)

        ' A blank amount is allowed. Otherwise it must be numeric, not negative, and at most 30000
        ' for the first combo. Setting e.Cancel keeps focus in the field until the value is
        ' corrected.
        If _cboCoo(Index).Text = vbNullString Then
            e.Cancel = False
        ElseIf Not IsNumeric(_cboCoo(Index).Text) Then
            e.Cancel = True
            MsgBox("数字以外は入力できません。", MsgBoxStyle.Exclamation, "数字以外が入力されました")
        ElseIf CDbl(_cboCoo(Index).Text) < 0 Then
            e.Cancel = True
            MsgBox("マイナスの数値は入力できません。", MsgBoxStyle.Exclamation, "不正な値")
        ElseIf Math.Abs(CDbl(_cboCoo(0).Text)) > 30000 And Index = 0 Then
            e.Cancel = True
            MsgBox("割引金額を確認して下さい。", MsgBoxStyle.Exclamation, "不正な値")
        End If
    End Sub

    '// =======================================================
    '// 割引きパーセントのバリデートイベント
    '// =======================================================
    Private Sub txtWari_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtWari.Validating
        ' Applies the same checks as the amount field, but the upper bound is 100, so values from
        ' 0 to 100 inclusive pass.
        If Me.txtWari.Text = "" Then
            e.Cancel = False
        ElseIf Not IsNumeric(Me.txtWari.Text) Then
            e.Cancel = True
            MsgBox("数字以外は入力できません。", MsgBoxStyle.Exclamation, "数字以外が入力されました")
        ElseIf CDbl(Me.txtWari.Text) < 0 Then
            e.Cancel = True
            MsgBox("マイナスの数値は入力できません。", MsgBoxStyle.Exclamation, "不正な値")
        ElseIf Math.Abs(CDbl(Me.txtWari.Text)) > 100 Then
            e.Cancel = True
            MsgBox("割引％を確認して下さい。", MsgBoxStyle.Exclamation, "不正な値")
        End If

    End Sub

    '// =======================================================
    '// 割引きパーセントのボタンクリック（1～90%）
    '// =======================================================
    Private Sub _btnWari_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _btnWari_10.Click, _btnWari_15.Click, _btnWari_20.Click, _btnWari_25.Click, _btnWari_30.Click, _btnWari_40.Click, _btnWari_50.Click, _btnWari_60.Click, _btnWari_70.Click, _btnWari_80.Click, _btnWari_90.Click, _btnWari_1.Click, _btnWari_2.Click, _btnWari_3.Click, _btnWari_5.Click
        ' Each preset button carries its percentage in Tag. The Short is written into txtWari by
        ' implicit conversion, which Option Strict Off permits.
        Dim Index As Short = CShort(CType(sender, System.Windows.Forms.Button).Tag)

        txtWari.Text = Index

    End Sub

    '// =======================================================
    '// 割引き金額のボタンクリック
    '// =======================================================
    Private Sub _btnMoney_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _btnMoney_500.Click, _btnMoney_400.Click, _btnMoney_300.Click, _btnMoney_250.Click, _btnMoney_200.Click, _btnMoney_150.Click, _btnMoney_100.Click, _btnMoney_50.Click, _btnMoney_30.Click, _btnMoney_20.Click, _btnMoney_10.Click, _btnMoney_1000.Click
        ' Amount presets use the same scheme, so their Tag values must fit in a Short.
        Dim Index As Short = CShort(CType(sender, System.Windows.Forms.Button).Tag)

        _cboCoo_0.Text = Index
    End Sub

    Private Sub _cboCoo_0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cboCoo_0.SelectedIndexChanged

    End Sub
End Class
