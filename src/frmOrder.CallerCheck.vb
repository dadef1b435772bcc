' Looks up callers and takes orders on the order form. Aroha_Receive asks a serial device for its
' latest incoming number, and Rireki_Set writes strInTel into the CTI table, keeping that table at
' 30 rows. cmdCheck_Click finds a phone number in Cust or Tel, then enables or disables the menu
' and customer inputs through Menu_enabled and Menu_enabled2. txtMojiSearch_TextChanged filters
' Menu by kana prefix, lights the buttons for possible next characters and extends the text when
' only one continuation exists. All queries share sqlCom and the reader pRS, and each Try closes
' pRS in its Finally.
Partial Class frmOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes up to three attempts, each sending one request and collecting the reply until an ETX
    ''' arrives. It returns the parsed number, a status text, or Nothing after an error message.
    ''' Every error exit jumps to Aroha_Exit, so the port is closed and the form is re-enabled on
    ''' each path.
    ''' </summary>
    Public Function Aroha_Receive(ByVal pintMemory As Short) As String
        Dim strRecV As String = Nothing
        Dim strPort As String = Nothing
        Dim ComBuf() As Byte
        Dim intLoop As Integer = 1

        ' Each failed attempt closes the port at the bottom of the loop, so the next pass reaches
        ' the IsOpen = False branch again and reopens it.
        For intLoop = 1 To 3
            With SerialPort1
                If .IsOpen = False Then
                    ' The port is configured as 9600 baud, even parity, 7 data bits and 1 stop
                    ' bit, and reads time out after 1.5 s.
                    .PortName = "COM" & CtiData.Port
                    .BaudRate = 9600
                    .Parity = IO.Ports.Parity.Even
                    .DataBits = 7
                    .StopBits = IO.Ports.StopBits.One
                    .RtsEnable = True
                    .ReadTimeout = 1500
                    ' ポートの接続状態確認
                    Try
                        ' The port is opened, closed and opened again, and any failure in these
                        ' calls lands in the Catch, which ends the whole call rather than moving
                        ' to the next attempt.
                        .Open()
                        .Close()

                        .Open()
                    Catch ex As Exception

                        MsgBox("通信できません(1)。" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "通信不能")
                        Aroha_Receive = Nothing
                        GoTo Aroha_Exit
                    End Try
                Else
                    ' A port that is already open at this point ends the call with a message
                    ' instead of being reused.
                    MsgBox("他のプログラムが指定ポートを使用しています。", MsgBoxStyle.Exclamation, "通信不能")
                    Aroha_Receive = Nothing
                    GoTo Aroha_Exit
                End If
            End With


            ' 操作禁止
            Me.Enabled = False
            ' マウスカーソルを砂時計に
            Cursor.Current = Cursors.WaitCursor

            ' The request frame is STX, the ASCII text M01, then ETX, sent as bytes.
            ComBuf = System.Text.Encoding.ASCII.GetBytes(Chr(&H2) & "M01" & Chr(&H3))
            SerialPort1.Write(ComBuf, 0, ComBuf.GetLength(0))


            ' 送信完了まで待つ
            While (SerialPort1.BytesToWrite > 0)
                ' Pumping messages keeps the form responsive while the driver's output buffer
                ' drains.
                My.Application.DoEvents()
            End While


            With Timer1
                .Interval = 1500
                .Enabled = True


                ' The loop runs until Timer1 is disabled or an ETX is seen. Nothing in this method
                ' turns the timer off, so the 1500 ms limit depends on Timer1's own handling.
                While .Enabled
                    Application.DoEvents()
                    If (SerialPort1.ReceivedBytesThreshold > 0) Then

                        Try

                            ' データの受信
                            strRecV = strRecV & SerialPort1.ReadExisting

                        Catch ex1 As TimeoutException
                            MsgBox("通信できません(2)。", MsgBoxStyle.Exclamation, "通信不能")
                            Aroha_Receive = Nothing
                            GoTo Aroha_Exit
                        End Try


                        ' The ETX that closes the device's reply ends the reply, even if the text
                        ' arrived over several reads.
                        If InStr(strRecV, Chr(&H3)) > 0 Then
                            Exit While
                        End If
                    End If
                End While


            End With
            ' In VB an empty string equals Nothing, so only a reply with at least one character
            ' stops the retries.
            If strRecV <> Nothing Then
                Exit For
            End If
            SerialPort1.Close()
        Next
        If strRecV = Nothing Then
            MsgBox("通信できません(3)。", MsgBoxStyle.Exclamation, "通信不能")
            Aroha_Receive = Nothing
        Else
            '0-9
            '         0■O

            '         1

            '         2■

            '         3

            '         4■

            '         5

            '         6C

            '         7P

            '         8S

            '9-19
            '番号20--- -------- --\r\n

            If Mid(strRecV, 2, 9) = "999999999" Then
                ' A reply whose characters 2 to 10 are all 9 means no history. This text then
                ' falls through the Select below unchanged, through Case Else.
                Aroha_Receive = "着信履歴がありません"
            Else
                ' The number is taken from characters 11 to 30 and trimmed. A reply shorter than
                ' 11 characters gives "", which the Select turns into the NDA message.
                Aroha_Receive = Trim(Mid(strRecV, 11, 20))
            End If

            Select Case Aroha_Receive
                Case "O", "C", "P", "S"   '端末番号、通話中(ビジー)、公衆電話、番号非通知
                    Aroha_Receive = "番号非通知"
                Case ""
                    Aroha_Receive = "NDAと通信できません"
                Case Else

            End Select

        End If
