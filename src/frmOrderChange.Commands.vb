' Implements the command buttons and lifecycle events of the order-change form. Each ListView row
' stores its item in the Tag as five tab-separated fields (name, sub-menu, price, quantity, item
' number), and cmdGo_Click reads those fields back into SalesData slots 1 to 50. The add handlers
' read the menu through the shared sqlCom and pRS and keep the result in the shared strMenu,
' strMoney and strItemNo fields before building a row. Every edit calls RegiKeisan and sets
' blnChange, which FormClosing checks to offer a save; FormClosed then applies points and writes
' CustomerData.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Friend Class frmOrderChange
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Saves the edited order in a fixed order: validate, write the log, copy form state into
	''' SalesData, call UpdateData, add an unknown Sitei name, rebuild the kake row, then close. Any
	''' failure up to UpdateData leaves the form open with blnChange still set.
	''' </summary>
	Private Sub cmdGo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGo.Click
		' An empty list is refused, so an order can never be saved with zero items.
		If lsvMenu.Items.Count = 0 Then
			MsgBox("商品が登録されていません。", MsgBoxStyle.Exclamation, "変更できません")
			Exit Sub
		End If
		
		Dim x As Short
		Dim tagItem As String()
		Dim strSQL As String

		Dim wk(1) As Integer
		' lblWari holds the discount as a negative number, and the test below negates it: a
		' discount of -1500 against a subtotal of 1200 gives 1500 > 1200, so the save is refused.
		wk(0) = CInt(Me.lblWari.Text)
		If ShopData.S_P_Use = "1" Then
			' Converts Point_Wari_Change() using the shop's rates; for example 100 / 10 * 1 gives
			' 10, rounded into an Integer because Option Strict is off.
			wk(1) = Point_Wari_Change() / ShopData.S_Point_Back * ShopData.S_En_back
		End If
		
		'割引額が総額を上回ったら入力終了
		If -wk(0) > CDec(Me.lblSyo.Text) Then
			MsgBox("割引額が注文代金より大きいため、登録できません。" & vbCrLf & "割引額を減らして下さい。", MsgBoxStyle.Exclamation, "割引額が不適切です")
			Exit Sub
		End If
		
		' The log is written before any SalesData field is overwritten below, so it sees the
		' values SalesData held on entry; a failure stops here.
		If Not SalesData.UpdateData_log Then
			MsgBox("ログの書き込みに失敗しました。" & vbCrLf & "エラー", MsgBoxStyle.Exclamation, "割引額が不適切です")
			Exit Sub
		End If
		
		With SalesData
			If chkTime.CheckState = CheckState.Checked Then
				.YoTime = dtpTime.Value
			Else
				' A fixed OADate value of 1 stands for "no time specified" when chkTime is
				' unchecked.
				.YoTime = Date.FromOADate(1)
			End If
			
			' CShort throws for amounts outside the Short range of -32768 to 32767.
			.Wari = CShort(Me.lblWariKin.Text)
			' An empty point label is saved as 0 points.
			If Me._lblPoi_0.Text <> "" Then
				.WariPo = CInt(Me._lblPoi_0.Text)
			Else
				.WariPo = 0
			End If
			' Truncation to 15 characters happens after addSlashes, so the escape characters count
			' toward the limit.
			.Sitei = VB.Left(addSlashes(Me.cboSitei.Text), 15)
			If Me.cboStaff.SelectedIndex >= 0 Then
				.StaffOrder = addSlashes(Me.cboStaff.Items(Me.cboStaff.SelectedIndex))
			Else
				' With no staff selected, StaffOrder is cleared rather than left at its earlier
				' value.
				.StaffOrder = Nothing
			End If

			' All 50 slots are written on every save. Row x-1 fills slot x and the remaining slots
			' are blanked, so 3 rows fill slots 1 to 3 and clear 4 to 50, and no items remain from
			' a longer earlier order.
			For x = 1 To 50
				If x <= Me.lsvMenu.Items.Count Then
					'品名データ分割
					tagItem = Split(Me.lsvMenu.Items(x - 1).Tag, vbTab)
					' The field order matches every Tag built in this file: name, sub-menu, price,
					' quantity, item number.
					.Goods(x) = tagItem(0)
					.MenuSub(x) = tagItem(1)
					.Money(x) = CDec(tagItem(2))
					.Num(x) = CShort(tagItem(3))
					' A Tag without a fifth field throws on tagItem(4); the exception is swallowed
					' and ItemNo(x) keeps the value it already had.
					Try
						.ItemNo(x) = tagItem(4)
					Catch eX As Exception
					End Try
				Else
					.Goods(x) = vbNullString
					.MenuSub(x) = vbNullString
					.Money(x) = 0
					.Num(x) = 0
					.ItemNo(x) = vbNullString
				End If
			Next x
			
			If Me.chkKake.CheckState = CheckState.Checked Then
				' Kake is stored as 1 or 0, and the kake-table step below tests for 1.
				.Kake = 1
			Else
				.Kake = 0
			End If

            If Me.chkPoi.CheckState = CheckState.Checked Then
                .Poi = True
            Else
                .Poi = False
            End If

            '売上データアップデート（ここでは新規追加なし）
        End With

        ' Only after UpdateData succeeds does the method go on to clear blnChange and write the
        ' other tables.
        If Not SalesData.UpdateData Then
            MsgBox("売上データの書き込みに失敗しました。" & vbCrLf & "エラー", MsgBoxStyle.Exclamation, "割引額が不適切です")
            Exit Sub
        End If

		' Cleared before Me.Close() at the end, so FormClosing does not ask to save again.
		blnChange = False

		' kakeFlg only records whether the typed Sitei text exactly matches an existing combo
		' item; the insert below runs only when there is no match.
		Dim kakeFlg As Boolean = False

		'営業所マスター書き込み（未登録の場合）
		For x = 0 To cboSitei.Items.Count - 1
			If cboSitei.Items(x) = cboSitei.Text Then
				kakeFlg = True

				Exit For
			End If
		Next

		If kakeFlg = False Then
			' This insert is parameterized and truncates the raw text to 15 characters without
			' addSlashes, unlike the value saved in SalesData.Sitei.
			strSQL = "insert into Sitei (Name) values(@Name)"
			sqlCom.CommandText = strSQL
			sqlCom.Parameters.Clear()
			sqlCom.Parameters.AddWithValue("@Name", VB.Left(Me.cboSitei.Text, 15))

            Try
                sqlCom.ExecuteNonQuery()
            Catch eX As Exception
                ' StackFrame(1) is the frame that called this handler, so its method name is
                ' appended to the error message.
                DB_Error(eX.Message + New StackFrame(1).GetMethod().Name)
            Finally
                sqlCom.Parameters.Clear()
                pRS.Close()
            End Try
		End If

		' The kake row for this Day and SKey is always deleted first, then inserted again only
		' when Kake = 1. Unchecking chkKake therefore removes the credit entry, and a re-save
		' replaces the amount.
		With SalesData
			'掛売帳書き込み
			strSQL = "Delete from kake where Day = '" & .Day & "' and SKey = '" & CStr(.Skey) & "'"
			sqlCom.CommandText = strSQL

            Try
                sqlCom.ExecuteNonQuery()
            Catch eX As Exception
                DB_Error(eX.Message + New StackFrame(1).GetMethod().Name)
            Finally
                pRS.Close()
            End Try

			'掛けの場合、掛帳へ追加
			If .Kake = 1 Then
				' The credit amount is taken from lblTotal at the moment of saving.
				strSQL = "insert into Kake (Day,SKey,Money) values('" & .Day & "','" & CStr(.Skey) & "'," & CDec(Me.lblTotal.Text) & ")"
				sqlCom.CommandText = strSQL

                Try
                    sqlCom.ExecuteNonQuery()
                Catch eX As Exception
                    DB_Error(eX.Message + New StackFrame(1).GetMethod().Name)
                Finally
                    pRS.Close()
                End Try
			End If
		End With

		' Close raises FormClosing with blnChange already False, so no prompt appears, and
		' FormClosed then applies points and writes customer data.
		Me.Close()
	End Sub
	
	''' <summary>
	''' Adds a delivery-fee row with quantity 1, using the amount typed in txtHai.
	''' </summary>
	Private Sub cmdHai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHai.Click
		Dim item As ListViewItem
		
		' The 50-row cap matches the 50 SalesData slots that cmdGo_Click fills.
		If Me.lsvMenu.Items.Count >= 50 Then
			MsgBox("50品目以上は登録できません。", MsgBoxStyle.Exclamation, "注文商品の上限に達しています")
			Exit Sub
		End If
		
		' Empty or non-numeric text is refused before CInt is used.
		If Me.txtHai.Text = vbNullString OrElse Not IsNumeric(Me.txtHai.Text) Then
			MsgBox("配達料を入力して下さい。", MsgBoxStyle.Exclamation, "配達料が未入力")
			Me.txtHai.Focus()
			Exit Sub
			
		End If
		
		item = Me.lsvMenu.Items.Add("配達料", 4)
		item.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "1"))
		' In a Format pattern a backslash makes the next character literal, so "\\#,0" turns 1500
		' into \1,500.
		item.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(CInt(Me.txtHai.Text), "\\#,0")))
		
        ' The item number is fixed as "haitatsu", and the price field holds the raw typed text,
        ' not the formatted amount.
        item.Tag = "配達料" & vbTab & "（なし）" & vbTab & Me.txtHai.Text & vbTab & "1" & vbTab & "haitatsu"

		item.Selected = True
		item.EnsureVisible()
		
		' The list is no longer empty, so the buttons that act on rows are enabled again.
		Me.cmdDel.Enabled = True
		Me.cmdReset.Enabled = True
		Me.cmdNumChange.Enabled = True
		Me.cmdGo.Enabled = True
		Me._cmdMai_0.Enabled = True
		Me._cmdMai_1.Enabled = True
		
		RegiKeisan()
		
		' The fee is stored in the registry under SET/HAITATSU, so it is kept between runs.
		SaveSetting("Deli_taro", "SET", "HAITATSU", Me.txtHai.Text)
		blnChange = True
	End Sub
	
	''' <summary>
	''' Changes the quantity of the selected row by one; both buttons share this handler.
	''' </summary>
	Private Sub _cmdMai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmdMai_0.Click, _cmdMai_1.Click
		Dim value As Short
		Dim item As ListViewItem
		
		If Me.lsvMenu.SelectedItems.Count = 0 Then
			Exit Sub
		End If
		
		'+-判定
		If eventSender.name = "_cmdMai_0" Then
			' The sender's name decides the direction: _cmdMai_0 subtracts and _cmdMai_1 adds.
			value = -1
		Else
			value = 1
		End If
		
		' Only the first selected row is changed. Minus on a quantity of 1 or less returns without
		' a change, so this handler never takes a quantity below 1.
		item = Me.lsvMenu.SelectedItems(0)
		
		'数量が１の状態で、マイナスが押されたら、ここまで
		If CDbl(item.SubItems(1).Text) <= 1 And value = -1 Then
			Exit Sub
		End If
		
		'表示されている個数に加算
		item.SubItems(1).Text = CStr(CShort(item.SubItems(1).Text) + value)
		
		'タグ内に保存された個数に加算
		Dim tagItem As String() = Split(item.Tag, vbTab)
        ' The Tag is rebuilt with the new quantity because cmdGo_Click reads quantities from the
        ' Tag, not from the displayed sub-item.
        item.Tag = tagItem(0) & vbTab & tagItem(1) & vbTab & tagItem(2) & vbTab & item.SubItems(1).Text & vbTab & tagItem(4)

		RegiKeisan()
		blnChange = True
	End Sub
	
	''' <summary>
	''' Adds the menu item for a board button, whose Tag holds its position on the current tab.
	''' </summary>
	Private Sub _cmdMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmdMenu_102.Click, _cmdMenu_103.Click, _cmdMenu_104.Click, _cmdMenu_105.Click, _cmdMenu_110.Click, _cmdMenu_109.Click, _cmdMenu_108.Click, _cmdMenu_107.Click, _cmdMenu_117.Click, _cmdMenu_118.Click, _cmdMenu_119.Click, _cmdMenu_120.Click, _cmdMenu_115.Click, _cmdMenu_114.Click, _cmdMenu_113.Click, _cmdMenu_112.Click, _cmdMenu_82.Click, _cmdMenu_83.Click, _cmdMenu_84.Click, _cmdMenu_85.Click, _cmdMenu_90.Click, _cmdMenu_89.Click, _cmdMenu_88.Click, _cmdMenu_87.Click, _cmdMenu_97.Click, _cmdMenu_98.Click, _cmdMenu_99.Click, _cmdMenu_100.Click, _cmdMenu_95.Click, _cmdMenu_94.Click, _cmdMenu_93.Click, _cmdMenu_92.Click, _cmdMenu_62.Click, _cmdMenu_63.Click, _cmdMenu_64.Click, _cmdMenu_65.Click, _cmdMenu_70.Click, _cmdMenu_69.Click, _cmdMenu_68.Click, _cmdMenu_67.Click, _cmdMenu_77.Click, _cmdMenu_78.Click, _cmdMenu_79.Click, _cmdMenu_80.Click, _cmdMenu_75.Click, _cmdMenu_74.Click, _cmdMenu_73.Click, _cmdMenu_72.Click, _cmdMenu_42.Click, _cmdMenu_43.Click, _cmdMenu_44.Click, _cmdMenu_45.Click, _cmdMenu_50.Click, _cmdMenu_49.Click, _cmdMenu_48.Click, _cmdMenu_47.Click, _cmdMenu_57.Click, _cmdMenu_58.Click, _cmdMenu_59.Click, _cmdMenu_60.Click, _cmdMenu_55.Click, _cmdMenu_54.Click, _cmdMenu_53.Click, _cmdMenu_52.Click, _cmdMenu_22.Click, _cmdMenu_23.Click, _cmdMenu_24.Click, _cmdMenu_25.Click, _cmdMenu_30.Click, _cmdMenu_29.Click, _cmdMenu_28.Click, _cmdMenu_27.Click, _cmdMenu_37.Click, _cmdMenu_38.Click, _cmdMenu_39.Click, _cmdMenu_40.Click, _cmdMenu_35.Click, _cmdMenu_34.Click, _cmdMenu_33.Click, _cmdMenu_32.Click, _cmdMenu_116.Click, _cmdMenu_106.Click, _cmdMenu_111.Click, _cmdMenu_101.Click, _cmdMenu_91.Click, _cmdMenu_96.Click, _cmdMenu_81.Click, _cmdMenu_86.Click, _cmdMenu_71.Click, _cmdMenu_76.Click, _cmdMenu_61.Click, _cmdMenu_66.Click, _cmdMenu_51.Click, _cmdMenu_56.Click, _cmdMenu_41.Click, _cmdMenu_46.Click, _cmdMenu_31.Click, _cmdMenu_36.Click, _cmdMenu_21.Click, _cmdMenu_26.Click, _cmdMenu_11.Click, _cmdMenu_12.Click, _cmdMenu_13.Click, _cmdMenu_14.Click, _cmdMenu_15.Click, _cmdMenu_20.Click, _cmdMenu_19.Click, _cmdMenu_18.Click, _cmdMenu_17.Click, _cmdMenu_16.Click, _cmdMenu_6.Click, _cmdMenu_7.Click, _cmdMenu_8.Click, _cmdMenu_9.Click, _cmdMenu_10.Click, _cmdMenu_5.Click, _cmdMenu_4.Click, _cmdMenu_2.Click, _cmdMenu_1.Click, _cmdMenu_3.Click
		Dim Index As Short = CType(eventSender, Button).Tag
		Dim item As ListViewItem
		Dim i, j As Short
		Dim ItemNo As String
		
		If Me.lsvMenu.Items.Count >= 50 Then
			MsgBox("50品目以上は登録できません。", MsgBoxStyle.Exclamation, "注文商品の上限に達しています")
			Exit Sub
		End If
		
		' j is the 1-based number of the selected tab, used to offset the button index into the
		' MenuB IDs.
		j = Me.tabM.SelectedIndex + 1
		'商品名確認
		item = New ListViewItem
		' Each tab covers 120 IDs: button 5 on the second tab (SelectedIndex 1) reads ID (2 - 1) *
		' 120 + 5 = 125.
		ItemNo = "select * from MenuB where ID = " & (j - 1) * 120 + Index
		sqlCom.CommandText = ItemNo

        Try
            pRS = sqlCom.ExecuteReader
            If pRS.HasRows Then
                Do While pRS.Read()
                    ' If several rows come back, the last one wins; if none do, the shared fields
                    ' keep the values from the previous add.
                    strMenu = pRS("Name")
                    strMoney = CInt(pRS("Money"))
                    strItemNo = strBoardItemNo(Index)
                    'ItemNoを保持
                Loop
            End If
        Catch eX As Exception
            DB_Error(eX.Message + New StackFrame(1).GetMethod().Name)
            Exit Sub
        Finally
            pRS.Close()
        End Try
		'商品が大もの（末尾に”@”マーク）なら必ず1品目として処理
		'個別メニューなら必ず１品目として追加
		If GetSetting("Deli_taro", "SET", "MENU", "") = Nothing Or GetSetting("Deli_taro", "SET", "MENU", "") = "0" Then
			' When the MENU setting is empty or "0", the board index is placed in shtBoardIdx and
			' cmdAdd_Click does the add. Everything below runs only for other settings.
			shtBoardIdx = (j - 1) * 120 + Index
			cmdAdd_Click(Me.cmdAdd, New System.EventArgs())
			
		Else
			Dim blnFlg As Boolean
			blnFlg = False
			' A matching name is merged into the existing row unless the name ends in "@" or DMENU
			' is 1; both exit the loop early, so a new row is added instead.
			For i = 0 To lsvMenu.Items.Count - 1
				If VB.Right(strMenu, 1) = "@" Then
					Exit For
					
				End If
				If GetSetting("Deli_taro", "SET", "DMENU", 0) = 1 Then
					Exit For
				ElseIf strMenu = lsvMenu.Items(i).Text Then
					'既に登録されている場合、数量のみ変更
					item = lsvMenu.Items(i)
					item.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, CStr(CShort(item.SubItems(1).Text) + 1)))
					item.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(CInt(strMoney), "\\#,0")))
					
                    ' The Tag takes its quantity from the sub-item just inserted at position 1.
                    item.Tag = strMenu & vbTab & "（なし）" & vbTab & strMoney & vbTab & item.SubItems(1).Text & vbTab & strItemNo
					blnFlg = True
					Exit For
				End If
			Next 
			
			If blnFlg = False Then
				' A new row goes directly after the selected row, or at the end when nothing is
				' selected.
				If Me.lsvMenu.SelectedItems.Count > 0 Then
					i = Me.lsvMenu.SelectedItems(0).Index + 1
				Else
					i = Me.lsvMenu.Items.Count
				End If
				
                item = lsvMenu.Items.Insert(i, strMenu, 4)

                item.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, CStr(1)))
                item.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(CInt(strMoney), "\\#,0")))

                item.Tag = strMenu & vbTab & "（なし）" & vbTab & strMoney & vbTab & "1" & vbTab & strItemNo
            End If
            item.Selected = True
            item.EnsureVisible()

			cmdDel.Enabled = True
			cmdReset.Enabled = True
			cmdNumChange.Enabled = True
			cmdGo.Enabled = True
			_cmdMai_0.Enabled = True
			_cmdMai_1.Enabled = True

			RegiKeisan()
			blnChange = True
		End If
	End Sub
	
	Private Sub cmdMenuSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMenuSet.Click
		frmMenuSet.ShowDialog()
	End Sub
	
	
	Private Sub cmdMojiAllClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMojiAllClear.Click
		Me.txtMojiSearch.Text = vbNullString
	End Sub
	
	
	''' <summary>
	''' Removes the last character of the search text, like a backspace; empty text is left as it
	''' is.
	''' </summary>
	Private Sub cmdMojiClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMojiClear.Click
		Dim textLen As Short
		
		textLen = Len(Me.txtMojiSearch.Text)
		If textLen > 0 Then
			Me.txtMojiSearch.Text = VB.Left(Me.txtMojiSearch.Text, textLen - 1)
		End If
	End Sub
	
	
	''' <summary>
	''' Adds an item by the item number typed in txtItemNo, looking it up in the Menu table.
	''' </summary>
	Private Sub cmdNoGo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNoGo.Click
        If Me.lsvMenu.Items.Count >= 50 Then
            MsgBox("50品目以上は登録できません。", MsgBoxStyle.Exclamation, "注文商品の上限に達しています")
            Exit Sub

        End If
        Dim i As Short
		Dim item As ListViewItem
		Dim ItemNo As String
			
		If Me.txtItemNo.Text <> vbNullString Then
			' The escaped number is what gets stored in the Tag, while the query below binds the
			' raw text as a parameter.
			ItemNo = addSlashes(Me.txtItemNo.Text)
		Else
			Exit Sub
		End If
		
        strSQL = "select * from Menu where ItemNo = @ItemNo"
        sqlCom.CommandText = strSQL
        sqlCom.Parameters.Clear()
        sqlCom.Parameters.AddWithValue("@ItemNo", Me.txtItemNo.Text)

        Try
            pRS = sqlCom.ExecuteReader
            If pRS.HasRows Then
                Do While pRS.Read()
                    strMenu = pRS("Small")
                    ' Int rounds the price down to a whole number before it is stored.
                    strMoney = Int(pRS("Money"))
                    strItemNo = ItemNo
                    'ItemNoを保持
                Loop
            Else
                MsgBox("入力された商品番号は登録されていません", MsgBoxStyle.Exclamation)

                Try
                    ' Selects the typed number so the next entry replaces it; any error while
                    ' focusing is ignored.
                    Me.txtItemNo.SelectionStart = 0
                    Me.txtItemNo.SelectionLength = 8
                    Me.txtItemNo.Focus()
                Catch eX As Exception
                    
                End Try
                ' Leaving from inside the Try still runs the Finally block, so the parameters are
                ' cleared and the reader is closed.
                Exit Sub
            End If
        Catch eX As Exception
            DB_Error(eX.Message + New StackFrame(1).GetMethod().Name)
        Finally
            sqlCom.Parameters.Clear()
            pRS.Close()
        End Try
        item = New ListViewItem
        ' The input box is emptied only after the lookup has found the item.
        Me.txtItemNo.Text = vbNullString
        ' Uses the same MENU setting as the board buttons to choose between cmdAdd_Click and the
        ' direct add below.
        If GetSetting("Deli_taro", "SET", "MENU", "") = Nothing Or GetSetting("Deli_taro", "SET", "MENU", "") = "0" Then
            Call cmdAdd_Click(Me.cmdAdd, New System.EventArgs())

        Else
            Dim blnFlg As Boolean
            blnFlg = False
            For i = 0 To lsvMenu.Items.Count - 1
                If VB.Right(strMenu, 1) = "@" Then
                    Exit For

                End If
                If GetSetting("Deli_taro", "SET", "DMENU", 0) = 1 Then
                    Exit For
                ElseIf strMenu = lsvMenu.Items(i).Text Then
                    '既に登録されている場合、数量のみ変更
                    item = lsvMenu.Items(i)
                    item.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, CStr(CShort(item.SubItems(1).Text) + 1)))
                    item.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(CInt(strMoney), "\\#,0")))

                    item.Tag = strMenu & vbTab & "（なし）" & vbTab & strMoney & vbTab & item.SubItems(1).Text & vbTab & ItemNo
                    item.Selected = True
                    blnFlg = True
                    Exit For
                End If
            Next



            If blnFlg = False Then
                If Me.lsvMenu.Items.Count > 0 Then
                    Try
                        ' With no row selected, SelectedItems(0) throws and the catch appends at
                        ' the end; an empty list inserts at 0.
                        i = Me.lsvMenu.SelectedItems(0).Index + 1
                    Catch e As Exception
                        i = Me.lsvMenu.Items.Count
                    End Try
                Else
                    i = 0
                End If
                item = lsvMenu.Items.Insert(i, strMenu, 4)

                item.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, CStr(1)))
                item.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(CInt(strMoney), "\\#,0")))

                item.Tag = strMenu & vbTab & "（なし）" & vbTab & strMoney & vbTab & "1" & vbTab & ItemNo
            End If
            item.Selected = True
            item.EnsureVisible()

            Me.cmdDel.Enabled = True
            Me.cmdReset.Enabled = True
            Me.cmdNumChange.Enabled = True
            Me.cmdGo.Enabled = True
            Me._cmdMai_0.Enabled = True
            Me._cmdMai_1.Enabled = True

            RegiKeisan()
            blnChange = True
        End If
	End Sub
	
	
	Private Sub cmdNumChange_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNumChange.Click
        ' formPreMenu tells the dialog which form opened it, and the "Change" Tag selects its
        ' change mode; blnChange is set whatever the dialog did.
        formPreMenu = Me
		frmMenuIn.Tag = "Change"
		frmMenuIn.ShowDialog()
		
        blnChange = True
	End Sub
	
	
	Private Sub cmdPoi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPoi.Click
		formPreMenu = Me
		frmWariPo.ShowDialog()
	End Sub
	
	
	Private Sub cmdReset_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReset.Click
		' Clears every row and disables the row buttons, including cmdPoi, which none of the add
		' handlers in this file enable again.
		Call Me.lsvMenu.Items.Clear()
		Me.cmdPoi.Enabled = False
		Me.cmdDel.Enabled = False
		Me.cmdReset.Enabled = False
		Me.cmdNumChange.Enabled = False
		Me.cmdGo.Enabled = False
		Me._cmdMai_0.Enabled = False
		Me._cmdMai_1.Enabled = False
		
		RegiKeisan()
		blnChange = True
	End Sub
	
	
	Private Sub cmdWari_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdWari.Click
        formPreMenu = Me
		frmWari.ShowDialog()
	End Sub
	
	
	Private Sub dtpTime_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dtpTime.ValueChanged
		blnChange = True
	End Sub
	
	
	Private Sub frmOrderChange_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		' Re_View runs on every activation, including when a dialog opened from this form closes.
		Re_View()
	End Sub
	
	
	Private Sub frmOrderChange_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		' The high word of KeyData holds the modifier keys; only KeyCode is tested below.
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		'123 = F12
		If KeyCode = 123 Then
			formPreMenu = Me
			frmRegi.ShowDialog()
		End If
	End Sub
	
	Private Sub frmOrderChange_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim intChange As Short
		' Without unsaved changes the form closes with no prompt. Yes saves through cmdGo_Click,
		' No disposes the form without saving, and Cancel keeps the form open.
		If blnChange = True Then
            intChange = MsgBox("注文品目が変更されています。保存しますか？", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel, "保存確認")
			If intChange = MsgBoxResult.Yes Then
				Call cmdGo_Click(Me.cmdGo, New System.EventArgs())
				Me.Close()
				
			ElseIf intChange = MsgBoxResult.No Then 
				Dispose()
				
			Else
				eventArgs.Cancel = True
			End If
		End If
	End Sub

    Private Sub frmOrderChange_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'ポイント制の場合、該当客へポイントを還元
        If ShopData.S_P_Use = "1" And CustomerData.Poi >= 0 And SalesData.Poi Then
            Point_Add()
        End If

        '顧客データ更新
        If Not CustomerData.UpdateData Then
            MsgBox("顧客データの書き込みに失敗しました。" & vbCrLf & "エラー", MsgBoxStyle.Exclamation, "割引額が不適切です")
        End If

        Dispose()
    End Sub

    Private Sub _lblKei_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _lblKei_1.TextChanged, _lblKei_0.TextChanged, _lblKei_10.TextChanged
        ' This also fires when the labels are set in code, for example by the discount dialogs, so
        ' the totals are recomputed and the order counts as changed.
        RegiKeisan()

        blnChange = True
	End Sub
	
	
	Private Sub _lblPoi_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _lblPoi_1.TextChanged, _lblPoi_0.TextChanged
		' The point labels follow the same rule: any text change recomputes the totals and marks
		' the order as changed.
		RegiKeisan()
		
		blnChange = True
	End Sub
End Class
