' SCAFFOLD: replaced by the real form
Friend Class frmSplash
    Inherits System.Windows.Forms.Form
End Class