Aroha_Exit:
        ' This common exit runs after success and after every error. It closes the port, restores
        ' the cursor and re-enables the form.
        If Not SerialPort1 Is Nothing Then
            SerialPort1.Close()
        End If
        Cursor.Current = Cursors.Default
        ' 操作禁止解除
        Me.Enabled = True

    End Function

    ''' <summary>
    ''' Records the current incoming number unless it repeats the most recent row, then trims the
    ''' table back to 30 rows.
    ''' </summary>
    Private Sub Rireki_Set()
        Dim strSQL As String
        Dim intLimit As Short

        ' With no number to record, the status bar is not updated either.
        If strInTel = Nothing Then Exit Sub

        '通知履歴の重複チェック----------------------------------------
        Dim strTime As DateTime
        Dim strRecent As String

        strRecent = Nothing

        strSQL = "select Time,Tel,Name from CTI ORDER BY Time DESC"
        sqlCom.CommandText = strSQL
        Try
            pRS = sqlCom.ExecuteReader
            If pRS.HasRows = True Then
                ' Only the first row, the newest by Time, is read, so only a number equal to the
                ' last one logged is skipped. Older repeats are still inserted.
                While pRS.Read
                    strRecent = pRS("Tel")
                    Exit While
                End While
            End If
        Catch ex As Exception
            ' StackFrame(1) adds the name of the method that called Rireki_Set to the logged
            ' message.
            DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
        Finally
            pRS.Close()
        End Try

        strTime = Now

        If strInTel <> strRecent Then
            ' Doubling single quotes keeps a quote in the number from ending the SQL literal. The
            ' time is written with the default string form of DateTime.
            strSQL = "insert into CTI (Time,Tel) values('" & strTime & "','" & Replace(strInTel, "'", "''") & "')"
            sqlCom.CommandText = strSQL
            Try
                pRS = sqlCom.ExecuteReader
            Catch ex As Exception
                DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
            Finally
                pRS.Close()
            End Try
        End If

        strSQL = "select COUNT(Time) from CTI"

        sqlCom.CommandText = strSQL
        Try
            pRS = sqlCom.ExecuteReader
            If pRS.HasRows = True Then
                While pRS.Read
                    intLimit = pRS(0)
                    Exit While
                End While
            End If
        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
        Finally
            pRS.Close()
        End Try


        ' One delete runs per excess row. For example, a count of 32 runs two deletes and stops at
        ' 30. A single delete removes every row sharing the earliest Time.
        While intLimit > 30

            strSQL = "delete from CTI WHERE TIME = (SELECT min(TIME) FROM CTI) "

            sqlCom.CommandText = strSQL
            Try
                pRS = sqlCom.ExecuteReader
            Catch ex As Exception
                DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
            Finally
                pRS.Close()
            End Try

            intLimit = intLimit - 1
        End While
        ' ctiTel.Name is shown beside the number as it stands, whatever set it.
        frmMDI.StatusBar1.Items(0).Text = "最新着信番号：" & strInTel & " " & ctiTel.Name
    End Sub

    ''' <summary>
    ''' Switches the order-entry controls on or off. The 50-sound buttons are only greyed here;
    ''' switching on rebuilds them by the saved search mode.
    ''' </summary>
    Public Sub Menu_enabled(ByVal pTF As Boolean)
        Dim Index As Short
        Frame3.Enabled = pTF
        If pTF = False Then
            For Index = 166 To 223
                ' Indexes 166 to 223 are the character codes txtMojiSearch_TextChanged uses to
                ' pick these buttons.
                _cmd50(Index).Enabled = False
                _cmd50(Index).BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
            Next
            ' btnGo is only disabled here, and the enable branch leaves it as it is.
            btnGo.Enabled = False
            dtpTime.Enabled = pTF
            cmdFun.Enabled = pTF
        Else
            ' The mode comes from the VB registry settings for Deli_taro. Mode 0 reruns the kana
            ' search so the button colours match the current text.
            Select Case GetSetting("Deli_taro", "SET", "SEARCH")
                Case "0"
                    txtMojiSearch_TextChanged(txtMojiSearch, New System.EventArgs())
                Case "3"
                    ' Errors from setting focus, for example while the form is not yet shown, are
                    ' ignored for this line only.
                    On Error Resume Next
                    txtItemNo.Focus()
                    On Error GoTo 0
                Case Else
                    Re_View()
            End Select
        End If
        For Index = 0 To 12
        Next
        lblNum.Enabled = pTF
        lblSyo.Enabled = pTF
        lblTax.Enabled = pTF
        lblWari.Enabled = pTF
        lblTotal.Enabled = pTF
        cboSitei.Enabled = pTF
        chkTime.Enabled = pTF
        cboStaff.Enabled = pTF
        chkKake.Enabled = pTF
        ' The points checkbox is only touched when S_P_Use is "1", so otherwise it keeps its
        ' previous state.
        If ShopData.S_P_Use = "1" Then chkPoi.Enabled = pTF
        cmdMenuSet.Enabled = pTF
        cbo5g.Enabled = pTF
        txtHai.Enabled = pTF
        cmdHai.Enabled = pTF
        cmdWari.Enabled = pTF
        ' Only on enabling is the discount label refreshed from the customer's TokuWari.
        If pTF = True Then _lblKei_10.Text = CustomerData.TokuWari
    End Sub

    ''' <summary>
    ''' Enables or disables the customer detail inputs. WariPar is reset to 0 on every call,
    ''' whichever way pTF goes.
    ''' </summary>
    Public Sub Menu_enabled2(ByVal pTF As Boolean)
        Dim i As Short
        Frame2.Enabled = pTF
        For i = 0 To 8
        Next
        lblPoint.Enabled = pTF
        txtNameKana.Enabled = pTF
        txtName.Enabled = pTF
        txtZip.Enabled = pTF
        txtShiku.Enabled = pTF
        txtBanchi.Enabled = pTF
        txtBuilding.Enabled = pTF
        cmdBuilding.Enabled = pTF
        cmdAddress.Enabled = pTF
        cmdFuri.Enabled = pTF
        cboDouki.Enabled = pTF
        txtEtc.Enabled = pTF
        SalesData.WariPar = 0
    End Sub

    ''' <summary>
    ''' Runs an incremental kana prefix search. It lists matching menu items, lights the button for
    ''' each possible next character, and appends that character itself when all matches agree on
    ''' it.
    ''' </summary>
    Private Sub txtMojiSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMojiSearch.TextChanged

        Dim strSQL As String
        Dim strCharNext As String
        Dim strCharAll As String
        Dim strKana As String
        Dim bleOneCandidate As Boolean
        Dim u, intAsc As Short
        Dim _Item_50(223) As Boolean
        Dim intMojiSearchTextLen As Short
        Dim blnTextChanged As Boolean
        Dim LVITEM As ListViewItem


        intMojiSearchTextLen = Len(txtMojiSearch.Text)

        ' shtMotoNum holds the previous text length. Auto-extension is allowed only when the text
        ' did not get shorter, so deleting a character is not undone at once.
        If intMojiSearchTextLen >= shtMotoNum Then
            blnTextChanged = True
        Else
            blnTextChanged = False
        End If

        shtMotoNum = intMojiSearchTextLen
        strCharAll = txtMojiSearch.Text
        lsvPick.Items.Clear()
        For u = 166 To 223
            _cmd50(u).Enabled = False
            _cmd50(u).BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
        Next
        strCharNext = Nothing
        bleOneCandidate = True

        Dim strTmp As String
        If intMojiSearchTextLen <> 0 Then
            cmdMojiClear.Enabled = True
            cmdMojiAllClear.Enabled = True
            ' The prefix length sets the LEFT() width. For example, text of 2 characters compares
            ' left(kana,2) with that text.
            strSQL = "SELECT * from Menu where left(kana," & CStr(intMojiSearchTextLen) & ") = '" & Replace(strCharAll, "'", "''") & "'"
            sqlCom.CommandText = strSQL
            Try
                pRS = sqlCom.ExecuteReader
                If pRS.HasRows = True Then
                    While pRS.Read
                        LVITEM = lsvPick.Items.Add(pRS("Small"), 4)
                        LVITEM.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, pRS("Kana")))
                        ' The format string has an escaped backslash, so 1234 shows as \1,234.
                        LVITEM.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(CDec(pRS("Money")), "\\#,0")))
                        LVITEM.Tag = pRS("ItemNo")
                        ' The character after the typed prefix in this row's kana is the one the
                        ' user could type next.
                        strTmp = Mid(pRS("Kana"), intMojiSearchTextLen + 1, 1)
                        If strTmp <> Nothing Then
                            intAsc = Asc(strTmp)
                            If intAsc >= 166 And intAsc <= 223 Then
                                _cmd50(intAsc).Enabled = True
                                _cmd50(intAsc).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                            End If

                            ' This only compares with the whole collected string. Next characters
                            ' X, X give "X", but X, Y, X gives "XYX"; any length above 1 blocks
                            ' auto-extension.
                            If strCharNext <> strTmp Then
                                strCharNext = strCharNext & strTmp
                            End If
                        Else
                            ' A row whose kana equals the typed prefix has no next character,
                            ' which also blocks auto-extension.
                            bleOneCandidate = False
                        End If

                    End While
                    ' Item 0 exists here because HasRows was true and every row was added.
                    lsvPick.Items(0).Selected = True
                End If
            Catch ex As Exception
                DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
            Finally
                pRS.Close()
            End Try

        Else
            cmdMojiClear.Enabled = False
            cmdMojiAllClear.Enabled = False
            strSQL = "SELECT * from Menu"
            sqlCom.CommandText = strSQL
            Try
                pRS = sqlCom.ExecuteReader
                If pRS.HasRows = True Then
                    While pRS.Read
                        ' A null kana becomes an empty string through Mid, so that row lights no
                        ' button.
                        If IsDBNull(pRS("Kana")) Then
                            strKana = Nothing
                        Else
                            strKana = pRS("Kana")
                        End If
                        strTmp = Mid(strKana, 1, 1)
                        If strTmp <> "" Then
                            intAsc = Asc(strTmp)
                            If intAsc >= 166 And intAsc <= 223 Then
                                _cmd50(intAsc).Enabled = True
                                _cmd50(intAsc).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                            End If
                        End If
                    End While
                End If
            Catch ex As Exception
                DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
            Finally
                pRS.Close()
            End Try
        End If

        If lsvPick.Items.Count > 0 Then
            cmdAdd.Enabled = True
        Else
            cmdAdd.Enabled = False
        End If

        ' Setting Text raises TextChanged again, so the search re-runs and can keep extending. For
        ' example, if every match continues with X and then Y, typing once adds X and then Y.
        If (bleOneCandidate And Len(strCharNext) = 1 And blnTextChanged) Then
            txtMojiSearch.Text = strCharAll & strCharNext
        End If

    End Sub

    ''' <summary>
    ''' Validates the typed phone number and finds the customer. It fills the form for new or
    ''' existing callers and then replays any pending mail order.
    ''' </summary>
    Public Sub cmdCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCheck.Click
        Dim strSQL As String
        Dim i As Short
        Dim strTmp As String
        Dim blnOnFile As Boolean

        frmMDI.StatusBar1.Items(2).Text = ""
        ' Hyphens are dropped before the numeric check, so 03-1234-5678 is accepted as 0312345678.
        txtTel.Text = Replace(txtTel.Text, "-", vbNullString)

        If Not IsNumeric(txtTel.Text) Then
            MsgBox("数字以外は入力できません。", MsgBoxStyle.Exclamation, "数字以外が入力されました")
            txtTel.Text = Nothing
            txtTel.Focus()
        Else
            Dim cmdProceed As New Button
            If lsvMenu.Items.Count > 0 Then
                ' Yes saves the pending order through btnGo_Click and ends here. No discards it,
                ' and Cancel leaves everything as it was.
                i = MsgBox("注文が確定していない入力が存在します。注文登録しますか？", MsgBoxStyle.Question _
                        + MsgBoxStyle.YesNoCancel, "注文未確定商品の確認")
                If i = MsgBoxResult.Yes Then
                    btnGo_Click(cmdProceed, New System.EventArgs())
                    Exit Sub
                ElseIf i = MsgBoxResult.No Then
                    lsvMenu.Items.Clear()
                    txtMojiSearch.Text = Nothing
                Else
                    Exit Sub
                End If
            End If

            ' カナも表示を
            txtNameKana.Text = Nothing

            txtName.Text = Nothing
            txtZip.Text = Nothing
            txtShiku.Text = Nothing
            txtBanchi.Text = Nothing
            txtBuilding.Text = Nothing
            txtEtc.Text = Nothing
            cboDouki.SelectedIndex = -1
            lblPoint.Text = Nothing
            ' The fields and CustomerData are cleared before lookup, so nothing from the previous
            ' caller remains on a miss.
            CustomerData.ResetData()
            Menu_enabled2(True)

            strSQL = "select ID,Tel1 from Cust where (Tel1 = '" & Replace(txtTel.Text, "'", "''") & "')or(Tel2 = '" & Replace(txtTel.Text, "'", "''") & "') "
            sqlCom.CommandText = strSQL

            blnNewCust = True
            Try
                pRS = sqlCom.ExecuteReader
                If pRS.HasRows = True Then
                    While pRS.Read
                        blnNewCust = False
                        ' blnTel1 records whether the number matched the first phone column rather
                        ' than the second.
                        If txtTel.Text = pRS("Tel1") Then
                            blnTel1 = True
                        Else
                            blnTel1 = False
                        End If
                        CurrentID = pRS("ID")
                        ' The reader is closed before RecToDisp runs. The GoTo leaves the Try
                        ' through Finally, which calls Close again.
                        pRS.Close()
                        RecToDisp(CurrentID)
                        ' Jumping to Disp_Cust skips the Tel lookup, so blnOnFile keeps its
                        ' default False for existing customers.
                        GoTo Disp_Cust
                    End While
                End If
            Catch ex As Exception
                DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
            Finally
                pRS.Close()
            End Try

            '変更中かもしれないし、DBを検索してみる

            strSQL = "select * from Tel where (Tel = '" & Replace(txtTel.Text, "'", "''") & "')"
            sqlCom.CommandText = strSQL
            blnOnFile = False
            Try
                pRS = sqlCom.ExecuteReader
                If pRS.HasRows = True Then
                    While pRS.Read
                        ' Only the first Tel row is used, to prefill name, zip and address for a
                        ' caller who is not yet a customer.
                        blnOnFile = True
                        txtName.Text = pRS("Name")
                        txtZip.Text = pRS("Zip")
                        txtShiku.Text = pRS("Address")
                        Exit While
                    End While
                End If
            Catch ex As Exception
                DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
            Finally
                pRS.Close()
            End Try


            ' 呼び出し元で判断していた

Disp_Cust:
            '表示
            If blnNewCust Then
                lblMsg.Text = vbCrLf & "新規客です"
                lblMsg.Visible = True
                lblMsg.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
                cmdNew.Enabled = True
                cmdChange.Enabled = False
                cmdCust.Enabled = False
                Menu_enabled(False)
                If blnOnFile = False Then
                    ' Both prefilled characters are selected, so the first keystroke replaces
                    ' them.
                    txtNameKana.Text = "ｳｴ"
                    txtName.Text = ""
                    txtNameKana.SelectionStart = 0
                    txtNameKana.SelectionLength = 2
                    txtNameKana.Focus()

                    lblPoint.Text = "0"
                Else
                    cmdNew.Focus()
                End If
                blnTel1 = True
            Else
                ' Ranks 1 to 6 map to full-width letters. For example, Rank(1) = 2 shows Ａ顧客です;
                ' any other value shows 顧客です without a letter.
                Select Case CustomerData.Rank(1)
                    Case 1
                        strTmp = "Ｓ"
                    Case 2
                        strTmp = "Ａ"
                    Case 3
                        strTmp = "Ｂ"
                    Case 4
                        strTmp = "Ｃ"
                    Case 5
                        strTmp = "Ｄ"
                    Case 6
                        '' 2015.07.15
                        strTmp = "Ｚ"
                    Case Else
                        strTmp = ""
                End Select
                lblMsg.Text = vbCrLf & strTmp & "顧客です"
                lblMsg.Visible = True
                lblMsg.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)

                cmdNew.Enabled = False
                cmdChange.Enabled = True
                cmdCust.Enabled = True
                Menu_enabled(True)
                cmdMenuSet.Enabled = True
            End If


            ' A pending mail order in pstrMailOrder is applied after the lookup, over the fields
            ' the lookup filled.
            If Not pstrMailOrder(1) = Nothing Then
                ' Nothing は入りません。
                txtNameKana.Text = pstrMailOrder(2)
                txtName.Text = pstrMailOrder(3)
                txtZip.Text = pstrMailOrder(4)
                txtShiku.Text = pstrMailOrder(5)
                txtBanchi.Text = pstrMailOrder(6)
                txtBuilding.Text = pstrMailOrder(7)
                Try
                    ' Errors from these two assignments are ignored, so a bad value leaves Mail
                    ' and DM as they were.
                    CustomerData.Mail = pstrMailOrder(8)
                    CustomerData.DM = pstrMailOrder(9)
                Catch ex As Exception

                End Try

                ' Field 10 is a comma list of itemNo:quantity or itemNo:quantity:option entries.
                Dim sptItemNo() As String = Split(pstrMailOrder(10), ",")
                Dim s As Short
                Dim S2 As Short
                Dim ChkData() As String


                For s = 0 To UBound(sptItemNo)
                    ChkData = Nothing
                    ChkData = Split(sptItemNo(s), ":")
                    txtItemNo.Text = ChkData(0)
                    Try
                        ' With no third field the index error leaves the item without an option.
                        pstrMailOrderSub = ChkData(2)
                    Catch ex As Exception
                        pstrMailOrderSub = Nothing
                    End Try
                    ' Each item goes through the normal item-number path. For example, A12:3 adds
                    ' A12 once here, then clicks _cmdMai_1 twice when bleMailOrderItem is set.
                    cmdNoGo_Click(cmdNoGo, New System.EventArgs())

                    If bleMailOrderItem = True Then
                        ' The quantity text is converted implicitly, so a non-numeric quantity
                        ' throws here.
                        For S2 = 1 To ChkData(1) - 1
                            _cmdMai_Click(_cmdMai_1, New System.EventArgs())
                        Next
                    End If
                Next

                If Not pstrMailOrder(11) = Nothing Then
                    chkTime.CheckState = CheckState.Checked
                    dtpTime.Value = pstrMailOrder(11)
                End If

                ' Clearing field 1 makes sure the mail order is applied only once.
                pstrMailOrder(1) = Nothing
            End If
        End If
    End Sub

End Class
