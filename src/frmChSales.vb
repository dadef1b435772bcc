' Partial declaration of a Windows Forms window that sits inside frmMDI as an MDI child and holds
' a sales chart, several list views, and date, time and month selection controls. The constructor
' builds the designer controls first and then attaches the form to frmMDI. The per-form state
' consists of lists of pickers, check boxes and radio buttons, two Short fields and two list-view
' sorter fields. Every field here starts empty, at its default, or at an explicit initial value.
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Collections.Generic

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmChSales
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナによって生成されたコード "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' The base Form constructor must run before InitializeComponent so the form's handle and
        ' control collection exist for the designer code to add to.
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' frmMDI is used through its default form instance, so every frmChSales shares the same
        ' parent; Windows Forms throws ArgumentException here if that form is not an MDI
        ' container.
        MdiParent = frmMDI
        ' The parent is shown after the child is attached, so creating this form also makes the
        ' main window visible even if it was hidden.
        frmMDI.Show()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Managed components are released only on an explicit Dispose; when Disposing is False
        ' (finalizer path) they are left alone because they may already be finalized.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both branches so the form's own window resources are always freed.
        MyBase.Dispose(Disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Declared without WithEvents, so no Handles clause can bind to the tooltip's events.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Each radio button is a separate field; the suffix is only part of the name and gives no
    ''' array index at run time.
    ''' </summary>
    Public WithEvents _optTime_2 As System.Windows.Forms.RadioButton
    Public WithEvents _optTime_3 As System.Windows.Forms.RadioButton
    Public WithEvents _optTime_0 As System.Windows.Forms.RadioButton
    Public WithEvents _optTime_1 As System.Windows.Forms.RadioButton
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents cboYear As System.Windows.Forms.ComboBox
    Public WithEvents cmdAll As System.Windows.Forms.Button
    Public WithEvents _chkMonth_12 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_11 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_10 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_9 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_8 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_7 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_6 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_5 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_4 As System.Windows.Forms.CheckBox
    Public WithEvents _chkMonth_3 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Start and end time pickers come in pairs sharing a suffix, for example _dtpTimeS_1 with
    ''' _dtpTimeE_1.
    ''' </summary>
    Public WithEvents _dtpTimeE_3 As System.Windows.Forms.DateTimePicker
    Public WithEvents _dtpTimeS_3 As System.Windows.Forms.DateTimePicker
    Public WithEvents _dtpTimeE_2 As System.Windows.Forms.DateTimePicker
    Public WithEvents _dtpTimeS_2 As System.Windows.Forms.DateTimePicker
    Public WithEvents _dtpTimeE_1 As System.Windows.Forms.DateTimePicker
    Public WithEvents _dtpTimeS_1 As System.Windows.Forms.DateTimePicker
    Public WithEvents _dtpDate_1 As System.Windows.Forms.DateTimePicker
    Public WithEvents _dtpDate_0 As System.Windows.Forms.DateTimePicker
    Public WithEvents _dtpDate_2 As System.Windows.Forms.DateTimePicker
    Public WithEvents cmdToday As System.Windows.Forms.Button
    Public WithEvents cmdBack As System.Windows.Forms.Button
    ''' <summary>
    ''' Chart control from the System.Windows.Forms.DataVisualization.Charting library.
    ''' </summary>
    Public WithEvents chSales As System.Windows.Forms.DataVisualization.Charting.Chart
    Public WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents Splitter1 As System.Windows.Forms.Splitter
    Public WithEvents lsvYoubi As System.Windows.Forms.ListView
    Public WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Public WithEvents lsvRank As System.Windows.Forms.ListView
    Public WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Public WithEvents lsvHinmoku As System.Windows.Forms.ListView
    Public WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Public WithEvents picSideView As System.Windows.Forms.Panel
    Public WithEvents lsvMonth As System.Windows.Forms.ListView
    Public WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Public WithEvents lsvTime As System.Windows.Forms.ListView
    Public WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Public WithEvents lsvDay As System.Windows.Forms.ListView
    Public WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Public WithEvents lsvZip As System.Windows.Forms.ListView
#End Region

    ''' <summary>
    ''' Class-level Dim is Private, and a Short starts at 0 until assigned.
    ''' </summary>
    Dim shtEiFun As Short
    '↓ここから（2009/11/12～）----------------------------------------------------------
    Private _dtpDate As New List(Of DateTimePicker)
    Private _dtpTimeS As New List(Of DateTimePicker)
    Private _dtpTimeE As New List(Of DateTimePicker)
    Private _chkMonth As New List(Of CheckBox)
    Private _optTime As New List(Of RadioButton)
    '↑ここまで（2009/11/12～）----------------------------------------------------------

    Dim shtKen As Short = 30 ' 期間か年月 制御　、初期値は年 
    '------ソート
    Private listViewItemSorter As ListViewItemComparer
    Private listViewItemSorter2 As ListViewItemComparer
    '------ソート
End Class
