' Holds the state of a form class: the slip group number, board index and control strings, an item
' number, a page number, and two list view item comparers used for sorting.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmOrderChange
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
    ''' <summary>
    ''' Container for the designer-created components on this form.
    ''' </summary>
    Dim components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
#End Region

	'伝票Ｇ番号
	Dim shtGroup As Short
	Dim shtMotoNum As Short

	'板情報
	Dim shtBoardIdx As Short
	'板制御用
	Private strMenu As String
	'板制御用(金額(単価or時間or数量))
	Private strMoney As String
	'項目番号
	Private strItemNo As String

	'頁表記
	Private shtPanelNo As Short

	'板情報

    '50ボタン用配列名
    '並び替え用オブジェクト
    Private listViewItemSorter As ListViewItemComparer
    Private listViewItemSorter2 As ListViewItemComparer
End Class
