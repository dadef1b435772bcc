' Sorts ListView rows by comparing the text of one subitem column, read as a string, integer, date
' or decimal number according to a comparison mode. A caller sets Column, Order and Mode, or gives
' a per-column mode array, and then sorts with this comparer. Compare reads those settings and
' flips or zeroes its result according to the sort order. Setting Column to the column it already
' holds swaps ascending and descending, so repeated clicks on one header reverse the sort.
Imports System.Collections
Imports System.Windows.Forms
Imports System.Text.RegularExpressions

Public Class ListViewItemComparer
    Implements IComparer

    Private _column As Integer
    Private _order As SortOrder
    Private _mode As ComparerMode
    Private _columnModes As ComparerMode()

    Public Enum ComparerMode
        [String]
        [Integer]
        [Decimal]
        [DateTime]
    End Enum

    ''' <summary>
    ''' The setter swaps the order only when the column is unchanged. For example, with column 2
    ''' ascending, setting 2 gives descending, while setting 3 keeps the current order and moves to
    ''' column 3. An order of None is never swapped.
    ''' </summary>
    Public Property Column() As Integer
        Get
            Return _column
        End Get
        Set(ByVal value As Integer)
            If _column = value Then
                If _order = SortOrder.Ascending Then
                    _order = SortOrder.Descending
                ElseIf _order = SortOrder.Descending Then
                    _order = SortOrder.Ascending
                End If
            End If
            _column = value
        End Set
    End Property

    Public Property Order() As SortOrder
        Get
            Return _order
        End Get
        Set(ByVal value As SortOrder)
            _order = value
        End Set
    End Property

    Public Property Mode() As ComparerMode
        Get
            Return _mode
        End Get
        Set(ByVal value As ComparerMode)
            _mode = value
        End Set
    End Property

    ''' <summary>
    ''' Per-column modes take precedence over Mode inside Compare, with index i giving the mode for
    ''' column i.
    ''' </summary>
    Public WriteOnly Property ColumnModes() As ComparerMode()
        Set(ByVal value As ComparerMode())
            _columnModes = value
        End Set
    End Property

    Public Sub New(ByVal col As Integer, ByVal ord As SortOrder, ByVal cmod As ComparerMode)
        _column = col
        _order = ord
        _mode = cmod
    End Sub

    Public Sub New()
        _column = 0
        _order = SortOrder.Ascending
        _mode = ComparerMode.String
    End Sub

    ''' <summary>
    ''' Returns negative, zero or positive for x before, equal to or after y. Both arguments must be
    ''' ListViewItems.
    ''' </summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim result As Integer = 0

        Dim itemx As ListViewItem = DirectCast(x, ListViewItem)
        Dim itemy As ListViewItem = DirectCast(y, ListViewItem)

        ' Any failure below, such as text that will not parse, skips the failing assignment, so
        ' result stays 0 and that pair is treated as equal.
        On Error Resume Next

        If _columnModes IsNot Nothing And _columnModes.Length > _column Then
            ' This writes into _mode itself, so Mode afterwards reports the mode of the last
            ' column compared. With modes {String, Integer} and column 1, Integer is used.
            _mode = _columnModes(_column)
        End If

        Select Case _mode
            Case ComparerMode.String
                '文字列として比較
                result = [String].Compare( _
                    itemx.SubItems(_column).Text, _
                    itemy.SubItems(_column).Text)
            Case ComparerMode.Integer
                '数として比較
                result = Integer.Parse(itemx.SubItems(_column).Text) - _
                    Integer.Parse(itemy.SubItems(_column).Text)
            Case ComparerMode.DateTime
                result = DateTime.Compare( _
                    DateTime.Parse(itemx.SubItems(_column).Text), _
                    DateTime.Parse(itemy.SubItems(_column).Text))
            Case ComparerMode.Decimal
                ' The pattern removes every '%', '|' and backslash before parsing, so "12.5%" is
                ' compared as 12.5.
                result = Decimal.Compare( _
                    Decimal.Parse(Regex.Replace( _
                    DirectCast(itemx.SubItems(_column).Text, _
                    String), "[\%|\\]", "")), _
                    Decimal.Parse(Regex.Replace( _
                    DirectCast(itemy.SubItems(_column).Text, _
                    String), "[\%|\\]", "")))
        End Select

        '降順にする
        If _order = SortOrder.Descending Then
            ' Negating reverses the ascending result, giving descending order.
            result = -result
        ElseIf _order = SortOrder.None Then
            ' With no sort order, every pair compares equal.
            result = 0
        End If

        Return result
    End Function

End Class
