' Links the main MDI window to an external register and opens the child screens from its menu and
' buttons. Regi_Open reads REGITYPE from the Deli_taro registry key. A value of "2" runs
' Regi_Open_RP, "0" sends nothing, and any other value sends the stored message over SerialPort1.
' Each serial send opens the port, writes, waits for the buffer to drain and closes the port
' again. Most handlers make a default form instance a maximized MDI child, and some first query
' the shared sqlCom/pRS to see whether data exists. FormClosed releases the POS display m_Display.
Imports Microsoft.PointOfService
Imports System.IO.Ports

Partial Friend Class frmMDI
    Inherits System.Windows.Forms.Form

    Public Sub Regi_Open()
        Dim bytBuffer() As Byte
        Dim strFile As String, strREGI As String, strREGI_P As String, strREGI_S As String, strREGI_M As String
        Dim strREGITYPE As String

        ''▽ レジ連動タイプ
        '0       レジ連動なし
        '1       DPレジ
        '2       ラスターレジ

        ''▽ DPレジ設定
        'REGI    お買い上げ合計
        'REGI_P  ポートナンバー
        'REGI_S  ボーレート
        'REGI_M  メッセージ

        strREGITYPE = GetSetting("Deli_taro", "RP", "REGITYPE", "0")

        ' REGITYPE defaults to "0" when the registry value is missing, so an unconfigured install
        ' takes the no-link path below.
        If strREGITYPE = "2" Then '■ラスターレジ
            Regi_Open_RP()
        Else
            strFile = Nothing
            strREGI = GetSetting("Deli_taro", "SET", "REGI", "")
            strREGI_P = GetSetting("Deli_taro", "SET", "REGI_P", "")
            strREGI_S = GetSetting("Deli_taro", "SET", "REGI_S", "")
            strREGI_M = GetSetting("Deli_taro", "SET", "REGI_M", "")

            ' Only "0" stops here, so "1" and any unexpected value such as "3" go on to the serial
            ' send.
            If strREGITYPE = "0" Then Exit Sub
            Call Regi_Open_Serial(strREGI_P, strREGI_S, strREGI_M)
        End If
    End Sub

    ''' <summary>
    ''' Sends the message to the register on the given COM port and speed (frmSettei's 開テスト
    ''' uses it with the values on its screen).
    ''' </summary>
    Public Sub Regi_Open_Serial(ByVal strREGI_P As String, ByVal strREGI_S As String, ByVal strREGI_M As String)
        Dim bytBuffer() As Byte
        Dim strFile As String = Nothing
        ' In VB a string compared with = to Nothing is also true when it is empty, so the ""
        ' defaults of unset registry values lead to this error box.
        If strREGI_P = Nothing Or strREGI_S = Nothing Or strREGI_M = Nothing Then
            MsgBox("レジ連動の設定エラーです。" & vbCrLf & Err.Description & vbCrLf & strFile, MsgBoxStyle.Exclamation, "通信不能") : Exit Sub
        End If

        With SerialPort1
            ' An already open port is reported as busy and nothing is sent. Each send closes the
            ' port at its end, so a normal call finds it closed.
            If Not .IsOpen Then
                'シリアルポート情報
                .PortName = "COM" & strREGI_P   'ポート番号ここ数字
                ' CInt runs outside the Try, so a non-numeric speed raises its exception to the
                ' caller instead of showing a message. "9600" gives 9600.
                .BaudRate = CInt(strREGI_S)          'ボーレート
                .Parity = Parity.None                  'パリティ
                .DataBits = 8                   'データビット
                .StopBits = StopBits.One               'ストップビット

                'シリアルポートオープン
                Try
                    .Open()
                    ' Drops any bytes still queued from before, so only this message goes out.
                    .DiscardOutBuffer()   '送信バッファをクリア
                Catch ex As Exception     'シリアルポートオープン例外
                    MsgBox("通信できません。" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "通信不能")
                    Exit Sub
                End Try
            Else
                MsgBox("他のプログラムが指定ポートを使用しています。", MsgBoxStyle.Exclamation, "通信不能")
                Exit Sub
            End If
        End With

        'シリアルポート送信
        bytBuffer = System.Text.Encoding.ASCII.GetBytes(strREGI_M)
        ' Encoding.ASCII replaces each non-ASCII character with '?', so a Japanese message arrives
        ' as question marks.
        SerialPort1.Write(bytBuffer, 0, bytBuffer.GetLength(0))

        'バッファの内容がすべて送信されるまで
        Do While (SerialPort1.BytesToWrite > 0)
            ' Pumps UI messages until the driver has taken every byte, so Close below does not cut
            ' the message short. Other event handlers can run during this wait.
            My.Application.DoEvents()
        Loop

        'シリアルポートクローズ
        If Not SerialPort1 Is Nothing Then
            ' Closing after every message leaves the port closed, which the next call needs to get
            ' past the busy check.
            SerialPort1.Close()
        End If
    End Sub

    ''' <summary>
    ''' Pattern shared by the MDI-child handlers: enable btnClose, attach the default instance to
    ''' this window, maximize it, then Show and Activate. Activate brings the form forward if it was
    ''' already open.
    ''' </summary>
    Private Sub mnuMainMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMainMain.Click, btnMenu01.Click, btnTopIcon0.Click
        btnClose.Enabled = True
        frmTop.MdiParent = Me
        frmTop.WindowState = FormWindowState.Maximized
        frmTop.Show()
        frmTop.Activate()
    End Sub

    Private Sub mnuRegiInOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegiInOut.Click, Button6.Click
        btnClose.Enabled = True
        frmOut.MdiParent = Me
        frmOut.WindowState = FormWindowState.Maximized
        frmOut.Show()
        frmOut.Activate()
    End Sub

    Private Sub mnuRegiInSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegiInSet.Click, Button8.Click
        ' Setting screens open as modal dialogs rather than MDI children, so btnClose is left as
        ' it is.
        frmOutInSet.ShowDialog()
    End Sub

    Private Sub mnuRegiOutSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegiOutSet.Click, Button9.Click
        frmOutSet.ShowDialog()
    End Sub

    Private Sub mnuRegiTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegiTotal.Click, Button7.Click
        btnClose.Enabled = True
        frmOutTotal.MdiParent = Me
        frmOutTotal.WindowState = FormWindowState.Maximized
        frmOutTotal.Show()
        frmOutTotal.Activate()
    End Sub

    Private Sub mnuDataOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDataOut.Click
        ' The flag is checked again after the login dialog, so the export dialog opens only if the
        ' dialog left blnRootLogin True.
        If blnRootLogin = False Then
            frmLogin.ShowDialog()
            If blnRootLogin = False Then Exit Sub
        End If
        frmDataOut.ShowDialog()
    End Sub

    Private Sub mnuCustChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCustChart.Click, btnMenu13.Click
        '顧客ランキンググラフ
        strSQL = "SELECT ID from Cust"
        ' Checks only whether Cust has any row before opening the chart, using the shared sqlCom
        ' and pRS.
        sqlCom.CommandText = strSQL
        Try
            pRS = sqlCom.ExecuteReader
            If Not pRS.HasRows Then
                pRS.Close()
                MsgBox("顧客データが登録されていないため、表示できません。", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Catch ex As Exception
            ' StackFrame(1) names the method that called this handler, not the handler. After a
            ' database error the code falls through and still opens the chart.
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
        Finally
            ' Runs on every path, including the early Exit Sub, so on an empty table pRS is closed
            ' a second time.
            pRS.Close()
        End Try

        btnClose.Enabled = True
        frmChCust.MdiParent = Me
        frmChCust.WindowState = FormWindowState.Maximized
        frmChCust.Show()
        frmChCust.Activate()
    End Sub

    Private Sub mnuCustDM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCustDM.Click, btnMenu14.Click
        '宛名印刷
        strSQL = "SELECT ID from Cust"
        sqlCom.CommandText = strSQL
        Try
            pRS = sqlCom.ExecuteReader
            If Not pRS.HasRows Then
                pRS.Close()
                MsgBox("顧客データが存在しないため、表示できません。", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Catch ex As Exception
            ' Same check as the customer chart. A query error is reported and the address form
            ' still opens.
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
        Finally
            pRS.Close()
        End Try

        btnClose.Enabled = True
        frmDM.MdiParent = Me
        frmDM.WindowState = FormWindowState.Maximized
        frmDM.Show()
        frmDM.Activate()
    End Sub

    Private Sub mnuSalesSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSalesSearch.Click, Button2.Click
        btnClose.Enabled = True
        frmSalesView.MdiParent = Me
        frmSalesView.WindowState = FormWindowState.Maximized
        frmSalesView.Show()
        frmSalesView.Activate()
    End Sub

    Private Sub mnuSalesChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSalesChart.Click, Button3.Click
        btnClose.Enabled = True
        frmChSales.MdiParent = Me
        frmChSales.WindowState = FormWindowState.Maximized
        frmChSales.Show()
        frmChSales.Activate()
    End Sub

    Private Sub mnuSalesRank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSalesRank.Click, Button4.Click
        '売上データの存在チェック
        strSQL = "SELECT COUNT(Day) from Sales"
        sqlCom.CommandText = strSQL
        Try
            pRS = sqlCom.ExecuteReader
            If pRS.HasRows Then
                While pRS.Read
                    If pRS(0) = 0 Then
                        pRS.Close()
                        MsgBox("売上データが存在しないため、表示できません。", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                End While
            End If
        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
        Finally
            pRS.Close()
        End Try

        'ランクの設定がない場合は表示しない
        If RankData.YN = 0 Then MsgBox("顧客ランクが未設定のため、表示できません。", MsgBoxStyle.Exclamation) : Exit Sub

        btnClose.Enabled = True
        frmChRank.MdiParent = Me
        frmChRank.WindowState = FormWindowState.Maximized
        frmChRank.Show()
        frmChRank.Activate()
    End Sub

    Private Sub mnuCustRank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCustRank.Click, btnMenu15.Click
        frmCustRank.ShowDialog()
    End Sub

    Private Sub mnuSalesKake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSalesKake.Click, Button5.Click
        btnClose.Enabled = True
        frmKake.MdiParent = Me
        frmKake.WindowState = FormWindowState.Maximized
        frmKake.Show()
        frmKake.Activate()
    End Sub

    Private Sub mnuLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLogin.Click
        ' Acts as a toggle: logging out is immediate, logging in goes through frmLogin. Either way
        ' the menu text is refreshed from RootLogin().
        If blnRootLogin = True Then
            blnRootLogin = False
            MsgBox("ログアウトしました。", MsgBoxStyle.Information)
        Else
            'ログインフォームを表示
            frmLogin.ShowDialog()
        End If
        mnuLogin.Text = RootLogin()
    End Sub

    Public Sub Regi_Open_RP()
        ' frmCD is shown and closed at once, so the register work is whatever that form does while
        ' it loads and closes. The wait cursor covers that time.
        Cursor.Current = Cursors.WaitCursor
        frmCD.Show()
        frmCD.Close()
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmTop.Re_View()

    End Sub

    Private Sub frmMDI_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' m_Display is set only when a display was opened, so Nothing means there is no device to
        ' release.
        If m_Display Is Nothing Then
            Return
        End If
        Try
            ' Disables the device before releasing it. A PosControlException is ignored, and the
            ' Finally still closes the device.
            m_Display.DeviceEnabled = False
            m_Display.Release()
        Catch ex As PosControlException
            '' 何もしない
        Finally
            m_Display.Close()
        End Try

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Switches the session to master so the deli database is not in use while RESTORE replaces
        ' it.
        strSQL = "use master"
        sqlCom.CommandText = strSQL
        pRS = sqlCom.ExecuteReader
        pRS.Close()

        ' Doubling single quotes keeps the path a valid SQL literal. FILE = 1 takes the first
        ' backup set in the file, and STATS = 1 reports progress every percent.
        strSQL = "RESTORE DATABASE deli FROM DISK = '" & Replace(pstrDataPath & "\backup\dbbackup.bkf", "'", "''") & "' WITH FILE = 1,  NOUNLOAD, REPLACE , STATS = 1"
        sqlCom.CommandText = strSQL
        sqlCom.ExecuteNonQuery()

    End Sub

    Private Sub mnuZipDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuZipDB.Click
        frmZipDB.ShowDialog()
    End Sub

    Private Sub Button1_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Shows the current CurrentID value in a message box.
        MsgBox(CurrentID)
    End Sub
End Class
