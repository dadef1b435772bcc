' SCAFFOLD: replaced by the real form
Friend Class frmOutTotal
    Inherits System.Windows.Forms.Form
    Friend WithEvents lblDay As New Label
    Friend WithEvents lblOutShi As New Label
    Friend WithEvents lblOutKei As New Label
    Friend WithEvents lblOutTotal As New Label
    Friend WithEvents lblInEtc As New Label
    Friend WithEvents lblInTotal As New Label
    Friend WithEvents lblUri As New Label
    Friend WithEvents lblHai As New Label
    Friend WithEvents lblUriTotal As New Label
    Friend WithEvents lblAra As New Label
    Friend WithEvents lblAraPa As New Label
    Friend WithEvents lsvOutTotal As New ListView
    Friend WithEvents lsvInTotal As New ListView
End Class
