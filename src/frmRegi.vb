' SCAFFOLD: replaced by the real form
Friend Class frmRegi
    Inherits System.Windows.Forms.Form
End Class
