<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSalesView
    Inherits System.Windows.Forms.Form
#Region "Windows Form デザイナで生成されたコード "

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'このコールは Windows フォーム デザイナで必要です。
        InitializeComponent()
        Me.MdiParent = My.Forms.frmMDI
        My.Forms.frmMDI.Show()
    End Sub
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Frame2 As System.Windows.Forms.Panel
    Public WithEvents txtID As System.Windows.Forms.TextBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents cmdStaff As System.Windows.Forms.Button
    Public WithEvents cmdSales As System.Windows.Forms.Button
    Public WithEvents _cmdGo_0 As System.Windows.Forms.Button
    Public WithEvents _sstTotal_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents _cmdGo_1 As System.Windows.Forms.Button
    Public WithEvents cmdYo As System.Windows.Forms.Button
    Public WithEvents _sstTotal_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents cmdLogExport As System.Windows.Forms.Button
    Public WithEvents _optLogStatus_2 As System.Windows.Forms.RadioButton
    Public WithEvents _optLogStatus_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optLogStatus_0 As System.Windows.Forms.RadioButton
    Public WithEvents _cmdGo_2 As System.Windows.Forms.Button
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents _sstTotal_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents sstTotal As System.Windows.Forms.TabControl
    Public WithEvents cmdChange As System.Windows.Forms.Button
    Public WithEvents cmdPrint As System.Windows.Forms.Button
    Public WithEvents imlSmall As System.Windows.Forms.ImageList
    Public WithEvents _optTime_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optTime_0 As System.Windows.Forms.RadioButton
    Public WithEvents _optTime_3 As System.Windows.Forms.RadioButton
    Public WithEvents _optTime_2 As System.Windows.Forms.RadioButton
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents _dtpTimeS_1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents _dtpTimeE_2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents _dtpTimeS_2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents _dtpTimeE_1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents _dtpTimeE_3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents _dtpTimeS_3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents _dtpDate_1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents _dtpDate_0 As System.Windows.Forms.DateTimePicker
    Friend WithEvents _dtpDate_2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents dgvSales As System.Windows.Forms.DataGridView
#End Region 
    Private lsvOrderSorter As ListViewItemComparer
    Private lsvStaffSorter As ListViewItemComparer
    Private _dtpDate As New List(Of System.Windows.Forms.DateTimePicker)
    Private _dtpTimeS As New List(Of System.Windows.Forms.DateTimePicker)
    Private _dtpTimeE As New List(Of System.Windows.Forms.DateTimePicker)
    Private _chkMonth As New List(Of System.Windows.Forms.CheckBox)
    Private _optTime As New List(Of System.Windows.Forms.RadioButton)
    Private _cmdGo As New List(Of System.Windows.Forms.Button)
End Class
