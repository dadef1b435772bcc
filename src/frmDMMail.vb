' Lets the user reuse the subject and body of an earlier mail campaign, then queues one message
' per address from the recipient query held on frmDM, plus a copy to the shop address, and sends
' the queue to the configured SMTP server. Every handler runs its query through the shared sqlCom
' command and pRS reader and closes the reader in Finally, so the next query can open a new one.
' After sending, the queue folder is emptied and the user may record the run in the history form.
Option Strict Off
Option Explicit On

Friend Class frmDMMail
	Inherits System.Windows.Forms.Form

	Private Sub cboSan_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboSan.SelectedIndexChanged
		Dim cbomei() As String
		Dim DM As Integer
		Dim strItem As String = cboSan.Items(cboSan.SelectedIndex)
		Dim sql As String
		
		If strItem <> vbNullString Then
			' Items are built in Load as "DMID：date subject", so splitting on the full-width colon
			' and taking part 0 gives the DMID, e.g. "12：..." yields 12.
			cbomei = Split(strItem, "：")
			DM = cbomei(0)
			sql = "select Ken,Hon from DM where DMID = " & DM
			sqlCom.CommandText = sql
			Try
				pRS = sqlCom.ExecuteReader
				
				If pRS.HasRows = True Then
					' If more than one row came back, only the last one read stays in the text
					' boxes.
					While (pRS.Read())
						' A DBNull column becomes an empty string so the text box is cleared
						' rather than failing.
						txtKen.Text = IIf(IsDBNull(pRS.Item(0)) = True, vbNullString, pRS.Item(0))
						txtHon.Text = IIf(IsDBNull(pRS.Item(1)) = True, vbNullString, pRS.Item(1))
					End While
				End If
			Catch ex As Exception
				DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
			Finally
				pRS.Close()
			End Try
		End If
		
	End Sub

	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub

	Private Sub cmdGo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGo.Click
		Dim strMsg As String

		Dim strQue As String ' キューディレクトリのパス
		Dim strTo As String
		Dim strFrom As String
		Dim strSubject As String
		Dim strMessage As String

		Dim oSend As Object ' Mailオブジェクト
		Dim varRetVal As Object ' DLL実行結果
		Dim Btai As String
		Dim Port As String
		Dim strSmtpServer As String ' SMTPサーバー名

		Dim strErr As String

		Dim strID As String
		Dim strPass As String
		Dim strNin As String
		'960803 追加
		If txtKen.Text = vbNullString Then
			' Subject and body must both be non-empty before anything is queued or any setting is
			' read.
			MsgBox("件名を入力して下さい。", MsgBoxStyle.Exclamation)
			Return
		End If

		If txtHon.Text = vbNullString Then
			MsgBox("本文を入力して下さい。", MsgBoxStyle.Exclamation)
			Return
		End If
		'960803 追加

		If MsgBox(frmDM.lblNum.Text & " 名にメール送信を行ってもよろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
			Exit Sub
		End If
		
		Btai = Nothing

        strID = GetSetting("Deli_taro", "SMTP", "ID", "")
        strPass = frmDMSMTP.StoredPass()
        ' NIN 0, 1 and 2 map to CRAM-MD5, LOGIN and PLAIN; an unset value defaults to 0, and any
        ' other value leaves Btai as Nothing.
        strNin = GetSetting("Deli_taro", "SMTP", "NIN", 0)
        If strNin = "0" Then
            Btai = "CRAM-MD5"
        ElseIf strNin = "1" Then
            Btai = "LOGIN"
        ElseIf strNin = "2" Then
            Btai = "PLAIN"
        End If

		'メール(オブジェクト)  生成
		oSend = CreateObject("basp21")

		strQue = pstrDataPath & "\data\mailque" ' キューフォルダ設定
		If GetSetting("Deli_taro", "SMTP", "SMTP", "") = vbNullString Then
			strFrom = "<" & ShopData.Mail & ">"
		Else
			' When an SMTP setting exists, the sender string carries tab-separated credentials and
			' the auth method after the address.
			strFrom = "<" & ShopData.Mail & ">" & vbTab & strID & ":" & strPass & vbTab & Btai
		End If
		strSubject = txtKen.Text ' 件名
		strMessage = txtHon.Text ' 本文

		'960802 追加
		strSQL = frmDM.lblSql.Text
		' The recipient query comes from frmDM's label; its first column is the address, and rows
		' with a NULL address are skipped.
		sqlCom.CommandText = strSQL
		Try
			pRS = sqlCom.ExecuteReader

			If pRS.HasRows = True Then
				While (pRS.Read())
					If Not IsDBNull(pRS.Item(0)) Then
						strTo = pRS.Item(0) '宛先

                        ' Each call places a message in the strQue folder; delivery happens later
                        ' in FlushMail.
                        strMsg = oSend.SendMail(strQue, strTo, strFrom, strSubject, strMessage, "")
                    End If
                End While
            End If
        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
        Finally
            pRS.Close()
        End Try
        '960802 追加
        strTo = ShopData.Mail
        ' The shop's own copy is queued even when the query failed or returned no rows.
        strMsg = oSend.SendMail(strQue, strTo, strFrom, strSubject, strMessage, "")

        lblMes.Text = ">DMをメール配信中..."

        Port = GetSetting("Deli_taro", "SMTP", "PORT", "25")
        ' With no PORT setting this gives the server name followed by ":25".
        strSmtpServer = GetSetting("Deli_taro", "SMTP", "SERVER", "") & ":" & Port
        ' キューフォルダを送信
        varRetVal = oSend.FlushMail(strSmtpServer, strQue, pstrDataPath & "\data\log\maillog.txt")
        ' 0 converts to False, so the form is re-enabled and the default cursor restored.
        PrcMousePointer(0) ' マウスポインタを元に戻す

        pgbState.Value = 0
        Try 'メール配信後、キューのメールを全て破棄する
            ' Dir returns each queued file name in turn and "" when none remain; an error here is
            ' ignored.
            strErr = Dir(strQue & "\", vbNormal)
            Do Until strErr = ""
                Kill(strQue & "\" & strErr)
                strErr = Dir()
            Loop
        Catch 'キューリングの結果が０件でもエラーにはしない
        End Try

        lblMes.Text = ">"
        ' A positive result is taken as the number of mails sent; otherwise the value is shown as
        ' the error.
        If varRetVal > 0 Then
            If MsgBox(varRetVal & "通のメール送信が完了しました。" & vbNewLine & vbNewLine & "DM発行履歴に保存しますか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                frmDMRireki.Tag = "Mail"
                frmDMRireki.ShowDialog()
            End If
        Else
            MsgBox("DMメール送信に失敗しました。" & vbNewLine & "ERROR:" & varRetVal, MsgBoxStyle.Exclamation, "送信失敗")
        End If
		
    End Sub
	
	Private Sub PrcMousePointer(ByVal booBusy As Boolean)
		
		' True disables the whole form and shows the wait cursor; False undoes both.
		If booBusy Then
			Me.Enabled = False
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		Else
			Me.Enabled = True
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
		End If
		
	End Sub

	Private Sub cmdSMTP_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdSMTP.Click
		frmDMSMTP.ShowDialog()
	End Sub

	Private Sub frmDMMail_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		Dim count As Integer
		' Only rows with Method = 1 are listed, newest first.
		strSQL = "select DMID,Date,Ken,Hon from DM where Method = 1 order by Date desc"
		sqlCom.CommandText = strSQL

		cboSan.Items.Clear()

		Try
			pRS = sqlCom.ExecuteReader
			If pRS.HasRows = True Then
				While (pRS.Read())
					count = count + 1
					cboSan.Items.Add(pRS.Item("DMID") & "：" & Format(pRS.Item("Date"), "yyyy/MM/dd HH:mm（dddd） ") & pRS.Item("Ken"))
					' The count is checked after each add, so at most 51 items reach the list.
					If count > 50 Then Exit While
				End While
			End If
		Catch ex As Exception
			DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
		Finally
			pRS.Close()
		End Try

    End Sub
End Class
