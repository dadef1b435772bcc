Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frmDM
    Inherits System.Windows.Forms.Form

#Region "画面サイズ変更"
    Private Sub frmDM_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Resize also fires while InitializeComponent sets the size, before every control is
        ' placed, so layout errors are ignored as in frmCustView.
        On Error Resume Next

        ' The tabs fill the window. The extraction list and the output panel under it take the
        ' height and width left beside the condition frame; the history grids take the rest of
        ' their tab above the buttons.
        sstRireki.Width = Me.ClientSize.Width - sstRireki.Left * 2
        sstRireki.Height = Me.ClientSize.Height - sstRireki.Top * 2

        dgvList.Width = _sstRirekiBig.ClientSize.Width - dgvList.Left - 4
        dgvList.Height = _sstRirekiBig.ClientSize.Height - dgvList.Top - Panel1.Height - 12
        Panel1.Top = dgvList.Top + dgvList.Height + 5
        cmdCustView.Left = dgvList.Left + dgvList.Width - cmdCustView.Width

        dgvRireki.Width = _sstRireki_TabPage1.ClientSize.Width - dgvRireki.Left - dgvID.Width - 15
        dgvRireki.Height = _sstRireki_TabPage1.ClientSize.Height - dgvRireki.Top - 55
        dgvID.Left = dgvRireki.Left + dgvRireki.Width + 8
        dgvID.Height = dgvRireki.Height
        Label8.Left = dgvID.Left + 4
        cmdCust.Left = dgvID.Left
        cmdCust.Top = dgvRireki.Top + dgvRireki.Height + 16
        _cmdDel_0.Top = cmdCust.Top
        _cmdDel_1.Top = cmdCust.Top
    End Sub
#End Region

#Region "期間売上の期間"
    Private Sub optKikan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _optKikan_0.CheckedChanged, _optKikan_1.CheckedChanged, _optKikan_2.CheckedChanged, _optKikan_3.CheckedChanged, _optKikan_4.CheckedChanged, _optKikan_5.CheckedChanged
        ' The option that is switched off raises this too; only the newly checked one is saved,
        ' as the KIKAN value frmDM_Load reads back (0 = 3 years ... 5 = 1 month).
        If Not CType(sender, RadioButton).Checked Then Exit Sub
        Dim Index As Short
        If _optKikan_0.Checked Then
            Index = 0
        ElseIf _optKikan_1.Checked Then
            Index = 1
        ElseIf _optKikan_2.Checked Then
            Index = 2
        ElseIf _optKikan_3.Checked Then
            Index = 3
        ElseIf _optKikan_4.Checked Then
            Index = 4
        Else
            Index = 5
        End If
        SaveSetting("Deli_taro", "DM", "KIKAN", CStr(Index))
    End Sub
#End Region

#Region "抽出顧客リスト"
    Private Sub dgvList_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvList.CellClick
        If dgvList.Rows.Count > 0 Then
            ' 顧客詳細 is enabled only when the clicked cell holds a value.
            If dgvList.CurrentCell Is Nothing OrElse dgvList.CurrentCell.Value Is Nothing Then
                cmdCustView.Enabled = False
            Else
                cmdCustView.Enabled = True
            End If
        End If
    End Sub

    Private Sub dgvList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvList.CellDoubleClick
        ' A double click on the header row sorts; it opens no customer.
        If e.RowIndex < 0 Then Exit Sub
        cmdCustView_Click(cmdCustView, New System.EventArgs())
    End Sub
#End Region

