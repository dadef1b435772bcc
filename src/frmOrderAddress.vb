' Lets the user pick an address by building a kana reading prefix from on-screen character
' buttons, then copies the chosen row's postal code and place name into formPreAddress. Each
' change to txtMojiSearch queries the Address table again for readings that begin with the prefix,
' fills dgvPick, and enables only the buttons whose character can come next. The _cmd50 list must
' be built in Load before txtMojiSearch_TextChanged runs, because that handler indexes it by
' character code. When every match continues with the same single character, the handler appends
' that character itself, which fires the handler again until the choices branch.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmOrderAddress
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Length of the search text at the previous TextChanged call. It is compared with the new
    ''' length to tell growth (same length or longer) from a deletion (shorter).
    ''' </summary>
    Dim shtMotoNum As Short '入力前地名文字数

	''' <summary>
	''' Buttons indexed by character code. After Load, _cmd50(N) is the button _cmd50_N for each N
	''' from 166 to 223.
	''' </summary>
	Dim _cmd50 As New List(Of Button)

	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub

	Private Sub cmdGo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGo.Click
        On Error Resume Next
        ' CurrentCellAddress.Y is -1 when there is no current row, for example when the grid is
        ' empty. In that case nothing is copied and the form stays open.
        If dgvPick.CurrentCellAddress.Y >= 0 Then

            ' Cells 1 and 2 are the 〒 (COL1, Zip) and 地名 (COL2, Shiku) columns, in the order
            ' init_dgv adds them. Reordering those columns changes what is copied here.
            formPreAddress.txtZip.Text = dgvPick.Item(1, dgvPick.CurrentCellAddress.Y).Value
            formPreAddress.txtShiku.Text = dgvPick.Item(2, dgvPick.CurrentCellAddress.Y).Value
            formPreAddress.txtBanchi.Focus()

            Me.Close()
        End If
	End Sub

	'*****************************************************************
	'   概要:全文字クリアボタンクリック
	'**************************************************************

	Private Sub cmdMojiAllClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMojiAllClear.Click

		txtMojiSearch.Text = vbNullString
	End Sub


	'*****************************************************************
	'   概要:一文字クリアボタンクリック
	'**************************************************************

	Private Sub cmdMojiClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMojiClear.Click

		Dim shtMojiLen As Short

		shtMojiLen = VB.Len(txtMojiSearch.Text)
		' Shortening the text raises TextChanged with a smaller length, so that pass does not
		' append a next character and the deletion stays.
		If shtMojiLen > 0 Then txtMojiSearch.Text = VB.Left(txtMojiSearch.Text, shtMojiLen - 1)

	End Sub

	Private Sub frmOrderAddress_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim hp As New HelpProvider
        hp.HelpNamespace = HELP_FILE_NAME
        hp.SetHelpNavigator(Me, HelpNavigator.Topic)
        hp.SetShowHelp(Me, True)

        hp.SetHelpKeyword(Me, "200_60_cust.htm")

        ' The first 166 slots all hold _cmd50_177 only so that the 58 adds after them land at
        ' indices 166 through 223. The list then has 224 entries, and _cmd50(N) is button
        ' _cmd50_N.
        With _cmd50
            .Clear()
			Dim n As Integer
			For n = 0 To 165
				.Add(_cmd50_177)
			Next
			.Add(_cmd50_166)
			.Add(_cmd50_167)
			.Add(_cmd50_168)
			.Add(_cmd50_169)
			.Add(_cmd50_170)
			.Add(_cmd50_171)
			.Add(_cmd50_172)
			.Add(_cmd50_173)
			.Add(_cmd50_174)
			.Add(_cmd50_175)
			.Add(_cmd50_176)
			.Add(_cmd50_177)
			.Add(_cmd50_178)
			.Add(_cmd50_179)
			.Add(_cmd50_180)
			.Add(_cmd50_181)
			.Add(_cmd50_182)
			.Add(_cmd50_183)
			.Add(_cmd50_184)
			.Add(_cmd50_185)
			.Add(_cmd50_186)
			.Add(_cmd50_187)
			.Add(_cmd50_188)
			.Add(_cmd50_189)
			.Add(_cmd50_190)
			.Add(_cmd50_191)
			.Add(_cmd50_192)
			.Add(_cmd50_193)
			.Add(_cmd50_194)
			.Add(_cmd50_195)
			.Add(_cmd50_196)
			.Add(_cmd50_197)
			.Add(_cmd50_198)
			.Add(_cmd50_199)
			.Add(_cmd50_200)
			.Add(_cmd50_201)
			.Add(_cmd50_202)
			.Add(_cmd50_203)
			.Add(_cmd50_204)
			.Add(_cmd50_205)
			.Add(_cmd50_206)
			.Add(_cmd50_207)
			.Add(_cmd50_208)
			.Add(_cmd50_209)
			.Add(_cmd50_210)
			.Add(_cmd50_211)
			.Add(_cmd50_212)
			.Add(_cmd50_213)
			.Add(_cmd50_214)
			.Add(_cmd50_215)
			.Add(_cmd50_216)
			.Add(_cmd50_217)
			.Add(_cmd50_218)
			.Add(_cmd50_219)
			.Add(_cmd50_220)
			.Add(_cmd50_221)
			.Add(_cmd50_222)
			.Add(_cmd50_223)

		End With

        init_dgv()
        ' Called directly so the buttons, clear buttons and grid are set for the starting text.
        ' shtMotoNum is still 0 here, so this first pass counts as growth.
        txtMojiSearch_TextChanged(txtMojiSearch, New System.EventArgs())
	End Sub

	Private Sub txtMojiSearch_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMojiSearch.TextChanged

		Dim shtMojiLen As Short
        Dim shtAscNext As Short
        Dim strSearch As String
		Dim sbstr As String
		Dim bAsciNext(223) As Boolean
		Dim strcode As String
		Dim strSql As String

		Dim item As System.Windows.Forms.ListViewItem
		item = New System.Windows.Forms.ListViewItem

		Dim i As Short
		Dim bAscinonext As Boolean
		Dim bplus1 As Boolean

        Dim strSrvShikuFrom As String

		shtMojiLen = VB.Len(txtMojiSearch.Text)

		' Equal length also counts as growth, so a change that keeps the length (3 to 3) still
		' allows auto-append.
		If shtMojiLen >= shtMotoNum Then
			bplus1 = True
		Else
			bplus1 = False
		End If
		shtMotoNum = shtMojiLen
		strSearch = txtMojiSearch.Text

		' Unbinds and rebuilds the grid columns. On the empty-text branch the grid stays unbound
		' with no rows, so cmdGo ends up disabled.
		init_dgv()

        'ｶﾅボタン全押し
        For i = 166 To 223
            _cmd50(i).Enabled = False
            _cmd50(i).BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
        Next i

		shtAscNext = 0
		sbstr = vbNullString
		bAscinonext = True
        strSrvShikuFrom = vbNullString

		If shtMojiLen <> 0 Then
			'連続のボタンモードまたは一文字削除
			cmdMojiClear.Enabled = True : cmdMojiAllClear.Enabled = True

            Dim dt As New DataTable

            Dim dtm1 As New DataColumn
            dtm1.DataType = System.Type.GetType("System.String")
            dtm1.ColumnName = "COL0"
            dt.Columns.Add(dtm1)

            Dim dtm2 As New DataColumn
            dtm2.DataType = System.Type.GetType("System.String")
            dtm2.ColumnName = "COL1"
            dt.Columns.Add(dtm2)

            Dim dtm3 As New DataColumn
            dtm3.DataType = System.Type.GetType("System.String")
            dtm3.ColumnName = "COL2"
            dt.Columns.Add(dtm3)

            ' Matches readings whose first shtMojiLen characters equal the text. Single quotes are
            ' doubled, so the text ab'c becomes the literal 'ab''c'.
            strSql = "SELECT * from Address where left(ShikuName," & CStr(shtMojiLen) & ") = '" & Replace(strSearch, "'", "''") & "'"
            sqlCom.CommandText = strSql

            Try
                pRS = sqlCom.ExecuteReader
                If pRS.HasRows Then
                    While pRS.Read

                        Dim dtrow As System.Data.DataRow = dt.NewRow()
                        dtrow.Item("COL0") = pRS("ShikuName")
                        dtrow.Item("COL1") = pRS("Zip")
                        dtrow.Item("COL2") = pRS("Shiku")

                        ' The character right after the prefix: a prefix of length 2 against the
                        ' reading ABCD gives C. It is empty when the reading equals the prefix,
                        ' which clears bAscinonext and blocks auto-append.
                        strSrvShikuFrom = VB.Mid(pRS("ShikuName"), shtMojiLen + 1, 1)
                        If strSrvShikuFrom <> vbNullString Then
                            shtAscNext = VB.Asc(strSrvShikuFrom)
                            If shtAscNext >= 166 And shtAscNext <= 223 Then
                                _cmd50(shtAscNext).Enabled = True
                                _cmd50(shtAscNext).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                            End If
                            ' Compares the whole accumulated string with one character, so sbstr
                            ' stays one character long only while every row continues with that
                            ' same character. Once two rows differ it only grows: next characters
                            ' B, B give "B", while B, C, B give "BCB".
                            If sbstr <> strSrvShikuFrom Then
                                sbstr = sbstr & strSrvShikuFrom
                            End If
                        Else
                            bAscinonext = False
                        End If

                        dt.Rows.Add(dtrow)

                    End While
                End If

            Catch ex As Exception
                ' StackFrame(1) supplies the name of the calling method, which is appended to the
                ' message.
                DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
            Finally
                pRS.Close()
            End Try

            dgvPick.DataSource = dt

        Else
            cmdMojiClear.Enabled = False : cmdMojiAllClear.Enabled = False

            ' With no prefix, every row is read only to enable a button for each first character;
            ' nothing is bound to the grid.
            strSql = "SELECT * from Address"
            sqlCom.CommandText = strSql

            Try
                pRS = sqlCom.ExecuteReader
                If pRS.HasRows Then
                    While pRS.Read
                        If IsDBNull(pRS("ShikuName")) Then
                            strSrvShikuFrom = vbNullString
                        Else
                            strSrvShikuFrom = pRS("ShikuName")
                        End If

                        strcode = VB.Mid(strSrvShikuFrom, 1, 1)
                        If strcode <> "" Then
                            shtAscNext = VB.Asc(strcode)
                            If shtAscNext >= 166 And shtAscNext <= 223 Then
                                _cmd50(shtAscNext).Enabled = True
                                _cmd50(shtAscNext).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                            End If
                        End If
                    End While
                End If
            Catch ex As Exception
                DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
            Finally
                pRS.Close()
            End Try

        End If

        If dgvPick.Rows.Count > 0 Then
				cmdGo.Enabled = True
			Else
				cmdGo.Enabled = False
			End If

			' Auto-appends when all matches continued with one same character, no match ended
			' exactly at the prefix, and the text did not shrink. Setting Text re-enters this
			' handler, which may append again, so one press can extend the prefix by several
			' characters. The caret then moves to the end of the text.
			If bAscinonext And (VB.Len(sbstr) = 1) And bplus1 Then
                txtMojiSearch.Text = strSearch & sbstr : txtMojiSearch.SelectionStart = VB.Len(txtMojiSearch.Text)
			End If

	End Sub

	Private Sub _cmd50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd50_168.Click, _cmd50_167.Click, _cmd50_176.Click, _cmd50_175.Click, _cmd50_174.Click, _cmd50_173.Click, _cmd50_172.Click, _cmd50_171.Click, _cmd50_170.Click, _cmd50_169.Click, _cmd50_166.Click, _cmd50_177.Click, _cmd50_223.Click, _cmd50_222.Click, _cmd50_221.Click, _cmd50_220.Click, _cmd50_219.Click, _cmd50_218.Click, _cmd50_217.Click, _cmd50_216.Click, _cmd50_215.Click, _cmd50_214.Click, _cmd50_213.Click, _cmd50_212.Click, _cmd50_211.Click, _cmd50_210.Click, _cmd50_209.Click, _cmd50_208.Click, _cmd50_207.Click, _cmd50_206.Click, _cmd50_205.Click, _cmd50_204.Click, _cmd50_203.Click, _cmd50_202.Click, _cmd50_201.Click, _cmd50_200.Click, _cmd50_199.Click, _cmd50_198.Click, _cmd50_197.Click, _cmd50_196.Click, _cmd50_195.Click, _cmd50_194.Click, _cmd50_193.Click, _cmd50_192.Click, _cmd50_191.Click, _cmd50_190.Click, _cmd50_189.Click, _cmd50_188.Click, _cmd50_187.Click, _cmd50_186.Click, _cmd50_185.Click, _cmd50_184.Click, _cmd50_183.Click, _cmd50_182.Click, _cmd50_181.Click, _cmd50_180.Click, _cmd50_179.Click, _cmd50_178.Click
		' Tag holds the character code as text. Appending Chr of that code raises TextChanged,
		' which refreshes the grid and the buttons.
		Dim Index As Short = CShort(CType(sender, Button).Tag)
		txtMojiSearch.Text = txtMojiSearch.Text & VB.Chr(Index)
	End Sub

	''' <summary>
	''' Clears the binding and rebuilds three read-only, single-select columns, bound by name to
	''' COL0, COL1 and COL2 of the DataTable built in txtMojiSearch_TextChanged.
	''' </summary>
	Private Sub init_dgv()
		Dim cNa1, cNa2, cNa3 As DataGridViewTextBoxColumn

        With Me.dgvPick
            .DataSource = Nothing
            .Columns.Clear()
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeRows = False
            .MultiSelect = False
            .ReadOnly = True
            .RowHeadersVisible = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect

            cNa1 = New DataGridViewTextBoxColumn
            With cNa1
                .DataPropertyName = "COL0"
                .Name = "地名ヨミ"
                .Width = 180
            End With

            cNa2 = New DataGridViewTextBoxColumn
            With cNa2
                .DataPropertyName = "COL1"
                .Name = "〒"
                .Width = 70
            End With

            cNa3 = New DataGridViewTextBoxColumn
            With cNa3
                .DataPropertyName = "COL2"
                .Name = "地名"
                .Width = 198
            End With

            .Columns.AddRange(New DataGridViewColumn() {cNa1, cNa2, cNa3})
            .Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        End With
    End Sub

    Private Sub dgvPick_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPick.CellDoubleClick
        ' A double-click acts like cmdGo, using the row the click has just made current.
        cmdGo_Click(cmdGo, New System.EventArgs())
    End Sub
End Class
