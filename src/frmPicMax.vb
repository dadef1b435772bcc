' Shows frmCust.picDraw's image filling a maximized window; on load the form maximizes, sizes
' picMax to its client area and takes that image, and Escape closes it.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms

Friend Class frmPicMax
    Inherits System.Windows.Forms.Form

	Private Sub frmPicMax_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ 65536
		' Only Escape is handled; every other key is ignored.
		If KeyCode = System.Windows.Forms.Keys.Escape Then
            Me.Close()
		End If
	End Sub

	Private Sub frmPicMax_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.picMax.Left = 0
        Me.picMax.Top = 0
        Me.picMax.Width = Me.ClientRectangle.Width
        Me.picMax.Height = Me.ClientRectangle.Height

        ' Assigning the Image shares the same object with frmCust.picDraw, so no picture data is
        ' duplicated.
        Me.picMax.Image = frmCust.picDraw.Image
	End Sub
End Class
