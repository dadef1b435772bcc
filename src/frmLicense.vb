' SCAFFOLD: replaced by the real form
Friend Class frmLicense
    Inherits System.Windows.Forms.Form
End Class
