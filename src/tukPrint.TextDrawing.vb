' Draws a string in black with MyFont inside a rectangle, taking horizontal alignment and
' line-fitting flags from a single integer code.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D

Partial Module tukPrint

    ' Alignment codes for DrawText, the same values as DT_LEFT, DT_CENTER and DT_RIGHT
    Public Enum DrawTextAlignment
        DT_LEFT = &H0
        DT_CENTER = &H1
        DT_RIGHT = &H2
    End Enum

    ' Number of order lines an order holds (clsSales' Goods/Num/Money arrays)
    Public Const DETAIL_MAX As Integer = 50

#Region "根據對齊位置畫String"
    Function DrawText(ByVal g As Graphics, ByVal myText As String, ByVal MyRect As RectangleF, Optional ByVal Align As Integer = 0) As Object
        Dim ft As New StringFormat
        ft.Trimming = StringTrimming.None
        ' Codes above 9 select LineLimit, so only whole lines are shown; they match no Case below,
        ' so a code such as 12 draws with the default Near alignment.
        If Align > 9 Then
            ft.FormatFlags = StringFormatFlags.LineLimit
        Else
            ft.FormatFlags = StringFormatFlags.FitBlackBox
        End If

        ' Codes 3 to 9 also match no Case, so they stay Near and keep FitBlackBox.
        Select Case Align
            Case 0
                ft.Alignment = StringAlignment.Near
            Case 2
                ft.Alignment = StringAlignment.Far
            Case 1
                ft.Alignment = StringAlignment.Center
        End Select

        DrawStr(g, myText, MyFont, System.Drawing.Brushes.Black, MyRect, ft)
        Return LenApi(myText)
    End Function
#End Region


End Module
