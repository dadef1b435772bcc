Partial Class frmCustView
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public WithEvents fra50Search As System.Windows.Forms.GroupBox
	Public WithEvents Frame2 As System.Windows.Forms.Panel
	Public WithEvents imlSmall As System.Windows.Forms.ImageList
#End Region 
End Class
