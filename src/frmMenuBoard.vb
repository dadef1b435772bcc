Option Strict Off
Option Explicit On
''' <summary>
''' Edits the order screen's menu board: ten panels of 120 buttons each, laid out as 24 rows by 5
''' columns, plus the panel titles and two display settings. Load fills the menu tree from Menu,
''' reads the titles and buttons into MenuBKariData, restores the settings, then draws the selected
''' panel with Board_View. Button clicks, the panel swap and the layout controls change only
''' MenuBKariData, the tabs and the combos, and enable the save buttons. Nothing reaches the
''' database until cmdOK_Click rewrites MenuB and MenuB_P from that working data. The enabled state
''' of _cmdOK_1 serves as the unsaved-changes flag that FormClosing checks.
''' </summary>
Friend Class frmMenuBoard
    Inherits System.Windows.Forms.Form

    'ボタン配列用。_cmdMenu(n) は _cmdMenu_n（n = 1～120）、0 は使わない
    Public _cmdMenu As New List(Of Button)
    ''' <summary>
    ''' Holds the two layout radio buttons: index 0 for five buttons per row and index 1 for three
    ''' wide buttons, matching the BOARD setting values "0" and "1".
    ''' </summary>
    Private _optBoard As New List(Of RadioButton)

    Private Sub frmMenuBoard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Short

        ' ボードは 24 行×5 列。ボタン n は (n-1)\5+1 行目、(n-1) Mod 5+1 列目（frmMenuBCheck と同じ並び）
        _cmdMenu.Clear()
        ' Slot 0 is a placeholder so that _cmdMenu(n) lines up with button number n and with the
        ' second index of MenuBKariData.
        _cmdMenu.Add(Nothing)
        For i = 1 To 120
            ' Buttons are looked up by name among picDraw's own controls, so each of _cmdMenu_1 to
            ' _cmdMenu_120 must sit directly inside picDraw.
            _cmdMenu.Add(CType(picDraw.Controls.Item("_cmdMenu_" & i), Button))
        Next i
        _optBoard.Clear()
        _optBoard.Add(_optBoard_0)
        _optBoard.Add(_optBoard_1)

        'メニュー一覧
        Call Menu_View()
        'パネル見出しとボタンの読み込み
        Call Data_Load()

        ' 注文画面と同じく、BOARD が "0" 以外なら幅広の 3 個、PANEL_GYO が "0" 以外なら見出し 2 段
        If GetSetting("Deli_taro", "SET", "BOARD", "0") = "0" Then
            _optBoard(0).Checked = True
        Else
            _optBoard(1).Checked = True
        End If
        If GetSetting("Deli_taro", "SET", "PANEL_GYO", "0") = "0" Then
            chkPanelGyo.CheckState = System.Windows.Forms.CheckState.Unchecked
        Else
            chkPanelGyo.CheckState = System.Windows.Forms.CheckState.Checked
        End If
        ' Tab_View is called directly because assigning the stored check state raises
        ' CheckStateChanged only when it differs from the current state.
        Call Tab_View()

        ' The explicit Board_View below draws panel 0 whether or not this assignment raised
        ' SelectedIndexChanged.
        tabM.SelectedIndex = 0
        Call Board_View()

        ' 上の設定で CheckedChanged が保存ボタンを有効にするので、最後に無効にする
        _cmdOK_0.Enabled = False
        _cmdOK_1.Enabled = False
    End Sub

    ''' <summary>
    ''' 出前メニューの一覧（グループ→メニュー）。メニューの Tag は 名前 vbTab 金額 vbTab 品番
    ''' </summary>
    Private Sub Menu_View()
        Dim nNode As TreeNode = Nothing
        Dim nSubNode As TreeNode
        Dim sBig As String
        Dim sKey As String = Nothing

        tvwMenu.Nodes.Clear()
        strSQL = "SELECT * from Menu"
        sqlCom.CommandText = strSQL
        Try
            pRS = sqlCom.ExecuteReader()
            If pRS.HasRows = True Then
                ' frmMenuSet と同じく、Big が前の行と変わったところで新しいグループにする
                Do While (pRS.Read())
                    sBig = pRS("Big")
                    ' A row whose Big is empty ends the loop, because an empty string equals
                    ' Nothing in VB string comparison, so later rows are not read.
                    If sBig <> Nothing Then
                        ' Groups follow row order: a new node starts whenever Big differs from the
                        ' previous group, so rows of one group must arrive together. Because sKey
                        ' starts as Nothing, the first non-empty Big always creates nNode before
                        ' any Small is added to it.
                        If sBig <> sKey Then
                            nNode = tvwMenu.Nodes.Add(sBig)
                            sKey = sBig
                        End If
                        If pRS("Small") <> Nothing Then
                            nSubNode = nNode.Nodes.Add(pRS("Small") & " (\" & CInt(pRS("Money")) & ")")
                            ' _cmdMenu_Click splits this Tag on vbTab and reads fields 0, 1 and 2
                            ' as name, price and item number, so the order here must stay the
                            ' same.
                            nSubNode.Tag = pRS("Small") & vbTab & pRS("Money") & vbTab & pRS("ItemNo")
                        End If
                    Else
                        Exit Do
                    End If
                Loop
            End If
        Catch excMess As Exception
            DB_Error(excMess.Message & New StackFrame(1).GetMethod.Name)
        Finally
            pRS.Close()
        End Try

        tvwMenu.ExpandAll()
    End Sub

    ''' <summary>
    ''' MenuB_P の見出しをタブと 3 つのコンボに、MenuB のボタンを MenuBKariData に読み込む
    ''' </summary>
    Private Sub Data_Load()
        Dim i As Short
        Dim j As Short
        Dim strFor As String
        Dim shtID As Short

        'パネルの見出し
        For i = 1 To 10
            ' The default titles stay only when MenuB_P has no rows; an existing row replaces
            ' every title, and null columns become empty.
            tabM.TabPages.Item(i - 1).Text = "ﾊﾟﾈﾙ" & i
        Next i
        strSQL = "SELECT * from MenuB_P"
        sqlCom.CommandText = strSQL
        Try
            pRS = sqlCom.ExecuteReader()
            If pRS.HasRows Then
                ' Each row overwrites all ten titles, so if there are several rows the last one
                ' read wins.
                While pRS.Read
                    For i = 1 To 10
                        strFor = "Title" & i
                        If Not IsDBNull(pRS.Item(strFor)) Then
                            tabM.TabPages.Item(i - 1).Text = pRS.Item(strFor)
                        Else
                            tabM.TabPages.Item(i - 1).Text = vbNullString
                        End If
                    Next i
                End While
            End If
        Catch excMess As Exception
            DB_Error(excMess.Message & New StackFrame(1).GetMethod.Name)
        Finally
            pRS.Close()
        End Try

        ' frmMenuBPanel は 1 つの番号でタブと 3 つのコンボを書き換えるので、同じ順に並べる
        cboPanel.Items.Clear()
        cboPanel_mae.Items.Clear()
        cboPanel_ato.Items.Clear()
        For i = 0 To 9
            cboPanel.Items.Add(tabM.TabPages.Item(i).Text)
            cboPanel_mae.Items.Add(tabM.TabPages.Item(i).Text)
            cboPanel_ato.Items.Add(tabM.TabPages.Item(i).Text)
        Next i
        cboPanel.SelectedIndex = 0
        cboPanel_mae.SelectedIndex = 0
        ' Starts the swap pair on panels 0 and 1 so the two lists begin on different panels.
        cboPanel_ato.SelectedIndex = 1

        'ボタン。"00000" は何も登録されていないボタン
        For i = 0 To 9
            ' Index 0 of the second dimension is reset as well, although buttons use only 1 to
            ' 120.
            For j = 0 To 120
                With MenuBKariData(i, j)
                    ' Every slot is reset first so that buttons with no MenuB row, or with null
                    ' columns, show as empty.
                    .Name = "00000"
                    .View = "00000"
                    .Money = 0
                    .Color = 0
                    .ItemNo = vbNullString
                End With
            Next j
        Next i
        ' ID は パネル番号(0～9)×120＋ボタン番号(1～120)
        strSQL = "SELECT ID,Name,Caption,Money,Color,ItemNo from MenuB ORDER BY ID"
        sqlCom.CommandText = strSQL
        Try
            pRS = sqlCom.ExecuteReader()
            If pRS.HasRows Then
                While pRS.Read
                    shtID = pRS.Item("ID")
                    ' For example, ID 245 gives panel 244 \ 120 = 2 and button 244 Mod 120 + 1 =
                    ' 5; cmdOK_Click writes it back as 2 * 120 + 5.
                    With MenuBKariData((shtID - 1) \ 120, (shtID - 1) Mod 120 + 1)
                        If Not IsDBNull(pRS.Item("Name")) Then .Name = pRS.Item("Name")
                        If Not IsDBNull(pRS.Item("Caption")) Then .View = pRS.Item("Caption")
                        If Not IsDBNull(pRS.Item("Money")) Then .Money = pRS.Item("Money")
                        If Not IsDBNull(pRS.Item("Color")) Then .Color = pRS.Item("Color")
                        If Not IsDBNull(pRS.Item("ItemNo")) Then .ItemNo = pRS.Item("ItemNo")
                    End With
                End While
            End If
        Catch excMess As Exception
            DB_Error(excMess.Message & New StackFrame(1).GetMethod.Name)
        Finally
            pRS.Close()
        End Try
    End Sub

    ''' <summary>
    ''' 選択中のパネルを MenuBKariData から表示する。並びと幅は注文画面の Panel_View と同じ
    ''' </summary>
    Private Sub Board_View()
        Dim i As Short
        Dim TabNo As Short

        TabNo = tabM.SelectedIndex
        For i = 1 To 120
            With MenuBKariData(TabNo, i)
                ' An unregistered button gets no caption and the default face color, whatever
                ' Color it stores.
                If .Name = "00000" Then
                    _cmdMenu(i).Text = vbNullString
                    _cmdMenu(i).BackColor = System.Drawing.Color.FromKnownColor(KnownColor.Control)
                Else
                    _cmdMenu(i).Text = .View
                    ' Color 0 stands for the default face color; any other value is an OLE color
                    ' converted by ColorTranslator.
                    If .Color = 0 Then
                        _cmdMenu(i).BackColor = System.Drawing.Color.FromKnownColor(KnownColor.Control)
                    Else
                        _cmdMenu(i).BackColor = System.Drawing.ColorTranslator.FromOle(CInt(.Color))
                    End If
                End If
            End With
        Next i

        ' Row i holds buttons 5(i-1)+1 to 5(i-1)+5, so row 3 holds 11 to 15. The first column is
        ' left alone, columns 2 and 3 are resized, column 3 is moved, and columns 4 and 5 are
        ' shown or hidden.
        For i = 1 To 24
            If _optBoard(0).Checked Then
                '1行にボタン5個
                _cmdMenu(5 * (i - 1) + 2).Width = 44
                _cmdMenu(5 * (i - 1) + 3).Width = 44
                _cmdMenu(5 * (i - 1) + 3).Left = 132
                _cmdMenu(5 * (i - 1) + 4).Visible = True
                _cmdMenu(5 * (i - 1) + 5).Visible = True
            Else
                '1行にボタン3個（4・5列目は注文画面に出ない）
                _cmdMenu(5 * (i - 1) + 2).Width = 82
                _cmdMenu(5 * (i - 1) + 3).Width = 82
                _cmdMenu(5 * (i - 1) + 3).Left = 171
                _cmdMenu(5 * (i - 1) + 4).Visible = False
                _cmdMenu(5 * (i - 1) + 5).Visible = False
            End If
        Next i
    End Sub

    ''' <summary>
    ''' 見出しの段数。注文画面と同じく 1 段は高さ 27、2 段は 47、タブは 1 段に 5 個
    ''' </summary>
    Private Sub Tab_View()
        If chkPanelGyo.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            tabM.Multiline = False
            tabM.Height = 27
        Else
            tabM.Multiline = True
            tabM.Height = 47
        End If
        ' Each tab is a fifth of the control's width less 3, so five tabs fit on a line; for a
        ' width of 400 each tab is 77 pixels wide, and ten tabs wrap to two lines when Multiline
        ' is on.
        tabM.ItemSize = New System.Drawing.Size(CInt((tabM.Width / 5) - 3), 20)
        ' picFrame is placed just under the tabs and stretched to end where tvwMenu ends, so a
        ' taller tab strip shrinks the button area.
        picFrame.Top = tabM.Top + tabM.Height + 1
        picFrame.Height = tvwMenu.Top + tvwMenu.Height - picFrame.Top
    End Sub

    Private Sub tabM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabM.SelectedIndexChanged
        ' Guards against the event firing before Load has filled _cmdMenu, when Board_View would
        ' index an empty list.
        If _cmdMenu.Count = 0 Then Exit Sub
        Call Board_View()
    End Sub

    ''' <summary>
    ''' 一覧でメニューが選ばれていれば、そのメニューをボタンに登録してから frmMenuBCheck を開く
    ''' </summary>
    Private Sub _cmdMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmdMenu_1.Click, _cmdMenu_2.Click, _cmdMenu_3.Click, _cmdMenu_4.Click, _cmdMenu_5.Click, _cmdMenu_6.Click, _cmdMenu_7.Click, _cmdMenu_8.Click, _cmdMenu_9.Click, _cmdMenu_10.Click, _cmdMenu_11.Click, _cmdMenu_12.Click, _cmdMenu_13.Click, _cmdMenu_14.Click, _cmdMenu_15.Click, _cmdMenu_16.Click, _cmdMenu_17.Click, _cmdMenu_18.Click, _cmdMenu_19.Click, _cmdMenu_20.Click, _cmdMenu_21.Click, _cmdMenu_22.Click, _cmdMenu_23.Click, _cmdMenu_24.Click, _cmdMenu_25.Click, _cmdMenu_26.Click, _cmdMenu_27.Click, _cmdMenu_28.Click, _cmdMenu_29.Click, _cmdMenu_30.Click, _cmdMenu_31.Click, _cmdMenu_32.Click, _cmdMenu_33.Click, _cmdMenu_34.Click, _cmdMenu_35.Click, _cmdMenu_36.Click, _cmdMenu_37.Click, _cmdMenu_38.Click, _cmdMenu_39.Click, _cmdMenu_40.Click, _cmdMenu_41.Click, _cmdMenu_42.Click, _cmdMenu_43.Click, _cmdMenu_44.Click, _cmdMenu_45.Click, _cmdMenu_46.Click, _cmdMenu_47.Click, _cmdMenu_48.Click, _cmdMenu_49.Click, _cmdMenu_50.Click, _cmdMenu_51.Click, _cmdMenu_52.Click, _cmdMenu_53.Click, _cmdMenu_54.Click, _cmdMenu_55.Click, _cmdMenu_56.Click, _cmdMenu_57.Click, _cmdMenu_58.Click, _cmdMenu_59.Click, _cmdMenu_60.Click, _cmdMenu_61.Click, _cmdMenu_62.Click, _cmdMenu_63.Click, _cmdMenu_64.Click, _cmdMenu_65.Click, _cmdMenu_66.Click, _cmdMenu_67.Click, _cmdMenu_68.Click, _cmdMenu_69.Click, _cmdMenu_70.Click, _cmdMenu_71.Click, _cmdMenu_72.Click, _cmdMenu_73.Click, _cmdMenu_74.Click, _cmdMenu_75.Click, _cmdMenu_76.Click, _cmdMenu_77.Click, _cmdMenu_78.Click, _cmdMenu_79.Click, _cmdMenu_80.Click, _cmdMenu_81.Click, _cmdMenu_82.Click, _cmdMenu_83.Click, _cmdMenu_84.Click, _cmdMenu_85.Click, _cmdMenu_86.Click, _cmdMenu_87.Click, _cmdMenu_88.Click, _cmdMenu_89.Click, _cmdMenu_90.Click, _cmdMenu_91.Click, _cmdMenu_92.Click, _cmdMenu_93.Click, _cmdMenu_94.Click, _cmdMenu_95.Click, _cmdMenu_96.Click, _cmdMenu_97.Click, _cmdMenu_98.Click, _cmdMenu_99.Click, _cmdMenu_100.Click, _cmdMenu_101.Click, _cmdMenu_102.Click, _cmdMenu_103.Click, _cmdMenu_104.Click, _cmdMenu_105.Click, _cmdMenu_106.Click, _cmdMenu_107.Click, _cmdMenu_108.Click, _cmdMenu_109.Click, _cmdMenu_110.Click, _cmdMenu_111.Click, _cmdMenu_112.Click, _cmdMenu_113.Click, _cmdMenu_114.Click, _cmdMenu_115.Click, _cmdMenu_116.Click, _cmdMenu_117.Click, _cmdMenu_118.Click, _cmdMenu_119.Click, _cmdMenu_120.Click
        ' The button's Tag is read as its number from 1 to 120 and used as the second index of
        ' MenuBKariData for the current tab.
        Dim Index As Short = CShort(CType(sender, Button).Tag)
        Dim TabNo As Short
        Dim asField As String()
        Dim blnSet As Boolean
        Dim i As Short
        Dim Mae(120) As MenuBTable

        TabNo = tabM.SelectedIndex

        ' Level 1 is a menu under a group node; a selected group node (level 0) counts as no
        ' selection.
        If Not tvwMenu.SelectedNode Is Nothing AndAlso tvwMenu.SelectedNode.Level = 1 Then
            asField = Split(tvwMenu.SelectedNode.Tag, vbTab)
            With MenuBKariData(TabNo, Index)
                .Name = asField(0)
                ' The caption defaults to the first 6 characters of the menu name, and Color keeps
                ' its earlier value.
                .View = Microsoft.VisualBasic.Left(asField(0), 6)
                .Money = CDec(asField(1))
                .ItemNo = asField(2)
            End With
            ' 次のクリックで別のボタンを上書きしないように選択を外す
            tvwMenu.SelectedNode = Nothing
            blnSet = True
        ElseIf MenuBKariData(TabNo, Index).Name = "00000" Then
            MsgBox("登録するメニューを左の一覧から選択して下さい。", MsgBoxStyle.Exclamation, "メニューが選択されていません")
            Exit Sub
        End If

        'ボタンの表示名・色・削除・行の入れ替え。OK とｷｬﾝｾﾙはどちらも閉じるだけなので、変更は内容で見る
        For i = 1 To 120
            ' This snapshot of the current panel is taken before the dialog; afterwards each entry
            ' is compared with Equals to detect edits made in the dialog.
            Mae(i) = MenuBKariData(TabNo, i)
        Next i
        ' frmMenuBCheck receives the clicked button number through its Tag.
        frmMenuBCheck.Tag = CStr(Index)
        frmMenuBCheck.ShowDialog()
        For i = 1 To 120
            If Not Mae(i).Equals(MenuBKariData(TabNo, i)) Then blnSet = True
        Next i

        ' The panel is redrawn even when nothing changed, so captions and colors edited in the
        ' dialog appear.
        Call Board_View()
        If blnSet Then
            _cmdOK_0.Enabled = True
            _cmdOK_1.Enabled = True
        End If
    End Sub

    Private Sub cmdPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPanel.Click
        'パネル見出しの変更（cboPanel で選んだパネル）
        frmMenuBPanel.ShowDialog()
    End Sub

    ''' <summary>
    ''' cboPanel_mae と cboPanel_ato のパネルを、ボタンと見出しごと入れ替える
    ''' </summary>
    Private Sub cmdPanelChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPanelChange.Click
        Dim i As Short
        Dim Mae As Short
        Dim Ato As Short
        Dim ANAGO As MenuBTable
        Dim strTitle As String

        ' SelectedIndex equals the panel index because Data_Load and Title_Set keep the combo
        ' items in tab order. Choosing the same panel in both lists leaves the data unchanged but
        ' still enables saving.
        Mae = cboPanel_mae.SelectedIndex
        Ato = cboPanel_ato.SelectedIndex

        For i = 1 To 120
            ANAGO = MenuBKariData(Mae, i)
            MenuBKariData(Mae, i) = MenuBKariData(Ato, i)
            MenuBKariData(Ato, i) = ANAGO
        Next i

        ' The first title is kept in strTitle before Title_Set overwrites it.
        strTitle = tabM.TabPages.Item(Mae).Text
        Call Title_Set(Mae, tabM.TabPages.Item(Ato).Text)
        Call Title_Set(Ato, strTitle)

        Call Board_View()
        _cmdOK_0.Enabled = True
        _cmdOK_1.Enabled = True
    End Sub

    ''' <summary>
    ''' Writes one title to the tab and to the same item index in all three combos, so the four
    ''' lists keep matching.
    ''' </summary>
    Private Sub Title_Set(ByVal i As Short, ByVal strTitle As String)
        tabM.TabPages.Item(i).Text = strTitle
        cboPanel.Items.Item(i) = strTitle
        cboPanel_mae.Items.Item(i) = strTitle
        cboPanel_ato.Items.Item(i) = strTitle
    End Sub

    Private Sub _optBoard_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _optBoard_0.CheckedChanged, _optBoard_1.CheckedChanged
        ' 外れた方のイベントでは何もしない
        If CType(sender, RadioButton).Checked = False Then Exit Sub
        ' Same guard as in tabM_SelectedIndexChanged, for events raised before Load has filled
        ' _cmdMenu.
        If _cmdMenu.Count = 0 Then Exit Sub
        Call Board_View()
        _cmdOK_0.Enabled = True
        _cmdOK_1.Enabled = True
    End Sub

    Private Sub chkPanelGyo_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPanelGyo.CheckStateChanged
        Call Tab_View()
        _cmdOK_0.Enabled = True
        _cmdOK_1.Enabled = True
    End Sub

    ''' <summary>
    ''' 保存。Tag "0"（OK）は保存して閉じる、"1"（適用）は保存して開いたまま
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmdOK_0.Click, _cmdOK_1.Click
        ' Tag 0 or 1 of the clicked button chooses between closing after the save and staying
        ' open.
        Dim Index As Short = CShort(CType(sender, Button).Tag)
        Dim i As Short
        Dim j As Short

        'ボタン。注文画面はパネルごとに ID 順で 120 行を読むので、空きボタンも "00000" で保存する
        strSQL = "delete from MenuB"
        sqlCom.CommandText = strSQL
        Try
            ' A failure here goes to DB_Error without leaving the method, so the inserts below
            ' still run.
            sqlCom.ExecuteNonQuery()
        Catch excMess As Exception
            DB_Error(excMess.Message & New StackFrame(1).GetMethod.Name)
        End Try

        ' Writes all 10 × 120 = 1200 rows with IDs 1 to 1200, including empty "00000" buttons.
        For i = 0 To 9
            For j = 1 To 120
                strSQL = "insert into MenuB (ID,Name,Caption,Money,Color,ItemNo) values(@ID,@Name,@Caption,@Money,@Color,@ItemNo)"
                sqlCom.CommandText = strSQL
                sqlCom.Parameters.Clear()
                With MenuBKariData(i, j)
                    sqlCom.Parameters.AddWithValue("@ID", i * 120 + j)
                    ' Name, caption and item number are cut to 60, 20 and 15 characters before the
                    ' insert.
                    sqlCom.Parameters.AddWithValue("@Name", Strings.Left(.Name, 60))
                    sqlCom.Parameters.AddWithValue("@Caption", Strings.Left(.View, 20))
                    sqlCom.Parameters.AddWithValue("@Money", .Money)
                    sqlCom.Parameters.AddWithValue("@Color", CInt(.Color))
                    sqlCom.Parameters.AddWithValue("@ItemNo", Strings.Left(.ItemNo, 15))
                End With
                Try
                    sqlCom.ExecuteNonQuery()
                Catch excMess As Exception
                    DB_Error(excMess.Message & New StackFrame(1).GetMethod.Name)
                Finally
                    ' Parameters are cleared after each insert so the next iteration adds its six
                    ' to an empty collection.
                    sqlCom.Parameters.Clear()
                End Try
            Next j
        Next i

        'パネルの見出し
        strSQL = "delete from MenuB_P"
        sqlCom.CommandText = strSQL
        Try
            sqlCom.ExecuteNonQuery()
        Catch excMess As Exception
            DB_Error(excMess.Message & New StackFrame(1).GetMethod.Name)
        End Try

        ' The titles are saved as a single row with ID 1 and ten columns, which Data_Load reads
        ' back by the column names Title1 to Title10.
        strSQL = "insert into MenuB_P (ID,Title1,Title2,Title3,Title4,Title5,Title6,Title7,Title8,Title9,Title10) values(1,@Title1,@Title2,@Title3,@Title4,@Title5,@Title6,@Title7,@Title8,@Title9,@Title10)"
        sqlCom.CommandText = strSQL
        sqlCom.Parameters.Clear()
        For i = 1 To 10
            sqlCom.Parameters.AddWithValue("@Title" & i, Strings.Left(tabM.TabPages.Item(i - 1).Text, 20))
        Next i
        Try
            sqlCom.ExecuteNonQuery()
        Catch excMess As Exception
            DB_Error(excMess.Message & New StackFrame(1).GetMethod.Name)
        Finally
            sqlCom.Parameters.Clear()
        End Try

        'ボードの表示
        If _optBoard(0).Checked Then
            ' These are the values frmMenuBoard_Load reads back to restore the radio button and
            ' the check box.
            SaveSetting("Deli_taro", "SET", "BOARD", "0")
        Else
            SaveSetting("Deli_taro", "SET", "BOARD", "1")
        End If
        If chkPanelGyo.CheckState = System.Windows.Forms.CheckState.Checked Then
            SaveSetting("Deli_taro", "SET", "PANEL_GYO", "1")
        Else
            SaveSetting("Deli_taro", "SET", "PANEL_GYO", "0")
        End If

        ' 閉じるときの保存確認は適用ボタンの状態で判断する
        _cmdOK_1.Enabled = False
        ' Index 1 keeps the form open, which FormClosing relies on when it saves through this
        ' method.
        If Index = 0 Then Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frmMenuBoard_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim iRet As Short

        ' _cmdOK_1 stays enabled from any edit until a save, so it marks unsaved changes; OK
        ' disables it before Me.Close, so no prompt appears after saving.
        If _cmdOK_1.Enabled = True Then
            iRet = CShort(MsgBox("ボードの内容が変更されています。保存しますか？", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNoCancel, "保存確認"))
            ' Saving passes _cmdOK_1, which gives Index 1, so cmdOK_Click does not call Me.Close
            ' again while the form is already closing.
            If iRet = MsgBoxResult.Yes Then
                ' 適用として保存し、そのまま閉じる
                Call cmdOK_Click(_cmdOK_1, New System.EventArgs)
            ElseIf iRet = MsgBoxResult.Cancel Then
                ' Cancel keeps the form open; No lets it close without saving.
                e.Cancel = True
            End If
        End If
    End Sub
End Class
