' Holds the order form's controls and shared state: a tab control with ten pages, a timer, an
' image list, a serial port, a help provider, and private fields for customer edit mode, grouping,
' sort key, board items and menu buttons that the rest of the partial class reads and sets.
Option Strict Off
Option Explicit On
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.InteropServices

Imports ICSharpCode.SharpZipLib.Zip

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmOrder
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。

    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets methods elsewhere in this partial class attach to these controls' events
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents tabM As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort

    ''' <summary>
    ''' Dim at class level makes this field private to the form.
    ''' </summary>
    Dim HelpProv As System.Windows.Forms.HelpProvider

    Dim strSiteiSet As String   'Ver2.6.5.3 指定
    Dim shtGroup As Short
    Dim shtSortKey As Short
    Dim blnNewCust As Boolean    'TRUE:新規登録モード　FALSE:訂正モード
    Dim shtMotoNum As Short     'Ver2.4.3.8 元の個数記録
    Dim shtBoardIdx As Short 'ANnn用
    Private strInTel As String  '着信電話番号受け渡し用
    Private blnTel1 As Boolean  '初回のタイマー処理フラグ
    ''' <summary>
    ''' With no initializer these lists start as Nothing and must be created before use.
    ''' </summary>
    Private _cmd50 As List(Of Button)
    Private _cmdMenu As List(Of Button)
    Private strBoardItemNo As String()
    Private listViewItemSorter As ListViewItemComparer
    Private ctiTel As ctiIntel
    Private strMenu As String
    Private strMoney As String
    Private strItemNo As String
    Private shtPanelNo As Short
    ''' <summary>
    ''' Starts False, since Boolean fields default to False.
    ''' </summary>
    Private bleMailOrderItem As Boolean
End Class
