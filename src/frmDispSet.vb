' Edits and tests the CTI settings kept in the registry under "Deli_taro"/"CTI". Load reads USE,
' KIKI, PORT and PATH into the controls. OK writes them back to the registry and copies them into
' CtiData. Any control change enables both OK buttons, and FormClosing treats an enabled _cmdOK(1)
' as unsaved changes. The test button talks to the device on the chosen COM port and shows the
' caller number. Both protocol functions use Timer1 as a one-shot timeout: their polling loops run
' only while it stays enabled, and its Tick handler turns it off.
Option Strict Off
Option Explicit On
Imports System.IO.Ports

Friend Class frmDispSet
    Inherits System.Windows.Forms.Form

    Private HelpProv As New HelpProvider

    ''' <summary>
    ''' Each list's position doubles as the stored setting value and must equal each control's Tag,
    ''' because the handlers index these lists by Tag.
    ''' </summary>
    Private _optCti As New List(Of RadioButton) 'プロパティの個数と一致
    Private _optKiki As New List(Of RadioButton)
    Private _cmdOK As New List(Of Button)


    Private Sub frmDispSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '↓HTMLヘルプファイルを開くときに必要
        HelpProv.HelpNamespace = HELP_FILE_NAME
        '↓ヘルプ・コメントの設定（HTMLヘルプファイルを使うときは必ず Topicで!）
        HelpProv.SetHelpNavigator(Me, HelpNavigator.Topic)
        HelpProv.SetShowHelp(Me, True)
        HelpProv.SetHelpKeyword(Me, "200_80_cti.htm")


        ' Order of Add sets the index, so _optCti(1) is the button saved as USE "1".
        _optCti.Add(_optCti_0)
        _optCti.Add(_optCti_1)
        _optCti.Add(_optCti_2)
        _optKiki.Add(_optKiki_0)
        _optKiki.Add(_optKiki_1)
        _cmdOK.Add(_cmdOK_0)
        _cmdOK.Add(_cmdOK_1)

        Dim i As Integer

        cboPort.Items.Clear()
        ' Items COM1..COM16 sit at indexes 0..15, so a 1-based stored PORT maps to index PORT-1.
        For i = 1 To 16
            cboPort.Items.Add("COM" & i)
        Next

        ' The stored value is used directly as a list index, so only "0"..."2" for USE and
        ' "0"..."1" for KIKI select a button; anything else throws.
        _optCti(CInt(GetSetting("Deli_taro", "CTI", "USE", CStr(0)))).Checked = True
        _optKiki(CInt(GetSetting("Deli_taro", "CTI", "KIKI", CStr(0)))).Checked = True
        ' The default "1" gives index 0, COM1; a stored "3" gives index 2, COM3.
        cboPort.SelectedIndex = CShort(GetSetting("Deli_taro", "CTI", "PORT", CStr(1))) - 1

        txtDir.Text = GetSetting("Deli_taro", "CTI", "PATH", "")

        Timer1.Enabled = False

        ' Setting Checked, SelectedIndex and Text above fires the change handlers, which enable
        ' these buttons; disabling them afterwards marks the freshly loaded form as unchanged, so
        ' closing it untouched raises no save prompt.
        _cmdOK(0).Enabled = False
        _cmdOK(1).Enabled = False

    End Sub

    Private Sub cmdSan_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSan.Click
        Dim o As New FolderBrowserDialog ' 部品を動的に生成するらしい。
        Dim tmp As Exception

        o.Description = "着信番号読込フォルダの指定"
        o.RootFolder = Environment.SpecialFolder.Desktop
        ' An exception from assigning the stored path is ignored, and the dialog opens at its
        ' default location instead.
        Try
            o.SelectedPath = txtDir.Text
        Catch tmp
        End Try

        o.ShowNewFolderButton = True

        If o.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            txtDir.Text = o.SelectedPath
        End If

    End Sub

    ''' <summary>
    ''' Tag 0 saves and closes the form, while tag 1 saves and keeps it open.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmdOK_0.Click, _cmdOK_1.Click
        Dim Index As Short = CShort(CType(eventSender, Button).Tag)
        Dim strKiki As String = "0"
        Dim strUse As String

        If _optKiki(0).Checked Then
            strKiki = "0"
        ElseIf _optKiki(1).Checked Then
            strKiki = "1"
        End If

        If _optCti(1).Checked Then
            strUse = "1"
        ElseIf _optCti(2).Checked Then
            strUse = "2"
        Else
            strUse = "0"
        End If


        ' The registry holds the values for the next load, and CtiData gives them to the rest of
        ' the program at once.
        SaveSetting("Deli_taro", "CTI", "KIKI", strKiki)
        SaveSetting("Deli_taro", "CTI", "USE", strUse)
        ' PORT is stored 1-based: SelectedIndex 2 is saved as "3".
        SaveSetting("Deli_taro", "CTI", "PORT", CStr(cboPort.SelectedIndex + 1))
        SaveSetting("Deli_taro", "CTI", "PATH", txtDir.Text)

        CtiData.KIKI = strKiki
        CtiData.Use = strUse
        CtiData.Port = CStr(cboPort.SelectedIndex + 1)
        CtiData.Path = txtDir.Text

        ' Disabling _cmdOK(1) clears the unsaved-changes flag that FormClosing checks, so the
        ' Close below does not prompt again.
        _cmdOK(1).Enabled = False
        If Index = 0 Then Close()

    End Sub

    ''' <summary>
    ''' CheckedChanged fires for both the button being unchecked and the one being checked, so the
    ''' If limits the work to the newly checked one.
    ''' </summary>
    Private Sub optCti_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optCti_0.CheckedChanged, _optCti_1.CheckedChanged, _optCti_2.CheckedChanged
        Dim Index As Short = CShort(CType(eventSender, RadioButton).Tag)
        If _optCti(Index).Checked Then
            _cmdOK(0).Enabled = True
            _cmdOK(1).Enabled = True

            Frame_View()

            ' Only USE mode 1 lets the user choose between the two KIKI options.
            If _optCti(1).Checked Then
                _optKiki(0).Enabled = True
                _optKiki(1).Enabled = True
            Else
                _optKiki(0).Enabled = False
                _optKiki(1).Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Frame1 belongs to mode 1 and Frame2 to mode 2; mode 0 shows neither.
    ''' </summary>
    Private Sub Frame_View()
        If _optCti(1).Checked Then
            Frame1.Visible = True
            Frame2.Visible = False
        ElseIf _optCti(2).Checked Then
            Frame1.Visible = False
            Frame2.Visible = True
        Else
            Frame1.Visible = False
            Frame2.Visible = False
        End If
    End Sub

    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        System.Windows.Forms.Help.ShowHelp(Me, HelpProv.HelpNamespace, HelpNavigator.Topic, "200_80_cti.htm")
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        'KeyEventPreviewのプロパティをtrueにしている場合、
        'キーダウンの「ESC」でここに来るので、変更されていれば確認をする。
        Close()
    End Sub
    ''' <summary>
    ''' _cmdOK(1).Enabled acts as the dirty flag. Yes runs the OK path with tag 0, which saves,
    ''' clears the flag and closes. No disposes the form without saving. Cancel sets e.Cancel and
    ''' keeps the form open.
    ''' </summary>
    Private Sub frmDispSet_FormClosing(ByVal eventSender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim UnloadMode As System.Windows.Forms.CloseReason = e.CloseReason

        Dim answer As Short
        If _cmdOK(1).Enabled Then
            answer = MsgBox("CTI設定が変更されています。保存しますか？", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNoCancel Or MsgBoxStyle.DefaultButton1, "保存確認")
            If answer = MsgBoxResult.Yes Then
                Call cmdOK_Click(_cmdOK(0), New System.EventArgs())
                Me.Close()
            ElseIf answer = MsgBoxResult.No Then
                Me.Dispose()
            Else
                e.Cancel = True
            End If
        End If

    End Sub

    Private Sub optKiki_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optKiki_0.CheckedChanged, _optKiki_1.CheckedChanged
        _cmdOK(0).Enabled = True
        _cmdOK(1).Enabled = True
    End Sub

    ''' <summary>
    ''' Stopping the timer ends the wait loops in Send_Receive and Aroha_Receive, so Interval acts
    ''' as their timeout.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
    End Sub

    Private Sub txtDir_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDir.TextChanged
        _cmdOK(0).Enabled = True
        _cmdOK(1).Enabled = True
    End Sub

    Private Sub cboPort_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboPort.SelectedIndexChanged
        _cmdOK(0).Enabled = True
        _cmdOK(1).Enabled = True
    End Sub

    Private Sub cmdTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdTest.Click
        ' The KIKI 0 device gets CtiData.AT plus a newline; the other device is queried with
        ' Aroha_Receive.
        If _optKiki_0.Checked Then
            txtTest.Text = Send_Receive(CtiData.AT & vbNewLine)
        Else
            txtTest.Text = Aroha_Receive(1)
        End If

    End Sub

    ''' <summary>
    ''' Opens the port at 38400 8N1, sends pstrOUT, then reads lines for up to 5 seconds. It returns
    ''' the number from the "RECEIVE CALLING PARTY" line, a status text, or Nothing after a port
    ''' error.
    ''' </summary>
    Private Function Send_Receive(ByVal pstrOUT As String) As String
        Dim bytOUT() As Byte
        Dim strIN As String = Nothing
        Dim strDummy() As String
        Dim Itemp As Short
        Dim ByteCall As String = Nothing
        Dim strData() As String
        Dim Code As String = "OT"
        Dim PlaceInf As String
        Dim ReceiveTRUE As String
        ReceiveTRUE = "OK" & vbNewLine
        ' Only this second assignment takes effect, so reading stops once "USER" appears in the
        ' received text.
        ReceiveTRUE = "USER"

        '↓ポート設定
        With SerialPort1
            ' An already-open SerialPort1 is reported as busy, and the function returns Nothing
            ' without sending.
            If .IsOpen = False Then
                .PortName = CType(cboPort.Items(cboPort.SelectedIndex), String)
                .BaudRate = 38400
                .Parity = Parity.None
                .DataBits = 8
                .StopBits = StopBits.One
                .RtsEnable = True
                .ReadTimeout = 1500 '1.5秒
                Try
                    .Open()
                Catch osen As Exception
                    MsgBox("通信できません。" & vbCrLf & osen.Message, MsgBoxStyle.Exclamation, "通信不能")
                    PlaceInf = Nothing
                    GoTo Close_Exit
                End Try
                ' Clearing the input buffer keeps bytes from earlier traffic out of the reply
                ' parsed below.
                .DiscardInBuffer()
            Else
                MsgBox("他のプログラムが指定ポートを使用しています。", MsgBoxStyle.Exclamation, "通信不能")
                PlaceInf = Nothing
                GoTo Close_Exit
            End If
        End With
        bytOUT = System.Text.Encoding.ASCII.GetBytes(pstrOUT)

        SerialPort1.Write(bytOUT, 0, bytOUT.GetLength(0))
        ' DoEvents keeps the UI painting while the output buffer drains.
        Do While SerialPort1.BytesToWrite > 0
            'ぐるぐる待つ
            My.Application.DoEvents()
        Loop

        Timer1.Interval = 5000
        Timer1.Enabled = True

        ' The form is disabled while DoEvents runs, so the user cannot start another test or close
        ' it mid-exchange; Close_Exit re-enables it.
        Me.Enabled = False
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        Do While Timer1.Enabled
            Application.DoEvents()

            If SerialPort1.BytesToRead > 0 Then
                Try
                    ' ReadLine waits up to ReadTimeout (1.5 s) for a newline; a timeout aborts the
                    ' whole test.
                    strIN = strIN & SerialPort1.ReadLine
                Catch toe As TimeoutException
                    MsgBox("通信できません。" & vbCrLf & toe.Message, MsgBoxStyle.Exclamation, "通信不能")
                    PlaceInf = Nothing
                    GoTo Close_Exit
                End Try

                If InStr(strIN, ReceiveTRUE) > 0 Then
                    Exit Do
                End If
            End If
        Loop
        '↑モデム結果文字列受信
        '→NTTからの返送データが "RECEIVE CALLING PARTY　= 0312345678" の
        '　場合と "BUFFER EMPTY" の場合がある。
        If Len(strIN) > 0 And InStr(strIN, "RECEIVE CALLING PARTY") = 0 Then
            strIN = Nothing
            SerialPort1.DiscardInBuffer()
        End If
        Console.WriteLine(strIN)

        If strIN = "" Then
            PlaceInf = "通信できません"
        Else
            ' The loop stops one element short of the last, so text after the final CR is not
            ' scanned. For the lines "RECEIVE CALLING PARTY = 0312345678" and "USER", only the
            ' first is checked; splitting it on "= " gives "0312345678".
            strDummy = Split(strIN, vbCr)
            For Itemp = 0 To UBound(strDummy) - 1
                If InStr(strDummy(Itemp), "RECEIVE CALLING PARTY") > 0 Then
                    '取得した着信電話番号
                    strData = Split(strDummy(Itemp), "= ")
                    ' The pattern matches any text containing four consecutive digits. "BUFFER
                    ' EMPTY" maps to the no-caller-ID text, and any other value maps to "不明".
                    If strData(1) Like "*####*" Then
                        PlaceInf = strData(1)

                    ElseIf strData(1) = "BUFFER EMPTY" Then
                        PlaceInf = "番号非通知"
                    Else
                        PlaceInf = "不明"
                    End If
                    Exit For
                End If
            Next Itemp
        End If

' Both the error jumps and the normal path end here, so the port is closed and the cursor and form
' are restored in every case.
Close_Exit:
        If Not SerialPort1 Is Nothing Then SerialPort1.Close()

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Me.Enabled = True
        Return PlaceInf

    End Function

    ''' <summary>
    ''' Tries up to 3 times at 9600 7E1: it opens the port, sends STX "M01" ETX, and collects input
    ''' for up to 1.5 seconds or until an ETX arrives. It stops at the first attempt that returns
    ''' any data, then reads the number from fixed positions in the reply.
    ''' </summary>
    Public Function Aroha_Receive(ByVal pintMemory As Short) As String

        Dim strIN As String
        Dim strCode As String
        Dim ByteCall As String = Nothing
        Dim bytes() As Byte
        Dim PlaceInf As String
        Dim Itemp As Integer
        strIN = Nothing


        '↓ポート設定

        For Itemp = 1 To 3
            With SerialPort1
                If .IsOpen = False Then
                    .PortName = CType(cboPort.Items(cboPort.SelectedIndex), String)
                    .BaudRate = 9600
                    .Parity = Parity.Even
                    .DataBits = 7
                    .StopBits = StopBits.One
                    .RtsEnable = True
                    .ReadTimeout = 1500 '1.5秒
                    Try
                        .Open()
                        .Close()
                        .Open()
                    Catch osen As Exception
                        MsgBox("通信できません(1)。" & vbCrLf & osen.Message, MsgBoxStyle.Exclamation, "通信不能")
                        PlaceInf = Nothing
                        GoTo Close_Exit
                    End Try
                Else
                    MsgBox("他のプログラムが指定ポートを使用しています。", MsgBoxStyle.Exclamation, "通信不能")
                    PlaceInf = Nothing
                    GoTo Close_Exit
                End If
            End With
            Me.Enabled = False
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            bytes = System.Text.Encoding.ASCII.GetBytes(Chr(&H2) & "M01" & Chr(&H3))

            SerialPort1.Write(bytes, 0, bytes.GetLength(0))

            Do While SerialPort1.BytesToWrite > 0
                'ぐるぐる待つ
                My.Application.DoEvents()
            Loop

            Timer1.Interval = 1500
            Timer1.Enabled = True
            Do While Timer1.Enabled
                Application.DoEvents()
                ' This tests the threshold setting, not the count of bytes waiting, so while it is
                ' positive ReadExisting runs on every pass and returns whatever has arrived,
                ' possibly nothing.
                If SerialPort1.ReceivedBytesThreshold > 0 Then
                    Try
                        strIN = strIN & SerialPort1.ReadExisting()
                    Catch toe As TimeoutException
                        MsgBox("通信できません(2)。", MsgBoxStyle.Exclamation, "通信不能")
                        PlaceInf = Nothing
                        GoTo Close_Exit
                    End Try
                    If InStr(strIN, Chr(&H3)) > 0 Then
                        Exit Do
                    End If
                End If
            Loop

            ' Comparing a string with Nothing treats "" as Nothing, so any non-empty input ends
            ' the retries, even without an ETX.
            If strIN <> Nothing Then
                Exit For
            Else
                SerialPort1.Close()
            End If
            System.Console.Write(Itemp)
        Next

        ' All three attempts returned nothing.
        If strIN = Nothing Then
            MsgBox("通信できません(3)。", MsgBoxStyle.Exclamation, "通信不能")
            PlaceInf = Nothing
            GoTo Close_Exit
        End If

        ' Mid is 1-based and character 1 is skipped. Nine 9s at positions 2-10 mean no history;
        ' otherwise positions 11-30 are trimmed. For example, a reply with ten characters before
        ' "0312345678" yields "0312345678".
        If Mid(strIN, 2, 9) = "999999999" Then
            PlaceInf = "着信履歴がありません"
        Else
            PlaceInf = Trim(Mid(strIN, 11, 20))
        End If

        ' A bare "O", "C", "P" or "S" maps to the no-caller-ID text, and a blank field maps to the
        ' NDA communication error.
        Select Case PlaceInf
            Case "O", "C", "P", "S"
                PlaceInf = "番号非通知"
            Case ""
                PlaceInf = "NDAと通信できません"
        End Select

' Every exit path closes the port and restores the cursor and form; error paths return Nothing.
Close_Exit:
        If Not SerialPort1 Is Nothing Then SerialPort1.Close()

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Me.Enabled = True
        Return PlaceInf

    End Function

End Class
