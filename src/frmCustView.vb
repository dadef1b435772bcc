' Builds the customer view form as an MDI child: it declares the designer's controls, releases the
' designer's component container on disposal, and at construction attaches the form to the frmMDI
' default instance and shows that parent.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmCustView
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
    'フォームが Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call, not during
        ' finalization.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the form's own window resources are always
        ' released.
        MyBase.Dispose(Disposing)
    End Sub
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets handlers bind to these controls through Handles clauses.
    ''' </summary>
    Public WithEvents cmdMailSearch As System.Windows.Forms.Button
    Public WithEvents txtMail As System.Windows.Forms.TextBox
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents txtTelSearch As System.Windows.Forms.TextBox
    Public WithEvents cmdTelSearch As System.Windows.Forms.Button
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents cmdIDSearch As System.Windows.Forms.Button
    Public WithEvents txtIDSearch As System.Windows.Forms.TextBox
    Public WithEvents fraIDSearch As System.Windows.Forms.GroupBox
    Public WithEvents _cmd50_177 As System.Windows.Forms.Button
    Public WithEvents _cmd50_178 As System.Windows.Forms.Button
    Public WithEvents _cmd50_179 As System.Windows.Forms.Button
    Public WithEvents _cmd50_180 As System.Windows.Forms.Button
    Public WithEvents _cmd50_181 As System.Windows.Forms.Button
    Public WithEvents _cmd50_182 As System.Windows.Forms.Button
    Public WithEvents _cmd50_183 As System.Windows.Forms.Button
    Public WithEvents _cmd50_184 As System.Windows.Forms.Button
    Public WithEvents _cmd50_8 As System.Windows.Forms.Button
    Public WithEvents _cmd50_186 As System.Windows.Forms.Button
    Public WithEvents _cmd50_187 As System.Windows.Forms.Button
    Public WithEvents _cmd50_188 As System.Windows.Forms.Button
    Public WithEvents _cmd50_189 As System.Windows.Forms.Button
    Public WithEvents _cmd50_190 As System.Windows.Forms.Button
    Public WithEvents _cmd50_191 As System.Windows.Forms.Button
    Public WithEvents _cmd50_192 As System.Windows.Forms.Button
    Public WithEvents _cmd50_193 As System.Windows.Forms.Button
    Public WithEvents _cmd50_194 As System.Windows.Forms.Button
    Friend WithEvents btnCust As System.Windows.Forms.Button
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents dgvCust As System.Windows.Forms.DataGridView
#End Region 

	Private shtMotoNum As Short
    ''' <summary>
    ''' The list is created when the field initializes, so it is never Nothing, and it starts empty.
    ''' </summary>
    Dim _cmd50 As New List(Of Button)

    ''' <summary>
    ''' The debugger steps over this constructor instead of stopping in it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.MdiParent = frmMDI
        ' Only the parent is shown here, and this form becomes visible once its own Show is
        ' called.
        frmMDI.Show()
    End Sub
End Class
