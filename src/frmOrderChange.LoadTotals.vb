' Prepares the order-change form and computes its running totals. The load handler copies the
' current sale out of SalesData into lsvMenu and the labels, and fills the staff and designation
' combos from the Staff and Sitei tables. It also restores the time, discount, point and check-box
' state, and then calls RegiKeisan. RegiKeisan takes nothing from SalesData except WariPar. It
' reads the quantity and price subitems of lsvMenu and the discount text in _lblKei_10, so those
' must be filled before it runs. From them it derives the item count, subtotal, discount, tax,
' total and a change hint.
Option Strict Off
Option Explicit On
Partial Friend Class frmOrderChange
	Inherits System.Windows.Forms.Form
	
	
	Private Sub frmOrderChange_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		'--------------------------------------------------------------------
		'機能      : フォームロード時の初期処理を行う
		'--------------------------------------------------------------------
		Dim strOrderNo As String
		
		Dim i As Short
		Dim lstMENU As ListViewItem
		Dim strMenuSub As String
		
		' Gives the form an F1 help topic in HELP_FILE_NAME.
		Dim HelpProvider As New HelpProvider
		HelpProvider.HelpNamespace = HELP_FILE_NAME
		HelpProvider.SetHelpNavigator(Me, HelpNavigator.Topic)
		HelpProvider.SetShowHelp(Me, True)
		HelpProvider.SetHelpKeyword(Me, "310_30_change.htm")
		
		'リスト並びかえ用クラス生成
        AddHandler lsvPick.ColumnClick, AddressOf lsvpick_ColumnClick
		' All three lsvPick columns compare as strings. The sorter is attached once here and
		' reused by the column-click handler.
		listViewItemSorter = New ListViewItemComparer
		With listViewItemSorter
            .ColumnModes = New ListViewItemComparer.ComparerMode() {ListViewItemComparer.ComparerMode.String, ListViewItemComparer.ComparerMode.String, ListViewItemComparer.ComparerMode.String}
		End With
		lsvPick.ListViewItemSorter = listViewItemSorter
		
		'リストビュー並べ替え
        If GetSetting("Deli_taro", "SET", "SORT", 0) = 1 Then
            If GetSetting("Deli_taro", "SET", "SORT_VALUE", 0) = 0 Then
                lsvMenu.Sorting = SortOrder.Ascending
            Else
                lsvMenu.Sorting = SortOrder.Descending
            End If
            lsvMenu.Sort()
        End If
		
		' Indices 0 to 165 are padded with _cmd50_177 so that each _cmd50_N added afterwards sits
		' at list index N, for example _cmd50_166 at index 166.
		_cmd50.Clear()
		For i = 0 To 165
            _cmd50.Add(_cmd50_177)
        Next i
        _cmd50.Add(_cmd50_166)
        _cmd50.Add(_cmd50_167)
        _cmd50.Add(_cmd50_168)
        _cmd50.Add(_cmd50_169)
        _cmd50.Add(_cmd50_170)
        _cmd50.Add(_cmd50_171)
        _cmd50.Add(_cmd50_172)
        _cmd50.Add(_cmd50_173)
        _cmd50.Add(_cmd50_174)
        _cmd50.Add(_cmd50_175)
        _cmd50.Add(_cmd50_176)
        _cmd50.Add(_cmd50_177)
        _cmd50.Add(_cmd50_178)
        _cmd50.Add(_cmd50_179)
        _cmd50.Add(_cmd50_180)
        _cmd50.Add(_cmd50_181)
        _cmd50.Add(_cmd50_182)
        _cmd50.Add(_cmd50_183)
        _cmd50.Add(_cmd50_184)
        _cmd50.Add(_cmd50_185)
        _cmd50.Add(_cmd50_186)
        _cmd50.Add(_cmd50_187)
        _cmd50.Add(_cmd50_188)
        _cmd50.Add(_cmd50_189)
        _cmd50.Add(_cmd50_190)
        _cmd50.Add(_cmd50_191)
        _cmd50.Add(_cmd50_192)
        _cmd50.Add(_cmd50_193)
        _cmd50.Add(_cmd50_194)
        _cmd50.Add(_cmd50_195)
        _cmd50.Add(_cmd50_196)
        _cmd50.Add(_cmd50_197)
        _cmd50.Add(_cmd50_198)
        _cmd50.Add(_cmd50_199)
        _cmd50.Add(_cmd50_200)
        _cmd50.Add(_cmd50_201)
        _cmd50.Add(_cmd50_202)
        _cmd50.Add(_cmd50_203)
        _cmd50.Add(_cmd50_204)
        _cmd50.Add(_cmd50_205)
        _cmd50.Add(_cmd50_206)
        _cmd50.Add(_cmd50_207)
        _cmd50.Add(_cmd50_208)
        _cmd50.Add(_cmd50_209)
        _cmd50.Add(_cmd50_210)
        _cmd50.Add(_cmd50_211)
        _cmd50.Add(_cmd50_212)
        _cmd50.Add(_cmd50_213)
        _cmd50.Add(_cmd50_214)
        _cmd50.Add(_cmd50_215)
        _cmd50.Add(_cmd50_216)
        _cmd50.Add(_cmd50_217)
        _cmd50.Add(_cmd50_218)
        _cmd50.Add(_cmd50_219)
        _cmd50.Add(_cmd50_220)
        _cmd50.Add(_cmd50_221)
        _cmd50.Add(_cmd50_222)
        _cmd50.Add(_cmd50_223)
		
		' _cmdMenu_1 is added twice, so _cmdMenu_1 also fills index 0 and each _cmdMenu_N lands at
		' index N.
		_cmdMenu.Clear()
        _cmdMenu.Add(_cmdMenu_1) '予備
        _cmdMenu.Add(_cmdMenu_1) '予備
        _cmdMenu.Add(_cmdMenu_2)
        _cmdMenu.Add(_cmdMenu_3)
        _cmdMenu.Add(_cmdMenu_4)
        _cmdMenu.Add(_cmdMenu_5)
        _cmdMenu.Add(_cmdMenu_6)
        _cmdMenu.Add(_cmdMenu_7)
        _cmdMenu.Add(_cmdMenu_8)
        _cmdMenu.Add(_cmdMenu_9)
        _cmdMenu.Add(_cmdMenu_10)
        _cmdMenu.Add(_cmdMenu_11)
        _cmdMenu.Add(_cmdMenu_12)
        _cmdMenu.Add(_cmdMenu_13)
        _cmdMenu.Add(_cmdMenu_14)
        _cmdMenu.Add(_cmdMenu_15)
        _cmdMenu.Add(_cmdMenu_16)
        _cmdMenu.Add(_cmdMenu_17)
        _cmdMenu.Add(_cmdMenu_18)
        _cmdMenu.Add(_cmdMenu_19)
        _cmdMenu.Add(_cmdMenu_20)
        _cmdMenu.Add(_cmdMenu_21)
        _cmdMenu.Add(_cmdMenu_22)
        _cmdMenu.Add(_cmdMenu_23)
        _cmdMenu.Add(_cmdMenu_24)
        _cmdMenu.Add(_cmdMenu_25)
        _cmdMenu.Add(_cmdMenu_26)
        _cmdMenu.Add(_cmdMenu_27)
        _cmdMenu.Add(_cmdMenu_28)
        _cmdMenu.Add(_cmdMenu_29)
        _cmdMenu.Add(_cmdMenu_30)
        _cmdMenu.Add(_cmdMenu_31)
        _cmdMenu.Add(_cmdMenu_32)
        _cmdMenu.Add(_cmdMenu_33)
        _cmdMenu.Add(_cmdMenu_34)
        _cmdMenu.Add(_cmdMenu_35)
        _cmdMenu.Add(_cmdMenu_36)
        _cmdMenu.Add(_cmdMenu_37)
        _cmdMenu.Add(_cmdMenu_38)
        _cmdMenu.Add(_cmdMenu_39)
        _cmdMenu.Add(_cmdMenu_40)
        _cmdMenu.Add(_cmdMenu_41)
        _cmdMenu.Add(_cmdMenu_42)
        _cmdMenu.Add(_cmdMenu_43)
        _cmdMenu.Add(_cmdMenu_44)
        _cmdMenu.Add(_cmdMenu_45)
        _cmdMenu.Add(_cmdMenu_46)
        _cmdMenu.Add(_cmdMenu_47)
        _cmdMenu.Add(_cmdMenu_48)
        _cmdMenu.Add(_cmdMenu_49)
        _cmdMenu.Add(_cmdMenu_50)
        _cmdMenu.Add(_cmdMenu_51)
        _cmdMenu.Add(_cmdMenu_52)
        _cmdMenu.Add(_cmdMenu_53)
        _cmdMenu.Add(_cmdMenu_54)
        _cmdMenu.Add(_cmdMenu_55)
        _cmdMenu.Add(_cmdMenu_56)
        _cmdMenu.Add(_cmdMenu_57)
        _cmdMenu.Add(_cmdMenu_58)
        _cmdMenu.Add(_cmdMenu_59)
        _cmdMenu.Add(_cmdMenu_60)
        _cmdMenu.Add(_cmdMenu_61)
        _cmdMenu.Add(_cmdMenu_62)
        _cmdMenu.Add(_cmdMenu_63)
        _cmdMenu.Add(_cmdMenu_64)
        _cmdMenu.Add(_cmdMenu_65)
        _cmdMenu.Add(_cmdMenu_66)
        _cmdMenu.Add(_cmdMenu_67)
        _cmdMenu.Add(_cmdMenu_68)
        _cmdMenu.Add(_cmdMenu_69)
        _cmdMenu.Add(_cmdMenu_70)
        _cmdMenu.Add(_cmdMenu_71)
        _cmdMenu.Add(_cmdMenu_72)
        _cmdMenu.Add(_cmdMenu_73)
        _cmdMenu.Add(_cmdMenu_74)
        _cmdMenu.Add(_cmdMenu_75)
        _cmdMenu.Add(_cmdMenu_76)
        _cmdMenu.Add(_cmdMenu_77)
        _cmdMenu.Add(_cmdMenu_78)
        _cmdMenu.Add(_cmdMenu_79)
        _cmdMenu.Add(_cmdMenu_80)
        _cmdMenu.Add(_cmdMenu_81)
        _cmdMenu.Add(_cmdMenu_82)
        _cmdMenu.Add(_cmdMenu_83)
        _cmdMenu.Add(_cmdMenu_84)
        _cmdMenu.Add(_cmdMenu_85)
        _cmdMenu.Add(_cmdMenu_86)
        _cmdMenu.Add(_cmdMenu_87)
        _cmdMenu.Add(_cmdMenu_88)
        _cmdMenu.Add(_cmdMenu_89)
        _cmdMenu.Add(_cmdMenu_90)
        _cmdMenu.Add(_cmdMenu_91)
        _cmdMenu.Add(_cmdMenu_92)
        _cmdMenu.Add(_cmdMenu_93)
        _cmdMenu.Add(_cmdMenu_94)
        _cmdMenu.Add(_cmdMenu_95)
        _cmdMenu.Add(_cmdMenu_96)
        _cmdMenu.Add(_cmdMenu_97)
        _cmdMenu.Add(_cmdMenu_98)
        _cmdMenu.Add(_cmdMenu_99)
        _cmdMenu.Add(_cmdMenu_100)
        _cmdMenu.Add(_cmdMenu_101)
        _cmdMenu.Add(_cmdMenu_102)
        _cmdMenu.Add(_cmdMenu_103)
        _cmdMenu.Add(_cmdMenu_104)
        _cmdMenu.Add(_cmdMenu_105)
        _cmdMenu.Add(_cmdMenu_106)
        _cmdMenu.Add(_cmdMenu_107)
        _cmdMenu.Add(_cmdMenu_108)
        _cmdMenu.Add(_cmdMenu_109)
        _cmdMenu.Add(_cmdMenu_110)
        _cmdMenu.Add(_cmdMenu_111)
        _cmdMenu.Add(_cmdMenu_112)
        _cmdMenu.Add(_cmdMenu_113)
        _cmdMenu.Add(_cmdMenu_114)
        _cmdMenu.Add(_cmdMenu_115)
        _cmdMenu.Add(_cmdMenu_116)
        _cmdMenu.Add(_cmdMenu_117)
        _cmdMenu.Add(_cmdMenu_118)
        _cmdMenu.Add(_cmdMenu_119)
        _cmdMenu.Add(_cmdMenu_120)

		' All three conditions are evaluated, because And does not short-circuit. The point
		' routines run only when the shop uses points, the customer's points are not negative and
		' the sale has its point flag set.
		If ShopData.S_P_Use = CStr("1") And CustomerData.Poi >= 0 And SalesData.Poi Then
			Point_Wari_Clear()
			Point_Del()
		End If


        ' A missing setting comes back as "", which equals Nothing in a VB string comparison.
        ' Storing "0" ensures the search-mode read at 358 finds a value.
        If GetSetting("Deli_taro", "SET", "SEARCH", "") = Nothing Then
            SaveSetting("Deli_taro", "SET", "SEARCH", "0")
        End If

        If GetSetting("Deli_taro", "SET", "HAITATSU", "") = Nothing Then
            txtHai.Text = "0"
        Else
            txtHai.Text = GetSetting("Deli_taro", "SET", "HAITATSU", "")
        End If

		lsvMenu.Items.Clear()
		' SalesData arrays are read from index 1, up to 50 lines, stopping at the first empty
		' Goods entry. The sub-menu "（なし）" means none. Otherwise it is appended in parentheses, so
		' goods X with sub Y shows as "X（Y）".
		For i = 1 To 50
			strOrderNo = CStr(SalesData.Goods(i))
			If strOrderNo = "" Then Exit For
			If SalesData.MenuSub(i) = "（なし）" Then
				strMenuSub = Nothing
			Else
				strMenuSub = "（" & CStr(SalesData.MenuSub(i)) & "）"
			End If
            lstMENU = lsvMenu.Items.Add(strOrderNo & strMenuSub, 4)
			' Subitem 1 holds the quantity and subitem 2 the price. RegiKeisan reads these two
			' columns back to rebuild the totals.
			lstMENU.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, CStr(SalesData.Num(i))))
			lstMENU.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(SalesData.Money(i), "\\#,0")))
			' The Tag keeps the raw line as tab-separated values: name, sub-menu, price, quantity,
			' item number.
			lstMENU.Tag = strOrderNo & vbTab & SalesData.MenuSub(i) & vbTab & CStr(SalesData.Money(i)) & vbTab & CStr(SalesData.Num(i)) & vbTab & SalesData.ItemNo(i)
		Next 
		lsvMenu.Items.Item(0).Selected = True
		
		' スタッフコンボボックス設定
		strSQL = "SELECT Name from Staff"
		sqlCom.CommandText = strSQL
		cboStaff.Items.Clear()
        Try
            pRS = sqlCom.ExecuteReader()
            If pRS.HasRows Then
                Do Until Not pRS.Read
                    ' Each staff name is added in reader order. The one equal to
                    ' SalesData.StaffOrder becomes selected, and if several names match, the last
                    ' one wins.
                    Dim serial As Short = cboStaff.Items.Add(pRS.Item(0))
                    If SalesData.StaffOrder = pRS(0) Then cboStaff.SelectedIndex = serial
                Loop
            End If
        Catch EX As Exception
            ' The message is tagged with the name of the method that called this handler, taken
            ' from stack frame 1.
            DB_Error(EX.Message & New StackFrame(1).GetMethod.Name)
        Finally
            pRS.Close()
        End Try
		
		' 指定コンボボックス設定
		cboSitei.Items.Clear()
		' "（なし）" goes in first, at index 0, as the no-designation choice. Setting cboSitei.Text
		' afterwards selects the sale's stored value.
		cboSitei.Items.Add("（なし）")
		strSQL = "SELECT Name from Sitei"
		sqlCom.CommandText = strSQL
        Try
            pRS = sqlCom.ExecuteReader()
            If pRS.HasRows Then
                Do Until Not pRS.Read
                    cboSitei.Items.Add(pRS("Name"))
                Loop
            End If
        Catch EX As Exception
            DB_Error(EX.Message & New StackFrame(1).GetMethod.Name)
        Finally
            pRS.Close()
        End Try

		cboSitei.Text = SalesData.Sitei
		'時刻設定
		If SalesData.YoTime = #12/31/1899# Then
			chkTime.CheckState = System.Windows.Forms.CheckState.Unchecked
			dtpTime.Value = DateTime.Parse(Now)
			dtpTime.Enabled = False
			cmdFun.Enabled = False
		Else
			chkTime.CheckState = System.Windows.Forms.CheckState.Checked
			dtpTime.Value = CDate(SalesData.YoTime)
			dtpTime.Enabled = True
			cmdFun.Enabled = True
		End If
		
		'割引設定
		If SalesData.WariPar > 0 Then
			_lblKei_10.Text = "-" & SalesData.WariPar & "%"
		ElseIf SalesData.Wari >= 0 Then 
			_lblKei_10.Text = Nothing
		Else
			_lblKei_10.Text = CStr(SalesData.Wari)
		End If
		
		If SalesData.WariPo >= 0 Then
			_lblPoi_0.Text = Nothing
			_lblPoi_1.Text = Nothing
		Else
			_lblPoi_0.Text = CStr(SalesData.WariPo)
			' The point label converts the point discount at S_Point_Back points per S_En_back
			' yen. For example, WariPo -300 with 100 and 1 gives "-3P".
			_lblPoi_1.Text = CStr(CDbl(SalesData.WariPo / CDbl(ShopData.S_En_back)) * CDbl(ShopData.S_Point_Back)) & "P"
		End If
		
		' These buttons are only switched on here. With an empty list they keep whatever state the
		' designer gave them.
		If lsvMenu.Items.Count > 0 Then
			cmdDel.Enabled = True
			cmdReset.Enabled = True
			cmdNumChange.Enabled = True
			cmdGo.Enabled = True
			_cmdMai_0.Enabled = True
			_cmdMai_1.Enabled = True
		End If
		
		shtGroup = 0
		cbo5g.Items.Clear()
		cbo5g.Items.Add("50音検索")
		cbo5g.Items.Add("ｸﾞﾙｰﾌﾟ検索")
        cbo5g.Items.Add("ボード検索")
		cbo5g.Items.Add("番号検索")
		
		If SalesData.Kake = 1 Then
			chkKake.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			chkKake.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If SalesData.Poi = True Then
			chkPoi.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			chkPoi.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		lsvPick.Items.Clear()
		
		Try 
            ' The saved search mode becomes the cbo5g index. A non-numeric or out-of-range value
            ' raises an error that is ignored, leaving the combo unselected.
            cbo5g.SelectedIndex = GetSetting("Deli_taro", "SET", "SEARCH", "0")
        Catch EX As Exception
			
		End Try
		
		RegiKeisan()
		' Cleared last, after every control is filled and the totals are computed, so the form
		' opens in its unchanged state.
		blnChange = False
	End Sub
	
	''' <summary>
	''' Recomputes every total label from the current lsvMenu rows and the discount label text, and
	''' can be called again whenever the list or the discount changes. TaxView 0 means tax is added
	''' on top. Any other value means tax is included and shown in parentheses. An empty list shows
	''' zeros, and the change hint is then blank because the total is 0.
	''' </summary>
	Public Sub RegiKeisan()
		'--------------------------------------------------------------------
		'機能      : 売上登録時の計算を行う
		'--------------------------------------------------------------------
		Dim dblTotal As Decimal
		Dim dblSyoukei As Decimal '小計
		Dim dblWari As Decimal '割引
		Dim dblTax As Decimal '消費税
		Dim i As Short
		Dim lngNum As Short '冊数
		Dim sngWari As Single
		Dim strWari As String
		Dim dblHasu As Decimal
		Dim dblGoukei As Decimal
		Dim dblGetu(2) As Decimal
		Dim strGetu(2) As String

		If lsvMenu.Items.Count = 0 Then
			lblNum.Text = "0"
			lblSyo.Text = "\0"
			If ShopData.TaxView = 0 Then
				lblTax.Text = "\0"
				_lblKei_2.Text = "税："
			Else
				lblTax.Text = "(\0)"
				_lblKei_2.Text = "（税）："
			End If
			lblWari.Text = "\0"
			lblTotal.Text = "\0"
		Else
			lngNum = 0
			dblSyoukei = 0
            For i = 0 To lsvMenu.Items.Count - 1
                ' Subtotal is the sum of price times quantity over all rows, and the count is the
                ' sum of the quantities.
                dblSyoukei = dblSyoukei + CDbl(lsvMenu.Items(i).SubItems(2).Text) * CDbl(lsvMenu.Items(i).SubItems(1).Text)
                lngNum = lngNum + CDbl(lsvMenu.Items(i).SubItems(1).Text)
            Next i
            strWari = _lblKei_10.Text
            ' A stored percentage overrides the label. dblTax is still zero at this point, so both
            ' branches take the rate of the subtotal. For example, 3,000 at 10% gives Int(300) *
            ' -1 = -300.
            If SalesData.WariPar > 0 Then
                sngWari = SalesData.WariPar / 100
                If ShopData.TaxView = 0 Then
                    dblWari = Int(CSng(dblSyoukei + dblTax) * sngWari) * -1
                Else
                    dblWari = Int(CSng(dblSyoukei) * sngWari) * -1
                End If
            ElseIf strWari = Nothing Then
            ElseIf Strings.Right(strWari, 1) = "%" Then
                ' Strips the leading "-" and the trailing "%", so "-10%" becomes "10" and the rate
                ' becomes 0.10.
                sngWari = CSng(Mid(strWari, 2, Len(strWari) - 2)) / 100
                If ShopData.TaxView = 0 Then
                    dblWari = Int(CSng(dblSyoukei + dblTax) * sngWari) * -1
                Else
                    dblWari = Int(CSng(dblSyoukei) * sngWari) * -1
                End If
            Else
                ' Any other label text is an amount, already negative, for example "-500".
                dblWari = CDec(Mid(strWari, 1))
            End If


            If _lblPoi_0.Text <> Nothing And ShopData.S_P_Use = "1" Then


            End If

            Dim Run As Boolean = False
            ' The HASU setting drops small discounts entirely. With 1, any discount above -10 is
            ' ignored, and with 2, any discount above -100. For example, HASU 2 with a discount of
            ' -50 leaves the total undiscounted and shows the discount as 0.
            If GetSetting("Deli_taro", "SET", "HASU", 0) = 1 Then
                If dblWari > -10 Then
                    Run = True
                End If
            ElseIf GetSetting("Deli_taro", "SET", "HASU", 0) = 2 Then
                If dblWari > -100 Then
                    Run = True
                End If
            End If

            If Run = True Then
                dblGoukei = dblSyoukei
                dblWari = 0
            Else
                dblGoukei = dblSyoukei + dblWari
            End If


            If ShopData.TaxView = 0 Then
                ' Added tax is taken on the discounted amount, for example Int(2,700 * 10 / 100) =
                ' 270, giving 2,970. Included tax is instead extracted, for example Int(2,970 * 10
                ' / 110) = 270.
                dblTax = Int(CDbl(dblGoukei) * ShopData.Tax / 100)
                dblGoukei = dblGoukei + dblTax
            Else
                dblTax = Int(CDbl(dblGoukei) * (ShopData.Tax / (100 + ShopData.Tax)))
            End If
            dblHasu = getHasu(dblGoukei)
            ' Tax is recalculated after getHasu, using the tax-included formula in both modes and
            ' on the amount less dblHasu. This value replaces the one above for display.
            dblTax = Int((dblGoukei - dblHasu) * (ShopData.Tax / (100 + ShopData.Tax)))
            lblNum.Text = CStr(lngNum)
            lblSyo.Text = Format(dblSyoukei, "\\#,0")
            ' The displayed discount folds in dblHasu, so the discount and the total both reflect
            ' the same deduction.
            lblWari.Text = Format(dblWari - dblHasu, "\\#,0")
            lblWariKin.Text = CStr(dblWari - dblHasu)

            If ShopData.TaxView = 0 Then
                lblTax.Text = Format(dblTax, "\\#,0")
                dblTotal = dblGoukei - dblHasu
                _lblKei_2.Text = "税："
            Else
                lblTax.Text = Format(dblTax, "(\\#,0)")
                ' In tax-included mode the total is built from the subtotal and the discount,
                ' after any HASU zeroing, so no tax is added.
                dblTotal = dblSyoukei + dblWari - dblHasu
                _lblKei_2.Text = "（税）："
            End If
            lblTotal.Text = Format(dblTotal, "\\#,0")

		End If
		
		'１万以下の切り上
		dblGetu(1) = 0
		' dblGetu(1) is the next multiple of 10,000 above the total. An exact multiple, including
		' 0, leaves it 0. For example, a total of 12,300 gives 20,000.
		If (dblTotal Mod 10000) <> 0 Then
			dblGetu(1) = Int(dblTotal / 10000) * 10000 + 10000
		End If
		'5千前後の切り上
		If (Int(dblTotal / 10000 + 0.5) * 10000) = dblGetu(1) Then
			dblGetu(2) = 0
		Else
			dblGetu(2) = dblGetu(1) - 10000 + 5000
		End If
		' For 12,300 this shows "2万：" followed by the formatted 7,700 of change.
		strGetu(1) = dblGetu(1) / 10000 & "万：" & Format(dblGetu(1) - dblTotal, "\\#,#  ")
		
		If dblGetu(2) = 0 Then
			strGetu(2) = ""
		ElseIf dblGetu(1) > 10000 Then 
			' For 12,300 this adds "1万5千：" followed by the formatted 2,700. When the next multiple
			' is exactly 10,000, for example a total of 3,000, only "5千：" with 2,000 is shown.
			strGetu(2) = dblGetu(1) / 10000 - 1 & "万5千：" & Format(dblGetu(2) - dblTotal, "\\#,# ")
		ElseIf dblGetu(1) = 10000 Then 
			strGetu(2) = "5千：" & Format(dblGetu(2) - dblTotal, "\\#,#")
		End If

		' The change hint is shown only for customers whose Tel1 is "000". For everyone else the
		' label is blank.
		If CustomerData.Tel1 = "000" Then
			lblOtu.Text = "お釣り： " & strGetu(1) & strGetu(2)
		Else
			lblOtu.Text = ""
		End If
	End Sub
End Class
