' Builds one day's sales file for this shop, uploads it to an FTP server and logs the outcome. On
' load, the form reads the shop name, its password and the shop number from the stored settings.
' The send button then queries Sales joined to Cust for the picked delivery date and writes each
' row to a local .dat file. It uploads that file under the same name, logging in with the shop
' name and password. Success and failure both end by appending the status text to a monthly log
' and pruning old logs.
Option Strict Off
Option Explicit On

Imports System.Net

Friend Class frmDataOut
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set in frmDataOut_Load and used as the FTP user name and in the window title.
    ''' </summary>
    Private strYago As String           '屋号
    Private strYagoPass As String       '屋号パスワード
    ''' <summary>
    ''' Names both the local data file and the remote file, so each shop uploads to its own file.
    ''' </summary>
    Private strShopNo As String        '店舗番号

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

#Region "売上データ送信"
    Private Sub cmdSend_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSend.Click
        Dim strUploadFile As String         '送信するファイルのパス
        Dim strDirectoryInfo As String      '格納するサーバのディレクトリ
        Dim sqlStr As String

        Dim strLogText As String    '書き込む文字列
        Dim strLogFile As String    'ログファイルのパス
        Dim strLogFileDelete As String    'ログファイルのパス


        lblStatus.Text = lblStatus.Text & vbCrLf & "・送信データ作成完了"
        Call PrcMousePointer(True)
        ' Only the date part of the picker is used, so every delivery that ended on that calendar
        ' day matches.
        Dim year As Short = DateAndTime.Year(DTPicker1.Value)       '年
        Dim month As Short = DateAndTime.Month(DTPicker1.Value)     '月
        Dim day As Short = DateAndTime.Day(DTPicker1.Value)         '日

        '売上データを取得してアップロード用データファイルを作成する
        Dim strWhere As String = "  (YEAR(DeliEndTime) =" & year & ")" & _
                                    "and(MONTH(DeliEndTime) =" & month & ")" & _
                                    "and(DAY(DeliEndTime) =" & day & ")"

        ' The inner join leaves out any sale whose ID has no Cust row.
        sqlStr = "select Sales.Day ,Sales.SKey  ,Sales.Goods ,Sales.Num ,Sales.Money ,Sales.WariPo ,Sales.Wari,Sales.DeliEndTime , Cust.tel1 , Sales.kake , Cust.FirstDay " & _
                 "from Sales INNER JOIN Cust ON Sales.ID = Cust.ID " & _
                 "where " & strWhere & _
                 " ORDER BY Day,Skey"

        sqlCom.CommandText = sqlStr
        ' FreeFile returns an unused file number for the FileOpen/WriteLine/FileClose calls.
        Dim FileNo As Short = FreeFile()
        strUploadFile = pstrDataPath & "\data\" & strShopNo & "_data.dat"
        Try '売上データ
            pRS = sqlCom.ExecuteReader      '出荷実績データを取得
            ' Rewritten on every send, so a day without sales sends an empty file.
            FileOpen(FileNo, strUploadFile, OpenMode.Output)

            If pRS.HasRows = True Then  'データがある場合

                Do While pRS.Read = True
                    ' Each row gets three flag columns: "1" when tel1 is "000", "1" when kake is
                    ' true, and "1" when the customer's FirstDay formatted as yyyyMMdd equals the
                    ' sale's Day column.
                    WriteLine(FileNo, pRS(0), pRS(1), pRS(2), pRS(3), pRS(4), pRS(5), pRS(6), _
                              Replace(pRS(7), "#", Chr(34)), _
                              IIf(pRS(8) = "000", "1", "0"), _
                              IIf(pRS(9), "1", "0"), _
                              IIf(Format(pRS(10), "yyyyMMdd") = pRS(0), "1", "0"))
                Loop

            End If
            FileClose(FileNo)

        Catch ex As Exception 'データベース処理中のエラー
            ' StackFrame(1) adds the name of the method one frame up to the logged message.
            DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
            lblStatus.Text = lblStatus.Text & vbCrLf & ex.Message
            GoTo Send_Error
        Finally
            pRS.Close()                 'RS破棄
        End Try

        strDirectoryInfo = "deli-taro/data/" & strShopNo & "_data.dat" '保存先のサーバディレクトリ

        lblStatus.Text = lblStatus.Text & vbCrLf & "・サーバーに接続中..."

        Dim req As FtpWebRequest
        Dim ftpUri As Uri = New Uri("ftp://ftp.example/" & strDirectoryInfo)
        req = CType(WebRequest.Create(ftpUri), FtpWebRequest)
        req.Credentials = New System.Net.NetworkCredential(strYago, strYagoPass) 'FTPサーバのログインユーザID及びパスワードの指定
        ' KeepAlive False closes the control connection after this single upload, and UseBinary
        ' sends the file's bytes unchanged.
        req.KeepAlive = False
        req.UseBinary = True
        req.UsePassive = True
        req.Method = System.Net.WebRequestMethods.Ftp.UploadFile 'アップロード(書き込み)

        Try
            Using ftpStream As System.IO.Stream = req.GetRequestStream()
                Using fs As New System.IO.FileStream( _
                    strUploadFile, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                    Dim buffer(1023) As Byte

                    lblStatus.Text = lblStatus.Text & vbCrLf & "・データ送信中..."

                    Dim read As Integer
                    ' Copies the file in 1024-byte chunks until Read returns 0 at end of file.
                    While True
                        read = fs.Read(buffer, 0, buffer.Length)
                        If read = 0 Then
                            Exit While
                        End If
                        ftpStream.Write(buffer, 0, read)
                    End While

                    fs.Close()
                    ftpStream.Close()
                End Using
            End Using
        Catch ex As Exception
            lblStatus.Text = lblStatus.Text & vbCrLf & ex.Message
            GoTo Send_Error
        End Try

        Call PrcMousePointer(False)
        lblStatus.Text = lblStatus.Text & vbCrLf & "・データ送信成功！"
        MsgBox("データ送信が完了しました。", MsgBoxStyle.Information, "送信完了")
        ' Jumps past the failure message so that both outcomes share the log code below.
        GoTo Log_Write
' Reached only by GoTo from the data file's or the upload's Catch.
Send_Error:
        MsgBox("データ送信に失敗しました。", MsgBoxStyle.Exclamation, "送信失敗")
' The cursor is reset here as well because the error path jumps in without passing the success
' branch.
Log_Write:
        '----------------------------------------------------------------------------
        '------------------------------ログ書き込み---------------------------------
        '----------------------------------------------------------------------------
        Call PrcMousePointer(False)

        Try
            '書き込む文字列の生成を行います。
            strLogText = Format(Now, "General Date") & "-------------------------------------" & vbCrLf & lblStatus.Text & vbCrLf

            ' There is one log file per month, named yyyy_MM.log, and new text is appended to it.
            strLogFile = pstrDataPath & "\data\log\ftp\" & Format(Now, "yyyy_MM") & ".log"  'ファイル指定
            ' A new install has no log folder yet, and StreamWriter makes none.
            System.IO.Directory.CreateDirectory(pstrDataPath & "\data\log\ftp")
            '書き込みの準備を行います。（パス、追記の指定）
            Dim objStream = New System.IO.StreamWriter(strLogFile, True, System.Text.Encoding.GetEncoding("shift_jis"))
            objStream.Write(strLogText)
            objStream.Close()

            '2年以前のログを消す
            strLogFileDelete = Dir(pstrDataPath & "\data\log\ftp\", FileAttribute.Normal)

            Do Until strLogFileDelete = ""
                ' With Option Strict Off, the four-character year prefix is compared as a number.
                ' In year Y, files named with year Y-2 or earlier are deleted, while Y-1 files are
                ' kept.
                If Strings.Left(strLogFileDelete, 4) <= Format(Now, "yyyy") - 2 Then
                    Kill(pstrDataPath & "\data\log\ftp\" & strLogFileDelete)
                End If
                ' Dir with no arguments returns the next match from the listing started above, and
                ' "" once the listing is done.
                strLogFileDelete = Dir()
            Loop
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        '----------------------------------------------------------------------------
    End Sub
#End Region

#Region "マウスポインタの制御"
    ''' <summary>
    ''' Disabling the form blocks a second click on send while an upload runs.
    ''' </summary>
    Private Sub PrcMousePointer(ByVal booBusy As Boolean)
        If booBusy = True Then
            Me.Enabled = False
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Else
            Me.Enabled = True
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End If
    End Sub
#End Region

    Private Sub frmDataOut_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' GetSetting falls back to the given default when no value has been saved.
        strYago = GetSetting("Deli_taro", "SERVER", "YAGO", "guest")
        strYagoPass = GetSetting("Deli_taro", "SERVER", "YAGOPASS", "1234")
        strShopNo = GetSetting("Deli_taro", "SERVER", "SHOPNO", "1")

        Me.Text = "売上データ送信 [ 屋号：" & strYago & "  店舗番号：" & strShopNo & " ]"

        ' Defaults the picker to today, so an immediate send uploads today's sales.
        DTPicker1.Value = Date.Parse(Now)
    End Sub
End Class
