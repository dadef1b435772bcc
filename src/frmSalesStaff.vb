Option Strict Off
Option Explicit On
''' <summary>
''' Builds a per-staff collection summary for the period and filters chosen on frmSalesView. On load
''' it reads that form's date range, time window and optional ID, loads the staff names, then
''' queries Sales joined to Cust and adds each qualifying sale into StaffSum by matching StaffDemae.
''' The list view gets one row per staff, plus a row at index 0 for unmatched names, showing count,
''' Uri, Wari and their total; the summary labels get the grand totals. Column clicks re-sort
''' through a shared comparer, and the preview and print buttons set strPrint before handing off to
''' frmPreview.
''' </summary>
Friend Class frmSalesStaff
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Per-staff accumulator holding the sale count, summed Uri and summed Wari; an index into
	''' StaffSum is the same as the index into StaffList.
	''' </summary>
	Private Structure StaffSumTable
		Dim Num As Integer
		Dim Uri As Integer
		Dim Wari As Integer
	End Structure
	''' <summary>
	''' Sized in Load to the staff count plus one, so slot 0 can hold sales whose staff name matched
	''' no name in Staff.
	''' </summary>
	Dim StaffSum() As StaffSumTable
	Private lsvStaffSorter As ListViewItemComparer
	Private Sub frmSalesStaff_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Dim onLblMon As Decimal
		Dim onLblWari As Decimal
		Dim intTotal As Integer
		
		'ヘルプファイルをアプリケーションにリンク
		Dim hp As New HelpProvider
		hp.HelpNamespace = HELP_FILE_NAME
		'ヘルプファイルの表示方法を設定
		hp.SetHelpNavigator(Me, HelpNavigator.Topic)
		'コントロールにマウスがあった時にF1キーでヘルプを表示する
		hp.SetShowHelp(Me, True)
		'ヘルプキーワードファイルを設置
		hp.SetHelpKeyword(Me, "340_10_ken.htm")
		
		'初期設定
		AddHandler Me.lsvStaff.ColumnClick, AddressOf lsvStaff_ColumnClick
		'ListViewItemSorterプロパティにSorterが設定されていないと、派生クラスは作動不能
		'引数は表示列番号とソート方法（昇順、降順）
		lsvStaffSorter = New ListViewItemComparer(3, SortOrder.Descending, ListViewItemComparer.ComparerMode.Integer)
		' One mode per list column in display order: the name as text, the count as an integer,
		' and the three yen columns as decimals so they sort by value rather than as text.
		lsvStaffSorter.ColumnModes = New ListViewItemComparer.ComparerMode() {ListViewItemComparer.ComparerMode.String, ListViewItemComparer.ComparerMode.Integer, ListViewItemComparer.ComparerMode.Decimal, ListViewItemComparer.ComparerMode.Decimal, ListViewItemComparer.ComparerMode.Decimal}
		
		'ListViewItemSorterプロパティにSorterが設定されていないと、派生クラスは作動不能
		Me.lsvStaff.ListViewItemSorter = lsvStaffSorter
		
		Dim TmpStart As Date
		Dim TmpEnd As Date
		TmpStart = Date.Parse(frmSalesView.lblStart.Text)
		TmpEnd = Date.Parse(frmSalesView.lblEnd.Text)
		
		lblStart.Text = Format(TmpStart, "yyyy/MM/dd")
		lblEnd.Text = Format(TmpEnd, "yyyy/MM/dd")
		
		Dim tmpStartT As String
		Dim tmpEndT As String
		
		tmpEndT = frmSalesView.lblEndT.Text
		tmpStartT = frmSalesView.lblStartT.Text
		
		' Shows the time as HH:MM from its first four characters, so "0930" becomes "09:30".
		lblStartT.Text = Strings.Left(tmpStartT, 2) & ":" & Mid(tmpStartT, 3, 2)
		lblEndT.Text = Strings.Left(tmpEndT, 2) & ":" & Mid(tmpEndT, 3, 2)
		
		Me.lsvStaff.Items.Clear()
		
		Dim StaffCnt As Short
		StaffCnt = 1
		
		Dim i As Short
		Dim j As Short
		Dim sql As String
		sql = "select Name from Staff"
		
		sqlCom.CommandText = sql
		
		' Slot 0 is left empty so that names start at index 1; StaffCnt starts at 1 for the same
		' reason.
		Dim StaffList(0) As String
		
		Try
			pRS = sqlCom.ExecuteReader 'sqlComからRSに移し変え
			If pRS.HasRows = True Then
				Do While pRS.Read = True
					ReDim Preserve StaffList(StaffCnt)
					StaffList(StaffCnt) = pRS.Item(0)
					StaffCnt = StaffCnt + 1
				Loop
			End If
		Catch ex As Exception
			DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
		Finally
			pRS.Close()
		End Try
		
		Dim arrStaffMax As Short
		' The upper bound equals the number of staff names read, or 0 when the query returned
		' none.
		arrStaffMax = UBound(StaffList)
		
		ReDim StaffSum(arrStaffMax)
		Dim onLblKen As Decimal
		onLblKen = ShopData.Tax / 100
		
		Dim endNum As Integer
		endNum = frmSalesView.dgvSales.Rows.Count
		Dim sqlID As String = Nothing
		' A non-numeric ID still adds a filter, on ID '0', instead of being ignored.
		If frmSalesView.txtID.Text <> Nothing Then
			If IsNumeric(frmSalesView.txtID.Text) Then
				sqlID = " and(ID = '" & frmSalesView.txtID.Text & "')"
			Else
				sqlID = " and(ID = '0')"
			End If
		End If
		
		Dim strTime As String
		Dim strTimeCol As String
		
		strTimeCol = "DeliEndTime"
		' Times are compared as strings. When start is below end, a plain BETWEEN is used.
		' Otherwise the window wraps past midnight, so a start of 2200 and an end of 0300 keep
		' times at or after 2200 OR at or before 0300.
		If tmpStartT < tmpEndT Then
			strTime = " and( RIGHT('00' + cast(DATEPART(hh," & strTimeCol & ") as varchar(2)),2) + RIGHT('00' + cast(DATEPART(n," & strTimeCol & ") as varchar(2)),2) + RIGHT('00' + cast(DATEPART(s," & strTimeCol & ") as varchar(2)),2) " & _
				" between " & tmpStartT & "AND " & tmpEndT & "  )"
		Else
			strTime = " and( RIGHT('00' + cast(DATEPART(hh," & strTimeCol & ") as varchar(2)),2) + RIGHT('00' + cast(DATEPART(n," & strTimeCol & ") as varchar(2)),2) + RIGHT('00' + cast(DATEPART(s," & strTimeCol & ") as varchar(2)),2) " & _
				" >= " & tmpStartT & "OR RIGHT('00' + cast(DATEPART(hh," & strTimeCol & ") as varchar(2)),2) + RIGHT('00' + cast(DATEPART(n," & strTimeCol & ") as varchar(2)),2) + RIGHT('00' + cast(DATEPART(s," & strTimeCol & ") as varchar(2)),2) " & _
				"<= " & tmpEndT & "  )"
		End If
		
		' When this option is checked, the time-of-day filter is dropped entirely.
		If frmSalesView._optTime_0.Checked = True Then strTime = ""
		
		TmpStart = GetEiKoe(TmpStart, 0)
		TmpEnd = GetEiKoe(TmpEnd, 1)
		' The title shows the end minus one minute because the query keeps DeliEndTime strictly
		' below TmpEnd.
		Me.Text = "スタッフ別集金集計 [ " & Format(TmpStart, "yyyy/MM/dd HH:mm") & " ～ " & Format(DateAdd(Microsoft.VisualBasic.DateInterval.Minute, -1, TmpEnd), "yyyy/MM/dd HH:mm") & " ] ( " & lblStartT.Text & "-" & lblEndT.Text & " )"
		
		sql = "select StaffDemae,Sales.Num,Money,Sales.ID,Wari,WariPo,DeliEndTime , Tel1  from Sales LEFT OUTER JOIN Cust ON Sales.ID = Cust.ID where  (DeliEndTime >= '" & TmpStart & "')and(DeliEndTime < '" & TmpEnd & "')" & sqlID & strTime
		
		sqlCom.CommandText = sql
		
		Try
			pRS = sqlCom.ExecuteReader 'sqlComからRSに移し変え
			If pRS.HasRows = True Then
				With SalesData
					While pRS.Read
						' Rows with a null Tel1, or with Tel1 equal to "000", are skipped and
						' counted in no total.
						If IsDBNull(pRS.Item("Tel1")) Then
						ElseIf Not pRS.Item("Tel1") = "000" Then
							' j stays 0 when no staff name matches, which sends the sale to the
							' slot 0 row.
							j = 0
							Dim ii As Integer = 1
							Dim moji3 As Integer = arrStaffMax
							For ii = 1 To moji3 Step 1
								If pRS.Item("StaffDemae") = StaffList(ii) Then
									j = ii
									Exit For
								End If
							Next ii
							Dim data1() As String = Nothing
							' Num and Money hold tab-separated detail values; element 0 is ignored
							' and the entries from index 1 onward are copied into SalesData.
							data1 = Split(pRS.Item("Num"), Chr(9), , CompareMethod.Binary)
							Dim ii2 As Integer
							Dim moji2 As Integer = UBound(data1)
							For ii2 = 1 To moji2 Step 1
								.Num(ii2) = IIf(IsDBNull(data1(ii2)) = True, Nothing, data1(ii2))
							Next ii2
							
							Dim data2() As String = Nothing
							data2 = Split(pRS.Item("Money"), Chr(9), , CompareMethod.Binary)
							Dim head As Integer = 1
							Dim arrMoneyMax As Integer = UBound(data2)
							For i = head To arrMoneyMax Step 1
								.Money(i) = IIf(IsDBNull(data2(i)) = True, Nothing, data2(i))
							Next i
							
							Dim sumUri As Decimal = 0
							Dim sunWari As Decimal = 0
							Dim ii3 As Integer
							Dim detail_cnt2 As Integer = 1
							Dim maxRowNum As Integer = UBound(data2)
							' The sale total is Money times Num for each detail entry, for example
							' 500×2 + 300×1 = 1300.
							For ii3 = detail_cnt2 To maxRowNum Step 1
								sumUri = sumUri + .Money(ii3) * .Num(ii3)
							Next ii3
							
							' When TaxView is 0, tax is added and the result truncated: 1300 at a
							' Tax of 8 gives Int(1300×1.08) = 1404.
							If ShopData.TaxView = 0 Then
								sumUri = Int(sumUri * (1 + onLblKen))
							End If
							' Only negative Wari and WariPo values are added, so a positive value
							' contributes nothing.
							If pRS.Item("Wari") < 0 Then
								sunWari = pRS.Item("Wari")
							End If
							If pRS.Item("WariPo") < 0 Then
								sunWari = sunWari + pRS.Item("WariPo")
							End If
							
							With StaffSum(j)
								.Num = .Num + 1
								.Uri = .Uri + sumUri
								.Wari = .Wari + sunWari
							End With
							intTotal = intTotal + 1
							onLblMon = onLblMon + sumUri
							onLblWari = onLblWari + sunWari
						End If
					End While
				End With
			End If
		Catch ex As Exception
			DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
		Finally
			pRS.Close()
		End Try
		
		Dim StaffNum As String
		For i = 0 To arrStaffMax
			If i = 0 Then
				StaffNum = "未記入"
			Else
				StaffNum = StaffList(i)
			End If
			With lsvStaff
				With .Items.Add(StaffNum)
					.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, StaffSum(i).Num))
					.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(StaffSum(i).Uri, "\\#,0")))
					.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Format(StaffSum(i).Wari, "\\#,0")))
					' The total column re-parses the two formatted cells and adds them, so 1404
					' and -100 give 1304.
					.SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, Format(CDec(.SubItems(2).Text) + CDec(.SubItems(3).Text), "\\#,0")))
				End With
			End With
		Next 
		
		lblKen.Text = intTotal & "件"
		lblTotal.Text = Format(onLblMon, "\\#,0")
		lblTotalWari.Text = Format(onLblWari, "\\#,0")
		' The grand total is computed the same way, by parsing the two label texts back into
		' numbers and adding them.
		lblMoney.Text = Format(CDec(lblTotal.Text) + CDec(lblTotalWari.Text), "\\#,0")
		
		If lsvStaff.Items.Count > 0 Then
			btnPreView.Enabled = True
			btnPrint.Enabled = True
		Else
			btnPreView.Enabled = False
			btnPrint.Enabled = False
		End If
		
	End Sub
	Private Sub lsvStaff_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
		' Sets which column the shared comparer reads, then re-sorts the items with it.
		lsvStaffSorter.Column = e.Column
		Me.lsvStaff.Sort()
	End Sub
	Private Sub btnPreView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreView.Click
		
		' strPrint is set before the preview dialog opens; the print path sets the same value.
		strPrint = "SS"
		frmPreview.ShowDialog()
		
	End Sub
	
	Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
		
		strPrint = "SS"
		' Printing runs the preview form's load handler directly, prints, then closes the form
		' without ever showing the dialog.
		frmPreview.frmPreview_Load(sender, e)
		frmPreview.GoPrint(False)
		frmPreview.Close()
		
	End Sub
	
	Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
		Me.Close()
	End Sub
End Class
