' A modal dialog that adds an order line to, or edits the selected line in, formPreMenu.lsvMenu,
' with a quantity, an optional sub-name, a price and an optional percent discount. Load fills the
' combo boxes, and the first Activated fills the fields: in "Add" mode (chosen by Me.Tag) from
' lblName and lblMoney, otherwise from the selected item's tab-separated Tag. The discount
' handlers append or strip a trailing "【n%OFF】" on the name and recompute the price from curTeika.
' cmdOk_Click validates the input, merges, inserts or rewrites the list item, enables
' formPreMenu's buttons, calls RegiKeisan, and stores any new sub-name in the MenuSub table.
Option Strict Off
Option Explicit On
Friend Class frmMenuIn
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Undiscounted unit price; every discount calculation starts from it, so txtMoney can be
	''' recomputed without compounding discounts.
	''' </summary>
	Dim curTeika As Decimal

	''' <summary>
	''' Set after the first activation so later activations keep the user's edits.
	''' </summary>
	Dim blnActivated As Boolean

	''' <summary>
	''' Reverses the name so its last "【...】" group comes first. For example "Pizza【10%OFF】" becomes
	''' "Pizza" and then gets the newly chosen percentage. A name without a trailing "】" is left as
	''' it is, but the price is still recomputed.
	''' </summary>
	Private Sub cboPer_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboPer.SelectedIndexChanged
		Dim wS As String
		Dim pPos As Short
		wS = txtName.Text
		wS = StrReverse(wS)
		If Strings.Left(wS, 1) = "】" Then
			wS = Strings.Right(wS, Len(wS) - 1)
			pPos = InStr(wS, "【")
			If pPos > 0 Then
				wS = Mid(wS, pPos + 1)
				txtName.Text = StrReverse(wS)
				txtName.Text = txtName.Text & "【" & cboPer.Items.Item(cboPer.SelectedIndex) & "%OFF】"
			End If
		End If
		' The result is truncated to an integer. For example 1000 at 15 gives
		' Int(1000*85/100)=850, and 999 at 3 gives Int(969.03)=969.
		txtMoney.Text = Int(CDbl(curTeika) * (100 - CDbl(cboPer.Items.Item(cboPer.SelectedIndex))) / 100)

        ' Remembers the percentage index, which Load and Activated restore through GetSetting.
        SaveSetting("Deli_taro", "SET", "PER", cboPer.SelectedIndex)

	End Sub
	
	Private Sub chkWari_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkWari.CheckStateChanged
		Dim wS As String
		Dim pPos As Short
		
		' Checking the box appends the current percentage and discounts from curTeika. Unchecking
		' it strips the trailing bracket group and restores the full price.
		If chkWari.CheckState = System.Windows.Forms.CheckState.Checked Then 
			txtName.Text = txtName.Text & "【" & cboPer.Items.Item(cboPer.SelectedIndex) & "%OFF】"
			txtMoney.Text = Int(CDbl(curTeika) * (100 - CDbl(cboPer.Items.Item(cboPer.SelectedIndex))) / 100)
		Else
			wS = txtName.Text
			wS = StrReverse(wS)
			
			If Strings.Left(wS, 1) = "】" Then
				wS = Strings.Right(wS, Len(wS) - 1)
				pPos = InStr(wS, "【")
				If pPos > 0 Then
					wS = Mid(wS, pPos + 1)
					txtName.Text = StrReverse(wS)
					txtMoney.Text = Int(curTeika)
				End If
			End If
		End If
		' CheckState converts to Boolean here, so the percentage list is usable only while a
		' discount is applied.
		cboPer.Enabled = chkWari.CheckState
		lblPer.Enabled = chkWari.CheckState
	End Sub
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
		Dim selPos As Short 'リスト位置（SelectedItem)
		Dim pkKey As String
		Dim ListItem As System.Windows.Forms.ListViewItem
		Dim Found As Boolean
		Dim nowSql As String
		Dim myEX As Exception
        Dim pos As Short
        If Not IsNumeric(cboNum.Text) Then
            MsgBox("数字以外は入力できません。", MsgBoxStyle.Exclamation, "不正な入力")
            cboNum.SelectionStart = 0
            cboNum.SelectionLength = 10
            cboNum.Focus()
            Exit Sub
        End If
        ' Range 1–999. Fractions such as 0.5 pass this test; cboNum_Validating is what rejects
        ' non-integers.
        If CDbl(cboNum.Text) <= 0 Or CDbl(cboNum.Text) > 999 Then
            MsgBox("1～999の範囲で入力して下さい。", MsgBoxStyle.Exclamation, "不正な入力")
            cboNum.SelectionStart = 0
            cboNum.SelectionLength = 10
            cboNum.Focus()
            Exit Sub
        End If

        If Not IsNumeric(txtMoney.Text) Then
            MsgBox("数字以外は入力できません。", MsgBoxStyle.Exclamation, "不正な入力")
            txtMoney.SelectionStart = 0
            txtMoney.SelectionLength = 10
            txtMoney.Focus()
            Exit Sub
        End If

        '名前を決定
        ListItem = New System.Windows.Forms.ListViewItem
        ' The list key is the name, plus the sub-name in full-width parentheses unless the "（なし）"
        ' entry is chosen.
        If cboSub.Text = "（なし）" Then
            pkKey = txtName.Text
        Else
            pkKey = txtName.Text & "（" & cboSub.Text & "）"
        End If
		If Me.Tag = "Add" Then
			Found = False
            ' In Add mode an existing row with the same key is merged by adding the quantities.
            ' The loop ends without merging when the key ends with "@" or the DMENU setting is 1,
            ' so such items always get a new row.
            For pos = 0 To CShort(formPreMenu.lsvMenu.items.Count - 1)
                If Strings.Right(pkKey, 1) = "@" Then
                    Exit For
                End If
                If GetSetting("Deli_taro", "SET", "DMENU", 0) = 1 Then
                    Exit For
                End If
                If pkKey = formPreMenu.lsvMenu.Items.Item(pos).Text Then
                    ListItem = formPreMenu.lsvMenu.Items.Item(pos)
                    ListItem.SubItems.Item(1).Text = CStr(CShort(ListItem.SubItems.Item(1).Text) + CShort(cboNum.Text))
                    ListItem.SubItems.Item(2).Text = Format(CDec(txtMoney.Text), "\\#,#0")
                    ' Tag layout is name, sub-name, price, quantity, item number, separated by
                    ' tabs. Activated reads fields 0–4 in exactly this order.
                    ListItem.Tag = txtName.Text & Chr(9) & cboSub.Text & Chr(9) & txtMoney.Text & Chr(9) & ListItem.SubItems.Item(1).Text & Chr(9) & lblItemNo.Text
                    ListItem.Selected = True
                    Found = True
                    Exit For
                End If
            Next
            If Found = False Then
                If formPreMenu.lsvMenu.Items.Count > 0 Then
                    '選択中ならばその１行後ろに入れる
                    Try
                        ' With no selection SelectedItems(0) throws, and the catch appends the row
                        ' at the end instead of after the selection.
                        selPos = CShort(formPreMenu.lsvMenu.SelectedItems(0).Index + 1)
                    Catch myEX
                        selPos = CShort(formPreMenu.lsvMenu.Items.Count)
                    End Try
                Else
                    selPos = 0
                End If
                ListItem = formPreMenu.lsvMenu.Items.Insert(selPos, pkKey, 4)
                ListItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, cboNum.Text))
                ListItem.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(CDec(txtMoney.Text), "\\#,0")))
                ListItem.Tag = txtName.Text & Chr(9) & cboSub.Text & Chr(9) & txtMoney.Text & Chr(9) & cboNum.Text & Chr(9) & lblItemNo.Text
            End If
		Else
			' Edit mode needs a selected item in lsvMenu and overwrites it entirely, including the
			' quantity.
			ListItem = formPreMenu.lsvMenu.SelectedItems(0)
			ListItem.Text = pkKey
			ListItem.SubItems.Item(1).Text = cboNum.Text
			ListItem.SubItems.Item(2).Text = Format(CDec(txtMoney.Text), "\\#,0")
			ListItem.Tag = txtName.Text & Chr(9) & cboSub.Text & Chr(9) & txtMoney.Text & Chr(9) & cboNum.Text & Chr(9) & lblItemNo.Text
		End If
		ListItem.Selected = True
		ListItem.EnsureVisible()
		formPreMenu.cmdDel.Enabled = True
		formPreMenu.cmdReset.Enabled = True
        formPreMenu.cmdNumChange.Enabled = True
		' btnGo is enabled on formPreMenu when that form is frmOrder, otherwise on frmOrder
		' itself.
		If formPreMenu.Name = "frmOrder" Then
            formPreMenu.btnGo.Enabled = True
        Else
            frmOrder.btnGo.Enabled = True
		End If
        formPreMenu._cmdMai_0.Enabled = True
        formPreMenu._cmdMai_1.Enabled = True
        formPreMenu.RegiKeisan()


        Found = False
        ' A sub-name typed by the user that is not in the list is saved to MenuSub, cut to 30
        ' characters and escaped through addSlashes, so it appears in the list next time.
        For pos = 0 To CShort(cboSub.Items.Count - 1)
            If cboSub.Items.Item(pos) = cboSub.Text Then
                Found = True
                Exit For
            End If
        Next
        If Not Found Then
            nowSql = "insert into MenuSub (Name) values('" & addSlashes(Strings.Left(cboSub.Text, 30)) & "')"
            sqlCom.CommandText = nowSql
            Try
                sqlCom.ExecuteNonQuery()
            Catch myEX
                Call DB_Error(myEX.Message & New StackFrame(1).GetMethod().Name)
            Finally
                pRS.Close()
            End Try
        End If

        ' IIf turns the check state into "1" or "0" for the RESET setting that Load reads back.
        SaveSetting("Deli_taro", "SET", "RESET", IIf(chkReset.CheckState, "1", "0"))
        If chkReset.CheckState = System.Windows.Forms.CheckState.Checked Then
            formPreMenu.txtMojiSearch.Text = Nothing
        End If

		Me.Close()
	End Sub
	
	
	''' <summary>
	''' Load has already run by the first activation, so these values replace the defaults it set.
	''' </summary>
	Private Sub frmMenuIn_Activated(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        Dim nowStr() As String
        Dim pPos As Short
        Dim tmp As String
        Dim strSmall As String
        Dim nowSQL As String
        Dim myEX As Exception

		' Runs on the first activation only, so the fields are not reloaded when the form
		' regains focus.
		If blnActivated Then Exit Sub
		blnActivated = True
		If Me.Tag = "Add" Then
			Me.Text = "注文品目の追加"
            cboNum.Text = CStr(1)
			cboSub.Text = "（なし）"
			txtName.Text = lblName.Text
			txtMoney.Text = lblMoney.Text
            cboPer.SelectedIndex = GetSetting("Deli_taro", "SET", "PER", "0")
            curTeika = CDec(txtMoney.Text)
		Else
			Me.Text = "注文品目の変更"
            ' Splits the Tag written by cmdOk_Click. CInt drops any fraction from the stored
            ' price.
            nowStr = Split(formPreMenu.lsvMenu.SelectedItems(0).Tag, Chr(9))
            cboNum.Text = nowStr(3)
            cboSub.Text = nowStr(1)
            txtName.Text = nowStr(0)
            txtMoney.Text = CInt(nowStr(2))
            lblItemNo.Text = nowStr(4)
            curTeika = CDec(txtMoney.Text)

			tmp = txtName.Text
			tmp = StrReverse(tmp)
			' A name ending in "OFF】" carries a discount. Its base name is used to look up the
			' list price in the Menu table's Small column. When several rows match, the last one
			' read wins; with no row, curTeika becomes 0.
			If Strings.Left(tmp, 4) = "】FFO" Then
				tmp = Strings.Right(tmp, Len(tmp) - 1)
				pPos = InStr(tmp, "【")
				If pPos > 0 Then
					tmp = Mid(tmp, pPos + 1)
					tmp = StrReverse(tmp)
					nowSQL = "select Money from Menu where Small ='" & addSlashes(tmp) & "'"
                    sqlCom.CommandText = nowSQL
                    Try
                        pRS = sqlCom.ExecuteReader
                        If pRS.HasRows Then
                            Do While pRS.Read
                                curTeika = CDec(pRS(0))
                            Loop
                        Else
                            curTeika = 0
                        End If
                    Catch myEX
                        Call DB_Error(myEX.Message & New StackFrame(1).GetMethod().Name)
                    Finally
                        pRS.Close()
                    End Try
					' Removing the base name and the brackets leaves the percentage text, for
					' example "10" from "Pizza【10%OFF】". If no list entry matches it, the index
					' set in Load stays.
					strSmall = Replace(txtName.Text, tmp, Nothing)
					strSmall = Replace(strSmall, "【", Nothing)
					strSmall = Replace(strSmall, "%OFF】", Nothing)
                    ' The suffix is removed before the percentage is selected, so
                    ' cboPer_SelectedIndexChanged only recomputes the price. Checking chkWari
                    ' afterwards fires its handler, which appends the suffix again and applies the
                    ' discount.
                    txtName.Text = tmp
                    For pPos = 0 To CShort(cboPer.Items.Count - 1)
                        If cboPer.Items.Item(pPos) = strSmall Then
                            cboPer.SelectedIndex = pPos
                            Exit For
                        End If
                    Next
                    chkWari.CheckState = System.Windows.Forms.CheckState.Checked
				End If
			End If
		End If
		
		cboNum.SelectionStart = 0
		cboNum.SelectionLength = 5
		cboNum.Focus()
	End Sub
	
	Private Sub frmMenuIn_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim myHelp As New System.Windows.Forms.HelpProvider
		Dim i As Short
        Dim myEX As Exception
		
		' Pressing F1 on the form opens the given topic in HELP_FILE_NAME.
		myHelp.HelpNamespace = HELP_FILE_NAME
		myHelp.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
		myHelp.SetShowHelp(Me, True)
		myHelp.SetHelpKeyword(Me, "310_20_cust.htm")
		
        cboNum.Items.Clear()
        For i = 1 To 10
            cboNum.Items.Add(CStr(i))
        Next i
        cboNum.Text = CStr(1)

        cboPer.Items.Clear()
        cboPer.Items.Add("3")
        cboPer.Items.Add("5")
        cboPer.Items.Add("10")
        cboPer.Items.Add("15")
        cboPer.Items.Add("20")
        cboPer.Items.Add("25")
        cboPer.Items.Add("30")
        cboPer.Items.Add("35")
        cboPer.Items.Add("40")
        cboPer.Items.Add("45")
        cboPer.Items.Add("50")
        cboPer.Items.Add("55")
        cboPer.Items.Add("60")
        cboPer.Items.Add("65")
        cboPer.Items.Add("70")
        cboPer.Items.Add("75")
        cboPer.Items.Add("80")
        cboPer.Items.Add("90")
        ' Setting SelectedIndex already fires cboPer_SelectedIndexChanged here while curTeika is
        ' still 0. Activated overwrites txtMoney afterwards.
        cboPer.SelectedIndex = GetSetting("Deli_taro", "SET", "PER", "0")

        cboSub.Items.Clear()
        ' "（なし）" is always index 0, so it is the default and is never inserted into MenuSub.
        cboSub.Items.Add("（なし）")
        strSQL = "select Name from MenuSub"
        sqlCom.CommandText = strSQL
        Try
            pRS = sqlCom.ExecuteReader
            If pRS.HasRows Then
                Do While pRS.Read
                    cboSub.Items.Add(pRS(0))
                Loop
            End If
        Catch myEX
            Call DB_Error(myEX.Message & New StackFrame(1).GetMethod().Name)
        Finally
            pRS.Close()
        End Try
        cboSub.SelectedIndex = 0

        '直接検索ではリセットチェック不可
        If GetSetting("Deli_taro", "SET", "SEARCH", "") = "0" Then
            chkReset.Visible = True
            If GetSetting("Deli_taro", "SET", "RESET", "") = "1" Then
                chkReset.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                chkReset.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
        Else
            chkReset.Visible = False
        End If

    End Sub
	
	Private Sub cboNum_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboNum.Validating
        If cboNum.Text = "" Then
            MsgBox("正の整数を入力して下さい。", MsgBoxStyle.Exclamation, "数字以外が入力されました")
            e.Cancel = True
        Else
            ' Like "*-*" rejects any text containing a minus sign, because IsNumeric accepts
            ' negatives.
            If Not IsNumeric(cboNum.Text) Or cboNum.Text Like "*-*" Then
                e.Cancel = True
                MsgBox("数字以外は入力できません。", MsgBoxStyle.Exclamation, "数字以外が入力されました")
            Else
                ' Rejects fractions such as "2.5", which differs from Int = 2. Cancelling keeps
                ' focus in cboNum.
                If cboNum.Text <> Int(cboNum.Text) Then
                    e.Cancel = True
                    MsgBox("整数を入力して下さい。", MsgBoxStyle.Exclamation, "数字以外が入力されました")
                Else
                    e.Cancel = False
                End If
            End If
        End If
	End Sub

    Private Sub frmMenuIn_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposes on close, so every use of the dialog needs a new instance.
        Me.Dispose()
    End Sub
End Class
