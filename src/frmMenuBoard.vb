' SCAFFOLD: replaced by the real form
Friend Class frmMenuBoard
    Inherits System.Windows.Forms.Form
    Friend WithEvents tabM As New TabControl
    Friend WithEvents cboPanel As New ComboBox
    Friend WithEvents cboPanel_mae As New ComboBox
    Friend WithEvents cboPanel_ato As New ComboBox
    Friend WithEvents _cmdOK_0 As New Button
    Friend WithEvents _cmdOK_1 As New Button
    Public _cmdMenu As New List(Of Button)
End Class
