' Shows one delivery staff member's deliveries for the date chosen on frmOut, with a total per
' order and a grand total. Load reads the staff row focused in frmOut.lsvStaff, so that list needs
' a focused item before this form opens. Each row's Tag holds the sale's day-plus-key, a tab, then
' the customer ID. The click handlers split that Tag to load the sale's line items into lsvOrder
' or open the customer's record. Both lists re-sort on a column click, using comparers that Load
' sets up.
Option Explicit On
Friend Class frmOutStaff
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Staff name taken from frmOut; the 未記入 placeholder is replaced by Nothing before the query is
	''' built.
	''' </summary>
	Private strStaff As String
	
	''' <summary>
	''' Comparers kept as fields so the column-click handlers can change the sort column on the same
	''' instance the list view uses.
	''' </summary>
	Private listViewItemSorter As ListViewItemComparer
	Private listViewItemSorter2 As ListViewItemComparer
	
	
	Private Sub frmOutStaff_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		
		Dim hHelp As New HelpProvider
		Dim T2 As Decimal
		
		
		hHelp.HelpNamespace = HELP_FILE_NAME
		hHelp.SetHelpNavigator(Me, HelpNavigator.Topic)
		hHelp.SetShowHelp(Me, True)
		hHelp.SetHelpKeyword(Me, "350_10_regi.htm")
		
		lsvSales.SmallImageList = imlSmall
		lsvOrder.SmallImageList = imlSmall
		
		AddHandler lsvSales.ColumnClick, AddressOf lsvSales_ColumnClick
		
		
		'リストビューのソート表示に追加
		listViewItemSorter = New ListViewItemComparer()
		' Every column of lsvSales, the two time columns included, is compared as text.
		With listViewItemSorter
			.ColumnModes = New ListViewItemComparer.ComparerMode() { _
				ListViewItemComparer.ComparerMode.String, _
				ListViewItemComparer.ComparerMode.String, _
				ListViewItemComparer.ComparerMode.String, _
				ListViewItemComparer.ComparerMode.String, _
				ListViewItemComparer.ComparerMode.String}
		End With
		lsvSales.ListViewItemSorter = listViewItemSorter
		
		AddHandler lsvOrder.ColumnClick, AddressOf lsvOrder_ColumnClick
		'リストビューのソート表示に追加
		listViewItemSorter2 = New ListViewItemComparer()
		With listViewItemSorter2
			' The second lsvOrder column (quantity) is compared as an integer, so 10 sorts after
			' 9.
			.ColumnModes = New ListViewItemComparer.ComparerMode() { _
				ListViewItemComparer.ComparerMode.String, _
				ListViewItemComparer.ComparerMode.Integer, _
				ListViewItemComparer.ComparerMode.String}
		End With
		lsvOrder.ListViewItemSorter = listViewItemSorter2
		
		strStaff = frmOut.lsvStaff.FocusedItem.Text
		
		Me.Text = "本日の [" & strStaff & "] の配達詳細"
		
		Dim DDate1, DDate2 As String
		DDate1 = Format(frmOut.dtpMoney.Value, "yyyyMMdd")
		DDate2 = Format(frmOut.dtpMoney.Value, "yyyyMMdd")
		
		Dim DD As Double
		' The cut-off time becomes a fraction of a day, such as 06:30 → 6/24 + 30/1440 ≈ 0.2708.
		' Subtracting it from DeliEndTime makes deliveries that end before the cut-off count
		' toward the previous date.
		DD = (CDbl(Format(frmOut.dtpTime.Value, "HH")) / 24) + _
		(CDbl(Format(frmOut.dtpTime.Value, "mm")) / 1440)
		
		Dim strDD As String
		strDD = "DeliEndTime" & " - " & DD
		
		Dim strWhere As String
		' Builds a yyyyMMdd string from the shifted DeliEndTime, zero-padding month and day, and
		' compares it with the chosen date.
		strWhere = "where ( cast(DATEPART(yy," & strDD & ")" & _
				" as varchar(4))" & " + RIGHT('00' + cast(DATEPART(mm," & _
				strDD & ")" & " as varchar(2)),2) +  " & _
				"RIGHT('00' + cast(DATEPART(dd," & strDD & ")" & _
				" as varchar(2)),2) " & " = '" & DDate2 & "')"
		
		
		Dim strSQL As String
		
		If strStaff = "未記入" Then strStaff = Nothing
		
		
		lsvSales.Items.Clear()
		
		' The LEFT OUTER JOIN keeps sales whose customer row is missing; sales whose Tel is '000'
		' are excluded.
		strSQL = "select *  from Sales" & _
				" LEFT OUTER JOIN Cust ON Sales.ID = Cust.ID " & strWhere & _
				"and(Tel <>'000')and(StaffDemae = '" & Replace(strStaff, "'", "''") & "')"
		sqlCom.CommandText = strSQL
		
		Try
			pRS = sqlCom.ExecuteReader
			
			If pRS.HasRows Then
				
				
				Do While pRS.Read
					Dim i As Short
					Dim Total As Decimal
					Dim GoodsTemp() As String
					
					
					Dim IconNum As Short
					
					Total = 0
					With SalesData
						'商品
						GoodsTemp = Split(pRS("Goods"), vbTab)
						' Loops start at 1, so element 0 of each tab split is never copied.
						For i = 1 To UBound(GoodsTemp)
							.Goods(i) = CStr(IIf(IsDBNull(GoodsTemp(i)), Nothing, GoodsTemp(i)))
						Next 
						'個数
						GoodsTemp = Split(pRS("Num"), vbTab)
						For i = 1 To UBound(GoodsTemp)
							.Num(i) = CInt(IIf(IsDBNull(GoodsTemp(i)), Nothing, GoodsTemp(i)))
						Next 
						'単価
						GoodsTemp = Split(pRS("Money"), vbTab)
						For i = 1 To UBound(GoodsTemp)
							.Money(i) = CDec(IIf(IsDBNull(GoodsTemp(i)), Nothing, GoodsTemp(i)))
						Next 
						.WariPo = CLng(IIf(IsDBNull(pRS("WariPo")), 0, pRS("WariPo")))
						.Wari = CInt(IIf(IsDBNull(pRS("Wari")), 0, pRS("Wari")))
						
						
						' Sums price × quantity up to the first empty goods name, then adds Wari
						' and WariPo. For example, 500×2 + 300×1 with Wari −100 gives 1200.
						For i = 1 To UBound(GoodsTemp)
							If .Goods(i) <> "" Then
								Total = Total + (.Money(i) * .Num(i))
							Else
								Exit For
							End If
						Next 
						Total = Total + (CInt(.Wari)) + .WariPo
						
						T2 = T2 + Total
					End With
					
					
					' Icon 3 marks a sale whose Kake flag is True; all others use icon 2.
					IconNum = CShort(IIf(pRS("Kake") = True, 3, 2))
					
					'        リストビューに追加
					With lsvSales.Items.Add(Format(pRS("ComeTime"), "MM/dd HH:mm"), IconNum)
						.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, Format(pRS("DeliEndTime"), "MM/dd HH:mm")))
						' A row with no NameKana is labelled 削除 with dashes; otherwise Name is
						' shown, falling back to NameKana.
						If pRS("NameKana") = Nothing Then
							.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, "削除"))
							.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, "------------"))
							.Tag = pRS("Day") & pRS("SKey") & vbTab & pRS("ID")
						Else
							If pRS("Name") <> Nothing Then
								.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, pRS("Name")))
							Else
								.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, pRS("Namekana")))
							End If
						End If
						.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, pRS("Tel")))
						.SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, Format(Total, "\\#,0")))
						' lsvSales_Click and cmdCust_Click both split this Tag on the tab.
						.Tag = pRS("Day") & pRS("SKey") & vbTab & pRS("ID")
					End With
				Loop 
				
				' Focusing the first row gives the click and customer handlers a FocusedItem to
				' read.
				lsvSales.Items(0).Focused = True
				
			End If
		Catch ex As Exception
			' The message is logged with the name of the calling method.
			DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
		Finally
			pRS.Close()
		End Try
		
		lblTotalMoney.Text = Format(T2, "\\#,0")
		
	End Sub
	
	Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub cmdCust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCust.Click
		
		If lsvSales.FocusedItem Is Nothing Then Exit Sub
		
		Dim Buf() As String
		Buf = Split(lsvSales.FocusedItem.Tag, vbTab)
		
		' CurrentID is set before CustomerData.GetData; a failed lookup shows a deleted-customer
		' message instead of the dialog.
		CurrentID = CInt(Buf(1))
		
		If CustomerData.GetData(CurrentID) = True Then
			frmCust.ShowDialog()
		Else
			MsgBox("顧客データが削除されています。", MsgBoxStyle.Exclamation)
		End If
		
	End Sub
	
	Private Sub frmOutStaff_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Me.Dispose()
		
	End Sub
	
	Private Sub lsvSales_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvSales.Click
		
		Dim n As Short
		Dim strGoods, strSubGoods As String
		Dim objItem As ListViewItem
		
		Dim Buf() As String
		' Relies on a focused row; Load focuses the first one whenever rows exist.
		Buf = Split(lsvSales.FocusedItem.Tag, vbTab)
		
		Dim Day As String
		Day = Buf(0)
		
		' The first eight characters of the Tag's first part are the day; the remainder is the
		' numeric sale key.
		If Not SalesData.GetData(Microsoft.VisualBasic.Left(Day, 8), CShort(Mid(Day, 9))) Then
			MsgBox("売上データを取得できませんでした。", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		
		Dim TotalMoney As Decimal
		Dim TaxPer As Decimal
		With SalesData
			lsvOrder.Items.Clear()
			
			' At most 50 lines; the loop stops at the first empty goods name.
			For n = 1 To 50
				strGoods = .Goods(n)
				If strGoods = "" Then Exit For
				' A sub-menu of （なし） adds no suffix; otherwise it is appended in brackets.
				If .MenuSub(n) = "（なし）" Then
					strSubGoods = Nothing
				Else
					strSubGoods = "（" & .MenuSub(n) & "）"
				End If
				
				'        リストビューに追加
				objItem = lsvOrder.Items.Add(strGoods & strSubGoods, 0)
				'2列目
				objItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, CStr(.Num(n))))
				'3列目
				objItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(.Money(n), "\\#,0")))
				
				
				TotalMoney = TotalMoney + (CDec(.Money(n)) * .Num(n))
			Next 
			'サービス割引
			If .Wari < 0 Then
				If .WariPar > 0 Then
					objItem = lsvOrder.Items.Add("サービス割引（" & CStr(.WariPar) & "%）", 1)
				Else
					objItem = lsvOrder.Items.Add("サービス割引", 1)
				End If
				objItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, CStr(1)))
				objItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(.Wari, "\\#,0")))
				TotalMoney = CDec(TotalMoney + objItem.SubItems(2).Text)
			End If
			'ポイント割引
			If .WariPo < 0 Then
				objItem = lsvOrder.Items.Add("ポイント割引", 1)
				objItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, CStr(1)))
				objItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(.WariPo, "\\#,0")))
				TotalMoney = CDec(TotalMoney + objItem.SubItems(2).Text)
			End If
			
			
			' Tax is stored as a percentage, so 8 becomes 0.08.
			TaxPer = CDec(ShopData.Tax / 100)
			
			
			
			' When TaxView is 0, tax is added and the total truncated, so 1234 × 1.08 = 1332.72
			' shows 1332. Any other value shows the sum unchanged.
			If ShopData.TaxView = 0 Then
				lblTotal.Text = "税込み合計： " & Format(Int(TotalMoney * (1 + TaxPer)), "\\#,0")
			Else
				lblTotal.Text = "税込み合計： " & Format(TotalMoney, "\\#,0")
			End If
			
		End With
		
	End Sub
	
	Private Sub lsvSales_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvSales.DoubleClick
		' Reuses the customer button's handler, but only when the list has rows.
		If lsvSales.Items.Count > 0 Then
			cmdCust_Click(cmdCust, New System.EventArgs())
		End If
		
	End Sub
	
	Private Sub lsvSales_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
		' Sort applies the column modes that Load set for this comparer.
		listViewItemSorter.Column = e.Column
		'ListViewItemSorterのIComparerで指定された方法でソートする
		lsvSales.Sort()
	End Sub
	
	
	Private Sub lsvOrder_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
		listViewItemSorter2.Column = e.Column
		'ListViewItemSorterのIComparerで指定された方法でソートする
		lsvOrder.Sort()
	End Sub
	
End Class
