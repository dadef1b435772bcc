''' <summary>
''' Shows the program version and the rental expiry date. The change button opens frmLicense as a
''' modal dialog, and the point button does nothing.
''' </summary>
Friend Class frmRegist
    Inherits System.Windows.Forms.Form

	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Close()
		
	End Sub
	
	Private Sub cmdChange_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChange.Click
		
		frmLicense.ShowDialog()
		
	End Sub
	
	'ポイント修正（非表示にしてある）
	Private Sub cmdPoint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPoint.Click
		
	End Sub
	
	Private Sub frmRegist_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Builds text such as Ver. 1.2.3 from the major, minor and build parts, leaving out the
        ' revision.
        lblVersion.Text = "Ver. " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build

        ' Any year before 2000 counts as no expiry, so the label is left blank.
        If Year(dtmRentaKigen) < 2000 Then
            lblKigen.Text = ""
        Else
            lblKigen.Text = "レンタル期限:" & dtmRentaKigen
        End If

	End Sub
End Class
