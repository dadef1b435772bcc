' SCAFFOLD: replaced by the real form
Friend Class frmLogin
    Inherits System.Windows.Forms.Form
End Class
