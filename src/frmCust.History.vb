' Fills the customer form's history tabs when the tab control switches. Tab 1 lists the customer's
' unprocessed orders from the Sales table, tab 2 lists the direct mailings linked to the customer,
' and tab 3 loads the customer's picture from disk. Order and mailing rows go into DataTables
' whose column names must match the DataPropertyName values that init_dgv gives the grid columns.
' Picking a row in the order grid reloads that order through the shared SalesData object and fills
' the goods and staff list views from it. The order grid's hidden KEY joins Day and SKey so the
' row handler can split it back.
Option Strict Off
Option Explicit On


Imports System.Diagnostics
Imports VB = Microsoft.VisualBasic

Partial Friend Class frmCust
    Inherits System.Windows.Forms.Form

#Region "メンバー変数"
#End Region

    ''' <summary>
    ''' WithEvents lets the Handles clause on sstMain_SelectedIndexChanged bind to this control.
    ''' </summary>
    Public WithEvents sstMain As System.Windows.Forms.TabControl

    ''' <summary>
    ''' Runs on each tab switch and branches on the new index; index 0 and any other index do
    ''' nothing. The order grid loads only while it has no rows and the picture only while
    ''' blnPicDraw is False, but tab 2 requeries on every visit.
    ''' </summary>
    Private Sub sstMain_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sstMain.SelectedIndexChanged
        'インデックスによって処理を切り分け
        Dim MySalesData As clsSales = modDB.SalesData
        Select Case sstMain.SelectedIndex
            Case 1
                ' The order grid is built only while it is empty, so returning to this tab keeps
                ' the rows and selection already shown.
                If dgvSales.Rows.Count = 0 Then
                    '受注書き込み
                    Dim MyTable As New System.Data.DataTable
                    Dim MyColumn As DataColumn

                    Dim strSql As String
                    Dim strDay As String
                    Dim strTime As String
                    Dim decSum As Decimal

                    '２次元だがひとまずGoods()にまとめる
                    Dim strVal() As String
                    Dim i As Short, j As Short
                    Dim decRui As Decimal
                    ' These column names must match the DataPropertyName values set in init_dgv,
                    ' or the bound grid columns stay blank.
                    With MyTable
                        'KEYカラム(キー用:さらにセル幅0なので見えなくする)
                        MyColumn = New DataColumn
                        MyColumn.DataType = System.Type.GetType("System.String")
                        MyColumn.ColumnName = "KEY"
                        .Columns.Add(MyColumn)

                        '注文受付日時カラム
                        MyColumn = New DataColumn
                        MyColumn.DataType = System.Type.GetType("System.String")
                        MyColumn.ColumnName = "OrderDate"
                        .Columns.Add(MyColumn)

                        '品数カラム
                        MyColumn = New DataColumn
                        MyColumn.DataType = System.Type.GetType("System.Int16")
                        MyColumn.ColumnName = "Num"
                        .Columns.Add(MyColumn)

                        '合計金額カラム
                        MyColumn = New DataColumn
                        MyColumn.DataType = System.Type.GetType("System.Decimal")
                        MyColumn.ColumnName = "Money"
                        .Columns.Add(MyColumn)
                    End With

                    'レコードセット内容をコレクションに格納
                    Dim MyNewRow As DataRow

                    '注文受付日時の降順で読込み
                    '未処理のやつだけですし
                    strSql = "select * from Sales where (ID = '" & Replace(CStr(CurrentID), "'", "''") & "')and(Status = 0) order by Day desc,SKey desc"
                    ' The customer ID goes in with each single quote doubled so it stays one SQL
                    ' literal. Only Status 0 rows are read, newest Day first and, within a day,
                    ' highest SKey first.
                    sqlCom.CommandText = strSql
                    System.Console.WriteLine("きた!")

                    Try
                        ' pRS is a form-level reader shared with the other queries; the Finally
                        ' block closes it whether or not reading fails.
                        pRS = sqlCom.ExecuteReader
                        If pRS.HasRows Then
                            'データがある場合
                            While pRS.Read()
                                '行[コレクションの行作成]
                                MyNewRow = MyTable.NewRow

                                'カラムにデータ格納
                                'KEY
                                MyNewRow.Item("KEY") = pRS("Day") & CStr(pRS("SKey"))
                                'OrderDate
                                MyNewRow.Item("OrderDate") = VB.Format(pRS("ComeTime"), "yyyy/MM/dd HH:mm (ddd)")

                                ' The KEY written above is Day followed by SKey;
                                ' dgvSales_RowStateChanged takes its first 8 characters as the day
                                ' and the rest as the key, so Day must be exactly 8 characters,
                                ' e.g. an 8-character Day with SKey 37 gives that Day plus "37".
                                Console.WriteLine(MyNewRow.Item("KEY"))

                                Dim decTotal As Decimal 'レコードの金額データ
                                Dim ProSuu As Short 'レコードの点数データ

                                'MySalesDataに1レコードのデータを格納
                                ProSuu = 0 'レコードごとに点数リセット
                                ' Both counters restart for each order so each grid row shows only
                                ' its own quantity and amount.
                                decTotal = 0 'レコードごとに金額計算リセット
                                ' Lines of the previous order would otherwise stay behind a shorter one.
                                MySalesData.ResetData()

                                'Goods
                                Erase strVal
                                ' Split returns a zero-based array and the loop starts at 1, so
                                ' the text before the first tab is dropped: vbTab & "A" & vbTab &
                                ' "B" fills Goods(1) = "A" and Goods(2) = "B". Num, Money and
                                ' MenuSub share this layout, so one index ties a line's name,
                                ' count, price and sub-menu together.
                                strVal = Split(pRS("Goods"), vbTab)
                                For j = 1 To UBound(strVal)
                                    MySalesData.Goods(j) = IIf(IsDBNull(strVal(j)), Nothing, strVal(j))
                                Next
                                'Num
                                Erase strVal
                                strVal = Split(pRS("Num"), vbTab)
                                For j = 1 To UBound(strVal)
                                    MySalesData.Num(j) = IIf(IsDBNull(strVal(j)), Nothing, strVal(j))
                                Next
                                'Money
                                Erase strVal
                                strVal = Split(pRS("Money"), vbTab)
                                For j = 1 To UBound(strVal)
                                    MySalesData.Money(j) = IIf(IsDBNull(strVal(j)), Nothing, strVal(j))
                                Next
                                'MenuSub
                                Erase strVal
                                strVal = Split(pRS("MenuSub"), vbTab)
                                For j = 1 To UBound(strVal)
                                    MySalesData.MenuSub(j) = IIf(IsDBNull(strVal(j)), Nothing, strVal(j))
                                Next

                                '割引分
                                MySalesData.WariPo = IIf(IsDBNull(pRS("WariPo")), 0, pRS("WariPo"))
                                ' A null discount column counts as 0, so the total below is then
                                ' just the sum of the lines.
                                MySalesData.Wari = IIf(IsDBNull(pRS("Wari")), 0, pRS("Wari"))

                                '点数分(50個分ループ)
                                For i = 1 To 50
                                    ' Lines are read from index 1 until the first empty Goods
                                    ' entry, at most 50; each adds its count to ProSuu and price
                                    ' times count to decTotal.
                                    If Not SalesData.Goods(i) = Nothing Then
                                        'カウント
                                        ProSuu = ProSuu + SalesData.Num(i)
                                        decTotal = decTotal + SalesData.Money(i) * SalesData.Num(i)
                                    Else
                                        Exit For
                                    End If
                                Next

                                '合計金額
                                decTotal = decTotal + MySalesData.Wari
                                decTotal = decTotal + MySalesData.WariPo

                                'ついでに累計
                                decRui = decRui + decTotal

                                MyNewRow.Item("Num") = ProSuu
                                MyNewRow.Item("Money") = decTotal

                                'コレクションに登録
                                MyTable.Rows.Add(MyNewRow)
                            End While

                            ' decRui sums every order's total across the loop; the format puts an
                            ' escaped backslash before grouped digits, e.g. 12345 shows as
                            ' \12,345. The label changes only when at least one row was read.
                            lblRui.Text = VB.Format(decRui, "\\#,0")
                        Else
                        End If
                    Catch ex As Exception
                        ' StackFrame(1) names the method one frame above this handler, and that
                        ' name is appended to the message handed to DB_Error.
                        DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
                    Finally
                        pRS.Close()
                    End Try

                    'グリッドに投入
                    dgvSales.DataSource = MyTable

                    ' The detail lists are emptied so nothing from an earlier selection stays on
                    ' screen before a row is picked.
                    lsvGoods.Items.Clear()
                    lsvStaff.Items.Clear()

                    If dgvSales.Rows.Count > 0 Then
                        ' Deselecting and then reselecting the first row changes its state, which
                        ' raises dgvSales_RowStateChanged and fills the detail lists for the
                        ' newest order.
                        dgvSales.Rows(0).Selected = False
                        dgvSales.Rows(0).Selected = True
                    End If
                End If

            ' Each visit reruns the mailing query and replaces the grid's DataSource with a fresh
            ' table.
            Case 2
                'DM
                Dim sSql As String = "select DM.Date,DM.Moku,DM.Method,DM.Jyo from DM INNER JOIN DM_Cust ON " & _
                                     "DM.DMID = DM_Cust.DMID where (DM_Cust.ID = '" & Replace(CStr(CurrentID), "'", "''") & "') " & _
                                     "order by DM.Date desc"

                sqlCom.CommandText = sSql
                Dim MyTable As New System.Data.DataTable
                Dim MyColumn As DataColumn
                ' All five columns are strings; COL0 feeds the hidden KEY column of dgvDM, and
                ' COL1 to COL4 carry date, purpose, method and conditions as headed in init_dgv.
                With MyTable
                    'KEYカラム
                    MyColumn = New DataColumn
                    MyColumn.DataType = System.Type.GetType("System.String")
                    MyColumn.ColumnName = "COL0"
                    .Columns.Add(MyColumn)

                    'DM発行日
                    MyColumn = New DataColumn
                    MyColumn.DataType = System.Type.GetType("System.String")
                    MyColumn.ColumnName = "COL1"
                    .Columns.Add(MyColumn)

                    '目的
                    MyColumn = New DataColumn
                    MyColumn.DataType = System.Type.GetType("System.String")
                    MyColumn.ColumnName = "COL2"
                    .Columns.Add(MyColumn)

                    '手段
                    MyColumn = New DataColumn
                    MyColumn.DataType = System.Type.GetType("System.String")
                    MyColumn.ColumnName = "COL3"
                    .Columns.Add(MyColumn)

                    '内容
                    MyColumn = New DataColumn
                    MyColumn.DataType = System.Type.GetType("System.String")
                    MyColumn.ColumnName = "COL4"
                    .Columns.Add(MyColumn)
                End With

                'レコードセット内容をコレクションに格納
                Dim MyNewRow As DataRow
                Try
                    pRS = sqlCom.ExecuteReader
                    If pRS.HasRows Then
                        'データがある場合
                        While pRS.Read()
                            MyNewRow = MyTable.NewRow
                            ' Fields are read by position, in the order of the select list: Date,
                            ' Moku, Method, Jyo.
                            MyNewRow.Item("COL1") = VB.Format(pRS(0), "yyyy/MM/dd HH:mm（ddd）")
                            MyNewRow.Item("COL2") = pRS(1)
                            ' Method 0 is shown as 郵送 (post); any other value as メール送信 (mail
                            ' sending).
                            If pRS(2) = 0 Then
                                MyNewRow.Item("COL3") = "郵送"
                            Else
                                MyNewRow.Item("COL3") = "メール送信"
                            End If
                            MyNewRow.Item("COL4") = pRS(3)
                            MyTable.Rows.Add(MyNewRow)
                        End While
                    Else
                    End If
                Catch ex As Exception
                    DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
                Finally
                    pRS.Close()
                End Try
                'データソースに設定
                dgvDM.DataSource = MyTable

            Case 3
                ' blnPicDraw becomes True only after a picture loads, so a missing or unreadable
                ' file is tried again on the next visit to this tab.
                If blnPicDraw = False Then
                    '絵が変わったとき処理
                    Dim strFileDir As String
                    Dim strSetDir As String
                    Dim strFilePath As String
                    Dim objFileStream As System.IO.FileStream
                    Dim bmpImage As Image

                    strFileDir = pstrDataPath & "\data\pic"
                    ' The folder comes from the PICPATH value in the SET section of the registry
                    ' settings, falling back to data\pic under pstrDataPath when none is stored.
                    strSetDir = GetSetting("Deli_taro", "SET", "PICPATH", strFileDir)

                    ' The file name is the customer ID padded to eight digits, e.g. ID 42 gives
                    ' 00000042.bmp.
                    strFilePath = strSetDir & "\" & Format(CurrentID, "00000000") & ".bmp"
                    ' Dir returns an empty string when no file matches, so nothing is loaded and
                    ' Pic_Refresh isn't called.
                    If Not Dir(strFilePath) = vbNullString Then
                        Cursor.Current = Cursors.WaitCursor
                        Try
                            objFileStream = _
                                System.IO.File.OpenRead(strFilePath)

                            ' The two False arguments turn off embedded color management and image
                            ' data validation while reading.
                            bmpImage = _
                                Image.FromStream(objFileStream, False, False)

                            picDraw.Image = New Bitmap(bmpImage) ' Mono's PictureBox draws no 24-bit image as read from a file
                            Cursor.Current = Cursors.Default
                            picDraw.Visible = True
                            blnPicDraw = True
                            ' The stream is closed only after the Bitmap built from it has been
                            ' assigned to the picture box.
                            objFileStream.Close()
                        Catch ex As Exception
                            ' Any load error is swallowed here; the stream is closed if it was
                            ' opened and blnPicDraw stays False.
                            If objFileStream IsNot Nothing Then objFileStream.Close()
                        End Try
                        ' Called whether or not the load above succeeded.
                        Call Pic_Refresh()
                    End If
                End If
        End Select
        ' Only this local reference is dropped.
        MySalesData = Nothing
    End Sub

    ''' <summary>
    ''' Resets the grid named by the control and rebuilds its columns by hand; a control with any
    ''' other name is left untouched. Each DataPropertyName binds to a column of the DataTables
    ''' built in sstMain_SelectedIndexChanged, while Name supplies the header text.
    ''' </summary>
    Private Sub init_dgv(ByVal pControl As DataGridView)
        Select Case pControl.Name
            Case "dgvSales"

                With dgvSales
                    .DataSource = Nothing
                    .Columns.Clear()
                    .AllowUserToAddRows = False
                    .AllowUserToDeleteRows = False
                    .AllowUserToResizeRows = False
                    .MultiSelect = False
                    .ReadOnly = True
                    .RowHeadersVisible = False
                    .SelectionMode = DataGridViewSelectionMode.FullRowSelect

                    'KEYカラム(キー用:さらにセル幅0なので見えなくする)
                    Dim MyColumn As New DataGridViewTextBoxColumn
                    MyColumn.DataPropertyName = "KEY"
                    MyColumn.Name = "KEY"
                    MyColumn.Width = 5 ' the smallest width a column takes (Windows raises 1 to it, Mono throws)

                    '注文受付日時カラム
                    Dim MyColumn2 As New DataGridViewTextBoxColumn
                    MyColumn2.DataPropertyName = "OrderDate"
                    MyColumn2.Name = "注文受付日時"
                    MyColumn2.Width = 128

                    '品数カラム
                    Dim MyColumn3 As New DataGridViewTextBoxColumn
                    MyColumn3.DataPropertyName = "Num"
                    MyColumn3.Name = "品数"
                    MyColumn3.Width = 62

                    '合計金額カラム
                    Dim MyColumn4 As New DataGridViewTextBoxColumn
                    MyColumn4.DataPropertyName = "Money"
                    MyColumn4.Name = "合計金額"
                    MyColumn4.Width = 80

                    .Columns.AddRange(MyColumn, _
                                      MyColumn2, _
                                      MyColumn3, _
                                      MyColumn4 _
                                      )

                    ' KEY stays as column 0 so dgvSales_RowStateChanged can read it with
                    ' dgvSales(0, row), but the user never sees it.
                    .Columns(0).Visible = False

                    '見出しテキストそろえる
                    .Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight

                    'データグリッド内データもそろえる
                    .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    ' "c" formats the totals as currency of the current culture.
                    .Columns(3).DefaultCellStyle.Format = "c"
                End With

            Case "dgvDM"
                With dgvDM
                    .DataSource = Nothing
                    .Columns.Clear()
                    .AllowUserToAddRows = False
                    .AllowUserToDeleteRows = False
                    .AllowUserToResizeRows = False
                    .MultiSelect = False
                    .ReadOnly = True
                    .RowHeadersVisible = False
                    .SelectionMode = DataGridViewSelectionMode.FullRowSelect

                    'KEYカラム(キー用:さらにセル幅0なので見えなくする)
                    Dim MyColumn As New DataGridViewTextBoxColumn
                    MyColumn.DataPropertyName = "COL0"
                    MyColumn.Name = "KEY"
                    MyColumn.Width = 5 ' the smallest width a column takes (Windows raises 1 to it, Mono throws)

                    'DM発行日カラム
                    Dim MyColumn2 As New DataGridViewTextBoxColumn
                    MyColumn2.DataPropertyName = "COL1"
                    MyColumn2.Name = "DM発行日"
                    MyColumn2.Width = 127

                    '目的カラム
                    Dim MyColumn3 As New DataGridViewTextBoxColumn
                    MyColumn3.DataPropertyName = "COL2"
                    MyColumn3.Name = "目的"
                    MyColumn3.Width = 173

                    '手段カラム
                    Dim MyColumn4 As New DataGridViewTextBoxColumn
                    MyColumn4.DataPropertyName = "COL3"
                    MyColumn4.Name = "手段"
                    MyColumn4.Width = 80

                    '内容カラム
                    Dim MyColumn5 As New DataGridViewTextBoxColumn
                    MyColumn5.DataPropertyName = "COL4"
                    MyColumn5.Name = "条件"
                    MyColumn5.Width = 240

                    .Columns.AddRange(MyColumn, _
                                      MyColumn2, _
                                      MyColumn3, _
                                      MyColumn4, _
                                      MyColumn5)

                    ' Same as the order grid: COL0 sits in column 0 but is hidden.
                    .Columns(0).Visible = False

                    '見出しテキストそろえる
                    .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

                    'データグリッド内データもそろえる
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End With
        End Select
    End Sub

    Private Sub dgvSales_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvSales.CellClick
    End Sub

    ''' <summary>
    ''' Fires on any row state change, including the deselect and reselect done after loading. When
    ''' there is no current cell (Y below 0) only the goods list is cleared and the staff list is
    ''' left as it was.
    ''' </summary>
    Private Sub dgvSales_RowStateChanged(sender As Object, e As DataGridViewRowStateChangedEventArgs) Handles dgvSales.RowStateChanged
        '選択行がかわったとき
        If dgvSales.CurrentCellAddress.Y < 0 Then
            lsvGoods.Items.Clear()
            Exit Sub
        End If

        Dim strDay As String
        Dim strKey As String
        Dim strTime As String
        Dim strGoods As String
        Dim strMenuSub As String
        ' Splits the hidden KEY back into the 8-character day and the remaining SKey so
        ' SalesData.GetData can load that order again.
        strDay = VB.Left(dgvSales(0, e.Row.Index).Value, 8)
        strTime = Mid(dgvSales(0, e.Row.Index).Value, 9)

        Dim objItem As ListViewItem
        Dim i As Short
        lsvGoods.Items.Clear()
        If Not SalesData.GetData(strDay, strTime) Then
        End If

        ' Same stop rule as the total: stop at the first empty Goods entry, at most 50 lines.
        For i = 1 To 50
            strGoods = SalesData.Goods(i)
            If strGoods = Nothing Then
                Exit For
            Else
                '追加
                'サブメニューの書式
                If SalesData.MenuSub(i) = "（なし）" Then
                    strMenuSub = Nothing
                Else
                    strMenuSub = "（" & SalesData.MenuSub(i) & "）"
                End If

                objItem = lsvGoods.Items.Add(strGoods & strMenuSub, 0)
                objItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, CStr(SalesData.Num(i))))

                ' The amount shown is the unit price, not price times count.
                objItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, VB.Format(SalesData.Money(i), "\\#,0")))
            End If
        Next

        ' A discount row appears only when the amount is below zero, with count 1 and icon 1; the
        ' percentage goes into the label only when WariPar is above zero.
        If SalesData.Wari < 0 Then
            If SalesData.WariPar > 0 Then
                objItem = lsvGoods.Items.Add("サービス割引（" & SalesData.WariPar & "%）", 1)
            Else
                objItem = lsvGoods.Items.Add("サービス割引", 1)
            End If
            objItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, 1))
            objItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, VB.Format(SalesData.Wari, "\\#,0")))
        End If

        If SalesData.WariPo < 0 Then
            objItem = lsvGoods.Items.Add("ポイント割引", 1)
            objItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, 1))
            objItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, VB.Format(SalesData.WariPo, "\\#,0")))
        End If

        ' Three fixed rows follow: order taken, delivery done and container pickup, each with its
        ' time as MM/dd HH:mm, or dashes when the time is DBNull, then the staff name.
        lsvStaff.Items.Clear()

        objItem = lsvStaff.Items.Add("注文受付", 0)
        If IsDBNull(SalesData.ComeTime) Then
            objItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, "----------"))
        Else
            objItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, VB.Format(SalesData.ComeTime, "MM/dd HH:mm")))
        End If
        objItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, SalesData.staffOrder))

        objItem = lsvStaff.Items.Add("出前完了", 1)
        If IsDBNull(SalesData.deliEndTime) Then
            objItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, "----------"))
        Else
            objItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, VB.Format(SalesData.deliEndTime, "MM/dd HH:mm")))
        End If
        objItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, SalesData.StaffDemae))

        objItem = lsvStaff.Items.Add("容器回収", 2)
        If IsDBNull(SalesData.okeTime) Then
            objItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, "----------"))
        Else
            objItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, VB.Format(SalesData.okeTime, "MM/dd HH:mm")))
        End If
        objItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, SalesData.staffOke))
    End Sub

    Private Sub txtAttr_TextChanged(sender As Object, e As EventArgs) Handles txtAttr.TextChanged
        ' Any edit to the attribute text enables both OK buttons.
        _cmdOk(0).Enabled = True
        _cmdOk(1).Enabled = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        ' Shows the customer's poiOut value in a message box.
        MsgBox(CustomerData.poiOut)
    End Sub
End Class
