' Edits the SMTP settings (server, port, on/off flag, a three-way option, ID and password),
' reading and writing them with GetSetting/SaveSetting under the "Deli_taro"/"SMTP" section. The
' two OK buttons both save, but the one tagged 0 also closes the form while the one tagged 1
' leaves it open. Every edit enables both buttons, and _cmdOk_1.Enabled then serves as the
' unsaved-changes flag that FormClosing checks before the form closes.
Option Strict Off
Option Explicit On
Friend Class frmDMSMTP
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the three option buttons in index order, so the stored NIN value is a position in this
    ''' list; it is filled in Load.
    ''' </summary>
    Private _optNin As New List(Of System.Windows.Forms.RadioButton)
    Private _cmdOk As New List(Of System.Windows.Forms.Button)

    ''' <summary>
    ''' The SMTP password that cmdOk_Click stored encrypted. A value that does not decrypt, as one
    ''' saved in plain text by an earlier version, is returned as it is.
    ''' </summary>
    Friend Shared Function StoredPass() As String
        Dim strPass As String = GetSetting("Deli_taro", "SMTP", "PASS", "")
        Try
            Return System.Text.Encoding.UTF8.GetString(System.Security.Cryptography.ProtectedData.Unprotect(Convert.FromBase64String(strPass), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
        Catch ex As Exception
            Return strPass
        End Try
    End Function

    Private Sub chkSMTP_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSMTP.CheckStateChanged
        _cmdOk_0.Enabled = True
        _cmdOk_1.Enabled = True
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmdOk_0.Click, _cmdOk_1.Click
        ' The Tag of each OK button must convert to a Short, 0 or 1, and decides whether the form
        ' closes after saving.
        Dim Index As Short = CShort(CType(eventSender, System.Windows.Forms.Button).Tag)

        Call SaveSetting("Deli_taro", "SMTP", "SERVER", txtSMTP.Text)
        Call SaveSetting("Deli_taro", "SMTP", "PORT", txtPort.Text)

        If chkSMTP.CheckState = System.Windows.Forms.CheckState.Checked Then
            Call SaveSetting("Deli_taro", "SMTP", "SMTP", CStr(1))
        Else
            ' An empty string means off; Load treats any non-empty stored value as on.
            Call SaveSetting("Deli_taro", "SMTP", "SMTP", "")
        End If

        ' If none of the three option buttons is checked, the previously stored NIN value is kept.
        For i As Integer = 0 To 2
            If _optNin.Item(i).Checked Then
                Call SaveSetting("Deli_taro", "SMTP", "NIN", CStr(i))
                Exit For
            End If
        Next i

        Call SaveSetting("Deli_taro", "SMTP", "ID", txtID.Text)
        ' The password is stored encrypted for this Windows user (DPAPI), see StoredPass.
        Call SaveSetting("Deli_taro", "SMTP", "PASS", Convert.ToBase64String(System.Security.Cryptography.ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(txtPass.Text), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser)))

        ' Clearing this flag after saving stops FormClosing from asking to save again.
        _cmdOk_1.Enabled = False

        If Index = 0 Then
            Me.Close()
        End If
    End Sub

    Private Sub frmDMSMTP_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The lists must be filled before the NIN lookup below indexes _optNin.
        _optNin.Add(_optNin_0)
        _optNin.Add(_optNin_1)
        _optNin.Add(_optNin_2)
        _cmdOk.Add(_cmdOk_0)
        _cmdOk.Add(_cmdOk_1)

        txtSMTP.Text = GetSetting("Deli_taro", "SMTP", "SERVER", "smtp.mailserver.example")
        txtPort.Text = GetSetting("Deli_taro", "SMTP", "PORT", "25")
        chkSMTP.CheckState = CInt(IIf(GetSetting("Deli_taro", "SMTP", "SMTP", "") = vbNullString, System.Windows.Forms.CheckState.Unchecked, System.Windows.Forms.CheckState.Checked))
        ' A stored value outside 0 to 2, or one that is not a number, throws here.
        _optNin.Item(CInt(GetSetting("Deli_taro", "SMTP", "NIN", CStr(0)))).Checked = True
        txtID.Text = GetSetting("Deli_taro", "SMTP", "ID", "")
        txtPass.Text = StoredPass()
        ' Setting the controls above fires their change handlers, which enable the OK buttons;
        ' disabling the buttons last makes the form open with no unsaved changes.
        _cmdOk_0.Enabled = False
        _cmdOk_1.Enabled = False
    End Sub

    Private Sub frmDMSMTP_FormClosing(ByVal eventSender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If _cmdOk_1.Enabled Then
            Dim Rc As Short = CShort(MsgBox("設定が変更されています。保存しますか？", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Exclamation, "保存確認"))
            If Rc = MsgBoxResult.Yes Then
                ' Passing _cmdOk_0 as sender gives index 0, so the settings are saved the same way
                ' as the save-and-close button.
                Call cmdOk_Click(_cmdOk_0, New System.EventArgs())
                Me.Close()
            ElseIf Rc = MsgBoxResult.No Then
                ' With No, nothing is saved and the close goes ahead.
                _cmdOk_1.Dispose()
            Else
                ' Cancel keeps the form open with its edits.
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub optNin_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optNin_2.CheckedChanged, _optNin_1.CheckedChanged, _optNin_0.CheckedChanged
        ' Any change to the option, ID, password, server or port marks the settings as unsaved.
        _cmdOk_0.Enabled = True
        _cmdOk_1.Enabled = True
    End Sub

    Private Sub txtID_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtID.TextChanged
        _cmdOk_0.Enabled = True
        _cmdOk_1.Enabled = True
    End Sub

    Private Sub txtPass_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPass.TextChanged
        _cmdOk_0.Enabled = True
        _cmdOk_1.Enabled = True
    End Sub

    Private Sub txtSMTP_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSMTP.TextChanged
        _cmdOk_0.Enabled = True
        _cmdOk_1.Enabled = True
    End Sub

    Private Sub txtPort_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPort.TextChanged
        _cmdOk_0.Enabled = True
        _cmdOk_1.Enabled = True
    End Sub

    Private Sub txtPort_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPort.Validating
        ' An empty port is accepted. Otherwise, text that IsNumeric rejects cancels validation, so
        ' focus stays in the box until the text is fixed or cleared.
        If txtPort.Text = "" Then
            e.Cancel = False
        Else
            If IsNumeric(txtPort.Text) = False Then
                e.Cancel = True
                MsgBox("数字以外は入力できません。", MsgBoxStyle.Exclamation, "数字以外が入力されました")
            End If
        End If
    End Sub
End Class
