' Builds a customer search from the form's filter controls, runs it, and fills dgvList with one
' formatted row per matching customer. Control states become SQL fragments in a fixed order: a DM
' flag clause (WhereStr), an optional DM history clause (KikanStr), then the customer conditions
' gathered in SyuStr. Every query built here shares that combined WHERE clause. When sales ranking
' is on, it filters a Sales join whose tab-separated item lines are totalled per customer, sorted
' with hikaku2 and cut to the chosen rank range, with each customer's details read through
' CustomerData; otherwise the plain customer query fills the grid directly. The number of rows
' shown, i, then decides which follow-up buttons are enabled and whether the rank range is saved.
Partial Friend Class frmDM
	Inherits System.Windows.Forms.Form

	'**********************************************************************************
	'	機能		:表示ボタンクリック
	'	返り値	:なし
	'**********************************************************************************
	
	Private Sub cmdPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPic.Click
		Dim WhereStr As String
		Dim SelectStr As String
		Dim RestStr As String
		Dim KikanStr As String = vbNullString
		Dim Dcol As DataColumn
		Dim CustData As DataTable
		Dim BaseDayTh As Date
		' KikanDay(0) holds the cutoff moment and KikanDay(1) the same date with its time part
		' dropped.
		Dim KikanDay(1) As Date
        Dim cust_rank1 As String
		Dim i As Integer
        Dim row As DataRow

		Dim sDateString As String
		Dim SyuStr As String
        Dim SyuStrPoint As String

        Dim KbnStr As String
        Dim BirthStr As String
        Dim sDeliEndtime As String

        Dim SalesDataTmp As clsSales
        Dim bufDbl() As String


        ' The two DM boxes choose between four clauses on Cust.DM: both checked gives DM >= 0,
        ' chkDM alone gives DM = 0, chkDM2 alone gives DM <> 0, and neither gives DM < 0.
        If chkDM.CheckState = CheckState.Checked And chkDM2.CheckState = CheckState.Checked Then
            WhereStr = " where(Cust.DM >= 0) "
        ElseIf chkDM.CheckState = CheckState.Checked And chkDM2.CheckState = CheckState.Unchecked Then
            WhereStr = " where(Cust.DM = 0) "
        ElseIf chkDM.CheckState = CheckState.Unchecked And chkDM2.CheckState = CheckState.Checked Then
            WhereStr = " where(Cust.DM <> 0) "
        Else
            WhereStr = " where(Cust.DM < 0) "
        End If

        'DMで納品をチェック
		If chkRe.CheckState = CheckState.Checked Then
			'基準日(最後の納品)
            KikanDay(0) = DateAdd(DateInterval.Day, CDbl(cboRe.Text) * -1, DateTime.Parse(Now))
            ' Rebuilding the date with DateSerial strips the time, so the comparison starts at
            ' midnight. For example, cboRe = "30" at 14:20 gives a cutoff at 00:00 thirty days
            ' back. A non-numeric cboRe text makes CDbl throw before any query runs.
            KikanDay(1) = DateSerial(Year(KikanDay(0)), Month(KikanDay(0)), KikanDay(0).Day)
			
			' With _optRe_0 the subquery is negated, keeping customers who were not in any DM
			' dated on or after the cutoff; otherwise only those who were are kept.
			If _optRe_0.Checked = True Then
				'Notで抽出
				KbnStr = "NOT"
			Else
				KbnStr = vbNullString
			End If
			
			' The date is inserted as text using the current culture's date format, so the
			' database must be able to parse that format.
			KikanStr = "and " & KbnStr & " Cust.ID IN (select DM_Cust.ID from DM_Cust INNER JOIN DM ON DM_Cust.DMID = DM.DMID where (DM.Date >= '" & KikanDay(1) & "'))"
		Else
			KikanStr = vbNullString
		End If
		
		' RestStr is the plain customer listing used when sales ranking is off; it receives SyuStr
		' once all conditions are built.
		RestStr = "select ID,Name,NameKana,FirstDay,LastDay,Cust.Num,Rank1 from Cust" & WhereStr & KikanStr
		
		' BaseDayTh is today's date one month back at midnight. DateSerial rolls month 0 into
		' December of the previous year, and it carries a day number too large for the target
		' month forward into the next month.
		BaseDayTh = DateSerial(Year(DateTime.Parse(Now)), Month(DateTime.Parse(Now)) - 1, DateTime.Parse(Now).Day)

        ' SyuStr starts as Nothing, and VB string concatenation treats Nothing as empty, so each
        ' clause below simply appends to it.
        If _chkSyu_0.CheckState = CheckState.Checked Then
            SyuStr = "and FirstDay >= '" & BaseDayTh & "'"
        End If
        If _chkSyu_1.CheckState = CheckState.Checked Then
            SyuStr = SyuStr & "and FirstDay >= '" & BaseDayTh & "' and Cust.Num >= 2 "
        End If
		
		
		
		
		'where作成---------------------------------------------------------------------------
		Dim where(13) As String
        ' cnt totals CheckState values (Unchecked 0, Checked 1, Indeterminate 2), so any nonzero
        ' sum means at least one box in the group is set.
        Dim cnt As Short

        ' The where array is cleared and reused by each condition group, so slots left over from
        ' one group never reach the next.
        If _optRank_0.Checked = True Then
            '常連顧客-------------------------------------------------------------------------------
            System.Array.Clear(where, 0, where.Length)
            'v.2.0.3------------------------------------------------------------------------
            cnt = 0
            '-------------------------------------------------------------------------------
            Dim JokenRank1 As String = Nothing

            ' Each checked rank box adds an equality on Rank1; box k maps to Rank1 = k + 1.
            If _chkRank(0).CheckState = CheckState.Checked Then where(0) = "Rank1 = 1"
            If _chkRank(1).CheckState = CheckState.Checked Then where(1) = "Rank1 = 2"
            If _chkRank(2).CheckState = CheckState.Checked Then where(2) = "Rank1 = 3"
            If _chkRank(3).CheckState = CheckState.Checked Then where(3) = "Rank1 = 4"
            If _chkRank(4).CheckState = CheckState.Checked Then where(4) = "Rank1 = 5"
            If _chkRank(5).CheckState = CheckState.Checked Then where(5) = "Rank1 = 6"
            For k As Integer = 0 To 5
                'v.2.0.3------------------------------------------------------------------------
                cnt = cnt + _chkRank(k).CheckState
            Next

            If cnt = 0 Then
                JokenRank1 = Nothing
            Else
                'v.2.0.3------------------------------------------------------------------------
                'where(0)が存在するならORつなぎ
                For LoopCnt As Integer = 0 To 5
                    ' Each filled slot is prefixed with " or ", so the chain always starts with
                    ' one spare separator.
                    If where(LoopCnt) <> vbNullString Then
                        JokenRank1 = JokenRank1 & " or " & where(LoopCnt)
                    End If
                Next LoopCnt
                ' Mid from position 5 drops the leading " or ". For example, boxes 0 and 2 give "
                ' or Rank1 = 1 or Rank1 = 3", which becomes "Rank1 = 1 or Rank1 = 3".
                JokenRank1 = Mid(JokenRank1, 5)
                SyuStr = SyuStr & " and (" & JokenRank1 & ") "
            End If
        End If

        ' Unlike the rank group above, this group is not exclusive with it; when both options are
        ' checked, both clauses are ANDed into SyuStr.
        If _optRank_1.Checked = True Then
            '移動客-------------------------------------------------------------------------------
            System.Array.Clear(where, 0, where.Length)
            'v.2.0.3------------------------------------------------------------------------
            cnt = 0
            '-------------------------------------------------------------------------------
            Dim JokenRank2 As String = Nothing

            ' Slots 0–4 match rows where Rank2 is greater than Rank1, for Rank1 values 1 to 5,
            ' with Rank2 capped at 6.
            If _chkIdo(0).CheckState = CheckState.Checked Then where(0) = "(Rank2 >= 2 and Rank2 <= 6 and Rank1 = 1)"
            If _chkIdo(1).CheckState = CheckState.Checked Then where(1) = "(Rank2 >= 3 and Rank2 <= 6 and Rank1 = 2)"
            If _chkIdo(2).CheckState = CheckState.Checked Then where(2) = "(Rank2 >= 4 and Rank2 <= 6 and Rank1 = 3)"
            If _chkIdo(3).CheckState = CheckState.Checked Then where(3) = "(Rank2 >= 5 and Rank2 <= 6 and Rank1 = 4)"
            If _chkIdo(4).CheckState = CheckState.Checked Then where(4) = "(Rank2 = 6 and Rank1 = 5)"
            'v.2.0.3
            If _chkIdo(6).CheckState = CheckState.Checked Then where(6) = "(Rank2 = 1 and Rank1 >= 2 and Rank1 <= 6)"
            ' Slots 6–10 mirror slots 0–4: they match rows where Rank2 is lower than Rank1, for
            ' Rank2 values 1 to 5.
            If _chkIdo(7).CheckState = CheckState.Checked Then where(7) = "(Rank2 = 2 and Rank1 >= 3 and Rank1 <= 6)"
            If _chkIdo(8).CheckState = CheckState.Checked Then where(8) = "(Rank2 = 3 and Rank1 >= 4 and Rank1 <= 6)"
            If _chkIdo(9).CheckState = CheckState.Checked Then where(9) = "(Rank2 = 4 and Rank1 >= 5 and Rank1 <= 6)"
            If _chkIdo(10).CheckState = CheckState.Checked Then where(10) = "(Rank2 = 5 and Rank1 = 6)"
            ' The count runs over boxes 0 to 11, while the join below only uses slots that
            ' received a clause.
            For k As Integer = 0 To 11
                'v.2.0.3
                cnt = cnt + _chkIdo(k).CheckState
            Next

            If cnt = 0 Then
                JokenRank2 = Nothing
            Else
                'v.2.0.3
                'where(0)が存在するならORつなぎ
                For LoopCnt As Integer = 0 To 11
                    If where(LoopCnt) <> vbNullString Then
                        JokenRank2 = JokenRank2 & " or " & where(LoopCnt)
                    End If
                Next LoopCnt
                ' Drops the leading " or " in the same way as the rank group above.
                JokenRank2 = Mid(JokenRank2, 5)
                SyuStr = SyuStr & " and (" & JokenRank2 & ") "
            End If
        End If

        '通常条件---------------------------------------------------------------------------
        SyuStrPoint = Nothing
		' The general conditions are ANDed with each other, unlike the OR-joined rank groups.
		System.Array.Clear(where, 0, where.Length)
		'v.2.0.3
		cnt = 0
        '-------------------------------------------------------------------------------
        If _chkCon(0).CheckState = CheckState.Checked Then
            'v.3.2.0 var->type
            With dtpFirst
                ' Only the date part of the picker is used; the time of day is supplied below.
                sDateString = Format(dtpFirst.Value, "yyyy/MM/dd")

                'v.3.0.0
                If cboFirst.SelectedIndex = 0 Then
                    '○○○日以降
                    sDateString = sDateString & " 00:00:01"
                    ' Index 0 means "on or after", so the bound is 00:00:01 of the chosen day; any
                    ' other index means "on or before", using 23:59:59 so the whole day is
                    ' included.
                    SelectStr = " >= "
                Else
                    '○○○日以前
                    sDateString = sDateString & " 23:59:59"
                    SelectStr = " <= "
                End If

                ' The parse validates the built text, and assigning it back to the string
                ' re-renders it in the current culture's format for the SQL literal. The FirstDay
                ' > 1970/1/1 part of the clause keeps out rows holding an earlier date.
                sDateString = DateTime.Parse(sDateString)

				'v.3.2.0 ok
                where(0) = "(FirstDay > '" & DateTime.Parse("1970/1/1") & "')and(FirstDay" & SelectStr & "'" & sDateString & "')"

			End With
        End If

        If _chkCon(1).CheckState = CheckState.Checked Then
            'v.3.2.0 var->type
            With dtpLast
                ' Follows the same rules as the first-visit date above, applied to LastDay with
                ' dtpLast and cboLast.
                sDateString = Format(dtpLast.Value, "yyyy/MM/dd")

                'v.3.0.0
                If cboLast.SelectedIndex = 0 Then
                    '○○○日以降
                    sDateString = sDateString & " 00:00:01"
                    SelectStr = " >= "
                Else
                    '○○○日以前
                    sDateString = sDateString & " 23:59:59"
                    SelectStr = " <= "
                End If

                ' The same parse-and-re-render as for FirstDay; LastDay must also be later than
                ' 1970/1/1.
                sDateString = DateTime.Parse(sDateString)

				'v.3.2.0 ok
                where(1) = "(LastDay > '" & DateTime.Parse("1970/1/1") & "')and(LastDay" & SelectStr & "'" & sDateString & "')"
			End With
        End If

        ' Only the combo boxes are read inside this With block, not dtpLast itself.
        If _chkCon(2).CheckState = CheckState.Checked Then
            'v.3.2.0  var->type
            With dtpLast
                'v.3.0.0
                If cboNum.SelectedIndex = 0 Then
                    '○○回以上
                    SelectStr = " >= "
                Else
                    '○○回以下
                    SelectStr = " <= "
                End If

                ' The selected count is inserted as a quoted literal; if cboKaisu has no
                ' selection, index -1 makes Items throw.
                where(2) = "(Cust.Num" & SelectStr & "'" & cboKaisu.Items(cboKaisu.SelectedIndex) & "')"
            End With
        End If

		' Sums CheckState over the three general condition boxes, as in the rank groups.
		For k As Integer = 0 To 2
			'v.2.0.3
			cnt = cnt + _chkCon(k).CheckState
        Next

        If cnt = 0 Then
            SyuStrPoint = Nothing
        Else
            'where(0)が存在するならANDつなぎ
            For LoopCnt As Integer = 0 To 2
                If where(LoopCnt) <> vbNullString Then
                    SyuStrPoint = SyuStrPoint & " and " & where(LoopCnt)
                End If
            Next LoopCnt
            ' Mid from position 6 drops the leading " and " (five characters) before the group is
            ' wrapped in parentheses.
            SyuStrPoint = Mid(SyuStrPoint, 6)
            SyuStr = SyuStr & " and (" & SyuStrPoint & ") "
        End If

        ' The attribute text is matched as a substring with LIKE, and single quotes are doubled so
        ' the text stays inside the literal. With an empty text box the attribute filter is
        ' skipped entirely.
        If chkAttr.Checked = True Then
            '属性指定(On-Off)
            If txtAttr.Text <> vbNullString Then
                '属性指定文字列(on-off)
                If chkAttr_not.Checked = False Then
                    '属性を含む
                    SyuStr = SyuStr & " and (Cust.Attr like '%" & txtAttr.Text.Replace("'", "''") & "%')"
                Else
                    '属性を含まない
                    SyuStr = SyuStr & " and ((Cust.Attr not like '%" & txtAttr.Text.Replace("'", "''") & "%')or(Cust.Attr IS NULL))"
                End If
            End If
        End If

        ' Val reads the leading number in the text, so "12ab" becomes 12 and text with no leading
        ' digits becomes 0.
        If _optEtc_0.Checked = True Then
            If txtID.Text <> vbNullString Then SyuStr = SyuStr & " and (Cust.ID = " & Val(txtID.Text) & ")"
        End If

        ' Each other-condition box adds its clause independently, and all of them are ANDed.
        If _optEtc_1.Checked = True Then
            'その他
            If _chkEtc(0).CheckState = CheckState.Checked Then
                '性別
                'v.8.3.1
                SyuStr = SyuStr & " and (Sex = " & IIf(_optSex_0.Checked = True, 1, 2) & ")"
            End If

            ' The customer's birth month must equal the month picked in cboBirth, and Birth must
            ' be after 1920/1/1, which keeps out rows holding an earlier date.
            If _chkEtc(1).CheckState = CheckState.Checked Then
                '誕生日
                BirthStr = "DATEPART(mm,Birth) = " & cboBirth.Items(cboBirth.SelectedIndex)
                SyuStr = SyuStr & " and ((Birth > '" & DateTime.Parse("1920/1/1") & "')and(" & BirthStr & "))"
            End If

            ' BirthStr is reused here for the district text, with single quotes doubled; a blank
            ' entry adds no clause.
            If _chkEtc(2).CheckState = CheckState.Checked Then
                '地区
                BirthStr = txtAddress.Text.Replace("'", "''")
                ' An empty district string is skipped, so the box can be checked without narrowing
                ' the result.
                If BirthStr <> vbNullString Then
                    SyuStr = SyuStr & " and (Shiku like '%" & BirthStr & "%')"
                End If
            End If
        End If

        ' Keeps only customers whose Mail value is not empty.
        If chkMail.CheckState = CheckState.Checked Then
            'v.5.4.0
            SyuStr = SyuStr & " and (Mail != '')"
        End If

        'v.3.1.0
        RestStr = RestStr & SyuStr

        ' strMyFormSQL and lblSql receive the same WHERE clause as the listing, differing only in
        ' the selected columns.
        strMyFormSQL = "select * from Cust" & WhereStr & KikanStr & SyuStr
        lblSql.Text = "select Mail from Cust" & WhereStr & KikanStr & SyuStr

        ' The grid is reset before a new DataTable is bound to it.
        init_dgv(dgvList)

        CustData = New DataTable()

        ' Every column is a string, because each value is formatted (zero-padded, date text,
        ' "-----" placeholders) before it is stored.
        Dcol = New DataColumn()
        Dcol.DataType = System.Type.GetType("System.String")
        Dcol.ColumnName = "Ranking"
        CustData.Columns.Add(Dcol)

        Dcol = New DataColumn()
        Dcol.DataType = System.Type.GetType("System.String")
        Dcol.ColumnName = "ID"
        CustData.Columns.Add(Dcol)

        Dcol = New DataColumn()
        Dcol.DataType = System.Type.GetType("System.String")
        Dcol.ColumnName = "NameKana"
        CustData.Columns.Add(Dcol)

        Dcol = New DataColumn()
        Dcol.DataType = System.Type.GetType("System.String")
        Dcol.ColumnName = "FirstDay"
        CustData.Columns.Add(Dcol)

        Dcol = New DataColumn()
        Dcol.DataType = System.Type.GetType("System.String")
        Dcol.ColumnName = "LastDay"
        CustData.Columns.Add(Dcol)

        Dcol = New DataColumn()
        Dcol.DataType = System.Type.GetType("System.String")
        Dcol.ColumnName = "Num"
        CustData.Columns.Add(Dcol)

        Dcol = New DataColumn()
        Dcol.DataType = System.Type.GetType("System.String")
        Dcol.ColumnName = "Rank1"
        CustData.Columns.Add(Dcol)

        Dcol = New DataColumn()
        Dcol.DataType = System.Type.GetType("System.String")
        Dcol.ColumnName = "Uri"
        CustData.Columns.Add(Dcol)

        Dim DateEnd As DateTime
        Dim DateStart As DateTime
        Dim ItemDic As Dictionary(Of Integer, Integer)
        Dim Uri As Integer
        Dim ItemList As List(Of KeyValuePair(Of Integer, Integer))

        ' In sales ranking mode, every period ends yesterday at the current time of day and starts
        ' the chosen number of years or months before now.
        If chkKikan.Checked = True Then
            If _optKikan_0.Checked = True Then
                '期間３年
                DateStart = DateAdd(DateInterval.Year, -3, DateTime.Parse(Now))
                DateEnd = DateAdd(DateInterval.Day, -1, DateTime.Parse(Now))
            ElseIf _optKikan_1.Checked = True Then
                '期間２年
                DateStart = DateAdd(DateInterval.Year, -2, DateTime.Parse(Now))
                DateEnd = DateAdd(DateInterval.Day, -1, DateTime.Parse(Now))
            ElseIf _optKikan_2.Checked = True Then
                '期間１年
                DateStart = DateAdd(DateInterval.Year, -1, DateTime.Parse(Now))
                DateEnd = DateAdd(DateInterval.Day, -1, DateTime.Parse(Now))
            ElseIf _optKikan_3.Checked = True Then
                '期間６ヶ月
                DateStart = DateAdd(DateInterval.Month, -6, DateTime.Parse(Now))
                DateEnd = DateAdd(DateInterval.Day, -1, DateTime.Parse(Now))
            ElseIf _optKikan_4.Checked = True Then
                '期間３ヶ月
                DateStart = DateAdd(DateInterval.Month, -3, DateTime.Parse(Now))
                DateEnd = DateAdd(DateInterval.Day, -1, DateTime.Parse(Now))
            ElseIf _optKikan_5.Checked = True Then
                '期間１ヶ月
                DateStart = DateAdd(DateInterval.Month, -1, DateTime.Parse(Now))
                DateEnd = DateAdd(DateInterval.Day, -1, DateTime.Parse(Now))
            End If


            ItemDic = New Dictionary(Of Integer, Integer)

            ' Sales is LEFT OUTER JOINed to Cust so the customer filters built above also apply to
            ' sales rows. The period is half-open: on or after DateStart and before DateEnd.
            sDeliEndtime = "select Sales.Num,Money,Wari,WariPo,Sales.ID,DeliEndTime from Sales LEFT OUTER JOIN Cust ON Sales.ID = Cust.ID " & WhereStr & KikanStr & SyuStr & " and (DeliEndTime >= '" & DateStart & "')and(DeliEndTime < '" & DateEnd & "')  ORDER by Day ,Skey"

            sqlCom.CommandText = sDeliEndtime

            ' The reader goes into the shared pRS, and the Finally block closes it whether the
            ' read succeeds or fails.
            Try
                pRS = sqlCom.ExecuteReader()
                If pRS.HasRows = False Then
                Else
                    SalesDataTmp = SalesData
                    Do Until (pRS.Read() = False)
                        ' Rows with an ID of 0 or less are skipped and not counted toward any
                        ' customer.
                        If pRS("ID") > 0 Then
                            Uri = 0
                            Console.WriteLine(pRS("ID"))
                            Erase bufDbl
                            ' Num and Money each hold tab-separated per-item values; element 0 is
                            ' skipped, so item data starts at index 1.
                            bufDbl = Split(pRS("Num"), vbTab)

                            For k As Integer = 1 To UBound(bufDbl)
                                SalesDataTmp.Num(k) = bufDbl(k)
                            Next

                            Erase bufDbl
                            bufDbl = Split(pRS("Money"), vbTab)

                            For k As Integer = 1 To UBound(bufDbl)
                                SalesDataTmp.Money(k) = bufDbl(k)
                            Next

                            'v.8.1.0
                            For k As Integer = 1 To UBound(bufDbl)
                                ' Multiplies quantity by price per item and stops at the first
                                ' item whose quantity is 0 or less. For example, Num "x⇥2⇥1⇥0" and
                                ' Money "x⇥500⇥300⇥0" total 2×500 + 1×300 = 1300.
                                If SalesDataTmp.Num(k) > 0 Then
                                    Uri = Convert.ToInt32(Uri + (SalesDataTmp.Money(k) * SalesDataTmp.Num(k)))
                                Else
                                    Exit For
                                End If
                            Next

                            ' Wari and WariPo are then added exactly as stored, so any sign they
                            ' carry directly changes the sale total.
                            Uri = Uri + (pRS("Wari") + pRS("WariPo"))

                            ' Totals accumulate per customer ID, so several sales for one customer
                            ' add up into a single ranking entry.
                            If ItemDic.ContainsKey(pRS("ID")) = True Then
                                ItemDic(pRS("ID")) += Uri
                            Else
                                'v.2.0.0-2
                                'v.4.2.10 stmp->pRs("ID")
                                ItemDic.Add(pRS("ID"), Uri)
                            End If
                        End If

                    Loop
                    ' Clears the local reference only.
                    SalesDataTmp = Nothing
                End If
            Catch ex As Exception
                ' StackFrame(1) names the method that called this handler, and that name is
                ' appended to the message passed to DB_Error.
                DB_Error((ex.Message & New StackFrame(1).GetMethod().Name))
            Finally
                pRS.Close()
            End Try


            ' The dictionary is copied into a list so it can be ordered with the hikaku2
            ' comparison.
            ItemList = New List(Of KeyValuePair(Of Integer, Integer))(ItemDic)
            ItemList.Sort(AddressOf hikaku2)
            Dim index As Integer = 0

            index = 0

            ' index is each entry's 1-based position in the sorted list. Only positions between
            ' _nudKikan_0 and _nudKikan_1, inclusive, become rows; for example, 1 and 10 show the
            ' first ten.
            For Each n In ItemList
                row = CustData.NewRow()
                index = index + 1
                If index >= _nudKikan_0.Value And index <= _nudKikan_1.Value Then
                    ' GetData loads one customer into CustomerData, and the With block reads the
                    ' loaded fields; i counts only the rows actually added.
                    CustomerData.GetData(n.Key)
                    With CustomerData
                        i = i + 1
                        row("Ranking") = Format(index, "00000")
                        row("ID") = Format(n.Key, "00000")
                        ' The name falls back to NameKana when Name is DBNull, Nothing or empty,
                        ' because VB's string = Nothing comparison is true for "".
                        If IsDBNull(.Name) = True Then
                            row("NameKana") = .NameKana
                        ElseIf .Name = Nothing Then
                            row("NameKana") = .NameKana
                        Else
                            row("NameKana") = .Name
                        End If
                        ' A null date, or one with a year before 1950, is shown as "-----" instead
                        ' of a date.
                        If IsDBNull(.FirstDay) = True Then
                            row("FirstDay") = "-----"
                        ElseIf Year(.FirstDay) < 1950 Then
                            row("FirstDay") = "-----"
                        Else
                            row("FirstDay") = Format(.FirstDay, "yyyy/MM/dd")
                        End If
                        If IsDBNull(.LastDay) = True Then
                            row("LastDay") = "-----"
                        ElseIf Year(.LastDay) < 1950 Then
                            row("LastDay") = "-----"
                        Else
                            row("LastDay") = Format(.LastDay, "yyyy/MM/dd")
                        End If

                        ' The visit count is blanked based on LastDay being DBNull, not on Num
                        ' itself.
                        If IsDBNull(.LastDay) = True Then
                            row("Num") = "-----"
                        Else
                            row("Num") = Format(.Num, "00000")
                        End If

                        'v.2.2.4
                        Select Case (.Rank(1) - 1)
                            ' In this branch, Rank(1) minus one maps 0–5 to S, A, B, C, D and Z;
                            ' any other value shows "-".
                            Case 0
                                cust_rank1 = "S"
                            Case 1
                                cust_rank1 = "A"
                            Case 2
                                cust_rank1 = "B"
                            Case 3
                                cust_rank1 = "C"
                            Case 4
                                cust_rank1 = "D"
                            Case 5
                                cust_rank1 = "Z"
                            Case Else
                                cust_rank1 = "-"
                        End Select
                        row("Rank1") = cust_rank1
                        ' Shows the customer's period total with thousand separators after a
                        ' literal backslash character, the result of the escaped backslash in the
                        ' format string.
                        row("Uri") = Format(n.Value, "\\#,0")
                        CustData.Rows.Add(row)
                    End With
                End If
            Next

            ' The grid is bound only after every row is added, so it shows the finished ranking in
            ' one pass.
            dgvList.DataSource = CustData
        Else


            'v.2.2.1
            sqlCom.CommandText = RestStr

            ' Without a sales ranking, rows are numbered in the order the database returns them,
            ' and i counts every customer read.
            Try
                pRS = sqlCom.ExecuteReader()
                If pRS.HasRows = False Then
                Else
                    Do Until (pRS.Read() = False)
                        row = CustData.NewRow()
                        i = i + 1
                        row("Ranking") = Format(i, "00000")
                        row("ID") = Format(pRS("ID"), "00000")
                        ' Applies the same name and date fallbacks as the ranking branch, but
                        ' reads them straight from the reader.
                        If IsDBNull(pRS("Name")) = True Then
                            row("NameKana") = pRS("NameKana")
                        ElseIf pRS("Name") = Nothing Then
                            row("NameKana") = pRS("NameKana")
                        Else
                            row("NameKana") = pRS("Name")
                        End If
                        If IsDBNull(pRS("FirstDay")) = True Then
                            row("FirstDay") = "-----"
                        ElseIf Year(pRS("FirstDay")) < 1950 Then
                            row("FirstDay") = "-----"
                        Else
                            row("FirstDay") = Format(pRS("FirstDay"), "yyyy/MM/dd")
                        End If
                        If IsDBNull(pRS("LastDay")) = True Then
                            row("LastDay") = "-----"
                        ElseIf Year(pRS("LastDay")) < 1950 Then
                            row("LastDay") = "-----"
                        Else
                            row("LastDay") = Format(pRS("LastDay"), "yyyy/MM/dd")
                        End If

                        If IsDBNull(pRS("LastDay")) = True Then
                            row("Num") = "-----"
                        Else
                            row("Num") = Format(pRS("Num"), "00000")
                        End If
                        'v.2.2.4
                        Select Case pRS("Rank1")
                            ' Here Rank1 values 1–6 map to S, A, B, C, D and Z; any other value
                            ' shows "-".
                            Case 1
                                cust_rank1 = "S"
                            Case 2
                                cust_rank1 = "A"
                            Case 3
                                cust_rank1 = "B"
                            Case 4
                                cust_rank1 = "C"
                            Case 5
                                cust_rank1 = "D"
                            Case 6
                                cust_rank1 = "Z"
                            Case Else
                                cust_rank1 = "-"
                        End Select
                        row("Rank1") = cust_rank1
                        ' No sales total is computed in this mode, so Uri is always shown as
                        ' "-----".
                        row("Uri") = "-----"
                        CustData.Rows.Add(row)
                    Loop
                End If
            Catch ex As Exception
                ' Failures are reported the same way as in the ranking branch.
                DB_Error((ex.Message & New StackFrame(1).GetMethod().Name))
            Finally
                ' Closes the reader whether or not reading failed, so the shared pRS is free for
                ' the next query.
                pRS.Close()
            End Try

            dgvList.DataSource = CustData
        End If


        '件数表示

        If i = 0 Then
            ' With no rows, every follow-up action is disabled and the user is told that no
            ' customer matched.
            Me.cmdCustView.Enabled = False
            Me._cmdGo_0.Enabled = False
            Me._cmdGo_1.Enabled = False
            Me._cmdGoH_0.Enabled = False
            Me._cmdGoH_1.Enabled = False
            Me.cmdEx.Enabled = False
            Me.cmdExFull.Enabled = False
            Me.cmdMail.Enabled = False
            MsgBox("条件に該当する顧客はございません。", MsgBoxStyle.Exclamation)
        Else
            ' cmdMail is enabled only when the mail-address filter was on, because only then are
            ' all listed customers sure to have a Mail value.
            If i > 0 Then
                Me._cmdGo_0.Enabled = True
                Me._cmdGo_1.Enabled = True
                Me._cmdGoH_0.Enabled = True
                Me._cmdGoH_1.Enabled = True
                Me.cmdEx.Enabled = True
                Me.cmdExFull.Enabled = True
                If chkMail.CheckState = CheckState.Checked Then
                    Me.cmdMail.Enabled = True
                Else
                    Me.cmdMail.Enabled = False
                End If
            Else
                Me.cmdCustView.Enabled = False
                Me._cmdGo_0.Enabled = False
                Me._cmdGo_1.Enabled = False
                Me._cmdGoH_0.Enabled = False
                Me._cmdGoH_1.Enabled = False
                Me.cmdEx.Enabled = False
                Me.cmdExFull.Enabled = False
                Me.cmdMail.Enabled = False
            End If

            ' The count is shown with thousand separators.
            lblNum.Text = Format(i, "#,#")

            ' The rank range is saved under section "DM", keys KIKAN_S and KIKAN_E, but only when
            ' at least one row was shown.
            SaveSetting("Deli_taro", "DM", "KIKAN_S", _nudKikan_0.Value)
            SaveSetting("Deli_taro", "DM", "KIKAN_E", _nudKikan_1.Value)
        End If

    End Sub
End Class
