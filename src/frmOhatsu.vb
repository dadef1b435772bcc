' SCAFFOLD: replaced by the real form
Friend Class frmOhatsu
    Inherits System.Windows.Forms.Form
End Class
