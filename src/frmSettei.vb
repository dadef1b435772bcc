Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

''' <summary>
''' 詳細設定。各設定は OK（_cmdOk_0：保存して閉じる）か 適用（_cmdOk_1：保存して残る）で
''' レジストリに書き込む。読み込み時の既定値は、その設定を読む側（frmOrder、tukPrint、
''' frmPrinterR、frmMDI ほか）と同じ。
''' </summary>
Friend Class frmSettei
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The four lists are parallel and share one index: 0 is the 納品書 row and 1 is the 売上伝票 row.
    ''' Syu_View uses the same index in all four, so each list must be filled in the same order.
    ''' </summary>
    Private _chkSyu As New List(Of CheckBox)
    Private _udnCopy As New List(Of NumericUpDown)
    Private _lblBu As New List(Of Label)
    Private _chkEtc As New List(Of CheckBox)
    ' 画面作成中と Load 中は変更扱いにしない
    Private blnLoad As Boolean = True

    ''' <summary>
    ''' Every setting is read from the registry into its control. Setting Checked or Value here also
    ''' raises the change handlers, which update the sht values and the dependent panels. Henko does
    ''' nothing while blnLoad is True, so loading does not count as an edit.
    ''' </summary>
    Private Sub frmSettei_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim strTemp As String

        '↓HTMLヘルプファイルを開くときに必要
        HelpProv.HelpNamespace = HELP_FILE_NAME
        HelpProv.SetHelpNavigator(Me, HelpNavigator.Topic)
        HelpProv.SetShowHelp(Me, True)
        HelpProv.SetHelpKeyword(Me, "200_20_settei.htm")

        ' Set again so that the registry values assigned below are never treated as unsaved edits.
        blnLoad = True

        ' 0 = OK, 1 = 適用 (Tag と同じ並び)
        _cmdOk.Clear()
        _cmdOk.Add(_cmdOk_0)
        _cmdOk.Add(_cmdOk_1)
        ' 0 = 納品書, 1 = 売上伝票
        _chkSyu.Clear() : _udnCopy.Clear() : _lblBu.Clear() : _chkEtc.Clear()
        ' Filled before the check boxes are set further down. chkSyu_CheckStateChanged calls
        ' Syu_View, which indexes these lists.
        _chkSyu.Add(_chkSyu_0) : _chkSyu.Add(_chkSyu_1)
        _udnCopy.Add(udnCopy0) : _udnCopy.Add(udnCopy1)
        _lblBu.Add(_lblBu_0) : _lblBu.Add(_lblBu_1)
        _chkEtc.Add(_chkEtc_0) : _chkEtc.Add(_chkEtc_1)

        ' SORT_VALUE 0 は昇順、それ以外は降順 (frmOrder.LoadCti.vb)
        cboSort.Items.Clear()
        cboSort.Items.Add("昇順")
        cboSort.Items.Add("降順")
        ' REGI_P は "COM" の後ろの番号で保存する (frmMDI.Regi_Open)
        cboPort.Items.Clear()
        ' The list index is the port number minus one. For example, COM3 is at index 2 and is
        ' saved as "3".
        For i = 1 To 16
            cboPort.Items.Add("COM" & i)
        Next
        ' REGI_S はボーレートの数字
        cboSpeed.Items.Clear()
        ' REGI_S is saved as the selected text and found again with IndexOf. A stored rate that is
        ' not one of these five leaves the box with no selection.
        cboSpeed.Items.Add("2400")
        cboSpeed.Items.Add("4800")
        cboSpeed.Items.Add("9600")
        cboSpeed.Items.Add("19200")
        cboSpeed.Items.Add("38400")

        '■注文受付
        '精算時端数割引処理
        Select Case CStr(GetSetting("Deli_taro", "SET", "HASU", "0"))
            Case "1"
                optHasu_1.Checked = True
            Case "2"
                optHasu_2.Checked = True
            Case Else
                optHasu_0.Checked = True
        End Select
        '[注文確定]ボタンクリック時の処理
        strTemp = GetSetting("Deli_taro", "SET", "ORDER", "")
        ' An empty or "0" value gives option 0. Any other stored text gives option 1.
        If strTemp = vbNullString Or strTemp = "0" Then
            _optOrder_0.Checked = True
        Else
            _optOrder_1.Checked = True
        End If
        'メニューリストをダブルクリックした時の処理
        strTemp = GetSetting("Deli_taro", "SET", "MENU", "")
        If strTemp = vbNullString Or strTemp = "0" Then
            _optMenu_0.Checked = True
        Else
            _optMenu_1.Checked = True
        End If
        '注文リストの自動並べ替え
        If GetSetting("Deli_taro", "SET", "SORT", "0") = "1" Then
            _optSort_1.Checked = True
        Else
            _optSort_0.Checked = True
        End If
        ' Kept in step with optSort_CheckedChanged. That handler does not run if the option
        ' already had this state, so the box is set directly here.
        cboSort.Enabled = _optSort_1.Checked
        ' Any SORT_VALUE other than "0" selects 降順. The save writes 1 only for index 1 and 0
        ' otherwise.
        If GetSetting("Deli_taro", "SET", "SORT_VALUE", "0") = "0" Then
            cboSort.SelectedIndex = 0
        Else
            cboSort.SelectedIndex = 1
        End If
        '同一メニュー注文時の処理
        If GetSetting("Deli_taro", "SET", "DMENU", "0") = "1" Then
            _optDmenu_1.Checked = True
        Else
            _optDmenu_0.Checked = True
        End If

        '■進捗管理
        Select Case GetSetting("Deli_taro", "SET", "SHINKO", "")
            Case "1"
                _optShinko_1.Checked = True
            Case "2"
                _optShinko_2.Checked = True
            Case Else
                _optShinko_0.Checked = True
        End Select

        '■印刷
        'プリンター選択
        If GetSetting("Deli_taro", "SET", "PRINTER", "0") = "0" Then
            _optPrinter_0.Checked = True
        Else
            _optPrinter_1.Checked = True
        End If
        ' Called directly because assigning Checked to an option that is already checked raises no
        ' CheckedChanged, so the handler would not show the right frame.
        Printer_View()
        'プリンター設定ダイアログ
        If GetSetting("Deli_taro", "SET", "PRINT", "0") = "0" Then
            _optPrint_0.Checked = True
        Else
            _optPrint_1.Checked = True
        End If
        '納品書の形式
        Select Case GetSetting("Deli_taro", "SET", "NOHIN", "")
            ' An empty or "0" value gives option 0, and "1" and "2" map to themselves. Any other
            ' stored text falls through to option 3.
            Case "", "0"
                _optNohin_0.Checked = True
            Case "1"
                _optNohin_1.Checked = True
            Case "2"
                _optNohin_2.Checked = True
            Case Else
                _optNohin_3.Checked = True
        End Select
        '納品書に挿入するイラスト (tukPrint.FigSet が読む)
        lblPath.Text = GetSetting("Deli_taro", "SET", "FIG_PATH", "")
        ' NumericUpDown.Value must lie between the control's Minimum and Maximum. A stored number
        ' outside that range raises an exception when it is assigned.
        udnX.Value = CDec(GetSetting("Deli_taro", "SET", "FIG_X", "0"))
        udnY.Value = CDec(GetSetting("Deli_taro", "SET", "FIG_Y", "0"))
        If GetSetting("Deli_taro", "SET", "FIG", "0") = "1" Then
            _optFig_1.Checked = True
        Else
            _optFig_0.Checked = True
        End If
        Fig_View()
        'レシートプリンター：印刷部数設定 (frmPrinterR と同じキー)
        _chkSyu_0.CheckState = CShort(GetSetting("Deli_taro", "RP", "NOHIN", CStr(0)))
        _chkSyu_1.CheckState = CShort(GetSetting("Deli_taro", "RP", "URI", CStr(0)))
        udnCopy0.Value = CDec(GetSetting("Deli_taro", "RP", "COPY0", "1"))
        udnCopy1.Value = CDec(GetSetting("Deli_taro", "RP", "COPY1", "1"))
        _chkEtc_0.CheckState = CShort(GetSetting("Deli_taro", "RP", "ETC0", CStr(0)))
        _chkEtc_1.CheckState = CShort(GetSetting("Deli_taro", "RP", "ETC1", CStr(0)))
        ' Run for both rows so that the copy count and the 顧客備考 check match the loaded state, even
        ' when no CheckStateChanged fired.
        For i = 0 To 1
            Syu_View(i)
        Next
        'レシートロゴ設定
        lblPathR.Text = GetSetting("Deli_taro", "RP", "ROGOPASS", vbNullString)
        ' ROGO 0, 1 and 2 map to the three logo options. Any other value falls back to option 0.
        Select Case GetSetting("Deli_taro", "RP", "ROGO", CStr(0))
            Case "1"
                _optFigR_1.Checked = True
            Case "2"
                _optFigR_2.Checked = True
            Case Else
                _optFigR_0.Checked = True
        End Select
        FigR_View()
        'メモ欄設定
        If GetSetting("Deli_taro", "RP", "MEMO", CStr(0)) = "1" Then
            _optMemo_1.Checked = True
        Else
            _optMemo_0.Checked = True
        End If
        ' MEMO_GYO defaults to 1 line when it has never been saved.
        upnMemo.Value = CDec(GetSetting("Deli_taro", "RP", "MEMO_GYO", "1"))
        Memo_View()
        '店名・住所印刷
        If GetSetting("Deli_taro", "SET", "SHOPPRI", "0") = "0" Then
            _optShopPri_0.Checked = True
        Else
            _optShopPri_1.Checked = True
        End If
        '領収証の宛名欄
        If GetSetting("Deli_taro", "SET", "RECEIPT", "0") = "1" Then
            _optReceipt_1.Checked = True
        Else
            _optReceipt_0.Checked = True
        End If

        '■レジ連動
        'キャッシュドロアの接続方法 (0:使用しない 1:シリアル接続 2:レシートプリンタ接続)
        Select Case GetSetting("Deli_taro", "RP", "REGITYPE", "0")
            Case "1"
                _optRegiSet_1.Checked = True
            Case "2"
                _optRegiSet_2.Checked = True
            Case Else
                _optRegiSet_0.Checked = True
        End Select
        'オープンさせる条件：REGI は [お釣り計算機] のチェック(0/1) & 条件(1～3)。
        '注文確定時に開くかは右端の1文字で決まる (frmOrder.OrderCommit.vb)
        strTemp = GetSetting("Deli_taro", "SET", "REGI", "")
        ' The last character of REGI chooses the condition. For example, "12" gives _optRegi_2 and
        ' "3" gives _optRegi_3. An empty value or an unknown character gives _optRegi_1.
        Select Case VB.Right(strTemp, 1)
            Case "2"
                _optRegi_2.Checked = True
            Case "3"
                _optRegi_3.Checked = True
            Case Else
                _optRegi_1.Checked = True
        End Select
        ' The check is on only when REGI has at least two characters and starts with "1". For
        ' example, "12" checks it, but "3" and "" leave it unchecked. frmRegi applies the same
        ' test before opening the drawer.
        If Len(strTemp) > 1 And VB.Left(strTemp, 1) = "1" Then
            chkRegi.CheckState = CheckState.Checked
        Else
            chkRegi.CheckState = CheckState.Unchecked
        End If
        'キャッシュドロア詳細設定 (未設定は空欄のまま)
        strTemp = GetSetting("Deli_taro", "SET", "REGI_P", "")
        ' Only a numeric value from 1 to the number of listed ports selects a port. Anything else
        ' leaves the port box empty, and the save then writes "" again.
        If IsNumeric(strTemp) Then
            If CInt(strTemp) >= 1 And CInt(strTemp) <= cboPort.Items.Count Then cboPort.SelectedIndex = CInt(strTemp) - 1
        End If
        ' IndexOf returns -1 for an unknown or empty rate, and a SelectedIndex of -1 leaves
        ' nothing selected.
        cboSpeed.SelectedIndex = cboSpeed.Items.IndexOf(GetSetting("Deli_taro", "SET", "REGI_S", ""))
        txtOutput.Text = GetSetting("Deli_taro", "SET", "REGI_M", "")
        Regi_View()

        '■ディスプレイ
        If GetSetting("Deli_taro", "LD", "USE", "0") = "0" Then
            _optLD_0.Checked = True
        Else
            _optLD_1.Checked = True
        End If
        txtLD.Text = GetSetting("Deli_taro", "LD", "TEXT", "")
        fraLD.Visible = _optLD_1.Checked

        '■地図
        txtURL.Text = GetSetting("Deli_taro", "MAP", "URL", MAP_URL)

        '■個別設定
        txtEtc.Text = GetSetting("Deli_taro", "SET", "ETC", "")

        ' Edits count from here on. Both buttons are then disabled, so the form opens with nothing
        ' to save whatever state the designer gave them.
        blnLoad = False
        ' 読み込みで動いた変更ハンドラの分は変更としない
        _cmdOk(0).Enabled = False
        _cmdOk(1).Enabled = False
        ' Changing the tab is not wired to Henko, so it does not re-enable the buttons.
        sstSettei.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Tag "0" (OK) は保存して閉じる。Tag "1" (適用) は保存して画面に残る。
    ''' </summary>
    Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmdOk_0.Click, _cmdOk_1.Click
        ' The Tag decides what happens after saving. 0 (OK) closes the form, and 1 (適用) keeps it
        ' open.
        Dim Index As Short = CShort(CType(eventSender, Button).Tag)
        Dim i As Integer

        '■注文受付
        SaveSetting("Deli_taro", "SET", "HASU", CStr(shtHasu))
        SaveSetting("Deli_taro", "SET", "ORDER", CStr(shtOrder))
        SaveSetting("Deli_taro", "SET", "MENU", CStr(shtMenu))
        SaveSetting("Deli_taro", "SET", "SORT", CStr(shtSort))
        ' Writes 1 only when 降順 (index 1) is selected, and 0 otherwise, including when nothing is
        ' selected.
        SaveSetting("Deli_taro", "SET", "SORT_VALUE", CStr(IIf(cboSort.SelectedIndex = 1, 1, 0)))
        SaveSetting("Deli_taro", "SET", "DMENU", CStr(shtDMenu))
        '■進捗管理
        SaveSetting("Deli_taro", "SET", "SHINKO", CStr(shtShinko))
        '■印刷
        SaveSetting("Deli_taro", "SET", "PRINTER", IIf(_optPrinter_1.Checked, "1", "0"))
        SaveSetting("Deli_taro", "SET", "PRINT", CStr(shtPrint))
        SaveSetting("Deli_taro", "SET", "NOHIN", CStr(shtNohin))
        SaveSetting("Deli_taro", "SET", "FIG", CStr(shtFig))
        SaveSetting("Deli_taro", "SET", "FIG_PATH", lblPath.Text)
        SaveSetting("Deli_taro", "SET", "FIG_X", CStr(udnX.Value))
        SaveSetting("Deli_taro", "SET", "FIG_Y", CStr(udnY.Value))
        ' The check state is stored as its number (0 or 1), which is what Load converts back with
        ' CShort.
        SaveSetting("Deli_taro", "RP", "NOHIN", CStr(CInt(_chkSyu_0.CheckState)))
        SaveSetting("Deli_taro", "RP", "URI", CStr(CInt(_chkSyu_1.CheckState)))
        SaveSetting("Deli_taro", "RP", "COPY0", CStr(udnCopy0.Value))
        SaveSetting("Deli_taro", "RP", "COPY1", CStr(udnCopy1.Value))
        SaveSetting("Deli_taro", "RP", "ETC0", CStr(CInt(_chkEtc_0.CheckState)))
        SaveSetting("Deli_taro", "RP", "ETC1", CStr(CInt(_chkEtc_1.CheckState)))
        If _optFigR_1.Checked Then
            SaveSetting("Deli_taro", "RP", "ROGO", "1")
        ElseIf _optFigR_2.Checked Then
            SaveSetting("Deli_taro", "RP", "ROGO", "2")
        Else
            SaveSetting("Deli_taro", "RP", "ROGO", "0")
        End If
        SaveSetting("Deli_taro", "RP", "ROGOPASS", lblPathR.Text)
        SaveSetting("Deli_taro", "RP", "MEMO", IIf(_optMemo_1.Checked, "1", "0"))
        SaveSetting("Deli_taro", "RP", "MEMO_GYO", CStr(upnMemo.Value))
        SaveSetting("Deli_taro", "SET", "SHOPPRI", CStr(shtShopPri))
        SaveSetting("Deli_taro", "SET", "RECEIPT", CStr(shtReceipt))
        '■レジ連動
        If _optRegiSet_1.Checked Then
            SaveSetting("Deli_taro", "RP", "REGITYPE", "1")
        ElseIf _optRegiSet_2.Checked Then
            SaveSetting("Deli_taro", "RP", "REGITYPE", "2")
        Else
            SaveSetting("Deli_taro", "RP", "REGITYPE", "0")
        End If
        ' The drawer check state number is joined with the condition 1 to 3. For example, checked
        ' with condition 2 gives "12", and unchecked with condition 1 gives "01". Load and frmRegi
        ' both read this layout.
        strRegiSet(0) = CStr(CInt(chkRegi.CheckState)) & CStr(shtRegi)
        ' Stores the port number, which is the index plus one, or "" when no port is selected.
        ' Load accepts only 1 to 16.
        strRegiSet(1) = IIf(cboPort.SelectedIndex < 0, "", CStr(cboPort.SelectedIndex + 1))
        strRegiSet(2) = cboSpeed.Text
        strRegiSet(3) = txtOutput.Text
        SaveSetting("Deli_taro", "SET", "REGI", strRegiSet(0))
        SaveSetting("Deli_taro", "SET", "REGI_P", strRegiSet(1))
        SaveSetting("Deli_taro", "SET", "REGI_S", strRegiSet(2))
        SaveSetting("Deli_taro", "SET", "REGI_M", strRegiSet(3))
        '■ディスプレイ
        SaveSetting("Deli_taro", "LD", "USE", IIf(_optLD_1.Checked, "1", "0"))
        SaveSetting("Deli_taro", "LD", "TEXT", txtLD.Text)
        '■地図
        SaveSetting("Deli_taro", "MAP", "URL", txtURL.Text)
        '■個別設定
        SaveSetting("Deli_taro", "SET", "ETC", txtEtc.Text)

        ' Disabling both buttons clears the unsaved flag that FormClosing tests, so closing after
        ' a save does not ask again.
        For i = 0 To 1
            _cmdOk(i).Enabled = False
        Next
        ' Only OK closes the form. 適用 leaves it open with the buttons disabled until the next
        ' edit.
        If Index = 0 Then Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The 適用 button's Enabled state serves as the unsaved-changes flag. The prompt appears only
    ''' when it is enabled.
    ''' </summary>
    Private Sub frmSettei_FormClosing(ByVal eventSender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim answer As Short
        ' 適用ボタンが押せる状態 = 未保存の変更がある
        If _cmdOk(1).Enabled Then
            ' Yes saves and lets the close go ahead. No disposes the form without saving. Cancel
            ' keeps the form open.
            answer = MsgBox("詳細設定が変更されています。保存しますか？", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNoCancel Or MsgBoxStyle.DefaultButton1, "保存確認")
            If answer = MsgBoxResult.Yes Then
                ' 適用ボタンとして保存するので、ここで二重に閉じない
                Call cmdOk_Click(_cmdOk(1), New System.EventArgs())
            ElseIf answer = MsgBoxResult.No Then
                ' Disposing here throws away the edited controls, so none of the unsaved values
                ' are written.
                Me.Dispose()
            Else
                ' Setting Cancel stops the close, and the edits stay on screen with both buttons
                ' still enabled.
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        System.Windows.Forms.Help.ShowHelp(Me, HelpProv.HelpNamespace, HelpNavigator.Topic, "200_20_settei.htm")
    End Sub

    ''' <summary>
    ''' 値が変わったら OK・適用を押せるようにする。
    ''' </summary>
    Private Sub Henko()
        ' Changes made while Load is filling the controls are ignored. Otherwise, opening the form
        ' would mark it as changed.
        If blnLoad Then Exit Sub
        _cmdOk(0).Enabled = True
        _cmdOk(1).Enabled = True
    End Sub

    ''' <summary>
    ''' Text boxes, combo boxes, up-down controls, the path labels and the drawer check share this
    ''' handler, because no extra state depends on them. The 伝票 check boxes go through
    ''' chkSyu_CheckStateChanged instead.
    ''' </summary>
    Private Sub Item_Changed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboPort.SelectedIndexChanged, cboSort.SelectedIndexChanged, cboSpeed.SelectedIndexChanged, chkRegi.CheckedChanged, _chkEtc_0.CheckedChanged, _chkEtc_1.CheckedChanged, lblPath.TextChanged, lblPathR.TextChanged, txtLD.TextChanged, txtOutput.TextChanged, txtURL.TextChanged, txtEtc.TextChanged, udnX.ValueChanged, udnY.ValueChanged, udnCopy0.ValueChanged, udnCopy1.ValueChanged, upnMemo.ValueChanged
        Henko()
    End Sub

    ''' <summary>
    ''' 選ばれているオプションボタンの番号 (並べた順、0 から)。
    ''' </summary>
    Private Function Idx(ByVal ParamArray opt() As RadioButton) As Short
        Dim i As Short
        For i = 0 To UBound(opt)
            If opt(i).Checked Then Return i
        Next
        Return 0
    End Function

    '■注文受付
    Private Sub optHasu_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optHasu_0.CheckedChanged, optHasu_1.CheckedChanged, optHasu_2.CheckedChanged
        ' CheckedChanged fires for both the button being unchecked and the one being checked. Only
        ' the newly checked one records its position, so the value is taken once.
        If eventSender.Checked Then
            shtHasu = Idx(optHasu_0, optHasu_1, optHasu_2)
            Henko()
        End If
    End Sub

    Private Sub optOrder_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optOrder_0.CheckedChanged, _optOrder_1.CheckedChanged
        If eventSender.Checked Then
            shtOrder = Idx(_optOrder_0, _optOrder_1)
            Henko()
        End If
    End Sub

    Private Sub optMenu_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optMenu_0.CheckedChanged, _optMenu_1.CheckedChanged
        If eventSender.Checked Then
            shtMenu = Idx(_optMenu_0, _optMenu_1)
            Henko()
        End If
    End Sub

    Private Sub optSort_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optSort_0.CheckedChanged, _optSort_1.CheckedChanged
        If eventSender.Checked Then
            ' SORT stores this position: 0 means no automatic sort and 1 means sort. Load restores
            ' option 1 only for "1".
            shtSort = Idx(_optSort_0, _optSort_1)
            ' 並べ替え順は並べ替えする時だけ選べる
            cboSort.Enabled = _optSort_1.Checked
            Henko()
        End If
    End Sub

    Private Sub optDmenu_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optDmenu_0.CheckedChanged, _optDmenu_1.CheckedChanged
        If eventSender.Checked Then
            shtDMenu = Idx(_optDmenu_0, _optDmenu_1)
            Henko()
        End If
    End Sub

    '■進捗管理
    Private Sub optShinko_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optShinko_0.CheckedChanged, _optShinko_1.CheckedChanged, _optShinko_2.CheckedChanged
        If eventSender.Checked Then
            shtShinko = Idx(_optShinko_0, _optShinko_1, _optShinko_2)
            Henko()
        End If
    End Sub

    '■印刷
    Private Sub optPrinter_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optPrinter_0.CheckedChanged, _optPrinter_1.CheckedChanged
        If eventSender.Checked Then
            ' Swaps which printer frame is visible before marking the form as changed.
            Printer_View()
            Henko()
        End If
    End Sub

    ''' <summary>
    ''' ノーマルプリンターとレシートプリンターの設定枠は同じ位置にあり、選んだ方だけ見せる。
    ''' </summary>
    Private Sub Printer_View()
        ' Both frames sit in the same place, so exactly one is shown whenever one printer option
        ' is checked.
        _fraPrinter_0.Visible = _optPrinter_0.Checked
        _fraPrinter_1.Visible = _optPrinter_1.Checked
    End Sub

    Private Sub optPrint_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optPrint_0.CheckedChanged, _optPrint_1.CheckedChanged
        If eventSender.Checked Then
            shtPrint = Idx(_optPrint_0, _optPrint_1)
            Henko()
        End If
    End Sub

    Private Sub optNohin_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optNohin_0.CheckedChanged, _optNohin_1.CheckedChanged, _optNohin_2.CheckedChanged, _optNohin_3.CheckedChanged
        If eventSender.Checked Then
            ' The position 0 to 3 is saved as NOHIN, which Load maps back to the same option.
            shtNohin = Idx(_optNohin_0, _optNohin_1, _optNohin_2, _optNohin_3)
            Henko()
        End If
    End Sub

    Private Sub optFig_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optFig_0.CheckedChanged, _optFig_1.CheckedChanged
        If eventSender.Checked Then
            shtFig = Idx(_optFig_0, _optFig_1)
            Fig_View()
            Henko()
        End If
    End Sub

    ''' <summary>
    ''' ファイル名と挿入位置は「挿入する」の時だけ使える。
    ''' </summary>
    Private Sub Fig_View()
        ' One flag drives the path, the browse button, the labels and both offsets, so they are
        ' enabled together.
        Dim bln As Boolean = _optFig_1.Checked
        cmdSan.Enabled = bln
        lblPath.Enabled = bln
        _lblFig_0.Enabled = bln
        _lblFig_1.Enabled = bln
        _lblFig_2.Enabled = bln
        _lblFig_3.Enabled = bln
        _lblFig_4.Enabled = bln
        udnX.Enabled = bln
        udnY.Enabled = bln
    End Sub

    Private Sub cmdSan_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSan.Click
        'イラスト選択
        Dim batch As New System.Windows.Forms.OpenFileDialog
        batch.Title = "納品書に挿入するイラスト"
        batch.FileName = Nothing
        ' When an image is already chosen, the dialog opens in that file's folder. With no path
        ' set, the dialog's own starting folder is used.
        If lblPath.Text <> vbNullString Then batch.InitialDirectory = System.IO.Path.GetDirectoryName(lblPath.Text)
        batch.Filter = "ｲﾒｰｼﾞ ﾌｧｲﾙ (*.bmp;*.jpg;*.gif;*.png;*.wmf;*.emf)|*.bmp;*.jpg;*.gif;*.png;*.wmf;*.emf|すべてのﾌｧｲﾙ (*.*)|*.*"
        batch.FilterIndex = 1
        batch.RestoreDirectory = True
        batch.Multiselect = False
        batch.CheckFileExists = True

        If batch.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' Changing lblPath.Text raises Item_Changed, which marks the form as changed. A
            ' cancelled dialog leaves the path and the flag as they were.
            lblPath.Text = batch.FileName
        End If

        batch.Dispose()
    End Sub

    Private Sub cmdOption_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOption.Click
        '納品書の印刷オプション（備考欄・印刷位置補正・連続紙行数）
        frmPrinterOP.ShowDialog()
    End Sub

    ''' <summary>
    ''' Check state changes can arrive before Load fills the lists, and the Count test skips
    ''' Syu_View in that case.
    ''' </summary>
    Private Sub chkSyu_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _chkSyu_0.CheckStateChanged, _chkSyu_1.CheckStateChanged
        If _chkSyu.Count = 0 Then Exit Sub
        ' Row 0 is used for _chkSyu_0 and row 1 for the other box.
        Syu_View(IIf(eventSender Is _chkSyu_0, 0, 1))
        Henko()
    End Sub

    ''' <summary>
    ''' 印刷する伝票だけ部数と顧客備考印刷を選べる (frmPrinterR と同じ)。
    ''' </summary>
    Private Sub Syu_View(ByVal Index As Short)
        ' The copy count, its label and the 顧客備考 check are enabled only while that slip's box is
        ' checked. Their values are still saved when they are disabled.
        Dim bln As Boolean = (_chkSyu(Index).CheckState = CheckState.Checked)
        _udnCopy(Index).Enabled = bln
        _lblBu(Index).Enabled = bln
        _chkEtc(Index).Enabled = bln
    End Sub

    Private Sub optFigR_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optFigR_0.CheckedChanged, _optFigR_1.CheckedChanged, _optFigR_2.CheckedChanged
        If eventSender.Checked Then
            FigR_View()
            Henko()
        End If
    End Sub

    ''' <summary>
    ''' ビットマップファイルは「ファイルを指定して挿入する」の時だけ使える。
    ''' </summary>
    Private Sub FigR_View()
        ' The bitmap path and its browse button are enabled only for option 2 (ファイルを指定して挿入する).
        cmdSanR.Enabled = _optFigR_2.Checked
        lblPathR.Enabled = _optFigR_2.Checked
        _lblFig_5.Enabled = _optFigR_2.Checked
    End Sub

    Private Sub cmdSanR_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSanR.Click
        'ビットマップ選択 (frmPrinterR.cmdSan と同じ)
        Dim batch As New System.Windows.Forms.OpenFileDialog
        batch.Title = "ビットマップファイルの保存"
        batch.FileName = Nothing
        batch.InitialDirectory = lblPathR.Text
        batch.Filter = "ﾋﾞｯﾄﾏｯﾌﾟ ﾌｧｲﾙ (*.bmp)|*.bmp|すべてのﾌｧｲﾙ (*.*)|*.*"
        batch.FilterIndex = 1
        batch.RestoreDirectory = True
        batch.Multiselect = False
        batch.CheckFileExists = True

        If batch.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' BMP 以外はもう一度選び直す
            If Not StrConv(VB.Right(batch.FileName, 4), VbStrConv.Lowercase) = ".bmp" Then
                MsgBox("BMP形式以外は指定できません", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, Nothing)
                Call cmdSanR_Click(cmdSanR, New System.EventArgs())
            Else
                ' Setting the label text raises Item_Changed, so the new path counts as an unsaved
                ' edit.
                lblPathR.Text = batch.FileName
            End If
        End If

        batch.Dispose()
    End Sub

    Private Sub cmdRop_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRop.Click
        'レシートの小計印刷オプション
        frmRPSyokei.ShowDialog()
    End Sub

    Private Sub optMemo_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optMemo_0.CheckedChanged, _optMemo_1.CheckedChanged
        If eventSender.Checked Then
            Memo_View()
            Henko()
        End If
    End Sub

    Private Sub Memo_View()
        ' The number of memo lines can be set only when the memo field is printed. The count is
        ' saved either way.
        upnMemo.Enabled = _optMemo_1.Checked
        lblMemo.Enabled = _optMemo_1.Checked
    End Sub

    Private Sub optShopPri_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optShopPri_0.CheckedChanged, _optShopPri_1.CheckedChanged
        If eventSender.Checked Then
            shtShopPri = Idx(_optShopPri_0, _optShopPri_1)
            Henko()
        End If
    End Sub

    Private Sub optReceipt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optReceipt_0.CheckedChanged, _optReceipt_1.CheckedChanged
        If eventSender.Checked Then
            shtReceipt = Idx(_optReceipt_0, _optReceipt_1)
            Henko()
        End If
    End Sub

    '■レジ連動
    Private Sub optRegiSet_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optRegiSet_0.CheckedChanged, _optRegiSet_1.CheckedChanged, _optRegiSet_2.CheckedChanged
        If eventSender.Checked Then
            Regi_View()
            Henko()
        End If
    End Sub

    ''' <summary>
    ''' 開く条件はドロアを使う時、ポート等の詳細はシリアル接続の時だけ設定できる。
    ''' </summary>
    Private Sub Regi_View()
        ' Option 0 (使用しない) disables the open condition. Only serial connection (option 1) enables
        ' the port, speed and output settings, so printer connection (option 2) leaves them
        ' disabled.
        fraRegiOpen.Enabled = Not _optRegiSet_0.Checked
        fraRegiSet.Enabled = _optRegiSet_1.Checked
    End Sub

    Private Sub optRegi_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optRegi_1.CheckedChanged, _optRegi_2.CheckedChanged, _optRegi_3.CheckedChanged
        If eventSender.Checked Then
            ' Idx returns 0 to 2, and adding one stores 1 to 3. That matches the last character of
            ' REGI that Load maps back to _optRegi_1 to _optRegi_3.
            shtRegi = Idx(_optRegi_1, _optRegi_2, _optRegi_3) + 1
            Henko()
        End If
    End Sub

    Private Sub cmdDefault_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDefault.Click
        'キャッシュドロア詳細設定の既定値：COM1、9600、送信文字列 "0"
        cboPort.SelectedIndex = 0
        ' IndexOf("9600") is 2 in the speed list built in Load. These assignments raise
        ' Item_Changed, so the defaults count as unsaved edits.
        cboSpeed.SelectedIndex = cboSpeed.Items.IndexOf("9600")
        txtOutput.Text = "0"
    End Sub

    ''' <summary>
    ''' 画面のポート設定で、frmMDI.Regi_Open のシリアル接続（DPレジ）と同じ手順で送信文字列を送る。
    ''' </summary>
    Private Sub cmdOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOpen.Click
        ' Sends using the values on screen, even if they are not saved, and converts the port the
        ' same way the save does. With no port selected, "" is passed.
        Call frmMDI.Regi_Open_Serial(IIf(cboPort.SelectedIndex < 0, "", CStr(cboPort.SelectedIndex + 1)), cboSpeed.Text, txtOutput.Text)
    End Sub

    '■ディスプレイ
    Private Sub optLD_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optLD_0.CheckedChanged, _optLD_1.CheckedChanged
        If eventSender.Checked Then
            ' スクロール文字列は使用する時だけ表示
            fraLD.Visible = _optLD_1.Checked
            Henko()
        End If
    End Sub

    '■地図
    Private Sub cmdSyoki_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSyoki.Click
        ' Putting MAP_URL back raises TextChanged, so the reset is treated as an unsaved change
        ' until it is saved.
        txtURL.Text = MAP_URL
    End Sub
End Class
