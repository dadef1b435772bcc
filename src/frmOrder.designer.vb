Partial Class frmOrder
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        HelpProv = New System.Windows.Forms.HelpProvider()
        _cmd50 = New List(Of Button)()
        _cmdMenu = New List(Of Button)()
        strBoardItemNo = New String(120) {}
        InitializeComponent()
        MdiParent = My.Forms.frmMDI
        My.Forms.frmMDI.Show()
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Public WithEvents cmdNoGo As System.Windows.Forms.Button
    Public WithEvents txtItemNo As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents fraNo As System.Windows.Forms.GroupBox
    Public WithEvents vsbMain As VScrollBar
    Public WithEvents _cmdMenu_102 As Button
    Public WithEvents _cmdMenu_103 As Button
    Public WithEvents _cmdMenu_104 As Button
    Public WithEvents _cmdMenu_105 As Button
    Public WithEvents _cmdMenu_110 As Button
    Public WithEvents _cmdMenu_109 As Button
    Public WithEvents _cmdMenu_108 As Button
    Public WithEvents _cmdMenu_107 As Button
    Public WithEvents _cmdMenu_117 As Button
    Public WithEvents _cmdMenu_118 As Button
    Public WithEvents _cmdMenu_119 As Button
    Public WithEvents _cmdMenu_120 As Button
    Public WithEvents _cmdMenu_115 As Button
    Public WithEvents _cmdMenu_114 As Button
    Public WithEvents _cmdMenu_113 As Button
    Public WithEvents _cmdMenu_112 As Button
    Public WithEvents _cmdMenu_82 As Button
    Public WithEvents _cmdMenu_83 As Button
    Public WithEvents _cmdMenu_84 As Button
    Public WithEvents _cmdMenu_85 As Button
    Public WithEvents _cmdMenu_90 As Button
    Public WithEvents _cmdMenu_89 As Button
    Public WithEvents _cmdMenu_88 As Button
    Public WithEvents _cmdMenu_87 As Button
    Public WithEvents _cmdMenu_97 As Button
    Public WithEvents _cmdMenu_98 As Button
    Public WithEvents _cmdMenu_99 As Button
    Public WithEvents _cmdMenu_100 As Button
    Public WithEvents _cmdMenu_95 As Button
    Public WithEvents _cmdMenu_94 As Button
    Public WithEvents _cmdMenu_93 As Button
    Public WithEvents _cmdMenu_92 As Button
    Public WithEvents _cmdMenu_62 As Button
    Public WithEvents _cmdMenu_63 As Button
    Public WithEvents _cmdMenu_64 As Button
    Public WithEvents _cmdMenu_65 As Button
    Public WithEvents _cmdMenu_70 As Button
    Public WithEvents _cmdMenu_69 As Button
End Class
