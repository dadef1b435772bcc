''' <summary>
''' Lets the user switch an option on and pick a character count from one to five, saving both under
''' Deli_taro/RP with SaveSetting. Load reads the saved values, defaulting to 0, fills the combo box
''' and selects the saved index. OK writes the values back and closes, while Cancel closes without
''' saving. The check box's state decides whether the combo box and its label are enabled.
''' </summary>
Friend Class frmRPSyokei
    Inherits System.Windows.Forms.Form
	
	Private Sub chkSyokei_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSyokei.CheckStateChanged
		
		' A CheckState of 1 is Checked, so Indeterminate disables the controls just as Unchecked
		' does.
		If chkSyokei.CheckState = 1 Then
			cboMojiNum.Enabled = True
			lblSyokei.Enabled = True
		Else
			cboMojiNum.Enabled = False
			lblSyokei.Enabled = False
		End If
		
	End Sub
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Close()
		
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		SaveSetting("Deli_taro", "RP", "SYOKEI", CStr(CInt(chkSyokei.CheckState)))
		SaveSetting("Deli_taro", "RP", "MojiNum", CStr(Me.cboMojiNum.SelectedIndex))
		
		Me.Close()
		
	End Sub
	
	Private Sub frmRPSyokei_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim MojiNum As Short
		Dim I As Integer
		
		chkSyokei.CheckState = CType(CInt(GetSetting("Deli_taro", "RP", "SYOKEI", CStr(0))), System.Windows.Forms.CheckState)
		MojiNum = CShort(GetSetting("Deli_taro", "RP", "MojiNum", "0"))
		
		cboMojiNum.Items.Clear()
		' Items 0 to 4 read one to five, so a saved index of 2 selects the third-character entry.
		For I = 1 To 5
			cboMojiNum.Items.Add(CStr(I) & "文字目まで")
		Next I
		
		cboMojiNum.SelectedIndex = MojiNum
		
		' The enabled state is set here as well, so the loaded setting is reflected when the form
		' opens.
		If chkSyokei.CheckState = 1 Then
			cboMojiNum.Enabled = True
			lblSyokei.Enabled = True
		Else
			cboMojiNum.Enabled = False
			lblSyokei.Enabled = False
		End If
		
	End Sub
End Class
