' SCAFFOLD: replaced by the real form
Friend Class frmTelDataIn
    Inherits System.Windows.Forms.Form
End Class
