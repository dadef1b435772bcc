' Lets the user view and change delivery-slip print settings stored under the "Deli_taro"
' application settings: whether the remarks field prints, top and left position offsets, and a
' continuous-form line count. Load copies each stored value into its control. The combo box saves
' its value as soon as the selection changes, and OK saves the rest before closing. Cancel closes
' without saving the options or margins, but a line-count change already made stays saved.
Option Strict Off
Option Explicit On
Friend Class frmPrinterOP
	Inherits System.Windows.Forms.Form
	
    Private Sub cboDot_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboDot.SelectedIndexChanged

        ' Stores the line count, not the index: items start at 3, so index 7 saves 10.
        Call SaveSetting("Deli_taro", "SET", "NOHIN_DOT_GYO", cboDot.SelectedIndex + 3)
		
	End Sub
	
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
	End Sub
	
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		
		Dim dMARGIN(1) As Single
		
		'備考欄印刷チェック
		Call SaveSetting("Deli_taro", "SET", "NOHIN_ETC", IIf(_optEtc_0.Checked = True, False, True))

        ' An empty box is saved as 0 rather than failing the conversion.
        If udnMarUp.Value = vbNullString Then
            dMARGIN(0) = 0
        Else
            dMARGIN(0) = Convert.ToSingle(udnMarUp.Value)
        End If

        If udnMarLeft.Value = vbNullString Then
            dMARGIN(1) = 0
        Else
            dMARGIN(1) = Convert.ToSingle(udnMarLeft.Value)
        End If

        '印刷位置補正
        Call SaveSetting("Deli_taro", "SET", "NOHIN_UP", dMARGIN(0))
        Call SaveSetting("Deli_taro", "SET", "NOHIN_LEFT", dMARGIN(1))

        Me.Close()
		
	End Sub
	
    Private Sub frmPrinterOP_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		'初期表示
        If GetSetting("Deli_taro", "SET", "NOHIN_ETC", False) = False Then
            _optEtc_0.Checked = True
        Else
            _optEtc_1.Checked = True
        End If
        udnMarUp.Value = GetSetting("Deli_taro", "SET", "NOHIN_UP", "0")
        udnMarLeft.Value = GetSetting("Deli_taro", "SET", "NOHIN_LEFT", "0")
		
		'連続紙行数
		Dim i As Short
		cboDot.Items.Clear()
        ' Items 3 to 30 sit at indexes 0 to 27, matching the +3 offset used when saving.
        For i = 3 To 30
            cboDot.Items.Add(CStr(i))
        Next i
        ' With no stored value, the default 10 selects index 7; setting the index raises
        ' SelectedIndexChanged, which saves the value straight back.
        cboDot.SelectedIndex = GetSetting("Deli_taro", "SET", "NOHIN_DOT_GYO", 10) - 3

    End Sub

    Private Sub udnMarUp_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles udnMarUp.Validating
        ' Empty input passes so that OK can store it as 0.
        If udnMarUp.Value = vbNullString Then
            e.Cancel = False
            Exit Sub
        End If
        ' Cancelling keeps focus in the box until a number is entered.
        If IsNumeric(udnMarUp.Value) = False Then
            e.Cancel = True
            MsgBox("数字以外は入力できません。", 48, "数字以外が入力されました")
            Exit Sub
        End If
        ' Accepts -99 to 99 inclusive, so 100 or -99.5 is rejected.
        If CDbl(udnMarUp.Value) < -99 Or CDbl(udnMarUp.Value) > 99 Then
            e.Cancel = True
            MsgBox("-99～99の範囲で入力して下さい。", 48, "不正な値")
            Exit Sub
        End If
    End Sub

    Private Sub udnMarLeft_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles udnMarLeft.Validating
        ' Same checks as the top offset: empty passes, otherwise numeric and within -99 to 99.
        If udnMarLeft.Value = vbNullString Then
            e.Cancel = False
            Exit Sub
        End If
        If IsNumeric(udnMarLeft.Value) = False Then
            e.Cancel = True
            MsgBox("数字以外は入力できません。", 48, "数字以外が入力されました")
            Exit Sub
        End If
        If CDbl(udnMarLeft.Value) < -99 Or CDbl(udnMarLeft.Value) > 99 Then
            e.Cancel = True
            MsgBox("-99～99の範囲で入力して下さい。", 48, "不正な値")
            Exit Sub
        End If
    End Sub

    Private Sub udnMarUp_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udnMarUp.ValueChanged
    End Sub

   
End Class
