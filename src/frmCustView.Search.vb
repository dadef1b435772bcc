' Customer lookup screen that fills the dgvCust grid from the Cust table using one of three
' searches: a name-reading prefix typed into txtMojiSearch, an exact customer ID, or a partial
' phone number. Each search runs its SQL through the shared sqlCom command and pRS reader. It
' copies each row into a four-column string DataTable (ID, Tel, Name, Address), binds that table
' to the grid, and stores the triggering control in dgvCust.Tag. The prefix search also enables
' and highlights the _cmd50 buttons for characters that can come next, so Load must fill the
' _cmd50 list before the first prefix search runs. The ID and phone boxes enable their search
' buttons only while they hold text.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient

Partial Friend Class frmCustView
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "

#End Region 
	
    ''' <summary>
    ''' Maximizes the window on every activation, so coming back to the form from another window
    ''' also restores it to full size.
    ''' </summary>
    Private Sub frmCustView_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        WindowState = FormWindowState.Maximized
    End Sub

    Private Sub frmCustView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim hpCAll As System.Windows.Forms.HelpProvider

        ' Pressing F1 anywhere on the form opens the topic 330_20_khs.htm inside the help file
        ' named by HELP_FILE_NAME.
        hpCAll = New System.Windows.Forms.HelpProvider

        hpCAll.HelpNamespace = HELP_FILE_NAME

        hpCAll.SetHelpNavigator(Me, HelpNavigator.Topic)

        hpCAll.SetShowHelp(Me, True) ' Shows F1 help
        hpCAll.SetHelpKeyword(Me, "330_20_khs.htm")

        ' The list is indexed by character code. Indexes 0 to 165 are filler entries that all hold
        ' the same button, so the Adds below land at indexes 166 to 223 and _cmd50(k) is the
        ' button _cmd50_k. The filler count and the order of the Adds must stay in step, or the
        ' prefix search would enable the wrong button.
        For i = 0 To 165
            _cmd50.Add(_cmd50_177)
        Next i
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

        ' Prefills the phone box with the shop's first phone number and selects its first 10
        ' characters, so typing replaces that part.
        txtTelSearch.Text = ShopData.Tel(0)
        txtTelSearch.SelectionStart = 0
        txtTelSearch.SelectionLength = 10

        Call init_dgv()
        ' Runs the prefix search once with the box empty. This takes the j = 0 branch and lights
        ' every button whose character starts some customer's NameKana.
        Call txtMojiSearch_TextChanged(txtMojiSearch, New System.EventArgs())

    End Sub


    ''' <summary>
    ''' Prefix search on NameKana, run on each keystroke. With text of length j, it lists customers
    ''' whose reading starts with that text and lights the button for each character found at
    ''' position j + 1. With an empty box, it only lights the buttons for first characters and
    ''' leaves the grid as init_dgv left it. Example: if one matching reading has a character with
    ''' code 180 right after the typed text, _cmd50(180) is enabled and colored.
    ''' </summary>
    Private Sub txtMojiSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMojiSearch.TextChanged
        Dim i As Short
        Dim Itmx As ListViewItem
        Dim Pchanged() As Boolean

        Dim moji As String
        Dim j As Short
        Dim strMoji As String
        Dim strMotoMoji As String
        Dim strAddMoji As String
        Dim p As Boolean
        Dim strSQL As String
        Dim tb As DataTable
        Dim col As DataColumn

        Dim rw As DataRow
        Dim sList() As String
        Dim oColor As System.Drawing.Color
        Dim k As Short
        Dim iOrder As Boolean


        Itmx = New ListViewItem
        ReDim Pchanged(223)
        dgvCust.Tag = sender '再表示（Re_View）用に一覧を作った検索を覚える


        j = VB.Len(txtMojiSearch.Text)
        ' p is True unless the text got shorter than on the previous call; shtMotoNum keeps that
        ' previous length between calls.
        p = If(j >= shtMotoNum, True, False)
        shtMotoNum = j
        strMoji = txtMojiSearch.Text

        ' Every button is first disabled and reset to the default color; only characters found in
        ' the query results below turn them back on.
        For k = 166 To 223
            _cmd50(k).Enabled = False
            _cmd50(k).BackColor = System.Drawing.SystemColors.Control
        Next


        moji = Nothing
        i = 0
        strAddMoji = Nothing
        iOrder = True
        Call init_dgv()

        strMotoMoji = Nothing

        If j <> 0 Then

            cmdMojiClear.Enabled = True

            ' left(Namekana, j) compares the first j characters with the typed text; single quotes
            ' are doubled so a quote in the input stays inside the string literal.
            strSQL = "SELECT ID,Tel1,Tel2,Name,NameKana,Shiku,Banchi,Building from Cust where left(Namekana," & CStr(j) & ") = '" & Replace(strMoji, "'", "''") & "'"

            sqlCom.CommandText = strSQL

            tb = New DataTable()


            col = New DataColumn()
            col.DataType = Type.GetType("System.String")
            col.ColumnName = "ID"
            tb.Columns.Add(col)

            col = New DataColumn()
            col.DataType = Type.GetType("System.String")
            col.ColumnName = "Tel"
            tb.Columns.Add(col)

            col = New DataColumn()
            col.DataType = Type.GetType("System.String")
            col.ColumnName = "Name"
            tb.Columns.Add(col)

            col = New DataColumn()
            col.DataType = Type.GetType("System.String")
            col.ColumnName = "Address"
            tb.Columns.Add(col)

            Try
                pRS = sqlCom.ExecuteReader()
                If pRS.HasRows Then
                    While pRS.Read()
                        rw = tb.NewRow()
                        ' IDs are shown zero-padded to five digits, e.g. 42 becomes 00042.
                        rw("ID") = VB.Format(pRS("ID"), "00000")
                        ' Tel shows Tel1, followed by a comma and Tel2 only when Tel2 is neither
                        ' NULL nor the string -1.
                        If IsDBNull(pRS("Tel2")) Then
                            rw("Tel") = pRS("Tel1")
                        Else
                            If pRS("Tel2") = "-1" Then
                                rw("Tel") = pRS("Tel1")
                            Else
                                rw("Tel") = pRS("Tel1") & "," & pRS("Tel2")
                            End If
                        End If

                        ' Falls back to NameKana when Name is NULL or empty.
                        If IsDBNull(pRS("Name")) Then
                            rw("Name") = pRS("NameKana")
                        Else
                            If pRS("Name") = Nothing Then
                                rw("Name") = pRS("NameKana")
                            Else
                                rw("Name") = pRS("Name")
                            End If
                        End If

                        ' The address is Shiku, Banchi and Building joined without separators;
                        ' NULL parts are replaced by Nothing so they add no text.
                        rw("Address") = IIf(IsDBNull(pRS("Shiku")), Nothing, pRS("Shiku")) & _
                                        IIf(IsDBNull(pRS("Banchi")), Nothing, pRS("Banchi")) & _
                                        IIf(IsDBNull(pRS("Building")), Nothing, pRS("Building"))
                        '２文字目のデータを抽出
                        moji = Mid(pRS("Namekana"), j + 1, 1)
                        ' Mid gives an empty string when the reading is exactly j characters long,
                        ' so that customer lights no button. Only codes 166 to 223 map to a real
                        ' button in _cmd50; other characters are ignored.
                        If moji <> Nothing Then
                            i = Asc(moji)
                            If i >= 166 And i <= 223 Then
                                _cmd50(i).Enabled = True
                                _cmd50(i).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                            End If
                        End If
                        tb.Rows.Add(rw)

                    End While
                End If
            Catch ex As Exception
                ' StackFrame(1) names the method that called this handler, and that name is
                ' appended to the error text passed to DB_Error.
                Call DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod().Name)
            Finally
                ' The shared reader is closed here so sqlCom can run the next query; the table is
                ' still bound below even when an error was caught.
                pRS.Close()
            End Try
            dgvCust.DataSource = tb

        Else
            cmdMojiClear.Enabled = False
            ' With no text, only the first character of each reading is needed, so only NameKana
            ' is fetched and no rows go to the grid.
            strSQL = "SELECT NameKana from Cust"

            sqlCom.CommandText = strSQL

            Try
                pRS = sqlCom.ExecuteReader()
                If pRS.HasRows Then
                    While pRS.Read()
                        If IsDBNull(pRS("NameKana")) Then
                            ' A NULL reading becomes Nothing, so moji compares equal to Nothing
                            ' below and no button is lit.
                            strMotoMoji = Nothing
                        Else
                            strMotoMoji = pRS("NameKana")
                        End If

                        moji = Mid(strMotoMoji, 1, 1)
                        If moji <> Nothing Then
                            i = Asc(moji)
                            If i >= 166 And i <= 223 Then
                                _cmd50(i).Enabled = True
                                _cmd50(i).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                            End If
                        End If

                    End While
                End If
            Catch ex As Exception
                Call DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod().Name)
            Finally
                pRS.Close()
            End Try
        End If


        If iOrder And (Len(strAddMoji) = 1) And p Then

            txtMojiSearch.Text = strMoji & strAddMoji
            txtMojiSearch.SelectionStart = Len(txtMojiSearch.Text)

        End If
    End Sub


    Private Sub frmCustView_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        On Error Resume Next

        ' The grid takes the form height minus Frame2's height and a 66-pixel margin, and Frame2
        ' is placed 36 pixels below the grid's height. For example, a form height of 800 with a
        ' Frame2 height of 100 gives a grid 634 high and Frame2.Top 670. On Error Resume Next lets
        ' any failing assignment here be skipped instead of raising.
        dgvCust.Height = (Me.Height - Frame2.Height - 66)
        Frame2.Top = dgvCust.Height + 36
    End Sub

	
	''' <summary>
	''' Exact search on ID. Rows are formatted as in the prefix search. When no customer has that
	''' ID, a message is shown, focus returns to the ID box, and the grid is then bound to the empty
	''' table.
	''' </summary>
	Private Sub cmdIDSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdIDSearch.Click
		
		Dim strSQL As String
		Dim ID As String
		Dim tb As DataTable
		Dim col As DataColumn
		
		Dim rw As DataRow
		dgvCust.Tag = sender '再表示（Re_View）用に一覧を作った検索を覚える
		' The empty case is guarded here as well as by txtIDSearch_TextChanged, which disables the
		' button while the box is empty.
		If txtIDSearch.Text <> Nothing Then
			
			ID = txtIDSearch.Text
			
			' The ID is compared as a quoted text literal, with single quotes doubled.
			strSQL = "SELECT ID,Tel1,Tel2,Name,NameKana,Shiku,Banchi,Building from Cust where ID = '" & Replace(ID, "'", "''") & "'"
			
			sqlCom.CommandText = strSQL
			
			tb = New DataTable()
			
			col = New DataColumn()
			col.DataType = Type.GetType("System.String")
			col.ColumnName = "ID"
			tb.Columns.Add(col)
			
			col = New DataColumn()
			col.DataType = Type.GetType("System.String")
			col.ColumnName = "Tel"
			tb.Columns.Add(col)
			
			col = New DataColumn()
			col.DataType = Type.GetType("System.String")
			col.ColumnName = "Name"
			tb.Columns.Add(col)
			
			col = New DataColumn()
			col.DataType = Type.GetType("System.String")
			col.ColumnName = "Address"
			tb.Columns.Add(col)
			
			Try
				pRS = sqlCom.ExecuteReader()
				If pRS.HasRows Then
					Do While pRS.Read()
						rw = tb.NewRow()
						rw("ID") = VB.Format(pRS("ID"), "00000")
						If IsDBNull(pRS("Tel2")) Then
							rw("Tel") = pRS("Tel1")
						Else
							If pRS("Tel2") = "-1" Then
								rw("Tel") = pRS("Tel1")
							Else
								rw("Tel") = pRS("Tel1") & "," & pRS("Tel2")
							End If
						End If
						
						If IsDBNull(pRS("Name")) Then
							rw("Name") = pRS("NameKana")
						Else
							If pRS("Name") = Nothing Then
								rw("Name") = pRS("NameKana")
							Else
								rw("Name") = pRS("Name")
							End If
						End If
						
						rw("Address") = IIf(IsDBNull(pRS("Shiku")), Nothing, pRS("Shiku")) & IIf(IsDBNull(pRS("Banchi")), Nothing, pRS("Banchi")) & IIf(IsDBNull(pRS("Building")), Nothing, pRS("Building"))
						
						tb.Rows.Add(rw)
						
					Loop 
					
				Else
					MsgBox("顧客ID：" & ID & "での登録はございません。", MsgBoxStyle.Information)
					txtIDSearch.Focus()
				End If
			Catch ex As Exception
				Call DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod().Name)
			Finally
				pRS.Close()
			End Try
			
			dgvCust.DataSource = tb
			
		End If
	End Sub
	
    ''' <summary>
    ''' Keeps cmdIDSearch usable only while the ID box has text.
    ''' </summary>
    Private Sub txtIDSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIDSearch.TextChanged
        If VB.Len(txtIDSearch.Text) = 0 Then
            cmdIDSearch.Enabled = False
        Else
            cmdIDSearch.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Phone search, bound to cmdTelSearch's Click despite the handler name. It lists customers
    ''' whose Tel1 or Tel2 contains the typed text anywhere, e.g. 1234 matches 03-1234-5678. With no
    ''' match, it shows a message, refocuses the phone box and binds an empty table.
    ''' </summary>
    Private Sub cmdTelClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTelSearch.Click
        Dim strSQL As String
        Dim strTel As String
        Dim intTelLen As Short

        Dim tb As DataTable
        Dim col As DataColumn

        Dim rw As DataRow

        dgvCust.Tag = sender '再表示（Re_View）用に一覧を作った検索を覚える
        intTelLen = VB.Len(txtTelSearch.Text)
        strTel = txtTelSearch.Text
        If intTelLen <> 0 Then
            cmdTelSearch.Enabled = True
            ' The % wildcards on both sides make this a substring match on either number; quotes
            ' are doubled as in the other searches.
            strSQL = "SELECT ID,Tel1,Tel2,Name,NameKana,Shiku,Banchi,Building from Cust where (Tel1 like '%" & Replace(strTel, "'", "''") & "%')or(Tel2 like '%" & Replace(strTel, "'", "''") & "%')"

            sqlCom.CommandText = strSQL

            tb = New DataTable()

            col = New DataColumn()
            col.DataType = Type.GetType("System.String")
            col.ColumnName = "ID"
            tb.Columns.Add(col)

            col = New DataColumn()
            col.DataType = Type.GetType("System.String")
            col.ColumnName = "Tel"
            tb.Columns.Add(col)

            col = New DataColumn()
            col.DataType = Type.GetType("System.String")
            col.ColumnName = "Name"
            tb.Columns.Add(col)

            col = New DataColumn()
            col.DataType = Type.GetType("System.String")
            col.ColumnName = "Address"
            tb.Columns.Add(col)

            Try
                pRS = sqlCom.ExecuteReader()
                If pRS.HasRows Then
                    While pRS.Read()
                        rw = tb.NewRow()
                        rw("ID") = VB.Format(pRS("ID"), "00000")
                        If IsDBNull(pRS("Tel2")) Then
                            rw("Tel") = pRS("Tel1")
                        Else
                            If pRS("Tel2") = "-1" Then
                                rw("Tel") = pRS("Tel1")
                            Else
                                rw("Tel") = pRS("Tel1") & "," & pRS("Tel2")
                            End If
                        End If

                        If IsDBNull(pRS("Name")) Then
                            rw("Name") = pRS("NameKana")
                        Else
                            If pRS("Name") = Nothing Then
                                rw("Name") = pRS("NameKana")
                            Else
                                rw("Name") = pRS("Name")
                            End If
                        End If

                        rw("Address") = IIf(IsDBNull(pRS("Shiku")), Nothing, pRS("Shiku")) & _
                                        IIf(IsDBNull(pRS("Banchi")), Nothing, pRS("Banchi")) & _
                                        IIf(IsDBNull(pRS("Building")), Nothing, pRS("Building"))
                        tb.Rows.Add(rw)
                    End While
                Else
                    MsgBox("電話番号：" & strTel & " での登録はございません。", MsgBoxStyle.Information)
                    txtTelSearch.Focus()
                End If
            Catch ex As Exception
                Call DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod().Name)
            Finally
                pRS.Close()
            End Try

            dgvCust.DataSource = tb


        End If

    End Sub
	
    ''' <summary>
    ''' Same rule as the ID box: the phone search button is enabled only while the box holds text.
    ''' </summary>
    Private Sub txtTelSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTelSearch.TextChanged
        If VB.Len(txtTelSearch.Text) = 0 Then
            cmdTelSearch.Enabled = False
        Else
            cmdTelSearch.Enabled = True
        End If
    End Sub
End Class
