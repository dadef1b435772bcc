' Drives the item-picking side of the order change form, where a group list, a kana search box
' with a grid of character buttons, and a pick list feed items into the order list lsvMenu.
' Clicking a group or typing kana queries the Menu table through the shared sqlCom command and pRS
' reader, then refills lsvPick, whose row Tag holds the item code. Double-clicking a picked item
' either hands off to cmdAdd_Click or, depending on stored settings, merges it into an existing
' lsvMenu row or inserts a new one. After that it calls RegiKeisan and sets blnChange. The
' order-list buttons are enabled or disabled to follow the selection and what the lists contain.
Partial Friend Class frmOrderChange
    Inherits System.Windows.Forms.Form

    '属性フラグ 1=文字 2=品目名 4=イメージ 8=価格

    '****************************************************************************************
    '****************************************************************************************
    '****************************************************************************************
    Private Sub lblWariKin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblWariKin.Click
        Dim shtI As Short
        Dim itmItem As ListViewItem
        Dim shtGroupNo As Short
        Dim strQuery As String

        ' Every group row gets its icon refreshed, but shtGroup is a form field, so when no row is
        ' selected it keeps its previous value and the last chosen group is loaded again.
        shtGroupNo = CShort(lsvGroup.Items.Count)

        If shtGroupNo > 0 Then
            For shtI = 0 To shtGroupNo - 1
                If lsvGroup.Items.Item(shtI).Selected = True Then
                    ' 選択
                    lsvGroup.Items.Item(shtI).ImageIndex = 3
                    shtGroup = shtI
                Else
                    ' 未選択
                    lsvGroup.Items.Item(shtI).ImageIndex = 2
                End If
            Next shtI
        Else
            Exit Sub
        End If

        '一覧クリア
        lsvPick.Items.Clear()

        '商品リスト読み込み
        strQuery = "select * from Menu where (Big = '" & addSlashes(lsvGroup.Items.Item(shtGroup).Text) & "')and(Small != '')"
        ' Only rows of the chosen group that have a non-empty Small name are loaded.
        sqlCom.CommandText = strQuery
        Try
            pRS = sqlCom.ExecuteReader

            If pRS.HasRows Then
                While (pRS.Read)
                    ' Row layout is item name, kana, then formatted price. The Tag is the item
                    ' code.
                    itmItem = lsvPick.Items.Add(CStr(pRS.Item("Small")), 4)
                    itmItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, CStr(pRS.Item("Kana"))))
                    itmItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(pRS.Item("Money"), "\\###,##0")))
                    itmItem.Tag = pRS.Item("ItemNo")
                End While
            End If

        Catch ex As Exception
            '例外が発生した時の処理
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
        Finally
            ' pRS is shared by every query in this form, so it is closed here even after an error,
            ' which frees sqlCom for the next reader.
            pRS.Close()
        End Try

        ' cmdAdd is usable only when the chosen group produced at least one row.
        If (lsvPick.Items.Count() > 0) Then
            cmdAdd.Enabled = True
        Else
            cmdAdd.Enabled = False
        End If

    End Sub

    Private Sub lsvMenu_ColumnClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ColumnClickEventArgs) Handles lsvMenu.ColumnClick
        ' Load makes no sorter for the order list; it is made on the first click.
        If listViewItemSorter2 Is Nothing Then
            listViewItemSorter2 = New ListViewItemComparer
            lsvMenu.ListViewItemSorter = listViewItemSorter2
        End If
        ' The same comparer is reused, so only its column changes between clicks.
        listViewItemSorter2.Column = eventArgs.Column
        lsvMenu.Sort()
    End Sub

    Private Sub lsvMenu_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lsvMenu.DoubleClick
        If Not (lsvMenu.Items.Count() > 0) Then
            Exit Sub
        End If

        ' Double-clicking an order row does the same as pressing the quantity-change button.
        Call cmdNumChange_Click(cmdNumChange, New System.EventArgs())
    End Sub

    Private Sub lsvpick_ColumnClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ColumnClickEventArgs)
        ' This uses listViewItemSorter as it already stands, and nothing here creates it on demand
        ' as the lsvMenu handler does.
        listViewItemSorter.Column = eventArgs.Column
        lsvPick.Sort()
    End Sub

    Private Sub lsvPick_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lsvPick.DoubleClick

        Dim shtLoop As Short
        Dim shtFlg As Boolean
        Dim shtRowCnt As Short
        Dim itmItem As ListViewItem

        '注文一覧未取得
        If Not (lsvPick.Items.Count() > 0) Then
            Exit Sub
        End If

        '品数制限チェック
        If (lsvMenu.Items.Count >= 50) Then
            Call MsgBox("50品目以上は登録できません。", MsgBoxStyle.Exclamation, "注文商品の上限に達しています")
            Exit Sub
        End If

        ' The name, whole-number price and item code of the first selected pick row go into the
        ' form fields strMenu, strMoney and strItemNo, which the code below reads.
        strMenu = lsvPick.SelectedItems.Item(0).Text
        strMoney = CStr(Int(lsvPick.SelectedItems.Item(0).SubItems(2).Text))
        strItemNo = lsvPick.SelectedItems.Item(0).Tag   '品目コード	

        ' お任せ注文を行うかシステム設定で判定
        If (GetSetting("Deli_taro", "SET", "MENU", "") = Nothing) _
            Or (GetSetting("Deli_taro", "SET", "MENU", "") = "0") Then

            ' When the MENU setting is missing or "0", adding is left entirely to cmdAdd_Click and
            ' none of the merge or insert steps below run.
            Call cmdAdd_Click(cmdAdd, New System.EventArgs())
        Else

            itmItem = New ListViewItem
            shtFlg = False
            ' This looks for an order row with the same name to merge into; with an empty order
            ' list the loop does not run and a new row is added.
            For shtLoop = 0 To CShort(lsvMenu.Items.Count - 1)
                ' A name ending in "@" or a DMENU setting of 1 skips merging, so such items always
                ' get a row of their own.
                If (Microsoft.VisualBasic.Right(strMenu, 1) = "@") _
                    OrElse (GetSetting("Deli_taro", "SET", "DMENU", 0) = 1) Then

                    Exit For
                ElseIf (strMenu = lsvMenu.Items.Item(shtLoop).Text) Then
                    itmItem = lsvMenu.Items.Item(shtLoop)

                    ' The quantity is read from the row's second column and raised by one, e.g.
                    ' "2" becomes "3".
                    itmItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem _
                                            (Nothing, CStr(CShort(itmItem.SubItems(1).Text) + 1)))
                    itmItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem _
                                            (Nothing, Format(CInt(strMoney), "\\#,0")))

                    ' Tag holds a tab-separated record of name, a fixed （なし） field, price,
                    ' quantity and item code.
                    itmItem.Tag = strMenu & vbTab & "（なし）" & vbTab & strMoney & vbTab & itmItem.SubItems(1).Text & vbTab & strItemNo

                    shtFlg = True
                    Exit For
                End If
            Next shtLoop

            If shtFlg = False Then
                '最終行判定
                If lsvMenu.SelectedItems.Count > 0 Then
                    ' A new row goes just below the selected order row, e.g. a selection at index
                    ' 2 inserts at 3; with no selection it goes at the end.
                    shtRowCnt = CShort(lsvMenu.SelectedItems.Item(0).Index + 1)
                Else
                    shtRowCnt = CShort(lsvMenu.Items.Count())
                End If

                '注文一覧追加記述
                itmItem = lsvMenu.Items.Insert(shtRowCnt, strMenu, 4)
                itmItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, "1"))
                itmItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(CInt(strMoney), "\\#,0")))
                itmItem.Tag = strMenu & vbTab & "（なし）" & vbTab & strMoney & vbTab & "1" & vbTab & strItemNo
            End If

            '選択スクロール
            itmItem.Selected = True
            ' The row that was touched is selected and scrolled into view, whether it was merged
            ' or newly added.
            itmItem.EnsureVisible()

            '選択判定
            cmdDel.Enabled = True
            ' Once an order row exists, the delete, reset, quantity, go and both cmdMai buttons
            ' are all usable.
            cmdReset.Enabled = True
            cmdNumChange.Enabled = True
            cmdGo.Enabled = True
            _cmdMai_0.Enabled = True
            _cmdMai_1.Enabled = True

            ' 計算
            Call RegiKeisan()

            ' 変更フラグON
            blnChange = True

        End If
    End Sub

    Private Sub txtItemNo_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtItemNo.TextChanged
        ' Comparing with Nothing is also true for empty text, so clearing the box disables cmdNoGo
        ' and switches its back colour.
        If txtItemNo.Text = Nothing Then
            cmdNoGo.Enabled = False
            cmdNoGo.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
        Else
            cmdNoGo.Enabled = True
            cmdNoGo.BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
        End If
    End Sub

    Private Sub txtMojiSearch_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMojiSearch.TextChanged
        Dim shtNum As Short
        Dim shtI As Short
        Dim strMoji(223) As Boolean
        Dim strM As String
        Dim strJoken As String
        Dim strBun As String
        Dim strKey As String
        Dim boolList As Boolean
        Dim intTen As Short
        Dim boolKey As Boolean
        Dim itmItem As ListViewItem
        Dim strQuery As String

        ' 現在の検索文字数
        shtNum = CShort(Len(txtMojiSearch.Text))
        ' boolKey is True when the text grew or kept its length, meaning the user typed rather
        ' than deleted, and only then may auto-completion run below. shtMotoNum carries the
        ' previous length between calls.
        If shtNum >= shtMotoNum Then
            boolKey = True
        Else
            boolKey = False
        End If
        shtMotoNum = shtNum

        strJoken = txtMojiSearch.Text


        ' 一覧クリア
        lsvPick.Items.Clear()

        ' 現在使用されるボタンを消す
        For shtI = 166 To 223
            ' Every button in the 166–223 slot range is reset first; the searches below re-enable
            ' only the ones that can continue a match.
            _cmd50(shtI).Enabled = False
            _cmd50(shtI).BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
        Next shtI

        ' 探す

        strM = Nothing
        boolList = True

        ' 文字選択済み判定
        If shtNum <> 0 Then
            cmdMojiClear.Enabled = True
            cmdMojiAllClear.Enabled = True
            ' This matches rows whose kana begins with the typed text by comparing its first
            ' shtNum characters.
            strQuery = "SELECT * from Menu where left(kana," & shtNum & ") = '" & addSlashes(strJoken) & "'"

            '各が入力した検索文字と同じ品目を読み込む
            sqlCom.CommandText = strQuery

            Try
                pRS = sqlCom.ExecuteReader
                If pRS.HasRows Then
                    While (pRS.Read)
                        itmItem = lsvPick.Items.Add(CStr(pRS.Item("Small")), 4)
                        itmItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, CStr(pRS.Item("Kana"))))
                        itmItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(CDec(pRS.Item("Money")), "\\#,0")))
                        itmItem.Tag = pRS.Item("ItemNo")

                        ' The character right after the typed prefix decides which button lights
                        ' up, e.g. typed "カ" with kana "カレー" gives "レ".
                        strBun = Mid(CStr(pRS.Item("Kana")), shtNum + 1, 1)
                        If strBun <> Nothing Then
                            ' Asc gives the character's code, which is used directly as the index
                            ' into _cmd50; codes outside 166–223 light no button.
                            intTen = CShort(Asc(strBun))

                            ' 選択されたボタンを有効化する
                            If (intTen >= 166) And (intTen <= 223) Then
                                _cmd50(intTen).Enabled = True
                                _cmd50(intTen).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                            End If

                            '選択された文字から一意じゃない場合に合併してリストを作る
                            If (strM <> strBun) Then
                                ' strM grows only when the next character differs from the whole
                                ' accumulated string, so it stays one character long exactly when
                                ' every match shares that character, e.g. レ,レ gives "レ" but レ,ラ
                                ' gives "レラ".
                                strM = strM & strBun
                            End If
                        Else
                            ' A match that ends right at the prefix means the typed text is
                            ' already a complete kana, and that blocks auto-completion.
                            boolList = False
                        End If

                    End While

                    '選択していない場合他は選択できない
                    lsvPick.Items.Item(0).Selected = True

                End If

            Catch ex As Exception
                '例外が発生した時の処理
                DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
            Finally
                pRS.Close()
            End Try
        Else
            ' With an empty box the pick list stays empty, and only the first kana character of
            ' each menu row is scanned to light the buttons that can start a search.
            cmdMojiClear.Enabled = False
            cmdMojiAllClear.Enabled = False
            ' 文字選択がなく、OK以外は無効化する
            strQuery = "SELECT * from Menu"

            '全てのデーターを読み込む
            sqlCom.CommandText = strQuery

            Try
                pRS = sqlCom.ExecuteReader
                If pRS.HasRows Then
                    '全ての品目から変数の文字を抜き出す

                    While (pRS.Read)
                        If IsDBNull(pRS.Item("Kana")) Then
                            '品目にカナがないのは登録してはいけないことだけど、
                            '事故防止のため
                            strKey = Nothing
                        Else
                            strKey = CStr(pRS.Item("Kana"))
                        End If

                        ' A missing kana gives an empty first character, so that row lights no
                        ' button.
                        strBun = Mid(strKey, 1, 1)
                        If strBun <> "" Then
                            intTen = CShort(Asc(strBun))

                            ' 選択されたボタンを有効化する
                            If (intTen >= 166) And (intTen <= 223) Then
                                _cmd50(intTen).Enabled = True
                                _cmd50(intTen).BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
                            End If
                        End If
                    End While
                End If

            Catch ex As Exception
                '例外が発生した時の処理
                DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
            Finally
                pRS.Close()
            End Try
        End If

        If (lsvPick.Items.Count() > 0) Then
            cmdAdd.Enabled = True
        Else
            cmdAdd.Enabled = False
        End If

        ' When the user was typing, every match has a further character and all of them share it,
        ' that character is appended. Setting the text fires this handler again, so it keeps
        ' filling in until the matches branch, e.g. "カ" with only "カレー" and "カレーパン" fills to
        ' "カレー", where the shorter match stops it.
        If boolList And Len(strM) = 1 And boolKey Then
            txtMojiSearch.Text = strJoken & strM
        End If

    End Sub

    Private Sub vsbMain_Change(ByVal newScrollValue As Integer)
        '改行文字が半分のときパネルを少しずらず
        If GetSetting("Deli_taro", "SET", "PANEL_GYO", "0") = "0" Then
            ' The panel top follows the scroll value with a fixed offset of 28, plus 20 more when
            ' PANEL_GYO is not "0"; e.g. a value of 100 gives -72 or -52.
            picDraw.Top = -newScrollValue + 28
        Else
            picDraw.Top = -newScrollValue + 28 + 20
        End If
    End Sub

    Private Sub vsbMain_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) _
    Handles vsbMain.Scroll
        Dim eventScrollType As System.Windows.Forms.ScrollEventType = eventArgs.Type
        ' The panel moves only once scrolling ends, not at every step of the thumb on the way.
        If eventScrollType = ScrollEventType.EndScroll Then
            vsbMain_Change(eventArgs.NewValue)
        End If
    End Sub

    Private Sub tabM_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tabM.SelectedIndexChanged
        Call Panel_View()
    End Sub

    Private Sub lsvMenu_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lsvMenu.SelectedIndexChanged

        '選択判定
        If lsvMenu.SelectedItems.Count > 0 Then
            ' The per-row buttons follow whether an order row is selected; cmdReset and cmdGo are
            ' not changed here.
            cmdDel.Enabled = True
            cmdNumChange.Enabled = True
            _cmdMai_0.Enabled = True
            _cmdMai_1.Enabled = True
        Else
            cmdDel.Enabled = False
            cmdNumChange.Enabled = False
            _cmdMai_0.Enabled = False
            _cmdMai_1.Enabled = False
        End If
    End Sub

    Private Sub lsvPick_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lsvPick.SelectedIndexChanged

        '選択判定
        If lsvPick.SelectedItems.Count > 0 Then
            cmdAdd.Enabled = True
        Else
            cmdAdd.Enabled = False
        End If
    End Sub

    Private Sub lblOtu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblOtu.Click

    End Sub
End Class
