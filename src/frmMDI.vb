' Holds the MDI parent form's designer-owned controls and its per-window state. The constructor
' builds the controls through InitializeComponent, Dispose releases the designer's component
' container before the base form cleans up, and the other fields keep child-form references and a
' point-of-service line display.
Option Strict Off
Option Explicit On
Imports System.Threading.Thread
Imports Microsoft.PointOfService
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmMDI
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' The base constructor runs first, so the form exists before InitializeComponent adds
        ' controls to it.
        MyBase.New()
        'この呼び出しは Windows フォーム デザイナーで必要です。
        InitializeComponent()
    End Sub
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Managed components are released only on explicit disposal, not during finalization.
        If Disposing Then
            ' Only designer code creates components, so it can be Nothing when no control needed a
            ' container.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents _StatusBar1_Panel4 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _StatusBar1_Panel5 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents StatusBar1 As System.Windows.Forms.StatusStrip
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents mnuZipDB As System.Windows.Forms.ToolStripMenuItem
#End Region

    Dim shtUpper As Short
    Dim shtLower As Short
    Const GROUP_NUM As Short = 6
    Dim shtPosition As Short
    Dim _Panel As New List(Of Panel)

    Private mfrmCustView As frmCustView
    Private mfrmDM As frmDM
    Private mfrmKake As frmKake
    Private mfrmOrder As frmOrder
    Private mfrmOut As frmOut
    Private mfrmSalesView As frmSalesView
    Private mfrmTop As frmTop

    ''' <summary>
    ''' Stays Nothing until it is assigned, so any use must check for Nothing first.
    ''' </summary>
    Public m_Display As LineDisplay = Nothing
End Class