#Region "宛名印刷"
    '宛名タックシール印刷（0:プレビュー 1:印刷）
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmdGo_0.Click, _cmdGo_1.Click
        Dim Index As Short = CShort(CType(sender, Button).Tag)
        ' CardDrawDC_DM lays the extracted list out on label sheets as set with 用紙設定.
        strPrint = "DM"
        GoPreview(Index, sender, e)
    End Sub

    'はがき宛名印刷（0:プレビュー 1:印刷）
    Private Sub cmdGoH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmdGoH_0.Click, _cmdGoH_1.Click
        Dim Index As Short = CShort(CType(sender, Button).Tag)
        ' CardDrawDC_Letter prints one postcard per customer of the extracted list.
        strPrint = "Letter"
        GoPreview(Index, sender, e)
    End Sub

    Private Sub GoPreview(ByVal Index As Short, ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Index = 0 Then
            frmPreview.ShowDialog()
        Else
            ' As the other print buttons do: Load prepares the page without showing the preview.
            frmPreview.frmPreview_Load(sender, e)
            frmPreview.GoPrint(False)
            frmPreview.Close()
        End If
    End Sub

    '用紙設定
    Private Sub cmdPaper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPaper.Click
        frmDMPaper.ShowDialog()
    End Sub
#End Region

#Region "エクスポート（簡易データ）"
    Private Sub cmdEx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEx.Click

        Dim f As New SaveFileDialog
        Dim i As Short
        Dim zipNo As String
        Dim bDone As Boolean = False

        f.Title = "顧客リストのエクスポート（簡易）"
        f.InitialDirectory = pstrDataPath
        f.FileName = "customer.csv"
        f.Filter = "csvﾌｧｲﾙ (*.csv)|*.csv|すべてのﾌｧｲﾙ (*.*)|*.*"
        f.FilterIndex = 1
        f.RestoreDirectory = True
        f.ShowHelp = False
        f.CheckFileExists = False

        If f.ShowDialog() = DialogResult.OK Then
            ' The same extraction as cmdExFull, written with the address fields only.
            sqlCom.CommandText = strMyFormSQL
            i = FreeFile()
            Try
                pRS = sqlCom.ExecuteReader
                If pRS.HasRows Then
                    FileOpen(i, f.FileName, OpenMode.Output)
                    WriteLine(i, "ID", "電話番号", "氏名", "郵便番号", "市区町村", "番地", "建物")
                    Do While pRS.Read
                        If Not IsDBNull(pRS.Item("Zip")) Then
                            zipNo = Strings.Left(pRS.Item("Zip"), 3) & "-" & Mid(pRS.Item("Zip"), 4, 4)
                            If zipNo = "-" Then
                                zipNo = ""
                            End If
                        Else
                            zipNo = ""
                        End If
                        WriteLine(i, pRS.Item("ID").ToString, _
                        pRS.Item("Tel1"), _
                        IIf(IsDBNull(pRS.Item("Name")), "", pRS.Item("Name")), _
                        zipNo, _
                        IIf(IsDBNull(pRS.Item("ShiKu")), "", pRS.Item("ShiKu")), _
                        IIf(IsDBNull(pRS.Item("Banchi")), "", pRS.Item("Banchi")), _
                        IIf(IsDBNull(pRS.Item("Building")), "", pRS.Item("Building")))
                    Loop
                    FileClose(i)
                    bDone = True
                End If
            Catch ex As Exception
                DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
                FileClose(i)
            Finally
                pRS.Close()
            End Try
            If bDone AndAlso MsgBox("エクスポートが完了しました。" & vbCrLf & vbCrLf & "DM発行履歴に保存しますか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                frmDMRireki.ShowDialog()
            End If
        End If
        f.Dispose()
    End Sub
#End Region

#Region "メール送信"
    Private Sub cmdMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMail.Click
        ' frmDMMail sends to the addresses of lblSql, the extraction limited to mail customers.
        frmDMMail.ShowDialog()
    End Sub
#End Region

#Region "DM発行履歴"
    Private Sub sstRireki_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sstRireki.SelectedIndexChanged
        ' The history is read again each time its tab is opened, so a mailing just recorded
        ' shows.
        If sstRireki.SelectedIndex = 1 Then
            Rireki_View()
        End If
    End Sub

    ''' <summary>
    ''' Fills dgvRireki with every DM mailing, newest first, and empties the customer-ID list until a
    ''' mailing is clicked.
    ''' </summary>
    Private Sub Rireki_View()
        Dim MyTable As New System.Data.DataTable
        Dim MyNewRow As DataRow

        init_dgv(dgvRireki)
        init_dgv(dgvID)
        _cmdDel_0.Enabled = False
        cmdCust.Enabled = False

        For c As Integer = 0 To 5
            MyTable.Columns.Add("COL" & c, System.Type.GetType("System.String"))
        Next

        sqlCom.CommandText = "select DMID,Date,Moku,Method,Num,Jyo from DM order by Date desc,DMID desc"
        Try
            pRS = sqlCom.ExecuteReader
            If pRS.HasRows Then
                While pRS.Read()
                    MyNewRow = MyTable.NewRow
                    MyNewRow.Item("COL0") = pRS("DMID")
                    MyNewRow.Item("COL1") = VB.Format(pRS("Date"), "yyyy/MM/dd HH:mm（ddd）")
                    MyNewRow.Item("COL2") = IIf(IsDBNull(pRS("Moku")), "", pRS("Moku"))
                    ' Method 0 is post and 1 e-mail, as frmDMRireki stores it.
                    If pRS("Method") = 0 Then
                        MyNewRow.Item("COL3") = "郵送"
                    Else
                        MyNewRow.Item("COL3") = "メール送信"
                    End If
                    MyNewRow.Item("COL4") = IIf(IsDBNull(pRS("Num")), "", pRS("Num"))
                    MyNewRow.Item("COL5") = IIf(IsDBNull(pRS("Jyo")), "", pRS("Jyo"))
                    MyTable.Rows.Add(MyNewRow)
                End While
            End If
        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
        Finally
            pRS.Close()
        End Try

        dgvRireki.DataSource = MyTable
        _cmdDel_1.Enabled = (MyTable.Rows.Count > 0)
    End Sub

    Private Sub dgvRireki_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvRireki.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Dim MyTable As New System.Data.DataTable
        MyTable.Columns.Add("ID", System.Type.GetType("System.String"))

        init_dgv(dgvID)
        cmdCust.Enabled = False

        ' The customers the clicked mailing went to.
        sqlCom.CommandText = "select ID from DM_Cust where DMID = @DMID order by ID"
        sqlCom.Parameters.Clear()
        sqlCom.Parameters.AddWithValue("@DMID", CInt(dgvRireki(0, e.RowIndex).Value))
        Try
            pRS = sqlCom.ExecuteReader
            If pRS.HasRows Then
                While pRS.Read()
                    MyTable.Rows.Add(VB.Format(pRS("ID"), "00000"))
                End While
            End If
        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
        Finally
            sqlCom.Parameters.Clear()
            pRS.Close()
        End Try

        dgvID.DataSource = MyTable
        _cmdDel_0.Enabled = True
    End Sub

    Private Sub dgvID_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvID.CellClick
        If dgvID.Rows.Count > 0 Then
            If dgvID.CurrentCell Is Nothing OrElse dgvID.CurrentCell.Value Is Nothing Then
                cmdCust.Enabled = False
            Else
                cmdCust.Enabled = True
            End If
        End If
    End Sub

    Private Sub dgvID_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvID.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        cmdCust_Click(cmdCust, New System.EventArgs())
    End Sub

    '履歴削除（0:選択した履歴 1:すべての履歴）
    Private Sub cmdDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmdDel_0.Click, _cmdDel_1.Click
        Dim Index As Short = CShort(CType(sender, Button).Tag)
        Dim DMID As Integer

        If Index = 0 Then
            If dgvRireki.CurrentCellAddress.Y < 0 Then Exit Sub
            DMID = CInt(dgvRireki(0, dgvRireki.CurrentCellAddress.Y).Value)
            If MsgBox("選択したDM発行履歴を削除してもよろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        Else
            If MsgBox("すべてのDM発行履歴を削除してもよろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        ' The customer rows go with their mailing, so no DM_Cust row is left without its DM.
        For Each sqlstr As String In New String() {"delete from DM_Cust", "delete from DM"}
            sqlCom.Parameters.Clear()
            If Index = 0 Then
                sqlCom.CommandText = sqlstr & " where DMID = @DMID"
                sqlCom.Parameters.AddWithValue("@DMID", DMID)
            Else
                sqlCom.CommandText = sqlstr
            End If
            Try
                sqlCom.ExecuteNonQuery()
            Catch ex As Exception
                DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
            Finally
                sqlCom.Parameters.Clear()
            End Try
        Next

        Rireki_View()
    End Sub
#End Region

End Class
