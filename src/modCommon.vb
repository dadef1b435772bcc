' Shared state and helpers for the rest of the application: registry-backed settings, the startup
' license and USB protector checks, loyalty point arithmetic over the current order and sales
' record, cash change text, business-day time windows, and Shift_JIS byte-aware string helpers.
' UserCheck runs first. It loads or creates the registry settings, checks the decoded key and,
' when needed, the protector through RockStar, and only then calls DB_Connect and Alter_Table.
' Many routines reuse the shared command and reader pairs sqlCom/pRS and sqlCom2/pRS2, so each one
' sets CommandText, reads, and closes the reader in Finally before the next query reuses it. The
' point routines divide by ShopData's point and yen settings and read CustomerData, ShopData and
' SalesData directly.
Option Strict Off
Option Explicit On
Imports System.IO

Module modCommon

    ''' <summary>
    ''' Registry application name for GetSetting and SaveSetting; BackUpFileRead spells the same
    ''' name as a literal, so a rename must change both.
    ''' </summary>
    Public Const MY_APPNAME As String = "Deli_taro"

    Public Const CNLEN As Short = 15

    Public Const BACKUP_FILE As String = "DeliFtp.bak"
    Public Const BACKUP_TMP As String = "FtpTmp.lzh"

    Public Const SERVER_NAME As String = "ns6.vendor.example"
    Public Const HH_DISPLAY_TOPIC As Integer = 0
    Public Const HH_HELP_CONTEXT As Integer = 15
    Public Const WWW_PAGE As String = "http://www.vendor.example/"
    Public Const MAP_URL As String = "http://www.google.co.jp/maphp?hl=ja&tab=wl&q="

    Public Structure MenuTable
        Dim Big As String
        Dim Small As String
        Dim Money As Decimal
        Dim Kana As String
        Dim ItemNo As String
    End Structure

    Public Structure MenuBTable
        Dim Name As String
        Dim View As String
        Dim Money As Decimal
        Dim Color As Long
        Dim ItemNo As String
    End Structure

    ''' <summary>
    ''' CustRank is declared without bounds, so it must be ReDim'd before any element is read or
    ''' written.
    ''' </summary>
    Public Structure CustRankTable
        Dim Num As Integer
        Dim Money As Decimal
    End Structure

    ''' <summary>
    ''' Its fields correspond to the CTI registry keys that UserCheck seeds on first run, except
    ''' Path, which UserCheck does not write.
    ''' </summary>
    Public Structure CtiTable

        Dim KIKI As String
        Dim Use As String
        Dim Port As String
        Dim AT As String
        Dim Path As String
    End Structure

    Public Structure BuildingTable
        Dim Building As String
        Dim Address As String
        Dim Banchi As String
    End Structure

    Public pblnOrderDay As Boolean
    Public pstrOrderDay As String

    ''' <summary>
    ''' UserCheck sets this to True only in the trial branch, when the key was issued for another
    ''' machine and RockStar does not return "1".
    ''' </summary>
    Public pOtameshi As Boolean

    Public strPrint As String
    Public pshtScreenDPI As Short
    ''' <summary>
    ''' UserCheck loads these four values from the registry, where the user is stored under "TOP"
    ''' and the password under "HEIGHT".
    ''' </summary>
    Public pstrKey As String
    Public pstrUser As String
    Public pstrPass As String
    Public pConName As String
    ''' <summary>
    ''' The named SQLEXPRESS instance on the server in pConName, built by UserCheck.
    ''' </summary>
    Public pConNameSQL As String
    ''' <summary>
    ''' RockStar sets this to False on entry and to True only when every protector check has passed.
    ''' </summary>
    Public pblnLockStar As Boolean
    Public pstrDataPath As Object
    ''' <summary>
    ''' Set only by RockStar from protector byte 1, so it stays False when RockStar is never called;
    ''' UserCheck refuses to start when this is True and the database is on this machine.
    ''' </summary>
    Public blnPlanLan As Boolean
    Public blnRootLogin As Boolean
    ''' <summary>
    ''' Last day of the protector's expiry month, computed by RockStar.
    ''' </summary>
    Public dtmRentaKigen As Date
    Public formPreMenu As Object
    Public formPreAddress As Object
    Public formPreYoTime As Object
    Public pstrMailOrderSub As String
    Public pstrFirstKey As String
    Public blnChange As Boolean
    Public CtiData As CtiTable
    Public CustRank(,) As CustRankTable
    ''' <summary>
    ''' Entry 0 holds the backup directory and entry 1 the backup file name, both filled by
    ''' BackUpFileRead.
    ''' </summary>
    Public BackUpPosition(1) As String

    ''' <summary>
    ''' Seven entries (0 to 6), filled by DoukiSettei.
    ''' </summary>
    Public Douki(6) As String

    ''' <summary>
    ''' Built from the startup folder when the module is initialised.
    ''' </summary>
    Public HELP_FILE_NAME As String = Application.StartupPath & "\deli.chm"
    Public HELP_FILE_NAME_T As String = Application.StartupPath & "\deli_t.chm"
    ''' <summary>
    ''' Twelve entries (0 to 11); MailOrderFile stores each header-numbered line at its number and
    ''' sets entry 0 to "1" once a file has been read.
    ''' </summary>
    Public pstrMailOrder(11) As String

    ''' <summary>
    ''' Eight colours, indices 0 to 7; a caller indexing past 7 gets an out-of-range error.
    ''' </summary>
    Public chColor() As Color = {Color.DodgerBlue, Color.Orange, Color.Crimson, Color.RoyalBlue, _
                                 Color.DeepSkyBlue, Color.Gold, Color.DarkTurquoise, Color.Gainsboro}
    Public COLOR_S As Color = Color.Red
    Public COLOR_A As Color = Color.Magenta
    Public COLOR_B As Color = Color.Yellow
    Public COLOR_C As Color = Color.Green
    Public COLOR_D As Color = Color.Blue
    Public COLOR_Z As Color = Color.Gray
    Public COLOR_N As Color = Color.Cyan

    ''' <summary>
    ''' Upper bounds 9 and 120 give a grid of 10 by 121 MenuBTable entries, both indices starting at
    ''' 0.
    ''' </summary>
    Public MenuBKariData(9, 120) As MenuBTable

    ' The caller's zip and address boxes that the zip lookup (frmPost) reads and fills
    Public cntPostNo As Control
    Public cntAddress As Control
    ' 1 = zip to address, 0 = address to zip (set by frmPostPA)
    Public intP_A As Short


    '呼び出し側が再起呼び出し？登録している解読情報は有効かどうか
    Public Sub UserCheck()
        Dim strMess As String

        ' GetSetting returns an empty string for a missing key, and an empty pstrKey is how a
        ' first run is detected below.
        pstrKey = GetSetting(MY_APPNAME, "PROKEY", "USER")

        pstrUser = GetSetting(MY_APPNAME, "SERVER", "TOP")

        pstrPass = GetSetting(MY_APPNAME, "SERVER", "HEIGHT")


        pConName = GetSetting(MY_APPNAME, "SERVER", "NAME")
        pConNameSQL = pConName & "\" & "SQLEXPRESS"

        ' First run: whatever frmOhatsu leaves in pstrKey, pstrUser, pstrPass and pConName is
        ' saved, along with default CTI and paper settings.
        If pstrKey = vbNullString Then
            frmOhatsu.ShowDialog()

            SaveSetting(MY_APPNAME, "PROKEY", "USER", pstrKey)
            SaveSetting(MY_APPNAME, "SERVER", "TOP", pstrUser)
            SaveSetting(MY_APPNAME, "SERVER", "HEIGHT", pstrPass)
            SaveSetting(MY_APPNAME, "SERVER", "NAME", pConName)

            SaveSetting(MY_APPNAME, "CTI", "KIKI", "0")
            SaveSetting(MY_APPNAME, "CTI", "USE", "0")
            SaveSetting(MY_APPNAME, "CTI", "PORT", "1")
            SaveSetting(MY_APPNAME, "CTI", "AT", "AT\L1")

            ' CStr uses the current culture, so the decimal paper values are stored with the
            ' locale's decimal separator.
            SaveSetting(MY_APPNAME, "PAPER", "UP", CStr(23.5))
            SaveSetting(MY_APPNAME, "PAPER", "LEFT", CStr(7))
            SaveSetting(MY_APPNAME, "PAPER", "WIDTH", CStr(64))
            SaveSetting(MY_APPNAME, "PAPER", "HEIGHT", CStr(33.9))
            SaveSetting(MY_APPNAME, "PAPER", "TATE", CStr(7))

            '顧客のデータが無いと電話の時に自動判別できません。
            frmZipDB.ShowDialog()

        Else '解読コードが入っていればプロテクトキーと機械情報が正しいかチェック
            Dim strKaido As String
            Dim strDay As String
            Dim strSer As String
            ' Machine identifier, compared below with characters 4 to 6 of the decoded key.
            strSer = GetSerialNumber()

            '解読コードが登録されているかチェック
            strKaido = modAngo.FKaidoku(pstrKey)
            ' An empty decode means the key is invalid; End stops the process at once, so nothing
            ' after this point runs.
            If strKaido = vbNullString Then
                MsgBox("プロテクトキーエラーです。", MsgBoxStyle.Exclamation)
                'プロテクトキーエラーだと処理続行不能なので直ぐ終了
                End

            End If

            '有効期限を遡る（使い回し防止）のために日付の復号化
            strDay = DateSerial(CInt("20" & Left(strKaido, 2)), _
                                   CInt(Mid(strKaido, 3, 2)), _
                                   CInt(Right(strKaido, 2)))

            '本日の日付と比べる
            Dim lngDiff As Long
            ' Days from today to the date built from the first six characters of the decoded key,
            ' read as year, month and day; the value is positive while that date is still ahead.
            lngDiff = DateDiff("d", CDate(CStr(Now)), strDay)

            ' A matching machine id needs no further check. Any other id follows the trial rules:
            ' 1 to 32 days left runs as a trial, and anything else needs the protector.
            If (strSer = Mid(strKaido, 4, 3)) Then
            Else '解読はされているがＩＤが違う
                '試用のための日数計算
                If lngDiff > 0 And lngDiff <= 32 Then
                    ' A protector returning "1" during the trial suppresses the trial notice and
                    ' leaves pOtameshi False.
                    If RockStar() <> "1" Then '正式キーを挿してない時
                        pOtameshi = True
                        MsgBox("現在試用期間中です。" & vbCrLf & "試用期限は 20" & Left(strKaido, 2) _
                            & "年" & Mid(strKaido, 3, 2) & "月" & Right(strKaido, 2) & "日までです。", _
                            MsgBoxStyle.Exclamation, "試用期間中です")
                    End If
                Else '試用期間を超えた場合は、正式キーを要求
                    ' Past the trial window, including dates already passed, RockStar's own
                    ' message is shown and the program ends unless the protector returns "1".
                    strMess = RockStar()
                    If (strMess <> "1") Then
                        MsgBox(strMess & vbCrLf & "試用期間を超えてご利用いただくことはできません。", _
                        MsgBoxStyle.Exclamation)
                        'プロテクタがさされてなくて、試用期間を超えていればほか処理続行不能なので直ぐ終了
                        End
                    End If
                End If
            End If
        End If


        ' NullCutter strips NUL characters and trailing spaces before the name is compared with
        ' the configured server name.
        Dim StrMac As String = System.Environment.MachineName


        StrMac = NullCutter(StrMac)


        'データベースを自分のＰＣに入れた場合。
        If pConName = StrMac Or pConName = "(local)" Then
            ' A server name equal to this machine's name or "(local)" means the database is local.
            ' The comparison is case-sensitive, so a differently cased name is treated as remote.
            If (blnPlanLan) Then
                MsgBox("LAN増設用ライセンスキーのため、起動できません。" & vbCrLf & _
                         "ライセンスキーを確認して下さい。", MsgBoxStyle.Exclamation)
                End
            End If
        End If


        ' Reached only when no branch above ended the program; Alter_Table runs after the
        ' connection is made.
        DB_Connect()
        Alter_Table()

    End Sub

    'USB端子に差しているプロテクタのメモリー内容を読み込む
    'この時、.NET上からDLLをコールしてMC68HC908QY4内臓のUSB抽出ポートに
    'アクセスを行ないます。
    'プロテクタのUSB端子に挿した状態でUSBポートからのデータを受取ります
    'USB抽出デバイスはFDTI社のFT232のシリアル変換デバイスを使用しています
    Function RockStar() As String

        'USBポートからのデータを読み込む
        '|-------------------------------------------------|
        '|  8Bit  |  8bit  |  8bit  |  8bit  |   15Byte    |
        '|  パス   |　Lv   |  機械  |  権限  |  ステータス  |
        'USBポートからのデータはアクセスパス、ID、LV、を返す

        Dim strMess As String
        ' Returns "1" when the protector was read and its expiry, if any, has not passed;
        ' otherwise it returns a message for the caller to show. Each failure path closes the
        ' protector API before returning.
        Dim cpUnitId As String
        ' A 65-byte buffer (indices 0 to 64) that SKAPIGetUserData fills; only bytes 1, 8, 9 and
        ' 10 are read below.
        Dim Password(64) As Byte  '読み込み領域を確保

        Dim pAppGuid2 As New Guid("{00000000-0000-0000-0000-000000000000}")

        ' Reset first, so any early exit leaves the flag False.
        pblnLockStar = False

        '接続されているプロテクタ個々の情報は入っていない。
        'プロテクタの有無より入力されているプロテクトキーの
        '入力値の正当性の方が大事（解読に使用しているから)
        If SKAPIInitialize() = 0 Then
            ' An initialisation result of 0 means the protector API is unavailable, and no data
            ' read is attempted.
            strMess = "プロテクターDLLエラー"
            SKAPIClose()
            '関数返り値
            RockStar = strMess
            Exit Function
        Else
            cpUnitId = Val("&H00000619")
            ' A result of 0 means no protector data could be read, which usually means no
            ' protector is plugged in.
            If SKAPIGetUserData(pAppGuid2, cpUnitId, Password) = 0 Then
                strMess = "プロテクターを認識できません。" & vbCrLf & "正しくUSB端子に装着されているかどうか確認して下さい。"
                SKAPIClose()
                '関数返り値
                RockStar = strMess
                Exit Function
            Else 'データの読み込みが終了した場合の処理
                ' Byte 1 equal to 1 marks a LAN-expansion license; any other value clears the
                ' flag.
                If Password(1) = 1 Then
                    blnPlanLan = True
                Else
                    blnPlanLan = False
                End If

                'Password(8)は有効期限利用の有無を調べる 0で無期限・ 1で有効期限有り
                If Password(8) = 1 Then
                    '有効期限有りバージョンだった場合の処理

                    'Password(9)Password(10)は年月を入れてある
                    'Password(10)は月は0～11でLo値で入れてあるので、－１する。
                    dtmRentaKigen = DateSerial(2000 + Password(9), _
                                                Password(10) + 1, _
                                                0)

                    ' Day 0 in DateSerial gives the last day of the month before the month passed
                    ' in, so month byte m yields the last day of month m. For example, byte 3
                    ' gives DateSerial(year, 4, 0), which is the last day of March.
                    Dim lngDiff As Integer
                    lngDiff = DateDiff("d", CDate(CStr(Now)), _
                                        dtmRentaKigen)
                    ' A negative value means expired and startup is refused. From 0 to 13 days
                    ' left, a warning is shown but the function still returns "1".
                    If lngDiff < 0 Then
                        strMess = "プロテクターの有効期限を超えているため起動できません。" & vbCrLf & _
                                                                        "弊社までお問い合わせ下さい。"
                        SKAPIClose()
                        '関数返り値
                        RockStar = strMess
                        Exit Function
                    ElseIf lngDiff < 14 Then
                        MsgBox("プロテクターの有効期限は、" & dtmRentaKigen & " までです。" & vbCrLf & _
                                    "新しいプロテクトキーと交換して下さい。" & vbCrLf & _
                                    "有効期限を超えますと起動出来なくなります。" _
                               , MsgBoxStyle.Exclamation, "プロテクトキーの有効期限が近づいています")
                    End If

                End If 'password(8)の場合分け

            End If 'プロテクタ読込みデータがある場合の処理

        End If 'SKAPIがある場合

        '関数返り値（正規キーが挿されていたら1を返す）
        RockStar = "1"
        ' Only a run that passes every check above reaches this point.
        pblnLockStar = True

    End Function

    ''' <summary>
    ''' Removes every Chr(0) wherever it appears, then trims trailing spaces; for example, "PC1"
    ''' followed by two NULs becomes "PC1".
    ''' </summary>
    Function NullCutter(ByVal strPreWord As String) As String

        NullCutter = RTrim(Replace(strPreWord, Chr(0), Nothing))

    End Function




    ''' <summary>
    ''' Must run before any code reads Douki; until then the entries are Nothing.
    ''' </summary>
    Sub DoukiSettei()
        Douki(0) = "郵便ポストにメニュー"
        Douki(1) = "新聞折込広告"
        Douki(2) = "イエローページ"
        Douki(3) = "店舗利用経験有り"
        Douki(4) = "インターネット"
        Douki(5) = "知人の紹介"
        Douki(6) = "その他"
    End Sub
    ''' <summary>
    ''' InStr returns positions and Or combines them bitwise, so a nonzero result, meaning a space
    ''' or comma was found, wraps the name in double quotes.
    ''' </summary>
    Function AddQuotesToFN(ByVal strFileName As String) As String

        If InStr(strFileName, " ") Or InStr(strFileName, ",") Then
            AddQuotesToFN = Chr(34) & strFileName & Chr(34)
        Else
            AddQuotesToFN = strFileName
        End If

    End Function

    ''' <summary>
    ''' Trailing spaces are always trimmed, so "C:\data " becomes "C:\data\". The ByRef argument is
    ''' read but never changed.
    ''' </summary>
    Function AddDirSep(ByRef strPathName As String) As String

        'SQL上のディレクトリパス(StrPathName)の最後が￥マークでなければ
        'パラメーターとして受けたパスの最後に￥マークを追加する

        If Right(RTrim(strPathName), 1) <> "\" Then
            AddDirSep = RTrim(strPathName) & "\"
        Else
            AddDirSep = RTrim(strPathName)
        End If

    End Function

    Public Class Validation
        ''' <summary>
        ''' Uses Math.Floor, so negative values work too: -2.5 minus -3 leaves 0.5, which returns
        ''' True, while whole numbers return False.
        ''' </summary>
        Public Shared Function IsDecimal(ByVal dValue As Double) As Boolean
            If dValue - Math.Floor(dValue) <> 0.0 Then
                Return True
            Else
                Return False
            End If
        End Function
    End Class


    ''' <summary>
    ''' Missing registry keys leave empty strings in BackUpPosition.
    ''' </summary>
    Sub BackUpFileRead()
        Dim strBuf As String

        strBuf = GetSetting("Deli_taro", "BACKUP", "DIR")

        BackUpPosition(0) = strBuf

        strBuf = GetSetting("Deli_taro", "BACKUP", "FILE")

        BackUpPosition(1) = strBuf

    End Sub

    ' Removes a node. Windows then selects the next sibling, else the parent, else the previous
    ' sibling; Mono leaves no node selected after the last child, and the callers read SelectedNode next.
    Public Sub RemoveNode(ByVal oNode As TreeNode)
        ' The tree is read before Remove, because a removed node no longer belongs to a TreeView.
        Dim tvw As TreeView = oNode.TreeView
        Dim nextNode As TreeNode = If(oNode.NextNode, If(oNode.Parent, oNode.PrevNode))
        oNode.Remove()
        tvw.SelectedNode = nextNode
    End Sub

    ' A form's client area as the screen shows it: Mono's DrawToBitmap paints only the form's
    ' background, not its lists and chart.
    Public Function CaptureClient(ByVal f As Form) As Bitmap
        ' Copies whatever pixels are on screen over the client area, so the form must be visible
        ' and uncovered. The caller owns the returned bitmap and must dispose of it.
        Dim bmp As New Bitmap(f.ClientSize.Width, f.ClientSize.Height)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.CopyFromScreen(f.PointToScreen(Point.Empty), Point.Empty, f.ClientSize)
        End Using
        Return bmp
    End Function

    Public Sub SortNode(ByVal oNode As TreeNode, _
    ByVal updown As Boolean, ByVal shtImgIndex As Short, _
        ByVal shtSelectedImgIndex As Short)
        ' Children are sorted by Text using SortedList's default comparer and then re-added,
        ' ascending or descending.
        Dim slSort As System.Collections.SortedList

        Dim sn As TreeNode
        Dim i As Integer

        slSort = New System.Collections.SortedList

        ' With errors resumed, a child whose Add fails is skipped and so is missing after the
        ' Clear below.
        On Error Resume Next
        For Each sn In oNode.Nodes
            ' Every child gets the same normal and selected images, whatever it had before.
            sn.ImageIndex = shtImgIndex
            sn.SelectedImageIndex = shtSelectedImgIndex

            ' SortedList.Add throws on a repeated key, so a repeated Text gets a running number
            ' appended and the node is kept after the others with that Text.
            If slSort.ContainsKey(sn.Text) Then
                slSort.Add(sn.Text & " " & i.ToString("D10"), sn)
            Else
                slSort.Add(sn.Text, sn)
            End If
            i = i + 1
        Next
        On Error GoTo 0

        ' The SortedList still holds every child, so clearing does not lose them before they are
        ' re-added.
        oNode.Nodes.Clear()
        ' Windows selects the parent when its selected child is cleared; Mono leaves no node
        ' selected, and the callers read SelectedNode next.
        oNode.TreeView.SelectedNode = oNode

        ' True re-adds the children in ascending key order; False walks the list backwards to add
        ' them in descending order.
        If updown = True Then
            For i = 0 To slSort.Count - 1
                oNode.Nodes.Add(CType(slSort.GetByIndex(i), TreeNode))
            Next
        Else
            For i = slSort.Count - 1 To 0 Step -1
                oNode.Nodes.Add(CType(slSort.GetByIndex(i), TreeNode))
            Next
        End If


    End Sub

    ''' <summary>
    ''' The index is zero-based. Errors are resumed, so an out-of-range index returns Nothing
    ''' instead of raising an error.
    ''' </summary>
    Function GetCsvField(ByVal shtField As Short, ByVal arrayData As System.Array) As String


        On Error Resume Next

        GetCsvField = arrayData(shtField)

    End Function

    ''' <summary>
    ''' iJiku 1 lists the year two ahead down to this year (3 entries), 2 lists this year back ten
    ''' years (11 entries), and any other value lists this year back 80 years (81 entries). Each
    ''' entry shows the year followed by the era text that Format produces for that same year.
    ''' </summary>
    Sub YearAdd(ByVal iJiku As Short, ByVal cntName As ComboBox)

        Dim shtNen As Short
        Dim shtOffSet As Short
        Dim shtStart As Short
        Dim shtEnd As Short
        Dim dtmNow

        dtmNow = CDate(CStr(Now))

        If iJiku = 1 Then
            shtStart = CDbl(Format(dtmNow, "yyyy")) + 2
            shtEnd = CShort(Format(dtmNow, "yyyy"))
            shtOffSet = 2
        ElseIf iJiku = 2 Then
            shtStart = CShort(Format(dtmNow, "yyyy"))
            shtEnd = CShort(Format(DateAdd("yyyy", -10, dtmNow), "yyyy"))
            shtOffSet = 0
        Else
            shtStart = CShort(Format(dtmNow, "yyyy"))
            shtEnd = CShort(Format(DateAdd("yyyy", -80, dtmNow), "yyyy"))
            shtOffSet = 0
        End If

        cntName.Items.Clear()

        For shtNen = shtStart To shtEnd Step -1
            ' shtOffSet drops by one with each year, so the era text always describes the same
            ' year as shtNen; for iJiku 1 the offsets run 2, 1, 0.
            cntName.Items.Add(shtNen & "年：" & Format(DateAdd("yyyy", shtOffSet, dtmNow), "ggg") & Format(DateAdd("yyyy", shtOffSet, dtmNow), "ee") & "年")
            shtOffSet = shtOffSet - 1
        Next

    End Sub

    ''' <summary>
    ''' Returns True when a Building row starting with the address also contains the address plus
    ''' the second house-number part in its combined Banchi and Banchi2. An empty address returns
    ''' False without querying.
    ''' </summary>
    Function BuildingIn(ByVal pstrAddress As String, ByVal pstrBanchi2 As String) As Boolean

        Dim strSQL As String

        BuildingIn = False

        ' Both inputs are converted to half-width first, so full-width and half-width digits match
        ' the same rows.
        pstrAddress = StrConv(pstrAddress, vbNarrow)
        pstrBanchi2 = StrConv(pstrBanchi2, vbNarrow)

        If pstrAddress <> vbNullString Then

            strSQL = ( _
                    "SELECT * " & _
                    "from Building " & _
                    "WHERE Banchi like @Banchi + '%'" _
                    )
            sqlCom.CommandText = strSQL
            sqlCom.Parameters.Clear()
            sqlCom.Parameters.AddWithValue("@Banchi", pstrAddress)
            Try

                pRS = sqlCom.ExecuteReader()
                With pRS
                    If .HasRows Then
                        Do While .Read()
                            ' Like treats *, ?, # and [ in the inputs as pattern characters, not
                            ' literal text.
                            If pRS("Banchi") & pRS("Banchi2") Like "*" & pstrAddress & pstrBanchi2 & "*" Then
                                BuildingIn = True
                                Exit Do
                            End If
                        Loop
                    End If
                End With

            Catch Except As Exception

                DB_Error(Except.Message & (New System.Diagnostics.StackFrame(1)).GetMethod.Name)

            Finally
                pRS.Close()
                ' Parameters are cleared in Finally, so the next user of the shared sqlCom does
                ' not inherit @Banchi.
                sqlCom.Parameters.Clear()

            End Try
        End If

    End Function

    ''' <summary>
    ''' If the Shop query returns several rows, the last one read wins. When S_P_Use is "1", points
    ''' expire S_Kigen months after the customer's last visit; for example, a value of 6 gives
    ''' LastDay plus six months.
    ''' </summary>
    Sub Point_Check()
        Dim dtmPointKigen As Date
        Dim strPointCheck As String
        Dim strPointKigen As String
        strPointCheck = "0"
        strPointKigen = "0"

        strSQL = ( _
            "SELECT S_P_Use,S_Kigen " & _
            "from Shop" _
            )
        sqlCom.CommandText = strSQL
        Try

            pRS = sqlCom.ExecuteReader()
            With pRS
                If .HasRows Then
                    Do While .Read()
                        strPointCheck = pRS("S_P_Use")
                        strPointKigen = pRS("S_Kigen")
                    Loop
                Else
                    strPointCheck = "0"
                End If
            End With

        Catch Except As Exception

            DB_Error(Except.Message & (New System.Diagnostics.StackFrame(1)).GetMethod.Name)

        Finally
            pRS.Close()

        End Try

        If strPointCheck = "1" Then
            dtmPointKigen = DateAdd("m", CDbl(strPointKigen), CustomerData.LastDay)

            'ポイントの期限が切れていたら戻し
            If DateDiff("d", CDate(CStr(Now)), dtmPointKigen) < 0 Or _
                    IsDBNull(CustomerData.LastDay) Then

                ' Expired or never-used points are set to zero and saved at once through
                ' UpdateData.
                CustomerData.Poi = 0
                CustomerData.UpdateData()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds each date as a yyyyMMdd integer, and whole ten-thousands of the difference are
    ''' completed years. For example, a birthday on 0520 and a day thirty years later on 0519 differ
    ''' by 299999, which gives 29. Any conversion failure returns 0.
    ''' </summary>
    Function GetAge(ByVal dtmBirthDate As Date) As Short

        Dim shtAge As Short
        Dim dblDif As Integer
        Dim dblBirth As Integer
        Dim dblNow As Integer

        Try
            dblBirth = Format(dtmBirthDate, "yyyyMMdd")
            dblNow = Format(CDate(CStr(Now())), "yyyyMMdd")

            shtAge = Int((dblNow - dblBirth) / 10000)
        Catch ex As Exception
            shtAge = 0
        End Try

        GetAge = shtAge


    End Function

    ''' <summary>
    ''' Non-numeric input returns "???". Otherwise the first customer with the number in Tel1 or
    ''' Tel2 gives Name, or NameKana when Name is empty. Failing that, a Tel row gives "新規：" plus
    ''' its name, and anything else gives "新規".
    ''' </summary>
    Function GetCTI_Name(ByVal pTelNo As String) As String

        Dim strSQL As String
        Dim pTF As Boolean

        GetCTI_Name = vbNullString

        If Not IsNumeric(pTelNo) Then
            GetCTI_Name = "???"
            Exit Function
        End If

        pTF = False

        strSQL = ( _
            "select Namekana,Name " & _
            "from Cust " & _
            "where (Tel1 = '" & pTelNo & "')or(Tel2 = '" & pTelNo & "') " _
            )

        sqlCom2.CommandText = strSQL
        Try

            ' Uses the second command and reader pair, not sqlCom and pRS.
            pRS2 = sqlCom2.ExecuteReader()
            With pRS2
                If .HasRows Then
                    Do While .Read()
                        pTF = True
                        If IsDBNull(pRS2("Name")) Then pTF = False
                        If Not IsDBNull(pRS2("Name")) AndAlso pRS2("Name") = Nothing Then pTF = False

                        If pTF = True Then
                            GetCTI_Name = pRS2("Name")
                        Else
                            GetCTI_Name = pRS2("NameKana")
                        End If
                        pTF = True
                        ' Exit Function inside Try still runs Finally, so the reader is closed
                        ' before returning.
                        Exit Function
                    Loop
                End If
            End With

        Catch Except As Exception

            DB_Error(Except.Message & (New System.Diagnostics.StackFrame(1)).GetMethod.Name)

        Finally
            pRS2.Close()

        End Try

        strSQL = ( _
            "select Name " & _
            "from Tel " & _
            "where (Tel = '" & pTelNo & "')" _
            )

        sqlCom2.CommandText = strSQL
        Try

            pRS2 = sqlCom2.ExecuteReader()
            With pRS2
                If .HasRows Then
                    Do While .Read()
                        GetCTI_Name = "新規：" & pRS2("Name")
                        pTF = True
                        Exit Do
                    Loop
                End If
            End With

        Catch Except As Exception

            DB_Error(Except.Message & (New System.Diagnostics.StackFrame(1)).GetMethod.Name)

        Finally
            pRS2.Close()

        End Try

        If pTF = False Then
            GetCTI_Name = "新規"
        End If

    End Function

    ''' <summary>
    ''' Element 1 holds the next multiple of 10000 above the total, and element 2 the 5000-note
    ''' amount when the remainder under 10000 is below 5000. For example, 3200 gives 10000 and 5000,
    ''' showing change of 6800 and 1800, while 7200 gives only the 10000 line. An exact multiple of
    ''' 10000 gives "0円".
    ''' </summary>
    Function Otsuri_Back(ByVal pcurTotal As Decimal) As String
        Dim aryOtsuri(2) As Decimal
        Dim aryMess(2) As String


        '１万円札で買われた時用（または、一万円以上の時）
        If pcurTotal Mod 10000 = 0 Then
            aryOtsuri(1) = 0
        Else
            aryOtsuri(1) = (Int(pcurTotal / 10000) * 10000) + 10000
        End If

        '５千円札で買われた時用（または、一万円以上の時）
        If Int(pcurTotal / 10000 + 0.5) * 10000 = CDbl(aryOtsuri(1)) Then
            aryOtsuri(2) = 0
        Else
            aryOtsuri(2) = CDec((aryOtsuri(1) - 10000) + 5000)
        End If

        '１万円札で買われた時用
        If aryOtsuri(1) = 0 Then
            aryMess(1) = "0円"
        Else
            aryMess(1) = CStr(aryOtsuri(1) / 10000) & "万：" & _
                            Format(aryOtsuri(1) - pcurTotal, "\\#,# ")
        End If

        '５千円札で買われた時用
        If aryOtsuri(2) = 0 Then
            aryMess(2) = ""
        ElseIf aryOtsuri(1) > 10000 Then
            aryMess(2) = CStr((aryOtsuri(1) / 10000) - 1) & "万5千：" & _
                Format(aryOtsuri(2) - pcurTotal, "\\#,# ")
        ElseIf aryOtsuri(1) = 10000 Then
            aryMess(2) = "5千：" & _
                Format(aryOtsuri(2) - pcurTotal, "\\#,#")
        End If

        Otsuri_Back = "お釣り： " & aryMess(1) & aryMess(2)

    End Function

    ''' <summary>
    ''' The change text that the slips print: Otsuri_Back's text, with each note on its own line
    ''' when blnMulti is True.
    ''' </summary>
    Function GetOtsuriString(ByVal pcurTotal As Decimal, ByVal blnMulti As Boolean) As String
        GetOtsuriString = Otsuri_Back(pcurTotal)
        ' Trim removes the trailing space that the last amount leaves, so no empty line ends the
        ' text.
        If blnMulti Then GetOtsuriString = Replace(Trim(GetOtsuriString), " ", vbCrLf)
    End Function

    ''' <summary>
    ''' The English change text: GetOtsuriString's text with each note written as its amount, for
    ''' example "1万5千：" as "15,000:".
    ''' </summary>
    Function GetOtsuriString_en(ByVal pcurTotal As Decimal, ByVal blnMulti As Boolean) As String
        ' "お釣り：" is replaced before the regex runs; otherwise its "：" would match with empty
        ' groups and become "0:".
        Dim strText As String = Replace(GetOtsuriString(pcurTotal, blnMulti), "お釣り：", "Change:")
        ' Val of an empty group is 0, so "5千：" becomes "5,000:". "0円" has no "：", so it is left
        ' unchanged.
        Return System.Text.RegularExpressions.Regex.Replace(strText, "(\d*)万?(5千)?：", _
            Function(m) Format(Val(m.Groups(1).Value) * 10000 + IIf(m.Groups(2).Success, 5000, 0), "#,0") & ":")
    End Function

    ''' <summary>
    ''' True when every character of the reading is half-width (one byte in code page 932).
    ''' </summary>
    Function IsNarrow(ByVal str As String) As Boolean
        ' An empty string returns True, and any full-width character makes the byte count larger
        ' than the character count.
        Return LenB(str) = Len(str)
    End Function

    ''' <summary>
    ''' Opens the zip lookup for the boxes the caller put in cntPostNo and cntAddress.
    ''' </summary>
    Sub PostAddress()
        frmPostPA.ShowDialog()
    End Sub

    ''' <summary>
    ''' This machine's identifier: /etc/machine-id where the system has one, else the machine name.
    ''' </summary>
    Function GetSerialNumber() As String
        GetSerialNumber = Environment.MachineName
        ' The file content is trimmed, so its trailing newline does not affect the comparison in
        ' UserCheck.
        If IO.File.Exists("/etc/machine-id") AndAlso Trim(IO.File.ReadAllText("/etc/machine-id")) <> "" Then
            GetSerialNumber = Trim(IO.File.ReadAllText("/etc/machine-id"))
        End If
    End Function

    ''' <summary>
    ''' Converts the discount points for frmOrder (pint 0) or for frmOrderChange (any other value)
    ''' into yen. For example, with S_Point_Back 100 and S_En_back 100, 300 points give 300.
    ''' </summary>
    Function Point_Wari_En(ByVal pint As Integer) As Long
        If pint = 0 Then
            Point_Wari_En = Point_Wari() / ShopData.S_Point_Back * ShopData.S_En_back
        Else
            Point_Wari_En = Point_Wari_Change() / ShopData.S_Point_Back * ShopData.S_En_back
        End If
    End Function

    ''' <summary>
    ''' Same calculation as Point_Wari, but it reads frmOrderChange's list and discount label.
    ''' </summary>
    Function Point_Wari_Change() As Integer
        Dim dblWariV As Decimal
        Dim dblTotal As Decimal
        Dim shtBackPoint As Integer
        Dim shtWarimax As Integer
        Dim shtCount As Integer
        Dim sngRate As Single
        Dim strKei As String
        Dim strTemp() As String

        shtWarimax = CustomerData.Poi \ ShopData.S_Point_Back

        dblTotal = 0
        For shtCount = 0 To frmOrderChange.lsvMenu.Items.Count - 1
            strTemp = Split(CStr(frmOrderChange.lsvMenu.Items.Item(shtCount).Tag), vbTab)
            dblTotal = CDbl(dblTotal) + (CDbl(strTemp(2)) * CDbl(strTemp(3)))
        Next

        strKei = frmOrderChange._lblKei_10.Text

        If strKei = vbNullString Then
        ElseIf Right(strKei, 1) = "%" Then
            sngRate = Mid(strKei, 2, Len(strKei) - 2) / 100
            dblWariV = CSng(dblTotal) * sngRate * -1
        Else
            dblWariV = Mid(strKei, 1)
        End If

        dblTotal = dblTotal + dblWariV
        '割り引きポイント数計算
        shtBackPoint = CDbl(CLng(dblTotal) \ ShopData.S_En_back) * ShopData.S_Point_Back

        '所持ポイントが一割引よりも少ない
        If shtWarimax <= 0 Then
            Point_Wari_Change = 0
        ElseIf shtWarimax * ShopData.S_En_back >= dblTotal Then
            Point_Wari_Change = shtBackPoint
        Else
            Point_Wari_Change = shtWarimax * ShopData.S_Point_Back
        End If

    End Function

    ''' <summary>
    ''' Sums fields 2 and 3 multiplied together from each tab-separated list item Tag, applies the
    ''' discount label, and returns the points to redeem. These are the net total in whole S_En_back
    ''' units when the balance covers it, otherwise every whole unit of the balance.
    ''' </summary>
    Function Point_Wari() As Long
        Dim dblWariV As Decimal
        Dim dblTotal As Decimal
        Dim shtBackPoint As Integer
        Dim shtWarimax As Integer
        Dim shtCount As Integer
        Dim sngRate As Single
        Dim strKei As String
        Dim strTemp() As String

        shtWarimax = CustomerData.Poi \ ShopData.S_Point_Back

        dblTotal = 0
        For shtCount = 0 To frmOrder.lsvMenu.Items.Count - 1
            strTemp = Split(CStr(frmOrder.lsvMenu.Items.Item(shtCount).Tag), vbTab)
            dblTotal = CDbl(dblTotal) + (CDbl(strTemp(2)) * CDbl(strTemp(3)))
        Next

        strKei = frmOrder._lblKei_10.Text

        If strKei = vbNullString Then
        ElseIf Right(strKei, 1) = "%" Then
            ' A label ending in "%" loses its first and last characters, so "-10%" gives 10, a
            ' rate of 0.1, and a negative discount of 10 percent of the total. Any other label is
            ' used whole as the amount.
            sngRate = Mid(strKei, 2, Len(strKei) - 2) / 100
            dblWariV = CSng(dblTotal) * sngRate * -1
        Else
            dblWariV = Mid(strKei, 1)
        End If

        dblTotal = dblTotal + dblWariV
        '割り引きポイント数計算
        shtBackPoint = CDbl(CLng(dblTotal) \ ShopData.S_En_back) * ShopData.S_Point_Back

        '所持ポイントが一割引よりも少ない
        If shtWarimax <= 0 Then
            Point_Wari = 0
        ElseIf shtWarimax * ShopData.S_En_back >= dblTotal Then
            Point_Wari = shtBackPoint
        Else
            Point_Wari = shtWarimax * ShopData.S_Point_Back
        End If

    End Function

    ''' <summary>
    ''' Adds the earned points, Int(total / S_per_En) times S_Point, and then the point value of
    ''' WariPo with its sign. For example, a total of 2580 with S_per_En 100 and S_Point 1 earns 25.
    ''' Marks the sale so that Point_Del can later undo the earned part.
    ''' </summary>
    Sub Point_Add()
        Dim shtCount As Integer
        Dim dblTotal As Decimal

        With SalesData
            For shtCount = 1 To 50
                dblTotal = dblTotal + (.Money(shtCount) * .Num(shtCount))
            Next
            dblTotal = dblTotal + .Wari + .WariPo
        End With
        'ポイント追加

        If CustomerData.Poi >= 0 And dblTotal > 0 Then
            CustomerData.Poi = CustomerData.Poi + Int((dblTotal / ShopData.S_per_En)) * ShopData.S_Point
        End If
        If CustomerData.Poi >= 0 Then
            CustomerData.Poi = CustomerData.Poi + Point_Wari_Del()
        End If

        SalesData.Poi = True

    End Sub

    Function Point_Wari_Del() As Long

        ' WariPo in yen converted to points; this is the inverse of the conversion in
        ' Point_Wari_En.
        Point_Wari_Del = SalesData.WariPo / ShopData.S_En_back * ShopData.S_Point_Back

    End Function

    'ShopData.EiTimeは0～23:99まえで設定出来る。
    '現在がそれより大きい場合翌日のその時間を返し、小さければ当日を返す
    Function GetEiTimeSQL() As String

        ' EiTime is read as four digits, HHmm. For example, "0500" is 300 minutes past midnight.
        Dim dtmDateS As Date
        Dim dtmDateE As Date

        '23:59形式に変換
        Dim shtTime As Short
        Dim strEi As String

        strEi = ShopData.EiTime
        shtTime = CDbl(Left(strEi, 2)) * 60 + CDbl(Right(strEi, 2))

        '今の時間に永業時間分を足す
        If Format(Now, "HHmm") <= strEi Then
            ' At or before the cutoff time, the window runs from yesterday's cutoff to today's.
            ' DateSerial with day minus 1 rolls back over month starts. The plain string
            ' comparison works because both sides are four-digit HHmm.
            dtmDateS = DateSerial(CInt(Format(Now, "yyyy")), CInt(Format(Now, "MM")), CInt(Format(Now, "dd")) - 1)
            dtmDateS = DateAdd("n", shtTime, dtmDateS)
            dtmDateE = DateSerial(CInt(Format(Now, "yyyy")), CInt(Format(Now, "MM")), CInt(Format(Now, "dd")))
            dtmDateE = DateAdd("n", shtTime, dtmDateE)
        Else
            dtmDateS = DateSerial(CInt(Format(Now, "yyyy")), CInt(Format(Now, "MM")), CInt(Format(Now, "dd")))
            dtmDateS = DateAdd("n", shtTime, dtmDateS)
            dtmDateE = DateSerial(CInt(Format(Now, "yyyy")), CInt(Format(Now, "MM")), CInt(Format(Now, "dd")) + 1)
            dtmDateE = DateAdd("n", shtTime, dtmDateE)
        End If

        ' AND binds tighter than OR, so this reads as ComeTime in the window OR deliendTime in the
        ' window; callers adding conditions must wrap it in parentheses. The dates are written
        ' with the default Date-to-string conversion.
        GetEiTimeSQL = "(Sales.ComeTime >= '" & dtmDateS & "')" & _
                    "and(Sales.ComeTime < '" & dtmDateE & "')" & _
                    "or(Sales.deliendTime >= '" & dtmDateS & "')" & _
                    "and(Sales.deliendTime < '" & dtmDateE & "')"

    End Function

    ''' <summary>
    ''' Dates before the cutoff in the code show as "-----". These include the default Date and the
    ''' Date.FromOADate(1) that SalesDel stores when a customer has no sales.
    ''' </summary>
    Function DateToTimeView(ByVal dtmDate As Date) As String

        If IsDBNull(dtmDate) Then
            DateToTimeView = "-----"
        ElseIf dtmDate < CDate("1970/6/19") Then
            DateToTimeView = "-----"
        Else
            DateToTimeView = Format(dtmDate, "HH:mm")
        End If

    End Function

    Function DateToTimeView2(ByVal dtmDate As Date) As String

        If IsDBNull(dtmDate) Then
            DateToTimeView2 = "-----"
        ElseIf dtmDate < CDate("1970/6/19") Then
            DateToTimeView2 = "-----"
        Else
            DateToTimeView2 = Format(dtmDate, "MM/dd HH:mm")
        End If

    End Function


    ''' <summary>
    ''' Reverses the redemption that Point_Add added through Point_Wari_Del, using the same
    ''' conversion.
    ''' </summary>
    Sub Point_Wari_Clear()
        CustomerData.Poi = CustomerData.Poi _
            - SalesData.WariPo / ShopData.S_En_back * ShopData.S_Point_Back

    End Sub

    ''' <summary>
    ''' Does nothing unless Point_Add marked the sale. It removes only the earned points, never lets
    ''' the balance go below zero, and leaves SalesData.Poi unchanged.
    ''' </summary>
    Sub Point_Del()
        Dim shtCount As Integer
        Dim dblTotal As Decimal

        If SalesData.Poi = False Then
            Exit Sub
        End If

        With SalesData
            For shtCount = 1 To 50
                dblTotal = dblTotal + (.Money(shtCount) * .Num(shtCount))
            Next
            dblTotal = dblTotal + .Wari + .WariPo
        End With

        If CustomerData.Poi >= 0 Then
            CustomerData.Poi = CustomerData.Poi - Int((dblTotal / ShopData.S_per_En)) * ShopData.S_Point
            If CustomerData.Poi < 0 Then CustomerData.Poi = 0
        End If

    End Sub

    ''' <summary>
    ''' Recounts the customer's sales with Status of 0 or more and their first and last ComeTime,
    ''' then saves them. With no rows, both dates become Date.FromOADate(1).
    ''' </summary>
    Sub SalesDel()
        Dim strSQL As String
        Dim dtmLastDay As Date
        Dim dtmFirstDay As Date
        Dim shtNum As Integer


        If CurrentID = -1 Then Exit Sub

        strSQL = ("select COUNT(Day) " & _
                    "FROM Sales " & _
                    "where (ID = '" & CustomerData.ID & "')" & _
                        "and(Status >= 0)")
        sqlCom.CommandText = strSQL
        Try

            pRS = sqlCom.ExecuteReader()
            With pRS
                If .HasRows Then
                    Do While .Read()
                        shtNum = pRS(0)
                    Loop
                End If
            End With

        Catch Except As Exception

            DB_Error(Except.Message & (New System.Diagnostics.StackFrame(1)).GetMethod.Name)

        Finally
            pRS.Close()

        End Try

        strSQL = ("select MIN(ComeTime) " & _
                    "from Sales " & _
                    "where (ID = '" & CustomerData.ID & "')" & _
                        "and(Status >= 0)")
        sqlCom.CommandText = strSQL
        Try

            pRS = sqlCom.ExecuteReader()
            With pRS
                If .HasRows Then
                    Do While .Read()
                        If IsDBNull(pRS(0)) Then
                            dtmFirstDay = Date.FromOADate(1)
                        Else
                            dtmFirstDay = pRS(0)
                        End If
                    Loop
                Else
                    dtmFirstDay = Date.FromOADate(1)
                End If
            End With

        Catch Except As Exception

            DB_Error(Except.Message & (New System.Diagnostics.StackFrame(1)).GetMethod.Name)

        Finally
            pRS.Close()

        End Try

        strSQL = ("select MAX(ComeTime) " & _
                    "from Sales " & _
                    "where (ID = '" & CustomerData.ID & "')" & _
                        "and(Status >= 0)")
        sqlCom.CommandText = strSQL
        Try

            pRS = sqlCom.ExecuteReader()
            With pRS
                If .HasRows Then
                    Do While .Read()
                        If IsDBNull(pRS(0)) Then
                            dtmLastDay = Date.FromOADate(1)
                        Else
                            dtmLastDay = pRS(0)
                        End If
                    Loop
                Else
                    dtmLastDay = Date.FromOADate(1)
                End If
            End With

        Catch Except As Exception

            DB_Error(Except.Message & (New System.Diagnostics.StackFrame(1)).GetMethod.Name)

        Finally
            pRS.Close()

        End Try

        CustomerData.FirstDay = dtmFirstDay
        CustomerData.LastDay = dtmLastDay
        CustomerData.Num = shtNum

        CustomerData.UpdateData()

    End Sub

    ''' <summary>
    ''' Points the current sale would earn, using the same total as Point_Add; a total of zero or
    ''' less earns none.
    ''' </summary>
    Function Point_Sum() As Long
        Dim shtCount As Integer
        Dim dblTotal As Decimal

        With SalesData
            For shtCount = 1 To 50
                dblTotal = dblTotal + (.Money(shtCount) * .Num(shtCount))
            Next
            dblTotal = dblTotal + .Wari + .WariPo
        End With

        If dblTotal > 0 Then
            Point_Sum = Int((dblTotal / ShopData.S_per_En)) * ShopData.S_Point
        Else
            Point_Sum = 0
        End If

    End Function


    ''' <summary>
    ''' Comparison for sorting by Value in descending order: values 3 and 5 give 2, which puts the
    ''' second pair first.
    ''' </summary>
    Function hikaku(ByVal kvp1 As KeyValuePair(Of String, Integer), ByVal kvp2 As KeyValuePair(Of String, Integer)) As Integer
        Return kvp2.Value - kvp1.Value
    End Function
    Function hikaku2(ByVal kvp1 As KeyValuePair(Of Integer, Integer), ByVal kvp2 As KeyValuePair(Of Integer, Integer)) As Integer
        Return kvp2.Value - kvp1.Value

    End Function


    Function GetEiKoe(ByVal pDate As Date, ByVal pFlag As Short) As Date

        Dim dtmDate As Date
        Dim str As String
        Dim shtTime As Short

        str = ShopData.EiTime
        shtTime = CDbl(Left(str, 2)) * 60 + CDbl(Right(str, 2))
        If pFlag = 0 Then
            dtmDate = DateAdd(DateInterval.Minute, shtTime, pDate)
        Else
            dtmDate = DateAdd(DateInterval.Minute, 1440 + shtTime, pDate)
        End If

        GetEiKoe = dtmDate

    End Function

    Function GetEiModori(ByVal pDate As Date, ByVal pshtFun As Short) As Date

        GetEiModori = DateAdd(DateInterval.Minute, (pshtFun * -1), pDate)

    End Function

    ''' <summary>
    ''' Returns element 1 of pstrMailOrder, or Nothing if the name does not end in order.txt
    ''' (checked case-insensitively), the file cannot be read, or the file is empty.
    ''' </summary>
    Function MailOrderFile(ByVal pstrFileName As String) As String

        Dim aintFolix As New System.Collections.ArrayList()
        Dim shtHead As Short
        Dim pRS As System.IO.StreamReader
        Dim pstrTemp() As String
        Dim Sword As String
        Dim i As Integer


        If LCase(Right(pstrFileName, 9)) <> "order.txt" Then
            MsgBox("ファイル名が、order.txt かどうか確認して下さい。", _
                    MsgBoxStyle.Exclamation, "読み込めません")
            MailOrderFile = Nothing
            Exit Function
        End If

        ' The file is read as Shift_JIS, and this local pRS hides the module-level reader.
        pRS = New IO.StreamReader(pstrFileName, System.Text.Encoding.GetEncoding("shift_jis"))

        Try

            Do While pRS.Peek() > -1

                aintFolix.Add(pRS.ReadLine())

            Loop

        Catch Except As Exception
            MsgBox("インポートファイル読み込みエラー", MsgBoxStyle.Exclamation)
            pRS.Close()
            MailOrderFile = Nothing
            Exit Function

        End Try
        pRS.Close()

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        If aintFolix.Count = 0 Then
            MsgBox("指定したファイルは中身がありません。", _
                    MsgBoxStyle.Exclamation, "読み込めません")
            MailOrderFile = Nothing
            Exit Function
        End If

        ' Only the first 11 lines, indices 0 to 10, are read. Empty lines compare equal to Nothing
        ' and are skipped.
        For i = 0 To Math.Min(10, aintFolix.Count - 1)
            If aintFolix(i) <> Nothing Then
                pstrTemp = Split(aintFolix(i), ":")

                ' The number before the first ":" chooses the slot, and the second tab field is
                ' the value. For example, "3:...<tab>ABC" stores "ABC" in entry 3.
                shtHead = pstrTemp(0)
                pstrTemp = Nothing

                pstrTemp = Split(aintFolix(i), vbTab)
                Sword = Trim(pstrTemp(1))

                pstrMailOrder(shtHead) = Sword

                pstrTemp = Nothing
            End If
        Next i

        pstrMailOrder(0) = "1"
        MailOrderFile = pstrMailOrder(1)

    End Function

    ''' <summary>
    ''' The HASU setting chooses the rounding fraction: 0 returns 0, 1 returns the amount below 10,
    ''' and 2 returns the amount below 100. For example, 1234 with setting 2 gives 34.
    ''' </summary>
    Function getHasu(ByVal pcurTotal As Decimal)
        Dim xhasu As Decimal
        Dim yhasu As Integer = 0
        Dim bhasu As Short

        If GetSetting(MY_APPNAME, "SET", "HASU", 0) = 0 Then
            xhasu = 0

        Else
            If GetSetting(MY_APPNAME, "SET", "HASU", 0) = 1 Then
                bhasu = 10

            ElseIf GetSetting(MY_APPNAME, "SET", "HASU", 0) = 2 Then
                bhasu = 100
            End If

            yhasu = CInt(pcurTotal - (Math.Floor(pcurTotal / bhasu) * bhasu))

            xhasu = CDec(yhasu)
        End If

        Return xhasu

    End Function
    ''' <summary>
    ''' Byte length in code page 932, where full-width characters count as 2.
    ''' </summary>
    Function LenB(ByVal str As String) As Integer
        Return System.Text.Encoding.GetEncoding(932).GetByteCount(str)
    End Function
    ''' <summary>
    ''' Takes startIndex and length in Shift_JIS bytes, clamps length to the data, and drops any
    ''' character that was cut in half. For example, "aあb" is 4 bytes; bytes 0 to 1 give "a" and
    ''' bytes 2 to 3 give "b".
    ''' </summary>
    Public Function SubstringByte(ByVal value As String, ByVal startIndex As Integer, ByVal length As Integer) As String


        Dim data() As Byte
        Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
        If value = Nothing Then
            Return ""
        End If

        'バイト配列にする
        data = enc.GetBytes(value)
        ' Empty input or a start past the last byte returns an empty string.
        If data.Length < startIndex + 1 Then
            Return ""
        End If
        'バイト配列を文字列に変換する
        If data.Length < startIndex + length Then
            length = data.Length - startIndex
        End If
        ' Mono decodes a lone lead byte at the end as two characters, "・" and Chr(0); without the
        ' Chr(0) a cut half counts as one character, as on Windows.
        Dim ret As String = enc.GetString(data, startIndex, length).TrimEnd(ChrW(0))
        '最初の一文字が文字化けした場合は削除する。
        Dim c As String = enc.GetString(data, 0, startIndex + 1).TrimEnd(ChrW(0))
        ' The last full character of the bytes before the cut must equal ret's first character;
        ' otherwise ret starts inside a character, and that character is dropped.
        If 0 < ret.Length AndAlso value(c.Length - 1) <> ret(0) Then
            ret = ret.Substring(1)
        End If
        '最後の一文字が文字化けした場合は削除する。
        ' A cut half of "・" matches its original, so the byte count is checked too.
        c = enc.GetString(data, 0, startIndex + length).TrimEnd(ChrW(0))
        If 0 < ret.Length AndAlso (value(c.Length - 1) <> ret(ret.Length - 1) OrElse length < enc.GetByteCount(ret)) Then
            ret = ret.Substring(0, ret.Length - 1)
        End If


        Return ret
    End Function
    ''' <summary>
    ''' Counts the characters before the first "." in the value's string form, so 123.45 gives 3 and
    ''' 1000 gives 4. A minus sign is counted. If the culture's decimal separator is not ".", the
    ''' whole string is counted.
    ''' </summary>
    Function getKeta(ByVal pNum As Single)
        Dim iHasu As Short = 0
        Dim iKeta As Short = 0
        Dim xKeta As Short = 0

        iHasu = InStr(pNum.ToString, ".")
        If iHasu = 0 Then
            iKeta = pNum.ToString.Length
        Else
            iKeta = iHasu - 1

        End If


        Return iKeta

    End Function
End Module
