' Manages the item list of an order on this form. Items reach the lsvMenu order list in three
' ways: by a typed item number looked up in the Menu table, by double-clicking a row of lsvPick,
' or as a delivery-fee row. Rows can then be counted up or down, deleted or cleared. Each order
' row shows name, quantity and formatted unit price, and its Tag holds a tab-separated record of
' name, option, price, quantity and item number, which the quantity buttons rewrite. In the
' standard input mode (MENU setting empty or "0"), additions go through cmdAdd_Click and the
' frmMenuIn dialog, so the shared fields strMenu, strMoney and strItemNo must be set before it is
' called. Every change ends in RegiKeisan, which recomputes the count, subtotal, discount, tax,
' total and change-due labels.
Partial Friend Class frmOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks up the typed item number and copies its name, price and number into the shared fields,
    ''' then either hands off to the input dialog or merges or inserts a row in lsvMenu directly.
    ''' </summary>
    Private Sub cmdNoGo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNoGo.Click

        'ここを変更するには、 SetItemColor() も要確認
        Dim i As Short
        Dim lvwNewItem As ListViewItem
        Dim strItemNumber As String
        Dim shtIdx As Short
        Dim strFlgGo As Boolean

        ' The order list is capped at 50 rows, and this is checked before any database query runs.
        If lsvMenu.Items.Count >= 50 Then
            MsgBox("50品目以上は登録できません。", MsgBoxStyle.Exclamation, "注文商品の上限に達しています")
            Exit Sub
        End If

        If Not txtItemNo.Text = vbNullString Then
            ' An empty box ends the handler; otherwise the text goes through modDB.addSlashes
            ' before it is placed inside the quoted SQL literal.
            strItemNumber = modDB.addSlashes(txtItemNo.Text)
        Else
            Exit Sub
        End If


        strSQL = "select * from Menu where ItemNo = '" + strItemNumber + "'"
        sqlCom.CommandText = strSQL

        '===追加2012-Oct-22
        bleMailOrderItem = True


        Try
            pRS = sqlCom.ExecuteReader
            If pRS.HasRows Then
                ' If several rows match, the last row read wins. The price is truncated to a whole
                ' number by Int.
                Do While pRS.Read()
                    strMenu = pRS.Item("Small")
                    strMoney = Int(pRS.Item("Money"))
                    strItemNo = strItemNumber '2012nov13
                Loop

            Else
                ' For an unknown number, the first eight characters of the box are selected and
                ' the box refocused so the operator can retype; errors from focusing are ignored.
                MsgBox("入力された商品番号は登録されていません", MsgBoxStyle.Exclamation, Title:=vbNullString)
                Try
                    txtItemNo.SelectionStart = 0
                    txtItemNo.SelectionLength = 8
                    txtItemNo.Focus()

                Catch ex As Exception

                End Try
                bleMailOrderItem = False
                Exit Sub

            End If

        Catch ex As Exception
            ' The reported message has the calling method's name appended from StackFrame(1), and
            ' the mail-order flag is cleared before leaving.
            DB_Error(ex.Message + New StackFrame(1).GetMethod.Name)
            bleMailOrderItem = False
            Exit Sub

        Finally
            ' Finally also runs on the Exit Sub paths above, so the reader is closed whether the
            ' lookup succeeded, found nothing or threw.
            pRS.Close()

        End Try

        '===
        lvwNewItem = New ListViewItem()

        '===追加2012-Oct-22
        If pstrMailOrder(1) <> vbNullString And pstrMailOrderSub <> vbNullString Then
            ' When both mail-order values are present, the sub text is appended in parentheses,
            ' e.g. "A" with "B" becomes "A(B)". The duplicate check below compares this changed
            ' name.
            strMenu = strMenu + "(" + pstrMailOrderSub + ")"
        End If
        ' Clearing the box raises txtItemNo_TextChanged, which disables cmdNoGo until new text is
        ' typed.
        txtItemNo.Text = vbNullString


        ' In standard mode without mail-order data the item goes through the input dialog. With
        ' pstrMailOrder(1) set, it falls through to the direct add below even in standard mode.
        If GetSetting("Deli_taro", "SET", "MENU") = vbNullString Or GetSetting("Deli_taro", "SET", "MENU") = "0" Then
            '通常のメニュー入力方法
            If pstrMailOrder(1) = vbNullString Then
                cmdAdd_Click(cmdAdd, New System.EventArgs())
                Exit Sub
            End If

        End If

        strFlgGo = False


        ' Merges with an existing row of the same name. The loop is left at once when the name
        ' ends in "@" or the DMENU setting is 1, so such additions each get their own row.
        For i = 0 To lsvMenu.Items.Count - 1

            If Strings.Right(strMenu, 1) = "@" Then Exit For
            If CDbl(GetSetting("Deli_taro", "SET", "DMENU", CStr(0))) = 1 Then Exit For

            If strMenu = lsvMenu.Items(i).Text Then
                lvwNewItem = lsvMenu.Items(i)

                ' Insert at indexes 1 and 2 puts the new quantity and price in front of the old
                ' subitems rather than overwriting them, and RegiKeisan reads indexes 1 and 2. The
                ' new quantity is the old one plus one, e.g. "2" becomes "3".
                lvwNewItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, CStr(CShort(lvwNewItem.SubItems(1).Text) + 1)))
                lvwNewItem.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(CInt(strMoney), "\\#,0")))
                ' Tag fields are name, the "（なし）" option placeholder, price, quantity and item
                ' number, in that order; _cmdMai_Click rebuilds the Tag by these positions.
                lvwNewItem.Tag = strMenu & vbTab & "（なし）" & vbTab & strMoney & vbTab & lvwNewItem.SubItems.Item(1).Text & vbTab & strItemNumber
                lvwNewItem.Selected = True
                strFlgGo = True
                Exit For
            End If

        Next i

        ' A new row goes just after the selected row. If nothing is selected, SelectedItems(0)
        ' throws and the Catch appends at the end; an empty list uses index 0.
        If Not (strFlgGo) Then
            If lsvMenu.Items.Count > 0 Then
                Try
                    shtIdx = CShort(lsvMenu.SelectedItems(0).Index + 1)
                Catch ex As Exception
                    shtIdx = lsvMenu.Items.Count
                End Try
            Else
                shtIdx = 0
            End If

            lvwNewItem = lsvMenu.Items.Insert(shtIdx, strMenu, 4)
            lvwNewItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, CStr(1)))
            lvwNewItem.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(CInt(strMoney), "\\#,0")))
            lvwNewItem.Tag = strMenu & vbTab & "（なし）" & vbTab & strMoney & vbTab & "1" & vbTab & strItemNumber
        End If

        lvwNewItem.Selected = True
        lvwNewItem.EnsureVisible()


        ' The list now has at least one row, so the edit and quantity buttons are enabled.
        cmdDel.Enabled = True
        cmdReset.Enabled = True
        cmdNumChange.Enabled = True
        btnGo.Enabled = True
        _cmdMai_0.Enabled = True
        _cmdMai_1.Enabled = True
        RegiKeisan()

    End Sub

    ''' <summary>
    ''' cmdNoGo is enabled only while the box has text, and its back colour switches between two OLE
    ''' colour values to match.
    ''' </summary>
    Private Sub txtItemNo_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtItemNo.TextChanged

        If txtItemNo.Text = vbNullString Then
            cmdNoGo.Enabled = False
            cmdNoGo.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
        Else

            cmdNoGo.Enabled = True
            cmdNoGo.BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
        End If

    End Sub


    ''' <summary>
    ''' Opens frmMenuIn in "Add" mode with the name, price and item number prefilled. Control
    ''' returns here only after the dialog closes.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click

        If lsvMenu.Items.Count >= 50 Then
            MsgBox("50品目以上は登録できません。", MsgBoxStyle.Exclamation, "注文商品の上限に達しています")
            Exit Sub
        End If

        ' formPreMenu lets the dialog reach the form that opened it.
        formPreMenu = Me

        '入力画面の起動
        frmMenuIn.Tag = "Add"
        frmMenuIn.lblBoard.Text = CStr(shtBoardIdx)
        ' At a SEARCH setting of 2 or more, the values come from the shared fields set by the
        ' lookup handlers. Otherwise they come from the selected lsvPick row, and the first row is
        ' selected if none is.
        If GetSetting("Deli_taro", "SET", "SEARCH", "") >= 2 Then
            frmMenuIn.lblName.Text = strMenu
            frmMenuIn.lblMoney.Text = CStr(CInt(strMoney))
            frmMenuIn.lblItemNo.Text = strItemNo
        Else
            If lsvPick.SelectedItems.Count = 0 Then
                lsvPick.Items.Item(0).Selected = True
            End If

            Dim strWork() As String

            On Error Resume Next
            strWork = Split(CStr(lsvPick.SelectedItems(0).Tag), vbTab)
            On Error GoTo 0

            frmMenuIn.lblName.Text = lsvPick.SelectedItems(0).Text
            frmMenuIn.lblMoney.Text = CStr(CInt(lsvPick.SelectedItems(0).SubItems(2).Text))
            ' Here the item number is the pick row's Tag, matching what lsvPick_DoubleClick stores
            ' in strItemNo.
            frmMenuIn.lblItemNo.Text = CStr(lsvPick.SelectedItems(0).Tag)
        End If

        frmMenuIn.ShowDialog()
    End Sub

    ''' <summary>
    ''' Recomputes the order totals from lsvMenu and writes them to the labels and the status bar,
    ''' so it must run after every change to the rows.
    ''' </summary>
    Public Sub RegiKeisan()

        Dim cCnt As Short
        Dim Count As Short
        Dim udecShoukei As System.Decimal
        Dim udecShoukei_N As System.Decimal '20100128
        Dim udecWarituu As System.Decimal
        Dim udecTotal As System.Decimal
        Dim a() As System.Decimal
        Dim aStr() As String
        Dim strWari As String
        Dim sngWarituu As Single

        Dim udecZei As System.Decimal
        Dim udecHasu As System.Decimal

        ' With no rows, every amount shows zero. The tax label is bracketed when ShopData.TaxView
        ' is nonzero, the tax-included display.
        If lsvMenu.Items.Count = 0 Then
            lblNum.Text = "0"
            lblSyo.Text = "\0"

            If ShopData.TaxView = 0 Then
                lblTax.Text = "\0"
                _lblKei_2.Text = "税："
            Else
                lblTax.Text = "(\0)"
                _lblKei_2.Text = "（税）："
            End If

            lblWari.Text = "\0"
            lblTotal.Text = "\0"
        Else

            Count = 0
            For cCnt = 0 To lsvMenu.Items.Count - 1
                ' The subtotal sums quantity times unit price, and Count sums quantities; rows of
                ' 2×300 and 1×500 give 1100 and 3.
                udecShoukei = udecShoukei + CDbl(lsvMenu.Items(cCnt).SubItems(1).Text) * CDbl(lsvMenu.Items(cCnt).SubItems(2).Text)
                Count = Count + CDbl(lsvMenu.Items(cCnt).SubItems(1).Text)
            Next cCnt

            'ここに割引と加算の処理が入る
            strWari = _lblKei_10.Text

            ' A percentage in SalesData.WariPar takes priority over the discount label text. The
            ' discount is stored as a negative whole number, e.g. 10% of 1100 gives −110.
            If SalesData.WariPar > 0 Then
                '数量割引処理
                sngWarituu = CSng(SalesData.WariPar / 100)
                If ShopData.TaxView = 0 Then
                    udecWarituu = Int(CSng(udecShoukei + udecZei) * sngWarituu) * -1
                Else
                    udecWarituu = Int(CSng(udecShoukei) * sngWarituu) * -1
                End If
                Console.Write("regikeisan--par:" & (CSng(udecShoukei) * sngWarituu * -1) & "::" & udecWarituu)

            Else
                ' With no discount text, the discount stays zero and the code jumps straight to
                ' the total.
                If strWari = vbNullString Then GoTo TOTAL_KEISAN

                ' A text ending in "%" is read from its second character up to the "%", e.g.
                ' "-10%" yields 10, i.e. 0.1. Any other text is taken whole as the discount
                ' amount.
                If Strings.Right(strWari, 1) = "%" Then
                    sngWarituu = CDbl(Mid(strWari, 2, Len(strWari) - 2)) / 100
                    If ShopData.TaxView = 0 Then
                        udecWarituu = Int(CSng(udecShoukei + udecZei) * sngWarituu) * -1
                    Else
                        udecWarituu = Int(CSng(udecShoukei) * sngWarituu) * -1
                    End If
                    Console.Write(CSng(udecShoukei) * sngWarituu * -1)
                Else
                    udecWarituu = Mid(strWari, 1)
                    Console.Write("regikeisan--" & udecWarituu & ":")
                End If
            End If

TOTAL_KEISAN:

            If _lblPoi_0.Text <> vbNullString And ShopData.S_P_Use = "1" Then

            End If

            ' The discount is zero or negative, so this gives the discounted total.
            udecTotal = udecShoukei + udecWarituu


            ' For tax added on top, Int(total×Tax/100) is added, e.g. 990 at 10 gives 99 and a
            ' total of 1089. For tax included, the included share is Int(total×Tax/(100+Tax)),
            ' e.g. 990 at 10 gives 90.
            If ShopData.TaxView = 0 Then
                '内税ではないとき
                udecZei = Int(CDec(udecTotal) * ShopData.Tax / 100)
                udecTotal = udecTotal + udecZei
            Else
                '内税のとき
                udecZei = Int(CDec(udecTotal) * (ShopData.Tax / (100 + ShopData.Tax)))
            End If

            '端数のため　小計を再定義（2001/12/29)
            udecHasu = getHasu(udecTotal)
            ' The tax is then recomputed in both modes as the included share of the total after
            ' removing the rounding amount from getHasu.
            udecZei = Int((udecTotal - CDec(udecHasu)) * (ShopData.Tax / (100 + ShopData.Tax)))

            lblNum.Text = CStr(Count)
            lblSyo.Text = Format(udecShoukei, "\\#,0")
            ' The shown discount includes the rounding amount, while lblWariKin keeps the same
            ' value as plain digits.
            lblWari.Text = Format(udecWarituu - udecHasu, "\\#,0")
            lblWariKin.Text = CStr(udecWarituu - udecHasu)

            If ShopData.TaxView = 0 Then
                lblTax.Text = Format(udecZei, "\\#,0")
                ' The payable total is the total minus the rounding amount in both modes. In
                ' tax-included mode it is rebuilt from the subtotal and discount, because no tax
                ' was added.
                udecShoukei_N = udecTotal - udecHasu
                _lblKei_2.Text = "税："
            Else
                lblTax.Text = Format(udecZei, "(\\#,0)")
                udecShoukei_N = udecShoukei + udecWarituu - udecHasu
                _lblKei_2.Text = "（税）："
            End If

            lblTotal.Text = Format(udecShoukei_N, "\\#,0")

        End If
        ' Wari_view runs after the labels are set, including the empty-list case.
        Wari_view()

        '万単位お釣り
        ReDim a(2)
        ReDim aStr(2)

        ' a(1) is the next multiple of 10000 above the total (0 if the total is exact). a(2) is
        ' the 5000 step below it, unless rounding the total to the nearest 10000 already reaches
        ' a(1). E.g. 12300 gives 20000 and 15000, while 17000 gives 20000 and 0.
        If udecShoukei_N Mod 10000 = 0 Then
            a(1) = 0
        Else
            a(1) = Int(udecShoukei_N / 10000) * 10000 + 10000
        End If

        If Int(CDbl(udecShoukei_N / 10000) + 0.5) * 10000 = CDbl(a(1)) Then
            a(2) = 0
        Else
            a(2) = a(1) - 10000 + 5000
        End If

        aStr(1) = a(1) / 10000 & "万：" & Format(a(1) - udecShoukei_N, "\\#,#  ")

        If a(2) = 0 Then
            aStr(2) = ""
        Else
            If a(1) > 10000 Then
                aStr(2) = (a(1) / 10000 - 1) & "万5千：" & Format(a(2) - udecShoukei_N, "\\#,# ")
            Else
                If a(1) = 10000 Then
                    aStr(2) = "5千：" & Format(a(2) - udecShoukei_N, "\\#,#")
                End If
            End If

        End If

        ' The status bar's third item shows the change text from Otsuri_Back for the payable
        ' total, which is 0 when the list is empty.
        frmMDI.StatusBar1.Items(2).Text = Otsuri_Back(udecShoukei_N)

    End Sub


    ''' <summary>
    ''' Sets the sort column from the clicked header, then re-sorts the order list.
    ''' </summary>
    Private Sub lsvMenu_ColumnClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ColumnClickEventArgs) Handles lsvMenu.ColumnClick
        '===追加af
        listViewItemSorter.Column = eventArgs.Column
        lsvMenu.Sort()
    End Sub

    ''' <summary>
    ''' Removes the first selected row and recalculates. The edit buttons are disabled once the list
    ''' is empty.
    ''' </summary>
    Private Sub cmdDel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDel.Click

        If lsvMenu.SelectedItems.Count = 0 Then Exit Sub

        lsvMenu.Items.RemoveAt(lsvMenu.SelectedItems.Item(0).Index)

        RegiKeisan()

        If lsvMenu.Items.Count = 0 Then
            cmdDel.Enabled = False
            cmdReset.Enabled = False
            cmdNumChange.Enabled = False
            btnGo.Enabled = False
            _cmdMai_0.Enabled = False
            _cmdMai_1.Enabled = False
        End If

    End Sub


    Private Sub cmdReset_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReset.Click

        ' Clearing every row needs confirmation; Cancel leaves the list untouched.
        If _
            MsgBox("すべて消去してもよろしいですか？", MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, "注文品目消去確認") = _
            MsgBoxResult.Cancel Then
            Exit Sub
        End If

        lsvMenu.Items.Clear()

        cmdDel.Enabled = False
        cmdReset.Enabled = False
        cmdNumChange.Enabled = False
        btnGo.Enabled = False
        _cmdMai_0.Enabled = False
        _cmdMai_1.Enabled = False

        Call RegiKeisan()

    End Sub


    ''' <summary>
    ''' Opens frmMenuIn in "Change" mode. Unlike "Add", no labels are prefilled here; the dialog is
    ''' left to work from formPreMenu.
    ''' </summary>
    Private Sub cmdNumChange_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNumChange.Click

        formPreMenu = Me

        frmMenuIn.Tag = "Change"

        frmMenuIn.ShowDialog()

    End Sub

    Private Sub lsvMenu_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lsvMenu.DoubleClick
        ' A double-click on an empty list does nothing; otherwise it acts like the quantity-change
        ' button.
        If lsvMenu.Items.Count <= 0 Then Exit Sub
        cmdNumChange_Click(cmdNumChange, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' _cmdMai_0 lowers the selected row's quantity by one and the other button raises it, but a
    ''' decrease is refused at 1 or below, so quantity stays at least 1.
    ''' </summary>
    Private Sub _cmdMai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmdMai_1.Click, _cmdMai_0.Click
        Dim lngNumber As Short
        Dim lviSelect As ListViewItem
        Dim strWork() As String

        If lsvMenu.SelectedItems.Count = 0 Then Exit Sub

        If eventSender.name = "_cmdMai_0" Then
            lngNumber = -1
        Else
            lngNumber = 1
        End If

        lviSelect = lsvMenu.SelectedItems(0)

        If CDbl(lviSelect.SubItems(1).Text) <= 1 And lngNumber = -1 Then Exit Sub

        ' Unlike the add handlers, this overwrites the existing quantity subitem in place.
        lviSelect.SubItems.Item(1).Text = (CShort(lviSelect.SubItems(1).Text) + lngNumber)

        ' The Tag keeps fields 0, 1, 2 and 4 and takes the new quantity as field 3, so the Tag
        ' must already hold five tab-separated fields.
        strWork = Split(CStr(lviSelect.Tag), vbTab)
        lviSelect.Tag = strWork(0) & vbTab & strWork(1) & vbTab & strWork(2) & _
                        vbTab & lviSelect.SubItems(1).Text & vbTab & strWork(4)

        Call RegiKeisan()
    End Sub




    ''' <summary>
    ''' Appends a delivery-fee row at the end of the list, never merged, with quantity 1 and item
    ''' number "haitatsu". After the totals update, the fee is saved to the HAITATSU setting.
    ''' </summary>
    Private Sub cmdHai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHai.Click
        'ここを変更するには、 SetItemColor() も要確認

        Dim lvwNewItem As ListViewItem

        If lsvMenu.Items.Count >= 50 Then
            MsgBox("50品目以上は登録できません。", MsgBoxStyle.Exclamation, "注文商品の上限に達しています")
            Exit Sub
        End If

        ' Empty or non-numeric fee text is refused and focus returns to the fee box.
        If txtHai.Text = vbNullString OrElse Not IsNumeric(txtHai.Text) Then
            MsgBox("配達料を入力して下さい。", MsgBoxStyle.Exclamation, "配達料が未入力")
            txtHai.Focus()
            Exit Sub
        End If


        lvwNewItem = lsvMenu.Items.Add("配達料", 4)

        lvwNewItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "1"))
        lvwNewItem.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(CInt(txtHai.Text), "\\#,0")))

        lvwNewItem.Tag = "配達料" + vbTab + "（なし）" + vbTab & txtHai.Text & vbTab & "1" & vbTab & "haitatsu"


        lvwNewItem.Selected = True
        lvwNewItem.EnsureVisible()

        cmdDel.Enabled = True
        cmdReset.Enabled = True
        cmdNumChange.Enabled = True
        btnGo.Enabled = True
        _cmdMai_0.Enabled = True
        _cmdMai_1.Enabled = True
        Call RegiKeisan()

        SaveSetting("Deli_taro", "SET", "HAITATSU", txtHai.Text)

    End Sub


    ''' <summary>
    ''' Adds the double-clicked lsvPick row to the order by the same path as cmdNoGo_Click, without
    ''' a database lookup.
    ''' </summary>
    Private Sub lsvPick_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lsvPick.DoubleClick
        '=======================================================
        '追加ここから 1998/02/10
        Dim i As Short
        Dim lvwNewItem As ListViewItem
        Dim shtIdx As Short
        Dim strFlgGo As Boolean


        'ここを変更するには、 SetItemColor() も要確認

        If lsvPick.Items.Count <= 0 Then Exit Sub

        If lsvMenu.Items.Count >= 50 Then
            MsgBox("50品目以上は登録できません。", MsgBoxStyle.Exclamation, "注文商品の上限に達しています")
            Exit Sub
        End If


        '追加ここまで 1998/02/10
        strMenu = lsvPick.SelectedItems(0).Text
        ' The price column text is truncated to a whole number, and the Tag supplies the item
        ' number for the shared fields.
        strMoney = Int(lsvPick.SelectedItems(0).SubItems(2).Text)
        strItemNo = lsvPick.SelectedItems(0).Tag '2012nov16 ここにも追加

        ' In standard mode the dialog handles the addition, reading the shared fields just set.
        If GetSetting("Deli_taro", "SET", "MENU") = vbNullString Or GetSetting("Deli_taro", "SET", "MENU") = "0" Then
            '通常のメニュー入力方法
            cmdAdd_Click(cmdAdd, New System.EventArgs())
            Exit Sub

        End If

        lvwNewItem = New ListViewItem()
        strFlgGo = False


        For i = 0 To lsvMenu.Items.Count - 1

            If Strings.Right(strMenu, 1) = "@" Then Exit For
            If CDbl(GetSetting("Deli_taro", "SET", "DMENU", CStr(0))) = 1 Then Exit For

            If strMenu = lsvMenu.Items(i).Text Then
                lvwNewItem = lsvMenu.Items(i)

                lvwNewItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, CStr(CShort(lvwNewItem.SubItems(1).Text) + 1)))
                lvwNewItem.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(CInt(strMoney), "\\#,0")))
                lvwNewItem.Tag = strMenu & vbTab & "（なし）" & vbTab & strMoney & vbTab & lvwNewItem.SubItems.Item(1).Text & vbTab & strItemNo
                strFlgGo = True
                Exit For
            End If

        Next i

        ' Here the insert position comes from checking SelectedItems.Count, not a caught
        ' exception: after the selected row, or at the end.
        If Not (strFlgGo) Then
            '-------- 追加 1998/02/10
            If lsvMenu.SelectedItems.Count > 0 Then
                shtIdx = CShort(lsvMenu.SelectedItems(0).Index + 1)
            Else
                shtIdx = lsvMenu.Items.Count
            End If

            lvwNewItem = lsvMenu.Items.Insert(shtIdx, strMenu, 4)
            lvwNewItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, CStr(1)))
            lvwNewItem.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Format(CInt(strMoney), "\\#,0")))
            lvwNewItem.Tag = strMenu & vbTab & "（なし）" & vbTab & strMoney & vbTab & "1" & vbTab & strItemNo

        End If

        lvwNewItem.Selected = True
        lvwNewItem.EnsureVisible()

        cmdDel.Enabled = True
        cmdReset.Enabled = True
        cmdNumChange.Enabled = True
        btnGo.Enabled = True
        _cmdMai_0.Enabled = True
        _cmdMai_1.Enabled = True
        RegiKeisan()
    End Sub


    ''' <summary>
    ''' Each character button stores a character code in its Tag, and Chr turns it into the
    ''' character appended to the search text.
    ''' </summary>
    Private Sub _cmd50_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd50_168.Click, _cmd50_176.Click, _cmd50_172.Click, _cmd50_173.Click, _cmd50_175.Click, _cmd50_174.Click, _cmd50_167.Click, _cmd50_170.Click, _cmd50_171.Click, _cmd50_169.Click, _cmd50_185.Click, _cmd50_166.Click, _cmd50_223.Click, _cmd50_222.Click, _cmd50_221.Click, _cmd50_220.Click, _cmd50_219.Click, _cmd50_218.Click, _cmd50_217.Click, _cmd50_216.Click, _cmd50_215.Click, _cmd50_214.Click, _cmd50_213.Click, _cmd50_212.Click, _cmd50_211.Click, _cmd50_210.Click, _cmd50_209.Click, _cmd50_208.Click, _cmd50_207.Click, _cmd50_206.Click, _cmd50_205.Click, _cmd50_204.Click, _cmd50_203.Click, _cmd50_202.Click, _cmd50_201.Click, _cmd50_200.Click, _cmd50_199.Click, _cmd50_198.Click, _cmd50_197.Click, _cmd50_196.Click, _cmd50_195.Click, _cmd50_194.Click, _cmd50_193.Click, _cmd50_192.Click, _cmd50_191.Click, _cmd50_190.Click, _cmd50_189.Click, _cmd50_188.Click, _cmd50_187.Click, _cmd50_186.Click, _cmd50_184.Click, _cmd50_183.Click, _cmd50_182.Click, _cmd50_181.Click, _cmd50_180.Click, _cmd50_179.Click, _cmd50_178.Click, _cmd50_177.Click
        Dim shtChar As Short

        shtChar = CShort(CType(eventSender, Button).Tag)
        txtMojiSearch.Text = txtMojiSearch.Text & Chr(shtChar)

    End Sub

    ''' <summary>
    ''' Removes only the last character of the search text, and does nothing when it is already
    ''' empty.
    ''' </summary>
    Private Sub cmdMojiClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMojiClear.Click
        Dim shtLen As Short
        shtLen = Len(txtMojiSearch.Text)
        If shtLen > 0 Then
            txtMojiSearch.Text = Strings.Left(txtMojiSearch.Text, shtLen - 1)
        End If
    End Sub

    Private Sub cmdMojiAllClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMojiAllClear.Click
        txtMojiSearch.Text = vbNullString
    End Sub



    ''' <summary>
    ''' Opens the menu settings dialog modally.
    ''' </summary>
    Private Sub cmdMenuSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMenuSet.Click
        frmMenuSet.ShowDialog()
    End Sub
End Class
