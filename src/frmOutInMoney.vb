Option Strict Off
Option Explicit On

Friend Class frmOutInMoney
    Inherits System.Windows.Forms.Form
    
    Private Structure OutMoney
        Dim Day As String
        Dim Skey As Short
        Dim sType As Short
        Dim Name As String
        Dim OutTime As Date
        Dim Money As Decimal
    End Structure
    
    ''' <summary>
    ''' One row's values, refilled for each name on every pass of the loop in cmdGo_Click before its
    ''' insert statement is built.
    ''' </summary>
    Dim OutMoenyData As OutMoney
    
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        
        Me.Close()
        
    End Sub
    
    ' 閉じた後に破棄し、次回は新しいインスタンスで前画面の選択を読み直す
    Private Sub frmOutInMoney_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    
    Private Sub cmdGo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGo.Click

        Dim i As Short
        Dim strSQL As String
        Dim ErrMessage As Exception

        ' Inserts one OutMoney row per name in lstName, all with the same date, category and
        ' amount; a failed insert is reported and the loop moves on to the next name.
        For i = 0 To lstName.Items.Count - 1

            With OutMoenyData
                .Day = Format(frmOut.dtpMoney.Value, "yyyyMMdd")
                ' The key is read again on every pass, after the previous name's insert has
                ' already run.
                .Skey = frmOut.GetKeyMax + 1
                ' Category codes are offset by 101 from the combo position, e.g. index 0 is stored
                ' as 101 and index 2 as 103.
                .sType = frmOut.cboInSyu.SelectedIndex + 1 + 100
                ' Cuts the name to 20 characters before escaping, so any added escape characters
                ' can make the stored text longer than 20.
                .Name = addSlashes(Strings.Left(lstName.Items.Item(i), 20))
                ' Going through a string drops fractions of a second from the current time.
                .OutTime = DateTime.Parse(CStr(Now))
                ' Validating only lets numeric or empty text through, and an empty box keeps cmdGo
                ' disabled, so a comma-grouped value such as "1,500" becomes 1500 here.
                .Money = CDec(txtMoney.Text)
                ' Money is the one value not wrapped in quotes; the others go in as quoted text.
                strSQL = "insert into OutMoney (" & _
                                    "Day," & _
                                    "SKey," & _
                                    "Name," & _
                                    "Stype," & _
                                    "OutTime," & _
                                    "Money" & _
                                    ") values('" & _
                                    .Day & "','" & _
                                    .Skey & "','" & _
                                    .Name & "','" & _
                                    .sType & "','" & _
                                    .OutTime & "'," & _
                                    .Money & ")"
            End With

            sqlCom.CommandText = strSQL

            Try
                sqlCom.ExecuteNonQuery()
            Catch ErrMessage
                DB_Error(ErrMessage.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
            Finally
                pRS.Close()
            End Try
        Next
        
        ' Refreshes the parent screen's list after all rows are written and before this form
        ' closes.
        frmOut.MoneyList()
        frmMDI.Regi_Open()
        Me.Close()

    End Sub
    
    Private Sub frmOutInMoney_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Short
        Dim strSQL As String
        Dim ErrMessage As Exception
            
        ' Shows the category chosen on frmOut; this assumes an item is selected there, because a
        ' SelectedIndex of -1 would fail the lookup.
        txtSyu.Text = frmOut.cboInSyu.Items.Item(frmOut.cboInSyu.SelectedIndex)
        
        lstName.Items.Clear()
        ' Copies the names of the rows selected in frmOut.lsvIn, and these become the targets of
        ' the inserts.
        For i = 0 To frmOut.lsvIn.Items.Count - 1
            If frmOut.lsvIn.Items.Item(i).Selected = True Then
                lstName.Items.Add(frmOut.lsvIn.Items.Item(i).Text)
            End If
        Next
        
        ' Only the first category gets an amount filled in in advance, taken from the newest sType
        ' 1 row ordered by Day.
        If frmOut.cboInSyu.SelectedIndex = 0 Then
            strSQL = "select Money from OutMoney where sType = 1 order by Day DESC"
            sqlCom.CommandText = strSQL
            Try
                pRS = sqlCom.ExecuteReader
                If pRS.HasRows Then
                    If pRS.Read Then
                        If IsDBNull(pRS.Item(0)) = True Then
                            txtMoney.Text = vbNullString
                        Else
                            ' "#,#" adds thousands separators, e.g. 1500 shows as "1,500".
                            txtMoney.Text = Format(pRS.Item(0), "#,#")
                        End If
                    End If
                End If


            Catch ErrMessage
                DB_Error(ErrMessage.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
            Finally
                pRS.Close()
            End Try
        End If
        
    End Sub
    
    Private Sub txtMoney_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMoney.TextChanged
        
        ' Keeps cmdGo usable only while an amount is present.
        If txtMoney.Text = vbNullString Then
            cmdGo.Enabled = False
        Else
            cmdGo.Enabled = True
        End If
        
    End Sub
    
    Private Sub txtMoney_Validating(ByVal eventSender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMoney.Validating
        
        If txtMoney.Text = "" Then
            e.Cancel = False
        Else
            ' Rejects the entry, keeps focus in the box and selects its text so the value can be
            ' typed over.
            If Not IsNumeric(txtMoney.Text) Then
                e.Cancel = True
                MsgBox("数字以外は入力できません。", MsgBoxStyle.Exclamation, "数字以外が入力されました")
                txtMoney.Focus()
                txtMoney.SelectionStart = 0
                txtMoney.SelectionLength = 10
            End If
        End If
        
    End Sub
End Class
