' Edits the delivery progress of one order (`SalesData`) on a private copy (`SalesDataTmp`) and
' writes it back only through `cmdOk_Click`. `shtStatus` drives a small state machine in which
' status 1 becomes 2, status 2 becomes 3 or 0 depending on the `SHINKO` setting, and status 3
' becomes 0. `ButtonControl` re-enables the step buttons and staff lists after each move. The
' `_cmdOn` buttons advance a step, `cmdBack` undoes one, and both set `blnChange` so that closing
' the form asks whether to save.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmTopSub
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Working copy filled in `Load`; nothing here reaches the database until OK copies it into
	''' `SalesData`.
	''' </summary>
	Dim SalesDataTmp As clsSales = New clsSales("00000000", 0)
	Dim shtStatus As Short
	
	Dim Staffdata() As String
	
	Dim _cmdOn As System.Collections.Generic.List(Of System.Windows.Forms.Button) = New System.Collections.Generic.List(Of System.Windows.Forms.Button)

    Private Sub frmTopSub_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim hp As New System.Windows.Forms.HelpProvider

        With hp
            hp.HelpNamespace = HELP_FILE_NAME

            .SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
            .SetShowHelp(Me, True)
            .SetHelpKeyword(Me, "310_50_shinko.htm")
        End With

        ' Array にコントロールを登録
        _cmdOn.Add(_cmdOn_0)
        _cmdOn.Add(_cmdOn_1)
        _cmdOn.Add(_cmdOn_2)
        _cmdOn.Add(_cmdOn_3)

        '状況管理用変数初期化
		SalesDataTmp.ResetData()
		
		' Only times, staff and status are copied, and these are the fields the buttons change and
		' OK writes back.
		With SalesData
			SalesDataTmp.DeliTime = .DeliTime
			SalesDataTmp.DeliEndTime = .DeliEndTime
			SalesDataTmp.OkeTime = .OkeTime
			SalesDataTmp.StaffDemae = .StaffDemae
			SalesDataTmp.StaffOke = .StaffOke
			SalesDataTmp.Status = .Status
		End With
		
		'フォームにデータをセット
		Me.Text = "出前状況入力" & " - [ " & frmTop.lblName.Text & " 様]"
		Me.lblstaff.Text = frmTop.lblStaff.Text
		shtStatus = SalesData.Status
		
		'スタッフ一覧の取得
		strSQL = "SELECT Name from Staff"
		sqlCom.CommandText = strSQL
		
        Try
            pRS = sqlCom.ExecuteReader

            If pRS.HasRows Then

                ' Slot 0 stays empty, so names start at index 1 and combo index equals array index
                ' minus 1.
                ReDim Staffdata(0)

                While pRS.Read
                    ReDim Preserve Staffdata(UBound(Staffdata) + 1)
                    Staffdata(UBound(Staffdata)) = pRS("Name")
                End While

                _cboStaff_1.Items.Clear()
                _cboStaff_2.Items.Clear()
                _cboStaff_3.Items.Clear()

                Dim shtCnt As Short

                For shtCnt = 1 To UBound(Staffdata)

                    ' The first empty name stops the fill, and later names are not added.
                    If Staffdata(shtCnt) = "" Then Exit For

                    _cboStaff_1.Items.Add(Staffdata(shtCnt))
                    _cboStaff_2.Items.Add(Staffdata(shtCnt))
                    _cboStaff_3.Items.Add(Staffdata(shtCnt))

                    ' Pre-selects the first name so each list has a selection even when no name
                    ' matches the form's staff label.
                    If shtCnt = 1 Then
                        _cboStaff_1.SelectedIndex = 0
                        _cboStaff_2.SelectedIndex = 0
                        _cboStaff_3.SelectedIndex = 0
                    End If

                    ' A later name equal to the staff label overrides that default.
                    If Staffdata(shtCnt) = lblstaff.Text Then
                        _cboStaff_1.SelectedIndex = shtCnt - 1
                        _cboStaff_2.SelectedIndex = shtcnt - 1
                        _cboStaff_3.SelectedIndex = shtcnt - 1
                    End If

                Next shtCnt

            End If

        Catch ex As Exception
            ' The calling method's name is appended to the message.
            DB_Error(ex.Message & New Diagnostics.StackFrame(1).GetMethod().Name)

            '********大体の場合問題無いのでO K***********
        Finally
            pRS.Close()

        End Try

        'ボタン設定
        ButtonControl()

        ' Cleared after the lists are filled, so loading alone never triggers the save prompt.
        blnChange = False
        '	變更フラグ初期化
	End Sub
	
	
	Private Sub ButtonControl()
		' Status 0 enables no step button, only Back, and fills the progress bar to `picPro`'s
		' full height. Statuses 1 to 3 enable only the matching step button.
		Select Case shtStatus
			Case 1 'スタート以後
				_cmdOn_1.Enabled = True
				_cmdOn_2.Enabled = False
				_cmdOn_3.Enabled = False
				_cboStaff_1.Enabled = True
				_cboStaff_2.Enabled = False
				_cboStaff_3.Enabled = False
				cmdBack.Enabled = False
				shpPro.Height = 53
			Case 2
				_cmdOn_1.Enabled = False
				_cmdOn_2.Enabled = True
				_cmdOn_3.Enabled = False
				_cboStaff_1.Enabled = False
				_cboStaff_2.Enabled = True
				_cboStaff_3.Enabled = False
				cmdBack.Enabled = True
				shpPro.Height = 106
            Case 3 'デマエ以後
				_cmdOn_1.Enabled = False
				_cmdOn_2.Enabled = False
				_cmdOn_3.Enabled = True
				_cboStaff_1.Enabled = False
				_cboStaff_2.Enabled = False
				_cboStaff_3.Enabled = True
				cmdBack.Enabled = True
				shpPro.Height = 173
            Case 0 'オケ以後
				_cmdOn_1.Enabled = False
				_cmdOn_2.Enabled = False
				_cmdOn_3.Enabled = False
				_cboStaff_1.Enabled = False
				_cboStaff_2.Enabled = False
				_cboStaff_3.Enabled = False
				cmdBack.Enabled = True
				shpPro.Height = picPro.Height
		End Select
		
		Dim i As Short
		' An exact match to the saved delivery staff wins and ends the loop. Otherwise the
		' registry value `NAME1`, last stored by button 1, is used as the default.
		For i = 0 To _cboStaff_1.Items.Count - 1
			If SalesDataTmp.StaffDemae = _cboStaff_1.Items.Item(i) Then
				_cboStaff_1.SelectedIndex = i
				Exit For
			ElseIf GetSetting("Deli_taro", "STAFF", "NAME1") = _cboStaff_1.Items.Item(i) Then 
				_cboStaff_1.SelectedIndex = i
			End If
		Next i
		
		For i = 0 To _cboStaff_3.Items.Count - 1
			If SalesDataTmp.StaffOke = _cboStaff_3.Items.Item(i) Then
				_cboStaff_3.SelectedIndex = i
				Exit For
			ElseIf GetSetting("Deli_taro", "STAFF", "NAME3") = _cboStaff_3.Items.Item(i) Then 
				_cboStaff_3.SelectedIndex = i
			End If
		Next i
	End Sub
	
	Private Sub _cboStaff_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cboStaff_3.SelectedIndexChanged, _cboStaff_2.SelectedIndexChanged, _cboStaff_1.SelectedIndexChanged
		lblStaff2.Text = _cboStaff_1.Items.Item(_cboStaff_1.SelectedIndex)
	End Sub
	
	
	Private Sub cmdBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBack.Click
		' Back walls the state machine back one step and resets that step's time to
		' `FromOADate(1)`, an early date below the 1920 threshold. It also restores staff from the
		' unsaved `SalesData`.
		Select Case shtStatus
			Case 1
				cmdBack.Enabled = False
			Case 2
				SalesDataTmp.DeliTime = System.DateTime.FromOADate(1)
				SalesDataTmp.StaffDemae = SalesData.StaffDemae
				SalesDataTmp.Status = 1
            Case 3
				SalesDataTmp.DeliEndTime = System.DateTime.FromOADate(1)
				SalesDataTmp.Status = 2
            Case 0
				' With `SHINKO` = "1", forward jumps from 2 straight to 0, so undoing from 0
				' returns to 2 and clears both the end and oke times.
				If GetSetting("Deli_taro", "SET", "SHINKO") = "1" Then
					SalesDataTmp.OkeTime = System.DateTime.FromOADate(1)
					SalesDataTmp.DeliEndTime = System.DateTime.FromOADate(1)
					SalesDataTmp.StaffOke = SalesData.StaffOke
					SalesDataTmp.StaffDemae = SalesData.StaffDemae
					SalesDataTmp.Status = 2
				Else
					SalesDataTmp.OkeTime = System.DateTime.FromOADate(1)
					SalesDataTmp.StaffOke = SalesData.StaffOke
					SalesDataTmp.Status = 3
				End If
		End Select
		
		' Status is kept both in `shtStatus` and in the copy, and the two must agree before
		' `ButtonControl` runs.
		shtStatus = SalesDataTmp.Status
		ButtonControl()
		blnChange = True
		
	End Sub
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub _cmdOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmdOn_3.Click, _cmdOn_2.Click, _cmdOn_1.Click, _cmdOn_0.Click
		' The button's `Tag` holds its index. Index 0 is a complete-all button that the status
		' switch below still processes first.
		Dim index As Short = CShort(CType(sender, System.Windows.Forms.Button).Tag)
		Select Case shtStatus
			Case 1
				' Round-tripping `Now` through its string form keeps only what that string shows,
				' dropping fractional seconds.
				SalesDataTmp.DeliTime = Date.Parse(CStr(Now))
                ' An empty staff list leaves the staff as `Nothing`, and on OK the existing staff
                ' is then kept.
                If _cboStaff_1.Items.Count > 0 Then
                    SalesDataTmp.StaffDemae = _cboStaff_1.SelectedItem
                Else
                    SalesDataTmp.StaffDemae = Nothing
                End If

                SalesDataTmp.Status = 2
            Case 2
                If GetSetting("Deli_taro", "SET", "SHINKO") = "1" Then
                    SalesDataTmp.DeliEndTime = Date.Parse(CStr(Now))
                    SalesDataTmp.Status = 0
                Else
                    SalesDataTmp.DeliEndTime = Date.Parse(CStr(Now))
                    SalesDataTmp.Status = 3

                End If

            Case 3


                SalesDataTmp.OkeTime = Date.Parse(CStr(Now))

                If _cboStaff_3.Items.Count > 0 Then
                    SalesDataTmp.StaffOke = _cboStaff_3.SelectedItem
                Else
                    SalesDataTmp.StaffOke = Nothing
                End If

                SalesDataTmp.Status = 0
		End Select
		' Default 値を1900年1月1日に補正
		If index = 0 Then
			' Times still before 1920, such as the `FromOADate(1)` value set by Back, count as
			' unset and get the current time. For example, a `DeliTime` in 1899 gives a year
			' difference of 21, which is above 0.
			If DateDiff(VB.DateInterval.Year, SalesDataTmp.DeliTime, DateSerial(1920, 1, 1)) > 0 Then
				SalesDataTmp.DeliTime = Date.Parse(CStr(Now))
			End If
			
			If DateDiff(VB.DateInterval.Year, SalesDataTmp.DeliEndTime, DateSerial(1920, 1, 1)) > 0 Then
				SalesDataTmp.DeliEndTime = Date.Parse(CStr(Now))
			End If
			
			If DateDiff(VB.DateInterval.Year, SalesDataTmp.OkeTime, DateSerial(1920, 1, 1)) > 0 Then
				SalesDataTmp.OkeTime = Date.Parse(CStr(Now))
			End If
			
			' A blank combo falls back to the form's staff label.
			If _cboStaff_1.Text = "" Then
				SalesDataTmp.StaffDemae = lblstaff.Text
			Else
				SalesDataTmp.StaffDemae = _cboStaff_1.SelectedItem
			End If
			
			If _cboStaff_3.Text = "" Then
				SalesDataTmp.StaffOke = lblstaff.Text
			Else
				SalesDataTmp.StaffOke = _cboStaff_3.SelectedItem
			End If
			
			SalesDataTmp.Status = 0
		End If
		
		shtStatus = SalesDataTmp.Status
		ButtonControl()

		' Remembers the chosen staff per step in the registry as `NAME1` to `NAME3`, and
		' `ButtonControl` reads `NAME1` and `NAME3` back.
		Select Case index
            Case 1
                If _cboStaff_1.Items.Count > 0 Then
                    SaveSetting("Deli_taro", "STAFF", "NAME" & CStr(index), _cboStaff_1.Items.Item(_cboStaff_1.SelectedIndex))
                End If
            Case 2
                If _cboStaff_2.Items.Count > 0 Then
                    SaveSetting("Deli_taro", "STAFF", "NAME" & CStr(index), _cboStaff_2.Items.Item(_cboStaff_2.SelectedIndex))
                End If
            Case 3
                If _cboStaff_3.Items.Count > 0 Then
                    SaveSetting("Deli_taro", "STAFF", "NAME" & CStr(index), _cboStaff_3.Items.Item(_cboStaff_3.SelectedIndex))
                End If
		End Select
		
		blnChange = True
		
	End Sub
	
	Private Sub frmTopSub_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		If blnChange = True Then
			Dim shtResult As Short
			' Yes saves through the OK handler, No discards, and Cancel keeps the form open.
			shtResult = MsgBox("出前状況が変更されています。保存しますか？", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question, "保存確認")
			If shtResult = MsgBoxResult.Yes Then
				'OKボタン処理
				cmdOk_Click(cmdOk, New System.EventArgs())
				Me.Close()
			ElseIf shtResult = MsgBoxResult.No Then 
				'キャンセル処理
				Me.Dispose()
			Else
				' Cancel stops the close, so the edited copy survives.
				e.Cancel = True
			End If
		End If
	End Sub
	
	Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
		' Keeps the customer's completed-order count in step with the status. Moving from 1 or 2
		' to 0 or 3 counts one order. For example, Num 0 becomes 1, with `FirstDay` and `LastDay`
		' both set to now.
		If (SalesData.Status = 1 Or SalesData.Status = 2) Then
			If (SalesDataTmp.Status = 0 Or SalesDataTmp.Status = 3) Then
				If CustomerData.Num = 0 Then
					CustomerData.FirstDay = Date.Parse(CStr(Now))
				End If
				CustomerData.LastDay = Date.Parse(CStr(Now))
				CustomerData.Num = CustomerData.Num + 1
			End If
		Else
			' The reverse move uncounts it, and dropping to 0 resets both dates to the default
			' `Date`.
			If (SalesDataTmp.Status = 1 Or SalesDataTmp.Status = 2) Then
				If CustomerData.Num > 0 Then
					CustomerData.Num = CustomerData.Num - 1
					If CustomerData.Num = 0 Then
						CustomerData.FirstDay = New Date
						CustomerData.LastDay = New Date
					End If
				End If
			End If
		End If
		
		With SalesData
			' A staff value of `Nothing` in the copy keeps the stored staff.
			.StaffDemae = IIf(SalesDataTmp.StaffDemae <> Nothing, SalesDataTmp.StaffDemae, .StaffDemae)
			.StaffOke = IIf(SalesDataTmp.StaffOke <> Nothing, SalesDataTmp.StaffOke, .StaffOke)
			.Status = SalesDataTmp.Status
			.DeliTime = SalesDataTmp.DeliTime
			.DeliEndTime = SalesDataTmp.DeliEndTime
			.OkeTime = SalesDataTmp.OkeTime
		End With
		
		With SalesData
			' Quoting is added only after the copy-back, just before `UpdateData`, so the copy
			' itself stays unquoted.
			.StaffDemae = addSlashes(.StaffDemae)
			.StaffOke = addSlashes(.StaffOke)
			.StaffOrder = addSlashes(.StaffOrder)
		End With
		
		SalesData.UpdateData()
		CustomerData.UpdateData()
		
		' Cleared before `Close` so `FormClosing` does not ask to save again.
		blnChange = False
		Me.Close()
	End Sub
	
	''' <summary>
	''' Has no `Handles` clause, so no event is wired to it here.
	''' </summary>
	Private Sub Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		MsgBox(SalesData.Status)
    End Sub
End Class
