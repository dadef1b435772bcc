' Translates ScriptDom expressions and queries into SQLite SQL, typing every expression from the
' catalog so that SQL Server's implicit conversions, collation and result types can be reproduced.
Imports System.Globalization
Imports Microsoft.SqlServer.TransactSql.ScriptDom

''' <summary>A translated expression: SQLite text, T-SQL type, and its value when constant.</summary>
Public Class Ex
    Public Sql As String
    Public T As K
    Public Len As Integer
    Public IsConst As Boolean
    Public Val As Object          ' storage form (Long, Double, String) or Nothing for NULL
    Public Name As String = ""

    Public Shared Function Lit(v As Object, t As K, Optional len As Integer = 0) As Ex
        Return New Ex With {.Sql = LitSql(v), .T = t, .Len = len, .IsConst = True, .Val = v}
    End Function

    Public Shared Function LitSql(v As Object) As String
        If v Is Nothing Then Return "NULL"
        If TypeOf v Is String Then Return "'" & CStr(v).Replace("'", "''") & "'"
        If TypeOf v Is Double Then Return CDbl(v).ToString("R", CultureInfo.InvariantCulture)
        Return Convert.ToString(v, CultureInfo.InvariantCulture)
    End Function
End Class

Public Class OutCol
    Public Name As String, T As K, Len As Integer
End Class

Public Class Source
    Public [Alias] As String
    Public Cols As New List(Of OutCol)
    Public Table As TableInfo
End Class

Public Class Scope
    Public Sources As New List(Of Source)
    Public Parent As Scope
End Class

Public Class Translator
    Private ReadOnly db As Db
    Private ReadOnly params As Dictionary(Of String, Ex)
    Private scope As Scope
    Private aggSeen As Boolean

    Public Sub New(db As Db, params As Dictionary(Of String, Ex))
        Me.db = db : Me.params = params
    End Sub

    Public Shared Function Q(name As String) As String
        Return """" & name.Replace("""", """""") & """"
    End Function

    ' ------------------------------------------------------------------ conversions
    Public Function ConvTo(e As Ex, t As K, Optional len As Integer = 0) As Ex
        If e.T = t OrElse e.T = K.Null OrElse t = K.Null Then Return e
        If IsStr(e.T) AndAlso IsStr(t) Then Return New Ex With {.Sql = e.Sql, .T = t, .Len = len, .IsConst = e.IsConst, .Val = e.Val}
        ' Numeric widening needs no work in SQLite; narrowing to integers and bit does.
        If IsNum(e.T) AndAlso IsNum(t) AndAlso (t > e.T OrElse (IsIntK(e.T) AndAlso IsIntK(t) AndAlso t <> K.Bit)) AndAlso Not e.IsConst Then
            Return New Ex With {.Sql = e.Sql, .T = t, .Len = len}
        End If
        If e.IsConst Then Return Ex.Lit(TSql.Conv(e.Val, e.T, t, len), t, len)
        Return New Ex With {.Sql = $"tsql_conv({e.Sql},{CInt(e.T)},{CInt(t)},{len})", .T = t, .Len = len}
    End Function

    ''' <summary>Brings both operands of a comparison to one type; returns True when both are strings.</summary>
    Private Function Unify(ByRef a As Ex, ByRef b As Ex) As Boolean
        If IsStr(a.T) AndAlso IsStr(b.T) Then Return True
        If a.T = K.Null OrElse b.T = K.Null Then Return IsStr(a.T) OrElse IsStr(b.T)
        If IsNum(a.T) AndAlso IsNum(b.T) Then Return False
        Dim t = If(a.T > b.T, a.T, b.T)
        a = ConvTo(a, t) : b = ConvTo(b, t)
        Return False
    End Function

    ' ------------------------------------------------------------------ scalar expressions
    Public Function Expr(e As ScalarExpression) As Ex
        Select Case True
            Case TypeOf e Is IntegerLiteral
                Dim v = Long.Parse(CType(e, IntegerLiteral).Value, CultureInfo.InvariantCulture)
                ' Integer literals outside the int range become bigint here, whereas SQL Server
                ' types such constants as numeric.
                Return Ex.Lit(v, If(v > Integer.MaxValue OrElse v < Integer.MinValue, K.BigInt, K.Int))
            Case TypeOf e Is NumericLiteral OrElse TypeOf e Is RealLiteral OrElse TypeOf e Is MoneyLiteral
                Dim s = CType(e, Literal).Value
                ' Numeric and money literals are held as Double, so they lose the exact decimal
                ' precision that SQL Server keeps for these constants.
                Return Ex.Lit(Double.Parse(s.TrimStart("$"c, "\"c), NumberStyles.Float, CultureInfo.InvariantCulture),
                              If(TypeOf e Is RealLiteral, K.Float, If(TypeOf e Is MoneyLiteral, K.Money, K.Decimal)))
            Case TypeOf e Is StringLiteral
                Dim sl = CType(e, StringLiteral)
                Return Ex.Lit(sl.Value, If(sl.IsNational, K.NVarChar, K.VarChar), Math.Max(1, sl.Value.Length))
            Case TypeOf e Is NullLiteral
                Return Ex.Lit(Nothing, K.Null)
            Case TypeOf e Is VariableReference
                Dim n = CType(e, VariableReference).Name
                Dim p As Ex = Nothing
                If params Is Nothing OrElse Not params.TryGetValue(n.ToLowerInvariant(), p) Then
                    Throw New SqlErr(137, 15, $"Must declare the scalar variable ""{n}"".", True)
                End If
                Return p
            Case TypeOf e Is ParenthesisExpression
                Dim x = Expr(CType(e, ParenthesisExpression).Expression)
                Return New Ex With {.Sql = "(" & x.Sql & ")", .T = x.T, .Len = x.Len, .IsConst = x.IsConst, .Val = x.Val, .Name = ""}
            Case TypeOf e Is ColumnReferenceExpression
                Return Column(CType(e, ColumnReferenceExpression))
            Case TypeOf e Is UnaryExpression
                Dim u = CType(e, UnaryExpression)
                Dim x = Expr(u.Expression)
                If u.UnaryExpressionType = UnaryExpressionType.Positive Then Return x
                If u.UnaryExpressionType = UnaryExpressionType.Negative Then
                    If x.IsConst AndAlso x.Val IsNot Nothing AndAlso IsNum(x.T) Then
                        Return Ex.Lit(If(TypeOf x.Val Is Long, CObj(-CLng(x.Val)), CObj(-CDbl(x.Val))), x.T)
                    End If
                    If IsStr(x.T) Then x = ConvTo(x, K.Int)
                    Return New Ex With {.Sql = "(-" & x.Sql & ")", .T = x.T}
                End If
                Return New Ex With {.Sql = "(~" & x.Sql & ")", .T = x.T}
            Case TypeOf e Is BinaryExpression
                Return Binary(CType(e, BinaryExpression))
            Case TypeOf e Is LeftFunctionCall
                Dim ps = CType(e, LeftFunctionCall).Parameters
                Return StrFn("tsql_left", ps)
            Case TypeOf e Is RightFunctionCall
                Dim ps = CType(e, RightFunctionCall).Parameters
                Return StrFn("tsql_right", ps)
            Case TypeOf e Is CastCall
                Dim c = CType(e, CastCall)
                Return CastTo(Expr(c.Parameter), c.DataType)
            Case TypeOf e Is ConvertCall
                Dim c = CType(e, ConvertCall)
                Return CastTo(Expr(c.Parameter), c.DataType)
            Case TypeOf e Is FunctionCall
                Return Func(CType(e, FunctionCall))
            Case TypeOf e Is ScalarSubquery
                Dim saved = aggSeen
                Dim r = Query(CType(e, ScalarSubquery).QueryExpression, False)
                aggSeen = saved
                Dim c0 = r.Cols(0)
                Return New Ex With {.Sql = "(" & r.Sql & ")", .T = c0.T, .Len = c0.Len}
        End Select
        ' Expression kinds not matched above, such as CASE or COALESCE, raise error 40517 here,
        ' whereas SQL Server evaluates them.
        Throw NotSupported(e)
    End Function

    Private Function NotSupported(f As TSqlFragment) As SqlErr
        Return New SqlErr(40517, 16, $"Keyword or statement option '{f.GetType().Name}' is not supported by this server.", True)
    End Function

    Private Function StrFn(fn As String, ps As IList(Of ScalarExpression)) As Ex
        Dim s = Expr(ps(0)), n = ConvTo(Expr(ps(1)), K.Int)
        If Not IsStr(s.T) Then s = ConvTo(s, K.VarChar)
        Return New Ex With {.Sql = $"{fn}({s.Sql},{n.Sql})", .T = If(s.T = K.Text, K.VarChar, s.T), .Len = s.Len}
    End Function

    Private Function CastTo(x As Ex, dt As DataTypeReference) As Ex
        Dim sd = TryCast(dt, SqlDataTypeReference)
        If sd Is Nothing Then Throw NotSupported(dt)
        Dim len As Integer = 30
        Dim decl = sd.SqlDataTypeOption.ToString()
        If sd.Parameters.Count > 0 Then decl &= "(" & sd.Parameters(0).Value & ")"
        Dim t = ParseDecl(decl, len)
        If IsStr(t) AndAlso sd.Parameters.Count = 0 Then len = 30
        If x.IsConst Then Return Ex.Lit(TSql.Conv(x.Val, x.T, t, If(IsStr(t), len, 0)), t, len)
        If IsStr(t) AndAlso (x.T <> t OrElse len > 0) Then
            Return New Ex With {.Sql = $"tsql_conv({x.Sql},{CInt(x.T)},{CInt(t)},{Math.Max(len, 0)})", .T = t, .Len = len}
        End If
        Dim r = ConvTo(x, t, len)
        If r Is x AndAlso Not IsStr(t) AndAlso x.T <> t Then r = New Ex With {.Sql = x.Sql, .T = t}
        If IsIntK(t) AndAlso Not IsIntK(x.T) Then r = New Ex With {.Sql = $"tsql_conv({x.Sql},{CInt(x.T)},{CInt(t)},0)", .T = t}
        Return r
    End Function

    Private Function Binary(b As BinaryExpression) As Ex
        Dim a = Expr(b.FirstExpression), c = Expr(b.SecondExpression)
        Dim op = b.BinaryExpressionType
        If op = BinaryExpressionType.Add AndAlso IsStr(a.T) AndAlso IsStr(c.T) Then
            If a.IsConst AndAlso c.IsConst Then
                If a.Val Is Nothing OrElse c.Val Is Nothing Then Return Ex.Lit(Nothing, K.VarChar)
                Return Ex.Lit(CStr(a.Val) & CStr(c.Val), If(a.T > c.T, a.T, c.T), a.Len + c.Len)
            End If
            Return New Ex With {.Sql = $"({a.Sql} || {c.Sql})", .T = If(a.T > c.T, a.T, c.T), .Len = a.Len + c.Len}
        End If
        If op = BinaryExpressionType.Add AndAlso (a.T = K.Null OrElse c.T = K.Null) Then Return Ex.Lit(Nothing, If(a.T = K.Null, c.T, a.T))
        ' datetime arithmetic: datetime +/- number, datetime - string, datetime - datetime.
        If (op = BinaryExpressionType.Add OrElse op = BinaryExpressionType.Subtract) AndAlso (a.T = K.DateTime OrElse c.T = K.DateTime) Then
            If a.T <> K.DateTime Then
                Dim t = a : a = c : c = t
                If op = BinaryExpressionType.Subtract Then Throw New SqlErr(8117, 16, "Operand data type datetime is invalid for subtract operator.", True)
            End If
            If IsStr(c.T) OrElse c.T = K.DateTime Then
                c = ConvTo(c, K.DateTime)
                If op = BinaryExpressionType.Subtract Then Return New Ex With {.Sql = $"tsql_dtsub({a.Sql},{c.Sql})", .T = K.DateTime}
                Return New Ex With {.Sql = $"tsql_dtadd({a.Sql},tsql_conv({c.Sql},{CInt(K.DateTime)},{CInt(K.Float)},0))", .T = K.DateTime}
            End If
            Dim sign = If(op = BinaryExpressionType.Subtract, "-", "")
            Return New Ex With {.Sql = $"tsql_dtadd({a.Sql},{sign}({c.Sql}))", .T = K.DateTime}
        End If
        ' The message text is fixed here, whereas SQL Server's error 402 names the two actual data
        ' types and the operator.
        If IsStr(a.T) AndAlso IsStr(c.T) Then Throw New SqlErr(402, 16, "The data types varchar and varchar are incompatible in the operator.", True)
        Dim rt = If(a.T > c.T, a.T, c.T)
        If rt = K.Bit Then rt = K.Int
        If IsStr(a.T) Then a = ConvTo(a, rt)
        If IsStr(c.T) Then c = ConvTo(c, rt)
        Dim sym As String
        Select Case op
            Case BinaryExpressionType.Add : sym = "+"
            Case BinaryExpressionType.Subtract : sym = "-"
            Case BinaryExpressionType.Multiply : sym = "*"
            Case BinaryExpressionType.Divide : sym = "/"
            Case BinaryExpressionType.Modulo : sym = "%"
            Case Else : Throw NotSupported(b)
        End Select
        If a.IsConst AndAlso c.IsConst Then
            If a.Val Is Nothing OrElse c.Val Is Nothing Then Return Ex.Lit(Nothing, rt)
            If IsIntK(rt) Then
                Dim x = CLng(a.Val), y = CLng(c.Val)
                If (sym = "/" OrElse sym = "%") AndAlso y = 0 Then Throw New SqlErr(8134, 16, "Divide by zero error encountered.", True)
                ' The result is not range-checked against rt, so an int result past 2147483647
                ' stays typed int. SQL Server raises an arithmetic overflow error instead.
                Dim r As Long = If(sym = "+", x + y, If(sym = "-", x - y, If(sym = "*", x * y, If(sym = "/", x \ y, x Mod y))))
                Return Ex.Lit(r, rt)
            End If
            Dim fx = Convert.ToDouble(a.Val), fy = Convert.ToDouble(c.Val)
            ' A float division or modulo by zero gives Infinity or NaN here, whereas SQL Server
            ' raises divide-by-zero error 8134 for float operands too.
            Dim fr As Double = If(sym = "+", fx + fy, If(sym = "-", fx - fy, If(sym = "*", fx * fy, If(sym = "/", fx / fy, fx Mod fy))))
            Return Ex.Lit(fr, rt)
        End If
        Return New Ex With {.Sql = $"({a.Sql} {sym} {c.Sql})", .T = rt}
    End Function

    Private Function Func(f As FunctionCall) As Ex
        Dim name = f.FunctionName.Value.ToLowerInvariant()
        Dim ps = f.Parameters
        Select Case name
            Case "count"
                aggSeen = True
                Dim arg = If(ps.Count = 0 OrElse (TypeOf ps(0) Is ColumnReferenceExpression AndAlso CType(ps(0), ColumnReferenceExpression).ColumnType = ColumnType.Wildcard), "*", Expr(ps(0)).Sql)
                Return New Ex With {.Sql = $"count({If(f.UniqueRowFilter = UniqueRowFilter.Distinct, "DISTINCT ", "")}{arg})", .T = K.Int}
            Case "max", "min", "sum", "avg"
                aggSeen = True
                Dim x = Expr(ps(0))
                If IsStr(x.T) AndAlso (name = "max" OrElse name = "min") Then Return New Ex With {.Sql = $"{name}({x.Sql} COLLATE JACI)", .T = x.T, .Len = x.Len}
                Dim t = x.T
                If name = "sum" OrElse name = "avg" Then
                    If t = K.Bit OrElse t = K.SmallInt Then t = K.Int
                    If t = K.SmallMoney Then t = K.Money
                    If t = K.Real Then t = K.Float
                End If
                Return New Ex With {.Sql = $"{name}({x.Sql})", .T = t}
            Case "row_number"
                If f.OverClause Is Nothing Then Throw NotSupported(f)
                ' Only the ORDER BY of the OVER clause is used, so PARTITION BY is dropped. SQL
                ' Server restarts the numbering for each partition.
                Return New Ex With {.Sql = "row_number() OVER (" & OrderBy(f.OverClause.OrderByClause) & ")", .T = K.BigInt}
            Case "datepart"
                Dim part = CType(ps(0), Literal).Value
                TSql.DatePart(part, Base1900) ' validates the part name
                Dim d = ConvTo(Expr(ps(1)), K.DateTime)
                Return New Ex With {.Sql = $"tsql_datepart('{part}',{d.Sql})", .T = K.Int}
            Case "year", "month", "day"
                Dim d = ConvTo(Expr(ps(0)), K.DateTime)
                Return New Ex With {.Sql = $"tsql_datepart('{name}',{d.Sql})", .T = K.Int}
            Case "getdate"
                Return Ex.Lit(DtText(DateTime.Now), K.DateTime)
        End Select
        ' Only the names handled above are recognised. Other built-ins that SQL Server provides,
        ' such as len or upper, get error 195 here.
        Throw New SqlErr(195, 15, $"'{f.FunctionName.Value}' is not a recognized built-in function name.", True)
    End Function

    ' ------------------------------------------------------------------ columns and scopes
    Private Function Column(c As ColumnReferenceExpression) As Ex
        If c.ColumnType = ColumnType.Wildcard Then Throw NotSupported(c)
        Dim ids = c.MultiPartIdentifier.Identifiers
        Dim colName = ids(ids.Count - 1).Value
        Dim qual = If(ids.Count >= 2, ids(ids.Count - 2).Value, Nothing)
        Dim s = scope
        While s IsNot Nothing
            Dim hit As Source = Nothing, hitCol As OutCol = Nothing
            For Each src In s.Sources
                If qual IsNot Nothing AndAlso Not src.Alias.Equals(qual, StringComparison.OrdinalIgnoreCase) Then Continue For
                Dim oc = src.Cols.Find(Function(x) x.Name.Equals(colName, StringComparison.OrdinalIgnoreCase))
                If oc Is Nothing Then Continue For
                If hit IsNot Nothing Then Throw New SqlErr(209, 16, $"Ambiguous column name '{colName}'.", True)
                hit = src : hitCol = oc
            Next
            If hit IsNot Nothing Then
                Return New Ex With {.Sql = Q(hit.Alias) & "." & Q(hitCol.Name), .T = hitCol.T, .Len = hitCol.Len, .Name = hitCol.Name}
            End If
            If qual IsNot Nothing AndAlso s.Sources.Exists(Function(x) x.Alias.Equals(qual, StringComparison.OrdinalIgnoreCase)) Then Exit While
            s = s.Parent
        End While
        If qual IsNot Nothing AndAlso Not AnyAlias(qual) Then
            Throw New SqlErr(4104, 16, $"The multi-part identifier ""{String.Join(".", ids.Select(Function(i) i.Value))}"" could not be bound.", True)
        End If
        Throw New SqlErr(207, 16, $"Invalid column name '{colName}'.", True)
    End Function

    Private Function AnyAlias(q As String) As Boolean
        Dim s = scope
        While s IsNot Nothing
            If s.Sources.Exists(Function(x) x.Alias.Equals(q, StringComparison.OrdinalIgnoreCase)) Then Return True
            s = s.Parent
        End While
        Return False
    End Function

    Public Function TableSource(name As String, aliasName As String) As Source
        Dim t = db.GetTable(name)
        If t Is Nothing Then Throw New SqlErr(208, 16, $"Invalid object name '{name}'.", True)
        Dim s As New Source With {.Alias = If(aliasName, t.Name), .Table = t}
        For Each c In t.Cols
            s.Cols.Add(New OutCol With {.Name = c.Name, .T = c.Kind, .Len = c.Len})
        Next
        Return s
    End Function

    Public Sub PushScope(ParamArray sources As Source())
        scope = New Scope With {.Parent = scope}
        scope.Sources.AddRange(sources)
    End Sub
    Public Sub PopScope()
        scope = scope.Parent
    End Sub

    Private Function TableRef(t As TableReference) As String
        Select Case True
            Case TypeOf t Is NamedTableReference
                Dim n = CType(t, NamedTableReference)
                Dim src = TableSource(n.SchemaObject.BaseIdentifier.Value, n.Alias?.Value)
                scope.Sources.Add(src)
                Return Q(src.Table.Name) & If(n.Alias IsNot Nothing, " AS " & Q(src.Alias), "")
            Case TypeOf t Is QualifiedJoin
                Dim j = CType(t, QualifiedJoin)
                Dim a = TableRef(j.FirstTableReference), b = TableRef(j.SecondTableReference)
                Dim kind As String
                Select Case j.QualifiedJoinType
                    Case QualifiedJoinType.Inner : kind = "INNER JOIN"
                    Case QualifiedJoinType.LeftOuter : kind = "LEFT OUTER JOIN"
                    Case QualifiedJoinType.RightOuter : kind = "RIGHT OUTER JOIN"
                    Case Else : kind = "FULL OUTER JOIN"
                End Select
                Return $"{a} {kind} {b} ON {Bool(j.SearchCondition)}"
            Case TypeOf t Is UnqualifiedJoin
                Dim j = CType(t, UnqualifiedJoin)
                ' Every UnqualifiedJoin, CROSS APPLY and OUTER APPLY included, is emitted as a
                ' plain CROSS JOIN. This loses the per-row and outer behaviour that SQL Server
                ' gives APPLY.
                Return $"{TableRef(j.FirstTableReference)} CROSS JOIN {TableRef(j.SecondTableReference)}"
            Case TypeOf t Is JoinParenthesisTableReference
                Return "(" & TableRef(CType(t, JoinParenthesisTableReference).Join) & ")"
            Case TypeOf t Is QueryDerivedTable
                Dim d = CType(t, QueryDerivedTable)
                Dim outerScope = scope
                scope = scope.Parent
                Dim saved = aggSeen
                Dim r = Query(d.QueryExpression, False)
                aggSeen = saved
                scope = outerScope
                Dim src As New Source With {.Alias = d.Alias.Value}
                src.Cols.AddRange(r.Cols)
                scope.Sources.Add(src)
                Return "(" & r.Sql & ") AS " & Q(src.Alias)
        End Select
        ' Table sources other than named tables, joins and derived tables, such as table-valued
        ' functions or table variables, raise error 40517 here, whereas SQL Server accepts them.
        Throw NotSupported(t)
    End Function

    ' ------------------------------------------------------------------ predicates
    Public Function Bool(b As BooleanExpression) As String
        Select Case True
            Case TypeOf b Is BooleanComparisonExpression
                Dim c = CType(b, BooleanComparisonExpression)
                Dim x = Expr(c.FirstExpression), y = Expr(c.SecondExpression)
                Dim strs = Unify(x, y)
                Dim op As String
                Select Case c.ComparisonType
                    Case BooleanComparisonType.Equals : op = "="
                    Case BooleanComparisonType.GreaterThan, BooleanComparisonType.NotLessThan : op = If(c.ComparisonType = BooleanComparisonType.GreaterThan, ">", ">=")
                    Case BooleanComparisonType.LessThan, BooleanComparisonType.NotGreaterThan : op = If(c.ComparisonType = BooleanComparisonType.LessThan, "<", "<=")
                    Case BooleanComparisonType.GreaterThanOrEqualTo : op = ">="
                    Case BooleanComparisonType.LessThanOrEqualTo : op = "<="
                    Case Else : op = "<>"
                End Select
                Return $"({x.Sql} {op} {y.Sql}{If(strs, " COLLATE JACI", "")})"
            Case TypeOf b Is BooleanBinaryExpression
                Dim c = CType(b, BooleanBinaryExpression)
                Dim op = If(c.BinaryExpressionType = BooleanBinaryExpressionType.And, "AND", "OR")
                Return $"({Bool(c.FirstExpression)} {op} {Bool(c.SecondExpression)})"
            Case TypeOf b Is BooleanParenthesisExpression
                Return "(" & Bool(CType(b, BooleanParenthesisExpression).Expression) & ")"
            Case TypeOf b Is BooleanNotExpression
                Return "(NOT " & Bool(CType(b, BooleanNotExpression).Expression) & ")"
            Case TypeOf b Is BooleanIsNullExpression
                Dim c = CType(b, BooleanIsNullExpression)
                Return $"({Expr(c.Expression).Sql} IS {If(c.IsNot, "NOT ", "")}NULL)"
            Case TypeOf b Is BooleanTernaryExpression
                Dim c = CType(b, BooleanTernaryExpression)
                Dim x = Expr(c.FirstExpression), lo = Expr(c.SecondExpression), hi = Expr(c.ThirdExpression)
                Dim t = If(x.T > lo.T, x.T, lo.T) : If hi.T > t Then t = hi.T
                Dim strs = IsStr(t)
                If Not strs AndAlso Not (IsNum(x.T) AndAlso IsNum(lo.T) AndAlso IsNum(hi.T)) Then
                    x = ConvTo(x, t) : lo = ConvTo(lo, t) : hi = ConvTo(hi, t)
                End If
                Dim col = If(strs, " COLLATE JACI", "")
                Return $"({x.Sql}{col} {If(c.TernaryExpressionType = BooleanTernaryExpressionType.NotBetween, "NOT ", "")}BETWEEN {lo.Sql} AND {hi.Sql})"
            Case TypeOf b Is LikePredicate
                Dim c = CType(b, LikePredicate)
                Dim x = ConvTo(Expr(c.FirstExpression), K.VarChar), p = ConvTo(Expr(c.SecondExpression), K.VarChar)
                ' Any ESCAPE clause of the LIKE predicate is ignored here, whereas SQL Server
                ' honours the escape character.
                Return $"({If(c.NotDefined, "NOT ", "")}tsql_like({x.Sql},{p.Sql}))"
            Case TypeOf b Is InPredicate
                Dim c = CType(b, InPredicate)
                Dim x = Expr(c.Expression)
                Dim body As String
                If c.Subquery IsNot Nothing Then
                    Dim saved = aggSeen
                    Dim r = Query(c.Subquery.QueryExpression, False)
                    aggSeen = saved
                    Dim y As New Ex With {.Sql = "", .T = r.Cols(0).T}
                    Dim strs = Unify(x, y)
                    body = r.Sql
                    If strs Then x = New Ex With {.Sql = x.Sql & " COLLATE JACI", .T = x.T}
                Else
                    Dim items As New List(Of String)
                    For Each v In c.Values
                        Dim y = Expr(v), xx = x
                        Unify(xx, y)
                        items.Add(y.Sql)
                    Next
                    body = String.Join(",", items)
                    If IsStr(x.T) Then x = New Ex With {.Sql = x.Sql & " COLLATE JACI", .T = x.T}
                End If
                Return $"({x.Sql} {If(c.NotDefined, "NOT ", "")}IN ({body}))"
            Case TypeOf b Is ExistsPredicate
                Dim saved = aggSeen
                Dim r = Query(CType(b, ExistsPredicate).Subquery.QueryExpression, False)
                aggSeen = saved
                Return "(EXISTS (" & r.Sql & "))"
        End Select
        Throw NotSupported(b)
    End Function

    ' ------------------------------------------------------------------ queries
    Public Class QueryResult
        Public Sql As String
        Public Cols As New List(Of OutCol)
    End Class

    Private Function SortExpr(e As ScalarExpression) As String
        Dim x = Expr(e)
        Return x.Sql & If(IsStr(x.T), " COLLATE JACI", "")
    End Function

    Private Function OrderBy(o As OrderByClause) As String
        If o Is Nothing Then Return ""
        Dim parts As New List(Of String)
        For Each el In o.OrderByElements
            parts.Add(SortExpr(el.Expression) & If(el.SortOrder = SortOrder.Descending, " DESC", ""))
        Next
        Return "ORDER BY " & String.Join(", ", parts)
    End Function

    Public Function Query(qe As QueryExpression, top As Boolean) As QueryResult
        Dim qs = TryCast(qe, QuerySpecification)
        If qs Is Nothing Then
            If TypeOf qe Is QueryParenthesisExpression Then Return Query(CType(qe, QueryParenthesisExpression).QueryExpression, top)
            Throw NotSupported(qe)
        End If
        ' TOP and HAVING are refused with error 40517, although SQL Server supports both.
        If qs.TopRowFilter IsNot Nothing OrElse qs.HavingClause IsNot Nothing Then Throw NotSupported(qs)
        PushScope()
        Try
            aggSeen = False
            Dim from As New List(Of String)
            If qs.FromClause IsNot Nothing Then
                For Each t In qs.FromClause.TableReferences
                    from.Add(TableRef(t))
                Next
            End If
            Dim res As New QueryResult
            Dim sel As New List(Of String)
            For Each el In qs.SelectElements
                If TypeOf el Is SelectStarExpression Then
                    Dim star = CType(el, SelectStarExpression)
                    Dim qual = star.Qualifier?.Identifiers.Last().Value
                    Dim any = False
                    For Each src In scope.Sources
                        If qual IsNot Nothing AndAlso Not src.Alias.Equals(qual, StringComparison.OrdinalIgnoreCase) Then Continue For
                        any = True
                        For Each c In src.Cols
                            sel.Add(Q(src.Alias) & "." & Q(c.Name) & If(top, "", " AS " & Q(c.Name)))
                            res.Cols.Add(c)
                        Next
                    Next
                    If Not any Then
                        If qual Is Nothing Then Throw New SqlErr(263, 16, "Must specify table to select from.", True)
                        Throw New SqlErr(4104, 16, $"The multi-part identifier ""{qual}"" could not be bound.", True)
                    End If
                ElseIf TypeOf el Is SelectScalarExpression Then
                    Dim ss = CType(el, SelectScalarExpression)
                    Dim x = Expr(ss.Expression)
                    Dim nm = If(ss.ColumnName IsNot Nothing, ss.ColumnName.Value, x.Name)
                    sel.Add(x.Sql & If(nm <> "", " AS " & Q(nm), ""))
                    res.Cols.Add(New OutCol With {.Name = nm, .T = x.T, .Len = x.Len})
                Else
                    Throw NotSupported(el)
                End If
            Next
            Dim sql = "SELECT " & If(qs.UniqueRowFilter = UniqueRowFilter.Distinct, "DISTINCT ", "") & String.Join(", ", sel)
            If from.Count > 0 Then sql &= " FROM " & String.Join(", ", from)
            If qs.WhereClause IsNot Nothing Then sql &= " WHERE " & Bool(qs.WhereClause.SearchCondition)
            Dim grouped = False
            If qs.GroupByClause IsNot Nothing Then
                grouped = True
                Dim g As New List(Of String)
                For Each gs In qs.GroupByClause.GroupingSpecifications
                    Dim eg = TryCast(gs, ExpressionGroupingSpecification)
                    ' Only plain expressions are accepted in GROUP BY. ROLLUP, CUBE and GROUPING
                    ' SETS, which SQL Server supports, raise error 40517 here.
                    If eg Is Nothing Then Throw NotSupported(gs)
                    g.Add(SortExpr(eg.Expression))
                Next
                sql &= " GROUP BY " & String.Join(", ", g)
            End If
            Dim ob = qe.OrderByClause
            If ob IsNot Nothing Then
                sql &= " " & OrderBy(ob)
            ElseIf top AndAlso Not grouped AndAlso Not aggSeen AndAlso qs.FromClause IsNot Nothing Then
                ' SQL Server scans the clustered primary key, so rows come back in key order.
                Dim first = qs.FromClause.TableReferences(0)
                While TypeOf first Is JoinTableReference OrElse TypeOf first Is JoinParenthesisTableReference
                    first = If(TypeOf first Is JoinTableReference, CType(first, JoinTableReference).FirstTableReference, CType(first, JoinParenthesisTableReference).Join)
                End While
                Dim nt = TryCast(first, NamedTableReference)
                If nt IsNot Nothing Then
                    Dim src = scope.Sources.Find(Function(s) s.Table IsNot Nothing AndAlso s.Alias.Equals(If(nt.Alias?.Value, nt.SchemaObject.BaseIdentifier.Value), StringComparison.OrdinalIgnoreCase))
                    If src IsNot Nothing AndAlso src.Table.Pk.Count > 0 Then
                        sql &= " ORDER BY " & String.Join(", ", src.Table.Pk.Select(Function(p) Q(src.Alias) & "." & Q(p) & If(IsStr(src.Table.Find(p).Kind), " COLLATE JACI", "")))
                    End If
                End If
            End If
            res.Sql = sql
            Return res
        Finally
            PopScope()
        End Try
    End Function

    Public ReadOnly Property HadAggregate As Boolean
        Get
            Return aggSeen
        End Get
    End Property

    ''' <summary>Adds the FROM of an UPDATE/DELETE ... FROM and returns its SQL (scope must be pushed).</summary>
    Public Function FromList(fc As FromClause) As String
        Return String.Join(", ", fc.TableReferences.Select(Function(t) TableRef(t)))
    End Function
End Class
