Option Strict Off
Option Explicit On
''' <summary>
''' 注文状況: the MDI home screen. It lists the orders of the business day (GetEiTimeSQL) and the
''' orders still in progress, with their delivery progress. Tag holds the key (Day &amp; SKey) of
''' the selected order, so Re_View selects it again after a reload.
''' </summary>
Partial Friend Class frmTop
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The list is read again whenever the board opens or comes back to the front (注文状況 from
    ''' the menu, or another MDI child closed), so it never shows an old status.
    ''' </summary>
    Private Sub frmTop_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load, Me.Activated
        Call Re_View()
    End Sub

    ''' <summary>
    ''' Reloads the list and selects the order whose key is in Tag. Status runs 1 (受付) → 2 (出前中)
    ''' → 3 (容器未回収) → 0 (完了), as frmTopSub sets it.
    ''' </summary>
    Public Sub Re_View()
        Dim strKey As String = CStr(Me.Tag)
        Dim lstItem As ListViewItem
        Dim strName As String
        Dim strIcon As String
        Dim strStatus As String

        lsvTop.BeginUpdate()
        lsvTop.Items.Clear()

        ' Orders of the business day, and any earlier order not yet complete (Status 0).
        strSQL = "select Sales.Day,Sales.SKey,Sales.ID,ComeTime,StaffOrder,YoTime,DeliTime,StaffDemae," & _
                 "DeliEndTime,OkeTime,StaffOke,Status,Sales.Kake,Name,NameKana,ShiKu,Banchi,Building" & _
                 " from Sales LEFT OUTER JOIN Cust ON Sales.ID = Cust.ID" & _
                 " where (" & GetEiTimeSQL() & ")or(Status <> 0)" & _
                 " order by Sales.Day,Sales.SKey"
        sqlCom.CommandText = strSQL
        Try
            pRS = sqlCom.ExecuteReader
            Do While pRS.Read
                ' ID -1, or no Cust row, is a deleted customer, as in frmSalesView.
                If pRS("ID") = -1 Or IsDBNull(pRS("NameKana")) Then
                    strName = "削除"
                ElseIf IsDBNull(pRS("Name")) OrElse pRS("Name") = "" Then
                    strName = pRS("NameKana")
                Else
                    strName = pRS("Name")
                End If

                Select Case pRS("Status")
                    Case 1
                        strStatus = "受付"
                        strIcon = "Clipboard-001.ico"
                        ' A reserved order waiting for its time carries the reservation icon.
                        If Format(pRS("YoTime"), "yyyy") >= 1950 Then strIcon = "yoyaku.ico"
                    Case 2
                        strStatus = "出前中"
                        strIcon = "car.ico"
                    Case 3
                        strStatus = "容器未回収"
                        strIcon = "oke.ico"
                    Case Else
                        strStatus = "完了"
                        strIcon = "Clipboard-002.ico"
                End Select

                lstItem = lsvTop.Items.Add(Mid(pRS("Day"), 5) & Format(pRS("SKey"), "000"), strIcon)
                lstItem.Tag = pRS("Day") & pRS("SKey")
                lstItem.SubItems.Add(strStatus)
                lstItem.SubItems.Add(DateToTimeView2(pRS("YoTime")))
                lstItem.SubItems.Add(IIf(pRS("Kake") = True, "掛", ""))
                lstItem.SubItems.Add(strName)
                lstItem.SubItems.Add("" & pRS("ShiKu") & pRS("Banchi") & pRS("Building"))
                lstItem.SubItems.Add(DateToTimeView(pRS("ComeTime")))
                lstItem.SubItems.Add(pRS("StaffOrder") & "")
                lstItem.SubItems.Add(DateToTimeView(pRS("DeliTime")))
                lstItem.SubItems.Add(pRS("StaffDemae") & "")
                lstItem.SubItems.Add(DateToTimeView(pRS("DeliEndTime")))
                lstItem.SubItems.Add(DateToTimeView(pRS("OkeTime")))
                lstItem.SubItems.Add(pRS("StaffOke") & "")
            Loop
        Catch ex As Exception
            DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod().Name)
        Finally
            pRS.Close()
        End Try
        lsvTop.EndUpdate()

        ' The reader is closed, so selecting can load SalesData and CustomerData.
        For Each lstItem In lsvTop.Items
            If lstItem.Tag = strKey Then
                lstItem.Selected = True
                lstItem.Focused = True
                lstItem.EnsureVisible()
                Exit For
            End If
        Next
    End Sub

    Private Sub lsvTop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvTop.SelectedIndexChanged
        ' Tag keeps the last key while the list is cleared, so Re_View can select it again.
        If lsvTop.SelectedItems.Count = 0 Then
            lblName.Text = Nothing
            lblStaff.Text = Nothing
            cmdSub.Enabled = False
            cmdChange.Enabled = False
        Else
            Me.Tag = lsvTop.SelectedItems(0).Tag
            Call GetSelectData()
            cmdSub.Enabled = True
            cmdChange.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Loads SalesData and CustomerData for the selected order, and shows its customer and
    ''' order-taking staff, which frmTopSub and frmOrderChange read from lblName and lblStaff.
    ''' </summary>
    Private Sub GetSelectData()
        Dim strKey As String = lsvTop.SelectedItems(0).Tag

        SalesData.GetData(Strings.Left(strKey, 8), CShort(Mid(strKey, 9)))
        CurrentID = SalesData.ID
        CustomerData.GetData(CurrentID)

        lblName.Text = lsvTop.SelectedItems(0).SubItems(4).Text
        lblStaff.Text = SalesData.StaffOrder
    End Sub

    '出前状況入力
    Private Sub cmdSub_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSub.Click
        If lsvTop.SelectedItems.Count = 0 Then Exit Sub
        ' Read again, so frmTopSub starts from the order as it is now saved.
        Call GetSelectData()
        frmTopSub.ShowDialog()
        Call Re_View()
    End Sub

    Private Sub lsvTop_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvTop.DoubleClick
        Call cmdSub_Click(cmdSub, New System.EventArgs())
    End Sub

    '注文変更
    Private Sub cmdChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChange.Click
        If lsvTop.SelectedItems.Count = 0 Then Exit Sub
        Call GetSelectData()
        frmOrderChange.ShowDialog()
        Call Re_View()
    End Sub

    ''' <summary>
    ''' 容器未回収リスト: puts the keys of every order whose containers are out (Status 3) into
    ''' pstrOkeList, comma-separated, and prints through frmPreview or, with SET/PRINTER set, the
    ''' receipt printer.
    ''' </summary>
    Private Sub cmdOke_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOke.Click
        Dim strList As String = Nothing

        strSQL = "select Day,SKey from Sales where Status = 3 order by Day,SKey"
        sqlCom.CommandText = strSQL
        Try
            pRS = sqlCom.ExecuteReader
            Do While pRS.Read
                strList = strList & pRS("Day") & pRS("SKey") & ","
            Loop
        Catch ex As Exception
            DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod().Name)
        Finally
            pRS.Close()
        End Try

        ' Both print routines need at least one key.
        If strList = Nothing Then
            MsgBox("未回収の容器はございません。", MsgBoxStyle.Information)
            Exit Sub
        End If

        tukPrint.pstrOkeList = strList
        strPrint = "OKE_LIST"
        If GetSetting("Deli_taro", "SET", "PRINTER", 0) = 0 Then
            frmPreview.ShowDialog()
        Else
            frmPrinterR.ShowDialog()
        End If
    End Sub

End Class
