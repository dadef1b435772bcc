' Lets the operator spend a customer's points as a discount on the calling screen held in
' formPreMenu. On load it fills the point box, either with the most points that can be used or by
' converting back an existing discount label, and shows the matching money amount. Editing the box
' is checked on validation, which keeps the money box in step. OK checks the balance and
' redemption unit before writing the discount and points into formPreMenu's two labels, Reset
' clears those labels, and Cancel leaves them untouched.
Option Strict Off
Option Explicit On
Friend Class frmWariPo
    Inherits System.Windows.Forms.Form

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub

    ''' <summary>
    ''' Checks run in order: empty input, more than the customer's balance, then not a whole
    ''' multiple of the redemption unit. Each failure reselects the text and keeps the form open.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Dim fcd As Short

        If txtPoi.Text = vbNullString Then
            MsgBox("ポイントを入力して下さい。", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "不正な値")
        Else

            If formPreMenu.Name = "frmOrder" Then
                fcd = 0
            Else
                fcd = 1
            End If

            If txtPoi.Text > CustomerData.Poi Then  'ポイント還元最大値を超えてたら
                MsgBox("ポイント還元最大値を超えています。", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "不正な値")
                txtPoi.SelectionStart = 0
                txtPoi.SelectionLength = 10 'ポイントの値を選択状態にする
                txtPoi.Focus()
            Else
                ' With a unit of 100, an entry of 250 leaves a remainder of 50 and is rejected,
                ' while 300 passes.
                If txtPoi.Text Mod CShort(ShopData.S_Point_Back) <> 0 Then  '還元単位の値でない場合
                    MsgBox("ポイント還元単位ではありません。" & vbNewLine & "還元単位は、" & ShopData.S_Point_Back & "です。", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "不正な値")
                    txtPoi.SelectionStart = 0
                    txtPoi.SelectionLength = 10 'ポイントの値を選択状態にする
                    txtPoi.Focus()
                Else
                    ' Zero points removes both discount labels instead of showing a zero discount.
                    If txtPoi.Text = vbNullString Or txtPoi.Text = "0" Then
                        formPreMenu._lblPoi_0.text = Nothing    '割引を削除
                        formPreMenu._lblPoi_1.text = Nothing    'ポイント表示を削除
                    Else
                        ' The money text comes from txtMoney, which the validating handler
                        ' recalculated from the entered points.
                        formPreMenu._lblPoi_0.text = "-" & Format(CDec(txtMoney.Text), "#,#")    '割引前メニュー画面に金額を表示する
                        formPreMenu._lblPoi_1.text = "-" & txtPoi.Text & "P"                  'ポイント表示
                    End If
                    Me.Close()
                End If
            End If
        End If
	End Sub

    Private Sub cmdReset_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReset.Click
        formPreMenu._lblPoi_0.text = Nothing    'ポイントで割り引き＊円を取消
        formPreMenu._lblPoi_1.text = Nothing    'ポイントを全て消す
		Me.Close()
	End Sub
    Private Sub frmWariPo_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' An existing discount is held as a negative money string, so it is read back here to
        ' restore the earlier entry.
        Dim Price As String = formPreMenu._lblPoi_0.text  'ポイントを金額に変更

        '画面に表示される最大ポイント数を取得
        If formPreMenu.Name = "frmOrder" Then
            If Price = vbNullString Then
                txtPoi.Text = Point_Wari()   '画面中央に表示する文字列（ポイント使用数）
            Else  '金額の数字をポイントに変換
                ' Multiplying by -1 turns the negative discount back into positive points, so
                ' "-150" with S_En_back 50 and S_Point_Back 100 gives -150 / 50 * 100 * -1 = 300.
                txtPoi.Text = Price / ShopData.S_En_back * ShopData.S_Point_Back * -1
            End If
            lblMaxP.Text = "最大 " & Point_Wari() & " P 使用可能 （" & ShopData.S_Point_Back & "P毎）"  '画面上部、最大ポイント数の表示
        Else
            If Price = vbNullString Then
                txtPoi.Text = Point_Wari_Change()  '画面中央に表示する文字列（ポイント使用数） 
            Else  '金額の数字をポイントに変換
                txtPoi.Text = Price / ShopData.S_En_back * ShopData.S_Point_Back * -1
            End If
            lblMaxP.Text = "最大 " & Point_Wari_Change() & " P 使用可能 （" & ShopData.S_Point_Back & "P毎）"  '画面上部、最大ポイント数の表示
        End If

        ' The money is points divided by S_Point_Back times S_En_back, so 300 points with 100 and
        ' 50 gives 150.
        txtMoney.Text = CDbl(txtPoi.Text) / ShopData.S_Point_Back * ShopData.S_En_back

        lblPoiView.Text = "■ 顧客の現在のポイント： " & CustomerData.Poi & " ポイント"  '画面上部に表示する、顧客の持ちポイントを表示

    End Sub

    ''' <summary>
    ''' Setting e.Cancel keeps focus in the box for non-numeric or negative input. An empty box is
    ''' let through here and caught by OK.
    ''' </summary>
    Private Sub txtPoi_Validating(ByVal eventSender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPoi.Validating
        If txtPoi.Text = vbNullString Then
            e.Cancel = False
        Else
            If Not IsNumeric(txtPoi.Text) Then
                e.Cancel = True
                MsgBox("数字以外は入力できません。", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "数字以外が入力されました")
            Else
                If CDbl(txtPoi.Text) < 0 Then
                    e.Cancel = True
                    MsgBox("マイナスの値は入力できません。", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "マイナスが入力されました")
                Else
                    txtMoney.Text = CDbl(txtPoi.Text) / ShopData.S_Point_Back * ShopData.S_En_back
                    e.Cancel = False
                End If
            End If
        End If
    End Sub
End Class
