' Runs the cash-desk screen for one business day: a payout panel and a deposit panel, a cash
' ledger read from the OutMoney table with per-type totals and a register balance, and per-staff
' delivery sales read from the Sales table. Re_View sets the business date and the boundary time,
' reloads both category lists, then calls MoneyList and then StaffSales. StaffSales must run after
' MoneyList because it reads lsvList rows to choose staff icons and to add up change taken out.
' Every query goes through the shared sqlCom command and the shared pRS reader, so each one closes
' pRS in a Finally block before the next query runs. cmdRegi_Click and cmdDel_Click write to
' OutMoney and then rebuild the ledger.
Option Strict Off
Option Explicit On

''' <summary>
''' The date picker dtpMoney picks the business day and dtpTime holds only the boundary time; every
''' query here is built from these two values.
''' </summary>
Friend Class frmOut
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' There is one comparer per list view; the matching ColumnClick handler sets its Column and
	''' re-sorts.
	''' </summary>
	Dim lsvOutSorter As ListViewItemComparer
	Dim lsvListSorter As ListViewItemComparer
	Dim lsvTotalSorter As ListViewItemComparer
	Dim lsvInSorter As ListViewItemComparer
	Dim lsvStaffSorter As ListViewItemComparer
	
	''' <summary>
	''' Holds the values of one OutMoney row; only cmdRegi_Click fills it, just before its
	''' parameterised insert.
	''' </summary>
	Private Structure OutMoney
		Dim Day As String
		Dim Skey As Short
		Dim sType As Short
		Dim Name As String
		Dim OutTime As Date
		Dim Money As Decimal
	End Structure
	
	Dim OutMoenyData As OutMoney
	
	''' <summary>
	''' Per-staff accumulator built by StaffSales; Num counts deliveries, Uri sums amounts, Wari
	''' sums discounts and Kake sums amounts flagged as Kake.
	''' </summary>
	Private Structure StaffSumTable
		Dim Num As Integer
		Dim Uri As Decimal
		Dim Wari As Decimal
		Dim Kake As Decimal
	End Structure
	
	''' <summary>
	''' Sized in StaffSales to match its staff-name array; element 0 collects sales whose StaffDemae
	''' matches no staff name.
	''' </summary>
	Dim StaffSum() As StaffSumTable

	Private Sub frmOut_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim HelpProvider1 As New System.Windows.Forms.HelpProvider
		HelpProvider1.HelpNamespace = HELP_FILE_NAME

		HelpProvider1.SetHelpNavigator(Me, Windows.Forms.HelpNavigator.Topic)
		HelpProvider1.SetShowHelp(Me, True)
		HelpProvider1.SetHelpKeyword(Me, "350_10_regi.htm")

        ' These handlers are attached here rather than with Handles, so each fires only once this
        ' load code has run.
        AddHandler lsvOut.ColumnClick, AddressOf Me.LsvOut_ColumnClick

		AddHandler lsvList.ColumnClick, AddressOf Me.lsvList_ColumnClick

		AddHandler lsvTotal.ColumnClick, AddressOf Me.lsvTotal_ColumnClick

		AddHandler lsvIn.ColumnClick, AddressOf Me.lsvIn_ColumnClick

		AddHandler lsvStaff.ColumnClick, AddressOf Me.lsvStaff_ColumnClick

		lsvOutSorter = New ListViewItemComparer
		' Each array gives one mode per column; the only Integer mode is column 1 of lsvStaff,
		' which holds the delivery count.
		lsvOutSorter.ColumnModes = New ListViewItemComparer.ComparerMode() {ListViewItemComparer.ComparerMode.String}
		lsvOut.ListViewItemSorter = lsvOutSorter

		lsvListSorter = New ListViewItemComparer
		lsvListSorter.ColumnModes = New ListViewItemComparer.ComparerMode() {ListViewItemComparer.ComparerMode.String, ListViewItemComparer.ComparerMode.String, ListViewItemComparer.ComparerMode.String, ListViewItemComparer.ComparerMode.String}
		lsvList.ListViewItemSorter = lsvListSorter

		lsvTotalSorter = New ListViewItemComparer
		lsvTotalSorter.ColumnModes = New ListViewItemComparer.ComparerMode() {ListViewItemComparer.ComparerMode.String, ListViewItemComparer.ComparerMode.String}
		lsvTotal.ListViewItemSorter = lsvTotalSorter

		lsvInSorter = New ListViewItemComparer
		lsvInSorter.ColumnModes = New ListViewItemComparer.ComparerMode() {ListViewItemComparer.ComparerMode.String}
		lsvIn.ListViewItemSorter = lsvInSorter

		lsvStaffSorter = New ListViewItemComparer
		lsvStaffSorter.ColumnModes = New ListViewItemComparer.ComparerMode() {ListViewItemComparer.ComparerMode.String, ListViewItemComparer.ComparerMode.Integer, ListViewItemComparer.ComparerMode.String, ListViewItemComparer.ComparerMode.String, ListViewItemComparer.ComparerMode.String, ListViewItemComparer.ComparerMode.String, ListViewItemComparer.ComparerMode.String, ListViewItemComparer.ComparerMode.String}
		lsvStaff.ListViewItemSorter = lsvStaffSorter

		lsvOut.SmallImageList = imlSmall
		lsvIn.SmallImageList = imlSmall

		lsvList.SmallImageList = imlSmall
		lsvStaff.SmallImageList = imlSmall
		lsvTotal.SmallImageList = imlSmall

		' Item order is part of the data format: a stored payout SType equals this index plus one,
		' and MoneyList maps it back through cboSyu.Items(SType - 1).
		Me.cboSyu.Items.Clear()
		Me.cboSyu.Items.Add("釣銭持出")
		Me.cboSyu.Items.Add("仕入れ")
		Me.cboSyu.Items.Add("経費")

		Me.cboSyu.SelectedIndex = 0

		cboInSyu.Items.Clear()
		' A deposit SType equals this index plus 101, so 101 and 102 map back through
		' cboInSyu.Items(SType - 100 - 1) in MoneyList.
		cboInSyu.Items.Add("営業前レジ入金")
		cboInSyu.Items.Add("その他")

		cboInSyu.SelectedIndex = 0

		Call Re_View()

	End Sub
	''' <summary>
	''' Public refresh that resets both pickers to the current business day and rebuilds every list.
	''' It calls the two combo handlers explicitly so the item lists reload even when SelectedIndex
	''' does not change.
	''' </summary>
	Public Sub Re_View()

		Dim sStime As String
		Dim sHH, sMm As String
		Dim dtmStime As Date

		' The shared readers may already be closed or never opened, so any error from closing them
		' is ignored.
		Try
			pRS.Close()
			pRS2.Close()
		Catch ex As Exception
		End Try


		'売上集計のタイムキーをセット()
		If ShopData.EiTime = Nothing Then
			sStime = "0000"
		Else
			sStime = ShopData.EiTime
		End If

		' Before the boundary time the business day is still the previous calendar day. For
		' example, with EiTime "0500" at 02:30, "0230" < "0500" compares as text and the date
		' becomes yesterday; at 06:00 it stays today.
		If sStime <> "0000" Then
			If Format(Now, "HHmm") < sStime Then
				dtpMoney.Value = CDate(CStr(DateAdd(DateInterval.Day, -1, CDate(CStr(Now)))))
			Else
				dtpMoney.Value = CDate(CStr(Now))
			End If
		Else
			dtpMoney.Value = CDate(CStr(Now))
		End If


		' This assumes a four-character HHmm string: "0530" gives 05:30. Only the time part of
		' dtpTime is read later, so the fixed date does not matter.
		sHH = Microsoft.VisualBasic.Left(sStime, 2)
		sMm = Microsoft.VisualBasic.Right(sStime, 2)

		dtmStime = CDate("2000/1/1 " & sHH & ":" & sMm)

		dtpTime.Value = dtmStime


		'種別ごと集計項目のセット
		Call cboSyu_SelectedIndexChanged(cboSyu, New System.EventArgs())

		Call cboInSyu_SelectedIndexChanged(cboInSyu, New System.EventArgs())

		'現金出納リストのブックマーク再セット()
		Call MoneyList()

		'売上集計の内容をリフレッシュ
		Call StaffSales()


	End Sub
	
	''' <summary>
	''' Reloads lsvOut with the names for the chosen payout category: staff names for index 0, or
	''' Stock rows of sType 1 or 2. The button stays disabled until an item is clicked again.
	''' </summary>
	Private Sub cboSyu_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboSyu.SelectedIndexChanged
		Dim Li As System.Windows.Forms.ListViewItem
		Dim strSql As String
		
		'クリア
		cmdMoney.Enabled = False
		
		Select Case cboSyu.SelectedIndex
			Case 0
				lsvOut.Items.Clear()
				lsvOut.Columns(0).Text = "スタッフ名"
				strSql = "select Name from Staff"
				sqlCom.CommandText = strSql
				
				Try
					pRS = sqlCom.ExecuteReader
					If pRS.HasRows = True Then
						Do Until pRS.Read = False
							Li = lsvOut.Items.Add(CStr(pRS.Item("Name")), 2)
						Loop 
					End If

				Catch ex As Exception
					' StackFrame(1) is the caller of this method, so the caller's name is appended
					' to the database message.
					Call DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
				Finally
					' The reader is shared by the whole form and must be closed before sqlCom can
					' run another query.
					pRS.Close()
				End Try

			Case 1
				lsvOut.Items.Clear()
				lsvOut.Columns(0).Text = "仕入先"
				strSql = "select Name from Stock where sType = 1"
				sqlCom.CommandText = strSql
				
				Try

					pRS = sqlCom.ExecuteReader
					If pRS.HasRows = True Then
						Do Until pRS.Read = False
							Li = lsvOut.Items.Add(CStr(pRS.Item("Name")), 4)
						Loop 
					End If

				Catch ex As Exception
					Call DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
				Finally
					pRS.Close()
				End Try

			Case 2
				lsvOut.Items.Clear()
				lsvOut.Columns(0).Text = "経費項目"
				strSql = "select Name from Stock where sType = 2"
				sqlCom.CommandText = strSql

				Try
					pRS = sqlCom.ExecuteReader
					If pRS.HasRows = True Then
						Do Until pRS.Read = False
							Li = lsvOut.Items.Add(CStr(pRS.Item("Name")), 1)
						Loop 
					End If

				Catch ex As Exception
					Call DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
				Finally
					pRS.Close()
				End Try

		End Select
		
	End Sub
	
	''' <summary>
	''' Index 0 shows a single fixed entry and runs no query; index 1 lists Stock rows of sType 3.
	''' </summary>
	Private Sub cboInSyu_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboInSyu.SelectedIndexChanged
		Dim Li As System.Windows.Forms.ListViewItem
		Dim strSql As String
		
		'クリア
		cmdInMoney.Enabled = False
		
		Select Case cboInSyu.SelectedIndex
			Case 0
				lsvIn.Items.Clear()
				lsvIn.Columns(0).Text = "レジ入金"
				
				Li = lsvIn.Items.Add("レジ入金", 3)
			Case 1
				lsvIn.Items.Clear()
				lsvIn.Columns(0).Text = "入金項目"
				strSql = "select Name from Stock where sType = 3"
				sqlCom.CommandText = strSql

				Try

					pRS = sqlCom.ExecuteReader
					If pRS.HasRows = True Then
						Do Until pRS.Read = False
							Li = lsvIn.Items.Add(CStr(pRS.Item(0)), 3)
						Loop 
					End If

				Catch ex As Exception
					Call DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
				Finally
					pRS.Close()
				End Try

		End Select
	End Sub
	
	'現金出納項目リスト
	Sub MoneyList()
		' Rebuilds the cash ledger lsvList and the per-type totals lsvTotal for the business day,
		' then sets the take-out label and the register label.
		Dim strSql, strDay, sWhere As String
		Dim strTime, strNextDay As String
		Dim sHhmm, sDay, sYMD As String
		Dim Li As ListViewItem
		Dim i As Short
		Dim arTotal(0) As Decimal
		Dim Out(0) As Short
		Dim OnTop As Boolean
		Dim Total, OutTotal As Decimal
		
		'現金出納リストのクリア
		lsvList.Items.Clear()
		
		' Despite its name, sYMD holds the boundary time as HHmm; sDay and strNextDay combine the
		' boundary time with the business date and with the next date.
		sYMD = Format(dtpTime.Value, "HHmm")
		strDay = Format(dtpMoney.Value, "yyyyMMdd")
		sDay = Format(dtpMoney.Value, "yyyy/MM/dd") & Format(dtpTime.Value, " HH:mm")
		strNextDay = Format(DateAdd(DateInterval.Day, 1, dtpMoney.Value), "yyyy/MM/dd") & Format(dtpTime.Value, " HH:mm")
		' With a boundary of 05:00 on business day D, before 05:00 the window is Day D at or after
		' 05:00 plus Day D+1 up to 05:00. Otherwise only Day D at or after 05:00 is read. A
		' boundary of "0000" reads the whole Day D.
		If sYMD <> "0000" Then
			If Format(Now, "HHmm") < sYMD Then
				sHhmm = Format(dtpMoney.Value, "yyyyMMdd")
				strTime = Format(DateAdd(DateInterval.Day, 1, dtpMoney.Value), "yyyyMMdd")
				sWhere = " where ((Day = '" & sHhmm & "')and(OutTime - '" & sDay & "' >= 0)) or ((Day = '" & strTime & "')and(OutTime - '" & strNextDay & "' <= 0)) "
			Else
				sWhere = " where (Day = '" & strDay & "')and(OutTime - '" & sDay & "' >= 0)"
			End If
		Else
			sWhere = " where Day = '" & strDay & "'"
		End If
		strSql = "select * from OutMoney" & sWhere
		sqlCom.CommandText = strSql
		Try

			pRS = sqlCom.ExecuteReader
			If pRS.HasRows = True Then
				Do Until pRS.Read = False
					' strTime is reused here as the display timestamp for the row.
					strTime = Format(pRS.Item("OutTime"), "MM/dd HH:mm")
					
					' SType below 100 is a payout, shown in the out column (subitem 3). Everything
					' else is a deposit, shown in the in column (subitem 2). Tag keeps SKey for
					' cmdDel_Click.
					If pRS.Item("SType") < 100 Then
						'出金の場合 or 特殊(売上入金・仕入支払い)
						Li = lsvList.Items.Add(strTime, 4)
						' SType 1 to 3 pick the payout label; any other value below 100 raises
						' inside the Try, which reports the error and stops reading further rows.
						Li.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, cboSyu.Items.Item(pRS.Item("SType") - 1) & "（" & pRS.Item("Name") & "）"))
						Li.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, " "))
						Li.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Format(pRS.Item("Money"), "\\#,0")))
						Li.Tag = pRS.Item("SKey")
						
					Else
						Li = lsvList.Items.Add(strTime, 3)
						
						' SType 201 is the sales deposit written by cmdRegi_Click; StaffSales
						' later looks for this exact label text with the staff name appended.
						If pRS.Item("SType") = 201 Then '売上入金の場合
							Li.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, "売上入金（" & pRS.Item("Name") & "）"))
						Else
							Li.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, cboInSyu.Items.Item(pRS.Item("SType") - 100 - 1) & "（" & pRS.Item("Name") & "）"))
						End If
						Li.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(pRS.Item("Money"), "\\#,0")))
						Li.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, " "))
						Li.Tag = pRS.Item("SKey")
						
					End If
					lsvList.Items.Item(0).Focused = True
					'集計項目のチェック
					OnTop = False
					For i = 1 To UBound(Out)
						If Out(i) = pRS.Item("SType") Then
							arTotal(i) = arTotal(i) + pRS.Item("Money")
							OnTop = True
							Exit For
						End If
					Next 
					If OnTop = False Then
						ReDim Preserve Out(UBound(Out) + 1)
						ReDim Preserve arTotal(UBound(arTotal) + 1)
						Out(UBound(Out)) = pRS.Item("SType")
						arTotal(UBound(arTotal)) = pRS.Item("Money")
					End If
				Loop 
			End If

		Catch ex As Exception
			Call DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
		Finally
			pRS.Close()
		End Try
		
		' Each total row is tagged "out" or "in" so the balance loop below knows its sign.
		lsvTotal.Items.Clear()
		'集計項目のセット
		For i = 1 To UBound(Out)
			If Out(i) < 100 Then
				'出金の場合
				Li = lsvTotal.Items.Add(cboSyu.Items.Item(Out(i) - 1), 4)
				Li.Tag = "out"
			Else
				If Out(i) = 201 Then
					Li = lsvTotal.Items.Add("売上入金", 3)
				Else
					Li = lsvTotal.Items.Add(cboInSyu.Items.Item(Out(i) - 100 - 1), 3)
				End If
				Li.Tag = "in"
			End If
            Li.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, Format(arTotal(i), "\\#,0")))
		Next 
		' The net total is rebuilt by parsing the formatted text of each total row, so the display
		' format must stay one that CDbl can read back.
		For i = 0 To lsvTotal.Items.Count - 1
			If lsvTotal.Items.Item(i).Tag = "out" Then
				Total = Total - CDbl(lsvTotal.Items.Item(i).SubItems(1).Text)
			Else
				Total = Total + CDbl(lsvTotal.Items.Item(i).SubItems(1).Text)
			End If
		Next 
		
		' The register balance is the net ledger amount plus the take-out sales computed for the
		' business date.
		OutTotal = TakeOutMoney(dtpMoney.Value)
		lblTakeOut.Text = Format(OutTotal, "\\#,0")
		
		lblRegi.Text = Format(Total + OutTotal, "\\#,0")

		' cmdDel stays disabled until a ledger row is clicked, because the old selection is gone
		' after the clear.
		cmdDel.Enabled = False
		
	End Sub
	
	''' <summary>
	''' Sums take-out sales: Sales rows with Tel '000', Kake not 1, and a DeliEndTime whose calendar
	''' date (yyyyMMdd built from padded DATEPART values) equals pdtmDate, with no boundary shift.
	''' Each row adds the sum of Money(i) * Num(i) over its tab-separated lists, starting at element
	''' 1, plus any negative Wari and WariPo. Tax is added and truncated only when TaxView is 0. For
	''' example, with Tax 8, 1000*2 + 500*1 = 2500 becomes Int(2700) = 2700, and Wari -100 gives
	''' 2600.
	''' </summary>
	Function TakeOutMoney(ByVal pdtmDate As Date) As Decimal
        ' ShopData.Tax is a percentage, so 8 becomes 0.08.
        Dim Tax As Decimal = CDbl(ShopData.Tax) / 100
		Dim sYMD As String
		Dim strSQL As String
		Dim i As Integer
		
		Dim ar() As String
		Dim kihon As Decimal
		Dim sWari As Decimal
		
		sYMD = Format(pdtmDate, "yyyyMMdd")
		
		'レジの釣銭を取得
		
		strSQL = "select Num,Money,ID,Wari,WariPo,DeliEndTime,Tel,Kake from Sales " & _
				 "where ( cast(DATEPART(yy,DeliEndTime) as varchar(4)) + " & _
				 "RIGHT('00' + cast(DATEPART(mm,DeliEndTime) as varchar(2)),2) +  " & _
				 "RIGHT('00' + cast(DATEPART(dd,DeliEndTime) as varchar(2)),2)  = " & _
				 "'" & sYMD & "') and Tel = '000' and (Kake <> 1 or Kake Is Null)"
		sqlCom.CommandText = strSQL

		Try

			pRS = sqlCom.ExecuteReader
			If pRS.HasRows = True Then
				' SalesData.Num and SalesData.Money are shared arrays reused for each row; only
				' indexes up to this row's item count are read in the sum.
				With SalesData
					Do While pRS.Read = True
						kihon = 0
						sWari = 0
						ReDim ar(0)
						ar = Split(pRS.Item("Num"), vbTab)
						For i = 1 To UBound(ar)
							.Num(i) = IIf(IsDBNull(ar(i)), Nothing, ar(i))
						Next 
						
						ar = Split(pRS.Item("Money"), vbTab)
						For i = 1 To UBound(ar)
							.Money(i) = IIf(IsDBNull(ar(i)), Nothing, ar(i))
						Next 
						
						For i = 1 To UBound(ar)
							kihon = kihon + (.Money(i) * .Num(i))
						Next 
						
						' Only negative discount values count; zero or positive Wari and WariPo
						' values are ignored.
						If pRS.Item("Wari") < 0 Then
							sWari = pRS.Item("Wari")
						End If
						
						If pRS.Item("WariPo") < 0 Then
							sWari = sWari + pRS.Item("WariPo")
						End If
						
						If ShopData.TaxView = 0 Then
							TakeOutMoney = TakeOutMoney + Int(kihon * (1 + Tax)) + sWari
						Else
							TakeOutMoney = TakeOutMoney + kihon + sWari
						End If
						
					Loop
				End With
			End If
		Catch ex As Exception
			Call DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
		Finally
			pRS.Close()
		End Try
		
	End Function
	
	''' <summary>
	''' Builds one lsvStaff row per staff member who has deliveries on the business day. Each row
	''' shows the count, amount, discounts, Kake amount, amount minus Kake, change taken out and the
	''' sum of the last two.
	''' </summary>
	Sub StaffSales()
		Dim strStaff() As String
		
		Dim strWhere As String
		Dim sYMD As String
		Dim strTime As String
		Dim strDemae As String
		Dim Ph As Double
		
		Dim i, ii As Integer
		
		Dim ar() As String
		Dim kihon, UriTotal, WariTotal, msmTax, dTome As Decimal
		Dim dTuri As Decimal
		
		sYMD = Format(dtpMoney.Value, "yyyyMMdd")
		ReDim strStaff(0)
		Dim TotalNum As Integer
		Dim lstSTwk As System.Windows.Forms.ListViewItem
		Dim Sindex As Short
		Dim iStaff As Short
		Dim Wari As Decimal
		Dim Kakefg As Decimal

		' Staff names go into strStaff from index 1, leaving index 0 for sales with no matching
		' name; with no staff rows, strStaff keeps only that index.
		strSQL = "select Name from Staff"
		sqlCom.CommandText = strSQL
		
		Try
			
			pRS = sqlCom.ExecuteReader
			If pRS.HasRows = True Then
				i = 1
				Do Until pRS.Read = False
					ReDim Preserve strStaff(i)
					strStaff(i) = CStr(pRS.Item(0))
					i = i + 1
				Loop 
			End If

		Catch ex As Exception
			Call DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
		Finally
			pRS.Close()
		End Try

		ReDim StaffSum(UBound(strStaff))

		msmTax = CDbl(ShopData.Tax) / 100
		
		sYMD = Format(dtpMoney.Value, "yyyyMMdd")

		' Ph is the boundary time as a fraction of a day, for example 05:30 gives 5/24 + 30/1440 =
		' 0.2292. Subtracting it from DeliEndTime in SQL shifts the time by that many days, so a
		' 03:00 delivery counts on the previous business date.
		Ph = (CDbl(Format(dtpTime.Value, "HH")) / 24) + (CDbl(Format(dtpTime.Value, "mm")) / (24 * 60))

		strTime = "DeliEndTime - " & Ph
		
		strWhere = "where ( cast(DATEPART(yy," & strTime & ") as varchar(4)) + " & _
				   "RIGHT('00' + cast(DATEPART(mm," & strTime & ") as varchar(2)),2) +  " & _
				   "RIGHT('00' + cast(DATEPART(dd," & strTime & ") as varchar(2)),2)  = " & _
				   "'" & sYMD & "')"
		
		strSQL = "select StaffDemae,Num,Money,ID,Wari,WariPo,DeliEndTime,Tel,Kake from Sales " & strWhere
		sqlCom.CommandText = strSQL

		lsvStaff.Items.Clear()
		
		Try
			pRS = sqlCom.ExecuteReader
			If pRS.HasRows = True Then
				With SalesData
					Do While pRS.Read = True
						' Rows with Tel '000' are the ones TakeOutMoney counts, so they stay out
						' of the staff totals.
						If pRS.Item("Tel") = "000" Then
							'전화주문은 배달실적에 포함시키지 않는다
						Else
							' ii stays 0 when StaffDemae matches no staff name, so such sales
							' accumulate in StaffSum(0).
							ii = 0
							For i = 1 To UBound(strStaff)
								If pRS.Item("StaffDemae") = strStaff(i) Then
									ii = i
									Exit For
								End If
							Next 
							
							ReDim ar(0)
							ar = Split(pRS.Item("Num"), vbTab)
							For i = 1 To UBound(ar)
								.Num(i) = IIf(IsDBNull(ar(i)), Nothing, ar(i))
							Next 
							
							ReDim ar(0)
							ar = Split(pRS.Item("Money"), vbTab)
							For i = 1 To UBound(ar)
								.Money(i) = IIf(IsDBNull(ar(i)), Nothing, ar(i))
							Next 
							
							' Assigning Nothing resets these Decimals to 0 for each row.
							kihon = Nothing
							Wari = Nothing
							Kakefg = Nothing
							For i = 1 To UBound(ar)
								kihon = kihon + (.Money(i) * .Num(i))
							Next 
							
							If pRS.Item("Wari") < 0 Then
								Wari = pRS.Item("Wari")
							End If
							
							If pRS.Item("WariPo") < 0 Then
								Wari = Wari + pRS.Item("WariPo")
							End If
							
							' The per-row amount uses the same rules as TakeOutMoney: tax added
							' and truncated only when TaxView is 0, then negative discounts added.
							If ShopData.TaxView = 0 Then
								kihon = Int(kihon * (1 + msmTax)) + Wari
							Else
								kihon = kihon + Wari
							End If
							
							' A row flagged Kake puts its whole amount into Kake, which is later
							' subtracted from the amount to hand in.
							If pRS.Item("Kake") = True Then
								Kakefg = kihon
							End If
							
							With StaffSum(ii)
								.Num = .Num + 1
								.Uri = .Uri + kihon
								.Wari = .Wari + Wari
								.Kake = .Kake + Kakefg
							End With
							
							TotalNum = TotalNum + 1
							UriTotal = UriTotal + kihon
							WariTotal = WariTotal + Wari
						End If
					Loop 
				End With
			End If
			
		Catch ex As Exception
			Call DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
		Finally
			pRS.Close()
		End Try
		
		' Only staff with at least one delivery get a row; index 0 is shown under a fixed label
		' instead of a name.
		For iStaff = 0 To UBound(strStaff)
			If Not StaffSum(iStaff).Num <= 0 Then
			
				If iStaff = 0 Then
					strDemae = "未記入"
				Else
					strDemae = strStaff(iStaff)
				End If
				
				
				' Icon 5 is used when lsvList already has a sales-deposit row with this staff
				' name, otherwise 6. This is why MoneyList must run first.
				Sindex = 6
				For i = 0 To lsvList.Items.Count - 1
					If lsvList.Items.Item(i).SubItems(1).Text = "売上入金（" & strDemae & "）" Then
						Sindex = 5
						Exit For
					End If
				Next 
				lstSTwk = lsvStaff.Items.Add(strDemae, Sindex)
				' Column 7 (amount minus Kake plus change taken out) is the amount cmdRegi_Click
				' stores as the deposit.
				lstSTwk.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, StaffSum(iStaff).Num))
				lstSTwk.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(StaffSum(iStaff).Uri, "\\#,0")))
				lstSTwk.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, "(" & Format(StaffSum(iStaff).Wari, "\\#,0") & ")"))
				lstSTwk.SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, Format(StaffSum(iStaff).Kake, "(\\#,0)")))
				dTuri = StaffSum(iStaff).Uri - StaffSum(iStaff).Kake
				lstSTwk.SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, Format(dTuri, "\\#,0")))
				
				dTome = Nothing
				' The change taken out is the sum of the out column of every ledger row whose
				' label is the first payout category followed by this staff name, parsed back from
				' the formatted text.
				For i = 0 To lsvList.Items.Count - 1
					If lsvList.Items.Item(i).SubItems(1).Text = "釣銭持出（" & lstSTwk.Text & "）" Then
						dTome = dTome + CDbl(lsvList.Items.Item(i).SubItems(3).Text)
					End If
				Next 
				
				lstSTwk.SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, Format(dTome, "\\#,0")))
				
				lstSTwk.SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, Format(dTuri + dTome, "\\#,0")))
				
			End If
		Next 
		
		If lsvStaff.Items.Count > 0 Then
			lsvStaff.Items.Item(0).Focused = True
		End If
		
		' The placeholder row keeps the list from being empty; lsvStaff_Click recognises its text
		' and keeps cmdRegi disabled.
		If lsvStaff.Items.Count = 0 Then
			lstSTwk = lsvStaff.Items.Add("配達記録なし")
			lstSTwk.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, " "))
			lstSTwk.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, " "))
			lstSTwk.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, " "))
			lstSTwk.SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, " "))
			lstSTwk.SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, " "))
			lstSTwk.SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, " "))
			lstSTwk.SubItems.Insert(7, New ListViewItem.ListViewSubItem(Nothing, " "))
		Else
		End If

		' Both staff buttons wait for a new click, because the list has just been rebuilt.
		cmdRegi.Enabled = False
		cmdHai.Enabled = False
	End Sub
	Private Sub cmdRe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRe.Click
		MoneyList()
		
		StaffSales()
	End Sub
	
	Private Sub cmdMoney_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMoney.Click
		If lsvOut.Items.Count > 0 Then
			frmOutMoney.ShowDialog()
		End If
	End Sub
	
	''' <summary>
	''' Returns the largest SKey stored for the business day, or 0 when there is none or it is NULL;
	''' callers add 1 to get the next key, so keys are numbered per Day.
	''' </summary>
	Function GetKeyMax() As Short
		Dim Max As Short
		Dim strSql, strDay As String
		
		strDay = Format(dtpMoney.Value, "yyyyMMdd")
		strSql = "select max(SKey) from OutMoney where Day = '" & strDay & "'"
		
		sqlCom.CommandText = strSql
		
		Try

			pRS = sqlCom.ExecuteReader
			
			If pRS.HasRows = True Then
				Do Until pRS.Read = False
					If IsDBNull(pRS.Item(0)) Then
						Max = 0
					Else
						Max = pRS.Item(0)
					End If
				Loop 
			Else
				Max = 0
			End If

		Catch ex As Exception
			Call DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
		Finally
			pRS.Close()
		End Try
		
		GetKeyMax = Max
		
	End Function
	
	Private Sub lsvOut_MouseClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lsvOut.MouseClick
		If lsvOut.Items.Count > 0 Then
			cmdMoney.Enabled = True
		Else
			cmdMoney.Enabled = False
		End If
		
	End Sub
	
	''' <summary>
	''' Deletes the selected ledger row, found by Day and by the SKey kept in its Tag, after
	''' confirmation. It then rebuilds the ledger and the staff list, since staff icons and change
	''' amounts depend on the ledger.
	''' </summary>
	Private Sub cmdDel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDel.Click
		Dim strSql, strSKey, strDay As String
		
		If lsvList.SelectedItems.Count <= 0 Then
			Exit Sub
		End If
		
		strDay = Format(dtpMoney.Value, "yyyyMMdd")
		strSKey = lsvList.SelectedItems.Item(0).Tag
		
		If MsgBox("選択されている明細を消去してもよろしいですか？", MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
			Exit Sub
		End If
		
		strSql = "delete from OutMoney where Day = '" & strDay & "' " & _
				 "and SKey = '" & strSKey & "'"
		
		sqlCom.CommandText = strSql

		Try

			sqlCom.ExecuteNonQuery()
			
		Catch ex As Exception
			Call DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
		Finally
			pRS.Close()
		End Try
		
		Call MoneyList()
		Call StaffSales()
	End Sub
	
	Private Sub cmdHai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHai.Click
		
		frmOutStaff.ShowDialog()
		
	End Sub
	
	Private Sub cmdInMoney_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdInMoney.Click
		
		If lsvIn.Items.Count > 0 Then
			frmOutInMoney.ShowDialog()
		End If
		
	End Sub
	
	Private Sub lsvIn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lsvIn.Click
		If lsvIn.Items.Count > 0 Then
			cmdInMoney.Enabled = True
		Else
			cmdInMoney.Enabled = False
		End If
		
	End Sub
	
	Private Sub lsvIn_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lsvIn.DoubleClick
		
		If lsvIn.Items.Count > 0 Then
			Call cmdInMoney_Click(cmdInMoney, New System.EventArgs())
		End If
		
	End Sub
	
	''' <summary>
	''' Records the selected staff member's column 7 amount as a sales deposit (SType 201) for the
	''' business day. The button is enabled only while a real staff row is selected, so
	''' SelectedItems(0) exists here.
	''' </summary>
	Private Sub cmdRegi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRegi.Click
		Dim StrSql As String
		Dim Li As System.Windows.Forms.ListViewItem
		
		'売上入金の場合
		
		'既に入金済みであったら注意のメッセージを表示(OKならばそのまま入金)
		
		Li = lsvStaff.SelectedItems.Item(0)
		
		' Icon 5 means StaffSales found an existing deposit for this name, so the user must
		' confirm a second deposit.
		If Li.ImageIndex = 5 Then
			If MsgBox("選択したスタッフは既に売上を入金済みです。" & vbCrLf & "入金処理を行いますか？", MsgBoxStyle.OkCancel + MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
				Exit Sub
			End If
		End If
		
		'種別，金額，日時，注釈のセット 保存
		OutMoenyData.Day = Format(dtpMoney.Value, "yyyyMMdd")
		' The key is unique only within Day, because GetKeyMax reads the maximum for the same Day.
		OutMoenyData.Skey = GetKeyMax() + 1
		OutMoenyData.sType = 201
		OutMoenyData.Name = Microsoft.VisualBasic.Left(Li.Text, 20)
		OutMoenyData.OutTime = CDate(CStr(Now))
		' The formatted text is converted to Decimal here through late-bound conversion.
		OutMoenyData.Money = Li.SubItems(7).Text
		
		StrSql = "insert into OutMoney (Day,SKey,Name,Stype,OutTime,Money) " & _
				 "values(@Day,@SKey,@Name,@Stype,@OutTime,@Money)"
		
		sqlCom.CommandText = StrSql
		' Parameters are cleared before and after the insert so the other queries sharing sqlCom
		' never carry them.
		sqlCom.Parameters.Clear()
		sqlCom.Parameters.AddWithValue("@Day", OutMoenyData.Day)
		sqlCom.Parameters.AddWithValue("@SKey", OutMoenyData.Skey)
		sqlCom.Parameters.AddWithValue("@Name", OutMoenyData.Name)
		sqlCom.Parameters.AddWithValue("@Stype", OutMoenyData.sType)
		sqlCom.Parameters.AddWithValue("@OutTime", OutMoenyData.OutTime)
		sqlCom.Parameters.AddWithValue("@Money", OutMoenyData.Money)

		Try
			sqlCom.ExecuteNonQuery()
			
		Catch ex As Exception
			Call DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
		Finally
			sqlCom.Parameters.Clear()
			pRS.Close()
		End Try

		'レジに入金処理をしたスタッフのアイコンを「○」マークに変更する
		
		Li.ImageIndex = 5
		
		' Only the ledger is rebuilt; the staff list is left as it is, and its icon is set by hand
		' just above.
		MoneyList()

		'売上集計の表示を更新
		Call frmMDI.Regi_Open()
	End Sub
	
	''' <summary>
	''' Lays out the panels from the client height using fixed pixel offsets; the lower panel keeps
	''' its height and the upper panel takes the rest. Any error from one assignment is skipped and
	''' the next line still runs.
	''' </summary>
	Private Sub frmOut_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		On Error Resume Next

		Me.fraOut.Height = Me.ClientSize.Height - Me.fraIn.Height - 18
		Me.Picture1.Height = Me.fraOut.Height - 6
		Me.lsvOut.Height = Me.fraOut.Height - 76
		Me.cmdMoney.Top = Me.lsvOut.Top + Me.lsvOut.Height + 6

		Me.lsvList.Height = Me.Picture1.Height - 63

		Me.cmdRe.Top = Me.lsvList.Top + Me.lsvList.Height + 3
		Me.cmdDel.Top = Me.cmdRe.Top

		Me.lsvTotal.Height = Me.lsvList.Height - 40
		Me.lbl1.Top = Me.lsvTotal.Top + Me.lsvTotal.Height + 7
		Me.lblTakeOut.Top = Me.lbl1.Top
		Me.lbl2.Top = Me.lbl1.Top + 16
		Me.lblRegi.Top = Me.lbl2.Top

		Me.fraIn.Top = Me.fraOut.Top + Me.fraOut.Height + 7

		Me.lsvIn.Height = Me.fraIn.Height - 76
		Me.lsvStaff.Height = Me.fraIn.Height - 76
		Me.cmdInMoney.Top = Me.lsvIn.Top + Me.lsvIn.Height + 6
		Me.cmdRegi.Top = Me.lsvIn.Top + Me.lsvIn.Height + 6
		Me.cmdHai.Top = Me.cmdRegi.Top
	End Sub

    ''' <summary>
    ''' These five handlers are attached in frmOut_Load; each sorts by the clicked column through
    ''' the comparer set up there.
    ''' </summary>
    Private Sub LsvOut_ColumnClick(ByVal o As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        ' 押された列番号をソート キーに設定します。
        ' ユーザーが列ヘッダーをクリックすると、列別にソートされます。
        lsvOutSorter.Column = e.Column
        ' ソートを行います。
        Me.lsvOut.Sort()
    End Sub

    Private Sub lsvList_ColumnClick(ByVal o As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        ' 押された列番号をソート キーに設定します。
        ' ユーザーが列ヘッダーをクリックすると、列別にソートされます。
        lsvListSorter.Column = e.Column
        ' ソートを行います。
        Me.lsvList.Sort()
    End Sub

    Private Sub lsvTotal_ColumnClick(ByVal o As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        ' 押された列番号をソート キーに設定します。
        ' ユーザーが列ヘッダーをクリックすると、列別にソートされます。
        lsvTotalSorter.Column = e.Column
        ' ソートを行います。
        Me.lsvTotal.Sort()
    End Sub

    Private Sub lsvIn_ColumnClick(ByVal o As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        ' 押された列番号をソート キーに設定します。
        ' ユーザーが列ヘッダーをクリックすると、列別にソートされます。
        lsvInSorter.Column = e.Column
        ' ソートを行います。
        Me.lsvIn.Sort()
    End Sub

    Private Sub lsvStaff_ColumnClick(ByVal o As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        ' 押された列番号をソート キーに設定します。
        ' ユーザーが列ヘッダーをクリックすると、列別にソートされます。
        lsvStaffSorter.Column = e.Column
        ' ソートを行います。
        Me.lsvStaff.Sort()
    End Sub

	''' <summary>
	''' A double-click acts like the payout button.
	''' </summary>
	Private Sub lsvOut_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lsvOut.DoubleClick
		
		If lsvOut.Items.Count > 0 Then
			Call cmdMoney_Click(cmdMoney, New System.EventArgs())
		End If
		
	End Sub

	''' <summary>
	''' This enables cmdHai whenever the list has items, including the placeholder row.
	''' </summary>
	Private Sub lsvStaff_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lsvStaff.SelectedIndexChanged
		If lsvStaff.Items.Count > 0 Then
			cmdHai.Enabled = True
		Else
			cmdHai.Enabled = False
		End If
	End Sub

	''' <summary>
	''' Clicking empty space clears the selection; the Static variable keeps the last selected item
	''' across calls and reselects it, so one row stays selected.
	''' </summary>
	Private Sub lsvList_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lsvList.MouseUp
		Static lsvListSelectedItem As System.Windows.Forms.ListViewItem
		If lsvList.SelectedItems.Count = 0 Then
			If lsvListSelectedItem Is Nothing Then
				Exit Sub
			Else
				lsvListSelectedItem.Selected = True
			End If
		Else
			lsvListSelectedItem = lsvList.SelectedItems.Item(0)
		End If
	End Sub
	''' <summary>
	''' Delete is allowed only while a ledger row is selected.
	''' </summary>
	Private Sub lsvList_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lsvList.Click

		If lsvList.SelectedItems.Count > 0 Then
			cmdDel.Enabled = True
		Else
			cmdDel.Enabled = False
		End If

	End Sub

	''' <summary>
	''' cmdRegi also requires that the selected row is not the placeholder written when there are no
	''' deliveries.
	''' </summary>
	Private Sub lsvStaff_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lsvStaff.Click

		If lsvStaff.SelectedItems.Count > 0 Then
			cmdHai.Enabled = True
			cmdRegi.Enabled = lsvStaff.SelectedItems.Item(0).Text <> "配達記録なし"
		Else
			cmdHai.Enabled = False
			cmdRegi.Enabled = False
		End If

	End Sub

	''' <summary>
	''' Works the same way as lsvList_MouseUp, keeping one staff row selected for the staff buttons.
	''' </summary>
	Private Sub lsvStaff_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lsvStaff.MouseUp
		Static lsvStaffSelectedItem As System.Windows.Forms.ListViewItem
		If lsvStaff.SelectedItems.Count = 0 Then
			If lsvStaffSelectedItem Is Nothing Then
				Exit Sub
			Else
				lsvStaffSelectedItem.Selected = True
			End If
		Else
			lsvStaffSelectedItem = lsvStaff.SelectedItems.Item(0)
		End If
	End Sub
End Class
