' A modal form for choosing an order's scheduled time. The user can set the time by hour buttons
' plus AM/PM and 5-minute buttons, or by offset buttons that count forward from now. The working
' date and time lives in dtpYoTime2 and is mirrored in shtYear through shtMin: getDate runs on
' every value change, and putDate rebuilds the picker from those fields. OK copies the result to
' formPreYoTime and stores the chosen offset index in the registry so the next load can reselect
' it.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Friend Class frmOrderTime
	Inherits System.Windows.Forms.Form
	'時間選択ボタンの現在選択されているテキスト
	Dim shtYoFun As Short
    Dim _optJi As New List(Of System.Windows.Forms.RadioButton)
    Dim _optFun As New List(Of System.Windows.Forms.RadioButton)
    Dim _optFungo As New List(Of System.Windows.Forms.RadioButton)
	Dim shtYear As Short
	Dim shtMon As Short
	Dim shtDay As Short
	Dim shtHour As Short
	Dim shtMin As Short
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        modCommon.formPreYoTime.dtpTime.Value = Me.dtpYoTime2.Value
        SaveSetting("Deli_taro", "YO_TIME", "FUN", CStr(shtYoFun))
		Me.Close()
	End Sub
	
	Private Sub frmOrderTime_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Index As Short

        _optJi.Clear()
		_optJi.Add(_optJi_0)
		_optJi.Add(_optJi_1)
		_optJi.Add(_optJi_2)
		_optJi.Add(_optJi_3)
		_optJi.Add(_optJi_4)
		_optJi.Add(_optJi_5)
		_optJi.Add(_optJi_6)
		_optJi.Add(_optJi_7)
		_optJi.Add(_optJi_8)
		_optJi.Add(_optJi_9)
		_optJi.Add(_optJi_10)
		_optJi.Add(_optJi_11)

        _optFun.Clear()
		_optFun.Add(_optFun_0)
		_optFun.Add(_optFun_1)
		_optFun.Add(_optFun_2)
		_optFun.Add(_optFun_3)
		_optFun.Add(_optFun_4)
		_optFun.Add(_optFun_5)
		_optFun.Add(_optFun_6)
		_optFun.Add(_optFun_7)
		_optFun.Add(_optFun_8)
		_optFun.Add(_optFun_9)
		_optFun.Add(_optFun_10)
		_optFun.Add(_optFun_11)

        _optFungo.Clear()
		_optFungo.Add(_optFungo_0)
		_optFungo.Add(_optFungo_1)
		_optFungo.Add(_optFungo_2)
		_optFungo.Add(_optFungo_3)
		_optFungo.Add(_optFungo_4)
		_optFungo.Add(_optFungo_5)
		_optFungo.Add(_optFungo_6)
		_optFungo.Add(_optFungo_7)
		_optFungo.Add(_optFungo_8)
		_optFungo.Add(_optFungo_9)
		_optFungo.Add(_optFungo_10)
		' Indexes 10 to 15 all point to _optFungo_10, and 16 to 21 to _optFungo_16, so a stored
		' index in those ranges still selects a real button.
		_optFungo.Add(_optFungo_10)
		_optFungo.Add(_optFungo_10)
		_optFungo.Add(_optFungo_10)
		_optFungo.Add(_optFungo_10)
		_optFungo.Add(_optFungo_10)
		_optFungo.Add(_optFungo_16)
		_optFungo.Add(_optFungo_16)
		_optFungo.Add(_optFungo_16)
		_optFungo.Add(_optFungo_16)
		_optFungo.Add(_optFungo_16)
		_optFungo.Add(_optFungo_16)
		_optFungo.Add(_optFungo_22)
		
		dtpYoTime2.Value = formPreYoTime.dtpTime.Value
		Call getDate()
		
		Dim shtWork As Short
		' HH gives 0–23, so 15 becomes button 3 with PM checked. Checking these buttons here also
		' fires their handlers, which call putDate.
		shtWork = CShort(Format(dtpYoTime2.Value, "HH"))
		If shtWork >= 12 Then
			Index = shtWork - 12
			_optAMPM_1.Checked = True
		Else
			Index = shtWork
			_optAMPM_0.Checked = True
		End If
		_optJi(Index).Checked = True
		
		
		Index = CShort(Format(dtpYoTime2.Value, "mm"))
		' Minutes snap down to a 5-minute step: 37 gives 7.4, truncated to button 7, and its
		' handler sets shtMin to 35.
		_optFun(CInt(Int(Index / 5))).Checked = True
		
		' The setting is read after the hour and minute buttons are checked, because their
		' handlers reset shtYoFun to 999. Checking a stored offset then recomputes the time from
		' the current clock, replacing the preset time.
		shtYoFun = CShort(GetSetting("Deli_taro", "YO_TIME", "FUN", CStr(999)))
        If shtYoFun <> 999 Then
            _optFungo(shtYoFun).Checked = True
        End If
		
		Timer1.Start()
	End Sub
	
	Private Sub _optJi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
		Handles _optJi_0.CheckedChanged, _optJi_1.CheckedChanged, _optJi_2.CheckedChanged, _optJi_3.CheckedChanged, _
		_optJi_4.CheckedChanged, _optJi_5.CheckedChanged, _optJi_6.CheckedChanged, _optJi_7.CheckedChanged, _
		_optJi_8.CheckedChanged, _optJi_9.CheckedChanged, _optJi_10.CheckedChanged, _optJi_11.CheckedChanged
		Dim ThisOne As System.Windows.Forms.RadioButton = CType(sender, System.Windows.Forms.RadioButton)
		' The Tag holds the 0–11 position, and the current AM/PM choice decides whether 12 is
		' added.
		Dim Index As Short = CShort(ThisOne.Tag)
        If _optAMPM_0.Checked Then
            shtHour = Index
        Else
            shtHour = CShort(Index + 12)
        End If
		Call putDate()
		
		' A manual hour choice drops any remembered offset, so OK saves 999.
		shtYoFun = 999
	End Sub
	
	Private Sub _optFun_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
		Handles _optFun_0.CheckedChanged, _optFun_1.CheckedChanged, _optFun_2.CheckedChanged, _optFun_3.CheckedChanged, _
		_optFun_4.CheckedChanged, _optFun_5.CheckedChanged, _optFun_6.CheckedChanged, _optFun_7.CheckedChanged, _
		_optFun_8.CheckedChanged, _optFun_9.CheckedChanged, _optFun_10.CheckedChanged, _optFun_11.CheckedChanged
		Dim ThisOne As System.Windows.Forms.RadioButton = CType(sender, System.Windows.Forms.RadioButton)
		Dim Index As Short = CShort(ThisOne.Tag)
		shtMin = CShort(Index * 5)
		Call putDate()
		shtYoFun = 999
	End Sub
	
	Private Sub _optFungo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
		Handles _optFungo_22.CheckedChanged, _optFungo_16.CheckedChanged, _optFungo_10.CheckedChanged, _
		_optFungo_9.CheckedChanged, _optFungo_8.CheckedChanged, _optFungo_7.CheckedChanged, _optFungo_6.CheckedChanged, _
		_optFungo_5.CheckedChanged, _optFungo_4.CheckedChanged, _optFungo_3.CheckedChanged, _optFungo_2.CheckedChanged, _
		_optFungo_1.CheckedChanged, _optFungo_0.CheckedChanged
		Dim ThisOne As System.Windows.Forms.RadioButton = CType(sender, System.Windows.Forms.RadioButton)
        Dim Index As Short = CShort(ThisOne.Tag)

        Dim shtAdd As Short
        ' The offset is Tag×5+10 minutes. For example, Tag 3 gives 25 minutes after the current
        ' time.
        shtAdd = CShort(Index * 5 + 10)
        ' Setting the picker fires ValueChanged, which refreshes the date fields through getDate.
        dtpYoTime2.Value = DateAdd(Microsoft.VisualBasic.DateInterval.Minute, shtAdd, Date.Parse(Now))
        shtYoFun = Index
    End Sub

	''' <summary>
	''' Splits the picker value into the fields that putDate reassembles. It runs after every picker
	''' change, so the fields track the picker.
	''' </summary>
	Private Sub getDate()
		shtYear = CShort(Format(dtpYoTime2.Value, "yyyy"))
		shtMon = CShort(Format(dtpYoTime2.Value, "MM"))
		shtDay = CShort(Format(dtpYoTime2.Value, "dd"))
		shtHour = CShort(Format(dtpYoTime2.Value, "HH"))
		shtMin = CShort(Format(dtpYoTime2.Value, "mm"))
	End Sub
	
	Private Sub putDate()

		Try
			' Builds text such as "2024/3/5 9:5" for CDate. If parsing fails, the picker keeps its
			' old value and the text is shown instead.
			dtpYoTime2.Value = CDate(shtYear & "/" & shtMon & "/" & shtDay & " " & shtHour & ":" & shtMin)
		Catch ex As Exception
			MsgBox(shtYear & "/" & shtMon & "/" & shtDay & " " & shtHour & ":" & shtMin)
		End Try
		
	End Sub
	
	Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
		lblTime.Text = Format(Now, "yyyy/MM/dd HH:mm")
	End Sub
	
	Private Sub _optAMPM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
		Handles _optAMPM_1.CheckedChanged, _optAMPM_0.CheckedChanged
		'時間オプションのクリックイベント
		Dim Index As Short
		Dim shtHour_Renamed As Short
		
        ' If no hour button is checked, the hour stays 0, which gives 0:xx for AM or 12:xx for PM.
        For Index = 0 To 11
            If _optJi(Index).Checked Then
                shtHour_Renamed = Index
                Exit For
            End If
        Next Index
		
		'午前午後判定
        If _optAMPM_1.Checked Then shtHour_Renamed = CShort(shtHour_Renamed + 12)
		shtHour = shtHour_Renamed
		
		Call putDate()
	End Sub
	
	Private Sub frmOrderTime_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The form instance is disposed on close, so it cannot be shown again.
        Dispose()
	End Sub
	
	Private Sub dtpYoTime2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpYoTime2.ValueChanged
		Call getDate()
	End Sub
End Class
