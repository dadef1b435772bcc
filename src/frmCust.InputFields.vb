' Holds the customer form's input handlers and its photo panel. Edits in any field, option, combo
' or date picker enable both save buttons, and the enabled state of the second button later
' decides whether closing the form asks to save. Validating handlers keep focus in number, phone,
' discount and mail boxes until their text passes. Paste, delete and dialog actions on the photo
' call Pic_Refresh afterwards, which sizes the two scroll bars against picFrame so picDraw can be
' panned. DispToRec copies the trimmed, escaped and truncated field values into CustomerData and
' then writes the record.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Web

Partial Friend Class frmCust
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで必要です。"
#End Region

#Region "ー写真関連ー"
    ''' <summary>
    ''' Shows a bar only when picDraw overflows picFrame, then sets Maximum so that the highest
    ''' value a WinForms bar can reach (Maximum - LargeChange + 1) scrolls the picture's far edge
    ''' just inside the frame. Example: picDraw.Height 500, frame 300 and no horizontal bar give
    ''' LargeChange 300 and Maximum 507. The top value is then 208, so picDraw.Top becomes -206 and
    ''' its bottom sits at 294, within the 4-pixel margin.
    ''' </summary>
    Public Sub Pic_Refresh()
        Dim HVisible As Boolean
        Dim VVisible As Boolean
        Dim lngScrollSize As Short
        Dim lngUnderScrollSize As Short
        Const BORDER_ALL_MARGIN As Short = 4
        lngUnderScrollSize = BORDER_ALL_MARGIN
        'スクロールバーの表示設定
        On Error Resume Next
        ' The vertical test adds 17 and the horizontal test adds 4, so the two directions use
        ' different slack before a bar appears.
        VVisible = VB.IIf((picDraw.Height + 17) > picFrame.Height, True, False)
        If VVisible Then
            vsbMain.Visible = True
            lngScrollSize = picFrame.Height
            vsbMain.LargeChange = lngScrollSize
            vsbMain.Maximum = (picDraw.Height - picFrame.Height + 4) + lngUnderScrollSize + vsbMain.LargeChange - 1
        Else
            vsbMain.Visible = False
        End If
        HVisible = VB.IIf((picDraw.Width + 4) > picFrame.Width, True, False)
        If HVisible Then
            hsbMain.Visible = True
            lngScrollSize = picFrame.Width
            hsbMain.LargeChange = lngScrollSize
            hsbMain.Maximum = (picDraw.Width - picFrame.Width + 4) + lngUnderScrollSize + hsbMain.LargeChange - 1
        Else
            hsbMain.Visible = False
        End If
        ' The bars are placed and sized even when hidden, so they are already in position when a
        ' later call shows them.
        hsbMain.Top = picFrame.Height - hsbMain.Height - lngUnderScrollSize
        hsbMain.Left = 0
        If VVisible Then
            hsbMain.Width = picFrame.Width - vsbMain.Width - lngUnderScrollSize
            ' When both bars show, each Maximum is recomputed to add the other bar's thickness,
            ' because that bar covers part of the frame.
            hsbMain.Maximum = (picDraw.Width - picFrame.Width + 4) + (vsbMain.Width) + lngUnderScrollSize + hsbMain.LargeChange - 1
        Else
            hsbMain.Width = picFrame.Width - lngUnderScrollSize
        End If
        vsbMain.Top = 0
        vsbMain.Left = picFrame.Width - vsbMain.Width - lngUnderScrollSize
        If HVisible Then
            vsbMain.Height = picFrame.Height - hsbMain.Height - lngUnderScrollSize
            vsbMain.Maximum = (picDraw.Height - picFrame.Height + 4) + (hsbMain.Height) + lngUnderScrollSize + vsbMain.LargeChange - 1
        Else
            vsbMain.Height = picFrame.Height - lngUnderScrollSize
        End If
    End Sub
    'クリップボードの画像を張り付ける
    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        ' GetImage is asked, not ContainsImage: under Mono it can give Nothing for an image there.
        Dim imgPaste As Image = Nothing
        ' Under Mono the read can throw on an image another program offers; that is no image.
        Try
            imgPaste = My.Computer.Clipboard.GetImage
        Catch ex As Exception
        End Try
        If Not imgPaste Is Nothing Then
            picDraw.Image = imgPaste
            picDraw.Visible = True
            ' Marks the photo as changed; the save buttons are enabled with it.
            blnPicChange = True
            '保存ボタンのEnabled設定
            _cmdOk_0.Enabled = True
            _cmdOk_1.Enabled = True
        Else
            MsgBox("画像ファイルを貼り付けできませんでした。" & vbCrLf & _
                    "（クリップボードに画像ファイルがありません）", _
                    MsgBoxStyle.Exclamation)
        End If
        Pic_Refresh()
    End Sub
    'イメージの複写
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        ' Clipboard errors are ignored, including the one raised when no image is loaded and
        ' picDraw.Image is Nothing.
        On Error Resume Next
        My.Computer.Clipboard.SetImage(picDraw.Image)
        Pic_Refresh()
    End Sub
    'イメージを削除する
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' Shrinks picDraw to 10 by 10 so Pic_Refresh hides both bars for any frame taller than 27
        ' and wider than 14 pixels. Clearing counts as an edit, so saving is enabled.
        picDraw.Visible = False
        picDraw.Image = Nothing
        picDraw.Width = 10
        picDraw.Height = 10
        blnPicChange = True
        '保存ボタンのEnabled設定
        _cmdOk_0.Enabled = True
        _cmdOk_1.Enabled = True
        Pic_Refresh()
    End Sub
    'イメージの拡大表示
    Private Sub btnWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWindow.Click
        ' Pic_Refresh runs only after the modal dialog returns, so the bars match picDraw's size
        ' at that point.
        frmPicMax.ShowDialog()
        Pic_Refresh()
    End Sub
    'イメージの設定
    Private Sub btnSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSet.Click
        ' Opens the photo settings modally, then realigns the bars as btnWindow does.
        frmCustPicSet.ShowDialog()
        Pic_Refresh()
    End Sub
    Private Sub vsbMain_Change(ByVal newScrollValue As Integer)
        ' Uses the same 2-pixel inset as the Scroll handlers: value 0 puts picDraw's top at 2, and
        ' value 100 puts it at -98.
        picDraw.Top = (-newScrollValue) + 2
    End Sub
    Private Sub vsbMain_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles vsbMain.Scroll
        ' e.NewValue is used rather than vsbMain.Value because the bar's Value is not yet updated
        ' while the Scroll event is raised.
        picDraw.Top = 2 - e.NewValue
    End Sub
    Private Sub hsbMain_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsbMain.Scroll
        picDraw.Left = 2 - e.NewValue
    End Sub
#End Region
    ''' <summary>
    ''' Emptying the name also empties the kana. Otherwise readings appended by
    ''' clsFurigana_Converted would pile up from earlier input.
    ''' </summary>
    Private Sub txtName_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtName.TextChanged
        If Len(txtName.Text) = 0 Then
            txtNameKana.Text = ""
        End If
        _cmdOk.Item(0).Enabled = True
        _cmdOk.Item(1).Enabled = True
    End Sub
    ''' <summary>
    ''' Appends rather than replaces, so the reading builds up one conversion at a time. Readings
    ''' that IsNarrow rejects are dropped.
    ''' </summary>
    Private Sub clsFurigana_Converted(ByVal sender As Object, ByVal e As IMEComp.ConvertedEventArgs) Handles clsTextBox1Furi.Converted
        If IsNarrow(e.FuriganaString) Then
            txtNameKana.Text &= e.FuriganaString
        End If
    End Sub
    Private Sub txtNameKana_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtNameKana.TextChanged
        _cmdOk.Item(0).Enabled = True
        _cmdOk.Item(1).Enabled = True
    End Sub
    'ポイント入力フィールドのテキストが変更された場合、保存ボタンをEnableにする
    Private Sub txtPoint_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPoint.TextChanged
        _cmdOk.Item(0).Enabled = True
        _cmdOk.Item(1).Enabled = True
    End Sub
    'ポイントに数字以外が入力された場合入力せず、メッセージを表示する
    Private Sub txtPoint_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtPoint.Validating
        ' Setting Cancel keeps focus in the box until the text is fixed. An empty box passes, and
        ' DispToRec stores 0 for it. IsNumeric accepts values such as "1.5", which CInt later
        ' rounds to 2.
        Dim Cancel As Boolean = eventArgs.Cancel
        If txtPoint.Text = "" Then
            Cancel = False
        ElseIf Not IsNumeric(txtPoint.Text) Then
            Cancel = True
            MsgBox("数字以外は入力できません。", MsgBoxStyle.Exclamation, "数字以外が入力されました")
        End If
        eventArgs.Cancel = Cancel
    End Sub
    '市区が入力された場合、住所読込を選択出来るようにする
    Private Sub txtShiku_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtShiku.TextChanged
        ' Comparing a string with Nothing in VB treats Nothing as "", so address lookup is
        ' disabled only when both the zip and city boxes are empty.
        If txtZip.Text & txtShiku.Text = Nothing Then
            Me.cmdZip.Enabled = False
        Else
            Me.cmdZip.Enabled = True
        End If
        _cmdOk.Item(0).Enabled = True
        _cmdOk.Item(1).Enabled = True
    End Sub
#Region "ーTEL1ー"
    Private Sub txtTel_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTel.TextChanged
        _cmdOk.Item(0).Enabled = True
        _cmdOk.Item(1).Enabled = True
    End Sub
    Private Sub txtTel_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtTel.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If txtTel.Text = "" Then
            Cancel = False
        ElseIf Not IsNumeric(txtTel.Text) Or txtTel.Text Like "*-*" Then
            Cancel = True
            MsgBox("数字以外は入力できません。", MsgBoxStyle.Exclamation, "数字以外が入力されました")
        End If
        eventArgs.Cancel = Cancel
    End Sub
#End Region
#Region "ーTEL2ー"
    Private Sub txtTel2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtTel2.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If txtTel2.Text = "" Then
            Cancel = False
        ElseIf Not IsNumeric(txtTel2.Text) Or txtTel2.Text Like "*-*" Then
            Cancel = True
            MsgBox("数字以外は入力できません。", MsgBoxStyle.Exclamation, "数字以外が入力されました")
        End If
        eventArgs.Cancel = Cancel
    End Sub
    Private Sub txtTel2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTel2.TextChanged
        _cmdOk.Item(0).Enabled = True
        _cmdOk.Item(1).Enabled = True
    End Sub
#End Region
#Region "ー郵便番号ー"
    Private Sub txtZip_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtZip.TextChanged
        ' Same check as txtShiku_TextChanged, so cmdZip follows whichever of the two boxes
        ' changes.
        If txtZip.Text & txtShiku.Text = Nothing Then
            Me.cmdZip.Enabled = False
        Else
            Me.cmdZip.Enabled = True
        End If
        _cmdOk.Item(0).Enabled = True
        _cmdOk.Item(1).Enabled = True
    End Sub
#End Region
    Private Sub txtMail_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtMail.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim strMail As String
        strMail = txtMail.Text
        ' An empty address passes. Otherwise the address must contain both "@" and "." and none of
        ' , < | / or '. For example, "a@b" is rejected because it has no dot.
        If strMail = Nothing Then
            Cancel = False
        ElseIf strMail Like "*,*" Or strMail Like "*<*" Or strMail Like "*|*" Or strMail Like "*/*" Or strMail Like "*'*" Or Not strMail Like "*.*" Or Not strMail Like "*@*" Then
            Cancel = True
            MsgBox("メールアドレスが不正です。", MsgBoxStyle.Exclamation)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    Private Sub txtMail_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMail.TextChanged
        _cmdOk.Item(0).Enabled = True
        _cmdOk.Item(1).Enabled = True
    End Sub
#Region "ーその他ー"
    Private Sub txtEtc_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEtc.TextChanged
        _cmdOk.Item(0).Enabled = True
        _cmdOk.Item(1).Enabled = True
    End Sub
#End Region
#Region "ーマンション名ー"
    Private Sub txtBuilding_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtBuilding.TextChanged
        _cmdOk.Item(0).Enabled = True
        _cmdOk.Item(1).Enabled = True
    End Sub
#End Region
#Region "ー番地ー"
    Private Sub txtBanchi_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtBanchi.TextChanged
        _cmdOk.Item(0).Enabled = True
        _cmdOk.Item(1).Enabled = True
    End Sub
#End Region
    'イメージフレームのダブルクリック時、元サイズに戻す
    Private Sub picDraw_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picDraw.DoubleClick
        frmPicMax.ShowDialog()
    End Sub
    '値引Optionボタンのチェック状態が変更された場合、値引き情報フィールドのEnbaleを更新する
    Private Sub _optWari_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optWari_2.CheckedChanged, _optWari_1.CheckedChanged, _optWari_0.CheckedChanged
        ' Option 0 means no discount, option 1 enables the amount combo and option 2 enables the
        ' percent combo. DispToRec reads the same three states to build TokuWari.
        If _optWari_0.Checked Then
            _cboCoo_1.Enabled = False
            _lblUnit_1.Enabled = False
            _cboCoo_2.Enabled = False
            _lblUnit_2.Enabled = False
        ElseIf _optWari_1.Checked Then
            _cboCoo_1.Enabled = True
            _lblUnit_1.Enabled = True
            _cboCoo_2.Enabled = False
            _lblUnit_2.Enabled = False
        Else
            _cboCoo_1.Enabled = False
            _lblUnit_1.Enabled = False
            _cboCoo_2.Enabled = True
            _lblUnit_2.Enabled = True
        End If
        _cmdOk.Item(0).Enabled = True
        _cmdOk.Item(1).Enabled = True
    End Sub
    Private Sub frmCust_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Answer As Short
        Dim Cancel As Boolean = eventArgs.Cancel
        ' The prompt appears only when a save button is enabled, meaning something was edited. Yes
        ' saves through _cmdOk_Click, No disposes the form without saving, and Cancel keeps it
        ' open.
        If _cmdOk.Item(1).Enabled Then
            Answer = MsgBox("顧客情報が変更されています。保存しますか？", CType(MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel, MsgBoxStyle), "保存確認")
            If Answer = MsgBoxResult.Yes Then
                Call _cmdOk_Click(_cmdOk.Item(0), New System.EventArgs())
                Me.Close()
            ElseIf Answer = MsgBoxResult.No Then
                Me.Dispose()
            Else
                Cancel = True
            End If
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Clicks are used instead of CheckedChanged, so only a user's choice marks the form edited.
    ''' </summary>
    Private Sub _optSex_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optSex_0.Click, _optSex_1.Click, _optSex_2.Click
        _cmdOk.Item(0).Enabled = True
        _cmdOk.Item(1).Enabled = True
    End Sub
    '月1回DM送付　のOptionボタンのクリックイベント
    Private Sub _optDM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optDM_0.Click, _optDM_1.Click
        _cmdOk.Item(0).Enabled = True
        _cmdOk.Item(1).Enabled = True
    End Sub
    Private Sub _optKake_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optKake_0.Click, _optKake_1.Click
        _cmdOk.Item(0).Enabled = True
        _cmdOk.Item(1).Enabled = True
    End Sub
    Private Sub _optPoi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optPoi_0.Click, _optPoi_1.Click
        _cmdOk.Item(0).Enabled = True
        _cmdOk.Item(1).Enabled = True
    End Sub
    '生年月日チェックボックスの値が変更されたときイベント
    Private Sub dtpBirth_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dtpBirth.ValueChanged
        _cmdOk.Item(0).Enabled = True
        _cmdOk.Item(1).Enabled = True
        ' An unchecked picker means the birth date is unknown. The age label is hidden, and
        ' DispToRec stores 1900/1/1 in its place.
        If dtpBirth.Checked Then
            lblAge.Visible = True
            lblAge.Text = GetAge(dtpBirth.Value) & "歳"
        Else
            lblAge.Visible = False
        End If
    End Sub
    '郵便番号の右のコマンドボタンを押したときの処理
    Private Sub cmdZip_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdZip.Click
        ' PostAddress takes no arguments, so the target boxes are passed through these shared
        ' variables, which must be set before the call.
        cntPostNo = txtZip
        cntAddress = txtShiku
        PostAddress()
    End Sub
    Private Sub cmdPointChange_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPointChange.Click
        ' blnRootLogin is checked again after frmLogin closes. The point dialog opens only if that
        ' login set it.
        If blnRootLogin = False Then
            frmLogin.ShowDialog()
            If blnRootLogin = False Then Exit Sub
        End If
        frmPointChange.ShowDialog()
    End Sub
    '値をテーブルコントロールに登録する
    Private Sub DispToRec()
        Dim strTel As String
        Dim strTel2 As String
        Dim strName As String
        strTel = Replace(txtTel.Text, " ", "")
        strTel2 = Replace(txtTel2.Text, " ", "")
        ' The kana loses both half-width and full-width spaces. Phone numbers lose only half-width
        ' spaces.
        strName = Replace(txtNameKana.Text, " ", "")
        strName = Replace(strName, "　", "")
        With CustomerData
            .ID = CInt(lblID.Text)
            .Tel1 = Microsoft.VisualBasic.Left(addSlashes(strTel), 14)
            .Tel2 = Microsoft.VisualBasic.Left(addSlashes(strTel2), 14)
            .Name = Microsoft.VisualBasic.Left(addSlashes(txtName.Text), 20)
            .NameKana = Microsoft.VisualBasic.Left(addSlashes(strName), 20)
            ' Hyphens are removed before the 7-character cut, so "123-4567" is stored as
            ' "1234567".
            .Zip = Microsoft.VisualBasic.Left(addSlashes(Replace(txtZip.Text, "-", "")), 7)
            .ShiKu = Microsoft.VisualBasic.Left(addSlashes(txtShiku.Text), 25)
            .Banchi = Microsoft.VisualBasic.Left(addSlashes(txtBanchi.Text), 25)
            .Building = Microsoft.VisualBasic.Left(addSlashes(txtBuilding.Text), 25)
            .Birth = CType(IIf(dtpBirth.Checked, dtpBirth.Value, Date.Parse("1900/1/1")), Date)
            If _optSex_1.Checked Then
                .Sex = 1
            ElseIf _optSex_2.Checked Then
                .Sex = 2
            Else
                .Sex = 0
            End If
            .Mail = Microsoft.VisualBasic.Left(txtMail.Text, 50)
            ' SelectedIndex is stored directly, so -1 is saved when nothing is chosen.
            .Douki = CShort(cboDouki.SelectedIndex)
            .DM = CShort(IIf(_optDM_0.Checked, 0, 1))
            ' Etc and Attr are cut by SubstringByte instead of Left, unlike the other text fields.
            .Etc = SubstringByte(addSlashes(txtEtc.Text), 0, 50)
            ' Passing Now through a string drops the fractions of a second from the entry time.
            .Kinyu = Date.Parse(CStr(Now))
            If txtPoint.Text = "" Then
                .Poi = 0
            Else
                .Poi = CInt(txtPoint.Text)
            End If
            .Kake = CType(IIf(_optKake_1.Checked, 1, 0), Short)
            .PoiOut = CType(IIf(_optPoi_1.Checked, 1, 0), Short)
            ' Examples: amount "500" is stored as "-500" and percent "10" as "-10%". An empty
            ' value or "0" stores Nothing, the same as choosing no discount.
            If _optWari_0.Checked Then
                .TokuWari = Nothing
            ElseIf _optWari_1.Checked Then
                If _cboCoo_1.Text = Nothing Or _cboCoo_1.Text = "0" Then
                    .TokuWari = Nothing
                Else
                    .TokuWari = "-" & _cboCoo_1.Text
                End If
            Else
                If _cboCoo_2.Text = Nothing Or _cboCoo_2.Text = "0" Then
                    .TokuWari = Nothing
                Else
                    .TokuWari = "-" & _cboCoo_2.Text & "%"
                End If
            End If
            .Attr = SubstringByte(addSlashes(txtAttr.Text), 0, 32)
        End With
        'レコードの更新
        CustomerData.UpdateData()
    End Sub
    Private Sub _cboCoo_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cboCoo_1.TextChanged, _cboCoo_2.TextChanged
        _cmdOk.Item(0).Enabled = True
        _cmdOk.Item(1).Enabled = True
    End Sub
    Private Sub _cboCoo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cboCoo_1.SelectedIndexChanged, _cboCoo_2.SelectedIndexChanged
        _cmdOk.Item(0).Enabled = True
        _cmdOk.Item(1).Enabled = True
    End Sub
    Private Sub _cboCoo_1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles _cboCoo_1.Validating
        ' The amount combo accepts 0 to 30000. "35000" holds focus with a warning, while an empty
        ' box passes.
        Dim Cancel As Boolean = eventArgs.Cancel
        If _cboCoo_1.Text = "" Then
            Cancel = False
        ElseIf Not IsNumeric(_cboCoo_1.Text) Or _cboCoo_1.Text Like "*-*" Then
            Cancel = True
            MsgBox("数字以外は入力できません。", MsgBoxStyle.Exclamation, "数字以外が入力されました")
        ElseIf CDbl(_cboCoo_1.Text) < 0 Then
            Cancel = True
            MsgBox("マイナスの値は入力できません。", MsgBoxStyle.Exclamation, "マイナスが入力されました")
        ElseIf Math.Abs(CDbl(_cboCoo_1.Text)) > 30000 Then
            Cancel = True
            MsgBox("割引金額を確認して下さい。", MsgBoxStyle.Exclamation, "不正な値")
        End If
        eventArgs.Cancel = Cancel
    End Sub
    Private Sub _cboCoo_2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles _cboCoo_2.Validating
        ' The percent combo uses the same checks with an upper limit of 100, so "150" is rejected.
        Dim Cancel As Boolean = eventArgs.Cancel
        If _cboCoo_2.Text = "" Then
            Cancel = False
        ElseIf Not IsNumeric(_cboCoo_2.Text) Or _cboCoo_2.Text Like "*-*" Then
            Cancel = True
            MsgBox("数字以外は入力できません。", MsgBoxStyle.Exclamation, "数字以外が入力されました")
        ElseIf CDbl(_cboCoo_2.Text) < 0 Then
            Cancel = True
            MsgBox("マイナスの値は入力できません。", MsgBoxStyle.Exclamation, "マイナスが入力されました")
        ElseIf Math.Abs(CDbl(_cboCoo_2.Text)) > 100 Then
            Cancel = True
            MsgBox("割引％を確認して下さい。", MsgBoxStyle.Exclamation, "不正な値")
        End If
        eventArgs.Cancel = Cancel
    End Sub
    Private Sub cmdAddress_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAddress.Click
        ' Stores this form in formPreAddress before the modal address dialog opens.
        formPreAddress = Me
        frmOrderAddress.ShowDialog()
    End Sub
    'マンション＞ボタンをクリック
    Private Sub cmdBuilding_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBuilding.Click
        formPreAddress = Me
        frmOrderBuilding.ShowDialog()
        ' After the building dialog closes, the caret goes to the end of txtBuilding so typing
        ' continues after any text already there.
        Me.Focus()
        txtBuilding.SelectionStart = txtBuilding.Text.Length
        txtBuilding.Focus()
    End Sub
    'ボタンのイベント　キャンセルボタン
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
    Private Sub cmdMap_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMap.Click
        Dim strUrl As String
        ' The map needs at least the city text. The URL-encoded city plus block number is appended
        ' to the prefix read from the MAP/URL setting, or to the built-in default.
        If txtShiku.Text = "" Then
            MsgBox("顧客情報に住所が入力されていないため、表示できません。", MsgBoxStyle.Exclamation, "表示不可能")
            Exit Sub
        End If
        strUrl = GetSetting("Deli_taro", "MAP", "URL", "http://www.google.co.jp/maphp?hl=ja&tab=wl&q=")
        strUrl = strUrl & HttpUtility.UrlEncode(txtShiku.Text & txtBanchi.Text)
        ' Process.Start hands the URL to the system's default handler.
        System.Diagnostics.Process.Start(strUrl)
    End Sub
    ''' <summary>
    ''' The motive combo marks the form edited, like the other fields.
    ''' </summary>
    Private Sub cboDouki_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDouki.SelectedIndexChanged
        _cmdOk.Item(0).Enabled = True
        _cmdOk.Item(1).Enabled = True
    End Sub
End Class
