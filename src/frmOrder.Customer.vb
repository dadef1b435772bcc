' Runs the order form's menu-board, customer and take-out events. A menu-board click looks up the
' item from its tab and button position. It then either hands the ID to cmdAdd_Click or merges the
' item into the lsvMenu order list and recalculates. The customer buttons copy the text boxes into
' the shared CustomerData record and save it as new or updated, after a query checks that the
' phone number is not taken. Every query reuses the one sqlCom command and pRS reader, so each
' caller sets CommandText and clears Parameters before the next query runs. Modal dialogs learn
' their caller through the formPre* variables and pass results back through shared state such as
' CustomerData.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports MSIME
Partial Friend Class frmOrder
	
	Inherits System.Windows.Forms.Form

    'カーソル位置を記憶
    'Tel1,2判定
    '前回 Tel(=Tel1)、今回 Tel(=Tel2)なら blnTel1 = True
    'ボードに表示されている品目の品番
    'ソート用
    '追加された商品名
    '金額
    '品番

	Private Sub _cmdMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmdMenu_102.Click, _cmdMenu_103.Click, _cmdMenu_104.Click, _cmdMenu_105.Click, _cmdMenu_110.Click, _cmdMenu_109.Click, _cmdMenu_108.Click, _cmdMenu_107.Click, _cmdMenu_117.Click, _cmdMenu_118.Click, _cmdMenu_119.Click, _cmdMenu_120.Click, _cmdMenu_115.Click, _cmdMenu_114.Click, _cmdMenu_113.Click, _cmdMenu_112.Click, _cmdMenu_82.Click, _cmdMenu_83.Click, _cmdMenu_84.Click, _cmdMenu_85.Click, _cmdMenu_90.Click, _cmdMenu_89.Click, _cmdMenu_88.Click, _cmdMenu_87.Click, _cmdMenu_97.Click, _cmdMenu_98.Click, _cmdMenu_99.Click, _cmdMenu_100.Click, _cmdMenu_95.Click, _cmdMenu_94.Click, _cmdMenu_93.Click, _cmdMenu_92.Click, _cmdMenu_62.Click, _cmdMenu_63.Click, _cmdMenu_64.Click, _cmdMenu_65.Click, _cmdMenu_70.Click, _cmdMenu_69.Click, _cmdMenu_68.Click, _cmdMenu_67.Click, _cmdMenu_77.Click, _cmdMenu_78.Click, _cmdMenu_79.Click, _cmdMenu_80.Click, _cmdMenu_75.Click, _cmdMenu_74.Click, _cmdMenu_73.Click, _cmdMenu_72.Click, _cmdMenu_42.Click, _cmdMenu_43.Click, _cmdMenu_44.Click, _cmdMenu_45.Click, _cmdMenu_50.Click, _cmdMenu_49.Click, _cmdMenu_48.Click, _cmdMenu_47.Click, _cmdMenu_57.Click, _cmdMenu_58.Click, _cmdMenu_59.Click, _cmdMenu_60.Click, _cmdMenu_55.Click, _cmdMenu_54.Click, _cmdMenu_53.Click, _cmdMenu_52.Click, _cmdMenu_22.Click, _cmdMenu_23.Click, _cmdMenu_24.Click, _cmdMenu_25.Click, _cmdMenu_30.Click, _cmdMenu_29.Click, _cmdMenu_28.Click, _cmdMenu_27.Click, _cmdMenu_37.Click, _cmdMenu_38.Click, _cmdMenu_39.Click, _cmdMenu_40.Click, _cmdMenu_35.Click, _cmdMenu_34.Click, _cmdMenu_33.Click, _cmdMenu_32.Click, _cmdMenu_116.Click, _cmdMenu_106.Click, _cmdMenu_111.Click, _cmdMenu_101.Click, _cmdMenu_91.Click, _cmdMenu_96.Click, _cmdMenu_81.Click, _cmdMenu_86.Click, _cmdMenu_71.Click, _cmdMenu_76.Click, _cmdMenu_61.Click, _cmdMenu_66.Click, _cmdMenu_51.Click, _cmdMenu_56.Click, _cmdMenu_41.Click, _cmdMenu_46.Click, _cmdMenu_31.Click, _cmdMenu_36.Click, _cmdMenu_21.Click, _cmdMenu_26.Click, _cmdMenu_11.Click, _cmdMenu_12.Click, _cmdMenu_13.Click, _cmdMenu_14.Click, _cmdMenu_15.Click, _cmdMenu_20.Click, _cmdMenu_19.Click, _cmdMenu_18.Click, _cmdMenu_17.Click, _cmdMenu_16.Click, _cmdMenu_6.Click, _cmdMenu_7.Click, _cmdMenu_8.Click, _cmdMenu_9.Click, _cmdMenu_10.Click, _cmdMenu_5.Click, _cmdMenu_4.Click, _cmdMenu_2.Click, _cmdMenu_1.Click, _cmdMenu_3.Click
		'同じ商品の行が見つかったか
		Dim blnSame As Boolean
        'Loopingに使用  
        Dim i As Short
		'注文ボード上の位置情報(ボタンのTag)
		Dim Index As Short = CShort(CType(eventSender, System.Windows.Forms.Button).Tag)
        'tabMでの選択タブ番号
        Dim kk As Short
		' Holds the row being added or updated. It starts as a fresh item, but both branches below
		' replace it with a row that is in the list.
		Dim itmLoop As System.Windows.Forms.ListViewItem
		'挿入場所
        Dim shtInsertIndex As Short
        ''' <summary>
        ''' 各SQL文設定用
        ''' </summary>
        Dim sqlSearch As String
		
		'注文リストが50行を超える場合
		
		If lsvMenu.Items.Count >= 50 Then
			' The count is checked before adding, so a list that already has 50 rows refuses the
			' 51st item.
			Call MsgBox("50品目以上は登録できません。", MsgBoxStyle.Exclamation, "注文商品の上限に達しています")
		Else
			'50行以下の場合
			
			'選択されているタブ番号を取得
            kk = tabM.SelectedIndex + 1
            itmLoop = New System.Windows.Forms.ListViewItem

            'MenuDBからタグの割り出した位置情報をもとに商品情報を抽出
            sqlSearch = "select * from MenuB where ID = " & CStr((kk - 1) * 120 + Index)
            ' Each tab holds 120 buttons, so the record ID is (tab number - 1) * 120 + button Tag.
            ' For example, the third tab (SelectedIndex 2, kk 3) with Tag 5 gives ID 245.
            sqlCom.CommandText = sqlSearch
            Try
                pRS = sqlCom.ExecuteReader()
                '商品情報が検索できた場合
                If pRS.HasRows Then
                    ' If several rows match, the last one read wins. The item number comes from
                    ' strBoardItemNo by button position, not from the database row.
                    Do While pRS.Read
                        '商品名を取得
                        strMenu = CStr(pRS("Name"))
                        '金額を取得
                        strMoney = CStr(CDec(pRS("Money")))
                        '品番を取得
                        strItemNo = strBoardItemNo(Index)
                    Loop
                End If
            Catch ex As Exception
                ' StackFrame(1) adds the name of the calling method to the error text passed to
                ' DB_Error.
                Call DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod().Name)
                ' Leaving here still runs the Finally block, so the reader is closed before
                ' return.
                Exit Sub
            Finally
                pRS.Close()
            End Try

            ' The MENU registry value picks the path. When it is empty or "0", the board ID goes
            ' to cmdAdd_Click through shtBoardIdx. Any other value merges the item into the list
            ' here.
            If GetSetting("Deli_taro", "SET", "MENU", "") = vbNullString Or GetSetting("Deli_taro", "SET", "MENU", "") = "0" Then
                shtBoardIdx = (kk - 1) * 120 + Index
                Call cmdAdd_Click(cmdAdd, New System.EventArgs())
            Else
                blnSame = False
                '商品○の注文リスト登録位置を定める
                For i = 0 To lsvMenu.Items.Count - 1
                    ' An item whose name ends in "@" never merges with an existing row. A DMENU
                    ' setting of 1 turns merging off for all items. In both cases each click adds
                    ' its own row.
                    If VB.Right(strMenu, 1) = "@" Then Exit For
                    If (CDbl(GetSetting("Deli_taro", "SET", "DMENU", CStr(0))) = 1) Then Exit For
                    'ListView内の既存商品名と同じか
                    If strMenu = lsvMenu.Items(i).Text Then
                        ' A matching name reuses the first such row. Its quantity becomes the
                        ' current quantity plus one (for example 2 becomes 3), and its amount
                        ' column shows the unit price with thousands separators.
                        itmLoop = lsvMenu.Items(i)
                        '個数用ListSubItem部
                        itmLoop.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, CStr(CShort(itmLoop.SubItems(1).Text) + 1)))
                        '金額用ListSubItem部
                        itmLoop.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(CInt(strMoney), "\\#,0")))
                        With itmLoop
                            ' The Tag keeps the row as five tab-separated fields: name, the fixed
                            ' "（なし）" field, unit price, quantity and item number.
                            .Tag = strMenu & vbTab & "（なし）" & vbTab & strMoney & vbTab & itmLoop.SubItems(1).Text & vbTab & strItemNo
                        End With
                        blnSame = True
                        Exit For
                    End If
                Next

                '同じ商品がない場合、選択行の次か最終行に追加
                If Not blnSame Then
                    ' With a row selected, the new item goes directly below it (selected index 2
                    ' inserts at 3). With no selection, it is appended at the end.
                    If lsvMenu.SelectedItems.Count > 0 Then
                        shtInsertIndex = lsvMenu.SelectedItems(0).Index + 1
                    Else
                        shtInsertIndex = lsvMenu.Items.Count
                    End If
                    ' Image index 4 comes from the list view's image list.
                    itmLoop = lsvMenu.Items.Insert(shtInsertIndex, strMenu, 4)
                    '個数用ListSubItem部
                    itmLoop.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, CStr(1)))
                    '金額用ListSubItem部
                    itmLoop.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(CInt(strMoney), "\\#,0")))
                    With itmLoop
                        ' A new row always starts with quantity "1" in both the sub-item and the
                        ' Tag.
                        .Tag = strMenu & vbTab & "（なし）" & vbTab & strMoney & vbTab & "1" & vbTab & strItemNo
                    End With
                End If
                ' Selecting the row matters because the insert position above follows
                ' SelectedItems. Several new items clicked in a row therefore line up one after
                ' another.
                itmLoop.Selected = True
                itmLoop.EnsureVisible()
                ' At least one row now exists, so the editing and confirm buttons are enabled.
                cmdDel.Enabled = True      '削除ボタン
                cmdReset.Enabled = True    'リセットボタン
                cmdNumChange.Enabled = True  '個数変更ボタン
                btnGo.Enabled = True
                _cmdMai_0.Enabled = True
                _cmdMai_1.Enabled = True
                Call RegiKeisan()
            End If
		End If
		
    End Sub
	
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		' The timer acts as a one-shot: it turns itself off on its first tick.
		Timer1.Enabled = False
	End Sub

	Private Sub lsvPick_ColumnClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ColumnClickEventArgs)
		' Sets the sort column on the shared sorter and re-sorts, so each header click sorts by
		' that column.
		listViewItemSorter.Column = eventArgs.Column
		lsvPick.Sort()
	End Sub
	
	''' <summary>
	''' formPreAddress tells the address dialog which form opened it.
	''' </summary>
	Private Sub cmdAddress_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAddress.Click
        ' 町域から建物名への画面遷移時に番地へフォーカスする為
        '前画面格納  
        formPreAddress = Me
        'フォーム
		frmOrderAddress.ShowDialog()
    End Sub
	
	
	''' <summary>
	''' cntPostNo and cntAddress tell PostAddress which controls to read the postal code from and
	''' write the address into.
	''' </summary>
	Private Sub cmdZip_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdZip.Click
		'郵便番号の特定
        cntPostNo = txtZip
        'VBコントロール名を格納
        cntAddress = txtShiku
        Call PostAddress()
	End Sub
	
	''' <summary>
	''' The lookup button is enabled whenever either the postal code or the district box has text.
	''' txtShiku_TextChanged uses the same test.
	''' </summary>
	Private Sub txtZip_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtZip.TextChanged
		If (txtZip.Text & txtShiku.Text) = vbNullString Then
			cmdZip.Enabled = False
		Else
			cmdZip.Enabled = True
		End If
	End Sub
	
	
	
	'UPGRADE_NOTE: オブジェクト pIME をメモリ解放するためには、すべての参照をMicrosoft .NET Frameworkのガベージ コレクションが解放できるように、すべての参照に Nothing を割り当てる必要があります。 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"' をクリックしてください。
	Private Sub cmdFuri_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFuri.Click
		' Uses the Japanese IME through its COM language interface to get the reading of the
		' customer name.
		Dim objIME As New MSIME.MSIMEJPN
		Dim pIME As IFELanguage
		Dim blnOpen As Boolean = False
        'フリガナの場合
		Try
			pIME = objIME
			'最初にOpenメソッドでIMEと接続する
			pIME.Open()
			' blnOpen records that Close is still owed. The outer Finally then closes the IME only
			' if an exception hit between Open and Close.
			blnOpen = True
			'読み仮名を取り出す
			Dim strKana As String = pIME.GetPhonetic(txtName.Text, 1, -1)
			'ひらがなをカタカナに、カタカナを半角に変換する
			strKana = StrConv(strKana, VbStrConv.Katakana)
			' The first conversion turns hiragana into katakana and the second turns full-width
			' into half-width, giving a reading like the half-width ﾌﾘｶﾞﾅ used elsewhere.
			strKana = StrConv(strKana, VbStrConv.Narrow)
			frmOrder_furi.txtFuri.Text = strKana
			'後始末はCloseメソッドでIMEとの接続を切る
			pIME.Close()
			blnOpen = False
			' The IME connection is closed before the modal dialog opens, so it stays open only
			' while the reading is fetched.
			Call frmOrder_furi.ShowDialog()
		Catch ex As Exception
			' IMEの呼び出しができなかった場合の処理
			Dim objExcel As Object = Nothing
			Dim strExcelKana As String
			Dim strName As String
			Try
				' If the IME fails, Excel is used instead through late binding. Option Strict Off
				' is what allows the untyped GetPhonetic call.
				objExcel = CreateObject("Excel.Application")
				strName = txtName.Text
				strExcelKana = objExcel.GetPhonetic(strName)
				strExcelKana = StrConv(strExcelKana, VbStrConv.Katakana)
				strExcelKana = StrConv(strExcelKana, VbStrConv.Narrow)
				frmOrder_furi.txtFuri.Text = strExcelKana
				Call frmOrder_furi.ShowDialog()
			Catch ex2 As Exception
				Call MsgBox("何らかの原因でフリガナ機能を利用できません。", MsgBoxStyle.Exclamation)
			Finally
				' Excel is quit and its COM object released whether or not GetPhonetic succeeded,
				' so no hidden Excel process stays behind.
				If objExcel IsNot Nothing Then
					objExcel.Quit()
					System.Runtime.InteropServices.Marshal.ReleaseComObject(objExcel)
					objExcel = Nothing
				End If
			End Try
		Finally
			' Runs after both the IME path and the Excel fallback.
			If blnOpen Then pIME.Close()
			pIME = Nothing
		End Try
	End Sub 
	
	
	'UPGRADE_WARNING: イベント cmdCust.Click は発生順序を変更することがあります。 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88268558-EA5F-48EB-AD96-8DDEA9AF81AC"' をクリックしてください。
	Private Sub cmdCust_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCust.Click
        'フォーム
		frmCust.ShowDialog()

        ' Copies whatever CustomerData holds once the modal customer dialog closes.
        With CustomerData
            txtNameKana.Text = .NameKana
            txtName.Text = .Name
            txtZip.Text = .Zip
            txtShiku.Text = .ShiKu
            txtBanchi.Text = .Banchi
            txtBuilding.Text = .Building
            ' An empty kana reading is treated as no customer, so the relationship combo is
            ' cleared. Otherwise the stored Douki value is used as the list index.
            If .NameKana = vbNullString Then
                cboDouki.SelectedIndex = -1
            Else
                cboDouki.SelectedIndex = .Douki
            End If
            txtEtc.Text = .Etc
            lblPoint.Text = CStr(.Poi)
        End With
	End Sub
	Private Sub cmdBuilding_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBuilding.Click
        formPreAddress = Me
        'フォーム
		frmOrderBuilding.ShowDialog()
        'カーソルを所定位置に設定
		Me.Focus()
		' Puts the caret at the end of the building name so typing continues after the text from
		' the dialog.
		txtBuilding.SelectionStart = txtBuilding.Text.Length
		txtBuilding.Focus()
	End Sub
	
	Private Sub txtName_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtName.TextChanged
		
		' While Frame2 is disabled, the reading button stays off whatever the name holds.
		If Not Frame2.Enabled Then
			cmdFuri.Enabled = False
		ElseIf txtName.Text = vbNullString Then
			cmdFuri.Enabled = False
			' Clearing the name also clears its reading.
			txtNameKana.Text = vbNullString
		Else
			cmdFuri.Enabled = True
		End If
	End Sub
	
	Private Sub cmdNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNew.Click
		Dim sqlSearch As String
		
        '入力チェック
		If txtNameKana.Text = "" Then
			' The reading is checked before the phone number, so only the first missing field is
			' reported.
			Call MsgBox("ﾌﾘｶﾞﾅを入力して下さい。", MsgBoxStyle.Exclamation, "ﾌﾘｶﾞﾅが入力されていません")
			Exit Sub
		End If
		
		'電話番号の入力なしは登録できない
		If txtTel.Text = vbNullString Then
			Call MsgBox("電話番号が入力されていません。", MsgBoxStyle.Exclamation, "電話番号の未入力")
			Exit Sub
		End If
		'電話番号重複チェック
		sqlSearch = "SELECT ID from Cust where (Tel1=@Tel)or(Tel2=@Tel)"
		' The query looks for the number in either phone column. The parameter holds the text box
		' exactly as typed.
		sqlCom.CommandText = sqlSearch
		Call SetTelParameter(txtTel.Text)
		Try
			pRS = sqlCom.ExecuteReader()
			' Any matching row blocks registration. Exit Sub still runs the Finally block.
			If pRS.HasRows Then
				Call MsgBox("電話番号が重複しているため、新規登録できません。", MsgBoxStyle.Exclamation)
				Exit Sub
			End If
		Catch ex As Exception
			Call DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod().Name)
		Finally
			pRS.Close()
			' Parameters are cleared so @Tel is not carried into later commands that reuse sqlCom.
			sqlCom.Parameters.Clear()
		End Try

		'電話番号が重複していなければ登録
		DispToRec("New")

		' A nonzero result from RecData counts as success, and only then is the menu input
		' enabled.
		If CustomerData.RecData() <> 0 Then
			Call MsgBox("顧客登録が完了しました。", MsgBoxStyle.Information, "登録完了")
			Call Menu_enabled(True)
			cmdMenuSet.Enabled = True
		Else
			Call MsgBox("顧客登録に失敗しました。", MsgBoxStyle.Exclamation, "登録失敗")
		End If
	End Sub
	
	Private Sub SetTelParameter(ByVal strTel As String)
		Dim prmTel As System.Data.IDbDataParameter
		sqlCom.Parameters.Clear()
		prmTel = sqlCom.CreateParameter()
		prmTel.ParameterName = "@Tel"
		prmTel.Value = strTel
		sqlCom.Parameters.Add(prmTel)
	End Sub
	
	''' <summary>
	''' Copies the form into CustomerData. For "New", the record is reset, the next ID (max + 1) is
	''' taken, and the six Rank entries are set to 7. For any other status, the existing fields are
	''' kept and modDB.CurrentID is used.
	''' </summary>
	Private Sub DispToRec(ByVal strStatus As String)
		
		Dim i As Short
		'書きかけのMailとDMの値を保管する変数
		Dim intDM As Short
		Dim intMax As Integer
		Dim strMail As String
		Dim tmpTXT As String
		
		'新規入力なら、次にID発番予定の値を取得して+1
		If strStatus = "New" Then
			' Mail and DM are saved first because ResetData would otherwise wipe values already
			' entered for the new customer.
			strMail = CustomerData.Mail
			intDM = CustomerData.DM
            intMax = modDB.GetMaxID + 1
			Call CustomerData.ResetData()
			With CustomerData
				For i = 1 To 6
					.Rank(i) = 7
				Next 
				.Mail = strMail
				.DM = intDM
			End With
		Else
            intMax = modDB.CurrentID
		End If
        tmpTXT = Replace(txtTel.Text, " ", "")
        With CustomerData
            ' Errors from the half-width conversion are ignored. The reading is trimmed and
            ' escaped again a few lines below.
            On Error Resume Next
            .NameKana = StrConv(txtNameKana.Text, VbStrConv.Narrow)
            On Error GoTo 0
            .ID = intMax
            ' blnTel1 picks which phone column gets the typed number, and the other column keeps
            ' its value. For example, "03 1234 5678" loses its spaces, becomes "0312345678", is
            ' escaped, and is cut to 14 characters.
            If blnTel1 Then
                .Tel1 = VB.Left(addSlashes(tmpTXT), 14)
                .Tel2 = .Tel2
            Else
                .Tel1 = .Tel1
                .Tel2 = VB.Left(addSlashes(tmpTXT), 14)
            End If
            ' Each field is escaped by addSlashes before it is cut, so the length limits (30, 20,
            ' 7, 25) count the escaped characters. For the postal code, "123-4567" becomes
            ' "1234567".
            .NameKana = VB.Left(addSlashes(Replace(.NameKana, " ", "")), 30)
            .Name = VB.Left(addSlashes(txtName.Text), 20)
            .Zip = VB.Left(addSlashes(Replace(txtZip.Text, "-", "")), 7)
            .ShiKu = VB.Left(addSlashes(txtShiku.Text), 25)
            .Banchi = VB.Left(addSlashes(txtBanchi.Text), 25)
            .Building = VB.Left(addSlashes(txtBuilding.Text), 25)
            .Douki = cboDouki.SelectedIndex
            .Etc = VB.Left(addSlashes(txtEtc.Text), 25)
            ' Going through CStr and Parse stores the current time without fractions of a second.
            .Kinyu = DateTime.Parse(CStr(Now))
        End With
    End Sub
	
	Private Sub cmdChange_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChange.Click
		Dim sqlSearch As String
		
		'電話番号の入力なしは登録できない
		If txtTel.Text = vbNullString Then
			Call MsgBox("電話番号が入力されていません。", MsgBoxStyle.Exclamation, "電話番号の未入力")
			Exit Sub
		End If
		'電話番号重複チェック
		sqlSearch = "SELECT ID from Cust where ((Tel1=@Tel)or(Tel2=@Tel))and(ID != " & CStr(CurrentID) & ")"
		' Excluding the customer's own ID keeps their current number from counting as a duplicate.
		' CurrentID is placed directly into the SQL text.
		sqlCom.CommandText = sqlSearch
		Call SetTelParameter(txtTel.Text)
		Try
			pRS = sqlCom.ExecuteReader()
			If pRS.HasRows Then
				Do While pRS.Read
					' The first duplicate row shows the message and leaves before DispToRec, so
					' nothing is saved.
					Call MsgBox("電話番号が重複しているため、新規登録できません。", MsgBoxStyle.Exclamation)
					Exit Sub
				Loop
			End If
		Catch ex As Exception
			Call DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod().Name)
		Finally
			pRS.Close()
			sqlCom.Parameters.Clear()
		End Try
		'電話番号が重複していなければ登録
		DispToRec("Change") 
		' UpdateData writes the record built by DispToRec("Change") under modDB.CurrentID.
		If CustomerData.UpdateData Then
			Call MsgBox("登録内容の変更が完了しました。", MsgBoxStyle.Information, "変更完了")
		Else
			Call MsgBox("変更に失敗しました。", MsgBoxStyle.Exclamation)
		End If
	End Sub
	
	Private Sub cboSitei_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboSitei.TextChanged
		' Updating strSiteiSet on both text change and selection keeps it right whether the value
		' is typed or picked.
		strSiteiSet = cboSitei.Text
	End Sub
	
	Private Sub cboSitei_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboSitei.SelectedIndexChanged
		strSiteiSet = cboSitei.Text
	End Sub
	
	''' <summary>
	''' Stores the chosen staff name under the Deli_taro STAFF NAME registry key.
	''' </summary>
	Private Sub cboStaff_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboStaff.SelectedIndexChanged
        ' スタッフの名前をレジストリに保存
        SaveSetting("Deli_taro", "STAFF", "NAME", CStr(cboStaff.Items(cboStaff.SelectedIndex)))

    End Sub
    'UPGRADE_WARNING: イベント chkTime.CheckStateChanged は発生順序を変更することがあります。 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88268558-EA5F-48EB-AD96-8DDEA9AF81AC"' をクリックしてください。
    Private Sub chkTime_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTime.CheckStateChanged
		'指定時刻チェック
        If chkTime.CheckState = System.Windows.Forms.CheckState.Checked Then
            ' The time picker and the minutes button are usable only while the specified-time box
            ' is checked.
            dtpTime.Enabled = True
            cmdFun.Enabled = True
        Else
            dtpTime.Enabled = False
            cmdFun.Enabled = False
        End If
    End Sub
	
	Private Sub cmdFun_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFun.Click
        ' formPreYoTime tells the time dialog which form opened it.
        formPreYoTime = Me
        'フォーム
		frmOrderTime.ShowDialog()
	End Sub
	
	Private Sub cmdPoi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPoi.Click
        ' The points dialog finds this form through formPreMenu.
        formPreMenu = Me
        'フォーム
		frmWariPo.ShowDialog()
	End Sub
	
	Private Sub cmdWari_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdWari.Click
        ' The discount dialog finds this form through formPreMenu, the same way as the points
        ' dialog.
        formPreMenu = Me
        'フォーム
		frmWari.ShowDialog()
	End Sub
	
	Private Sub cmdTel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdTel.Click
        ' The caller data is read first and the history is filled second.
        Call CTI_Read()
		
		Call Rireki_Set()
		
	End Sub
	
	Private Sub frmOrder_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		' Runs on every activation, including return from each modal dialog above. A numeric
		' number longer than six characters, such as "0312345678", re-runs the customer check,
		' while "12345" does not.
		If IsNumeric(txtTel.Text) And Len(txtTel.Text) > 6 Then
			Call cmdCheck_Click(cmdCheck, New System.EventArgs())
		End If
	End Sub
	
	Private Sub frmOrder_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub


    ''' <summary>
    ''' Any change to the total labels recalculates the order amounts.
    ''' </summary>
    Private Sub _lblKei_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _lblKei_0.TextChanged, _lblKei_1.TextChanged, _lblKei_10.TextChanged
		
		'UPGRADE_WARNING: イベント lblKei.TextChanged はインデックス付きの初回の TextChanged() 呼び出しの前にインデックス付きで発生させることができます。 詳細については、 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88268558-EA5F-48EB-AD96-8DDEA9AF81AC"' をクリックしてください。
		RegiKeisan()
	End Sub
	
	''' <summary>
	''' Point label changes also trigger a recalculation.
	''' </summary>
	Private Sub _lblPoi_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _lblPoi_1.TextChanged, _lblPoi_0.TextChanged
        'UPGRADE_WARNING: イベント lblPoi.TextChanged はインデックス付きの初回の TextChanged() 呼び出しの前にインデックス付きで発生させることができます。 詳細については、 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88268558-EA5F-48EB-AD96-8DDEA9AF81AC"' をクリックしてください。
		RegiKeisan()
	End Sub
	
	'UPGRADE_WARNING: イベント txtHai.Validating は発生順序を変更することがあります。 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88268558-EA5F-48EB-AD96-8DDEA9AF81AC"' をクリックしてください。
	Private Sub txtHai_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtHai.Validating
        '空欄入力は問題なし
        If txtHai.Text = "" Then
            ' Empty input is allowed. Non-numeric input shows a message and clears the box, and
            ' Cancel ends up False either way, so focus can always leave.
            eventArgs.Cancel = False
        Else
            '入力値の検査
            If Not (IsNumeric(txtHai.Text)) Then
                eventArgs.Cancel = True
                Call MsgBox("数字以外は入力できません。", MsgBoxStyle.Exclamation, "数字以外が入力されました")
                txtHai.Text = vbNullString
            End If
            eventArgs.Cancel = False
        End If
	End Sub

	
	Private Sub txtShiku_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtShiku.TextChanged
		' Same rule as txtZip_TextChanged, so either box can enable the lookup.
		If (txtZip.Text & txtShiku.Text) = vbNullString Then
			cmdZip.Enabled = False
		Else
			cmdZip.Enabled = True
		End If
	End Sub
	
	Private Sub cmdOut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOut.Click
		
		' Clears the third panel of the main window's status bar.
		frmMDI.StatusBar1.Items(2).Text = ""
		
		Dim tmpCmd As New System.Windows.Forms.Button
		Dim tmpMsg As Short
		Dim tmpQuery As String
		
		' 入力漏れ確認 お持帰りだけ特別
		If (lsvMenu.Items.Count > 0) Then
            ' OkCancel (1) Or AbortRetryIgnore (2) gives style 3, which shows Yes/No/Cancel. Yes
            ' confirms the pending order through btnGo_Click and stops here. No discards the list
            ' and the search text. Cancel leaves everything as it was.
            tmpMsg = MsgBox("注文が確定していない入力が存在します。注文登録しますか？", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, "注文未確定商品の確認")
            If (tmpMsg = vbYes) Then
                ' A throwaway Button serves as the sender for the confirm handler.
                Call btnGo_Click(tmpCmd, New System.EventArgs())
                Exit Sub
            ElseIf (tmpMsg = vbNo) Then
                lsvMenu.Items.Clear()
                txtMojiSearch.Text = vbNullString
            Else
                Exit Sub
            End If
		End If
		
        'テキストボックス更新:電話番号以外
		txtTel.Text = "000"
		txtNameKana.Text = "ｵﾓﾁｶｴﾘ"
		txtName.Text = "お持ち帰り"
		txtZip.Text = "0000000"
		txtShiku.Text = "店頭お持帰り"
		txtBanchi.Text = ""
		txtBuilding.Text = ""
        cboDouki.SelectedIndex = -1
		
        'ポイント欄をクリア
		lblPoint.Text = vbNullString
		
        'お持ち帰り顧客の存在チェック
        tmpQuery = "select ID from Cust where (Tel1 = '000')or(Tel2 = '000')"
        ' Looks for the take-out customer by "000" in either phone column. If several rows match,
        ' the last ID read becomes CurrentID.
        sqlCom.CommandText = tmpQuery
        ' blnNewCust stays True unless the query returns a row.
        blnNewCust = True

        Try
            pRS = sqlCom.ExecuteReader()
            'レコード有り
            If pRS.HasRows Then
                'お持ち帰り客が複数いるという考えはなくなったので、惰性で残しておく。
                Do While pRS.Read
                    blnNewCust = False
                    CurrentID = pRS(0)
                Loop
            End If
        Catch ex As Exception
            Call DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod().Name)
        Finally
            pRS.Close()
        End Try

        'お持ち帰り顧客が登録済みの場合、情報を検索・表示
        If blnNewCust = False Then
            ' An existing take-out customer is loaded onto the form from the database.
            Call RecToDisp(CurrentID)
        Else
            'お持ち帰り顧客が未登録なら新規登録
            blnTel1 = True
            ' blnTel1 is set so "000" goes into Tel1 of the new record.
            Call DispToRec("New")

            ' DM and Poi are set after DispToRec builds the record and before RecData saves it.
            CustomerData.DM = 1
            'ポイント双子対策　ポイント数に差し支えない数ならおk
            CustomerData.Poi = -1

            Call CustomerData.RecData()
        End If
		
		'その他色々処理
		lblMsg.Text = vbNewLine & "お持帰り"
		lblMsg.Visible = True
		lblMsg.BackColor = System.Drawing.Color.Yellow
		' New and Change are turned off because the take-out customer is fixed, while calling up
		' another customer stays possible.
		cmdNew.Enabled = False '新規ボタン
		cmdChange.Enabled = False '修正ボタン
		cmdCust.Enabled = True  '呼び出しボタン
		Menu_enabled2(True)
		Menu_enabled(True)
	End Sub
	
	Private Sub frmOrder_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		' Dividing KeyData by &H10000 moves the modifier bits down: Shift gives 1, Control gives 2
		' and Alt gives 4.
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
        Select Case KeyCode
            Case System.Windows.Forms.Keys.F12
                ' F12 opens the register dialog, which reaches this form through formPreMenu.
                formPreMenu = Me
                'フォーム
                Call frmRegi.ShowDialog()
            Case System.Windows.Forms.Keys.F10
                ' F10 and F8 each open their dialog modally.
                frmOrderSub.ShowDialog()

            Case System.Windows.Forms.Keys.F8
                frmOrderDay.ShowDialog()

            Case System.Windows.Forms.Keys.F6
                If btnGo.Enabled Then
                End If
        End Select
    End Sub

    Private Sub MakeOrderFile()

    End Sub
End Class
