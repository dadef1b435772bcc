Option Strict Off
Option Explicit On
Friend Class frmPostPA
	Inherits System.Windows.Forms.Form
	Private _cmdPa As New List(Of Button)
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()

    End Sub

    Private Sub frmPostPA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _cmdPa.Add(_cmdPA_0)
        _cmdPa.Add(_cmdPA_1)

    End Sub

    Private Sub _cmdPA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmdPA_0.Click, _cmdPA_1.Click
        Dim Index As Short = CType(sender, Button).Tag
        ' The index is inverted: button 0 sets intP_A to 1, which is the zip-prefix search.
        Select Case Index
            Case 0
                '郵便番号から住所を得るための処理
                intP_A = 1
            Case Else
                '住所から郵便番号を得るための処理
                intP_A = 0
        End Select
        System.Windows.Forms.Application.DoEvents()

        ' The chooser is hidden before the lookup dialog opens, so only frmPost stays on screen,
        ' and closed once it returns (disposed before, Mono's X11 driver fails in frmPost).
        Me.Hide()
        frmPost.ShowDialog()
        Me.Close()

    End Sub

    ' Mono leaves the calling window disabled when a dialog disposes itself inside ShowDialog, so
    ' the dialog is closed first and disposed here; the next opening starts empty.
    Private Sub frmPostPA_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

End Class
