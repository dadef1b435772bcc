Option Strict Off
Option Explicit On
''' <summary>
''' Start-up window. frmMDI_Load shows it while StartUp runs, then closes it.
''' </summary>
Partial Friend Class frmSplash
    Inherits System.Windows.Forms.Form

    Private Sub frmSplash_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'アプリケーションのタイトル
        lblTitle.Text = My.Application.Info.Title

        'バージョン
        lblVersion.Text = System.String.Format(lblVersion.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build)

        '著作権
        lblCopyright.Text = My.Application.Info.Copyright
    End Sub
End Class
