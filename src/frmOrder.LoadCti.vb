' Partial form code that prepares the order screen when it loads and fetches the caller's phone
' number when the CTI button is pressed. frmOrder_Load sets up help, the furigana helper, list
' sorting and the indexed button lists, then reads its defaults from registry settings under
' "Deli_taro". cmdCTI_Click calls CTI_Read, which fills strInTel in one of three ways: a serial
' modem query through Send_Receive, Aroha_Receive, or the first line of cti.dat. The number is
' then copied into txtTel and checked. A non-numeric result clears the customer fields; a numeric
' one goes on to cmdCheck_Click.
Partial Class frmOrder
    Inherits System.Windows.Forms.Form

    Public WithEvents btnGo As System.Windows.Forms.Button
    Public WithEvents dtpTime As System.Windows.Forms.DateTimePicker
    Public WithEvents imlSmall As System.Windows.Forms.ImageList

    ''' <summary>
    ''' Built in frmOrder_Load rather than at declaration because it needs txtName to exist.
    ''' </summary>
    Private WithEvents clsTextBox1Furi As IMEComp.Furigana

    Private Sub frmOrder_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        HelpProv.HelpNamespace = HELP_FILE_NAME
        HelpProv.SetHelpNavigator(Me, HelpNavigator.Topic)
        HelpProv.SetShowHelp(Me, True)
        HelpProv.SetHelpKeyword(Me, "310_20_cust.htm")
        clsTextBox1Furi = New IMEComp.Furigana(Me.txtName) 'フリガナ振り分けインスタンス生成（フォームのコンストラクタの後）

        ' Every lsvPick column is compared as a string, so numeric-looking columns sort by text:
        ' "10" comes before "9".
        AddHandler Me.lsvPick.ColumnClick, AddressOf Me.lsvPick_ColumnClick 'ListView列クリックでソート
        '新しい IComparer オブジェクトをインスタンス化し、ListView にアサインする
        listViewItemSorter = New ListViewItemComparer()
        listViewItemSorter.ColumnModes = New ListViewItemComparer.ComparerMode() {ListViewItemComparer.ComparerMode.String, ListViewItemComparer.ComparerMode.String, ListViewItemComparer.ComparerMode.String}
        Me.lsvPick.ListViewItemSorter = listViewItemSorter

        'メニュー修飾子ソート
        If CDbl(GetSetting("Deli_taro", "SET", "SORT", 0)) = 1 Then
            If GetSetting("Deli_taro", "SET", "SORT_VALUE", 0) = 0 Then
                lsvMenu.Sorting = SortOrder.Ascending
            Else
                lsvMenu.Sorting = SortOrder.Descending
            End If

            'ソート
            lsvMenu.Sort()
        End If

        ' Layout stays suspended until the ResumeLayout at the end of this method, so the list
        ' fills and control updates below do not each trigger a relayout.
        Me.SuspendLayout()

        '初期化

        ''メニュー登録ボタン
        _cmd50.Clear()
        ' Fills indices 0 to 165 with the same button, _cmd50_177. After that, _cmd50_166 to
        ' _cmd50_223 land at indices 166 to 223, so _cmd50(n) is _cmd50_n for those numbers.
        For i As Short = 0 To 165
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

        _cmdMenu.Clear()
        ' _cmdMenu_1 is added twice, so index 0 is a duplicate and _cmdMenu(n) is _cmdMenu_n for n
        ' from 1 to 120.
        _cmdMenu.Add(_cmdMenu_1)
        _cmdMenu.Add(_cmdMenu_1)
        _cmdMenu.Add(_cmdMenu_2)
        _cmdMenu.Add(_cmdMenu_3)
        _cmdMenu.Add(_cmdMenu_4)
        _cmdMenu.Add(_cmdMenu_5)
        _cmdMenu.Add(_cmdMenu_6)
        _cmdMenu.Add(_cmdMenu_7)
        _cmdMenu.Add(_cmdMenu_8)
        _cmdMenu.Add(_cmdMenu_9)
        _cmdMenu.Add(_cmdMenu_10)
        _cmdMenu.Add(_cmdMenu_11)
        _cmdMenu.Add(_cmdMenu_12)
        _cmdMenu.Add(_cmdMenu_13)
        _cmdMenu.Add(_cmdMenu_14)
        _cmdMenu.Add(_cmdMenu_15)
        _cmdMenu.Add(_cmdMenu_16)
        _cmdMenu.Add(_cmdMenu_17)
        _cmdMenu.Add(_cmdMenu_18)
        _cmdMenu.Add(_cmdMenu_19)
        _cmdMenu.Add(_cmdMenu_20)
        _cmdMenu.Add(_cmdMenu_21)
        _cmdMenu.Add(_cmdMenu_22)
        _cmdMenu.Add(_cmdMenu_23)
        _cmdMenu.Add(_cmdMenu_24)
        _cmdMenu.Add(_cmdMenu_25)
        _cmdMenu.Add(_cmdMenu_26)
        _cmdMenu.Add(_cmdMenu_27)
        _cmdMenu.Add(_cmdMenu_28)
        _cmdMenu.Add(_cmdMenu_29)
        _cmdMenu.Add(_cmdMenu_30)
        _cmdMenu.Add(_cmdMenu_31)
        _cmdMenu.Add(_cmdMenu_32)
        _cmdMenu.Add(_cmdMenu_33)
        _cmdMenu.Add(_cmdMenu_34)
        _cmdMenu.Add(_cmdMenu_35)
        _cmdMenu.Add(_cmdMenu_36)
        _cmdMenu.Add(_cmdMenu_37)
        _cmdMenu.Add(_cmdMenu_38)
        _cmdMenu.Add(_cmdMenu_39)
        _cmdMenu.Add(_cmdMenu_40)
        _cmdMenu.Add(_cmdMenu_41)
        _cmdMenu.Add(_cmdMenu_42)
        _cmdMenu.Add(_cmdMenu_43)
        _cmdMenu.Add(_cmdMenu_44)
        _cmdMenu.Add(_cmdMenu_45)
        _cmdMenu.Add(_cmdMenu_46)
        _cmdMenu.Add(_cmdMenu_47)
        _cmdMenu.Add(_cmdMenu_48)
        _cmdMenu.Add(_cmdMenu_49)
        _cmdMenu.Add(_cmdMenu_50)
        _cmdMenu.Add(_cmdMenu_51)
        _cmdMenu.Add(_cmdMenu_52)
        _cmdMenu.Add(_cmdMenu_53)
        _cmdMenu.Add(_cmdMenu_54)
        _cmdMenu.Add(_cmdMenu_55)
        _cmdMenu.Add(_cmdMenu_56)
        _cmdMenu.Add(_cmdMenu_57)
        _cmdMenu.Add(_cmdMenu_58)
        _cmdMenu.Add(_cmdMenu_59)
        _cmdMenu.Add(_cmdMenu_60)
        _cmdMenu.Add(_cmdMenu_61)
        _cmdMenu.Add(_cmdMenu_62)
        _cmdMenu.Add(_cmdMenu_63)
        _cmdMenu.Add(_cmdMenu_64)
        _cmdMenu.Add(_cmdMenu_65)
        _cmdMenu.Add(_cmdMenu_66)
        _cmdMenu.Add(_cmdMenu_67)
        _cmdMenu.Add(_cmdMenu_68)
        _cmdMenu.Add(_cmdMenu_69)
        _cmdMenu.Add(_cmdMenu_70)
        _cmdMenu.Add(_cmdMenu_71)
        _cmdMenu.Add(_cmdMenu_72)
        _cmdMenu.Add(_cmdMenu_73)
        _cmdMenu.Add(_cmdMenu_74)
        _cmdMenu.Add(_cmdMenu_75)
        _cmdMenu.Add(_cmdMenu_76)
        _cmdMenu.Add(_cmdMenu_77)
        _cmdMenu.Add(_cmdMenu_78)
        _cmdMenu.Add(_cmdMenu_79)
        _cmdMenu.Add(_cmdMenu_80)
        _cmdMenu.Add(_cmdMenu_81)
        _cmdMenu.Add(_cmdMenu_82)
        _cmdMenu.Add(_cmdMenu_83)
        _cmdMenu.Add(_cmdMenu_84)
        _cmdMenu.Add(_cmdMenu_85)
        _cmdMenu.Add(_cmdMenu_86)
        _cmdMenu.Add(_cmdMenu_87)
        _cmdMenu.Add(_cmdMenu_88)
        _cmdMenu.Add(_cmdMenu_89)
        _cmdMenu.Add(_cmdMenu_90)
        _cmdMenu.Add(_cmdMenu_91)
        _cmdMenu.Add(_cmdMenu_92)
        _cmdMenu.Add(_cmdMenu_93)
        _cmdMenu.Add(_cmdMenu_94)
        _cmdMenu.Add(_cmdMenu_95)
        _cmdMenu.Add(_cmdMenu_96)
        _cmdMenu.Add(_cmdMenu_97)
        _cmdMenu.Add(_cmdMenu_98)
        _cmdMenu.Add(_cmdMenu_99)
        _cmdMenu.Add(_cmdMenu_100)
        _cmdMenu.Add(_cmdMenu_101)
        _cmdMenu.Add(_cmdMenu_102)
        _cmdMenu.Add(_cmdMenu_103)
        _cmdMenu.Add(_cmdMenu_104)
        _cmdMenu.Add(_cmdMenu_105)
        _cmdMenu.Add(_cmdMenu_106)
        _cmdMenu.Add(_cmdMenu_107)
        _cmdMenu.Add(_cmdMenu_108)
        _cmdMenu.Add(_cmdMenu_109)
        _cmdMenu.Add(_cmdMenu_110)
        _cmdMenu.Add(_cmdMenu_111)
        _cmdMenu.Add(_cmdMenu_112)
        _cmdMenu.Add(_cmdMenu_113)
        _cmdMenu.Add(_cmdMenu_114)
        _cmdMenu.Add(_cmdMenu_115)
        _cmdMenu.Add(_cmdMenu_116)
        _cmdMenu.Add(_cmdMenu_117)
        _cmdMenu.Add(_cmdMenu_118)
        _cmdMenu.Add(_cmdMenu_119)
        _cmdMenu.Add(_cmdMenu_120)

        '初期値
        txtTel.Text = ShopData.Tel(0)
        ' Puts the caret after the preset shop number so typing appends to it.
        txtTel.SelectionStart = Len(txtTel.Text)
        ' Writes "0" when SEARCH is missing, so the read that picks the cbo5g index further down
        ' always finds a stored value.
        If GetSetting("Deli_taro", "SET", "SEARCH", "") = "" Then
            SaveSetting("Deli_taro", "SET", "SEARCH", "0")      ''レジストリ登録・読込
        End If

        If GetSetting("Deli_taro", "SET", "HAITATSU", "") = "" Then
            txtHai.Text = "0"
        Else
            txtHai.Text = GetSetting("Deli_taro", "SET", "HAITATSU", "")
        End If

        'タイマー処理
        Timer1.Enabled = 0
        ' Send_Receive changes this to 5000 and nothing here resets it, so 3000 only holds until
        ' the first serial query.
        Timer1.Interval = 3000              'タイマー間隔
        cboDouki.Items.Clear()              '同機コンボ（枠の大きさは設定）
        ' Douki is read from index 0 to UBound, so cboDouki keeps the array's order and item i
        ' equals Douki(i).
        For i As Short = 0 To UBound(Douki)
            cboDouki.Items.Add(Douki(i))
        Next i
        ' The round trip through CStr drops fractions of a second, leaving the picker at the
        ' current time to whole seconds.
        dtpTime.Value = Date.Parse(CStr(Now()))             '時間
        strSiteiSet = "（なし）"                            '時間無しフラグ
        shtGroup = 0                                        'グルーフ＝0

        '検索
        cbo5g.Items.Clear()
        ' The saved SEARCH value is a zero-based index into these four items (0 is 50-sound
        ' search, 3 is number search), not the numbers in the trailing comments.
        cbo5g.Items.Add("50音検索")         '1
        cbo5g.Items.Add("ｸﾞﾙｰﾌﾟ検索")      '2
        cbo5g.Items.Add("ボード検索")       '3
        cbo5g.Items.Add("番号検索")         '4
        lsvPick.Items.Clear()               'リストビュー閉じ
        ' A SEARCH value that is out of range or not numeric makes the assignment fail. Resume
        ' Next skips it and leaves cbo5g with no selection.
        On Error Resume Next                'エラー処理無
        cbo5g.SelectedIndex = GetSetting("Deli_taro", "SET", "SEARCH", "0")
        On Error GoTo 0

        Call Menu_enabled(False)
        Call Menu_enabled2(False)


        Call Re_View()
        Me.ResumeLayout(False)

    End Sub

    '-------------
    'お客様番号が入力された場合
    '-------------
    Private Sub cmdCTI_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCTI.Click
        ' CTI_Read runs first so that strInTel holds the newest incoming number before it is
        ' compared with the typed one.
        Call CTI_Read()                     'CTI
        Call Rireki_Set()                   '履歴
        ' Only a number that differs from the new one is shown in status bar item 1 and kept in
        ' ctiTel.Tel as the previous entry.
        If txtTel.Text <> strInTel Then
            '前回番号入力
            frmMDI.StatusBar1.Items.Item(1).Text = "直前入力番号：" + txtTel.Text
            ctiTel.Tel = txtTel.Text
        End If
        txtTel.Text = strInTel              '最新着信に設定

        ' Send_Receive's text results, such as "通信できません", "番号非通知" and "不明", and an empty read all
        ' fail IsNumeric. They therefore take this branch, which selects the field and disables
        ' the order and customer buttons.
        If IsNumeric(txtTel.Text) = False Then
            txtTel.Focus()
            txtTel.SelectionStart = 0
            txtTel.SelectionLength = 20
            txtNameKana.Text = "ｳｴ"
            txtName.Text = ""
            txtZip.Text = vbNullString
            txtShiku.Text = vbNullString
            txtBanchi.Text = vbNullString
            txtBuilding.Text = vbNullString
            txtEtc.Text = vbNullString
            cboDouki.SelectedIndex = -1
            lblPoint.Text = vbNullString
            Call Menu_enabled(False)
            Call Menu_enabled2(False)
            cmdZip.Enabled = False
            lblMsg.Text = vbNullString      'メッセージラベル色表示（解除）
            cmdNew.Enabled = False
            cmdChange.Enabled = False       '変更無効
            cmdCust.Enabled = False
            lblMsg.BackColor = ColorTranslator.FromOle(&H8000000F)      'メッセージラベル色表示（解除）

            Exit Sub
        End If
        ' Only a numeric caller number gets here; it is passed on to the normal customer check as
        ' if the check button had been clicked.
        Call cmdCheck_Click(cmdCheck, New System.EventArgs())
    End Sub

#Region "CTI通信"
    'CTIからデータを受取る

    '----------------------------------
    'CTI通信
    '----------------------------------
    Private Sub CTI_Read()
        ' When Use is neither "1" nor "2", or Use is "1" with a KIKI other than "0" or "1",
        ' strInTel is not touched and keeps its previous value.
        If CtiData.Use = "1" Then '使用する場合
            If CtiData.KIKI = "0" Then
                'CTI(データコール)
                strInTel = Send_Receive(CtiData.AT & vbCrLf)
            ElseIf CtiData.KIKI = "1" Then
                'CTI(Aroha-CTI)
                strInTel = Aroha_Receive(1)
            End If
            '---------------------------------------------------
        ElseIf CtiData.Use = "2" Then
            'CTI(ダイヤルイン)''''''''''''''''''''''''''''''''
            Dim fno As Short                                    'ファイルオープン番号
            ' The file is opened with LockReadWrite so no other process can access it during the
            ' read. Only the first line is taken as the number.
            fno = FreeFile()
            strInTel = vbNullString                             '読めなければ空のまま
            ' Resume Next means a missing folder or file, or an empty file, leaves strInTel empty
            ' instead of raising. The check below turns that into a message.
            On Error Resume Next                                'エラー処理
            FileOpen(fno, CtiData.Path & "\cti.dat", OpenMode.Input, , OpenShare.LockReadWrite)
            strInTel = LineInput(fno)
            FileClose(fno)

            If strInTel = vbNullString Then
                MsgBox("着信番号参照フォルダの設定が間違っています。" & vbCrLf & _
                       "左メニューの[設定]-[CTI設定]で参照フォルダを確認して下さい。" _
                       , MsgBoxStyle.Exclamation, "着信番号を参照できません")
                ' Leaving here also ends the Resume Next handling, because error handling belongs
                ' to this procedure.
                Exit Sub
            End If

            On Error GoTo 0
        End If

    End Sub

    '信号入力
    Private Function Send_Receive(ByVal pstrOUT As String) As String

        Dim StrBuf() As Byte                    '送信バッファ
        Dim i As Short

        Dim STR_RESULT As String = Nothing      '受信文字列
        Dim strIN As String = Nothing           '入力
        Dim List_strIN As String                '取込完了コード

        Dim strDATA1 As String = Nothing

        ' The second assignment replaces the first, so the receive loop stops when "USER" appears
        ' in the text read so far.
        List_strIN = "OK" & vbCrLf


        List_strIN = "USER"

        With SerialPort1

            ' If the port is already open, the code shows a message and jumps to PortClose. That
            ' closes the port anyway and returns Nothing.
            If .IsOpen = False Then                 '指定ポートを通信可能とする
                .PortName = "COM" & CtiData.Port    '通信用ポートNo
                .BaudRate = 38400                   '通信速度
                .Parity = IO.Ports.Parity.None      'パリティ
                .DataBits = 8                       'データビット
                .StopBits = IO.Ports.StopBits.One   'ストップビット
                .RtsEnable = True                  'RTSフラグ

                '受信タイムアウト
                .ReadTimeout = 1500

                '指定ポートを開く
                Try
                    .Open()
                    .DiscardInBuffer()
                Catch ex As Exception
                    MsgBox("通信できません。" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "通信不能")
                    strDATA1 = Nothing                 '電話番号
                    GoTo PortClose
                End Try

            Else
                MsgBox("他のプログラムが指定ポートを使用しています。", MsgBoxStyle.Exclamation, "通信不能")
                strDATA1 = Nothing                 '電話番号
                GoTo PortClose
            End If
        End With

        '通信データを作成
        StrBuf = System.Text.Encoding.ASCII.GetBytes(pstrOUT)

        'ポートにデータを送信
        Do
            ' The whole command is sent, then the loop spins with DoEvents until the output buffer
            ' is empty, before the reply timer starts.
            SerialPort1.Write(StrBuf, 0, StrBuf.GetLength(0))

            Do While SerialPort1.BytesToWrite > 0
                My.Application.DoEvents()
            Loop

            Timer1.Interval = 5000
            Timer1.Enabled = True

            ' The form is disabled while waiting so the user cannot start another query. PortClose
            ' enables it again on every exit path.
            Me.Enabled = False  '使用不可
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            '応答が返るまで（ポート閉鎖をしなくても取込完了出来るまで）
            Do While Timer1.Enabled
                System.Windows.Forms.Application.DoEvents()

                If SerialPort1.BytesToRead > 0 Then      '受信バッファが’０’より大きい時（データがある時）
                    Try
                        ' ReadLine removes the "\n" but keeps a preceding "\r", so the lines
                        ' joined here stay separated by vbCr. The split further down relies on
                        ' that.
                        strIN = strIN & SerialPort1.ReadLine        '通常はReadExisting
                    Catch ex As TimeoutException
                        MsgBox("通信できません。" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "通信不能")
                        strDATA1 = Nothing
                        GoTo PortClose
                    End Try

                    '取込完了コードを検索
                    If InStr(strIN, List_strIN) > 0 Then
                        Exit Do
                    End If

                End If
            Loop

            '発信元顧客データ表示
            If Len(strIN) > 0 And InStr(strIN, "RECEIVE CALLING PARTY") = 0 Then
                strIN = Nothing
                SerialPort1.DiscardInBuffer()
            Else
                Exit Do
            End If

        Loop

        Console.WriteLine(strIN)

        '顧客電話番号のみに限定
        If strIN = "" Then
            strDATA1 = "通信できません"
        Else
            Dim Ans1() As String '電話番号記録子
            Dim Ans2() As String '電話番号分離
            Ans1 = Split(strIN, vbCr, , CompareMethod.Binary) '改行区切りで収納

            ' The last piece after the split is never examined. For "RECEIVE CALLING PARTY =
            ' 0123456789" & vbCr & "USER", piece 0 matches, the split on "= " gives "0123456789",
            ' and that passes the four-digit pattern.
            For i = 0 To UBound(Ans1) - 1
                If InStr(Ans1(i), "RECEIVE CALLING PARTY") > 0 Then
                    Ans2 = Split(Ans1(i), "= ", , CompareMethod.Binary)

                    ' The Like pattern needs four digits in a row, so "BUFFER EMPTY" or short text
                    ' becomes "番号非通知" or "不明". If no caller line is found, strDATA1 stays Nothing.
                    If Ans2(1) Like "*####*" Then '指定文字列
                        strDATA1 = Ans2(1)
                    Else
                        If Ans2(1) = "BUFFER EMPTY" Then '通常は"BUFFER EMPTY"のはず
                            strDATA1 = "番号非通知"
                        Else
                            strDATA1 = "不明"
                        End If
                    End If
                    Exit For
                End If
            Next
        End If

' Every path ends here: success, a timeout, an open failure and a busy port. Each closes the port
' and resets the cursor and form before returning strDATA1.
PortClose:
        If Not SerialPort1 Is Nothing Then
            SerialPort1.Close()
        End If

        System.Windows.Forms.Cursor.Current = Cursors.Default
        Me.Enabled = True

        Send_Receive = strDATA1 '電話番号

    End Function

#End Region

End Class
