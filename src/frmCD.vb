' SCAFFOLD: replaced by the real form
Friend Class frmCD
    Inherits System.Windows.Forms.Form
End Class
