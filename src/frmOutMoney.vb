' Records one cash-withdrawal (出金) row for each target chosen on frmOut, all with the same type,
' date and amount. Load copies frmOut's selected type and selected list items into this form. For
' the first type only, it also prefills the amount from the newest stored row. The amount box
' gates the 出金 button through TextChanged and Validating. cmdGo inserts the rows through the
' shared sqlCom, has frmOut redraw its list and opens the register screen, so frmOut must keep its
' selections while this form is open.
Option Strict On
Option Explicit On


Friend Class frmOutMoney
    Inherits System.Windows.Forms.Form

    '出金情報用構造体
    Private Structure OutMoney
        Dim Day As String      '売上日
        Dim Skey As Short      '登録順管理キー
        Dim sType As Short     '出金種別
        Dim Name As String     '出金対象
        Dim OutTime As Date    '出金時刻
        Dim Money As Decimal   '出金金額
    End Structure

    ''' <summary>
    ''' Reused for every row in cmdGo's loop; each field is overwritten before each insert, so
    ''' nothing carries over between names.
    ''' </summary>
    Private OutMoenyData As OutMoney

    '----------------------------------------------------------------------------
    ' 機能   : 「キャンセル」ボタンのクリックイベント
    ' 機能説明: フレームを閉じる
    ' 備考   : なし 
    '----------------------------------------------------------------------------

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()      ' ＭＤＩメニューに戻す。
    End Sub

    ' 閉じた後に破棄し、次回は新しいインスタンスで前画面の選択を読み直す
    Private Sub frmOutMoney_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    '----------------------------------------------------------------------------
    ' 機能   : 「出金」ボタンのクリックイベント
    ' 機能説明: 同じ種別の出金処理を全て追加する
    ' 備考   : なし 
    '----------------------------------------------------------------------------

    Private Sub cmdGo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGo.Click
        '同じ種別のきんを一度に追加する
        For i As Short = 0 To CShort(lstName.Items.Count - 1)

            OutMoenyData.Day = Format(frmOut.dtpMoney.Value, "yyyyMMdd")   '日付セット
            ' Called again for every row, so each insert takes its key from GetKeyMax at that
            ' moment; CShort throws OverflowException if the sum passes 32767.
            OutMoenyData.Skey = CShort(frmOut.GetKeyMax() + 1)                      '登録順管理キー

            ' Maps the combo position to the stored type, e.g. index 0 becomes sType 1, the same
            ' value Load queries for.
            OutMoenyData.sType = CShort(frmOut.cboSyu.SelectedIndex + 1)      '出金種別

            ' Keeps at most the first 20 characters of the name; shorter names pass through
            ' unchanged.
            OutMoenyData.Name = Microsoft.VisualBasic.Left(CStr(lstName.Items(i)), 20)
            ' Round-trips Now through its culture-formatted string, so the stored time holds only
            ' what that string shows.
            OutMoenyData.OutTime = Date.Parse(CStr(Now))                      '現在処理中の時刻格納
            ' CDec accepts the thousands separators that Load's "#,#" format writes, so "1,500"
            ' becomes 1500.
            OutMoenyData.Money = CDec(txtMoney.Text)                          '金額を格納

            Dim sqlstr As String = "insert into OutMoney (Day,SKey,Name,Stype,OutTime,Money)" & _
                                    " values(@Day,@SKey,@Name,@Stype,@OutTime,@Money)"

            sqlCom.CommandText = sqlstr
            sqlCom.Parameters.Clear()
            sqlCom.Parameters.AddWithValue("@Day", OutMoenyData.Day)
            sqlCom.Parameters.AddWithValue("@SKey", OutMoenyData.Skey)
            sqlCom.Parameters.AddWithValue("@Name", OutMoenyData.Name)
            sqlCom.Parameters.AddWithValue("@Stype", OutMoenyData.sType)
            sqlCom.Parameters.AddWithValue("@OutTime", OutMoenyData.OutTime)
            sqlCom.Parameters.AddWithValue("@Money", OutMoenyData.Money)

            Try
                'データベースに書き込み
                sqlCom.ExecuteNonQuery()
            Catch ex As Exception
                ' StackFrame(1) is the caller of this handler, so the appended name is that
                ' caller's, not cmdGo_Click.
                DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
            Finally
                pRS.Close() ' レコードセットの解放
                sqlCom.Parameters.Clear()
            End Try
        Next

        frmOut.MoneyList()              '画面リストの表示


        frmMDI.Regi_Open()               'レジ画面を開く
        Me.Close()
    End Sub

    '----------------------------------------------------------------------------
    ' 機能   : FormLoadイベント
    ' 機能説明: 出金処理を切り替える場合に同じ種別の出金対象をリストに表示する
    ' 備考   : なし 
    '----------------------------------------------------------------------------

    Private Sub frmOutMoney_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim strSQL As String

        '前画面で選択されている出金種別を名称に変換してセットする
        txtSyu.Text = CStr(frmOut.cboSyu.Items.Item(frmOut.cboSyu.SelectedIndex))

        lstName.Items.Clear()                           '初期化

        '出金対象として選択されているものに対して以下の処理を続ける

        For i As Short = 0 To CShort(frmOut.lsvOut.Items.Count - 1)
            'True=選択されている False=選択されていない
            If frmOut.lsvOut.Items.Item(i).Selected Then
                '選択されているものを出金対象リストに表示
                Call lstName.Items.Add(CStr(frmOut.lsvOut.Items.Item(i).Text))
            End If
        Next

        '前画面で選択された種別で最新日時のデータ1件の金額を表示する
        '元値として

        If frmOut.cboSyu.SelectedIndex = 0 Then

            ' Rows sharing the newest Day come back in no set order, so which of them supplies the
            ' amount is not fixed.
            strSQL = "select Money from OutMoney where sType = 1 order by Day DESC"
            sqlCom.CommandText = strSQL

            Try
                pRS = sqlCom.ExecuteReader

                If pRS.HasRows = True Then  ' データが取得できた場合
                    ' If the newest amount is 0, "#,#" formats it as an empty string, which leaves
                    ' the 出金 button disabled.
                    If pRS.Read = True Then
                        '最新日時の金額取得

                        txtMoney.Text = CStr(Format(pRS.Item(0), "#,#"))

                    End If
                Else                       ' データが取得できなかった場合
                    ' Clearing the box fires TextChanged, which disables the 出金 button until an
                    ' amount is typed.
                    txtMoney.Text = Nothing
                End If
            Catch ex As Exception
                DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
            Finally
                pRS.Close()
            End Try
        End If
    End Sub

    '----------------------------------------------------------------------------
    ' 機能   : txtMoneyの状態監視
    ' 機能説明: テキストボックスに文字が入力されている時登録ボタン使用可とする
    ' 備考   : なし 
    '----------------------------------------------------------------------------

    Private Sub txtMoney_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMoney.TextChanged
        ' In VB an empty string equals Nothing, so both a cleared box and a never-filled box
        ' disable the button.
        If txtMoney.Text = Nothing Then
            cmdGo.Enabled = False
        Else
            cmdGo.Enabled = True
        End If
    End Sub
    '----------------------------------------------------------------------------
    ' 機能   : txtMoneyの金額文字制限
    ' 機能説明: テキストボックスに数字以外は入力できない
    ' 備考   : なし 
    '----------------------------------------------------------------------------

    Private Sub txtMoney_Validating(ByVal eventSender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMoney.Validating

        '何も入力されていない場合は、検証イベントをキャンセルしない
        If txtMoney.Text = "" Then
            ' An empty box may lose focus; TextChanged has already disabled the button, so no
            ' empty amount reaches CDec in cmdGo.
            e.Cancel = False
            Exit Sub
        End If

        '数値型に変換できない文字列の場合、cancelを｢True｣にして
        'イベントをキャンセルし、フォーカスを移さない
        If Not IsNumeric(txtMoney.Text) Then
            ' IsNumeric accepts forms such as "1,500", so the prefilled formatted amount passes
            ' this check.
            e.Cancel = True
            '"数字以外は入力できません。"とメッセージ表示
            MsgBox("数字以外は入力できません。", MsgBoxStyle.Exclamation, "数字以外が入力されました")

            txtMoney.Focus()                        'フォーカスセット
            txtMoney.SelectionStart = 0             '文字選択
            txtMoney.SelectionLength = 10
        End If

    End Sub

End Class
