' One client connection: PRELOGIN, LOGIN7, SQL batches, sp_executesql RPCs, RESETCONNECTION and
' ATTENTION, and the execution of each statement of a batch with SQL Server's error continuation.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports Microsoft.Data.Sqlite
Imports Microsoft.SqlServer.TransactSql.ScriptDom

Public Class Session
    Private ReadOnly ts As TdsStream
    Private ReadOnly id As Integer
    Private curDb As String = "master", loginDb As String = "master"
    Private w As TdsWriter
    Private tranDb As Db, tranCount As Integer, newPacketSize As Integer
    Public Shared LogSql As Boolean
    Private Shared nextId As Integer = 50

    Public Sub New(sock As Socket)
        ts = New TdsStream(sock)
        id = Threading.Interlocked.Increment(nextId)
    End Sub

    Private Sub Log(s As String)
        If LogSql Then Console.Error.WriteLine($"[{id}] {s}")
    End Sub

    Public Sub Run()
        Try
            Do
                Dim type As Byte
                Dim data = ts.ReadMessage(type)
                If data Is Nothing Then Exit Do
                w = New TdsWriter
                SyncLock Engine.Gate
                    ' Bit 0x08 (RESETCONNECTION) and bit 0x10 (RESETCONNECTIONSKIPTRAN) both lead
                    ' to the same reset, which rolls back any open transaction. SQL Server keeps
                    ' the session's transaction when only the skip-transaction flag is set.
                    If (ts.LastStatus And &H18) <> 0 AndAlso (type = 1 OrElse type = 3) Then ResetSession()
                    Select Case type
                        Case &H12 : Prelogin()
                        Case &H10
                            If Not Login(data) Then ts.Send(4, w.Buf.ToArray()) : Exit Do
                        Case &H1 : Batch(data)
                        Case &H3 : Rpc(data)
                        Case &H6 : w.Done(&HFD, &H20, 0, 0)
                        Case Else
                            w.Error(New SqlErr(4002, 16, "The incoming tabular data stream (TDS) protocol stream is incorrect."))
                            w.Done(&HFD, 2, 0, 0)
                    End Select
                End SyncLock
                ts.Send(4, w.Buf.ToArray())
                If newPacketSize > 0 Then ts.PacketSize = newPacketSize : newPacketSize = 0
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine($"[{id}] session error: {ex}")
        Finally
            SyncLock Engine.Gate
                RollbackOpen()
            End SyncLock
            ts.Close()
        End Try
    End Sub

    Private Sub RollbackOpen()
        If tranCount > 0 AndAlso tranDb IsNot Nothing Then
            Try
                tranDb.Exec("ROLLBACK")
            Catch
            End Try
        End If
        tranCount = 0 : tranDb = Nothing
    End Sub

    ''' <summary>
    ''' Only an open transaction and the database context are reset. SQL Server's connection reset
    ''' also clears other session state, such as SET options and temporary objects.
    ''' </summary>
    Private Sub ResetSession()
        Log("RESETCONNECTION")
        RollbackOpen()
        curDb = loginDb
    End Sub

    ' ------------------------------------------------------------------ login
    Private Sub Prelogin()
        ' VERSION, ENCRYPTION = NOT_SUP, INSTOPT, THREADID (empty), MARS = off.
        Dim opts As (Byte, Byte())() = {(0, New Byte() {11, 0, &HC, &H1C, 0, 0}), (1, New Byte() {2}), (2, New Byte() {0}), (3, New Byte() {}), (4, New Byte() {0})}
        Dim off = opts.Length * 5 + 1
        For Each o In opts
            w.B(o.Item1) : w.B(CByte(off >> 8)) : w.B(CByte(off And &HFF)) : w.B(0) : w.B(CByte(o.Item2.Length))
            off += o.Item2.Length
        Next
        w.B(&HFF)
        For Each o In opts : w.Bytes(o.Item2) : Next
    End Sub

    Private Shared Function LoginStr(d As Byte(), at As Integer) As String
        Dim o = BitConverter.ToUInt16(d, at), n = BitConverter.ToUInt16(d, at + 2)
        Return Encoding.Unicode.GetString(d, o, n * 2)
    End Function

    Private Function Login(d As Byte()) As Boolean
        ' The LOGIN7 password is never read, so sa logs in with any password and every other login
        ' name is refused. SQL Server checks the password and fails the login with 18456 when it
        ' does not match.
        Dim user = LoginStr(d, 40), dbName = LoginStr(d, 68).Trim()
        Dim size = BitConverter.ToInt32(d, 8)
        If dbName = "" Then dbName = "master"
        Log($"LOGIN user={user} db={dbName}")
        If Not user.Equals("sa", StringComparison.OrdinalIgnoreCase) Then
            w.Error(New SqlErr(18456, 14, $"Login failed for user '{user}'."))
            w.Done(&HFD, 2, 0, 0)
            Return False
        End If
        Dim db = Engine.GetDb(dbName)
        If db Is Nothing Then
            w.Error(New SqlErr(4060, 11, $"Cannot open database ""{dbName}"" requested by the login. The login failed."))
            w.Error(New SqlErr(18456, 14, $"Login failed for user '{user}'."))
            w.Done(&HFD, 2, 0, 0)
            Return False
        End If
        curDb = db.Name : loginDb = db.Name
        w.EnvChange(1, db.Name, "master")
        w.Info(5701, $"Changed database context to '{db.Name}'.")
        w.EnvCollation()
        ' The session language is always reported as 日本語, whatever language the LOGIN7 record asks
        ' for. SQL Server uses the requested language or the login's default.
        w.EnvChange(2, "日本語", "")
        w.Info(5703, "Changed language setting to 日本語.")
        w.LoginAck()
        If size >= 512 AndAlso size <= 32767 Then
            w.EnvChange(4, size.ToString(), "4096")
            newPacketSize = size
        End If
        w.Done(&HFD, 0, 0, 0)
        Return True
    End Function

    ' ------------------------------------------------------------------ requests
    Private Shared Function SkipHeaders(d As Byte()) As Integer
        If d.Length >= 4 Then
            Dim total = BitConverter.ToInt32(d, 0)
            If total >= 4 AndAlso total <= d.Length Then Return total
        End If
        Return 0
    End Function

    Private Sub Batch(d As Byte())
        Dim start = SkipHeaders(d)
        Dim text = Encoding.Unicode.GetString(d, start, d.Length - start)
        ExecText(text, Nothing, False)
    End Sub

    Private Sub Rpc(d As Byte())
        Dim r As New RpcReader(d, SkipHeaders(d))
        Dim nameLen = r.U16(), procId = -1, procName = ""
        If nameLen = &HFFFF Then procId = r.U16() Else procName = r.Str(nameLen)
        r.U16() ' option flags
        ' Only sp_executesql, given by name or as procedure ID 10, is executed. Every other RPC,
        ' including SQL Server's other system procedures such as sp_prepare, fails with 2812.
        If procId <> 10 AndAlso Not procName.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            w.Error(New SqlErr(2812, 16, $"Could not find stored procedure '{If(procName = "", procId.ToString(), procName)}'."))
            w.Done(&HFE, 2, 0, 0)
            Return
        End If
        Dim stmt As String = Nothing
        Dim ps As New Dictionary(Of String, Ex)
        Dim i = 0
        Try
            While Not r.AtEnd
                Dim pn = r.Str(r.U8())
                r.U8() ' status flags
                Dim v = r.Value()
                ' The second parameter, sp_executesql's declaration list, is read and discarded.
                ' Its declared types are therefore ignored, and each value keeps the type its RPC
                ' encoding gave it, whereas SQL Server converts the values to the declared types.
                If i = 0 Then
                    stmt = CStr(v.Val)
                ElseIf i > 1 Then
                    ps(pn.ToLowerInvariant()) = v
                End If
                i += 1
            End While
        Catch ex As SqlErr
            w.Error(ex) : w.Done(&HFE, 2, 0, 0)
            Return
        End Try
        ExecText(If(stmt, ""), ps, True)
    End Sub

    ' ------------------------------------------------------------------ batches
    Private Shared ReadOnly Parser As New TSql110Parser(True)

    Private Sub ExecText(text As String, ps As Dictionary(Of String, Ex), inProc As Boolean)
        Log("BATCH " & text.Replace(vbCrLf, " ").Replace(vbLf, " ") & If(ps IsNot Nothing AndAlso ps.Count > 0, "  -- " & String.Join(", ", ps.Select(Function(p) p.Key & "=" & Ex.LitSql(p.Value.Val))), ""))
        Dim doneTok As Byte = If(inProc, &HFF, &HFD)
        Dim errs As IList(Of ParseError) = Nothing
        Dim frag As TSqlFragment
        frag = Parser.Parse(New StringReader(text), errs)
        Dim lastDone As Long = -1
        Dim anyErr = False
        If errs.Count > 0 Then
            Dim m = errs(0).Message
            Dim mm = System.Text.RegularExpressions.Regex.Match(m, "near (.*)\.$")
            Dim near = If(mm.Success, mm.Groups(1).Value.Trim("'"c), "")
            Dim e As New SqlErr(102, 15, If(mm.Success, $"Incorrect syntax near '{near}'.", m))
            If m.Contains("closing quotation mark") Then e = New SqlErr(105, 15, "Unclosed quotation mark after the character string '" & text.Substring(Math.Min(text.Length, errs(0).Offset + 1)) & "'.")
            Log("  ERROR " & e.Message)
            w.Error(e)
            lastDone = w.Buf.Length : w.Done(doneTok, 2 Or 1, 0, 0)
            anyErr = True
        Else
            For Each b In CType(frag, TSqlScript).Batches
                For Each st In b.Statements
                    Dim status = 1
                    Dim info As DoneInfo
                    Dim abort = False
                    Dim mark = w.Buf.Length
                    Try
                        info = ExecStmt(st, ps)
                    Catch ex As Exception
                        Dim e = ToSqlErr(ex)
                        Log("  ERROR " & e.Number & " " & e.Message)
                        w.Error(e)
                        status = status Or 2 : anyErr = True
                        info = New DoneInfo(0)
                        abort = e.AbortsBatch
                    End Try
                    If info.HasCount Then status = status Or &H10
                    lastDone = w.Buf.Length
                    w.Done(doneTok, status, info.CurCmd, info.Count)
                    If abort Then GoTo Finished
                Next
            Next
        End If
