' Exports the customer rows returned by the stored query `strMyFormSQL` to a CSV file chosen by
' the user, and toggles filter inputs on the form. The export runs the query through `sqlCom` into
' `pRS`, writes a header line and then one line per row. Along the way it reformats postal codes,
' blanks empty phone numbers and turns DBNull fields into empty text. When at least one row was
' written, the user is offered the DM history dialog.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frmDM
    Inherits System.Windows.Forms.Form
    'データレコード

    '期間で抽出を行う
    Private Sub chkKikan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKikan.CheckedChanged
        ' The period filter inputs are usable only while this box is checked.
        picKikan.Enabled = chkKikan.Checked
    End Sub

    '属性で指定時の編集可/不可
    Private Sub chkAttr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttr.CheckedChanged
        ' The attribute text and its negation option are enabled and disabled together with the
        ' checkbox.
        txtAttr.Enabled = chkAttr.Checked
        chkAttr_not.Enabled = chkAttr.Checked
    End Sub

    Private Sub cmdExFull_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExFull.Click

        Dim f As New SaveFileDialog
        Dim i As Short
        Dim telNo2 As String
        Dim zipNo As String
        Dim bDone As Boolean = False

        f.Title = "顧客リストのエクスポート（すべて）"
        f.FileName = vbNullString
        f.InitialDirectory = pstrDataPath
        f.FileName = "customerfull.csv"
        f.Filter = "csvﾌｧｲﾙ (*.csv)|*.csv|すべてのﾌｧｲﾙ (*.*)|*.*"
        f.FilterIndex = 1
        f.RestoreDirectory = True
        f.ShowHelp = False
        f.CheckFileExists = False

        If f.ShowDialog() = DialogResult.OK Then
            sqlCom.CommandText = strMyFormSQL
            ' `FreeFile` gives an unused file number, and that one number is used for the open,
            ' every write and both close calls.
            i = FreeFile()
            Try
                pRS = sqlCom.ExecuteReader
                ' The file is created only when the query returns rows, so an empty result leaves
                ' no file and keeps `bDone` False, which skips the history prompt.
                If pRS.HasRows Then
                    FileOpen(i, f.FileName, OpenMode.Output)
                    ' The 19 header columns must stay in the same order as the 19 values written
                    ' per row below.
                    WriteLine(i, "ID", "電話番号1", "電話番号2", "氏名", "氏名フリガナ", "郵便番号", "市区町村", "番地", "建物", "誕生日", "性別", "メールアドレス", "その他", "初回利用日", "最終利用日", "利用回数", "データ更新日", "属性", "ポイント")
                    Do While pRS.Read
                        If Not IsDBNull(pRS.Item("Zip")) Then
                            ' A stored "1234567" becomes "123-4567", while an empty value yields
                            ' only "-", which is cleared next.
                            zipNo = Strings.Left(pRS.Item("Zip"), 3) & "-" & Mid(pRS.Item("Zip"), 4, 4)
                            If zipNo = "-" Then
                                zipNo = ""
                            End If
                        Else
                            zipNo = ""
                        End If
                        If Not IsDBNull(pRS.Item("Tel2")) Then
                            ' An empty or "-1" second phone number is exported as a blank field.
                            If pRS.Item("Tel2") = Nothing Or pRS.Item("Tel2") = "-1" Then
                                telNo2 = ""
                            Else
                                telNo2 = pRS.Item("Tel2")
                            End If
                        Else
                            telNo2 = ""
                        End If
                        ' DBNull fields become empty text, except `Poi`, which becomes "0". `Tel1`
                        ' and `NameKana` are written without a DBNull check.
                        WriteLine(i, pRS.Item("ID").ToString, _
                        pRS.Item("Tel1"), _
                        telNo2, _
                        IIf(IsDBNull(pRS.Item("Name")), "", pRS.Item("Name")), _
                        pRS.Item("NameKana"), _
                        zipNo, _
                        IIf(IsDBNull(pRS.Item("ShiKu")), "", pRS.Item("ShiKu")), _
                        IIf(IsDBNull(pRS.Item("Banchi")), "", pRS.Item("Banchi")), _
                        IIf(IsDBNull(pRS.Item("Building")), "", pRS.Item("Building")), _
                        IIf(IsDBNull(pRS.Item("Birth")), "", pRS.Item("Birth")).ToString, _
                        IIf(IsDBNull(pRS.Item("Sex")), "", pRS.Item("Sex")).ToString, _
                        IIf(IsDBNull(pRS.Item("Mail")), "", pRS.Item("Mail")), _
                        IIf(IsDBNull(pRS.Item("Etc")), "", pRS.Item("Etc")), _
                        IIf(IsDBNull(pRS.Item("FirstDay")), "", pRS.Item("FirstDay")).ToString, _
                        IIf(IsDBNull(pRS.Item("LastDay")), "", pRS.Item("LastDay")).ToString, _
                        IIf(IsDBNull(pRS.Item("Num")), "", pRS.Item("Num")).ToString, _
                        IIf(IsDBNull(pRS.Item("Kinyu")), "", pRS.Item("Kinyu")).ToString, _
                        IIf(IsDBNull(pRS.Item("Attr")), "", pRS.Item("Attr")), _
                        IIf(IsDBNull(pRS.Item("Poi")), "0", pRS.Item("Poi")).ToString)
                    Loop
                    FileClose(i)
                    bDone = True
                End If
            Catch ex As Exception
                ' The error text gets the name of the method one stack frame up, and the file
                ' number is released.
                DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
                FileClose(i)
            Finally
                ' The reader is closed on both the success path and the error path.
                pRS.Close()
            End Try
            If bDone AndAlso MsgBox("エクスポートが完了しました。" & vbCrLf & vbCrLf & "DM発行履歴に保存しますか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                frmDMRireki.ShowDialog()
            End If
        End If
        f.Dispose()
    End Sub
End Class
