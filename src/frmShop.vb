' Loads the shop record held in modDB.ShopData into text boxes, radio buttons, five point-service
' combo boxes and a time picker, then disables both save buttons. Every edit handler turns both
' buttons back on, so _cmdOK_1.Enabled works as the form's "unsaved changes" flag. Validating
' handlers reject bad numeric input as the user leaves each box. cmdOK_Click checks required
' fields, the point settings and the e-mail, writes shortened values back into ShopData, calls
' RecShopData and disables _cmdOK_1. FormClosing reads that flag and can run the same save before
' the form closes.
Imports System.ComponentModel
Friend Class frmShop
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The five point combo boxes, filled during frmShop_Load. cboPoint_Validating and cmdOK_Click
    ''' index this list by position, so the order must match each box's Tag value (0 to 4).
    ''' </summary>
    Private _cboPoint As List(Of ComboBox) = New List(Of ComboBox)

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Load's own Text assignments also raise this event, which is why Load disables the buttons
    ''' again as its last step.
    ''' </summary>
    Private Sub cboPoint_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cboPoint_4.TextChanged, _cboPoint_3.TextChanged, _cboPoint_2.TextChanged, _cboPoint_1.TextChanged, _cboPoint_0.TextChanged
        '更新ボタンを押せるようにする
        _cmdOK_0.Enabled = True
        _cmdOK_1.Enabled = True
    End Sub

    Private Sub cboPoint_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles _cboPoint_0.Validating, _cboPoint_1.Validating, _cboPoint_2.Validating, _cboPoint_3.Validating, _cboPoint_4.Validating
        ' Cancel starts from e.Cancel. A valid number matches no branch below, so it leaves the
        ' incoming value unchanged.
        Dim Cancel As Boolean = e.Cancel, idx As Short = CShort(CType(sender, ComboBox).Tag)
        ' Windows never validates a disabled box (the point service off); Mono does on closing.
        If Not _cboPoint(idx).Enabled Then Exit Sub
        ' An empty box passes here. cmdOK_Click rejects it later when the point service is on, and
        ' otherwise saves it as "0".
        If _cboPoint(idx).Text = "" Then
            Cancel = False
        ElseIf Not IsNumeric(_cboPoint(idx).Text) Then
            Cancel = True
            MsgBox("数字以外は入力できません。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "数字以外が入力されました")
        ElseIf CInt(_cboPoint(idx).Text) <= 0 Or CInt(_cboPoint(idx).Text) > 30000 Then
            Cancel = True
            MsgBox("０及びマイナスの値は入力できません。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "入力値が不適当です")
        End If
        e.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Pressing F1 on this form opens the topic "200_10_shop.htm" in the help file named by
    ''' HELP_FILE_NAME.
    ''' </summary>
    Private Sub frmShop_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim help As HelpProvider
        help = New HelpProvider
        help.HelpNamespace = HELP_FILE_NAME
        help.SetHelpNavigator(Me, HelpNavigator.Topic)
        help.SetShowHelp(Me, True)
        help.SetHelpKeyword(Me, "200_10_shop.htm")
        ' The Add order sets the index that the Validating handler and the save loop use for each
        ' box.
        _cboPoint.Add(_cboPoint_0)
        _cboPoint.Add(_cboPoint_1)
        _cboPoint.Add(_cboPoint_2)
        _cboPoint.Add(_cboPoint_3)
        _cboPoint.Add(_cboPoint_4)

        Dim cpt As Boolean
        Dim tmp As clsShop

        '店名
        txtShopName.Text = modDB.ShopData.Name
        '郵便番号
        txtZip.Text = modDB.ShopData.Zip
        '住所
        txtAddress.Text = modDB.ShopData.Address
        '電話番号
        _txtTel_0.Text = modDB.ShopData.Tel(0)
        _txtTel_1.Text = modDB.ShopData.Tel(1)
        _txtTel_2.Text = modDB.ShopData.Tel(2)

        '消費税
        txtTax.Text = modDB.ShopData.Tax
        '連絡事項
        txtRenraku.Text = modDB.ShopData.Renraku
        'お知らせ
        txtInfo.Text = modDB.ShopData.Info
        'メール
        txtMail.Text = modDB.ShopData.Mail

        '消費税の計算方法
        Select Case modDB.ShopData.TaxView
            ' TaxView 0 and 1 select the matching radio button. Any other value leaves both
            ' buttons unchecked.
            Case 0
                _optTaxView_0.Checked = True
            Case 1
                _optTaxView_1.Checked = True
        End Select

        '登録番号
        txtTno.Text = modDB.ShopData.Tno
        'ポイントサービス
        If modDB.ShopData.S_P_Use = "1" Then
            cpt = True
            _optPoint_1.Checked = True
        Else
            cpt = False
            _optPoint_0.Checked = True
        End If
        ' Disabling the frame also disables the combo boxes inside it. The comment in
        ' cboPoint_Validating relies on that.
        fraService.Enabled = cpt

        ' ｺﾝﾎﾞﾎﾞｯｸｽﾃﾞｰﾀｾｯﾄ
        tmp = modDB.ShopData
        _cboPoint_0.Text = tmp.S_per_En
        _cboPoint_1.Text = tmp.S_Point
        _cboPoint_2.Text = tmp.S_Point_Back
        _cboPoint_3.Text = tmp.S_En_back
        _cboPoint_4.Text = tmp.S_Kigen
        tmp = Nothing

        'ｰｰｰｰｰ　100円ｰｰｰｰｰ
        _cboPoint_0.Items.Clear()
        _cboPoint_0.Items.Add("100")
        _cboPoint_0.Items.Add("200")
        _cboPoint_0.Items.Add("300")
        _cboPoint_0.Items.Add("500")
        _cboPoint_0.Items.Add("1000")
        _cboPoint_0.Items.Add("2000")
        _cboPoint_0.Items.Add("3000")
        _cboPoint_0.Items.Add("5000")
        _cboPoint_0.Items.Add("10000")

        'ｰｰｰｰｰ　ポイント数ｰｰｰｰｰ
        _cboPoint_1.Items.Clear()
        _cboPoint_1.Items.Add("1")
        _cboPoint_1.Items.Add("2")
        _cboPoint_1.Items.Add("3")
        _cboPoint_1.Items.Add("5")
        _cboPoint_1.Items.Add("10")
        _cboPoint_1.Items.Add("20")
        _cboPoint_1.Items.Add("30")
        _cboPoint_1.Items.Add("50")
        _cboPoint_1.Items.Add("100")
        _cboPoint_1.Items.Add("200")
        _cboPoint_1.Items.Add("300")
        _cboPoint_1.Items.Add("500")
        _cboPoint_1.Items.Add("1000")
        _cboPoint_1.Items.Add("2000")

        'ｰｰｰｰｰ　10円 ｰｰｰｰｰ
        _cboPoint_2.Items.Clear()
        _cboPoint_2.Items.Add("10")
        _cboPoint_2.Items.Add("20")
        _cboPoint_2.Items.Add("30")
        _cboPoint_2.Items.Add("50")
        _cboPoint_2.Items.Add("100")
        _cboPoint_2.Items.Add("200")
        _cboPoint_2.Items.Add("300")
        _cboPoint_2.Items.Add("500")
        _cboPoint_2.Items.Add("1000")
        _cboPoint_2.Items.Add("2000")
        _cboPoint_2.Items.Add("3000")
        _cboPoint_2.Items.Add("5000")

        'ｰｰｰｰｰ　10円 ｰｰｰｰｰ
        _cboPoint_3.Items.Clear()
        _cboPoint_3.Items.Add("10")
        _cboPoint_3.Items.Add("20")
        _cboPoint_3.Items.Add("30")
        _cboPoint_3.Items.Add("50")
        _cboPoint_3.Items.Add("100")
        _cboPoint_3.Items.Add("200")
        _cboPoint_3.Items.Add("300")
        _cboPoint_3.Items.Add("500")
        _cboPoint_3.Items.Add("1000")
        _cboPoint_3.Items.Add("2000")
        _cboPoint_3.Items.Add("3000")
        _cboPoint_3.Items.Add("5000")

        'ｰｰｰｰｰ　how long 　  ｰｰｰｰｰ
        _cboPoint_4.Items.Clear()
        _cboPoint_4.Items.Add("1")
        _cboPoint_4.Items.Add("2")
        _cboPoint_4.Items.Add("3")
        _cboPoint_4.Items.Add("6")
        _cboPoint_4.Items.Add("12")

        'データの時間値をセット
        dtpTime.Value = DateTime.Parse(Strings.Left(ShopData.EiTime, 2) & ":" & Strings.Right(ShopData.EiTime, 2))

        ' These run last because the Text, Checked and dtpTime.Value assignments above fire the
        ' change handlers. Those handlers would otherwise leave the form marked as edited before
        ' the user touches anything.
        _cmdOK_0.Enabled = False
        _cmdOK_1.Enabled = False

    End Sub
    'UPGRADE_WARNING: Event dtpTime.ValueChanged may fire when form is initialized.
    Private Sub dtpTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpTime.ValueChanged
        '更新ボタンを押せるようにする
        _cmdOK_0.Enabled = True
        _cmdOK_1.Enabled = True
    End Sub

    Private Sub txtZip_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtZip.TextChanged
        '更新ボタンを押せるようにする
        _cmdOK_0.Enabled = True
        _cmdOK_1.Enabled = True
    End Sub

    ''' <summary>
    ''' An empty zip passes here but is required on save. Any non-numeric text is rejected,
    ''' including a hyphenated form such as 123-4567. The value is cut to 7 characters when saved.
    ''' </summary>
    Private Sub txtZip_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtZip.Validating
        Dim Cancel As Boolean = e.Cancel
        If txtZip.Text = "" Then
            Cancel = False
        ElseIf Not IsNumeric(txtZip.Text) Then
            Cancel = True
            MsgBox("数字以外は入力できません。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "数字以外が入力されました")
        End If
        e.Cancel = Cancel
    End Sub

    Private Sub txtTel_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles _txtTel_2.Validating, _txtTel_1.Validating, _txtTel_0.Validating
        ' The list is rebuilt on each call so that the sender's Tag (0 to 2) picks the matching
        ' phone box.
        Dim Cancel As Boolean = e.Cancel, txts As List(Of TextBox), idx As Short = CShort(CType(sender, TextBox).Tag)
        txts = New List(Of TextBox)
        txts.Add(_txtTel_0)
        txts.Add(_txtTel_1)
        txts.Add(_txtTel_2)

        If txts(idx).Text = "" Then
            Cancel = False
        ElseIf Not IsNumeric(txts(idx).Text) Then
            Cancel = True
            MsgBox("数字以外は入力できません。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "数字以外が入力されました")
        End If
        e.Cancel = Cancel
    End Sub

    Private Sub txtTel_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _txtTel_2.TextChanged, _txtTel_1.TextChanged, _txtTel_0.TextChanged
        '更新ボタンを押せるようにする
        _cmdOK_0.Enabled = True
        _cmdOK_1.Enabled = True
    End Sub

    Private Sub txtTax_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTax.Validating
        Dim Cancel As Boolean = e.Cancel
        If txtTax.Text = "" Then
            Cancel = False
        ElseIf Not IsNumeric(txtTax.Text) Then
            Cancel = True
            MsgBox("数字以外は入力できません。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "数字以外が入力されました")
        ElseIf CDbl(txtTax.Text) <> CShort(txtTax.Text) Then
            Cancel = True
            MsgBox("消費税は整数で入力して下さい。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "整数以外が入力されました")
        End If
        e.Cancel = Cancel

    End Sub

    Private Sub txtTax_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTax.TextChanged
        '更新ボタンを押せるようにする
        _cmdOK_0.Enabled = True
        _cmdOK_1.Enabled = True
    End Sub

    Private Sub txtShopName_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtShopName.TextChanged
        '更新ボタンを押せるようにする
        _cmdOK_0.Enabled = True
        _cmdOK_1.Enabled = True
    End Sub

    Private Sub txtRenraku_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtRenraku.TextChanged
        '更新ボタンを押せるようにする
        _cmdOK_0.Enabled = True
        _cmdOK_1.Enabled = True
    End Sub

    Private Sub txtInfo_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtInfo.TextChanged
        '更新ボタンを押せるようにする
        _cmdOK_0.Enabled = True
        _cmdOK_1.Enabled = True
    End Sub

    Private Sub txtMail_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMail.TextChanged
        '更新ボタンを押せるようにする
        _cmdOK_0.Enabled = True
        _cmdOK_1.Enabled = True
    End Sub


    Private Sub txtAddress_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAddress.TextChanged
        '更新ボタンを押せるようにする
        _cmdOK_0.Enabled = True
        _cmdOK_1.Enabled = True
    End Sub


    Private Sub optTaxView_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optTaxView_0.TextChanged, _optTaxView_1.TextChanged
        '更新ボタンを押せるようにする
        _cmdOK_0.Enabled = True
        _cmdOK_1.Enabled = True

    End Sub

    ''' <summary>
    ''' Switching options raises CheckedChanged on both buttons, so this handler runs twice. The
    ''' result depends only on _optPoint_0, so both runs leave the frame in the same state.
    ''' </summary>
    Private Sub optPoint_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optPoint_1.CheckedChanged, _optPoint_0.CheckedChanged
        If _optPoint_0.Checked = True Then
            fraService.Enabled = False
        Else
            fraService.Enabled = True
        End If
        '更新ボタンを押せるようにする
        _cmdOK_0.Enabled = True
        _cmdOK_1.Enabled = True

    End Sub

    Private Sub frmShop_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Mono validates every box on closing and cancels the close when one fails; each box is
        ' checked as it is left, so the close starts uncancelled.
        Dim Cancel As Boolean = False, DelIndex As Short
        ' _cmdOK_1 stays enabled from the first edit until a successful save, so this check asks
        ' only when there is unsaved work.
        If _cmdOK_1.Enabled = True Then
            ' The Yes, No and Cancel results of the dialog are stored as a Short and compared to
            ' MsgBoxResult values below.
            DelIndex = MsgBox("店舗情報が変更されています。保存しますか？", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Exclamation, "保存確認")
            If DelIndex = MsgBoxResult.Yes Then
                ' Passing _cmdOK_1 makes the save handler read that button's Tag as Index. The
                ' handler calls Close only when Index is 0, so saving from here does not start a
                ' second close.
                cmdOK_Click(_cmdOK_1, New System.EventArgs)
                ' A completed save disables _cmdOK_1. Any failed check inside cmdOK_Click exits
                ' before that, so the button stays enabled.
                If _cmdOK_1.Enabled = True Then
                    ' The save did not complete, so the form stays open with the edits intact.
                    Cancel = True
                Else
                    Me.Dispose()
                End If
            ElseIf DelIndex = MsgBoxResult.No Then
                ' Choosing No throws the edits away; ShopData was not changed because only
                ' cmdOK_Click writes to it.
                Me.Dispose()
            Else
                ' Choosing Cancel in the dialog keeps the form open with the edits still in place.
                Cancel = True
            End If
        End If
        e.Cancel = Cancel

    End Sub

    ''' <summary>
    ''' Both buttons share this handler. The sender's Tag becomes Index: 0 saves and then closes the
    ''' form, and any other value saves and leaves the form open.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmdOK_0.Click, _cmdOK_1.Click
        Dim Index As Short = CShort(CType(eventSender, System.Windows.Forms.Button).Tag)

        ' msg collects one bullet line for each empty required field, and bln records that at
        ' least one is missing. For example, an empty shop name and tax give "・店舗名", then "・消費税",
        ' then the request to enter them, all in one message.
        Dim msg As String = "", bln As Boolean = False

        '店舗名
        If txtShopName.Text = "" Then msg = "・店舗名" & vbCrLf : bln = True
        '郵便番号
        If txtZip.Text = "" Then msg = msg & "・郵便番号" & vbCrLf : bln = True
        '住所
        If txtAddress.Text = "" Then msg = msg & "・住所" & vbCrLf : bln = True
        '電話番号
        If _txtTel_0.Text = "" Or _txtTel_1.Text = "" Or _txtTel_2.Text = "" Then msg = msg & "・電話番号" & vbCrLf : bln = True
        '消費税
        If txtTax.Text = "" Then msg = msg & "・消費税" & vbCrLf : bln = True

        '一つでもなければ。
        If bln = True Then
            ' No data is written when a required field is missing; _cmdOK_1 stays enabled, so the
            ' form still counts as changed.
            MsgBox(msg & "を入力して下さい。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "入力エラー")
        Else
            'ポイント項目はもれなく入力されているか。
            If _optPoint_1.Checked = True Then
                ' When the point service is on, all five boxes must hold a value other than empty
                ' or "0". The first gap shows the message and stops the save.
                For t As Integer = 0 To 4
                    If _cboPoint(t).Text = vbNullString Or _cboPoint(t).Text = "0" Then
                        MsgBox("ポイントサービスのサービス内容はもれなく入力して下さい。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "未入力箇所があります")
                        Exit Sub
                    End If
                Next
            End If

            'E-Mailアドレスチェック
            If Not txtMail.Text = vbNullString Then
                ' The checks run in order, and the first failure shows its message and exits. An
                ' address must have no comma, must contain "@" and ".", and must have none of < |
                ' / '. An empty address skips all four checks.
                If txtMail.Text Like "*,*" Then MsgBox("E-Mailにカンマが混ざっています。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation) : Exit Sub
                If Not txtMail.Text Like "*@*" Then MsgBox("E-Mailに[@]が含まれていません。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation) : Exit Sub
                If Not txtMail.Text Like "*.*" Then MsgBox("E-Mailにピリオドが含まれていません。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation) : Exit Sub
                If txtMail.Text Like "*<*" Or txtMail.Text Like "*|*" Or txtMail.Text Like "*/*" Or txtMail.Text Like "*'*" Then MsgBox("E-Mailに不正な文字が含まれています。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation) : Exit Sub
            End If

            ' Writes straight into the shared ShopData object. Most text goes through addSlashes
            ' and is then cut with Strings.Left to a fixed length (40, 7, 60, 6, 60, 60, 50, 14).
            ' The cut is applied to the processed text, so the added characters count toward the
            ' limit.
            With ShopData
                '店名
                .Name = Strings.Left(addSlashes(txtShopName.Text), 40)
                '郵便番号
                .Zip = Strings.Left(addSlashes(txtZip.Text), 7)
                '住所
                .Address = Strings.Left(addSlashes(txtAddress.Text), 60)
                '電話番号
                .Tel(0) = Strings.Left(addSlashes(_txtTel_0.Text), 6)
                .Tel(1) = Strings.Left(addSlashes(_txtTel_1.Text), 6)
                .Tel(2) = Strings.Left(addSlashes(_txtTel_2.Text), 6)

                '消費税
                .Tax = Strings.Left(txtTax.Text, 2)
                '連絡事項
                .Renraku = Strings.Left(addSlashes(txtRenraku.Text), 60)
                'お知らせ
                .Info = Strings.Left(addSlashes(txtInfo.Text), 60)

                'ﾒｰﾙｱﾄﾞﾚｽ
                .Mail = Strings.Left(addSlashes(txtMail.Text), 50)

                'ポイントサービス実施
                .S_P_Use = IIf(_optPoint_0.Checked = True, "0", "1")

                '１００円に付き
                .S_per_En = IIf(_cboPoint_0.Text = vbNullString, "0", _cboPoint_0.Text)
                ' ポイント
                .S_Point = IIf(_cboPoint_1.Text = vbNullString, "0", _cboPoint_1.Text)
                'でお買い物の際
                .S_Point_Back = IIf(_cboPoint_2.Text = vbNullString, "0", _cboPoint_2.Text)
                '円を割り引く
                .S_En_back = IIf(_cboPoint_3.Text = vbNullString, "0", _cboPoint_3.Text)
                '有効期限
                .S_Kigen = IIf(_cboPoint_4.Text = vbNullString, "0", _cboPoint_4.Text)
                'ｰｰｰｰｰ　消費税表示方法　　ｰｰｰｰｰ
                .TaxView = CShort(IIf(_optTaxView_0.Checked = True, 0, 1))

                'ｰｰｰｰｰ　営業時間取得　　ｰｰｰｰｰ
                .EiTime = Format(dtpTime.Value, "HHmm")
                '登録番号
                .Tno = Strings.Left(addSlashes(txtTno.Text), 14)

            End With

            ' DB更新
            modDB.ShopData.RecShopData()

            '更新ボタン使用不可
            _cmdOK_1.Enabled = False

            ' Close raises FormClosing. _cmdOK_1 has just been disabled, so no save prompt
            ' appears.
            If Index = 0 Then Call Me.Close()
        End If
    End Sub
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        ' Goes through FormClosing, which asks about saving if any edits remain.
        Call Me.Close()
    End Sub

    ''' <summary>
    ''' Selecting a tax display option raises Click, which marks the form as changed. The
    ''' TextChanged handler above fires only when a button's caption changes.
    ''' </summary>
    Private Sub optTaxView_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optTaxView_0.Click, _optTaxView_1.Click
        '更新ボタンを押せるようにする
        _cmdOK_0.Enabled = True
        _cmdOK_1.Enabled = True
    End Sub


    Private Sub txtTno_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTno.TextChanged
        '更新ボタンを押せるようにする
        _cmdOK_0.Enabled = True
        _cmdOK_1.Enabled = True
    End Sub
End Class