Finished:
        If inProc Then
            w.ReturnStatus(0)
            w.Done(&HFE, If(anyErr, 2, 0), 0, 0)
        ElseIf lastDone >= 0 Then
            ' The last DONE of the batch carries no DONE_MORE.
            Dim buf = w.Buf.GetBuffer()
            buf(CInt(lastDone) + 1) = CByte(buf(CInt(lastDone) + 1) And &HFE)
        Else
            w.Done(&HFD, 0, 0, 0)
        End If
    End Sub

    Private Shared Function ToSqlErr(ex As Exception) As SqlErr
        If TypeOf ex Is SqlErr Then Return CType(ex, SqlErr)
        Dim u = TSql.Unwrap(ex)
        If u IsNot Nothing Then Return u
        Dim m = ex.Message
        Dim mx = System.Text.RegularExpressions.Regex.Match(m, "constraint failed: (\w+)\.(\w+)")
        ' Every SQLite UNIQUE failure, including one from a UNIQUE constraint rather than a key,
        ' is reported as a PRIMARY KEY violation named PK_ plus the table name. SQL Server names
        ' the constraint that was violated and says UNIQUE KEY for unique constraints.
        If m.Contains("UNIQUE constraint failed") Then
            Dim t = If(mx.Success, mx.Groups(1).Value, "?")
            Return New SqlErr(2627, 14, $"Violation of PRIMARY KEY constraint 'PK_{t}'. Cannot insert duplicate key in object 'dbo.{t}'.")
        ElseIf m.Contains("NOT NULL constraint failed") Then
            Return New SqlErr(515, 16, $"Cannot insert the value NULL into column '{mx.Groups(2).Value}', table 'dbo.{mx.Groups(1).Value}'; column does not allow nulls. INSERT fails.")
        End If
        Console.Error.WriteLine("internal error: " & ex.ToString())
        Return New SqlErr(50000, 16, m)
    End Function

    Private Function CurrentDb() As Db
        Dim d = Engine.GetDb(curDb)
        If d Is Nothing Then Throw New SqlErr(911, 16, $"Database '{curDb}' does not exist. Make sure that the name is entered correctly.", True)
        Return d
    End Function

    Private Function Run(db As Db, sql As String) As Integer
        Log("  SQLITE " & sql)
        Return db.Exec(sql)
    End Function

    Private Function ExecStmt(st As TSqlStatement, ps As Dictionary(Of String, Ex)) As DoneInfo
        Select Case True
            Case TypeOf st Is SelectStatement
                Dim s = CType(st, SelectStatement)
                If s.Into IsNot Nothing Then Throw New SqlErr(40517, 16, "SELECT INTO is not supported by this server.", True)
                Dim db = CurrentDb()
                Dim r = New Translator(db, ps).Query(s.QueryExpression, True)
                Log("  SQLITE " & r.Sql)
                Dim n = 0L
                Using c = db.Conn.CreateCommand()
                    c.CommandText = r.Sql
                    Using rd = c.ExecuteReader()
                        w.ColMetadata(r.Cols)
                        Dim vals(r.Cols.Count - 1) As Object
                        While rd.Read()
                            rd.GetValues(vals)
                            w.Row(r.Cols, vals)
                            n += 1
                        End While
                    End Using
                End Using
                Return New DoneInfo(CmdSelect, n)
            Case TypeOf st Is InsertStatement : Return Insert(CType(st, InsertStatement).InsertSpecification, ps)
            Case TypeOf st Is UpdateStatement : Return Update(CType(st, UpdateStatement).UpdateSpecification, ps)
            Case TypeOf st Is DeleteStatement : Return Delete(CType(st, DeleteStatement).DeleteSpecification, ps)
            Case TypeOf st Is CreateTableStatement : Return CreateTable(CType(st, CreateTableStatement))
            Case TypeOf st Is AlterTableAddTableElementStatement : Return AlterAdd(CType(st, AlterTableAddTableElementStatement))
            Case TypeOf st Is DropTableStatement
                Dim db = CurrentDb()
                For Each o In CType(st, DropTableStatement).Objects
                    Dim t = db.GetTable(o.BaseIdentifier.Value)
                    If t Is Nothing Then Throw New SqlErr(3701, 11, $"Cannot drop the table '{o.BaseIdentifier.Value}', because it does not exist or you do not have permission.")
                    Run(db, "DROP TABLE " & Translator.Q(t.Name))
                    Run(db, "DELETE FROM __ident WHERE tbl = " & Ex.LitSql(t.Name))
                    db.Invalidate()
                Next
                Return New DoneInfo(0)
            Case TypeOf st Is CreateDatabaseStatement
                Dim n = CType(st, CreateDatabaseStatement).DatabaseName.Value
                If Engine.GetDb(n) IsNot Nothing Then Throw New SqlErr(1801, 16, $"Database '{n}' already exists. Choose a different database name.")
                ' Only the database name is used; any file, log or collation clauses of CREATE
                ' DATABASE are ignored.
                File.WriteAllBytes(DbFile(n), Array.Empty(Of Byte)())
                Dim unused = Engine.GetDb(n).Conn
                Return New DoneInfo(0)
            Case TypeOf st Is DropDatabaseStatement
                For Each idf In CType(st, DropDatabaseStatement).Databases
                    Dim n = idf.Value
                    If Engine.GetDb(n) Is Nothing OrElse n.Equals("master", StringComparison.OrdinalIgnoreCase) Then
                        Throw New SqlErr(3701, 11, $"Cannot drop the database '{n}', because it does not exist or you do not have permission.")
                    End If
                    ' Only this session's own database context counts as in use, so another
                    ' session using the database does not stop the drop. SQL Server refuses that
                    ' case with 3702.
                    If n.Equals(curDb, StringComparison.OrdinalIgnoreCase) Then Throw New SqlErr(3702, 16, $"Cannot drop database ""{n}"" because it is currently in use.")
                    Engine.CloseDb(n)
                    File.Delete(DbFile(n))
                Next
                Return New DoneInfo(0)
            Case TypeOf st Is UseStatement
                Dim n = CType(st, UseStatement).DatabaseName.Value
                Dim db = Engine.GetDb(n)
                If db Is Nothing Then Throw New SqlErr(911, 16, $"Database '{n}' does not exist. Make sure that the name is entered correctly.", True)
                w.EnvChange(1, db.Name, curDb)
                w.Info(5701, $"Changed database context to '{db.Name}'.")
                curDb = db.Name
                Return New DoneInfo(0)
            Case TypeOf st Is BeginTransactionStatement
                Dim db = CurrentDb()
                ' The SQLite transaction is opened on the current database only, and COMMIT or
                ' ROLLBACK later act on that database even after a USE. Statements on other
                ' databases in between are not part of it, unlike SQL Server, where one
                ' transaction covers every database the session touches.
                If tranCount = 0 Then Run(db, "BEGIN") : tranDb = db
                tranCount += 1
                Return New DoneInfo(&HD4)
            Case TypeOf st Is CommitTransactionStatement
                If tranCount = 0 Then Throw New SqlErr(3902, 16, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
                tranCount -= 1
                If tranCount = 0 Then Run(tranDb, "COMMIT") : tranDb = Nothing
                Return New DoneInfo(&HD5)
            Case TypeOf st Is RollbackTransactionStatement
                If tranCount = 0 Then Throw New SqlErr(3903, 16, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.")
                Run(tranDb, "ROLLBACK") : tranCount = 0 : tranDb = Nothing
                Return New DoneInfo(&HD5)
            Case TypeOf st Is BackupDatabaseStatement : Return Backup(CType(st, BackupDatabaseStatement))
            Case TypeOf st Is RestoreStatement : Return Restore(CType(st, RestoreStatement))
            ' SET options are accepted and ignored. SET NOCOUNT ON does not suppress row counts in
            ' DONE, and settings such as ANSI_NULLS do not change how queries behave, unlike SQL
            ' Server.
            Case TypeOf st Is PredicateSetStatement
                Return New DoneInfo(0)
        End Select
        Throw New SqlErr(40517, 16, $"Keyword or statement option '{st.GetType().Name}' is not supported by this server.", True)
    End Function

    ' ------------------------------------------------------------------ DML
    Private Function Target(db As Db, tr As TableReference) As TableInfo
        Dim nt = TryCast(tr, NamedTableReference)
        If nt Is Nothing Then Throw New SqlErr(40517, 16, "Only named tables can be modified.", True)
        Dim t = db.GetTable(nt.SchemaObject.BaseIdentifier.Value)
        If t Is Nothing Then Throw New SqlErr(208, 16, $"Invalid object name '{nt.SchemaObject.BaseIdentifier.Value}'.", True)
        Return t
    End Function

    Private Shared Function ColName(c As ColumnReferenceExpression) As String
        Return c.MultiPartIdentifier.Identifiers.Last().Value
    End Function

    ''' <summary>Converts a value to a column's type and enforces the column length (error 8152).</summary>
    Private Shared Function ForColumn(tr As Translator, x As Ex, c As ColInfo) As String
        Dim v = tr.ConvTo(x, c.Kind, c.Len)
        ' The length check only sees constant values, so a value computed while the statement
        ' runs, such as a column reference, is not checked here. SQL Server raises 8152 for any
        ' value that would be truncated.
        If IsStr(c.Kind) AndAlso c.Len > 0 AndAlso v.IsConst AndAlso v.Val IsNot Nothing AndAlso
           TSql.StoredLen(CStr(v.Val).TrimEnd(" "c), c.Kind) > c.Len Then
            Throw New SqlErr(8152, 16, "String or binary data would be truncated.") With {.State = 14}
        End If
        If c.Kind = K.Char AndAlso c.Len > 0 AndAlso v.IsConst AndAlso v.Val IsNot Nothing Then Return Ex.LitSql(CStr(v.Val).PadRight(c.Len))
        Return v.Sql
    End Function

    Private Function Insert(spec As InsertSpecification, ps As Dictionary(Of String, Ex)) As DoneInfo
        Dim db = CurrentDb()
        Dim t = Target(db, spec.Target)
        Dim tr As New Translator(db, ps)
        Dim cols As New List(Of ColInfo)
        If spec.Columns.Count > 0 Then
            For Each c In spec.Columns
                Dim ci = t.Find(ColName(c))
                If ci Is Nothing Then Throw New SqlErr(207, 16, $"Invalid column name '{ColName(c)}'.", True)
                If t.IdentCol IsNot Nothing AndAlso ci.Name.Equals(t.IdentCol, StringComparison.OrdinalIgnoreCase) Then
                    Throw New SqlErr(544, 16, $"Cannot insert explicit value for identity column in table '{t.Name}' when IDENTITY_INSERT is set to OFF.")
                End If
                cols.Add(ci)
            Next
        Else
            cols.AddRange(t.Cols.Where(Function(c) t.IdentCol Is Nothing OrElse Not c.Name.Equals(t.IdentCol, StringComparison.OrdinalIgnoreCase)))
        End If
        Dim src = TryCast(spec.InsertSource, ValuesInsertSource)
        If src Is Nothing Then Throw New SqlErr(40517, 16, "INSERT ... SELECT is not supported by this server.", True)
        Dim ident As Long = 0
        If t.IdentCol IsNot Nothing Then
            Dim cur = db.Scalar("SELECT cur FROM __ident WHERE tbl = " & Ex.LitSql(t.Name))
            ident = If(cur Is Nothing OrElse TypeOf cur Is DBNull, t.IdentSeed - t.IdentIncr, CLng(cur))
        End If
        Dim rows As New List(Of String)
        For Each rv In src.RowValues
            If rv.ColumnValues.Count > cols.Count Then Throw New SqlErr(110, 15, "There are fewer columns in the INSERT statement than values specified in the VALUES clause. The number of values in the VALUES clause must match the number of columns specified in the INSERT statement.", True)
            If rv.ColumnValues.Count < cols.Count Then Throw New SqlErr(109, 15, "There are more columns in the INSERT statement than values specified in the VALUES clause. The number of values in the VALUES clause must match the number of columns specified in the INSERT statement.", True)
            Dim vals As New List(Of String)
            For i = 0 To cols.Count - 1
                vals.Add(ForColumn(tr, tr.Expr(rv.ColumnValues(i)), cols(i)))
            Next
            If t.IdentCol IsNot Nothing Then ident += t.IdentIncr : vals.Add(ident.ToString())
            rows.Add("(" & String.Join(",", vals) & ")")
        Next
        Dim names = cols.Select(Function(c) Translator.Q(c.Name)).ToList()
        If t.IdentCol IsNot Nothing Then names.Add(Translator.Q(t.IdentCol))
        Dim n = Run(db, $"INSERT INTO {Translator.Q(t.Name)} ({String.Join(",", names)}) VALUES {String.Join(",", rows)}")
        ' The new identity counter is written inside any open SQLite transaction, and not at all
        ' when the INSERT fails, so a ROLLBACK or a failed insert hands out the same values again.
        ' SQL Server does not reuse identity values in these cases.
        If t.IdentCol IsNot Nothing Then Run(db, $"UPDATE __ident SET cur = {ident} WHERE tbl = {Ex.LitSql(t.Name)}")
        Return New DoneInfo(CmdInsert, n)
    End Function

    ''' <summary>WHERE for UPDATE/DELETE; with a FROM clause the target rows are picked by rowid.</summary>
    Private Function RowFilter(tr As Translator, t As TableInfo, target As TableReference, fc As FromClause, wc As WhereClause) As String
        If fc Is Nothing Then
            Return If(wc Is Nothing, "", " WHERE " & tr.Bool(wc.SearchCondition))
        End If
        Dim nt = CType(target, NamedTableReference)
        tr.PushScope()
        Try
            Dim from = tr.FromList(fc)
            Dim cond = If(wc Is Nothing, "", " WHERE " & tr.Bool(wc.SearchCondition))
            Return $" WHERE rowid IN (SELECT {Translator.Q(nt.SchemaObject.BaseIdentifier.Value)}.rowid FROM {from}{cond})"
        Finally
            tr.PopScope()
        End Try
    End Function

    Private Function Update(spec As UpdateSpecification, ps As Dictionary(Of String, Ex)) As DoneInfo
        Dim db = CurrentDb()
        Dim t = Target(db, spec.Target)
        Dim tr As New Translator(db, ps)
        tr.PushScope(tr.TableSource(t.Name, Nothing))
        Dim sets As New List(Of String)
        For Each sc In spec.SetClauses
            Dim a = TryCast(sc, AssignmentSetClause)
            If a Is Nothing OrElse a.Column Is Nothing OrElse a.AssignmentKind <> AssignmentKind.Equals Then Throw New SqlErr(40517, 16, "Unsupported SET clause.", True)
            Dim ci = t.Find(ColName(a.Column))
            If ci Is Nothing Then Throw New SqlErr(207, 16, $"Invalid column name '{ColName(a.Column)}'.", True)
            sets.Add(Translator.Q(ci.Name) & " = " & ForColumn(tr, tr.Expr(a.NewValue), ci))
        Next
        Dim where = RowFilter(tr, t, spec.Target, spec.FromClause, spec.WhereClause)
        Return New DoneInfo(CmdUpdate, Run(db, $"UPDATE {Translator.Q(t.Name)} SET {String.Join(", ", sets)}{where}"))
    End Function

    Private Function Delete(spec As DeleteSpecification, ps As Dictionary(Of String, Ex)) As DoneInfo
        Dim db = CurrentDb()
        Dim t = Target(db, spec.Target)
        Dim tr As New Translator(db, ps)
        tr.PushScope(tr.TableSource(t.Name, Nothing))
        Dim where = RowFilter(tr, t, spec.Target, spec.FromClause, spec.WhereClause)
        Return New DoneInfo(CmdDelete, Run(db, $"DELETE FROM {Translator.Q(t.Name)}{where}"))
    End Function

    ' ------------------------------------------------------------------ DDL
    Private Function ColumnSql(db As Db, cd As ColumnDefinition, pk As Boolean, ByRef ci As ColInfo, ByRef ident As IdentityOptions, ByRef inlinePk As Boolean) As String
        Dim sd = TryCast(cd.DataType, SqlDataTypeReference)
        If sd Is Nothing Then Throw New SqlErr(2715, 16, $"Column, parameter, or variable #1: Cannot find data type {cd.DataType.Name.BaseIdentifier.Value}.")
        Dim decl = sd.Name.BaseIdentifier.Value.ToLowerInvariant()
        If sd.Parameters.Count > 0 Then decl &= "(" & String.Join(",", sd.Parameters.Select(Function(p) p.Value)) & ")"
        Dim len As Integer
        Dim kind = ParseDecl(decl, len)
        If (kind = K.Char OrElse kind = K.VarChar OrElse kind = K.NVarChar) AndAlso sd.Parameters.Count = 0 Then len = 1 : decl &= "(1)"
        ci = New ColInfo With {.Name = cd.ColumnIdentifier.Value, .Kind = kind, .Len = len, .Nullable = True}
        ident = cd.IdentityOptions
        inlinePk = False
        For Each c In cd.Constraints
            If TypeOf c Is NullableConstraintDefinition Then ci.Nullable = CType(c, NullableConstraintDefinition).Nullable
            If TypeOf c Is UniqueConstraintDefinition AndAlso CType(c, UniqueConstraintDefinition).IsPrimaryKey Then inlinePk = True
        Next
        If ident IsNot Nothing OrElse inlinePk OrElse pk Then ci.Nullable = False
        Dim sql = Translator.Q(ci.Name) & " " & decl & If(ci.Nullable, "", " NOT NULL")
        If cd.DefaultConstraint IsNot Nothing Then
            Dim tr As New Translator(db, Nothing)
            Dim dv = tr.ConvTo(tr.Expr(cd.DefaultConstraint.Expression), kind, len)
            If Not dv.IsConst Then Throw New SqlErr(40517, 16, "Only constant defaults are supported by this server.")
            sql &= " DEFAULT " & If(dv.Val Is Nothing, "NULL", If(TypeOf dv.Val Is String, dv.Sql, "(" & dv.Sql & ")"))
        End If
        If IsStr(kind) Then sql &= " COLLATE JACI"
        Return sql
    End Function

    Private Function CreateTable(ct As CreateTableStatement) As DoneInfo
        Dim db = CurrentDb()
        Dim name = ct.SchemaObjectName.BaseIdentifier.Value
        If db.GetTable(name) IsNot Nothing Then Throw New SqlErr(2714, 16, $"There is already an object named '{name}' in the database.")
        Dim def = ct.Definition
        Dim pk As New List(Of String)
        Dim uniques As New List(Of String)
        For Each tc In def.TableConstraints
            Dim u = TryCast(tc, UniqueConstraintDefinition)
            If u Is Nothing Then Continue For
            Dim cols = u.Columns.Select(Function(c) ColName(c.Column)).ToList()
            For Each c In cols
                If Not def.ColumnDefinitions.Any(Function(d) d.ColumnIdentifier.Value.Equals(c, StringComparison.OrdinalIgnoreCase)) Then
                    Throw New SqlErr(1911, 16, $"Column name '{c}' does not exist in the target table or view.")
                End If
            Next
            If u.IsPrimaryKey Then
                If pk.Count > 0 Then Throw New SqlErr(8110, 16, $"Cannot add multiple PRIMARY KEY constraints to table '{name}'.")
                pk.AddRange(cols)
            Else
                uniques.Add("UNIQUE (" & String.Join(",", cols.Select(Function(c) Translator.Q(c))) & ")")
            End If
        Next
        Dim parts As New List(Of String)
        Dim identCol As String = Nothing, seed As Long = 1, incr As Long = 1
        For Each cd In def.ColumnDefinitions
            Dim ci As ColInfo = Nothing, io As IdentityOptions = Nothing, inl As Boolean
            parts.Add(ColumnSql(db, cd, pk.Exists(Function(p) p.Equals(cd.ColumnIdentifier.Value, StringComparison.OrdinalIgnoreCase)), ci, io, inl))
            If inl Then
                If pk.Count > 0 Then Throw New SqlErr(8110, 16, $"Cannot add multiple PRIMARY KEY constraints to table '{name}'.")
                pk.Add(ci.Name)
            End If
            If io IsNot Nothing Then
                Dim tr As New Translator(db, Nothing)
                identCol = ci.Name
                If io.IdentitySeed IsNot Nothing Then seed = CLng(tr.ConvTo(tr.Expr(io.IdentitySeed), K.BigInt).Val)
                If io.IdentityIncrement IsNot Nothing Then incr = CLng(tr.ConvTo(tr.Expr(io.IdentityIncrement), K.BigInt).Val)
            End If
        Next
        If pk.Count > 0 Then parts.Add("PRIMARY KEY (" & String.Join(",", pk.Select(Function(c) Translator.Q(c))) & ")")
        parts.AddRange(uniques)
        Run(db, $"CREATE TABLE {Translator.Q(name)} ({String.Join(", ", parts)})")
        If identCol IsNot Nothing Then
            Run(db, $"INSERT OR REPLACE INTO __ident(tbl,col,seed,incr,cur) VALUES ({Ex.LitSql(name)},{Ex.LitSql(identCol)},{seed},{incr},NULL)")
        End If
        db.Invalidate()
        Return New DoneInfo(0)
    End Function

    Private Function AlterAdd(st As AlterTableAddTableElementStatement) As DoneInfo
        Dim db = CurrentDb()
        Dim name = st.SchemaObjectName.BaseIdentifier.Value
        Dim t = db.GetTable(name)
        If t Is Nothing Then Throw New SqlErr(4902, 16, $"Cannot find the object ""{name}"" because it does not exist or you do not have permissions.")
        If st.Definition.TableConstraints.Count > 0 Then Throw New SqlErr(40517, 16, "ALTER TABLE ADD CONSTRAINT is not supported by this server.")
        For Each cd In st.Definition.ColumnDefinitions
            If t.Find(cd.ColumnIdentifier.Value) IsNot Nothing Then
                Throw New SqlErr(2705, 16, $"Column names in each table must be unique. Column name '{cd.ColumnIdentifier.Value}' in table '{t.Name}' is specified more than once.")
            End If
        Next
        Run(db, "SAVEPOINT alter_add")
        Try
            For Each cd In st.Definition.ColumnDefinitions
                Dim ci As ColInfo = Nothing, io As IdentityOptions = Nothing, inl As Boolean
                Dim sql = ColumnSql(db, cd, False, ci, io, inl)
                If io IsNot Nothing OrElse inl Then Throw New SqlErr(40517, 16, "ALTER TABLE ADD with IDENTITY or PRIMARY KEY is not supported by this server.")
                Run(db, $"ALTER TABLE {Translator.Q(t.Name)} ADD COLUMN {sql}")
                ' SQL Server leaves existing rows NULL in a new nullable column unless WITH VALUES.
                If ci.Nullable AndAlso cd.DefaultConstraint IsNot Nothing AndAlso Not cd.DefaultConstraint.WithValues Then
                    Run(db, $"UPDATE {Translator.Q(t.Name)} SET {Translator.Q(ci.Name)} = NULL")
                End If
            Next
            Run(db, "RELEASE alter_add")
        Catch
            Run(db, "ROLLBACK TO alter_add") : Run(db, "RELEASE alter_add")
            Throw
        Finally
            db.Invalidate()
        End Try
        Return New DoneInfo(0)
    End Function

    ' ------------------------------------------------------------------ BACKUP / RESTORE
    Private Shared Function DevicePath(devs As IList(Of DeviceInfo)) As String
        Dim sl = If(devs.Count > 0, TryCast(devs(0).PhysicalDevice, StringLiteral), Nothing)
        If sl Is Nothing Then Throw New SqlErr(40517, 16, "Only BACKUP/RESTORE ... DISK = 'path' is supported by this server.")
        Return sl.Value
    End Function

    Private Sub Progress(stats As Integer, pages As Long, what As String, dbName As String)
        If stats > 0 Then
            For p = stats To 100 Step stats
                w.Info(3211, $"{p} パーセント処理されました。")
            Next
        End If
        w.Info(4035, $"データベース '{dbName}'、ファイル '{dbName}' (ファイル 1) の {pages} ページを処理しました。")
        ' The elapsed time is always reported as 0.010 seconds, and the page count is the file
        ' size in 8 KB pages plus one. Neither is a measured value, as it would be on SQL Server.
        w.Info(3014, $"{what} により {pages} ページが 0.010 秒間に正常に処理されました ({pages * 8 / 1024.0 / 0.01:0.000} MB/秒)。")
    End Sub

    Private Shared Function Stats(opts As IEnumerable(Of Object)) As Integer
        For Each o In opts
            Dim kind = CStr(o.OptionKind.ToString())
            If kind = "Stats" Then
                Dim v = TryCast(o.Value, IntegerLiteral)
                Return If(v Is Nothing, 10, CInt(v.Value))
            End If
        Next
        Return 0
    End Function

    Private Function Backup(st As BackupDatabaseStatement) As DoneInfo
        Dim name = st.DatabaseName.Value
        Dim raw = DevicePath(st.Devices), path = MapPath(raw)
        Dim db = Engine.GetDb(name)
        If db Is Nothing Then Throw New SqlErr(911, 16, $"Database '{name}' does not exist. Make sure that the name is entered correctly.")
        Dim dir = IO.Path.GetDirectoryName(path)
        If dir <> "" AndAlso Not Directory.Exists(dir) Then
            w.Error(New SqlErr(3201, 16, $"Cannot open backup device '{raw}'. Operating system error 3(指定されたパスが見つかりません。)."))
            Throw New SqlErr(3013, 16, "BACKUP DATABASE is terminating abnormally.")
        End If
        If tranCount > 0 AndAlso tranDb Is db Then Throw New SqlErr(3021, 16, "Cannot perform a backup or restore operation within a transaction.")
        Dim tmp = path & ".tmp"
        If File.Exists(tmp) Then File.Delete(tmp)
        Using c = db.Conn.CreateCommand()
            c.CommandText = "VACUUM INTO $p"
            c.Parameters.AddWithValue("$p", tmp)
            c.ExecuteNonQuery()
        End Using
        File.Move(tmp, path, True)
        Progress(Stats(st.Options), New FileInfo(path).Length \ 8192 + 1, "BACKUP DATABASE", db.Name)
        Return New DoneInfo(0)
    End Function

    Private Function Restore(st As RestoreStatement) As DoneInfo
        If st.Kind <> RestoreStatementKind.Database Then Throw New SqlErr(40517, 16, "Only RESTORE DATABASE is supported by this server.")
        Dim name = st.DatabaseName.Value
        Dim raw = DevicePath(st.Devices), path = MapPath(raw)
        If Not File.Exists(path) Then
            w.Error(New SqlErr(3201, 16, $"Cannot open backup device '{raw}'. Operating system error 2(指定されたファイルが見つかりません。)."))
            Throw New SqlErr(3013, 16, "RESTORE DATABASE is terminating abnormally.")
        End If
        Dim head(15) As Byte
        Using f = File.OpenRead(path)
            f.ReadExactly(head, 0, Math.Min(16, CInt(f.Length)))
        End Using
        If Encoding.ASCII.GetString(head) <> "SQLite format 3" & ChrW(0) Then
            w.Error(New SqlErr(3241, 16, $"The media family on device '{raw}' is incorrectly formed. SQL Server cannot process this media family."))
            Throw New SqlErr(3013, 16, "RESTORE DATABASE is terminating abnormally.")
        End If
        If name.Equals(curDb, StringComparison.OrdinalIgnoreCase) Then
            w.Error(New SqlErr(3102, 16, $"RESTORE cannot process database '{name}' because it is in use by this session. It is recommended that the master database be used when performing this operation."))
            Throw New SqlErr(3013, 16, "RESTORE DATABASE is terminating abnormally.")
        End If
        ' Only this session's own database context blocks the restore. SQL Server also fails when
        ' other sessions are using the database, because a restore needs exclusive access.
        Engine.CloseDb(name)
        File.Copy(path, DbFile(name), True)
        Dim db = Engine.GetDb(name)
        db.Scalar("SELECT count(*) FROM sqlite_master")
        Progress(Stats(st.Options), New FileInfo(path).Length \ 8192 + 1, "RESTORE DATABASE", db.Name)
        Return New DoneInfo(0)
    End Function
End Class
