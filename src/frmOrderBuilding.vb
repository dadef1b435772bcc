''' <summary>
''' Lets the user pick an existing building for an address taken from formPreAddress, or register a
''' new one. On load the grid gets its columns, the area and street-number text is copied from
''' formPreAddress, and buildings whose Banchi/Banchi2 start with those values are listed. Entering
''' a grid row fills the three boxes from that row. Double-clicking a row or pressing cmdGo looks
''' for an exact match, inserts a Building row when none exists, writes the values back to
''' formPreAddress and closes. Every query shares sqlCom and the pRS reader, so each reader is
''' closed before the next command runs.
''' </summary>
Public Class frmOrderBuilding

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frmOrderBuilding_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' init_dgv runs first so the grid already has its four columns, bound through
        ' DataPropertyName, before ViweResult binds the table.
        init_dgv()

        txtAddress.Text = formPreAddress.txtShiku.text
        txtBanchi.Text = formPreAddress.txtBanchi.text
        ViweResult()
    End Sub

    Private Sub cmdGo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGo.Click

        Dim newItem As Boolean = True
        Dim StrSql As String

        ' In VB an empty string compares equal to Nothing, so an empty box also takes this branch,
        ' and only Banchi has to match the address.
        If txtBanchi.text = Nothing Then
            StrSql = "SELECT * from building where (Banchi = '" & addSlashes(txtAddress.Text) & "')and(Name = '" & addSlashes(txtBuilding.Text) & "')"
        Else
            ' AND binds tighter than OR, so the name must match in both cases. Address "A町" with
            ' number "1-2" matches either Banchi "A町" plus Banchi2 "1-2", or Banchi "A町1-2".
            StrSql = "SELECT * from building where (Name = '" & addSlashes(txtBuilding.Text) & "')and((Banchi = '" & addSlashes(txtAddress.Text) & "')and(Banchi2 = '" & addSlashes(txtBanchi.Text) & "') or (Banchi = '" & addSlashes(txtAddress.Text & txtBanchi.Text) & "'))"
        End If
        sqlCom.CommandText = StrSql

        Try
            pRS = sqlCom.ExecuteReader()
            ' Any matching row means the building is already registered, so no insert follows.
            If pRS.HasRows Then
                newItem = False
            End If
        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
        Finally
            pRS.Close()
        End Try

        ' Strings.Left cuts each value to at most 30 characters and leaves shorter text unchanged.
        If newItem = True Then
            '新規登録
            StrSql = "insert into Building (Name,Banchi,Banchi2) " & _
                    "values('" & addSlashes(Strings.Left(txtBuilding.Text, 30)) & "','" & _
                                addSlashes(Strings.Left(txtAddress.Text, 30)) & "','" & _
                                addSlashes(Strings.Left(txtBanchi.Text, 30)) & "')"
            sqlCom.CommandText = StrSql

            Try
                sqlCom.ExecuteNonQuery()
                MsgBox("マンション情報を登録しました。", MsgBoxStyle.Information, "登録完了")
            Catch ex As Exception
                DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
            End Try

        End If

        ' The values go back to formPreAddress whether the building was found or newly inserted.
        formPreAddress.txtShiku.text = txtAddress.Text
        formPreAddress.txtBanchi.text = txtBanchi.Text
        formPreAddress.txtBuilding.text = txtBuilding.Text

        Close()

    End Sub

    '*********************************
    'データビュー初期化
    '*********************************

    Private Sub init_dgv()
        ' DataSource and Columns are cleared first, so another call does not add a second set of
        ' columns.
        With dgvPick
            .DataSource = Nothing
            .Columns.Clear()
            .AllowUserToAddRows = False         '追加行の非表示
            .AllowUserToDeleteRows = False     '行の削除を不可にする
            .AllowUserToResizeRows = False   '行のサイズ変更を不可にする
            .MultiSelect = False         '複数行選択不可
            .ReadOnly = True                  '読み取り専用
            .RowHeadersVisible = False   '行ヘッダーを表示しない
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells

            Dim Column0 As New System.Windows.Forms.DataGridViewTextBoxColumn
            Column0.DataPropertyName = "COL0"
            Column0.Name = "マンション名"    'マンション名
            Column0.Width = 250

            Dim Column1 As New System.Windows.Forms.DataGridViewTextBoxColumn
            Column1.DataPropertyName = "COL1"
            Column1.Name = "住所"
            Column1.Width = 300

            Dim Column2 As New System.Windows.Forms.DataGridViewTextBoxColumn
            Column2.DataPropertyName = "COL2"
            Column2.Name = "市区町村"        '市区町村
            Column2.Width = 10

            Dim Column3 As New System.Windows.Forms.DataGridViewTextBoxColumn
            Column3.DataPropertyName = "COL3"
            Column3.Name = "番地"        '番地
            Column3.Width = 10

            .Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Column0, Column1, Column2, Column3})

            ' Columns 2 and 3 stay hidden. They hold the raw Banchi and Banchi2 that
            ' dgvPick_RowEnter reads back, while column 1 shows the two joined.
            .Columns(2).Visible = False
            .Columns(3).Visible = False

            .Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(0).DefaultCellStyle.Font = New Font("ＭＳ Ｐゴシック", 14)
            .Columns(1).DefaultCellStyle.Font = New Font("ＭＳ Ｐゴシック", 14)
        End With
    End Sub


    Private Sub optType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ViweResult()
        Dim myCol As DataColumn
        Dim myDataTable As New DataTable
        Dim myDataRow As DataRow

        'カラムの設定
        myCol = New DataColumn
        myCol.DataType = Type.GetType("System.String")
        myCol.ColumnName = "COL0"
        myDataTable.Columns.Add(myCol)

        myCol = New DataColumn
        myCol.DataType = Type.GetType("System.String")
        myCol.ColumnName = "COL1"
        myDataTable.Columns.Add(myCol)

        myCol = New DataColumn
        myCol.DataType = Type.GetType("System.String")
        myCol.ColumnName = "COL2"
        myDataTable.Columns.Add(myCol)

        myCol = New DataColumn
        myCol.DataType = Type.GetType("System.String")
        myCol.ColumnName = "COL3"
        myDataTable.Columns.Add(myCol)

        ' The boxes are converted to half-width characters before the search, and they show the
        ' converted text afterwards.
        txtAddress.Text = StrConv(txtAddress.Text, VbStrConv.Narrow, 0) '半角に変換
        txtBanchi.Text = StrConv(txtBanchi.Text, VbStrConv.Narrow, 0) '半角に変換

        ' The same empty-box rule applies as in cmdGo_Click. Here every test is a prefix match,
        ' because "%" is appended.
        If txtBanchi.Text = Nothing Then
            strSQL = "SELECT * from building where (Banchi like '" & addSlashes(txtAddress.Text) & "%')"
        Else
            strSQL = "SELECT * from building where (Banchi like '" & addSlashes(txtAddress.Text) & "%')and(Banchi2 like '" & addSlashes(txtBanchi.Text) & "%') or (Banchi like '" & addSlashes(txtAddress.Text & txtBanchi.Text) & "%') "
        End If

        sqlCom.CommandText = strSQL

        Try
            pRS = sqlCom.ExecuteReader()
            If pRS.HasRows Then
                Do While pRS.Read

                    '結果取得
                    myDataRow = myDataTable.NewRow
                    ' Null columns become "" so the concatenation for COL1 always yields text. For
                    ' example, Banchi "A町" and Banchi2 "1-2" give COL1 "A町1-2".
                    myDataRow("COL0") = IIf(IsDBNull(pRS("Name")), "", pRS("Name"))
                    myDataRow("COL2") = IIf(IsDBNull(pRS("Banchi")), "", pRS("Banchi"))
                    myDataRow("COL3") = IIf(IsDBNull(pRS("Banchi2")), "", pRS("Banchi2"))
                    myDataRow("COL1") = myDataRow("COL2") & myDataRow("COL3")

                    myDataTable.Rows.Add(myDataRow)
                Loop
            End If
        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
        Finally

            pRS.Close()
        End Try

        ' Binding a new table replaces the previous result list entirely.
        dgvPick.DataSource = myDataTable

    End Sub

    Private Sub btnResetAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetAddress.Click
        ' Clearing a box does not refresh the list; the list changes only on load or cmdSearch.
        txtAddress.Text = Nothing

    End Sub


    Private Sub dgvPick_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPick.CellDoubleClick
        ' The double-click reuses cmdGo's handler, using the values that entering the row has
        ' already put into the text boxes.
        cmdGo_Click(cmdGo, New System.EventArgs())
    End Sub

    Private Sub btnResetBanchi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetBanchi.Click
        txtBanchi.Text = Nothing

    End Sub

    Private Sub dgvPick_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPick.RowEnter
        ' Cells 0, 2 and 3 carry the name and the separate Banchi and Banchi2. Setting txtBuilding
        ' here also fires txtBuilding_TextChanged, which enables cmdGo.
        txtBuilding.Text = dgvPick.Item(0, e.RowIndex).Value
        txtAddress.Text = dgvPick.Item(2, e.RowIndex).Value
        txtBanchi.Text = dgvPick.Item(3, e.RowIndex).Value
    End Sub

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        ViweResult()
    End Sub

    Private Sub picName_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picName.Paint

    End Sub

    Private Sub txtBuilding_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBuilding.TextChanged

        ' A blank name disables cmdGo, because an empty string equals Nothing in this comparison.
        If txtBuilding.Text <> Nothing Then
            cmdGo.Enabled = True
            cmdGo.BackColor = Color.Gold
        Else
            cmdGo.Enabled = False
            cmdGo.BackColor = SystemColors.Control

        End If

    End Sub

    Private Sub frmOrderBuilding_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' By now cmdGo_Click has already copied the values to formPreAddress. Clearing the boxes
        ' means that on the next open only what Load copies is shown.
        txtBuilding.Text = Nothing
        txtAddress.Text = Nothing
        txtBanchi.Text = Nothing
    End Sub
End Class
