' T-SQL value semantics on top of SQLite: the type lattice, SQL Server's implicit conversions,
' datetime parsing in the formats the program sends, the Japanese_CI_AS collation, LIKE with [ ]
' sets, and the user functions the translator emits.
'
' Storage in SQLite: bit and integer types as INTEGER, money/real/float/decimal as REAL, datetime as
' TEXT 'yyyy-MM-dd HH:mm:ss.fff' (so text order is time order), character types as TEXT.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

' Ordered by SQL Server's data type precedence (higher value wins an implicit conversion).
Public Enum K
    Null = 0
    [Char]
    VarChar
    NVarChar
    Text
    Bit
    SmallInt
    Int
    BigInt
    SmallMoney
    Money
    [Decimal]
    Real
    Float
    DateTime
End Enum

''' <summary>A SQL Server error to be sent as an ERROR token.</summary>
Public Class SqlErr
    Inherits Exception
    Public Number As Integer, Cls As Byte, State As Byte = 1, AbortsBatch As Boolean
    Public Sub New(number As Integer, cls As Byte, msg As String, Optional abortsBatch As Boolean = False)
        MyBase.New(msg)
        Me.Number = number : Me.Cls = cls : Me.AbortsBatch = abortsBatch
    End Sub
End Class

Public Module TSql
    Public ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Public ReadOnly Base1900 As New DateTime(1900, 1, 1)
    Private ReadOnly JaCmp As CompareInfo = CultureInfo.GetCultureInfo("ja-JP").CompareInfo
    Private Const JaOpt As CompareOptions = CompareOptions.IgnoreCase Or CompareOptions.IgnoreKanaType Or CompareOptions.IgnoreWidth
    Public Cp932 As Encoding

    Public Function IsStr(k As K) As Boolean
        Return k >= K.Char AndAlso k <= K.Text
    End Function
    Public Function IsIntK(k As K) As Boolean
        Return k >= K.Bit AndAlso k <= K.BigInt
    End Function
    Public Function IsNum(k As K) As Boolean
        Return k >= K.Bit AndAlso k <= K.Float
    End Function

    Public Function KName(k As K) As String
        Select Case k
            Case K.Char : Return "char"
            Case K.VarChar : Return "varchar"
            Case K.NVarChar : Return "nvarchar"
            Case K.Text : Return "text"
            Case K.Bit : Return "bit"
            Case K.SmallInt : Return "smallint"
            Case K.Int : Return "int"
            Case K.BigInt : Return "bigint"
            Case K.SmallMoney : Return "smallmoney"
            Case K.Money : Return "money"
            Case K.Decimal : Return "numeric"
            Case K.Real : Return "real"
            Case K.Float : Return "float"
            Case K.DateTime : Return "datetime"
        End Select
        Return "sql_variant"
    End Function

    ''' <summary>Parses a declared type such as "varchar(14)" back into kind and length.</summary>
    Public Function ParseDecl(decl As String, ByRef len As Integer) As K
        Dim m = Regex.Match(decl.ToLowerInvariant(), "^\s*(\w+)\s*(?:\(\s*(\w+))?")
        Dim n = m.Groups(1).Value
        len = 0
        If m.Groups(2).Success Then len = If(m.Groups(2).Value = "max", -1, CInt(Val(m.Groups(2).Value)))
        Select Case n
            Case "char", "nchar" : Return If(n = "nchar", K.NVarChar, K.Char)
            Case "varchar" : Return K.VarChar
            Case "nvarchar" : Return K.NVarChar
            Case "text", "ntext" : len = -1 : Return K.Text
            Case "bit" : Return K.Bit
            ' tinyint is handled as smallint here, so its 0 to 255 range is not enforced, while
            ' SQL Server's tinyint rejects any value outside it.
            Case "tinyint", "smallint" : Return K.SmallInt
            Case "int", "integer" : Return K.Int
            Case "bigint" : Return K.BigInt
            Case "smallmoney" : Return K.SmallMoney
            Case "money" : Return K.Money
            Case "decimal", "numeric" : Return K.Decimal
            Case "real" : Return K.Real
            Case "float" : Return K.Float
            ' smalldatetime, date and datetime2 are all treated as datetime in this stub, whereas
            ' SQL Server gives each of them its own range and precision.
            Case "datetime", "smalldatetime", "date", "datetime2" : Return K.DateTime
        End Select
        Throw New SqlErr(2715, 16, $"Column, parameter, or variable #1: Cannot find data type {n}.")
    End Function

    ' ---------------------------------------------------------------- datetime
    Private ReadOnly DtRx As New Regex(
        "^\s*(?:(?<y>\d{4})[/\-.](?<m>\d{1,2})[/\-.](?<d>\d{1,2})|(?<m>\d{1,2})[/\-.](?<d>\d{1,2})[/\-.](?<y>\d{4})|(?<y>\d{4})(?<m>\d{2})(?<d>\d{2}))?" &
        "(?:(?:\s+|T|^\s*)(?<h>\d{1,2}):(?<n>\d{1,2})(?::(?<s>\d{1,2})(?:[.:](?<f>\d{1,7}))?)?\s*(?<ap>[AaPp][Mm])?)?\s*$")

    Public Function ParseDate(s As String, ByRef d As DateTime) As Boolean
        If s.Trim() = "" Then d = Base1900 : Return True
        Dim m = DtRx.Match(s)
        If Not m.Success OrElse (Not m.Groups("y").Success AndAlso Not m.Groups("h").Success) Then Return False
        Try
            Dim y = 1900, mo = 1, dd = 1, h = 0, mi = 0, se = 0, ms = 0
            If m.Groups("y").Success Then y = CInt(m.Groups("y").Value) : mo = CInt(m.Groups("m").Value) : dd = CInt(m.Groups("d").Value)
            If m.Groups("h").Success Then
                h = CInt(m.Groups("h").Value) : mi = CInt(m.Groups("n").Value)
                If m.Groups("s").Success Then se = CInt(m.Groups("s").Value)
                ' Fractions are only rounded to whole milliseconds, with no rounding to the 1/300
                ' s step that SQL Server applies to datetime. So '00:00:00.001' stays .001 here,
                ' but SQL Server stores it as .000.
                If m.Groups("f").Success Then ms = CInt(Math.Round(CDbl("0." & m.Groups("f").Value) * 1000))
                If m.Groups("ap").Success Then
                    Dim pm = Char.ToUpperInvariant(m.Groups("ap").Value(0)) = "P"c
                    If h = 12 Then h = 0
                    If pm Then h += 12
                End If
            End If
            d = New DateTime(y, mo, dd, h, mi, se).AddMilliseconds(ms)
            Return y >= 1753
        Catch
            Return False
        End Try
    End Function

    Public Function DtText(d As DateTime) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
    End Function

    ' ---------------------------------------------------------------- conversions
    Private Function ConvFail(v As Object, fromK As K, toK As K) As SqlErr
        If IsStr(fromK) AndAlso toK = K.DateTime Then
            Return New SqlErr(241, 16, "Conversion failed when converting date and/or time from character string.", True)
        ElseIf IsStr(fromK) AndAlso (toK = K.Money OrElse toK = K.SmallMoney OrElse toK = K.Decimal OrElse toK = K.Real OrElse toK = K.Float) Then
            Return New SqlErr(8114, 16, $"Error converting data type {KName(fromK)} to {KName(toK)}.", True)
        ElseIf IsStr(fromK) Then
            Return New SqlErr(245, 16, $"Conversion failed when converting the {KName(fromK)} value '{v}' to data type {KName(toK)}.", True)
        End If
        Return New SqlErr(8115, 16, $"Arithmetic overflow error converting {KName(fromK)} to data type {KName(toK)}.", True)
    End Function

    ''' <summary>
    ''' Converts a value (CLR form: Long, Double, Decimal, String, DateTime, Boolean or Nothing) from
    ''' one T-SQL type to another with SQL Server's rules, returning the storage form: Long for bit
    ''' and integers, Double for money/real/float/decimal, String for datetime and character types.
    ''' </summary>
    Public Function Conv(v As Object, fromK As K, toK As K, Optional len As Integer = 0) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return Nothing
        If TypeOf v Is Boolean Then v = If(CBool(v), 1L, 0L)
        Dim s As String = TryCast(v, String)
        If s IsNot Nothing AndAlso fromK = K.DateTime Then
            Dim dd As DateTime
            If ParseDate(s, dd) Then v = dd : s = Nothing
        End If
        Select Case toK
            Case K.Bit, K.SmallInt, K.Int, K.BigInt
                Dim r As Long
                If s IsNot Nothing Then
                    Dim t = s.Trim()
                    If t = "" Then
                        r = 0
                    ElseIf toK = K.Bit AndAlso (t.Equals("true", StringComparison.OrdinalIgnoreCase) OrElse t.Equals("false", StringComparison.OrdinalIgnoreCase)) Then
                        r = If(t.Length = 4, 1, 0)
                    ElseIf Not Long.TryParse(t, NumberStyles.AllowLeadingSign, Inv, r) Then
                        Dim dbl As Double
                        If toK = K.Bit AndAlso Double.TryParse(t, NumberStyles.Float, Inv, dbl) Then
                            r = If(dbl <> 0, 1, 0)
                        Else
                            Throw ConvFail(s, fromK, toK)
                        End If
                    End If
                ElseIf TypeOf v Is DateTime Then
                    Throw New SqlErr(257, 16, $"Implicit conversion from data type datetime to {KName(toK)} is not allowed. Use the CONVERT function to run this query.", True)
                ElseIf TypeOf v Is Double OrElse TypeOf v Is Single Then
                    If toK = K.Bit Then Return If(CDbl(v) <> 0, 1L, 0L)
                    r = CLng(Math.Truncate(CDbl(v)))
                ElseIf TypeOf v Is Decimal Then
                    r = CLng(Math.Truncate(CDec(v)))
                Else
                    r = CLng(v)
                End If
                If toK = K.Bit Then Return If(r <> 0, 1L, 0L)
                If (toK = K.SmallInt AndAlso (r < Short.MinValue OrElse r > Short.MaxValue)) OrElse (toK = K.Int AndAlso (r < Integer.MinValue OrElse r > Integer.MaxValue)) Then
                    Throw New SqlErr(220, 16, $"Arithmetic overflow error for data type {KName(toK)}, value = {r}.", True)
                End If
                Return r
            Case K.SmallMoney, K.Money, K.Decimal, K.Real, K.Float
                Dim r As Double
                If s IsNot Nothing Then
                    Dim t = s.Trim()
                    If t = "" Then
                        If toK = K.Decimal Then Throw ConvFail(s, fromK, toK)
                        r = 0
                    ElseIf Not Double.TryParse(t, CType(NumberStyles.Float Or NumberStyles.AllowThousands Or If(toK <= K.Money, NumberStyles.AllowCurrencySymbol, NumberStyles.None), NumberStyles), Inv, r) Then
                        Throw ConvFail(s, fromK, toK)
                    End If
                ElseIf TypeOf v Is DateTime Then
                    r = (CDate(v) - Base1900).TotalDays
                Else
                    r = Convert.ToDouble(v, Inv)
                End If
                If toK = K.Money OrElse toK = K.SmallMoney Then r = Math.Round(r, 4, MidpointRounding.AwayFromZero)
                If toK = K.Real Then r = CSng(r)
                Return r
            Case K.DateTime
                Dim d As DateTime
                If TypeOf v Is DateTime Then
                    d = CDate(v)
                ElseIf s IsNot Nothing Then
                    If Not ParseDate(s, d) Then Throw ConvFail(s, fromK, toK)
                Else
                    d = RoundDt(Base1900.AddDays(Convert.ToDouble(v, Inv)))
                End If
                Return DtText(d)
            Case Else
                Dim r As String
                If s IsNot Nothing Then
                    r = s
                ElseIf TypeOf v Is DateTime Then
                    r = CDate(v).ToString("MMM dd yyyy h:mmtt", Inv).Replace(" 0", "  ")
                ElseIf TypeOf v Is Double Then
                    r = If(fromK = K.Money OrElse fromK = K.SmallMoney, CDbl(v).ToString("0.00", Inv), CDbl(v).ToString("G15", Inv))
                Else
                    r = Convert.ToString(v, Inv)
                End If
                If len > 0 AndAlso r.Length > len Then
                    If s Is Nothing AndAlso Not TypeOf v Is DateTime Then Return "*"
                    r = r.Substring(0, len)
                End If
                Return r
        End Select
    End Function

    Public Function RoundDt(d As DateTime) As DateTime
        ' datetime keeps 1/300 s.
        Dim ticks = d.TimeOfDay.Ticks
        Dim units = Math.Round(ticks / (TimeSpan.TicksPerSecond / 300.0))
        Return d.Date.AddTicks(CLng(units * TimeSpan.TicksPerSecond / 300.0)).AddTicks(0)
    End Function

    Public Function ToDate(v As Object) As DateTime
        If TypeOf v Is DateTime Then Return CDate(v)
        Dim d As DateTime
        If TypeOf v Is String AndAlso ParseDate(CStr(v), d) Then Return d
        Return CDate(Conv(v, K.Float, K.DateTime)) ' not reached for well-formed storage
    End Function

    ''' <summary>Number of bytes the value takes in a varchar column (CP932) or characters in nvarchar.</summary>
    Public Function StoredLen(s As String, k As K) As Integer
        If k = K.NVarChar OrElse Cp932 Is Nothing Then Return s.Length
        Return Cp932.GetByteCount(s)
    End Function

    ' ---------------------------------------------------------------- collation and LIKE
    Public Function Collate(a As String, b As String) As Integer
        Return JaCmp.Compare(a.TrimEnd(" "c), b.TrimEnd(" "c), JaOpt)
    End Function

    ''' <summary>Folds case, width and kana type so that LIKE can match ordinally.</summary>
    Public Function Fold(s As String) As String
        Dim n = s.Normalize(NormalizationForm.FormKC)
        Dim sb As New StringBuilder(n.Length)
        For Each c In n
            If c >= ChrW(&H30A1) AndAlso c <= ChrW(&H30F6) Then c = ChrW(AscW(c) - &H60)
            sb.Append(Char.ToLowerInvariant(c))
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' There is no escape character, so SQL Server's LIKE ... ESCAPE has no counterpart here.
    ''' Ranges inside [ ] sets compare code points in LikeAt, whereas SQL Server orders them by the
    ''' collation.
    ''' </summary>
    Public Function LikeMatch(value As String, pattern As String) As Boolean
        Return LikeAt(Fold(value).TrimEnd(" "c), 0, Fold(pattern), 0)
    End Function

    Private Function LikeAt(v As String, i As Integer, p As String, j As Integer) As Boolean
        While j < p.Length
            Dim c = p(j)
            If c = "%"c Then
                While j < p.Length AndAlso p(j) = "%"c : j += 1 : End While
                If j = p.Length Then Return True
                For k2 = i To v.Length
                    If LikeAt(v, k2, p, j) Then Return True
                Next
                Return False
            End If
            If i >= v.Length Then Return False
            If c = "_"c Then
                i += 1 : j += 1
            ElseIf c = "["c AndAlso p.IndexOf("]"c, j + 1) > j Then
                Dim e = p.IndexOf("]"c, j + 1)
                If e = j + 1 Then e = p.IndexOf("]"c, j + 2) : If e < 0 Then Return False
                Dim setS = p.Substring(j + 1, e - j - 1)
                Dim neg = setS.StartsWith("^") AndAlso setS.Length > 1
                If neg Then setS = setS.Substring(1)
                Dim hit = False, q = 0
                While q < setS.Length
                    If q + 2 < setS.Length AndAlso setS(q + 1) = "-"c Then
                        If v(i) >= setS(q) AndAlso v(i) <= setS(q + 2) Then hit = True
                        q += 3
                    Else
                        If v(i) = setS(q) Then hit = True
                        q += 1
                    End If
                End While
                If hit = neg Then Return False
                i += 1 : j = e + 1
            Else
                If v(i) <> c Then Return False
                i += 1 : j += 1
            End If
        End While
        Return i = v.Length
    End Function

    ' ---------------------------------------------------------------- user functions
    Public Function DatePart(part As String, d As DateTime) As Long
        Select Case part.ToLowerInvariant()
            Case "yy", "yyyy", "year" : Return d.Year
            Case "mm", "m", "month" : Return d.Month
            Case "dd", "d", "day" : Return d.Day
            Case "hh", "hour" : Return d.Hour
            Case "mi", "n", "minute" : Return d.Minute
            Case "ss", "s", "second" : Return d.Second
            Case "ms", "millisecond" : Return d.Millisecond
            ' Sunday always gives 1 here, whereas SQL Server's weekday follows the SET DATEFIRST
            ' setting.
            Case "dw", "weekday" : Return CInt(d.DayOfWeek) + 1
            Case "dy", "y", "dayofyear" : Return d.DayOfYear
            Case "qq", "q", "quarter" : Return (d.Month + 2) \ 3
        End Select
        ' week, iso_week and any other datepart not listed above reach this error 155, although
        ' SQL Server accepts them.
        Throw New SqlErr(155, 15, $"'{part}' is not a recognized datepart option.")
    End Function

    ''' <summary>Encodes a SqlErr so it survives the trip through a SQLite user function.</summary>
    Private Function Wrap(ex As Exception) As Exception
        Dim se = TryCast(ex, SqlErr)
        If se Is Nothing Then Return ex
        Return New Exception($"#TSQL#{se.Number}#{se.Cls}#{se.Message}")
    End Function

    Public Function Unwrap(ex As Exception) As SqlErr
        Dim m = Regex.Match(ex.Message, "#TSQL#(\d+)#(\d+)#(.*?)'?$", RegexOptions.Singleline)
        If m.Success Then Return New SqlErr(CInt(m.Groups(1).Value), CByte(m.Groups(2).Value), m.Groups(3).Value, True)
        Return Nothing
    End Function

    Public Sub Register(c As SqliteConnection)
        c.CreateCollation("JACI", Function(a As String, b As String) Collate(a, b))
        c.CreateFunction("tsql_conv", Function(v As Object, f As Long, t As Long, l As Long) As Object
                                          Try
                                              Return Conv(v, CType(f, K), CType(t, K), CInt(l))
                                          Catch ex As Exception
                                              Throw Wrap(ex)
                                          End Try
                                      End Function, True)
        c.CreateFunction("tsql_datepart", Function(p As String, v As Object) As Object
                                              If v Is Nothing OrElse TypeOf v Is DBNull Then Return Nothing
                                              Try
                                                  Return DatePart(p, ToDate(v))
                                              Catch ex As Exception
                                                  Throw Wrap(ex)
                                              End Try
                                          End Function, True)
        c.CreateFunction("tsql_left", Function(v As Object, n As Object) As Object
                                          If v Is Nothing OrElse n Is Nothing OrElse TypeOf v Is DBNull OrElse TypeOf n Is DBNull Then Return Nothing
                                          Dim s = Convert.ToString(v, Inv), l = CInt(n)
                                          ' A negative length returns an empty string in this
                                          ' stub, whereas SQL Server's LEFT raises an invalid
                                          ' length parameter error.
                                          Return If(l >= s.Length, s, s.Substring(0, Math.Max(0, l)))
                                      End Function, True)
        c.CreateFunction("tsql_right", Function(v As Object, n As Object) As Object
                                           If v Is Nothing OrElse n Is Nothing OrElse TypeOf v Is DBNull OrElse TypeOf n Is DBNull Then Return Nothing
                                           Dim s = Convert.ToString(v, Inv), l = CInt(n)
                                           ' A negative length returns an empty string here,
                                           ' whereas SQL Server's RIGHT raises an invalid length
                                           ' parameter error.
                                           Return If(l >= s.Length, s, s.Substring(s.Length - Math.Max(0, l)))
                                       End Function, True)
        c.CreateFunction("tsql_dtadd", Function(v As Object, days As Object) As Object
                                           If v Is Nothing OrElse days Is Nothing OrElse TypeOf v Is DBNull OrElse TypeOf days Is DBNull Then Return Nothing
                                           Return DtText(RoundDt(ToDate(v).AddDays(Convert.ToDouble(days, Inv))))
                                       End Function, True)
        c.CreateFunction("tsql_dtsub", Function(a As Object, b As Object) As Object
                                           If a Is Nothing OrElse b Is Nothing OrElse TypeOf a Is DBNull OrElse TypeOf b Is DBNull Then Return Nothing
                                           Return DtText(Base1900.Add(ToDate(a) - ToDate(b)))
                                       End Function, True)
        c.CreateFunction("tsql_like", Function(v As Object, p As Object) As Object
                                          If v Is Nothing OrElse p Is Nothing OrElse TypeOf v Is DBNull OrElse TypeOf p Is DBNull Then Return Nothing
                                          Return If(LikeMatch(Convert.ToString(v, Inv), Convert.ToString(p, Inv)), 1L, 0L)
                                      End Function, True)
    End Sub
End Module
