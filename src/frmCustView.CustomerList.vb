' Lists customers in dgvCust, filled by a search on mail address, ID, phone number or characters
' typed with on-screen buttons, and lets the user open or delete the selected customer. Every
' search tags dgvCust with the button that built the list, so that Re_View can run the same search
' again and select the same customer ID again. init_dgv defines four grid columns bound by
' DataPropertyName to ID, Tel, Name and Address, so a search must fill a DataTable with those
' column names. Clicking a row enables btnCust and btnDel, and both are turned off again after a
' delete or reset. The searches share the command sqlCom and the reader pRS, and each clears the
' command's parameters before and after use.
Partial Class frmCustView
    Inherits System.Windows.Forms.Form

    Private Sub cmdMailSearch_Click(ByVal sender As Object, _
                                    ByVal e As System.EventArgs) Handles cmdMailSearch.Click
        Dim sWhere As String    '検索条件
        Dim aDc As DataColumn
        Dim aDt As DataTable
        Dim aDr As DataRow
        Dim pMail As System.Data.IDbDataParameter
        ' The Tag is set before the empty-box check, so an empty mail box still marks the mail
        ' search as the last one; Re_View compares it by reference with Is.
        dgvCust.Tag = sender '再表示（Re_View）用に一覧を作った検索を覚える

        ' In VB an empty string equals Nothing, so an empty box skips the query and leaves the
        ' grid as it was.
        If txtMail.Text <> Nothing Then
            sWhere = "SELECT ID,Tel1,Tel2,Name,NameKana,Shiku,Banchi,Building " & _
                    "from Cust " & _
                    "where Mail = @Mail"

            sqlCom.CommandText = sWhere
            ' sqlCom is shared by the searches, so old parameters are removed first or they would
            ' be sent with this query.
            sqlCom.Parameters.Clear()
            pMail = sqlCom.CreateParameter()
            pMail.ParameterName = "@Mail"
            pMail.Value = txtMail.Text
            sqlCom.Parameters.Add(pMail)

            ' All four columns are strings, so the ID is stored as formatted text that Re_View can
            ' compare with the value it saved from cell 0.
            aDt = New DataTable
            ' DataTable に DataColumn を生成
            aDc = New DataColumn
            aDc.DataType = System.Type.GetType("System.String")
            aDc.ColumnName = "ID"
            aDt.Columns.Add(aDc)
            aDc = New DataColumn
            aDc.DataType = System.Type.GetType("System.String")
            aDc.ColumnName = "Tel"
            aDt.Columns.Add(aDc)
            aDc = New DataColumn
            aDc.DataType = System.Type.GetType("System.String")
            aDc.ColumnName = "Name"
            aDt.Columns.Add(aDc)
            aDc = New DataColumn
            aDc.DataType = System.Type.GetType("System.String")
            aDc.ColumnName = "Address"
            aDt.Columns.Add(aDc)


            Try
                pRS = sqlCom.ExecuteReader
                If pRS.HasRows Then
                    Do While pRS.Read()
                        aDr = aDt.NewRow()
                        ' The "00000" format pads a numeric ID to five digits, so an ID of 42
                        ' shows as 00042.
                        aDr("ID") = Format(pRS("ID"), "00000")

                        ' When Tel2 is DBNull or holds "-1", only Tel1 is shown. Otherwise both
                        ' numbers are joined with a comma, as in "Tel1,Tel2".
                        If IsDBNull(pRS("Tel2")) Then
                            aDr("Tel") = pRS("Tel1")
                        Else
                            If pRS("Tel2") = "-1" Then
                                aDr("Tel") = pRS("Tel1")
                            Else
                                aDr("Tel") = pRS("Tel1") & "," & pRS("Tel2")
                            End If
                        End If
                        ' The kana name is used when Name is DBNull or an empty string, because an
                        ' empty string compares equal to Nothing.
                        If IsDBNull(pRS("Name")) Then
                            aDr("Name") = pRS("NameKana")
                        Else
                            If pRS("Name") = Nothing Then
                                aDr("Name") = pRS("NameKana")
                            Else
                                aDr("Name") = pRS("Name")
                            End If
                        End If

                        ' Each DBNull part becomes Nothing, which joins as an empty string, so
                        ' missing parts drop out and no separator is added.
                        aDr("Address") = IIf(IsDBNull(pRS("Shiku")), _
                                             Nothing, _
                                             pRS("Shiku")) & _
                                         IIf(IsDBNull(pRS("Banchi")), _
                                             Nothing, _
                                             pRS("Banchi")) & _
                                         IIf(IsDBNull(pRS("Building")), _
                                             Nothing, _
                                             pRS("Building"))
                        aDt.Rows.Add(aDr)
                    Loop
                Else
                    ' When nothing matches, a message names the address and focus moves to the ID
                    ' box. The empty table is still bound below, which clears the earlier list.
                    MsgBox("メールアドレス：" & _
                            txtMail.Text & _
                            " での登録はございません。", MsgBoxStyle.Information)
                    txtIDSearch.Focus()

                End If
            Catch oExcept As Exception
                ' StackFrame(1) names the method that called this handler, and that name is added
                ' to the message passed to DB_Error.
                DB_Error(oExcept.Message & New StackFrame(1).GetMethod.Name)
            Finally
                ' The reader is closed and the parameters are cleared so the shared command is
                ' empty for the next search.
                pRS.Close()
                sqlCom.Parameters.Clear()
            End Try

            dgvCust.DataSource = aDt
        End If

    End Sub

    Private Sub txtMail_TextChanged(ByVal sender As Object, _
                                    ByVal e As System.EventArgs) Handles txtMail.TextChanged
        ' The button is enabled only while the box has text. Re_View calls the click handler
        ' directly, so it does not depend on this state.
        If Len(txtMail.Text) = 0 Then
            cmdMailSearch.Enabled = False
        Else
            cmdMailSearch.Enabled = True
        End If
    End Sub


    Private Sub cmdMojiClear_Click(ByVal sender As Object, _
                                   ByVal e As System.EventArgs) Handles cmdMojiClear.Click
        ' cmdMojiClear   一文字削除
        Dim sLength As Short

        ' The last character is dropped, so "ABC" becomes "AB", and an empty box is left as it is.
        ' Setting Text raises the TextChanged event of txtMojiSearch.
        sLength = Len(txtMojiSearch.Text)
        If sLength > 0 Then
            txtMojiSearch.Text = Strings.Left(txtMojiSearch.Text, sLength - 1)
        End If
    End Sub

    Private Sub _cmd50_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _cmd50_177.Click, _cmd50_178.Click, _cmd50_179.Click, _cmd50_180.Click, _cmd50_181.Click, _cmd50_182.Click, _cmd50_183.Click, _cmd50_184.Click, _cmd50_186.Click, _cmd50_187.Click, _cmd50_188.Click, _cmd50_189.Click, _cmd50_190.Click, _cmd50_191.Click, _cmd50_192.Click, _cmd50_193.Click, _cmd50_194.Click, _cmd50_195.Click, _cmd50_196.Click, _cmd50_197.Click, _cmd50_198.Click, _cmd50_199.Click, _cmd50_200.Click, _cmd50_201.Click, _cmd50_202.Click, _cmd50_203.Click, _cmd50_204.Click, _cmd50_205.Click, _cmd50_206.Click, _cmd50_207.Click, _cmd50_208.Click, _cmd50_209.Click, _cmd50_210.Click, _cmd50_211.Click, _cmd50_212.Click, _cmd50_213.Click, _cmd50_214.Click, _cmd50_215.Click, _cmd50_216.Click, _cmd50_217.Click, _cmd50_218.Click, _cmd50_219.Click, _cmd50_220.Click, _cmd50_221.Click, _cmd50_222.Click, _cmd50_223.Click, _cmd50_166.Click, _cmd50_185.Click, _cmd50_169.Click, _cmd50_171.Click, _cmd50_170.Click, _cmd50_168.Click, _cmd50_167.Click, _cmd50_174.Click, _cmd50_175.Click, _cmd50_173.Click, _cmd50_172.Click, _cmd50_176.Click
        ' cmd50_Click   文字の追加
        Dim i As Short

        ' Each button's Tag holds a character code. Chr turns the code into a character, which is
        ' appended to the end of the search text.
        i = CType(CType(sender, Button).Tag, Short)
        txtMojiSearch.Text = txtMojiSearch.Text & Chr(i)
    End Sub

    ''' <summary>
    ''' Called when the main window is activated (after the customer dialog closes): the search
    ''' that made the list runs again, and the customer that was selected is selected again, so
    ''' btnCust and btnDel still act on that customer.
    ''' </summary>
    Public Sub Re_View()
        ' An empty list has no current row to read, so the search is not run again.
        If dgvCust.Rows.Count = 0 Then Exit Sub
        ' The current row's ID is saved before the search replaces the rows, so that the row can
        ' be found again afterwards.
        Dim strID As String = dgvCust.Item(0, dgvCust.CurrentCellAddress.Y).Value

        ' Any other Tag, including no Tag, falls through to the character search.
        If dgvCust.Tag Is cmdIDSearch Then
            Call cmdIDSearch_Click(cmdIDSearch, New System.EventArgs())
        ElseIf dgvCust.Tag Is cmdTelSearch Then
            ' The phone-number list is rebuilt through cmdTelClear_Click.
            Call cmdTelClear_Click(cmdTelSearch, New System.EventArgs())
        ElseIf dgvCust.Tag Is cmdMailSearch Then
            Call cmdMailSearch_Click(cmdMailSearch, New System.EventArgs())
        Else
            Call txtMojiSearch_TextChanged(txtMojiSearch, New System.EventArgs())
        End If
        ' The first row whose ID cell equals the saved ID becomes current. If no row matches, for
        ' example after a delete, the current cell stays where the new list put it.
        For Each row As DataGridViewRow In dgvCust.Rows
            If row.Cells(0).Value = strID Then dgvCust.CurrentCell = row.Cells(0) : Exit For
        Next
    End Sub


    Private Sub btnDel_Click(ByVal sender As Object, _
                             ByVal e As System.EventArgs) Handles btnDel.Click
        If MsgBox("顧客ID：" & dgvCust.Item(0, dgvCust.CurrentCellAddress.Y).Value & " を" & vbCrLf & _
                  "削除してもよろしいですか？", _
                  MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "顧客データの削除確認") = MsgBoxResult.Yes Then
            CurrentID = dgvCust.Item(0, dgvCust.CurrentCellAddress.Y).Value
            ' The row leaves the grid before DelData runs. When DelData returns False, only a
            ' message is shown.
            dgvCust.Rows.RemoveAt(dgvCust.CurrentCellAddress.Y)
            If Not CustomerData.DelData(CurrentID) Then
                MsgBox("顧客データの削除に失敗しました。", MsgBoxStyle.Exclamation)
            End If
        End If

        ' Both buttons are disabled whether the answer was Yes or No, so a row must be clicked
        ' again before btnCust or btnDel can act.
        btnCust.Enabled = False
        btnDel.Enabled = False
    End Sub

    Private Sub btnReset_Click(ByVal sender As Object, _
                               ByVal e As System.EventArgs) Handles btnReset.Click
        txtIDSearch.Text = Nothing
        ' The phone box goes back to ShopData.Tel(0) rather than being emptied.
        txtTelSearch.Text = ShopData.Tel(0)
        txtMojiSearch.Text = Nothing
        ' init_dgv unbinds the grid and rebuilds its columns, which leaves an empty list.
        init_dgv()
        btnCust.Enabled = False
        btnDel.Enabled = False
    End Sub

    Private Sub btnCust_Click(ByVal sender As Object, _
                               ByVal e As System.EventArgs) Handles btnCust.Click
        ' CurrentID holds the ID of this row while the modal dialog is open.
        CurrentID = dgvCust.Item(0, dgvCust.CurrentCellAddress.Y).Value

        frmCust.ShowDialog()

    End Sub

    ''' <summary>
    ''' The grid is read-only with single full-row selection, so a click anywhere picks one whole
    ''' customer row.
    ''' </summary>
    Private Sub init_dgv()
        '***顧客情報用DataGridViewの作成
        With dgvCust
            .DataSource = Nothing
            .Columns.Clear()

            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeRows = False
            .MultiSelect = False
            .ReadOnly = True
            .RowHeadersVisible = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect

            Dim cID As DataGridViewTextBoxColumn = _
                           New DataGridViewTextBoxColumn
            cID.DataPropertyName = "ID"
            cID.Name = "ID"
            cID.Width = 40

            Dim cTel As DataGridViewTextBoxColumn = _
                           New DataGridViewTextBoxColumn
            cTel.DataPropertyName = "Tel"
            cTel.Name = "電話番号"
            cTel.Width = 160

            Dim cName As DataGridViewTextBoxColumn = _
                           New DataGridViewTextBoxColumn
            cName.DataPropertyName = "Name"
            cName.Name = "名前"
            cName.Width = 146

            Dim cAddress As DataGridViewTextBoxColumn = _
                           New DataGridViewTextBoxColumn
            cAddress.DataPropertyName = "Address"
            cAddress.Name = "住所"
            ' The address column takes the width the other columns leave. On a 700-pixel grid it
            ' gets 700 - (40 + 160 + 146 + 20) = 334.
            cAddress.Width = dgvCust.Width - (40 + 160 + 146 + 20)

            .Columns.AddRange(New DataGridViewColumn() {cID, cTel, cName, cAddress})
            .Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        End With

    End Sub

    Private Sub dgvCust_CellClick(ByVal sender As Object, _
                               ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvCust.CellClick

        If dgvCust.Rows.Count > 0 Then
            ' A blank cell disables both buttons, and a filled cell enables them.
            If dgvCust.CurrentCell.Value Is Nothing Then
                btnCust.Enabled = False
                btnDel.Enabled = False
            Else
                btnCust.Enabled = True
                btnDel.Enabled = True
            End If
        End If
    End Sub

    Private Sub dgvCust_CellDoubleClick(ByVal sender As Object, _
                                      ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvCust.CellDoubleClick
        ' The handler is called directly, so it runs whether or not btnCust is enabled. A double
        ' click on the header of an empty list has no row to open.
        If dgvCust.CurrentCellAddress.Y < 0 Then Exit Sub
        btnCust_Click(btnCust, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' The method has no Handles clause. For each index from 166 to 223 it writes "index:Tag" of
    ''' _cmd50 to the console.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        For i As Integer = 166 To 223
            Console.WriteLine(i & ":" & _cmd50.Item(i).Tag)
        Next
    End Sub
End Class
