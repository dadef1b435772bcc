' Drives a POS for .NET receipt printer to print the current sale's order form and/or sales slip,
' or a list of unpaid deliveries. On load it opens, claims and enables the printer by logical
' device name, then restores the form's options from the registry; each option change writes
' straight back to the registry. Printing validates the copy counts, then Go_Nohin, Go_Uri or
' Go_Oke_List wraps a fixed sequence of RP_ section writers in one transaction print with an
' abort/retry/ignore prompt. The section writers share m_PosPrinter and ESC, and RP_Item leaves
' the sale total and item count in bcurTotal and bshtTotal, so it must run before RP_Tsuri,
' RP_RyoSyu and RP_Info. The device is released after printing and again when the form closes.
Option Strict Off
Option Explicit On
Imports Microsoft.PointOfService


Friend Class frmPrinterR
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Escape character that starts every UnifiedPOS print escape sequence sent through
	''' PrintNormal, such as ESC|N for normal style, ESC|cA for centred, ESC|rA for right-aligned,
	''' ESC|bC for bold and ESC|nuF for a paper feed.
	''' </summary>
	Dim ESC As String = Chr(&H1B)
	''' <summary>
	''' Set True only when the user chooses Abort in a print retry loop, so the buffered transaction
	''' is discarded instead of committed.
	''' </summary>
	Dim blnExit As Boolean
	''' <summary>
	''' Sale total including tax, computed by RP_Item and read afterwards by RP_Tsuri for the change
	''' hints and by RP_RyoSyu for the receipt amount.
	''' </summary>
	Dim bcurTotal As Decimal
	''' <summary>
	''' Item count computed by RP_Item and printed later by RP_Info; lines with no positive price or
	''' ending in "@" are not counted.
	''' </summary>
	Dim bshtTotal As Short
	'＞POS for .NET対応
	Dim _chkSyu As New List(Of CheckBox)
	''' <summary>
	''' With _chkSyu, these lists let the shared event handlers reach the controls by the sender's
	''' Tag: index 0 is the order-form row and index 1 is the sales-slip row.
	''' </summary>
	Dim _udnCopy As New List(Of NumericUpDown)
	Dim _lblBu As New List(Of Label)
	Dim _chkEtc As New List(Of CheckBox)
	'プリンタ接続用
	Public m_PosPrinter As PosPrinter = Nothing
	'印刷フラッシュメモリ・ビットマップ
	Public Const PTR_DI_PRINT_FLASH_BITMAP As Integer = 111
	Public Const PTR_DI_PRINT_FLASH_BITMAP2 As Integer = 112
	''' <summary>
	''' Connects to the printer, restores saved options, and leaves only Cancel enabled when the
	''' connection fails, so no print can be attempted without a device.
	''' </summary>
	Public Sub frmPrinterR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim i As Short, c As Control
		Dim strDirect_Io_Device As String
		Dim _PosExplorer As PosExplorer
		Dim _DeviceInfo As DeviceInfo

		Dim hlpProvider1 As New HelpProvider
		hlpProvider1.HelpNamespace = HELP_FILE_NAME
		hlpProvider1.SetHelpNavigator(Me, HelpNavigator.Topic)
		hlpProvider1.SetShowHelp(Me, True)
		hlpProvider1.SetHelpKeyword(Me, "310_40_nohin.htm")

		' The lists are filled before any CheckState is restored below, because restoring a
		' CheckState raises the change handlers, which index into these lists.
		_chkSyu.Add(_chkSyu_0)
		_chkSyu.Add(_chkSyu_1)
		_udnCopy.Add(_udnCopy_0)
		_udnCopy.Add(_udnCopy_1)
		_lblBu.Add(_lblBu_0)
		_lblBu.Add(_lblBu_1)
		_chkEtc.Add(_chkEtc_0)
		_chkEtc.Add(_chkEtc_1)
		' Starts in the compact height; cmdRogo toggles the taller layout that shows the logo
		' options.
		Me.Height = 220

		Try
			For Each c In Me.Controls
				c.Enabled = True
			Next
		Catch ex As Exception
		End Try
		' Assigning the saved state raises _chkSyu_CheckStateChanged, which writes the same value
		' back and enables or disables that row's copy, label and extra-text controls.
		_chkSyu_0.CheckState = CShort(GetSetting("Deli_taro", "RP", "NOHIN", CStr(0)))	'ご注文書印刷
		_chkSyu_1.CheckState = CShort(GetSetting("Deli_taro", "RP", "URI", CStr(0)))	'売上伝票印刷
		Try
			' A stored value that cannot convert, or that the NumericUpDown rejects as out of
			' range, falls back to one copy.
			_udnCopy_0.Value = CDec(GetSetting("Deli_taro", "RP", "COPY0", "1"))
		Catch ex As Exception
			_udnCopy_0.Value = 1
		End Try
		Try
			_udnCopy_1.Value = CDec(GetSetting("Deli_taro", "RP", "COPY1", "1"))
		Catch ex As Exception
			_udnCopy_1.Value = 1
		End Try
		_chkEtc_0.CheckState = CShort(GetSetting("Deli_taro", "RP", "ETC0", CStr(0)))
		_chkEtc_1.CheckState = CShort(GetSetting("Deli_taro", "RP", "ETC1", CStr(0)))

		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		ESC = Chr(&H1B)

		'Direct_Io関連
		strDirect_Io_Device = "DeliPR" 					'物理デバイス名

		' i stays -1 until every connection step succeeds. nLoopCnt allows at most six attempts,
		' but only a failed Claim retries; every other failure jumps straight to Next_End with its
		' own message.
		i = -1
		Dim nLoopCnt As Short = 0
		Dim strMsg As String = Nothing
		While i = -1 And nLoopCnt <= 5
			nLoopCnt = nLoopCnt + 1
			Dim pIDeviceInfo As DeviceInfo = Nothing
			_PosExplorer = New PosExplorer 	'開始
			_DeviceInfo = Nothing
			m_PosPrinter = Nothing
			Try
				' Looks up the printer by the logical name in strDirect_Io_Device; a missing entry
				' returns Nothing rather than throwing, so that case is checked separately.
				pIDeviceInfo = _PosExplorer.GetDevice("PosPrinter", strDirect_Io_Device)
				If (pIDeviceInfo Is Nothing) Then
					strMsg = "レシートプリンタとの接続に失敗しました。" & vbNewLine & "デバイスを認識できません。"
					GoTo Next_End
				End If
				m_PosPrinter = CType(_PosExplorer.CreateInstance(pIDeviceInfo), PosPrinter)
			Catch err2 As Exception
				strMsg = "レシートプリンタとの接続に失敗しました。" & vbNewLine & _
									"物理デバイス名が[DeliPR]に設定されているか確認して下さい。" & vbNewLine & err2.Message
				GoTo Next_End
			End Try
			'利用可能状態にする
			Try
				m_PosPrinter.Open()
			Catch posex As PosControlException
				strMsg = "レシートプリンタとの接続に失敗しました"
				GoTo Next_End
			End Try
			'排他権を得る
			Try
				' Waits up to 1000 ms for exclusive access. On failure the device is closed before
				' Continue While so that the next attempt can Open it again; if all attempts fail,
				' the loop ends with this message still in strMsg.
				m_PosPrinter.Claim(1000)
			Catch posex As PosControlException
				strMsg = "このデバイスへの排他権を得ることが出来ませんでした。"
				Try
					m_PosPrinter.Close()
				Catch closeErr As Exception
				End Try
				Continue While
			End Try
			'デバイスを使用可能な状態にする　(Posprinterの場合プリントが可能になる)
			Try
				' Enabling the device is what makes PrintNormal calls possible.
				m_PosPrinter.DeviceEnabled = True
			Catch posex As PosControlException
				strMsg = "デバイスは使用できません。"
				GoTo Next_End
			End Try
			' Posprinter で必要になる機能がサポートされているかどうかは,必ず実際の値を調べてからチェックして下さい
			If Not m_PosPrinter.CapRecPresent Then
				strMsg = "このプリンタにはレシートがないので印刷できません。"
				GoTo Next_End
			End If
			' Metric map mode makes the numeric feed units in the ESC|nuF sequences hundredths of
			' a millimetre; for example, ESC|200uF feeds 2 mm.
			m_PosPrinter.MapMode = MapMode.Metric
			m_PosPrinter.RecLetterQuality = True

			' Marks success so the While condition ends the loop.
			i = 1 								'ループを抜ける
		End While
		If i = -1 Then
			'接続失敗
		Else
			'ビットマップの設定
			lblPath.Text = GetSetting("Deli_taro", "RP", "ROGOPASS", vbNullString)
			' The saved value selects one of the three logo radio buttons; checking one raises
			' _optFig_CheckedChanged, which may register the bitmap on the printer.
			Select Case GetSetting("Deli_taro", "RP", "ROGO", CStr(0))
				Case CStr(0)
					_optFig_0.Checked = True
				Case CStr(1)
					_optFig_1.Checked = True
				Case CStr(2)
					_optFig_2.Checked = True
			End Select
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
			Exit Sub
		End If
' Reached after any connection failure: every control is disabled except Cancel, and the last
' failure message is shown.
Next_End:
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
		Try
			For Each c In Me.Controls
				c.Enabled = False
			Next
			cmdCancel.Enabled = True
		Catch ex As Exception
		End Try

		MsgBox(strMsg, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, Nothing)
	End Sub
	''' <summary>
	''' Saves the changed print-type checkbox and keeps Print enabled only while at least one type
	''' is ticked; the row's copy and extra-text controls follow their checkbox.
	''' </summary>
	Private Sub _chkSyu_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _chkSyu_1.CheckStateChanged, _chkSyu_0.CheckStateChanged
		Dim Index As Short = CType(sender, CheckBox).Tag
		Select Case Index
			Case 0
				SaveSetting("Deli_taro", "RP", "NOHIN", CStr(_chkSyu(0).CheckState))
			Case 1
				SaveSetting("Deli_taro", "RP", "URI", CStr(_chkSyu(1).CheckState))
			Case Else
		End Select
		' CheckState values are 0 for unchecked and 1 for checked, so a sum of 0 means neither
		' document is selected.
		If (_chkSyu(0).CheckState + _chkSyu(1).CheckState) > 0 Then
			cmdPrint.Enabled = True
		Else
			cmdPrint.Enabled = False
		End If
		' Index comes from the sender's Tag, so each checkbox only toggles the controls in its own
		' row.
		If (_chkSyu(Index).CheckState = CheckState.Checked) Then
			_udnCopy(Index).Enabled = True
			_lblBu(Index).Enabled = True
			_chkEtc(Index).Enabled = True
		Else
			_udnCopy(Index).Enabled = False
			_lblBu(Index).Enabled = False
			_chkEtc(Index).Enabled = False
		End If
	End Sub
	''' <summary>
	''' Stores whether extra customer text is appended to the order form (index 0) or to the sales
	''' slip (index 1); Go_Nohin and Go_Uri read the checkbox state directly.
	''' </summary>
	Private Sub _chkEtc_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _chkEtc_0.CheckStateChanged, _chkEtc_1.CheckStateChanged
		Dim Index As Short = CType(sender, CheckBox).Tag

		Select Case Index
			Case 0
				SaveSetting("Deli_taro", "RP", "ETC0", CStr(_chkEtc(0).CheckState))
			Case 1
				SaveSetting("Deli_taro", "RP", "ETC1", CStr(_chkEtc(1).CheckState))
			Case Else
		End Select
	End Sub
	Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	''' <summary>
	''' Toggles between the compact 220 height and the taller 370 layout; any height under 267
	''' counts as compact.
	''' </summary>
	Private Sub cmdRogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRogo.Click
		If Me.Height < 267 Then
			Me.Height = 370
		Else
			Me.Height = 220
		End If
	End Sub
	''' <summary>
	''' DoEvents lets the form repaint before the blocking print runs; the form is closed afterwards
	''' whatever the print result.
	''' </summary>
	Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
		System.Windows.Forms.Application.DoEvents()
		Call Go_Print()
		Me.Close()
	End Sub
	''' <summary>
	''' Validates the copy counts, prints the selected documents, then disables, releases and closes
	''' the device. The same release is attempted again in FormClosed, and both are wrapped in Try
	''' blocks.
	''' </summary>
	Public Sub Go_Print()
		Dim blnFlg As Boolean
		Dim i As Short
		'ｺﾋﾟｰ数チェック
		If Not IsNumeric(_udnCopy_0.Value) Then
			blnFlg = True
		ElseIf CDbl(_udnCopy_0.Value) < 1 Or CDbl(_udnCopy_0.Value) > 9 Then
			blnFlg = True
		ElseIf Int(CDbl(_udnCopy_0.Value)) <> CDbl(_udnCopy_0.Value) Then
			blnFlg = True
		Else
			blnFlg = False
		End If
		If blnFlg = True Then
			MsgBox("1～9の整数で入力して下さい。", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, Nothing)
			_udnCopy_0.Focus()
			Exit Sub
		Else
			If Not IsNumeric(_udnCopy_1.Value) Then
				blnFlg = True
			ElseIf CDbl(_udnCopy_1.Value) < 1 Or CDbl(_udnCopy_1.Value) > 9 Then
				blnFlg = True
			ElseIf Int(CDbl(_udnCopy_1.Value)) <> CDbl(_udnCopy_1.Value) Then
				blnFlg = True
			Else
				blnFlg = False
			End If
			If blnFlg = True Then
				MsgBox("1～9の整数で入力して下さい。", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, Nothing)
				_udnCopy_1.Focus()
				Exit Sub
			End If
		End If
		' The unpaid-delivery list ignores the document checkboxes and copy counts and prints
		' once.
		If strPrint = "OKE_LIST" Then
			Call Go_Oke_List()
		Else
			If (_chkSyu_0.CheckState + _chkSyu_1.CheckState) = 0 Then
				MsgBox("印刷対象が設定されていません。", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, Nothing)
				Exit Sub
			End If
			' Each copy is a separate transaction: every order-form copy is printed first, then
			' every sales-slip copy.
			If (_chkSyu_0.CheckState = CheckState.Checked) Then
				For i = 1 To CInt(_udnCopy_0.Value)
					Call Go_Nohin()
				Next
			End If
			If (_chkSyu_1.CheckState = CheckState.Checked) Then
				For i = 1 To CInt(_udnCopy_1.Value)
					Call Go_Uri()
				Next
			End If
		End If
		' Errors are ignored because an earlier failure may have left the device already disabled
		' or closed.
		Try
			m_PosPrinter.DeviceEnabled = False
			m_PosPrinter.Release()
			m_PosPrinter.Close()
		Catch err As Exception
		End Try
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub
	Private Sub cmdRop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRop.Click
		frmRPSyokei.ShowDialog()
	End Sub
	''' <summary>
	''' Lets the user pick a logo file, starting from the current path; only a name ending in ".bmp"
	''' is accepted into lblPath, whose TextChanged handler saves it and registers it.
	''' </summary>
	Private Sub cmdSan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSan.Click
		'ビットマップ選択
		Dim batch As New System.Windows.Forms.OpenFileDialog
		batch.Title = "ビットマップファイルの保存"
		batch.FileName = Nothing
		batch.InitialDirectory = lblPath.Text
		batch.Filter = "ﾋﾞｯﾄﾏｯﾌﾟ ﾌｧｲﾙ (*.bmp)|*.bmp|すべてのﾌｧｲﾙ (*.*)|*.*"
		batch.FilterIndex = 1
		batch.RestoreDirectory = True
		batch.Multiselect = False
		batch.ShowHelp = False
		batch.ShowReadOnly = False
		batch.ReadOnlyChecked = False
		batch.CheckFileExists = True

		If batch.ShowDialog = Windows.Forms.DialogResult.OK Then
			'ファイル指定があった場合
			Dim strExt As String = StrConv(Microsoft.VisualBasic.Right(batch.FileName, 4), VbStrConv.Lowercase)
			If Not strExt = ".bmp" Then
				MsgBox("BMP形式以外は指定できません", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, Nothing)
				' A rejected choice reopens the dialog by calling this handler again.
				Call cmdSan_Click(cmdSan, New System.EventArgs())
			Else
				lblPath.Text = batch.FileName
			End If
		End If

		batch.Dispose()
	End Sub
	''' <summary>
	''' Saves the logo option as 0, 1 or 2 and enables the file picker and path only for option 2,
	''' which also registers the chosen bitmap on the printer.
	''' </summary>
	Private Sub _optFig_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _optFig_1.CheckedChanged, _optFig_2.CheckedChanged, _optFig_0.CheckedChanged
		' CheckedChanged fires for the button being unchecked as well as the one being checked;
		' acting only on the checked sender saves the setting once per switch.
		If sender.Checked Then
			If _optFig_0.Checked Then
				SaveSetting("Deli_taro", "RP", "ROGO", CStr(0))
				cmdSan.Enabled = False
				lblPath.Enabled = False
				lblFig.Enabled = False
			ElseIf _optFig_1.Checked Then
				SaveSetting("Deli_taro", "RP", "ROGO", CStr(1))
				cmdSan.Enabled = False
				lblPath.Enabled = False
				lblFig.Enabled = False
			ElseIf _optFig_2.Checked Then
				SaveSetting("Deli_taro", "RP", "ROGO", CStr(2))
				cmdSan.Enabled = True
				lblPath.Enabled = True
				lblFig.Enabled = True
				'ビットマップ設定
				Call SET_BitMap()
			End If
		End If
	End Sub
	''' <summary>
	''' Registers the file in lblPath as bitmap number 1 on the receipt station. RP_BitMap later
	''' prints it with ESC|1B, so this must have succeeded before an order form with logo option 2
	''' shows the logo.
	''' </summary>
	Public Sub SET_BitMap()
		'ビットマップ設定
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		' Nothing is registered unless option 2 is chosen, a path is set and the printer reports
		' bitmap support; a failed registration only shows a message.
		If _optFig_2.Checked = True And lblPath.Text <> vbNullString Then
			If m_PosPrinter.CapRecBitmap Then
				Try
					'ビットマップの設定
					m_PosPrinter.SetBitmap(1 _
											, PrinterStation.Receipt _
												, lblPath.Text _
												, -11 _
												, -2)
				Catch err As Exception
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
					MsgBox("ロゴを登録できませんでした。" & err.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, Nothing)
				End Try
			End If
		End If
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub
	Private Sub _udnCopy_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _udnCopy_0.ValueChanged, _udnCopy_1.ValueChanged
		' Raised by the designer's values too, before Load reads the saved counts.
		If _udnCopy.Count = 0 Then Exit Sub
		Dim Index As Short = CType(sender, NumericUpDown).Tag
		Select Case Index
			Case 0
				SaveSetting("Deli_taro", "RP", "COPY0", CStr(_udnCopy_0.Value))
			Case 1
				SaveSetting("Deli_taro", "RP", "COPY1", CStr(_udnCopy_1.Value))
			Case Else
		End Select
	End Sub
	''' <summary>
	''' Prints one order form (document type 0) as a single transaction, so the printer outputs
	''' nothing until the final TransactionPrint with Normal commits the buffered sections.
	''' </summary>
	Public Sub Go_Nohin()
		Dim intCvr As Short

		intCvr = 0
		blnExit = False

		Try
			' Starting the transaction is the first call to fail if the device was never
			' connected, so a failure here ends the print with a message.
			m_PosPrinter.TransactionPrint(PrinterStation.Receipt, PrinterTransactionControl.Transaction)
		Catch err As Exception
			MsgBox("レシートプリンターを使用できません。", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, Nothing)
			Exit Sub
		End Try

		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		' The whole document is rebuilt on each pass; a Retry clears the buffered output first so
		' that no section is printed twice.
		Do 	 'オーバーヒート時の再試行用アウトループ

			' RP_Item must come before RP_Tsuri and the receipt or credit section, because it
			' computes bcurTotal, which those sections print.
			Call RP_BitMap(intCvr)

			Call RP_R_No()

			Call RP_Cust()

			Call RP_Oshirase()

			Call RP_Item(intCvr)

			Call RP_Tsuri()

			' The memo area is printed only when the memo setting is 1, with the number of blank
			' lines taken from the MEMO_GYO setting.
			If GetSetting("Deli_taro", "RP", "MEMO", CStr(0)) = 1 Then
				Call RP_Memo(CShort(GetSetting("Deli_taro", "RP", "MEMO_GYO", "1")))
			End If
			' A Kake of 0 prints the receipt block; any other value prints the later-settlement
			' notice instead.
			If SalesData.Kake = 0 Then
				Call RP_RyoSyu()
			Else
				Call RP_Kake(1)
			End If

			Call RP_Shop()

			If _chkEtc_0.CheckState = CheckState.Checked Then
				Call RP_ETC()
			End If

			Call RP_Feed_Cut()

			'ｴﾗｰ状態をｸﾘｱしてから印刷
			If m_PosPrinter.ErrorString = vbNullString Then
				Exit Do
			Else 'ｴﾗｰ状態のときはBreak　Pending
				' Abort discards the output and sets blnExit so that nothing is committed; Retry
				' discards it and loops to rebuild; Ignore leaves the loop and commits what was
				' buffered.
				Select Case MsgBox("プリンタへの出力に失敗しました。" & vbNewLine & vbNewLine & "リトライしますか？", MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Critical, Nothing)
					Case MsgBoxResult.Abort
						m_PosPrinter.ClearOutput()
						blnExit = True
						Exit Do
					Case MsgBoxResult.Retry
						m_PosPrinter.ClearOutput()
					Case MsgBoxResult.Ignore
						Exit Do
				End Select
			End If
		Loop

		' Pumps messages until the device is Idle before committing, so that the commit does not
		' overlap earlier output still in progress.
		If blnExit = False Then
			While m_PosPrinter.State <> ControlState.Idle
				System.Windows.Forms.Application.DoEvents()
			End While
			m_PosPrinter.TransactionPrint(PrinterStation.Receipt, PrinterTransactionControl.Normal)
		End If
		' Always left in synchronous mode for the next caller, even after an abort.
		m_PosPrinter.AsyncMode = False 'False 強制的にOFFにする
	End Sub
	''' <summary>
	''' Prints the document header. Type 0 gets the logo (when a logo option is set) or a title,
	''' followed by a thank-you line; type 1 always gets a title instead of a logo.
	''' </summary>
	Public Sub RP_BitMap(ByVal pshtSyu As Short)
		Dim blnKnowChk As Boolean
		' The logo replaces the title only for the order form (pshtSyu 0) and only when the logo
		' option is not "none".
		If _optFig_0.Checked = False And pshtSyu = 0 Then
			blnKnowChk = True
		Else
			blnKnowChk = False
		End If

		Dim ptrFlgFlagSyori As Integer
		Dim ptrDataData As String
        Dim strTitle As String = Nothing
        Dim vntFlashIniBitmapPrintPtrIdx As Object
        If blnKnowChk = True Then
            '挿入形式
            '挿入するビットマップの選択肢'0:なし'1:TMLogo.bmpを使用'2:ロゴ指定時のみ'
            If _optFig_1.Checked Then   'TMLogo.bmp利用の場合
                ' Option 1 sends a DirectIO command with the PTR_DI_PRINT_FLASH_BITMAP code and
                ' lets the printer print a bitmap from its own memory; the result is not
                ' inspected.
                ptrDataData = -2
                ptrFlgFlagSyori = CType(1, Integer)
                '印刷フラッシュメモリ・ビットマップ
                vntFlashIniBitmapPrintPtrIdx = m_PosPrinter.DirectIO(PTR_DI_PRINT_FLASH_BITMAP, ptrFlgFlagSyori, ptrDataData)

            ElseIf _optFig_2.Checked Then
                ' Option 2 prints bitmap number 1 registered by SET_BitMap, then feeds 2 mm;
                ' nothing is printed if the printer lacks bitmap support.
                If m_PosPrinter.CapRecBitmap = True Then
                    m_PosPrinter.RecLetterQuality = True
                    m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|1B")
                    m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|200uF")

                End If
            End If
        Else
            ' The title is printed centred, bold and at the 4C character size; for a pshtSyu other
            ' than 0 or 1, strTitle stays Nothing and only the blank lines print.
            Select Case pshtSyu
                Case 0      'ご注文書
                    strTitle = "ご注文書"
                Case 1      '売上伝票
                    ' DateDiff counts days from now to YoTime, so a time today or earlier gives 0
                    ' or less and the slip is titled as a sale; a later day titles it as a
                    ' reservation.
                    If DateDiff(DateInterval.Day, DateTime.Parse(CStr(Now)), SalesData.YoTime) <= 0 Then
                        strTitle = "売上伝票"
                    Else
                        strTitle = "予約伝票"
                    End If
            End Select
            'タイトルの印刷
            m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                         & ESC & "|cA" _
                                         & ESC & "|bC" _
                                         & ESC & "|4C" _
                                         & strTitle _
                                         & vbNewLine & vbNewLine)
        End If

        ' Only the customer's copy (type 0) gets the centred thank-you line.
        If pshtSyu = 0 Then     'お客様用
            '毎度..
            Dim strOshirase As String
            strOshirase = "毎度ありがとうございます"
            m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                         & ESC & "|cA" _
                                         & strOshirase _
                                         & vbNewLine)
            m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|200uF")
        End If
	End Sub
	''' <summary>
	''' Prints the right-aligned document number made from the sale's day and key.
	''' </summary>
	Public Sub RP_R_No()
		'---領収書No
		Dim strPrint As String
		' Takes the last four characters of Day and pads Skey to three digits; for example, a Day
		' ending in "1234" with Skey 7 gives "No.1234007".
		strPrint = "No." & Microsoft.VisualBasic.Right(SalesData.Day, 4) & Format(SalesData.Skey, "000")
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                     & ESC & "|rA" _
                                     & strPrint _
                                     & vbNewLine)
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|200uF")
	End Sub
	''' <summary>
	''' Prints the customer block: name, delivery address, phone and, when points are enabled, a
	''' points line.
	''' </summary>
	Public Sub RP_Cust()
		'---お客様名
		Dim strPrint As String
		'First Name
		If CustomerData.Name <> vbNullString Then
			' The kana name is used whenever the name is empty, so a line with just " 様" is
			' printed if both are empty.
			strPrint = CustomerData.Name & " 様"
		Else
			strPrint = CustomerData.NameKana & " 様"
		End If
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                    & ESC & "|bC" _
                                    & ESC & "|2C" _
                                    & strPrint _
                                    & vbNewLine)
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|100uF")
		'Second　住所
		If SalesData.Sitei = "（なし）" Then
			' The customer's own address is used only when Sitei equals "（なし）"; otherwise Sitei
			' itself is printed as the address. A non-empty building name goes on its own line.
			strPrint = CustomerData.ShiKu & CustomerData.Banchi
			If CustomerData.Building <> vbNullString Then
				strPrint = strPrint & vbNewLine & CustomerData.Building
			End If
		Else
			strPrint = SalesData.Sitei
		End If
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" & strPrint & vbNewLine)
		'Third　TEL
		strPrint = "TEL:" & SalesData.Tel
		' The phone number comes from the sale record, not from the customer record.
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                    & ESC & "|rA" _
                                    & strPrint _
                                    & vbNewLine)
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|100uF")

		'---保有ポイントの表示
		If ShopData.S_P_Use = "1" And CustomerData.Poi >= 0 Then
			' The points line is printed only when the shop's S_P_Use is "1" and the customer's
			' points are not negative; the earned figure comes from Point_Sum.
			strPrint = "累積ポイント：" & CustomerData.Poi & "　獲得ポイント：" & Point_Sum()
			m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                     & ESC & "|rA" _
                                     & strPrint _
                                     & vbNewLine)
			m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|200uF")
		End If
	End Sub
	''' <summary>
	''' Prints the shop notice when one is set, then the received time, the reservation time when
	''' present, and the staff member who took the order.
	''' </summary>
	Public Sub RP_Oshirase()
		'---お知らせ
		Dim strPrint As String
		If ShopData.Info <> vbNullString Then
			strPrint = ShopData.Info
			m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" & strPrint & vbNewLine)
			m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|200uF")
		End If

		'---お客様来店時間
		strPrint = "受付時間：" & Format(SalesData.ComeTime, "yyyy年MM月dd日(ddd)HH:mm")
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" & strPrint & vbNewLine)

		'---お客様予約時間
		If SalesData.YoTime > DateSerial(2000, 1, 1) Then
			' The reservation line is printed only when YoTime is later than the DateSerial cutoff
			' in the If above.
			strPrint = "予約時間：" & Format(SalesData.YoTime, "yyyy年MM月dd日(ddd)HH:mm")
			m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" & strPrint & vbNewLine)
		End If
		'---担当者
		strPrint = "受付担当：" & SalesData.StaffOrder
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" & strPrint & vbNewLine)
	End Sub
	''' <summary>
	''' Prints the item table and the totals block. For type 1 it can also print group subtotals. It
	''' sets bcurTotal and bshtTotal, which later sections read.
	''' </summary>
	Private Sub RP_Item(ByVal pshtSyu As Short)
		'商品品名と金額
		Dim dbl As Decimal 'Out put
		Dim dblPrice As Decimal
		Dim dblCalTax As Decimal
		Dim i As Short
		Dim strBuf As String
		Dim strPrint As String = Nothing
		Dim strCopy As String = Nothing
		Dim strOld As String = Nothing
		Dim bolFlg As Boolean
		Dim dblOld As Decimal
		Dim shtNumOld As Short
		Dim strProduct As String
		Dim strProduct2 As String
		Dim strGoods As String
		Dim shtStr As Short
		Dim shtMoji As Short

		' strCopy is a rule of dashes exactly one printer line wide, reused as the separator
		' throughout.
		For i = 1 To m_PosPrinter.RecLineChars
			strCopy = strCopy & "-"
		Next
		strPrint = strCopy
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                    & ESC & "|cA" _
                                    & strPrint _
                                    & vbNewLine)
		' Items are read from index 1 up to the first zero quantity, at most 50; dbl becomes the
		' largest line amount and sizes the quantity-and-amount column.
		For i = 1 To 50
			If SalesData.Num(i) = 0 Then Exit For
			If SalesData.Money(i) * SalesData.Num(i) > dbl Then
				dbl = SalesData.Money(i) * SalesData.Num(i)
			End If
		Next
		strProduct = "　　数"
		' The column is the width of the largest formatted amount plus 8, so every row's amount
		' ends at the same position; the header row and each item row use the same width.
		strProduct2 = MakePrintString(Len(Format(dbl, "\\#,0")) + 8, strProduct, "金額")
		strBuf = MakePrintString(m_PosPrinter.RecLineChars, "　品名", strProduct2)

		m_PosPrinter.PrintNormal(PrinterStation.Receipt, strBuf & vbNewLine)

		strPrint = strCopy

		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                    & ESC & "|cA" _
                                    & strPrint _
                                    & vbNewLine)
		'明細の印刷
		'＞POS for .NETが対応
		If pshtSyu = 1 And GetSetting("Deli_taro", "RP", "SYOKEI", "0") = 1 Then
			' Grouping applies only to the sales slip (pshtSyu 1) and only when the SYOKEI setting
			' is 1.
			bolFlg = True
			' Items are grouped by their first MojiNum+1 characters; with MojiNum "1", "ラーメン" and
			' "ラーメン大" share the key "ラー".
			shtMoji = CShort(GetSetting("Deli_taro", "RP", "MojiNum", "0") + 1)
			shtNumOld = 1
		Else
			bolFlg = False
		End If
		' shtStr counts the printed items, and the totals loop below uses it to walk the same
		' lines.
		For i = 1 To 50
			If SalesData.Num(i) = 0 Then
				Exit For
			End If
			shtStr = shtStr + 1
			' Quantities are right-aligned in three places, then converted to full-width
			' characters to match the Japanese text.
			strProduct = String.Format("{0,3:#,##0}", SalesData.Num(i))
			'数量を全角にする
			strProduct = StrConv(strProduct, VbStrConv.Wide)
			strProduct2 = MakePrintString(Len(Format(dbl, "\\#,0")) + 8, _
					strProduct, _
							   Format(SalesData.Money(i) * SalesData.Num(i), "\\#,0"))
			'品名のあと半角をつけて終了する
			strGoods = SalesData.Goods(i)
			' A name ending in "@" is indented with a full-width space and printed without the
			' "@"; such lines are also left out of the item count below.
			If Microsoft.VisualBasic.Right(SalesData.Goods(i), 1) = "@" Then
				strGoods = "　" & strGoods
			End If
			If Microsoft.VisualBasic.Right(strGoods, 1) = "@" Then
				strGoods = Microsoft.VisualBasic.Left(strGoods, Len(strGoods) - 1)
			End If
			' A sub-menu of "（なし）" means none, so only the item name is printed.
			If SalesData.MenuSub(i) = "（なし）" Then
				strProduct = strGoods
			Else
				strProduct = strGoods & "（" & SalesData.MenuSub(i) & "）"
			End If
			If bolFlg = True Then	'まとめる

				' While the key matches the previous item, the quantity and amount accumulate.
				' When it changes, the previous group's total and a rule are printed before the
				' new item's line, and the new item starts the next group. The first item only
				' starts a group.
				If strOld = Microsoft.VisualBasic.Left(strProduct, shtMoji) Then '同じとき
					shtNumOld = shtNumOld + SalesData.Num(i)
					dblOld = dblOld + (SalesData.Money(i) * SalesData.Num(i))
				Else
					If i <> 1 Then	'初回でない

						strPrint = MakePrintString(11, String.Format("{0,3:#,##0}", shtNumOld), Format(dblOld, "\\#,0"))

						m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                    & ESC & "|rA" _
                                    & ESC & "|bC" _
                                    & ESC & "|2C" _
                                    & strPrint _
                                    & vbNewLine)
						strPrint = strCopy

						m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                    & ESC & "|cA" _
                                    & strPrint _
                                    & vbNewLine)
						shtNumOld = SalesData.Num(i)
						dblOld = SalesData.Money(i) * SalesData.Num(i)
						strOld = Microsoft.VisualBasic.Left(strProduct, shtMoji)
					Else	'初回

						shtNumOld = SalesData.Num(i)
						dblOld = SalesData.Money(i) * SalesData.Num(i)
						strOld = Microsoft.VisualBasic.Left(strProduct, shtMoji)
					End If
				End If
			End If
			' Each item line is printed whether or not grouping is on, with dot leaders between
			' the name and the quantity and amount.
			strBuf = MakePrintStringTen(m_PosPrinter.RecLineChars, strProduct, strProduct2)

			m_PosPrinter.PrintNormal(PrinterStation.Receipt, strBuf & vbNewLine)

			m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|80uF")
		Next
		' The last group has no following item to trigger its total, so it is printed after the
		' loop.
		If bolFlg = True Then	'まとめる

			strPrint = MakePrintString(11, String.Format("{0,3:#,##0}", shtNumOld), Format(dblOld, "\\#,0"))

			m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                    & ESC & "|rA" _
                                    & ESC & "|bC" _
                                    & ESC & "|2C" _
                                    & strPrint _
                                    & vbNewLine)

		End If

		' Wari and WariPo are added together; only a negative sum, meaning a discount, gets a
		' line.
		If SalesData.Wari + SalesData.WariPo < 0 Then
			strProduct = "特別割引"

			strProduct2 = Format(SalesData.Wari + SalesData.WariPo, "\\#,0")
			strBuf = MakePrintString(m_PosPrinter.RecLineChars, strProduct, strProduct2)

			m_PosPrinter.PrintNormal(PrinterStation.Receipt, strBuf & vbNewLine)
		End If

		strPrint = strCopy

		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                    & ESC & "|cA" _
                                    & strPrint _
                                    & vbNewLine)
		' The subtotal is the sum of the line amounts plus the discounts. For example, lines of
		' 1,500 and 500 with a discount of -20 give 1,980.
		dblPrice = 0
		bshtTotal = 0
		For i = 1 To shtStr
			dblPrice = dblPrice + (SalesData.Money(i) * SalesData.Num(i))
			' Only lines with a positive price and no trailing "@" add their quantity to the item
			' count.
			If SalesData.Money(i) > 0 And Microsoft.VisualBasic.Right(SalesData.Goods(i), 1) <> "@" Then
				bshtTotal = bshtTotal + SalesData.Num(i)
			End If
		Next
		dblPrice = dblPrice + SalesData.Wari + SalesData.WariPo
		' When TaxView is 0, tax is added on top: 1,980 at 10 gives Int(198) = 198 and a total of
		' 2,178. Otherwise prices already include tax: 2,178 at 10 gives Int(21780/110) = 198 and
		' the total stays 2,178.
		If ShopData.TaxView = 0 Then
			dblCalTax = Int(dblPrice * ShopData.Tax / 100)
			bcurTotal = dblPrice + dblCalTax
		Else
			dblCalTax = Int(dblPrice * ShopData.Tax / (100 + ShopData.Tax))
			bcurTotal = dblPrice
		End If
		strProduct = "合計数量"

		strProduct2 = StrConv(CStr(bshtTotal), VbStrConv.Wide) & "点"
		strBuf = MakePrintString(m_PosPrinter.RecLineChars, strProduct, strProduct2)

		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" & strBuf & vbNewLine)

		'小計
		strProduct = "小計"

		strProduct2 = Format(dblPrice, "\\#,0")
		strBuf = MakePrintString(m_PosPrinter.RecLineChars, strProduct, strProduct2)

		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" & strBuf & vbNewLine)

		'消費税
		If ShopData.TaxView = 0 Then
			strProduct = "消費税"

			strProduct2 = Format(dblCalTax, "\\#,0")
		Else
			strProduct = "（うち消費税等）"

			strProduct2 = Format(dblCalTax, "(\\#,0)")
		End If
		strBuf = MakePrintString(m_PosPrinter.RecLineChars, strProduct, strProduct2)
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" & strBuf & vbNewLine)

		strPrint = strCopy

		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                    & ESC & "|cA" _
                                    & strPrint _
                                    & vbNewLine)
		'合計金額
		strProduct = "合計"
		strProduct2 = Format(bcurTotal, "\\#,0")
		' The total line is printed at double width, so it is laid out for half the line's
		' character count.
		strBuf = MakePrintString(m_PosPrinter.RecLineChars \ 2, strProduct, strProduct2)

		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                & ESC & "|bC" _
                                & ESC & "|2C" _
                                & strBuf _
                                & vbNewLine)

		strPrint = strCopy
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|100uF")
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                    & ESC & "|cA" _
                                    & strPrint _
                                    & vbNewLine)
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|100uF")
	End Sub
	''' <summary>
	''' Puts sBuf on the left and sPrice on the right by filling the gap with spaces, with widths
	''' counted by LenDBCS. For example, width 10 with "ab" and "123" gives "ab" plus 5 spaces plus
	''' "123".
	''' </summary>
	Private Function MakePrintString(ByRef lRecLineChars As Integer, ByRef sBuf As String, ByRef sPrice As String) As String 'Public
		Dim wKai As Short
		'１行32Byteの時
		If lRecLineChars < LenDBCS(sBuf) + LenDBCS(sPrice) Then
			'１行以上の時
			wKai = (LenDBCS(sBuf) + LenDBCS(sPrice)) \ lRecLineChars + 1
			' When the text is wider than one line, it is padded to a multiple of the line width:
			' width 10 with widths 8 and 5 gives wKai 2 and 20 - 13 = 7 spaces.
			MakePrintString = sBuf & Space(lRecLineChars * wKai - (LenDBCS(sBuf) + LenDBCS(sPrice))) & sPrice
		Else
			MakePrintString = sBuf & Space(lRecLineChars - (LenDBCS(sBuf) + LenDBCS(sPrice))) & sPrice
		End If
	End Function
	''' <summary>
	''' Returns the printed width of Data: each character counts 1, plus 1 more for each character
	''' whose Asc value is negative. For example, three characters with one negative value give 4.
	''' </summary>
	Private Function LenDBCS(ByRef Data As String) As Integer
		Dim LDat As Short
		Dim i As Short
		Dim Temp As Short
		Temp = Len(Data)
		LDat = 0
		For i = 1 To Temp
			If Asc(Mid(Data, i, 1)) < 0 Then
				LDat = LDat + 1
			End If
		Next
		LenDBCS = Temp + LDat
	End Function
	''' <summary>
	''' Same layout rule as MakePrintString, but the gap is filled by TenAdd with dot leaders
	''' instead of spaces.
	''' </summary>
	Private Function MakePrintStringTen(ByRef lRecLineChars As Integer, ByRef sBuf As String, ByRef sPrice As String) As String
		Dim wKai As Short
		'１行32Byteの時
		If lRecLineChars < LenDBCS(sBuf) + LenDBCS(sPrice) Then
			'１行以上の時
			wKai = (LenDBCS(sBuf) + LenDBCS(sPrice)) \ lRecLineChars + 1
			MakePrintStringTen = sBuf & TenAdd(CShort(lRecLineChars * wKai - (LenDBCS(sBuf) + LenDBCS(sPrice)))) & sPrice
		Else
			MakePrintStringTen = sBuf & TenAdd(CShort(lRecLineChars - (LenDBCS(sBuf) + LenDBCS(sPrice)))) & sPrice
		End If
	End Function
	''' <summary>
	''' Builds a gap of pintNum characters: two spaces followed by "･" characters. For example, 5
	''' gives "  ･･･", and 0 or less gives an empty string.
	''' </summary>
	Public Function TenAdd(ByVal pintNum As Short) As String
		Dim i As Short
		TenAdd = vbNullString
		For i = 1 To pintNum
			If i <= 2 Then
				TenAdd = TenAdd & " "
			Else
				TenAdd = TenAdd & "･"
			End If
		Next
	End Function
	''' <summary>
	''' Prints change hints for a customer paying with 10,000-unit notes, and for one 5,000 less
	''' when that is still enough. For example, 3,200 gives "1万：" with 6,800 and "5千：" with 1,800;
	''' 12,300 gives 20,000 and 15,000.
	''' </summary>
	Public Sub RP_Tsuri()
		Dim dblTsuri(2) As Decimal
		Dim strPrint As String
		Dim strTsuri(2) As String

		' An exact multiple of 10,000, including 0, needs no change, so dblTsuri(1) stays 0 and
		' only a full-width space is printed.
		If bcurTotal Mod 10000 = 0 Then
			dblTsuri(1) = 0
		Else
			dblTsuri(1) = Int(bcurTotal / 10000) * 10000 + 10000
		End If
		' When the total rounds up to the next 10,000 (half a note or more), paying 5,000 less
		' would not cover it, so the second hint is dropped. For example, 7,200 rounds to 10,000
		' and prints only the 10,000 hint.
		If (Int(bcurTotal / 10000 + 0.5)) * 10000 = dblTsuri(1) Then
			dblTsuri(2) = 0
		Else
			dblTsuri(2) = dblTsuri(1) - 10000 + 5000
		End If
		' The first hint shows the tendered amount in units of 10,000 (万) and the change; the
		' second uses a 万5千 label above 10,000 and a 5千 label at exactly 10,000.
		strTsuri(1) = CStr(dblTsuri(1) / 10000) & "万：" & Format(dblTsuri(1) - bcurTotal, "\\#,#  ")
		If dblTsuri(2) = 0 Then
			strTsuri(2) = ""
		ElseIf dblTsuri(1) > 10000 Then
			strTsuri(2) = CStr(dblTsuri(1) / 10000 - 1) & "万5千：" & Format(dblTsuri(2) - bcurTotal, "\\#,#  ")
		ElseIf dblTsuri(1) = 10000 Then
			strTsuri(2) = "5千：" & Format(dblTsuri(2) - bcurTotal, "\\#,#")
		End If
		If dblTsuri(1) = 0 Then
			strPrint = "　"
		Else
			strPrint = "お釣り　" & strTsuri(1) & strTsuri(2)
		End If

		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                    & ESC & "|rA" _
                                    & strPrint _
                                    & vbNewLine)
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|300uF")
	End Sub
	''' <summary>
	''' Prints a "[Memo]" heading followed by blank lines for writing, then a full-width rule.
	''' </summary>
	Public Sub RP_Memo(ByVal pintGyo As Short) '------------------------行数指定
		Dim strPrint As String
		Dim i As Short
		Dim strBuf As String = Nothing

		strPrint = "[Memo]"
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" & strPrint & vbNewLine)
		' The heading line counts as the first line, so pintGyo lines are printed in total; a
		' value of 1 or less adds no blank lines.
		For i = 1 To pintGyo - 1
			m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" & vbNewLine)
		Next

		For i = 1 To m_PosPrinter.RecLineChars
			strBuf = strBuf & "-"
		Next
		strPrint = strBuf
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                    & ESC & "|cA" _
                                    & strPrint _
                                    & vbNewLine)
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|100uF")
	End Sub
	''' <summary>
	''' Prints the receipt block: document number, registration number when set, the receipt title,
	''' the addressee, the amount and the receipt date line.
	''' </summary>
	Public Sub RP_RyoSyu()
		Dim strPrint As String
		Dim strGokei As String

		' The amount is formatted with a trailing "-", for example "2,178-".
		strGokei = Format(bcurTotal, "\\#,0-")
		strPrint = "No." & Microsoft.VisualBasic.Right(SalesData.Day, 4) & Format(SalesData.Skey, "000")
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                    & ESC & "|rA" _
                                    & strPrint _
                                    & vbNewLine)
		If ShopData.Tno <> vbNullString Then
			strPrint = "登録番号：" & ShopData.Tno
			m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                     & ESC & "|rA" _
                                     & strPrint _
                                     & vbNewLine)
			m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|200uF")
		End If

		strPrint = "  領収証"

		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                    & ESC & "|bC" _
                                    & ESC & "|2C" _
                                    & strPrint _
                                    & vbNewLine)

		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|200uF")
		' The customer's name is printed only when the SET/RECEIPT setting is "1"; otherwise a
		' blank space before "様" is left for the name.
		If GetSetting("Deli_taro", "SET", "RECEIPT", "0") = "1" Then 'ダイレクト印字するとき
			If CustomerData.Name <> vbNullString Then
				strPrint = CustomerData.Name & " 様"
			Else
				strPrint = CustomerData.NameKana & " 様"
			End If
		Else
			strPrint = "             様"
		End If

		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                    & ESC & "|rA" _
                                    & ESC & "|bC" _
                                    & ESC & "|2C" _
                                    & ESC & "|2uC" _
                                    & strPrint _
                                    & vbNewLine)

		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|150uF")
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                    & ESC & "|cA" _
                                    & ESC & "|2uC" _
                                    & ESC & "|3C" & "  金額  " _
                                    & ESC & "|4C" _
                                    & strGokei & " " _
                                    & vbNewLine)
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|150uF")
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                    & ESC & "|1C" & "     但 御品代として" _
                                    & vbNewLine)
		' A reservation dated today or later puts the reservation date on the receipt; past
		' reservations use today's date.
		If DateDiff(DateInterval.Day, DateTime.Parse(CStr(Now)), SalesData.YoTime) >= 0 Then
			strPrint = Format(SalesData.YoTime, "yyyy年MM月dd日")
		Else
			strPrint = Format(Now, "yyyy年MM月dd日")
		End If

		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|rA" _
                                    & strPrint & " 上記正に領収いたしました" _
                                    & vbNewLine)
	End Sub
	''' <summary>
	''' Prints the credit-sale line: type 1 prints the later-settlement notice and type 2 prints the
	''' unpaid banner. Nothing is printed when the shop name contains the text checked below.
	''' </summary>
	Public Sub RP_Kake(ByVal pintType As Short)
		'掛売り 料金未収 掛売り****
		'pintType' 1:掛売り 商品代金は後日、ご清算させていただきます。
		If (InStr(ShopData.Name, "本格中華料理")) = 0 Then
			Dim strPrint As String
			If pintType = 1 Then
				strPrint = "商品代金は後日、ご清算させていただきます。"
			Else
				strPrint = "【****** 掛売り 料金未収 ******】"
			End If

			m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                    & ESC & "|cA" _
                                    & strPrint _
                                    & vbNewLine)
		End If
	End Sub
	''' <summary>
	''' Prints the shop's zip code, address, name (bold, double width) and phone number
	''' right-aligned, or, when the SHOPPRI setting is not 0, only feeds 32 mm of blank paper.
	''' </summary>
	Private Sub RP_Shop()
		Dim strPrint As String
		'---SHOP
		If CDbl(GetSetting("Deli_taro", "SET", "SHOPPRI", CStr(0))) = 0 Then
			' The zip code is split after its third character, so a seven-digit value prints as 3
			' digits, a hyphen and 4 digits.
			strPrint = "〒" & Microsoft.VisualBasic.Left(ShopData.Zip, 3) & "-" & Mid(ShopData.Zip, 4, 4) 'Zip
			m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                     & ESC & "|rA" & vbNewLine _
                                     & strPrint _
                                     & vbNewLine)
            strPrint = ShopData.Address     'Address
			m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                        & ESC & "|rA" _
                                        & strPrint _
                                        & vbNewLine)
			m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|100uF")
			strPrint = ShopData.Name
			m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                        & ESC & "|rA" _
                                        & ESC & "|bC" _
                                        & ESC & "|2C" _
                                        & strPrint _
                                        & vbNewLine)
			m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|100uF")
			' The phone number is kept in three parts and joined with hyphens.
			strPrint = "TEL：" & ShopData.Tel(0) & "-" & ShopData.Tel(1) & "-" & ShopData.Tel(2)
			m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                         & ESC & "|rA" _
                                         & strPrint _
                                         & vbNewLine)
		Else
			m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|3200uF")
		End If
	End Sub
	''' <summary>
	''' Prints a rule and then the customer's Etc text, for the copy whose extra-text checkbox is
	''' ticked.
	''' </summary>
	Public Sub RP_ETC()
		'指定された内容を印刷
		Dim strPrint As String
		Dim strBuf As String = Nothing
		Dim i As Short

		For i = 1 To m_PosPrinter.RecLineChars
			strBuf = strBuf & "-"
		Next
		strPrint = strBuf
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                    & ESC & "|cA" _
                                    & strPrint _
                                    & vbNewLine)
		'文字列を渡す
		strPrint = CustomerData.Etc
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                    & strPrint _
                                    & vbNewLine)
	End Sub
	''' <summary>
	''' Feeds the number of lines the printer reports between the print head and the cutter, so the
	''' last printed line clears the blade, then makes a full cut when the printer supports cutting.
	''' </summary>
	Public Sub RP_Feed_Cut()

		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|" & m_PosPrinter.RecLinesToPaperCut & "lF")

		'用紙カットが可能かどうかを調べる
		If m_PosPrinter.CapRecPaperCut Then
			m_PosPrinter.CutPaper(100)
		End If
	End Sub
	''' <summary>
	''' Prints one sales slip (document type 1) with the same transaction and retry handling as
	''' Go_Nohin, but with a different set of sections.
	''' </summary>
	Public Sub Go_Uri()
		Dim intCvr As Short

		intCvr = 1
		blnExit = False '通常終了

		Try
			m_PosPrinter.TransactionPrint(PrinterStation.Receipt, PrinterTransactionControl.Transaction)
		Catch err As Exception
			MsgBox("レシートプリンターを使用できません。", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, Nothing)
			Exit Sub
		End Try

		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

		Do 	 'オーバーヒート時の再試行用アウトループ

			Call RP_BitMap(intCvr)

			Call RP_R_No()

			Call RP_Cust()

			' RP_Item sets bcurTotal and bshtTotal, which RP_Tsuri and RP_Info print, so it must
			' come first.
			Call RP_Item(intCvr)

			Call RP_Tsuri()

			Call RP_Info()

			' Only a Kake of exactly 1 adds the unpaid banner here.
			If SalesData.Kake = 1 Then Call RP_Kake(2)

			' Reads the extra-text checkbox through the list, which refers to the same control as
			' _chkEtc_1.
			If _chkEtc(1).CheckState = CheckState.Checked Then
				Call RP_ETC()
			End If

			Call RP_Feed_Cut()

			'ｴﾗｰ状態をｸﾘｱしてから印刷
			If m_PosPrinter.ErrorString = vbNullString Then
				Exit Do
			Else 'ｴﾗｰ状態のときはBreak　Pending
				Select Case MsgBox("プリンタへの出力に失敗しました。" & vbNewLine & vbNewLine & "リトライしますか？", MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Critical, Nothing)
					Case MsgBoxResult.Abort
						m_PosPrinter.ClearOutput()
						blnExit = True
						Exit Do
					Case MsgBoxResult.Retry
						m_PosPrinter.ClearOutput()
					Case MsgBoxResult.Ignore
						Exit Do
				End Select
			End If
		Loop

		If blnExit = False Then
			While m_PosPrinter.State <> ControlState.Idle
				System.Windows.Forms.Application.DoEvents()
			End While
			m_PosPrinter.TransactionPrint(PrinterStation.Receipt, PrinterTransactionControl.Normal)
		End If
		m_PosPrinter.AsyncMode = False 'False 強制的にOFFにする
	End Sub
	''' <summary>
	''' Prints the slip's summary: received time, the specified time in bold, the staff member, and
	''' the item count from bshtTotal.
	''' </summary>
	Public Sub RP_Info()
		'---まとめて印刷
		Dim strPrint As String

		strPrint = "受付時間：" & Format(SalesData.ComeTime, "yyyy年MM月dd日(ddd)HH:mm")
        m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" & strPrint & vbNewLine)
		' YoTime equal to FromOADate(1) is treated as unset and prints the label with no time.
		If DateTime.Compare(SalesData.YoTime, DateTime.FromOADate(1)) <> 0 Then
			strPrint = "指定時間：" & Format(SalesData.YoTime, "yyyy年MM月dd日(ddd)HH:mm")
		Else
			strPrint = "指定時間："
		End If

		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                    & ESC & "|bC" _
                                    & strPrint _
                                    & vbNewLine)

		strPrint = "受付担当：" & SalesData.StaffOrder
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" & strPrint & vbNewLine)
		strPrint = "合計数量： "

		' No newline is sent here, so the count printed next in bold double width follows the
		' label on the same line.
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" & strPrint)
		strPrint = StrConv(CStr(bshtTotal), VbStrConv.Wide)

		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                    & ESC & "|bC" _
                                    & ESC & "|2C" _
                                    & strPrint _
                                    & vbNewLine)
	End Sub
	''' <summary>
	''' Saves each new logo path and re-registers the bitmap whenever the saved logo option is not
	''' "0"; SET_BitMap itself only acts when option 2 is checked.
	''' </summary>
	Private Sub lblPath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPath.TextChanged
		SaveSetting("Deli_taro", "RP", "ROGOPASS", lblPath.Text)
		If GetSetting("Deli_taro", "RP", "ROGO", "0") <> "0" Then
			Call SET_BitMap()
		End If
	End Sub
	''' <summary>
	''' Releases the device on every close; the errors raised when Go_Print has already released it,
	''' or when the connection failed, are ignored.
	''' </summary>
	Private Sub frmPrinterR_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		Try
			m_PosPrinter.DeviceEnabled = False
			m_PosPrinter.Release()
			m_PosPrinter.Close()
		Catch err As Exception
		End Try
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub
	''' <summary>
	''' Prints the unpaid-delivery list as one transaction with the same abort/retry/ignore handling
	''' as the sale documents.
	''' </summary>
	Public Sub Go_Oke_List()
		Dim intCvr As Short

		intCvr = 0
		blnExit = False

		Try
			m_PosPrinter.TransactionPrint(PrinterStation.Receipt, PrinterTransactionControl.Transaction)
		Catch err As Exception
			MsgBox("レシートプリンターを使用できません。", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, Nothing)
			Exit Sub
		End Try

		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

		Do 	 'オーバーヒート時の再試行用アウトループ

			Call RP_List()

			Call RP_Feed_Cut()

			'ｴﾗｰ状態をｸﾘｱしてから印刷
			If m_PosPrinter.ErrorString = vbNullString Then
				Exit Do
			Else 'ｴﾗｰ状態のときはBreak　Pending
				Select Case MsgBox("プリンタへの出力に失敗しました。" & vbNewLine & vbNewLine & "リトライしますか？", MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Critical, Nothing)
					Case MsgBoxResult.Abort
						m_PosPrinter.ClearOutput()
						blnExit = True
						Exit Do
					Case MsgBoxResult.Retry
						m_PosPrinter.ClearOutput()
					Case MsgBoxResult.Ignore
						Exit Do
				End Select
			End If
		Loop

		If blnExit = False Then
			While m_PosPrinter.State <> ControlState.Idle
				System.Windows.Forms.Application.DoEvents()
			End While
			m_PosPrinter.TransactionPrint(PrinterStation.Receipt, PrinterTransactionControl.Normal)
		End If
		m_PosPrinter.AsyncMode = False 'False 強制的にOFFにする
	End Sub
	''' <summary>
	''' Looks up the sales listed in tukPrint.pstrOkeList and prints, for each, its delivery time,
	''' phone, name and address under a title with the count and current time.
	''' </summary>
	Public Sub RP_List()
		Dim sglLruKey As Integer
		Dim strTitle As String
		Dim strData As String
		Dim strDay As String
		Dim strKeys() As String
		Dim sqlCustData As String '取得データ

		Dim strPrint As String = Nothing
		Dim strBuf As String = Nothing
		Dim i As Integer
		Dim shtFlg As Short
		For i = 1 To m_PosPrinter.RecLineChars
			strBuf = strBuf & "-"
		Next
		sqlCustData = Nothing
		shtFlg = 0

		'レコードキー
		strKeys = Split(tukPrint.pstrOkeList, ",")
		' Empty entries, such as the one left by a trailing comma, are skipped and not counted.
		For i = 0 To UBound(strKeys)
			If strKeys(i) <> vbNullString Then '何か入っている
				' Each key is an 8-character Day followed by the SKey digits; for example, an
				' 8-character day followed by "15" gives SKey 15. Non-numeric digits make CInt
				' throw.
				strDay = Microsoft.VisualBasic.Left(strKeys(i), 8) '取り出しDay
				sglLruKey = CInt(Mid(strKeys(i), 9)) '取り出しSKey
				' Single quotes in the day are doubled for the SQL literal, and each condition
				' ends with "or" for the next one to follow.
				sqlCustData = sqlCustData & "((Day = '" & Replace(strDay, "'", "''") & "')and(SKey = " & sglLruKey & "))" & "or"
				shtFlg = shtFlg + 1
			End If
		Next
		' Removes the final "or", so the WHERE clause joins the conditions with or.
		sqlCustData = Microsoft.VisualBasic.Left(sqlCustData, Len(sqlCustData) - 2)

		' shtFlg holds the count of non-empty keys, which can differ from the number of rows the
		' query returns.
		strTitle = "未回収リスト (" & CStr(shtFlg) & "件） " 'ダイレクト印字・タイトル
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                    & ESC & "|bC" _
                                    & strTitle)
		strTitle = Format(Now, "yyyy/MM/dd(ddd) HH:mm") & "　"
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                    & strTitle _
                                    & vbNewLine)
		strData = strBuf
		m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" _
                                    & ESC & "|cA" _
                                    & strData _
                                    & vbNewLine)
		'クエリ作成
		strTitle = "select * from Sales INNER JOIN Cust ON Sales.ID = Cust.ID " & _
                    "where " & sqlCustData
		' sqlCom and pRS are used here as a shared command and reader; the reader is closed in the
		' Finally below.
		sqlCom.CommandText = strTitle
		pRS = sqlCom.ExecuteReader()
		Try
		If pRS.HasRows Then
			While pRS.Read()
				Dim strBody As String
				' A missing personal name falls back to the kana name, cut to 20 characters; the
				' name itself is cut to 10.
				If pRS("Name") = Nothing Then	'個人名
					strBody = Microsoft.VisualBasic.Left(pRS("NameKana"), 20) & " 様"
				Else
					strBody = Microsoft.VisualBasic.Left(pRS("Name"), 10) & " 様"
				End If
				strPrint = Format(pRS("DeliEndTime"), "MM/dd (ddd) HH:mm") & "  " & pRS("Tel")
				' The time and phone go on the left and the name on the right, padded to the
				' printer's line width.
				strPrint = MakePrintString(m_PosPrinter.RecLineChars, strPrint, strBody)
				m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" & strPrint & vbNewLine)
				strPrint = "  " & pRS("ShiKu") & pRS("Banchi") & pRS("Building")
				m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|N" & strPrint & vbNewLine)
				m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "|200uF")
			End While
		End If
		Finally
			' Closing the reader in Finally frees the shared connection even when printing a row
			' throws.
			pRS.Close()
		End Try
	End Sub
End Class
