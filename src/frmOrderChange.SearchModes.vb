' Switches the order-change form among four menu-search modes chosen in cbo5g, loads the menu data
' each mode needs, and lays the form out for the mode. The chosen mode is saved as the SEARCH
' setting, and Resize, Re_View and cmdAdd_Click read that setting back instead of cbo5g. A mode
' change shows the matching controls, Re_View reloads the data, and then the resize handler redoes
' the layout for the panel that is now visible. Every query shares the sqlCom command and the pRS
' reader, so each reader is closed in a Finally before the next query runs. Any edit to the order
' sets blnChange.
Imports System.Data.SqlClient
Partial Friend Class frmOrderChange
	Inherits System.Windows.Forms.Form
	
	Private Sub frmOrderChange_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        ' A failed property assignment is skipped and the rest of the layout still runs, so a very
        ' small window does not stop the handler.
        On Error Resume Next
        ' The fixed offsets leave a strip for the buttons under Frame3: with a client height of
        ' 600, Frame3 is 554 high and cmdGo and cmdCancel sit at 568.
        Frame3.Height = Me.ClientRectangle.Height - 46
        cmdGo.Top = Me.ClientRectangle.Height - 32
        cmdCancel.Top = cmdGo.Top
        Frame3.Width = Me.ClientRectangle.Width - 11
        ' The order list gets all width beyond 413 px, and its first column gets all but 130 px of
        ' that: a client width of 1000 gives a 587 px list and a 457 px column.
        lsvMenu.Width = Me.ClientRectangle.Width - 413
        lsvMenu.Columns(0).Width = lsvMenu.Width - 130

        ' In group mode the list sits above picGroup, and in the other modes it sits above pic50,
        ' so the list height is taken from whichever strip is below it.
        If GetSetting("Deli_taro", "SET", "SEARCH", "") = "1" Then
            lsvPick.Height = Frame3.Height - picGroup.Height - 26
            picGroup.Top = lsvPick.Top + lsvPick.Height + 6
        Else
            lsvPick.Height = Frame3.Height - pic50.Height - 30
            pic50.Top = lsvPick.Top + lsvPick.Height + 8
        End If
        lsvMenu.Height = Frame3.Height - picLeft.Height - 30
        picLeft.Top = lsvMenu.Top + lsvMenu.Height + 8

        'ボードサイズフレーム再設定
        Borad_set()

        ' A minimized state is stored as 0 (Normal), so the form does not reopen minimized.
        If Me.WindowState = System.Windows.Forms.FormWindowState.Minimized Then
            SaveSetting("Deli_taro", "WINDOW", "O_C_State", 0)
        Else
            SaveSetting("Deli_taro", "WINDOW", "O_C_State", Me.WindowState)
        End If

        '/* レジ位置保存 */
        If Me.WindowState = System.Windows.Forms.FormWindowState.Normal Then
            SaveSetting("Deli_taro", "WINDOW", "O_C_Top", Me.Top)
            SaveSetting("Deli_taro", "WINDOW", "O_C_Left", Me.Left)
            SaveSetting("Deli_taro", "WINDOW", "O_C_Width", Me.Width)
            SaveSetting("Deli_taro", "WINDOW", "O_C_Height", Me.Height)
        End If
    End Sub
	
	
	Private Sub cbo5g_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo5g.SelectedIndexChanged
        lsvPick.Items.Clear()
        ' The index decides the mode: 0 is character search, 1 is the group list, 2 is the panel
        ' board and 3 is the fraNo frame. Modes 2 and 3 disable cmdAdd, while mode 1 leaves it to
        ' lsvGroup_Click.
        If cbo5g.SelectedIndex = 1 Then
            lsvPick.Visible = True
            pic50.Visible = False
            picGroup.Visible = True
            picFrame.Visible = False
            fraNo.Visible = False
            SaveSetting("Deli_taro", "SET", "SEARCH", "1")
        ElseIf cbo5g.SelectedIndex = 2 Then
            lsvPick.Visible = False
            pic50.Visible = False
            picGroup.Visible = False
            picFrame.Visible = True
            fraNo.Visible = False
            cmdAdd.Enabled = False
            SaveSetting("Deli_taro", "SET", "SEARCH", "2")
        ElseIf cbo5g.SelectedIndex = 3 Then
            lsvPick.Visible = False
            pic50.Visible = False
            picGroup.Visible = False
            picFrame.Visible = False
            fraNo.Visible = True
            cmdAdd.Enabled = False
            SaveSetting("Deli_taro", "SET", "SEARCH", "3")
        Else
            lsvPick.Visible = True
            pic50.Visible = True
            picGroup.Visible = False
            picFrame.Visible = False
            fraNo.Visible = False
            SaveSetting("Deli_taro", "SET", "SEARCH", "0")
        End If
        ' Data is loaded first so the layout pass afterwards sizes the controls that are now
        ' visible.
        Re_View()
        frmOrderChange_Resize(Me, New System.EventArgs())
    End Sub
    Private Sub Re_View()
        ' Character-search mode refreshes by replaying the text-changed handler with the current
        ' text.
        If cbo5g.SelectedIndex = 0 Then
            txtMojiSearch_TextChanged(txtMojiSearch, New System.EventArgs())
        End If

        Dim Tabname As String = vbNullString
        ' The group list is filled only while Frame3 is enabled.
        If GetSetting("Deli_taro", "SET", "SEARCH", "") = "1" And Frame3.Enabled = True Then
            lsvGroup.Items.Clear()
            Dim SQL As String

            SQL = "SELECT Big from Menu"
            sqlCom.CommandText = SQL
            Try
                pRS = sqlCom.ExecuteReader()
                If (pRS.HasRows) Then
                    Do While pRS.Read()
                        ' Empty values are skipped, and a value is also skipped when it equals the
                        ' previous one added. Only consecutive repeats are collapsed, so the row
                        ' order returned by the query shapes the list.
                        If pRS(0) <> Tabname And pRS(0) <> Nothing Then
                            lsvGroup.Items.Add(pRS(0), 2)
                            Tabname = pRS(0)
                        End If
                    Loop
                End If
            Catch ex As Exception
                ' StackFrame(1) adds the name of the method that called this one to the error
                ' text.
                DB_Error(ex.Message + New System.Diagnostics.StackFrame(1).GetMethod().Name)
            Finally
                ' Closing here frees the shared reader even when the read fails, so the next
                ' command on sqlCom can run.
                pRS.Close()
            End Try
            ' The group clicked last (shtGroup) is selected again, and the click handler then
            ' loads its items.
            If lsvGroup.Items.Count > 0 Then lsvGroup.Items(shtGroup).Selected = True
            lsvGroup_Click(lsvGroup, New System.EventArgs())
        End If

        If GetSetting("Deli_taro", "SET", "SEARCH", "") = "2" Then
            Dim SQL As String

            ' Each row writes Title1 to Title10 onto tabs 0 to 9, so with several rows the last
            ' one wins. A null title leaves that tab with no text.
            SQL = "SELECT * from MenuB_P"
            sqlCom.CommandText = SQL
            Try
                pRS = sqlCom.ExecuteReader()
                If (pRS.HasRows) Then
                    Do While pRS.Read()
                        Dim I As Short
                        For I = 1 To 10
                            Dim columnName As String = "Title" & CStr(I)
                            If Not IsDBNull(pRS(columnName)) Then
                                tabM.TabPages(I - 1).Text = pRS(columnName)
                            Else
                                tabM.TabPages(I - 1).Text = Nothing
                            End If
                        Next
                    Loop
                End If
            Catch ex As Exception
                DB_Error(ex.Message + New System.Diagnostics.StackFrame(1).GetMethod().Name)
            Finally
                pRS.Close()
            End Try

            ' PANEL_GYO "0" keeps the tabs on one row 27 px high. Any other value allows a second
            ' row and pushes picDraw 20 px lower.
            If GetSetting("Deli_taro", "SET", "PANEL_GYO", "0") = "0" Then
                Me.tabM.Multiline = False
                Me.picDraw.Top = (28)
                Me.tabM.Height = (27)
            Else
                Me.tabM.Multiline = True
                Me.picDraw.Top = (48)
                Me.tabM.Height = (47)
            End If
            ' Each tab is a fifth of the control width less 3 px, so a 500 px tab control gives 97
            ' px tabs.
            tabM.ItemSize = New System.Drawing.Size((tabM.Width / 5) - 3, 20)

            'ボードサイズフレーム再設定
            Borad_set()
            ' Borad_set runs first so the tab that was shown last is selected again before
            ' Panel_View loads its buttons.
            Panel_View()

        End If
        If lsvMenu.Items.Count > 0 Then
            ' The points button needs order lines, a customer point balance of at least
            ' S_Point_Back, and S_P_Use set to "1".
            If CustomerData.Poi >= ShopData.S_Point_Back And ShopData.S_P_Use = "1" Then
                cmdPoi.Enabled = True
            Else
                cmdPoi.Enabled = False
            End If
        Else
            cmdPoi.Enabled = False
        End If
        ' The buttons that act on existing order lines follow the line count as a group.
        If lsvMenu.Items.Count = 0 Then
            cmdDel.Enabled = False
            cmdReset.Enabled = False
            cmdNumChange.Enabled = False
            cmdGo.Enabled = False
            _cmdMai_0.Enabled = False
            _cmdMai_1.Enabled = False
        Else
            cmdDel.Enabled = True
            cmdReset.Enabled = True
            cmdNumChange.Enabled = True
            cmdGo.Enabled = True
            _cmdMai_0.Enabled = True
            _cmdMai_1.Enabled = True
        End If
        RegiKeisan()
    End Sub
    Private Sub lsvGroup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lsvGroup.Click
        Dim i As Short
        Dim itemL As ListViewItem
        Dim shtItemCount As Short = lsvGroup.Items.Count

        ' The selected row gets image 3 and every other row gets image 2. The selected index is
        ' kept in shtGroup, which stays unchanged when nothing is selected.
        If shtItemCount > 0 Then
            For i = 0 To shtItemCount - 1
                If (lsvGroup.Items(i).Selected) Then
                    lsvGroup.Items(i).ImageIndex = 3
                    shtGroup = i
                Else
                    lsvGroup.Items(i).ImageIndex = 2
                End If
            Next
        Else
            Exit Sub
        End If
        lsvPick.Items.Clear()

        Dim SQL As String
        ' Rows with an empty Small value are left out of the item list.
        SQL = "select * from Menu where (Big = @Big)and(Small != '')"
        sqlCom.CommandText = SQL
        ' The parameter list is cleared before the add because sqlCom is shared. It is cleared
        ' again in Finally so later queries without parameters do not carry @Big.
        sqlCom.Parameters.Clear()
        sqlCom.Parameters.AddWithValue("@Big", lsvGroup.Items(shtGroup).Text)
        Try
            pRS = sqlCom.ExecuteReader()
            If (pRS.HasRows) Then
                Do While pRS.Read()
                    itemL = lsvPick.Items.Add(pRS.Item("Small"), 4)
                    itemL.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, pRS.Item("Kana")))
                    ' The format puts a literal backslash before the thousands-grouped amount:
                    ' 1200 becomes \1,200.
                    itemL.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Format(pRS.Item("Money"), "\\###,##0")))
                    ' The ItemNo kept in Tag is what cmdAdd_Click passes on as the item number.
                    itemL.Tag = pRS.Item("ItemNo")
                Loop
            End If
        Catch ex As Exception
            DB_Error(ex.Message + New System.Diagnostics.StackFrame(1).GetMethod().Name)
        Finally
            pRS.Close()
            sqlCom.Parameters.Clear()
        End Try

        If lsvPick.Items.Count > 0 Then cmdAdd.Enabled = True Else cmdAdd.Enabled = False
    End Sub
    Private Sub Borad_set()
        ' When a tab other than the first is selected, the board is returned to shtPanelNo - 1.
        ' Panel_View sets shtPanelNo to the selected index plus one.
        If tabM.SelectedIndex = 0 Then
            'ボード枠
        Else
            tabM.SelectedIndex = shtPanelNo - 1
        End If
        'ボード枠
        picFrame.Top = 16
        picFrame.Left = 8
        picFrame.Height = Frame3.Height - 21

        'ボード描画
        picDraw.Left = 0
        vsbMain.SmallChange = 20
        '右ボタン
        '大幅なリサイズ時に例外
        On Error Resume Next
        ' Room for the scroll bar is kept only when the drawing is taller than the frame.
        If IIf((picDraw.Height > picFrame.Height), True, False) Then
            picDraw.Width = picFrame.Width - vsbMain.Width - 3
        Else
            picDraw.Width = picFrame.ClientRectangle.Width
        End If
        ' Worked example: with picDraw 1000 high and picFrame 400 high, Maximum becomes 624 +
        ' LargeChange, then 1024 once LargeChange is cancelled out, and LargeChange becomes 400.
        ' The highest value the user can scroll to is 1024 - 400 + 1 = 625, which is the 600 px
        ' overflow plus a 25 px margin.
        vsbMain.Maximum = picDraw.Height - picFrame.Height + 25 + vsbMain.LargeChange - 1
        Dim setLh As Short = picFrame.Height
        vsbMain.Maximum = vsbMain.Maximum + setLh - vsbMain.LargeChange
        vsbMain.LargeChange = setLh
        ' The bar is hidden when no scroll range is left.
        vsbMain.Visible = IIf((vsbMain.Maximum - vsbMain.LargeChange + 1) > 0, True, False) 'maxの値が0以下になったら無効に

        ' The bar starts just below the tab strip, whose height was set to 27 or 47 in Re_View.
        If GetSetting("Deli_taro", "SET", "PANEL_GYO", "0") = "0" Then
            vsbMain.Top = 27
            vsbMain.Height = picFrame.Height - 31
        Else
            vsbMain.Top = 47
            vsbMain.Height = picFrame.Height - 51
        End If
        vsbMain.Left = picDraw.Width
    End Sub
	
	Sub Panel_View()
        Dim SQL As String
        Dim shtCount As Short
        Dim Tab_Index As Short = tabM.SelectedIndex + 1
        ' Each tab covers 120 board IDs. The second tab (Tab_Index 2) reads IDs 121 to 240.
        SQL = "SELECT Name,Caption,Color,itemNo from MenuB where ID > " & ((Tab_Index - 1) * 120) & " and ID <= " & (Tab_Index * 120) & " ORDER BY ID"
        sqlCom.CommandText = SQL
        Try
            pRS = sqlCom.ExecuteReader()
            If (pRS.HasRows) Then
                ' Rows are placed on buttons 1, 2, 3 and onward in the order they are read, not by
                ' their ID value. A gap in the IDs therefore moves the later captions to earlier
                ' buttons.
                shtCount = 1
                Do While pRS.Read()
                    ' A Name of "00000" hides that button and clears its item number.
                    If pRS("Name") = "00000" Then
                        _cmdMenu.Item(shtCount).Text = Nothing
                        _cmdMenu.Item(shtCount).Visible = False
                        strBoardItemNo(shtCount) = Nothing
                    Else
                        _cmdMenu.Item(shtCount).Text = pRS("Caption")
                        _cmdMenu.Item(shtCount).Enabled = Frame3.Enabled
                        _cmdMenu.Item(shtCount).Visible = True
                        strBoardItemNo(shtCount) = pRS("ItemNo")
                        If IsDBNull(pRS("Color")) OrElse pRS("Color") = 0 Then
                            ' A null or zero colour falls back to a fixed default OLE colour.
                            _cmdMenu.Item(shtCount).BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
                        Else
                            ' When a stored colour cannot be converted, the button keeps its
                            ' current colour.
                            Try
                                _cmdMenu.Item(shtCount).BackColor = System.Drawing.ColorTranslator.FromOle(pRS("Color"))
                            Catch ex As Exception
                            End Try
                        End If
                    End If
                    shtCount = shtCount + 1
                    ' At most 120 rows are used, one per button.
                    If shtCount > 120 Then Exit Do
                Loop
            Else
                ' A tab with no rows hides all 120 buttons.
                For shtCount = 1 To 120
                    Me._cmdMenu.Item(shtCount).Visible = False
                Next
            End If
        Catch ex As Exception
            DB_Error(ex.Message + New System.Diagnostics.StackFrame(1).GetMethod().Name)
        Finally
            pRS.Close()
        End Try

        ' The buttons form 24 rows of 5. Row 3, for example, uses buttons 12 to 15 for positions 2
        ' to 5, and position 1 is not changed. BOARD "0" makes positions 2 and 3 44 px wide and
        ' shows 4 and 5 when they have text. Any other value widens 2 and 3 to 82 px and hides 4
        ' and 5.
        If GetSetting("Deli_taro", "SET", "BOARD", "0") = "0" Then
            For shtCount = 1 To 24
                Me._cmdMenu.Item(shtCount * 5 - 5 + 2).Width = 44
                Me._cmdMenu.Item(shtCount * 5 - 5 + 3).Width = 44
                Me._cmdMenu.Item(shtCount * 5 - 5 + 3).Left = 132
                If Me._cmdMenu.Item(shtCount * 5 - 5 + 4).Text <> Nothing Then
                    Me._cmdMenu.Item(shtCount * 5 - 5 + 4).Visible = True
                End If
                If Me._cmdMenu.Item(shtCount * 5 - 5 + 5).Text <> Nothing Then
                    Me._cmdMenu.Item(shtCount * 5 - 5 + 5).Visible = True
                End If
            Next
        Else
            For shtCount = 1 To 24
                Me._cmdMenu.Item(shtCount * 5 - 5 + 2).Width = 82
                Me._cmdMenu.Item(shtCount * 5 - 5 + 3).Width = 82
                Me._cmdMenu.Item(shtCount * 5 - 5 + 3).Left = 171
                Me._cmdMenu.Item(shtCount * 5 - 5 + 4).Visible = False
                Me._cmdMenu.Item(shtCount * 5 - 5 + 5).Visible = False
            Next
        End If


        ' The loaded tab number is saved for Borad_set to restore.
        shtPanelNo = Tab_Index
    End Sub
	Private Sub cmdFun_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFun.Click
        ' The caller is recorded before the modal dialog opens, and the order is then marked
        ' changed whatever the dialog returns.
        formPreYoTime = Me
        frmOrderTime.ShowDialog()
        blnChange = True
    End Sub

    Private Sub cboSitei_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboSitei.TextChanged
        blnChange = True
    End Sub
    Private Sub cboSitei_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboSitei.SelectedIndexChanged
        blnChange = True
    End Sub
    Private Sub cboStaff_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboStaff.SelectedIndexChanged
        blnChange = True
    End Sub

	
	
	Private Sub chkTime_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTime.CheckStateChanged
        ' The time picker and cmdFun can be used only while the time box is checked.
        If chkTime.CheckState = CheckState.Checked Then
            Me.dtpTime.Enabled = True
            Me.cmdFun.Enabled = True
        Else
            Me.dtpTime.Enabled = False
            Me.cmdFun.Enabled = False
        End If
        blnChange = True
    End Sub
	Private Sub _cmd50_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd50_166.Click, _cmd50_167.Click, _cmd50_168.Click, _cmd50_169.Click, _cmd50_170.Click, _cmd50_171.Click, _cmd50_172.Click, _cmd50_173.Click, _cmd50_174.Click, _cmd50_175.Click, _cmd50_176.Click, _cmd50_177.Click, _cmd50_178.Click, _cmd50_179.Click, _cmd50_180.Click, _cmd50_181.Click, _cmd50_182.Click, _cmd50_183.Click, _cmd50_184.Click, _cmd50_185.Click, _cmd50_186.Click, _cmd50_187.Click, _cmd50_188.Click, _cmd50_189.Click, _cmd50_190.Click, _cmd50_191.Click, _cmd50_192.Click, _cmd50_193.Click, _cmd50_194.Click, _cmd50_195.Click, _cmd50_196.Click, _cmd50_197.Click, _cmd50_198.Click, _cmd50_199.Click, _cmd50_200.Click, _cmd50_201.Click, _cmd50_202.Click, _cmd50_203.Click, _cmd50_204.Click, _cmd50_205.Click, _cmd50_206.Click, _cmd50_207.Click, _cmd50_208.Click, _cmd50_209.Click, _cmd50_210.Click, _cmd50_211.Click, _cmd50_212.Click, _cmd50_213.Click, _cmd50_214.Click, _cmd50_215.Click, _cmd50_216.Click, _cmd50_217.Click, _cmd50_218.Click, _cmd50_219.Click, _cmd50_220.Click, _cmd50_221.Click, _cmd50_222.Click, _cmd50_223.Click
        ' Each letter button's Tag holds a character code: Chr(65) appends "A". Changing Text
        ' raises TextChanged on the search box.
        Dim Shtidx As Short = CType(eventSender, Button).Tag
        Me.txtMojiSearch.Text = txtMojiSearch.Text & Chr(Shtidx)
    End Sub
    Private Sub cmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click
        ' An order holds at most 50 lines.
        If lsvMenu.Items.Count >= 50 Then
            MsgBox("50品目以上は登録できません。", MsgBoxStyle.Exclamation, "注文商品の上限に達しています")
            Exit Sub
        End If
        formPreMenu = Me
        frmMenuIn.Tag = "Add"
        frmMenuIn.lblBoard.Text = shtBoardIdx
        ' In modes 2 and 3 the item comes from strMenu, strMoney and strItemNo instead of from
        ' lsvPick.
        If GetSetting("Deli_taro", "SET", "SEARCH", "") >= 2 Then
            frmMenuIn.lblName.Text = strMenu
            frmMenuIn.lblMoney.Text = CInt(strMoney)
            frmMenuIn.lblItemNo.Text = strItemNo
        Else
            ' When nothing is selected, the first listed item is used.
            If lsvPick.SelectedItems.Count = 0 Then lsvPick.Items(0).Selected = True
            On Error Resume Next
            Dim arr = Split(lsvPick.SelectedItems(0).Tag, vbTab)
            On Error GoTo 0
            frmMenuIn.lblName.Text = lsvPick.SelectedItems(0).Text
            frmMenuIn.lblMoney.Text = CInt(lsvPick.SelectedItems(0).SubItems(2).Text)
            ' The item number comes from the Tag set in lsvGroup_Click.
            frmMenuIn.lblItemNo.Text = lsvPick.SelectedItems(0).Tag
        End If
        frmMenuIn.ShowDialog()
        blnChange = True
    End Sub
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
    Private Sub cmdDel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDel.Click
        If lsvMenu.SelectedItems.Count = 0 Then Exit Sub
        ' Only the first selected line is removed, and the totals are recomputed after the
        ' removal.
        lsvMenu.Items.RemoveAt(lsvMenu.SelectedItems(0).Index)
        RegiKeisan()
        ' With the last line gone, the same buttons as in Re_View are disabled, together with the
        ' points button.
        If lsvMenu.Items.Count = 0 Then
            cmdPoi.Enabled = False
            cmdDel.Enabled = False
            cmdReset.Enabled = False
            cmdNumChange.Enabled = False
            cmdGo.Enabled = False
            _cmdMai_0.Enabled = False
            _cmdMai_1.Enabled = False
        End If
        blnChange = True
    End Sub
End Class
