' Lets the user find a customer by building a reading prefix one character at a time from a bank
' of character buttons. It lists the matching customers in a grid and passes the chosen customer's
' telephone number to frmOrder. Every change to the search text runs txtMojiSearch_TextChanged,
' which rebuilds the grid, queries the Cust table and re-enables only the buttons whose character
' can follow the current prefix. The button list _cmd50 must be filled in Load before the first
' TextChanged call, because the handler looks buttons up by character code. shtMotoNum carries the
' previous text length between calls, so the handler can tell typing from deleting.
Option Strict Off
Option Explicit On

Friend Class frmOrderSub
    Inherits System.Windows.Forms.Form
    '50音検索用
    Private _cmd50 As List(Of Button) = New List(Of Button)

    ''' <summary>
    ''' Length of the search text at the previous TextChanged call. It is compared with the new
    ''' length to decide whether auto-completion may run.
    ''' </summary>
    Dim shtMotoNum As Short
    '---------------------------------------------------------------
    Private Sub _cmd50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd50_172.Click, _cmd50_173.Click, _cmd50_174.Click, _cmd50_175.Click, _cmd50_176.Click, _cmd50_177.Click, _cmd50_178.Click, _cmd50_179.Click, _cmd50_180.Click, _cmd50_181.Click, _cmd50_182.Click, _cmd50_183.Click, _cmd50_184.Click, _cmd50_185.Click, _cmd50_186.Click, _cmd50_187.Click, _cmd50_188.Click, _cmd50_189.Click, _cmd50_190.Click, _cmd50_191.Click, _cmd50_192.Click, _cmd50_193.Click, _cmd50_194.Click, _cmd50_195.Click, _cmd50_196.Click, _cmd50_197.Click, _cmd50_198.Click, _cmd50_199.Click, _cmd50_200.Click, _cmd50_201.Click, _cmd50_202.Click, _cmd50_203.Click, _cmd50_204.Click, _cmd50_205.Click, _cmd50_206.Click, _cmd50_207.Click, _cmd50_208.Click, _cmd50_209.Click, _cmd50_210.Click, _cmd50_211.Click, _cmd50_212.Click, _cmd50_213.Click, _cmd50_214.Click, _cmd50_215.Click, _cmd50_216.Click, _cmd50_217.Click, _cmd50_218.Click, _cmd50_219.Click, _cmd50_220.Click, _cmd50_221.Click, _cmd50_222.Click, _cmd50_223.Click, _cmd50_166.Click, _cmd50_167.Click, _cmd50_168.Click, _cmd50_169.Click, _cmd50_170.Click, _cmd50_171.Click
        Dim Index As Short
        ' Tag must hold a value convertible to Short, or CShort throws.
        Index = CShort(DirectCast(sender, System.Windows.Forms.Button).Tag)

        Me.txtMojiSearch.Text = Me.txtMojiSearch.Text & Chr(Index)
    End Sub
    ''' <summary>
    ''' Registers the help topic, builds the code-indexed button list, then runs the first search
    ''' with the current text.
    ''' </summary>
    Private Sub frmOrderSub_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Provider As New HelpProvider
        Provider.HelpNamespace = HELP_FILE_NAME

        Provider.SetHelpNavigator(Me, HelpNavigator.Topic)
        Provider.SetShowHelp(Me, True)
        Provider.SetHelpKeyword(Me, "200_60_cust.htm")

        _cmd50.Clear()
        ' Adds 166 filler entries at indexes 0 to 165, so the button for character code n sits at
        ' index n. For example, _cmd50_166 lands at index 166. The lookups _cmd50.Item(shtOnGyo)
        ' depend on this alignment.
        For I = 0 To 165
            _cmd50.Add(_cmd50_177)
        Next I
        _cmd50.Add(_cmd50_166)
        _cmd50.Add(_cmd50_167)
        _cmd50.Add(_cmd50_168)
        _cmd50.Add(_cmd50_169)
        _cmd50.Add(_cmd50_170)
        _cmd50.Add(_cmd50_171)
        _cmd50.Add(_cmd50_172)
        _cmd50.Add(_cmd50_173)
        _cmd50.Add(_cmd50_174)
        _cmd50.Add(_cmd50_175)
        _cmd50.Add(_cmd50_176)
        _cmd50.Add(_cmd50_177)
        _cmd50.Add(_cmd50_178)
        _cmd50.Add(_cmd50_179)
        _cmd50.Add(_cmd50_180)
        _cmd50.Add(_cmd50_181)
        _cmd50.Add(_cmd50_182)
        _cmd50.Add(_cmd50_183)
        _cmd50.Add(_cmd50_184)
        _cmd50.Add(_cmd50_185)
        _cmd50.Add(_cmd50_186)
        _cmd50.Add(_cmd50_187)
        _cmd50.Add(_cmd50_188)
        _cmd50.Add(_cmd50_189)
        _cmd50.Add(_cmd50_190)
        _cmd50.Add(_cmd50_191)
        _cmd50.Add(_cmd50_192)
        _cmd50.Add(_cmd50_193)
        _cmd50.Add(_cmd50_194)
        _cmd50.Add(_cmd50_195)
        _cmd50.Add(_cmd50_196)
        _cmd50.Add(_cmd50_197)
        _cmd50.Add(_cmd50_198)
        _cmd50.Add(_cmd50_199)
        _cmd50.Add(_cmd50_200)
        _cmd50.Add(_cmd50_201)
        _cmd50.Add(_cmd50_202)
        _cmd50.Add(_cmd50_203)
        _cmd50.Add(_cmd50_204)
        _cmd50.Add(_cmd50_205)
        _cmd50.Add(_cmd50_206)
        _cmd50.Add(_cmd50_207)
        _cmd50.Add(_cmd50_208)
        _cmd50.Add(_cmd50_209)
        _cmd50.Add(_cmd50_210)
        _cmd50.Add(_cmd50_211)
        _cmd50.Add(_cmd50_212)
        _cmd50.Add(_cmd50_213)
        _cmd50.Add(_cmd50_214)
        _cmd50.Add(_cmd50_215)
        _cmd50.Add(_cmd50_216)
        _cmd50.Add(_cmd50_217)
        _cmd50.Add(_cmd50_218)
        _cmd50.Add(_cmd50_219)
        _cmd50.Add(_cmd50_220)
        _cmd50.Add(_cmd50_221)
        _cmd50.Add(_cmd50_222)
        _cmd50.Add(_cmd50_223)

        init_dgv()       'グリッドを初期化
        ' Called directly because no text change has happened yet. With empty text it only enables
        ' the buttons that begin some customer's reading.
        Call txtMojiSearch_TextChanged(Me.txtMojiSearch, New System.EventArgs())


    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdGo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGo.Click
        ' Index 2 is the third grid column, bound to COL2 (Tel1). The hidden KEY column still
        ' counts in this index, so reordering the columns in init_dgv would break it.
        frmOrder.txtTel.Text = dgvCust.Item(2, dgvCust.CurrentCellAddress.Y).Value
        Call frmOrder.cmdCheck_Click(Nothing, New System.EventArgs())
        Me.Close()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Removes the last character. The length drops, so the TextChanged call that follows sees no
    ''' increase and does not auto-complete the removed character straight back.
    ''' </summary>
    Private Sub cmdMojiClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMojiClear.Click
        Dim num As Short
        num = Len(Me.txtMojiSearch.Text)
        If num > 0 Then
            Me.txtMojiSearch.Text = Microsoft.VisualBasic.Left(Me.txtMojiSearch.Text, num - 1)
        End If
    End Sub

    Private Sub txtMojiSearch_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMojiSearch.TextChanged
        Dim i As Short
        Dim blnOK As Boolean
        Dim strNext50Key(223) As Boolean

        Dim strMusPrm As String
        Dim strNext50Char As String
        Dim strMoji As String
        Dim strSQL As String
        Dim shtNum As Short
        Dim shtOnGyo As Short
        Dim bolIncrease As Boolean

        shtNum = Len(txtMojiSearch.Text)
        ' Equal length also counts as an increase, so a same-length replacement still allows
        ' auto-completion.
        If shtNum >= shtMotoNum Then
            bolIncrease = True
        Else
            bolIncrease = False
        End If
        shtMotoNum = shtNum
        strMusPrm = txtMojiSearch.Text


        init_dgv()   'グリッドを初期化


        ' Every button is first disabled and reset to the base colour. The query below re-enables
        ' only the buttons that are still reachable.
        For i = 166 To 223
            _cmd50.Item(i).Enabled = False
            _cmd50.Item(i).BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
        Next i

        ' The four string columns match the DataPropertyName values set in init_dgv. Without that
        ' match, the grid would show nothing.
        Dim dt As DataTable = New DataTable
        Dim mf As New DataColumn
        Dim col1 As DataColumn, col2 As DataColumn

        mf.DataType = System.Type.GetType("System.String")
        mf.ColumnName = "KEY"
        dt.Columns.Add(mf)

        col1 = New DataColumn
        col1.DataType = System.Type.GetType("System.String")
        col1.ColumnName = "COL1"
        dt.Columns.Add(col1)

        col2 = New DataColumn
        col2.DataType = System.Type.GetType("System.String")
        col2.ColumnName = "COL2"
        dt.Columns.Add(col2)

        Dim col3 As DataColumn
        col3 = New DataColumn
        col3.DataType = System.Type.GetType("System.String")
        col3.ColumnName = "COL3"
        dt.Columns.Add(col3)


        strNext50Char = vbNullString
        blnOK = True
        If shtNum <> 0 Then
            cmdMojiClear.Enabled = True
            cmdMojiAllClear.Enabled = True

            ' Apostrophes are doubled so the quoted literal stays intact. The prefix is compared
            ' against the first shtNum characters of NameKana; for a two-character prefix, the
            ' filter reads left(Namekana,2).
            strSQL = "SELECT ID,Tel1,Name,NameKana,Shiku,Banchi,Building from Cust where left(Namekana," & shtNum & ") = '" & Replace(strMusPrm, "'", "''") & "'"

            Dim sRow As DataRow


            sqlCom.CommandText = strSQL
            Try
                pRS = sqlCom.ExecuteReader
                If pRS.HasRows Then
                    Do While pRS.Read()
                        sRow = dt.NewRow
                        ' The ID is padded to five digits; for example, 42 becomes "00042".
                        sRow("KEY") = Format(pRS("ID"), "00000")

                        If (IsDBNull(pRS("Name"))) Then
                            sRow("COL1") = pRS("NameKana")
                        Else
                            ' An empty Name compares equal to Nothing in VB, so it also falls back
                            ' to NameKana.
                            If pRS("Name") = Nothing Then
                                sRow("COL1") = pRS("NameKana")
                            Else
                                sRow("COL1") = pRS("Name")
                            End If
                        End If
                        sRow("COL2") = pRS("Tel1")
                        sRow("COL3") = pRS("Shiku") & pRS("Banchi") & pRS("Building")
                        ' Takes the character right after the prefix in this customer's reading.
                        ' Its code selects which button to enable.
                        strMoji = Mid$(pRS("Namekana"), shtNum + 1, 1)
                        If Not strMoji = "" Then
                            shtOnGyo = Asc(strMoji)
                            If shtOnGyo >= 166 And shtOnGyo <= 223 Then
                                _cmd50.Item(shtOnGyo).Enabled = True
                                _cmd50.Item(shtOnGyo).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                            End If


                            ' The comparison is with the whole accumulated string, so the string
                            ' stays one character long only while every row gives the same next
                            ' character. For example, next characters a, a, b produce "ab".
                            If strNext50Char <> strMoji Then
                                strNext50Char = strNext50Char & strMoji
                            End If
                        Else
                            ' A reading that ends exactly at the prefix is itself a full match, so
                            ' auto-completion is blocked.
                            blnOK = False
                        End If


                        dt.Rows.Add(sRow)

                    Loop
                End If
            Catch ex As Exception

                ' The message is followed by the name of the method one stack frame up.
                DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
            Finally
                pRS.Close()
            End Try

            ' Binding happens only in this branch. In the empty-text branch the grid stays
            ' cleared.
            dgvCust.DataSource = dt
        Else

            ' With empty text, only first characters are collected to light the buttons. No rows
            ' are bound, so cmdGo ends up disabled below.
            strSQL = "SELECT NameKana from Cust"
            sqlCom.CommandText = strSQL
            Try
                Dim sRow As DataRow
                pRS = sqlCom.ExecuteReader
                If pRS.HasRows Then
                    Do While pRS.Read()
                        strMoji = Mid$(pRS("Namekana"), 1, 1)
                        If Not strMoji = "" Then

                            shtOnGyo = Asc(strMoji)

                            If shtOnGyo >= 166 And shtOnGyo <= 223 Then
                                _cmd50.Item(shtOnGyo).Enabled = True
                                _cmd50.Item(shtOnGyo).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)

                            End If

                        End If
                    Loop
                End If
            Catch ex As Exception

                DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
            Finally
                pRS.Close()
            End Try
            Me.cmdMojiClear.Enabled = False
            Me.cmdMojiAllClear.Enabled = False
        End If

        ' The first row is preselected, which gives cmdGo_Click a current row to read.
        If dgvCust.Rows.Count > 0 Then
            Me.dgvCust.Rows(0).Selected = True
            Me.cmdGo.Enabled = True
        Else
            Me.cmdGo.Enabled = False
        End If
        ' Auto-completes when every match continues with the same character. For example, with
        ' prefix "X" and all readings starting "XY", the text becomes "XY". That re-enters this
        ' handler, which may extend it again until the choices diverge, a reading ends, or nothing
        ' matches (then strNext50Char stays empty).
        If blnOK And Len(strNext50Char) = 1 And bolIncrease Then
            Me.txtMojiSearch.Text = strMusPrm & strNext50Char
            Me.txtMojiSearch.SelectionStart = Len(Me.txtMojiSearch.Text)
        End If

    End Sub


    ''' <summary>
    ''' Unbinds the grid and recreates its columns on every call, so it must run before a new
    ''' DataTable is bound.
    ''' </summary>
    Private Sub init_dgv()

        With dgvCust
            ' DataGridView1 をバインド解除する
            .DataSource = Nothing
            ' すべてのカラムを削除する
            .Columns.Clear()
        End With


        ' DataGridView1 の表示設定
        With dgvCust
            ' ユーザの行追加を禁止する
            .AllowUserToAddRows = False
            ' ユーザの行削除を禁止する
            .AllowUserToDeleteRows = False
            ' ユーザの行サイズ変更を禁止する
            .AllowUserToResizeRows = False
            ' 複数選択を禁止する
            .MultiSelect = False
            ' 読み取り専用とする
            .ReadOnly = True
            ' 先頭（ヘッダ）の行を非表示にする
            .RowHeadersVisible = False

            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End With

        ' カラムを追加する
        Dim column1 As New DataGridViewTextBoxColumn()
        column1.DataPropertyName = "KEY"    ' バインドするDataSource のカラム名
        column1.Name = "KEY"                  ' DataGridView に表示するカラムのヘッダテキスト
        column1.Width = 5 ' the smallest width a column takes (Windows raises 1 to it, Mono throws)

        Dim column2 As New DataGridViewTextBoxColumn()
        column2.DataPropertyName = "COL1"
        column2.Name = "名前"
        column2.Width = 120

        Dim column3 As New DataGridViewTextBoxColumn()
        column3.DataPropertyName = "COL2"
        column3.Name = "電話番号"
        column3.Width = 93


        Dim column4 As New DataGridViewTextBoxColumn()
        column4.DataPropertyName = "COL3"
        column4.Name = "住所"
        column4.Width = 160


        With dgvCust.Columns
            .AddRange(New DataGridViewColumn() {column1, column2, column3, column4})

            ' KEY is hidden but keeps index 0, which the column index used in cmdGo_Click relies
            ' on.
            .Item(0).Visible = False
            .Item(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Item(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Item(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Item(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Item(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Item(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Item(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        End With

    End Sub


    ''' <summary>
    ''' A double-click acts like cmdGo. The guard stops it from reading a current row when the grid
    ''' is empty.
    ''' </summary>
    Private Sub dgvCust_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvCust.CellDoubleClick
        If dgvCust.Rows.Count = 0 Then
            Return
        End If
        Call cmdGo_Click(cmdGo, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Emptying the text fires TextChanged, which takes the empty-text branch and disables both
    ''' clear buttons.
    ''' </summary>
    Private Sub cmdMojiAllClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMojiAllClear.Click
        txtMojiSearch.Text = vbNullString
    End Sub


    ''' <summary>
    ''' Checks that each list entry from 166 to 223 has a Tag equal to its index. It prints each
    ''' mismatch to the console and shows a message if any is found.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim bolOK As Boolean
        bolOK = True

        For i As Integer = 166 To 223
            ' Option Strict Off lets the Integer be compared with the Object Tag through late
            ' binding.
            If i <> _cmd50(i).Tag Then
                System.Console.WriteLine(i & ":" & _cmd50(i).Tag)
                bolOK = False
            End If

        Next
        If Not bolOK Then
            MsgBox("ERROR")
        End If

    End Sub

End Class
