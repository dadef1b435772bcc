Imports System.ComponentModel

Partial Friend Class frmSalesView
    Inherits System.Windows.Forms.Form

    Private Sub frmSalesView_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim i As Short

        ' Saves pickers 1 to 3 as START1–START3 and END1–END3, so each list needs at least four
        ' entries, because index 0 is never read here.
        For i = 1 To 3
            Call SaveSetting("Deli_taro", "TIME", "START" & CStr(i), CStr(_dtpTimeS(i).Value))
        Next i
        For i = 1 To 3
            Call SaveSetting("Deli_taro", "TIME", "END" & CStr(i), CStr(_dtpTimeE(i).Value))
        Next i

    End Sub

    '-----------------------------------
    '表示更新（指定日）
    '-----------------------------------
    Private Sub sstTotal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sstTotal.SelectedIndexChanged
        Static selectindex As Short = Me.sstTotal.SelectedIndex

        Call init_dgv()

        Me.cmdLogExport.Enabled = False

        selectindex = Me.sstTotal.SelectedIndex

        Me.lsvOrder.Items.Clear()
        Me.lsvStaff.Items.Clear()

    End Sub

    Sub Re_View()

    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Sets the second date picker to one day before now.
        Me._dtpDate(2).Value = DateAdd(DateInterval.Day, -1, Date.Parse(CStr(Now)))
    End Sub

    ''' <summary>
    ''' Rebuilds the grid columns from scratch and disables the action buttons and clears the total,
    ''' so nothing refers to the previously chosen order.
    ''' </summary>
    Private Sub init_dgv()

        With Me.dgvSales
            'ヘッダー用データソースの解除
            .DataSource = Nothing
            .Columns.Clear()

            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeRows = False
            .MultiSelect = False
            .ReadOnly = True
            .RowHeadersVisible = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect

            ' KEY must stay the first column. The row handler reads column 0 for the order key,
            ' and column 0 is the one hidden below.
            Dim dgKEY As New DataGridViewTextBoxColumn
            With dgKEY
                .DataPropertyName = "KEY"
                .Name = "KEY"
                .Width = 1
            End With

            Dim dgNo As New DataGridViewTextBoxColumn
            With dgNo
                .DataPropertyName = "COL1"
                .Name = "注文日時"
                .Width = 102
            End With

            Dim dgCust As New DataGridViewTextBoxColumn
            With dgCust
                .DataPropertyName = "COL2"
                .Name = "No"
                .Width = 55
            End With

            Dim dgNAME As New DataGridViewTextBoxColumn
            With dgNAME
                .DataPropertyName = "COL3"
                .Name = "名前"
                .Width = 80
            End With

            Dim dgTEL As New DataGridViewTextBoxColumn
            With dgTEL
                .DataPropertyName = "COL4"
                .Name = "電話番号"
                .Width = 80
            End With

            .Columns.AddRange(New DataGridViewColumn() {dgKEY, dgNo, dgCust, dgNAME, dgTEL})

            ' Hidden, but it still carries the key for each row.
            .Columns(0).Visible = False

            .Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        End With

        Me.cmdCust.Enabled = False
        Me.cmdDel.Enabled = False
        Me.cmdSales.Enabled = False
        Me.cmdYo.Enabled = False
        Me.cmdStaff.Enabled = False
        Me.cmdPrint.Enabled = False
        Me.cmdChange.Enabled = False

        Me.lblTotal.Text = ""

    End Sub

    Private Sub dgvSales_RowEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' Only the text before the first tab in the hidden KEY cell is used. Its first 8
        ' characters and the rest are passed separately, e.g. "1234567815" gives "12345678" and
        ' 15. The rest must fit in a Short.
        Dim vKey() As String = Split(Me.dgvSales.Item(0, e.RowIndex).Value, vbTab)
        Dim resultkey As String = vKey(0)

        Dim SalesTotal As Decimal
        Dim item_No As String
        Dim option_No As String
        Dim ListViewItem As ListViewItem

        ' A grid Tag of 2 reads the order from the log data. Any other value, or an empty Tag
        ' (which converts to 0), reads the current data.
        If CDbl(Me.dgvSales.Tag) = 2 Then
            Call SalesData.GetData_log(Microsoft.VisualBasic.Left(resultkey, 8), CShort(Mid(resultkey, 9)))
        Else
            Call SalesData.GetData(Microsoft.VisualBasic.Left(resultkey, 8), CShort(Mid(resultkey, 9)))
        End If

        Me.lsvOrder.Items.Clear()
        Dim i As Integer

        ' At most 50 lines are listed, and the loop stops at the first empty Goods entry.
        For i = 1 To 50
            item_No = SalesData.Goods(i)
            If item_No = "" Then
                Exit For
            Else
                ' "（なし）" marks a dish with no option, so only the dish name is shown.
                If SalesData.MenuSub(i) = "（なし）" Then
                    option_No = Nothing
                Else
                    option_No = "（" & SalesData.MenuSub(i) & "）"
                End If
            End If
            ListViewItem = Me.lsvOrder.Items.Add(item_No & option_No, 0)
            ListViewItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, SalesData.Num(i)))
            ListViewItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(SalesData.Money(i), "\\#,0")))

            ListViewItem.Tag = resultkey

            ' The line amount is unit price times quantity, e.g. 800 × 3 = 2400.
            SalesTotal = SalesTotal + SalesData.Money(i) * SalesData.Num(i)
        Next i

        ' Both discounts are added, not subtracted, because they are held as negative amounts. For
        ' example, 2400 + (−240) + (−100) = 2060. The total is worked out before the discount rows
        ' are added to the list.
        SalesTotal = SalesTotal + SalesData.Wari + SalesData.WariPo

        Me.lblTotal.Text = "合計：" & Format(SalesTotal, "\\#,0")

        ' A discount row appears only for a negative amount. The percentage is shown only when
        ' WariPar is above zero.
        If SalesData.Wari < 0 Then
            If SalesData.WariPar > 0 Then
                ListViewItem = Me.lsvOrder.Items.Add("サービス割引（" & SalesData.WariPar & "%）", 4)
            Else
                ListViewItem = Me.lsvOrder.Items.Add("サービス割引", 4)
            End If

            ListViewItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, 1))
            ListViewItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(SalesData.Wari, "\\#,0")))
        End If

        If SalesData.WariPo < 0 Then
            ListViewItem = Me.lsvOrder.Items.Add("ポイント割引", 4)
            ListViewItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, 1))
            ListViewItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(SalesData.WariPo, "\\#,0")))
        End If

        Me.lsvStaff.Items.Clear()

        ListViewItem = Me.lsvStaff.Items.Add("注文受付", 1)
        ' A year before 1950 counts as "not yet done" and is shown as dashes instead of a time.
        ' The same rule applies to the delivery and collection times below.
        If Format(SalesData.ComeTime, "yyyy") < 1950 Then
            ListViewItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, "----------"))
        Else
            ListViewItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, Format(SalesData.ComeTime, "MM/dd HH:mm")))
        End If
        ListViewItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, SalesData.StaffOrder))

        ListViewItem = Me.lsvStaff.Items.Add("出前完了", 2)
        If Format(SalesData.DeliEndTime, "yyyy") < 1950 Then
            ListViewItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, "----------"))
        Else
            ListViewItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, Format(SalesData.DeliEndTime, "MM/dd HH:mm")))
        End If
        ListViewItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, SalesData.StaffDemae))

        ListViewItem = Me.lsvStaff.Items.Add("容器回収", 3)
        If Format(SalesData.OkeTime, "yyyy") < 1950 Then
            ListViewItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, "----------"))
        Else
            ListViewItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, Format(SalesData.OkeTime, "MM/dd HH:mm")))
        End If
        ListViewItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, SalesData.StaffOke))

    End Sub

    Private Sub dgvSales_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' The customer action runs only when the grid has at least one row.
        If Me.dgvSales.Rows.Count > 0 Then
            Call cmdCust_Click(Me.cmdCust, New System.EventArgs())
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs)
        MsgBox(SalesData.Status)
    End Sub

End Class
