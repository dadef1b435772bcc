' Records a finished direct-mail run as one campaign row plus one link row per listed customer.
' Load fills the purpose list from past DM rows plus fixed defaults and copies the recipient count
' from frmDM, and Activated selects the second send method when Tag is "Mail". cmdGo reads frmDM's
' search controls to build a readable condition summary, inserts the DM row, reads back max(DMID),
' then inserts a DM_Cust row for each row of frmDM.dgvList. All database work goes through the
' shared sqlCom and pRS, and frmDM must still hold its search settings and result grid when the
' button is pressed.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmDMRireki
	Inherits System.Windows.Forms.Form
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub

    ''' <summary>
    ''' The header insert must succeed before anything else, because every DM_Cust row needs the
    ''' DMID that the header row produces.
    ''' </summary>
    Private Sub cmdGo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGo.Click
        Dim DMID As Integer

        '対象者文字列の生成
        Dim ptrConString As String = Nothing
        If frmDM._chkSyu_0.Checked = True Then
            ptrConString = "新規顧客、"
        End If
        If frmDM._chkSyu_1.Checked = True Then
            ptrConString = ptrConString + "リピート顧客、"
        End If
        ' Absolute rank letters are listed only under the first rank option. The second option
        ' lists rank movements instead, with ↑ before the letter for upward moves and ↓ after it
        ' for downward ones.
        If frmDM._optRank_0.Checked = True Then
            If frmDM._chkRank_0.Checked = True Then
                ptrConString = ptrConString + "Ｓ、"
            End If
            If frmDM._chkRank_1.Checked = True Then
                ptrConString = ptrConString + "Ａ、"
            End If
            If frmDM._chkRank_2.Checked = True Then
                ptrConString = ptrConString + "Ｂ、"
            End If
            If frmDM._chkRank_3.Checked = True Then
                ptrConString = ptrConString + "Ｃ、"
            End If
            If frmDM._chkRank_4.Checked = True Then
                ptrConString = ptrConString + "Ｄ、"
            End If
            If frmDM._chkRank_5.Checked = True Then
                ptrConString = ptrConString + "Ｚ、"
            End If
        End If
        If frmDM._optRank_1.Checked = True Then
            If frmDM._chkIDO_0.Checked = True Then
                ptrConString = ptrConString + "↑Ｓ、"
            End If
            If frmDM._chkIDO_1.Checked = True Then
                ptrConString = ptrConString + "↑Ａ、"
            End If
            If frmDM._chkIDO_2.Checked = True Then
                ptrConString = ptrConString + "↑Ｂ、"
            End If
            If frmDM._chkIDO_3.Checked = True Then
                ptrConString = ptrConString + "↑Ｃ、"
            End If
            If frmDM._chkIDO_4.Checked = True Then
                ptrConString = ptrConString + "↑Ｄ、"
            End If
            If frmDM._chkIDO_6.Checked = True Then
                ptrConString = ptrConString + "Ｓ↓、"
            End If
            If frmDM._chkIDO_7.Checked = True Then
                ptrConString = ptrConString + "Ａ↓、"
            End If
            If frmDM._chkIDO_8.Checked = True Then
                ptrConString = ptrConString + "Ｂ↓、"
            End If
            If frmDM._chkIDO_9.Checked = True Then
                ptrConString = ptrConString + "Ｃ↓、"
            End If
            If frmDM._chkIDO_10.Checked = True Then
                ptrConString = ptrConString + "Ｄ↓、"
            End If
        End If
        If frmDM._chkCon_0.Checked = True Then
            ' A combo index of 0 reads as 以降 and any other index as 以前. The date is written as
            ' yyyy/MM/dd.
            ptrConString = ptrConString + "初回利用日が" + VB.Format(frmDM.dtpFirst.Value, "yyyy/MM/dd") & VB.IIf(frmDM.cboFirst.SelectedIndex = 0, "以降", "以前") & "、"
        End If
        If frmDM._chkCon_1.Checked = True Then
            ptrConString = ptrConString + "最終利用日が" + VB.Format(frmDM.dtpLast.Value, "yyyy/MM/dd") & VB.IIf(frmDM.cboLast.SelectedIndex = 0, "以降", "以前") & "、"
        End If
        If frmDM._chkCon_2.Checked = True Then
            ' The count text is taken from cboKaisu by SelectedIndex, so a selection is required,
            ' because -1 makes Items.Item throw. For example, item 5 with cboNum at index 0 gives
            ' 利用回数が5回以上、.
            ptrConString = ptrConString + "利用回数が" & frmDM.cboKaisu.Items.Item(frmDM.cboKaisu.SelectedIndex) & "回" & VB.IIf(frmDM.cboNum.SelectedIndex = 0, "以上", "以下") & "、"
        End If
        If frmDM._optEtc_0.Checked = True Then
            ' On a String, <> Nothing compares against the empty string, so a blank ID adds
            ' nothing.
            If frmDM.txtID.Text <> Nothing Then
                ptrConString = ptrConString + "顧客ID：" + frmDM.txtID.Text + "、"
            End If
        End If
        If frmDM._optEtc_1.Checked = True Then
            If frmDM._chkEtc_0.Checked = True Then
                ptrConString = ptrConString & VB.IIf(frmDM._optSex_0.Checked = True, "男性", "女性") & "、"
            End If
            If frmDM._chkEtc_1.Checked = True Then
                ' This names the month after the current one. DateSerial rolls month+1 over, so in
                ' December month 13 becomes January and the text reads 誕生日が1月、.
                ptrConString = ptrConString + "誕生日が" & VB.DateAndTime.Month(Microsoft.VisualBasic.DateSerial(Year(Date.Parse(VB.DateAndTime.Now)), Month(Date.Parse(VB.DateAndTime.Now)) + 1, VB.Day(Date.Parse(VB.DateAndTime.Now)))) & "月、"
            End If
            If frmDM._chkEtc_2.Checked = True Then
                If frmDM.txtAddress.Text <> Nothing Then
                    ptrConString = ptrConString + frmDM.txtAddress.Text + "、"
                End If
            End If
        End If
        If frmDM.chkAttr.Checked = True Then
            If frmDM.txtAttr.Text <> Nothing Then
                ptrConString = ptrConString + "顧客属性：" + frmDM.txtAttr.Text + "、"
            End If
        End If

        If frmDM.chkKikan.Checked = True Then
            ptrConString = ptrConString + "利用総額"
            If frmDM._optKikan_0.Checked = True Then
                ptrConString = ptrConString + "過去3年間"
            ElseIf frmDM._optKikan_1.Checked = True Then
                ptrConString = ptrConString + "過去2年間"
            ElseIf frmDM._optKikan_2.Checked = True Then
                ptrConString = ptrConString + "過去1年間"
            ElseIf frmDM._optKikan_3.Checked = True Then
                ptrConString = ptrConString + "過去6ヶ月"
            ElseIf frmDM._optKikan_4.Checked = True Then
                ptrConString = ptrConString + "過去3ヶ月"
            ElseIf frmDM._optKikan_5.Checked = True Then
                ptrConString = ptrConString + "過去1ヶ月"
            End If
            ptrConString = ptrConString & frmDM._nudKikan_0.Value & "～　" & frmDM._nudKikan_1.Value & "位、"
        End If
        Dim ptrKen As String = Nothing
        Dim ptrHon As String = Nothing
        ' Subject and body are captured only in mail mode, capped at 50 and 1000 characters.
        ' Otherwise they stay Nothing and are sent below as empty strings.
        If Me.Tag = "Mail" Then
            '業務メール対応
            ptrKen = VB.Left(frmDMMail.txtKen.Text, 50)
            ptrHon = VB.Left(frmDMMail.txtHon.Text, 1000)
        End If

        '顧客DM履歴への登録
        Dim sqlstr As String
        ' Method is stored as 0 when _optSyu_0 is checked and 1 otherwise. Num comes from lblNum,
        ' which Load copied from frmDM, and CInt throws outside any Try if that text is not
        ' numeric.
        sqlstr = "insert into DM (Moku,Date,Method,Jyo,Num,Ken,Hon) values (@Moku,'" & Date.Parse(VB.DateAndTime.Now) & "','" & VB.IIf(_optSyu_0.Checked = True, 0, 1) & "',@Jyo,'" & CInt(lblNum.Text) & "',@Ken,@Hon)"
        sqlCom.CommandText = sqlstr
        sqlCom.Parameters.Clear()
        ' Purpose and summary are cut to 40 and 110 characters, so a long condition list is stored
        ' shortened.
        sqlCom.Parameters.AddWithValue("@Moku", VB.Left(cboMokuteki.Text, 40))
        sqlCom.Parameters.AddWithValue("@Jyo", VB.Left(ptrConString, 110))
        sqlCom.Parameters.AddWithValue("@Ken", If(ptrKen, String.Empty))
        sqlCom.Parameters.AddWithValue("@Hon", If(ptrHon, String.Empty))

        Try
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception
            ' StackFrame(1) is the frame of the code that called this handler, so the appended
            ' name is the caller's, not cmdGo_Click's.
            DB_Error(ex.Message + (New System.Diagnostics.StackFrame(1)).GetMethod.Name)
            ' Without the campaign row there is no DMID to link the customers to.
            Exit Sub
        Finally
            sqlCom.Parameters.Clear()
            pRS.Close()
        End Try

        ' The largest DMID is taken as the row just inserted, and the loop keeps the last value
        ' read. If this query fails, DMID keeps its default of 0 and the link inserts below still
        ' run.
        sqlstr = "select max(DMID) from DM"
        sqlCom.CommandText = sqlstr

        Try
            pRS = sqlCom.ExecuteReader
            If pRS.HasRows Then
                Do While pRS.Read

                    DMID = pRS.Item(0)
                Loop
            End If
        Catch ex As Exception
            DB_Error(ex.Message + (New System.Diagnostics.StackFrame(1)).GetMethod.Name)
        Finally
            pRS.Close()
        End Try

        ' Progress advances one step per 100 rows. With 250 rows, Maximum is Int(2.5)+1 = 3, and
        ' rows 0–99 show 1, 100–199 show 2 and 200–249 show 3, so Value never exceeds Maximum.
        pgbDM.Maximum = Int(frmDM.dgvList.Rows.Count / 100) + 1

        For j As Integer = 0 To (frmDM.dgvList.Rows.Count - 1)
            '顧客DM履歴への登録
            sqlstr = "insert into DM_Cust (DMID,ID) values ('" & CStr(DMID) & "',@ID)"
            sqlCom.CommandText = sqlstr
            sqlCom.Parameters.Clear()
            ' Column 1 of each grid row supplies the customer ID. Convert.ToString turns a DBNull
            ' or Nothing cell into an empty string.
            sqlCom.Parameters.AddWithValue("@ID", Convert.ToString(frmDM.dgvList.Item(1, j).Value))

            Try
                sqlCom.ExecuteNonQuery()
            Catch ex As Exception
                ' A failed link insert is reported and the loop continues, so the remaining
                ' customers are still linked.
                DB_Error(ex.Message + (New System.Diagnostics.StackFrame(1)).GetMethod.Name)
            Finally
                sqlCom.Parameters.Clear()
                pRS.Close()
            End Try
            pgbDM.Value = Int(j / 100) + 1
        Next j

        MsgBox("DM発行履歴への登録が完了しました。", MsgBoxStyle.Information)
        ' frmDMMail is closed after this dialog whether or not Tag was "Mail".
        Me.Close()
        frmDMMail.Close()
    End Sub

    ''' <summary>
    ''' This runs on every activation, so in mail mode the second method option is checked again
    ''' each time the form regains focus. That happens even when Load has disabled the option for
    ''' the guest user.
    ''' </summary>
    Private Sub frmDMRireki_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        If Me.Tag = "Mail" Then
            '業務メール対応
            _optSyu_1.Checked = True
        End If
    End Sub
    Private Sub frmDMRireki_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim wkflag As Boolean
        Dim xc As Short

        Dim sqlstr As String
        ' GROUP BY yields each purpose used in past DM rows once, and these are loaded before the
        ' defaults.
        sqlstr = "select Moku from DM GROUP by Moku"
        sqlCom.CommandText = sqlstr

        cboMokuteki.Items.Clear()

        Try
            pRS = sqlCom.ExecuteReader
            If pRS.HasRows Then
                Do While pRS.Read

                    cboMokuteki.Items.Add(pRS.Item(0))
                Loop
            End If
        Catch ex As Exception
            DB_Error(ex.Message + (New System.Diagnostics.StackFrame(1)).GetMethod.Name)
        Finally
            pRS.Close()
        End Try

        ' Each block appends a fixed purpose only when no existing item equals it, so a default
        ' already present in the history is not listed twice.
        wkflag = False
        For xc = 0 To cboMokuteki.Items.Count - 1
            If cboMokuteki.Items.Item(xc) = "季節の挨拶" Then
                wkflag = True
                Exit For
            End If
        Next xc
        If wkflag = False Then
            cboMokuteki.Items.Add("季節の挨拶")
        End If
        wkflag = False
        For xc = 0 To cboMokuteki.Items.Count - 1
            If cboMokuteki.Items.Item(xc) = "年賀状" Then
                wkflag = True
                Exit For
            End If
        Next xc
        If wkflag = False Then
            cboMokuteki.Items.Add("年賀状")
        End If
        wkflag = False
        For xc = 0 To cboMokuteki.Items.Count - 1
            If cboMokuteki.Items.Item(xc) = "利用促進" Then
                wkflag = True
                Exit For
            End If
        Next xc
        If wkflag = False Then
            cboMokuteki.Items.Add("利用促進")
        End If
        wkflag = False
        For xc = 0 To cboMokuteki.Items.Count - 1
            If cboMokuteki.Items.Item(xc) = "案内" Then
                wkflag = True
                Exit For
            End If
        Next xc
        If wkflag = False Then
            cboMokuteki.Items.Add("案内")
        End If
        wkflag = False
        For xc = 0 To cboMokuteki.Items.Count - 1
            If cboMokuteki.Items.Item(xc) = "割引券送付" Then
                wkflag = True
                Exit For
            End If
        Next xc
        If wkflag = False Then
            cboMokuteki.Items.Add("割引券送付")
        End If
        wkflag = False
        For xc = 0 To cboMokuteki.Items.Count - 1
            If cboMokuteki.Items.Item(xc) = "その他" Then
                wkflag = True
                Exit For
            End If
        Next xc
        If wkflag = False Then
            cboMokuteki.Items.Add("その他")
        End If
        ' Index 0 is the first stored purpose, or 季節の挨拶 when DM has no rows. The list always has
        ' items here because the defaults are added.
        cboMokuteki.SelectedIndex = 0
        lblNum.Text = frmDM.lblNum.Text

        ' Only users other than "guest" can pick the second send method.
        If pstrUser <> "guest" Then
            _optSyu_1.Enabled = True
        Else
            _optSyu_1.Enabled = False
        End If
    End Sub
End Class
