Option Strict Off
Option Explicit On

''' <summary>
''' 入出金集計: the register's payouts (仕入れ, 経費), its other deposits (その他) and the shop and
''' delivery sales over the business days from dtpStart to dtpEnd. tukPrint.CardDrawDC_InOut
''' prints the lists and labels of this form.
''' </summary>
Friend Class frmOutTotal
	Inherits System.Windows.Forms.Form

	Private Sub frmOutTotal_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim sStime As String

		Dim HelpProvider1 As New System.Windows.Forms.HelpProvider
		HelpProvider1.HelpNamespace = HELP_FILE_NAME
		HelpProvider1.SetHelpNavigator(Me, Windows.Forms.HelpNavigator.Topic)
		HelpProvider1.SetShowHelp(Me, True)
		HelpProvider1.SetHelpKeyword(Me, "350_10_regi.htm")

		' The period starts on today's business day, worked out as frmOut.Re_View does: before the
		' start time (EiTime) the business day is still yesterday.
		If ShopData.EiTime = Nothing Then
			sStime = "0000"
		Else
			sStime = ShopData.EiTime
		End If
		If sStime <> "0000" And Format(Now, "HHmm") < sStime Then
			dtpStart.Value = DateAdd(DateInterval.Day, -1, Now)
		Else
			dtpStart.Value = Now
		End If
		dtpEnd.Value = dtpStart.Value

		Call Re_View()
	End Sub

	'集計
	Public Sub Re_View()
		Dim sStime As String
		Dim dtmStart, dtmEnd As Date
		Dim curShi, curKei, curEtc, curUri, curHai As Decimal

		lblDay.Text = Format(dtpStart.Value, "yyyy/MM/dd") & " ～ " & Format(dtpEnd.Value, "yyyy/MM/dd")

		'出金（仕入れ・経費）と入金（その他）: OutMoney.Day is the business day, yyyyMMdd
		Call OutMoneyList(Format(dtpStart.Value, "yyyyMMdd"), Format(dtpEnd.Value, "yyyyMMdd"), curShi, curKei, curEtc)

		'売上: a business day runs from the start time to the start time of the next day
		If ShopData.EiTime = Nothing Then
			sStime = "0000"
		Else
			sStime = ShopData.EiTime
		End If
		dtmStart = DateAdd(DateInterval.Minute, CDbl(Microsoft.VisualBasic.Left(sStime, 2)) * 60 + CDbl(Microsoft.VisualBasic.Right(sStime, 2)), dtpStart.Value.Date)
		dtmEnd = DateAdd(DateInterval.Minute, 1440 + CDbl(Microsoft.VisualBasic.Left(sStime, 2)) * 60 + CDbl(Microsoft.VisualBasic.Right(sStime, 2)), dtpEnd.Value.Date)
		Call SalesTotal(dtmStart, dtmEnd, curUri, curHai)

		lblOutShi.Text = Format(curShi, "\\#,0")
		lblOutKei.Text = Format(curKei, "\\#,0")
		lblOutTotal.Text = Format(curShi + curKei, "\\#,0")

		' Only その他 deposits are income; the float (営業前レジ入金) and the drivers' sales
		' deposits (売上入金) are not, the latter being counted in 配達売上.
		lblInEtc.Text = Format(curEtc, "\\#,0")
		lblInTotal.Text = Format(curEtc, "\\#,0")

		lblUri.Text = Format(curUri, "\\#,0")
		lblHai.Text = Format(curHai, "\\#,0")
		lblUriTotal.Text = Format(curUri + curHai, "\\#,0")

		'荒利 = 売上合計 - 仕入れ合計, and its share of the sales
		lblAra.Text = Format(curUri + curHai - curShi, "\\#,0")
		If curUri + curHai = 0 Then
			lblAraPa.Text = ""
		Else
			lblAraPa.Text = Format((curUri + curHai - curShi) / (curUri + curHai) * 100, "0.0") & "%"
		End If

		If lsvOutTotal.Items.Count > 0 Or lsvInTotal.Items.Count > 0 Then
			cmdPreview.Enabled = True
			cmdPrint.Enabled = True
		Else
			cmdPreview.Enabled = False
			cmdPrint.Enabled = False
		End If
	End Sub

	''' <summary>
	''' Fills lsvOutTotal with the payouts 仕入れ (SType 2) and 経費 (SType 3) and lsvInTotal with
	''' the その他 deposits (SType 102), one row per type and item, and returns their totals.
	''' </summary>
	Private Sub OutMoneyList(ByVal pstrStart As String, ByVal pstrEnd As String, ByRef pcurShi As Decimal, ByRef pcurKei As Decimal, ByRef pcurEtc As Decimal)
		Dim strSql As String
		Dim Li As ListViewItem

		lsvOutTotal.Items.Clear()
		lsvInTotal.Items.Clear()

		strSql = "select Stype, Name, sum(Money) as Total from OutMoney " & _
				 "where (Day >= @Start) and (Day <= @End) and (Stype = 2 or Stype = 3 or Stype = 102) " & _
				 "group by Stype, Name order by Stype, Name"
		sqlCom.CommandText = strSql
		sqlCom.Parameters.Clear()
		sqlCom.Parameters.AddWithValue("@Start", pstrStart)
		sqlCom.Parameters.AddWithValue("@End", pstrEnd)

		Try
			pRS = sqlCom.ExecuteReader
			If pRS.HasRows = True Then
				Do Until pRS.Read = False
					Select Case pRS.Item("Stype")
						Case 2
							Li = lsvOutTotal.Items.Add("仕入れ")
							pcurShi = pcurShi + pRS.Item("Total")
						Case 3
							Li = lsvOutTotal.Items.Add("経費")
							pcurKei = pcurKei + pRS.Item("Total")
						Case Else
							Li = lsvInTotal.Items.Add("その他")
							pcurEtc = pcurEtc + pRS.Item("Total")
					End Select
					Li.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, pRS.Item("Name")))
					Li.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(pRS.Item("Total"), "\\#,0")))
				Loop
			End If
		Catch ex As Exception
			Call DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
		Finally
			sqlCom.Parameters.Clear()
			pRS.Close()
		End Try
	End Sub

	''' <summary>
	''' Totals the sales delivered from pdtmStart up to pdtmEnd: the shop sales (Tel '000') into
	''' pcurUri and the deliveries into pcurHai. Each sale is priced as frmOut.TakeOutMoney prices
	''' it: the items, with tax added when TaxView is 0, plus the negative discounts.
	''' </summary>
	Private Sub SalesTotal(ByVal pdtmStart As Date, ByVal pdtmEnd As Date, ByRef pcurUri As Decimal, ByRef pcurHai As Decimal)
		Dim Tax As Decimal = CDbl(ShopData.Tax) / 100
		Dim strSql As String
		Dim arNum() As String
		Dim arMoney() As String
		Dim kihon, sWari As Decimal
		Dim i As Integer

		strSql = "select Num,Money,Wari,WariPo,Tel from Sales " & _
				 "where (DeliEndTime >= @Start) and (DeliEndTime < @End)"
		sqlCom.CommandText = strSql
		sqlCom.Parameters.Clear()
		sqlCom.Parameters.AddWithValue("@Start", pdtmStart)
		sqlCom.Parameters.AddWithValue("@End", pdtmEnd)

		Try
			pRS = sqlCom.ExecuteReader
			If pRS.HasRows = True Then
				Do While pRS.Read = True
					kihon = 0
					sWari = 0
					' Num and Money are tab-separated lists that line up by position; element 0
					' is empty.
					arNum = Split(pRS.Item("Num"), vbTab)
					arMoney = Split(pRS.Item("Money"), vbTab)
					For i = 1 To UBound(arMoney)
						kihon = kihon + CDec(arMoney(i)) * CDec(arNum(i))
					Next

					If pRS.Item("Wari") < 0 Then
						sWari = pRS.Item("Wari")
					End If
					If pRS.Item("WariPo") < 0 Then
						sWari = sWari + pRS.Item("WariPo")
					End If

					If ShopData.TaxView = 0 Then
						kihon = Int(kihon * (1 + Tax)) + sWari
					Else
						kihon = kihon + sWari
					End If

					If Not IsDBNull(pRS.Item("Tel")) AndAlso pRS.Item("Tel") = "000" Then
						pcurUri = pcurUri + kihon
					Else
						pcurHai = pcurHai + kihon
					End If
				Loop
			End If
		Catch ex As Exception
			Call DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
		Finally
			sqlCom.Parameters.Clear()
			pRS.Close()
		End Try
	End Sub

	Private Sub cmdGo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGo.Click
		Call Re_View()
	End Sub

	Private Sub cmdPreview_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPreview.Click
		strPrint = "InOut"
		frmPreview.ShowDialog()
	End Sub

	Private Sub cmdPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrint.Click
		strPrint = "InOut"
		frmPreview.frmPreview_Load(eventSender, eventArgs)
		frmPreview.GoPrint(False)
		frmPreview.Close()
	End Sub
End Class
