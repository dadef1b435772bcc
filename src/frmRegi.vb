Option Strict Off
Option Explicit On

''' <summary>
''' お釣り計算機 (F12 on frmOrder and frmOrderChange). The caller sets formPreMenu to itself; its
''' lblTotal is the amount to pay. The tendered amount is keyed in and "＝" shows the change.
''' </summary>
Friend Class frmRegi
	Inherits System.Windows.Forms.Form

	Private mcurTotal As Decimal

	'// =======================================================
	'// フォームロード
	'// =======================================================
	Private Sub frmRegi_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' lblTotal holds text such as "\1,234"; the yen sign is dropped before converting.
		mcurTotal = CDec(Replace(modCommon.formPreMenu.lblTotal.Text, "\", ""))

		lblTotal.Text = Format(mcurTotal, "\\#,0")
		' The change for a 10,000 or 5,000 yen note, as the slips print it.
		lblOtsuriBack.Text = Otsuri_Back(mcurTotal)
		txtAzukari.Text = Nothing
		lblOtsuri.Text = Nothing
	End Sub

	Private Sub frmRegi_Shown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Shown
		txtAzukari.Focus()
	End Sub

	'// =======================================================
	'// 数字ボタン (Tag is the digits the button adds)
	'// =======================================================
	Private Sub _cmdNum_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
		Handles _cmdNum_0.Click, _cmdNum_1.Click, _cmdNum_2.Click, _cmdNum_3.Click, _cmdNum_4.Click, _
		_cmdNum_5.Click, _cmdNum_6.Click, _cmdNum_7.Click, _cmdNum_8.Click, _cmdNum_9.Click, _cmdNum_10.Click

		If Len(txtAzukari.Text & CType(eventSender, Button).Tag) <= txtAzukari.MaxLength Then
			txtAzukari.Text = txtAzukari.Text & CType(eventSender, Button).Tag
		End If
		lblOtsuri.Text = Nothing
		txtAzukari.Focus()
		txtAzukari.SelectionStart = Len(txtAzukari.Text)
	End Sub

	Private Sub cmdClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClear.Click
		txtAzukari.Text = Nothing
		lblOtsuri.Text = Nothing
		txtAzukari.Focus()
	End Sub

	'// =======================================================
	'// ＝ : お釣りを表示し、設定によりレジを開く
	'// =======================================================
	Private Sub cmdEqual_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEqual.Click
		Dim curAzukari As Decimal
		Dim strRegi As String

		If Not IsNumeric(txtAzukari.Text) Then
			txtAzukari.Focus()
			Exit Sub
		End If
		curAzukari = CDec(txtAzukari.Text)

		If curAzukari < mcurTotal Then
			lblOtsuri.Text = Nothing
			MsgBox("お預かり金額が不足しています。" & vbCrLf & "不足：" & Format(mcurTotal - curAzukari, "\\#,0"), MsgBoxStyle.Exclamation, "お釣り計算機")
			txtAzukari.Focus()
			Exit Sub
		End If

		lblOtsuri.Text = Format(curAzukari - mcurTotal, "\\#,0")

		' SET/REGI is written by frmSettei as the check "お釣り計算機[F12]で「＝」をクリックした時"
		' (0/1) followed by the order-time choice (1 to 3) that Order_go reads from the right.
		strRegi = GetSetting("Deli_taro", "SET", "REGI", "")
		If Len(strRegi) > 1 And Microsoft.VisualBasic.Left(strRegi, 1) = "1" Then
			frmMDI.Regi_Open()
		End If
	End Sub

	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		Me.Close()
	End Sub
End Class
