' Designer-style partial Windows Form that declares its controls, plus two picture-related flags
' and a button list. The constructor builds the base form and then runs InitializeComponent.
' Dispose releases the components container only on an explicit dispose, then always hands off to
' the base form. Option Strict Off permits late binding and implicit narrowing conversions
' anywhere in this class.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing

Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmCust
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
	''' <summary>
	''' Until InitializeComponent runs, every control field below stays Nothing, so nothing may
	''' touch them before this constructor finishes.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only for an explicit Dispose call; on the finalizer path the managed
        ' components are left alone.
        If Disposing Then
            ' components is Nothing when no nonvisual component was ever added, so the check
            ' prevents a NullReferenceException.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base form's cleanup runs on both paths, whatever Disposing is.
        MyBase.Dispose(Disposing)
    End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdMap As System.Windows.Forms.Button
    ''' <summary>
    ''' _cmdOk_0 and _cmdOk_1 follow an indexed naming pattern that matches the _cmdOk list below.
    ''' </summary>
    Public WithEvents _cmdOk_1 As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents _cmdOk_0 As System.Windows.Forms.Button
    Public WithEvents lblDouki As System.Windows.Forms.Label
    Public WithEvents lblBuilding As System.Windows.Forms.Label
    Public WithEvents lblBanchi As System.Windows.Forms.Label
    Public WithEvents lblShiku As System.Windows.Forms.Label
    Public WithEvents lblZip As System.Windows.Forms.Label
    Public WithEvents lblNameKana As System.Windows.Forms.Label
    Public WithEvents lblTel As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents lblIDLabel As System.Windows.Forms.Label
    Public WithEvents lblID As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents lblAge As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents _lblUnit_1 As System.Windows.Forms.Label
    Public WithEvents _lblUnit_2 As System.Windows.Forms.Label
    Public WithEvents lblPoi As System.Windows.Forms.Label
    Public WithEvents txtTel As System.Windows.Forms.TextBox
    Public WithEvents cboDouki As System.Windows.Forms.ComboBox
    Public WithEvents txtBuilding As System.Windows.Forms.TextBox
    Public WithEvents txtBanchi As System.Windows.Forms.TextBox
    Friend WithEvents dtpBirth As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnPaste As System.Windows.Forms.Button
    Friend WithEvents btnSet As System.Windows.Forms.Button
    Friend WithEvents btnWindow As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dgvSales As System.Windows.Forms.DataGridView
    Friend WithEvents dgvDM As System.Windows.Forms.DataGridView
#End Region

    Dim blnPicChange As Boolean  'ピクチャー
    Dim blnPicDraw As Boolean  'ピクチャーの描画

    ''' <summary>
    ''' VB runs field initializers right after MyBase.New, so this list exists and is empty before
    ''' InitializeComponent runs.
    ''' </summary>
    Private _cmdOk As New List(Of Button) '解放の為

End Class
