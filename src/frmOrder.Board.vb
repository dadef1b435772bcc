' Confirms an order, and fills and lays out the order form's menu-search areas from the database
' and from registry settings under "Deli_taro". btnGo_Click checks the discount against the
' subtotal, commits the order with Order_go and SalesData.RecData, and may print a slip. It then
' opens frmTop with the sale's key and closes this form. Re_View rebuilds the staff and requester
' lists and switches search mode by the SEARCH setting: "1" group list, "2" panel board, "3" item
' number. Every query reuses the shared sqlCom and pRS, so each reader is closed in Finally before
' the next ExecuteReader.
Option Strict Off
Option Explicit On
Partial Friend Class frmOrder
	Inherits System.Windows.Forms.Form

	Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click
		Dim intMinus(1) As Integer
		Dim strTag As String
		
		' The discount label is read with an implicit conversion, which Option Strict Off allows.
		' It holds a negative amount, so it is negated below. For example, a label of -500 against
		' a subtotal of 400 gives 500 > 400, and the order is refused.
		intMinus(0) = lblWari.Text
		'Ｗポイント
		If modDB.ShopData.S_P_Use = "1" Then
			' Converts redeemed points to yen as Point_Wari / S_Point_Back * S_En_back. For
			' example, 200 / 100 * 50 gives 100.
			intMinus(1) = CInt(modCommon.Point_Wari / ShopData.S_Point_Back * ShopData.S_En_back)
		End If
		
		If (intMinus(0) * -1) > CDec(lblSyo.Text) Then
			MsgBox("割引額が注文代金より大きいため、登録できません。" & vbCrLf & "割引額を減らして下さい。", MsgBoxStyle.Exclamation, "割引額が不適切です")
			Exit Sub
		End If
		
		' An ORDER setting that is missing or "0" commits without printing. Any other value
		' commits and then prints.
		If GetSetting("Deli_taro", "SET", "ORDER") = vbNullString Or GetSetting("Deli_taro", "SET", "ORDER") = "0" Then
			Call Order_go()
			' The tag is built from SalesData after Order_go and before RecData runs.
			strTag = SalesData.Day & SalesData.Skey
			Call SalesData.RecData()
			frmTop.MdiParent = frmMDI
			frmTop.Show()
			' The tag is set before Re_View is called on frmTop.
			frmTop.Tag = strTag
			Call frmTop.Re_View()
		Else
			
			Call Order_go()
			strTag = SalesData.Day & SalesData.Skey
			Call SalesData.RecData()
			
			' PRINTER defaults to 0 when absent. A value of 0 prints through the preview form; any
			' other value goes to the printer form.
			Select Case CDbl(GetSetting("Deli_taro", "SET", "PRINTER", CStr(0)))
				Case 0
					' NOHIN picks the slip layout: missing or "0" is Nohin, "1" is Nohin2, "2" is
					' Nohin3, and any other value is Nohin4.
					If GetSetting("Deli_taro", "SET", "NOHIN") = vbNullString Or GetSetting("Deli_taro", "SET", "NOHIN") = "0" Then
						strPrint = "Nohin"
					Else
						If GetSetting("Deli_taro", "SET", "NOHIN") = "1" Then
							strPrint = "Nohin2"
						Else
							If GetSetting("Deli_taro", "SET", "NOHIN") = "2" Then
								strPrint = "Nohin3"
							Else
								strPrint = "Nohin4"
							End If
						End If
					End If
					' もし印刷先がプレビューならば次の行を実行
					frmPreview.frmPreview_Load(sender, e)
					' The preview form's Load handler is called directly, then it prints and
					' closes, so the form is never shown.
					frmPreview.GoPrint(False)
					frmPreview.Close()
				Case Else
					' もし印刷先がプリンターならば次の行を実行
					If GetSetting("Deli_taro", "SET", "PRINT", "0") = "0" Then
						' When PRINT is "0" (the default), the printer dialog is shown modally.
						' Otherwise the form is loaded and prints directly.
						frmPrinterR.ShowDialog()
					Else
						frmPrinterR.frmPrinterR_Load(sender, e)
						frmPrinterR.Go_Print()
						frmPrinterR.Close()
					End If
			End Select
			frmTop.MdiParent = frmMDI
			frmTop.Show()
			frmTop.Tag = strTag
			Call frmTop.Re_View()
		End If
		' Both branches reach this point once frmTop is visible.
		Me.Close()
		
	End Sub
	
	Private Sub txtTel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTel.TextChanged
		' The check button can only be used when a phone number has been typed.
		If txtTel.Text = vbNullString Then
			cmdCheck.Enabled = False
		Else
			cmdCheck.Enabled = True
		End If
	End Sub
	
	''' <summary>
	''' Loads one customer into the fields. It also sets CurrentID, which Wari_view uses for its
	''' point query.
	''' </summary>
	Private Sub RecToDisp(ByVal intId As Integer)
		CustomerData.GetData(intId)
		CurrentID = intId
		With CustomerData
			txtNameKana.Text = .NameKana
			txtName.Text = .Name
			txtZip.Text = .Zip
			txtShiku.Text = .ShiKu
			txtBanchi.Text = .Banchi
			txtBuilding.Text = .Building
			' Douki is used directly as the list index.
			cboDouki.SelectedIndex = .Douki
			txtEtc.Text = .Etc
			' Point_Check runs only for a point balance of zero or more.
			If .Poi >= 0 Then
				Call Point_Check()
			End If
			lblPoint.Text = .Poi
			If .Kake = 1 Then
				chkKake.CheckState = System.Windows.Forms.CheckState.Checked
			Else
				chkKake.CheckState = System.Windows.Forms.CheckState.Unchecked
			End If
			' The checkbox is the inverse of PoiOut: a PoiOut of 1 leaves it unchecked.
			If .PoiOut = 1 Then
				chkPoi.CheckState = System.Windows.Forms.CheckState.Unchecked
			Else
				chkPoi.CheckState = System.Windows.Forms.CheckState.Checked
			End If
		End With
		
	End Sub
	
	Private Sub cmdRireki_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRireki.Click
		' The button is disabled before the modal dialog opens. Re_View sets it again from
		' CtiData.Use.
		cmdRireki.Enabled = False
		frmTelIn.ShowDialog()
	End Sub
	
	Public Sub Re_View()
		Dim i As Short
		Dim itmX As System.Windows.Forms.ListViewItem
		Dim j As Short
		Dim strGroup As String
		Dim strData As String
		Dim strFor As String
		
		' All CTI controls are enabled unless CtiData.Use is "0".
		If CtiData.Use = "0" Then
			cmdCTI.Enabled = False
			cmdTel.Enabled = False
			cmdRireki.Enabled = False
			lblRireki.Enabled = False
		Else
			cmdCTI.Enabled = True
			cmdTel.Enabled = True
			cmdRireki.Enabled = True
			lblRireki.Enabled = True
		End If
		
		If Frame3.Enabled = True Then
			Call txtMojiSearch_TextChanged(txtMojiSearch, New System.EventArgs())
		End If
		strData = "SELECT Name from Staff"
		sqlCom.CommandText = strData
		cboStaff.Items.Clear()
		Try
			'recodeset 実行
			pRS = sqlCom.ExecuteReader
			If pRS.HasRows Then
				While pRS.Read
					' Selects the staff name saved under STAFF/NAME. If several rows match, the
					' last one stays selected.
					j = cboStaff.Items.Add(pRS.Item(0))
					If GetSetting("Deli_taro", "STAFF", "NAME") = pRS.Item(0) Then
						cboStaff.SelectedIndex = j
					End If
				End While
			End If
		Catch ex As Exception
			' StackFrame(1) names the method that called this one, not this method itself.
			modDB.DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
		Finally
			'後始末
			pRS.Close()
		End Try
		
		'依頼者
		cboSitei.Items.Clear()
		' The "none" entry always comes first, so database names start at index 1.
		cboSitei.Items.Add("（なし）")
		strData = "SELECT Name from Sitei"
		sqlCom.CommandText = strData
		Try
			'recodeset 実行
			pRS = sqlCom.ExecuteReader
			If pRS.HasRows Then
				While pRS.Read
					cboSitei.Items.Add(pRS.Item("Name"))
				End While
			End If
		Catch ex As Exception
			modDB.DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
		Finally
			'後始末
			pRS.Close()
		End Try
		
		' Restores the saved requester text after the list is rebuilt.
		cboSitei.Text = strSiteiSet
		
		
		If GetSetting("Deli_taro", "SET", "ORDER") = vbNullString Or GetSetting("Deli_taro", "SET", "ORDER") = "0" Then
			btnGo.Text = "注文確定"
		Else
			' The caption shows whether confirming will also print, using the same ORDER test as
			' btnGo_Click.
			btnGo.Text = "注文確定" & vbCrLf & "＆印刷"
		End If
		
		strGroup = vbNullString
		
		'商品検索の時、
		If GetSetting("Deli_taro", "SET", "SEARCH") = "1" And Frame3.Enabled = True Then
			
			lsvGroup.Items.Clear()
			
			strData = "SELECT Big from Menu"
			sqlCom.CommandText = strData
			Try
				'recodeset 実行
				pRS = sqlCom.ExecuteReader
				If pRS.HasRows Then
					While pRS.Read
						' Each row is compared only with the previous group name. Equal adjacent
						' rows collapse, so A,A,B,A lists A,B,A. Empty names are skipped.
						If pRS.Item(0) <> strGroup And pRS.Item(0) <> Nothing Then
							itmX = lsvGroup.Items.Add(pRS.Item(0), 2)
							strGroup = pRS.Item(0)
						End If
					End While
				End If
			Catch ex As Exception
				modDB.DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
			Finally
				'後始末
				pRS.Close()
			End Try
			If lsvGroup.Items.Count > 0 Then
				' Reselects the group remembered in shtGroup. lsvGroup_Click then refills the item
				' list for it.
				lsvGroup.Items.Item(shtGroup).Selected = True
			End If
			Call lsvGroup_Click(lsvGroup, New System.EventArgs())
		End If
		
		' In item-number mode, focus goes to the number box when ordering is enabled.
		If GetSetting("Deli_taro", "SET", "SEARCH") = "3" And Frame3.Enabled = True Then
			txtItemNo.Focus()
		End If
		
		If GetSetting("Deli_taro", "SET", "SEARCH") = "2" Then
			' パネルのメニュータブ
			strData = "SELECT * from MenuB_P"
			sqlCom.CommandText = strData
			Try
				'recodeset 実行
				pRS = sqlCom.ExecuteReader
				If pRS.HasRows Then
					While pRS.Read
						' Columns Title1 to Title10 name the first ten tabs, and a null gives a
						' blank caption. If several rows come back, the last one wins.
						For i = 1 To 10
							strFor = "Title" & i
							If Not IsDBNull(pRS.Item(strFor)) Then
								tabM.TabPages.Item(i - 1).Text = pRS.Item(strFor)
							Else
								tabM.TabPages.Item(i - 1).Text = vbNullString
							End If
						Next 
					End While
				End If
			Catch ex As Exception
				modDB.DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
			Finally
				'後始末
				pRS.Close()
			End Try
			' PANEL_GYO "0" means one row of tabs, with the board at 28 and the tab strip 27 high.
			' Otherwise there are two rows, at 48 and 47. vsbMain_Change uses the same offsets.
			If GetSetting("Deli_taro", "SET", "PANEL_GYO", "0") = "0" Then
				tabM.Multiline = False
				picDraw.Top = 28
				tabM.Height = 27
			Else
				tabM.Multiline = True
				picDraw.Top = 48
				tabM.Height = 47
			End If
			' Each tab is a fifth of the strip width less 3. For example, a 500-wide strip gives
			' 97.
			tabM.ItemSize = New System.Drawing.Size(CInt((tabM.Width / 5) - 3), 20)
			
			' Borad_set sizes the scroll area before Panel_View fills the buttons.
			Call Borad_set()
			
			Call Panel_View()
		End If
		
		
		
		Call Wari_view()
		' Point controls are shown only when the shop uses points.
		If modDB.ShopData.S_P_Use = "1" Then
			_lbl2_8.Visible = True
			lblPoint.Visible = True
			chkPoi.Enabled = True
		Else
			_lbl2_8.Visible = False
			lblPoint.Visible = False
			chkPoi.Enabled = False
		End If
		
		Call RegiKeisan()
	End Sub
	Private Sub lsvGroup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvGroup.Click
		Dim i As Short
		Dim itmX As System.Windows.Forms.ListViewItem
		Dim j As Short
		Dim strData As String
		
		' Marks the selected group with image 3 and the others with image 2. shtGroup keeps the
		' selected index, so with no selection the previous group is reloaded.
		j = lsvGroup.Items.Count
		If j > 0 Then
			For i = 0 To j - 1
				If lsvGroup.Items.Item(i).Selected = True Then
					lsvGroup.Items.Item(i).ImageIndex = 3
					shtGroup = i
				Else
					lsvGroup.Items.Item(i).ImageIndex = 2
				End If
			Next 
		Else
			Exit Sub
		End If
		
		lsvPick.Items.Clear()
		
		' The group name is passed through addSlashes before it is placed in the SQL text. Rows
		' with an empty Small name are excluded.
		strData = "select * from Menu where (Big = '" & addSlashes((lsvGroup.Items.Item(shtGroup).Text)) & "')and(Small != '')"
		sqlCom.CommandText = strData
		Try
			'recodeset 実行
			pRS = sqlCom.ExecuteReader
			If pRS.HasRows Then
				While pRS.Read
					
					itmX = lsvPick.Items.Add(pRS.Item("Small"), 4)
					itmX.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, pRS.Item("Kana")))
					' A price of 1200 is shown as "\1,200", because the escaped backslash prints
					' as a literal.
					itmX.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(pRS.Item("Money"), "\\###,##0")))
					
					' The Tag keeps the ItemNo for the selected row.
					itmX.Tag = pRS.Item("ItemNo")
				End While
			End If
		Catch ex As Exception
			modDB.DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
		Finally
			'後始末
			pRS.Close()
		End Try
		
		
		
		If lsvPick.Items.Count > 0 Then
			cmdAdd.Enabled = True
		Else
			cmdAdd.Enabled = False
		End If
	End Sub
	
	
	Private Sub cbo5g_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo5g.SelectedIndexChanged
		'商品検索の時
		lsvPick.Items.Clear()
		
		' Index 1 is group search, 2 is the panel board and 3 is item number. Anything else,
		' including no selection, shows pic50.
		If cbo5g.SelectedIndex = 1 Then
			lsvPick.Visible = True
			pic50.Visible = False
			picGroup.Visible = True
			picFrame.Visible = False
			fraNo.Visible = False
			' SEARCH is saved before Re_View and the resize run, because both read it back.
			SaveSetting("Deli_taro", "SET", "SEARCH", "1")
			
		ElseIf cbo5g.SelectedIndex = 2 Then
			lsvPick.Visible = False
			pic50.Visible = False
			picGroup.Visible = False
			picFrame.Visible = True
			fraNo.Visible = False
			cmdAdd.Enabled = False
			SaveSetting("Deli_taro", "SET", "SEARCH", "2")
		ElseIf cbo5g.SelectedIndex = 3 Then
			lsvPick.Visible = False
			pic50.Visible = False
			picGroup.Visible = False
			picFrame.Visible = False
			fraNo.Visible = True
			cmdAdd.Enabled = False
			SaveSetting("Deli_taro", "SET", "SEARCH", "3")
		Else
			lsvPick.Visible = True
			pic50.Visible = True
			picGroup.Visible = False
			picFrame.Visible = False
			fraNo.Visible = False
			SaveSetting("Deli_taro", "SET", "SEARCH", "0")
		End If
		
		Call Re_View()
		Call frmOrder_Resize(Me, New System.EventArgs())
	End Sub
	
	' フォームのリサイズイベント
	Private Sub frmOrder_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
		' Layout errors, such as negative heights on a very small window, are ignored.
		On Error Resume Next
		'フレームの高さを設定
		'注文入力フレーム
		Frame3.Height = Me.ClientRectangle.Height - 186
		'pic50の表示形態を設定
		'商品検索の時、
		If GetSetting("Deli_taro", "SET", "SEARCH") = "1" Then
			'グループボタンのピクチャボックスの位置を設定
			'選択商品一覧の高さを設定
			lsvPick.Height = Frame3.Height - picGroup.Height - 26
			' In group mode, picGroup sits under the item list. Otherwise pic50 takes that place.
			picGroup.Top = lsvPick.Top + lsvPick.Height + 6
		Else
			'選択商品一覧の高さを設定
			lsvPick.Height = Frame3.Height - pic50.Height - 26
			pic50.Top = lsvPick.Top + lsvPick.Height + 8
		End If
		'メニュー一覧の高さを設定
		lsvMenu.Height = Frame3.Height - picLeft.Height - 26
		'プライスキーのピクチャボックスの位置を設定
		picLeft.Top = lsvMenu.Top + lsvMenu.Height + 8
		Call Borad_set()
	End Sub
	
	''' <summary>
	''' Sizes the board viewport and its scrollbar to the current frame height.
	''' </summary>
	Private Sub Borad_set()
		
		If tabM.SelectedIndex = 0 Then
		Else
			' Returns the tab strip to the panel last loaded by Panel_View, unless the first tab
			' is selected.
			tabM.SelectedIndex = shtPanelNo - 1
		End If
		
		picFrame.Top = 16
		picFrame.Left = 8
		
		picFrame.Height = Frame3.Height - 21
		picDraw.Left = 0
		
		vsbMain.SmallChange = 20
		
		On Error Resume Next
		' The board narrows to make room for the scrollbar only when it is taller than the frame.
		If picDraw.Height > picFrame.Height Then
			picDraw.Width = picFrame.Width - vsbMain.Width - 3
		Else
			picDraw.Width = picFrame.ClientRectangle.Width
		End If
		
		Dim sngLargeChange As Short
		' After both steps, Maximum - LargeChange + 1 equals picDraw.Height - picFrame.Height +
		' 25, and LargeChange becomes the frame height. For example, a board of 1000 in a frame of
		' 400 scrolls from 0 to 625.
		vsbMain.Maximum = picDraw.Height - picFrame.Height + 25 + vsbMain.LargeChange - 1
		sngLargeChange = CShort(picFrame.Height)
		vsbMain.Maximum = vsbMain.Maximum + sngLargeChange - vsbMain.LargeChange
		vsbMain.LargeChange = sngLargeChange
		' The bar shows only when that scroll range is positive.
		vsbMain.Visible = IIf(vsbMain.Maximum - vsbMain.LargeChange + 1 > 0, True, False)
		
		If GetSetting("Deli_taro", "SET", "PANEL_GYO", "0") = "0" Then
			' These offsets keep the bar below the tab strip for one or two rows of tabs.
			vsbMain.Top = 27
			vsbMain.Height = picFrame.Height - 31
		Else
			vsbMain.Top = 47
			vsbMain.Height = picFrame.Height - 51
		End If
		vsbMain.Left = picDraw.Width
		
	End Sub
	
	Private Sub vsbMain_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles vsbMain.Scroll
		' The board moves only when a scroll ends, not while the thumb is dragged.
		Select Case e.Type
			Case System.Windows.Forms.ScrollEventType.EndScroll
				Call vsbMain_Change(e.NewValue)
		End Select
	End Sub
	
	Private Sub vsbMain_Change(ByVal newScrollValue As Integer)
		If GetSetting("Deli_taro", "SET", "PANEL_GYO", "0") = "0" Then
			' Scrolling by 100 with one tab row puts the board's top at -72.
			picDraw.Top = -newScrollValue + 28
		Else
			picDraw.Top = -newScrollValue + 28 + 20
		End If
	End Sub
	
	
	'パネル（商品選択ボード）の表示
	Public Sub Panel_View()
		' Tab index 1 gives shtNo 2, which loads MenuB IDs 121 to 240 into buttons 1 to 120 in ID
		' order.
		Dim i As Short
		Dim strData As String
		Dim shtNo As Short
		
		shtNo = tabM.SelectedIndex + 1
		
		strData = "SELECT Name,Caption,Color,ItemNo from MenuB where ID > " & CStr((shtNo - 1) * 120) & " and ID <= " & CStr(shtNo * 120) & " ORDER BY ID"
		sqlCom.CommandText = strData
		Try
			'recodeset 実行
			pRS = sqlCom.ExecuteReader
			If pRS.HasRows Then
				i = 1
				While pRS.Read
					' A Name of "00000" marks an empty slot. The button is hidden and its item
					' number is cleared.
					If pRS.Item("Name") = "00000" Then
						'№00000の処理
						_cmdMenu(i).Text = vbNullString
						_cmdMenu(i).Visible = False
						strBoardItemNo(i) = vbNullString
					Else
						_cmdMenu(i).Text = pRS.Item("Caption")
						_cmdMenu(i).Enabled = Frame3.Enabled
						_cmdMenu(i).Visible = True
						strBoardItemNo(i) = pRS.Item("ItemNo")
						' A null or zero Color uses the system color for OLE value &H8000000F. A
						' color that cannot be converted leaves the previous BackColor in place.
						If IsDBNull(pRS.Item("Color")) OrElse pRS.Item("Color") = 0 Then
							_cmdMenu(i).BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
						Else
							Try
								_cmdMenu(i).BackColor = System.Drawing.ColorTranslator.FromOle(CInt(pRS.Item("Color")))
							Catch ex As Exception
							End Try
						End If
					End If
					i = i + 1
					' Reading stops after 120 rows. If fewer rows come back, the later buttons
					' keep their earlier state.
					If i > 120 Then
						Exit While
					End If
				End While
			Else
				For i = 1 To 120
					_cmdMenu(i).Visible = False
				Next 
			End If
		Catch ex As Exception
			modDB.DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
		Finally
			'後始末
			pRS.Close()
		End Try
		
		' Buttons form 24 rows of five, indexed 5(i-1)+1 to 5(i-1)+5. BOARD "0" narrows buttons 2
		' and 3 and shows buttons 4 and 5 when they have captions. Otherwise buttons 2 and 3 are
		' widened and 4 and 5 are hidden.
		If GetSetting("Deli_taro", "SET", "BOARD", "0") = "0" Then
			'三列表示
			For i = 1 To 24
				_cmdMenu(5 * (i - 1) + 2).Width = 44
				_cmdMenu(5 * (i - 1) + 3).Width = 44
				_cmdMenu(5 * (i - 1) + 3).Left = 132
				
				If _cmdMenu(5 * (i - 1) + 4).Text <> vbNullString Then
					_cmdMenu(5 * (i - 1) + 4).Visible = True
				End If
				
				If _cmdMenu(5 * (i - 1) + 5).Text <> vbNullString Then
					_cmdMenu(5 * (i - 1) + 5).Visible = True
				End If
			Next 
		Else
			'二列表示
			For i = 1 To 24
				_cmdMenu(5 * (i - 1) + 2).Width = 82
				_cmdMenu(5 * (i - 1) + 3).Width = 82
				_cmdMenu(5 * (i - 1) + 3).Left = 171
				
				_cmdMenu(5 * (i - 1) + 4).Visible = False
				_cmdMenu(5 * (i - 1) + 5).Visible = False
			Next 
		End If
		
		' Each panel load scrolls back to the top. shtPanelNo records the panel for Borad_set.
		vsbMain.Value = 0
		Call vsbMain_Change(0)
		shtPanelNo = shtNo
	End Sub
	
	Public Sub Wari_view()
		Dim intPointNow As Integer
		Dim strShopData(1) As String
		Dim strData As String
		
		
		' The point button is checked only when the order has lines. Otherwise it stays disabled.
		If lsvMenu.Items.Count > 0 Then
			'Ｗポイント
			'現在のポイントを取得
			strData = "select Poi from Cust where ID = " & CurrentID
			sqlCom.CommandText = strData
			Try
				'recodeset 実行
				pRS = sqlCom.ExecuteReader
				If pRS.HasRows Then
					While pRS.Read
						' If no customer row is found, the balance stays 0.
						intPointNow = pRS.Item(0)
					End While
				End If
			Catch ex As Exception
				modDB.DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
			Finally
				'後始末
				pRS.Close()
			End Try
			
			strShopData(0) = ShopData.S_P_Use
			strShopData(1) = ShopData.S_Point_Back
			' Points can be redeemed when the balance reaches S_Point_Back and the shop uses
			' points. For example, 150 points against a threshold of 100 enables the button.
			If intPointNow >= CInt(strShopData(1)) And strShopData(0) = "1" Then
				'現在のポイントが、交換可能ポイント以上だったら（かつ、Ｗ使用なら）
				cmdPoi.Enabled = True
			Else
				cmdPoi.Enabled = False
			End If
			
		Else
			cmdPoi.Enabled = False
			
		End If
		
	End Sub
End Class
