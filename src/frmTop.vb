' SCAFFOLD: replaced by the real form
Friend Class frmTop
    Inherits System.Windows.Forms.Form
    Friend WithEvents lblName As New Label
    Friend WithEvents lblStaff As New Label
    Public Sub Re_View()
    End Sub
End Class
