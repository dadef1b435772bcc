''' <summary>
''' Dialog for choosing whether orders are entered for the current day or for a past date. The date
''' is kept in the shared pstrOrderDay as yyyyMMdd and the past-order switch in pblnOrderDay. Both
''' are read on load and updated as the picker and option buttons change. On close, frmOrder's
''' caption shows either the chosen past date or the normal title.
''' </summary>
Friend Class frmOrderDay


    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

    Private Sub dtpOrder_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dtpOrder.ValueChanged
        pstrOrderDay = Format(dtpOrder.Value, "yyyyMMdd")
    End Sub

    Private Sub frmOrderDay_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        If pstrOrderDay <> Nothing Then
            ' The stored string is split by position into four year digits, two month digits and
            ' two day digits.
            dtpOrder.Value = DateSerial(CInt(Strings.Left(pstrOrderDay, 4)), CInt(Mid(pstrOrderDay, 5, 2)), CInt(Strings.Right(pstrOrderDay, 2)))
        Else
            ' With no stored date, today is shown and stored, so pstrOrderDay is never empty after
            ' load.
            dtpOrder.Value = DateTime.Parse(CStr(Now))
            pstrOrderDay = Format(dtpOrder.Value, "yyyyMMdd")
        End If

        If pblnOrderDay = True Then
            _optDay_1.Checked = True
        Else
            _optDay_0.Checked = True
        End If


    End Sub

    Private Sub frmOrderDay_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Dim strDay As String

        strDay = Format(dtpOrder.Value, "yyyy/MM/dd")

        If pblnOrderDay = True Then
            frmOrder.Text = "過去注文入力中 - " & strDay
        Else
            frmOrder.Text = "注文受付"
        End If

    End Sub

    Private Sub _optDay_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optDay_1.CheckedChanged, _optDay_0.CheckedChanged
        ' Option 0 means current-day entry, so the picker is locked and the flag cleared; a change
        ' to either button reruns this.
        If _optDay_0.Checked = True Then
            dtpOrder.Enabled = False
            pblnOrderDay = False
        Else
            dtpOrder.Enabled = True
            pblnOrderDay = True
        End If
    End Sub
End Class
