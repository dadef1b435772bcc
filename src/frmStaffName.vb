' SCAFFOLD: replaced by the real form
Friend Class frmStaffName
    Inherits System.Windows.Forms.Form
End Class
