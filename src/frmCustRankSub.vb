' Form whose only behavior is calling RankMake each time it becomes the active window.
Option Strict Off
Option Explicit On
Friend Class frmCustRankSub
	Inherits System.Windows.Forms.Form
	
	Private Sub frmCustRankSub_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		Call RankMake()
	End Sub
End Class
