Option Strict Off
Option Explicit On
Imports Microsoft.PointOfService

''' <summary>
''' ラスターレジ (RP/REGITYPE = 2): the cash drawer hangs on the receipt printer's drawer kick-out
''' connector. frmMDI.Regi_Open_RP shows this form and closes it at once, so all the work is in
''' Load: the receipt printer "DeliPR" (as frmPrinterR opens it) is sent the drawer kick-out
''' command and let go again.
''' </summary>
Friend Class frmCD
	Inherits System.Windows.Forms.Form

	Dim ESC As String = Chr(&H1B)

	Private Sub frmCD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim _PosExplorer As PosExplorer
		Dim pIDeviceInfo As DeviceInfo
		Dim m_PosPrinter As PosPrinter = Nothing
		Dim strMsg As String

		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

		strMsg = "レシートプリンタとの接続に失敗しました。" & vbNewLine & _
				 "物理デバイス名が[DeliPR]に設定されているか確認して下さい。"
		Try
			_PosExplorer = New PosExplorer
			pIDeviceInfo = _PosExplorer.GetDevice("PosPrinter", "DeliPR")
			m_PosPrinter = CType(_PosExplorer.CreateInstance(pIDeviceInfo), PosPrinter)
			m_PosPrinter.Open()
			strMsg = "このデバイスへの排他権を得ることが出来ませんでした。"
			m_PosPrinter.Claim(1000)
			strMsg = "デバイスは使用できません。"
			m_PosPrinter.DeviceEnabled = True

			'ドロワーキック ESC p m t1 t2 : connector pin 2, on 25 x 2 ms, off 250 x 2 ms
			strMsg = "レジを開けませんでした。"
			m_PosPrinter.PrintNormal(PrinterStation.Receipt, ESC & "p" & Chr(0) & Chr(25) & ChrW(250))
		Catch ex As Exception
			MsgBox(strMsg & vbNewLine & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "レジ")
		End Try

		If Not m_PosPrinter Is Nothing Then
			Try
				m_PosPrinter.DeviceEnabled = False
				m_PosPrinter.Release()
			Catch ex As Exception
			Finally
				m_PosPrinter.Close()
			End Try
		End If
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub
End Class
