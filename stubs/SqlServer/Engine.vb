' Databases (one SQLite file each), their catalog, and the execution of each T-SQL statement.
Imports System.IO
Imports Microsoft.Data.Sqlite
Imports Microsoft.SqlServer.TransactSql.ScriptDom

Public Class ColInfo
    Public Name As String, Kind As K, Len As Integer, Nullable As Boolean
End Class

Public Class TableInfo
    Public Name As String
    Public Cols As New List(Of ColInfo)
    Public Pk As New List(Of String)
    Public IdentCol As String, IdentSeed As Long, IdentIncr As Long = 1
    Public Function Find(n As String) As ColInfo
        Return Cols.Find(Function(c) c.Name.Equals(n, StringComparison.OrdinalIgnoreCase))
    End Function
End Class

Public Class Db
    Public Name As String, Path As String
    Private cn As SqliteConnection
    Private tables As Dictionary(Of String, TableInfo)
    Public TranCount As Integer

    Public ReadOnly Property Conn As SqliteConnection
        Get
            If cn Is Nothing Then
                cn = New SqliteConnection("Data Source=" & Path & ";Pooling=False")
                cn.Open()
                TSql.Register(cn)
                Exec("CREATE TABLE IF NOT EXISTS __ident(tbl TEXT PRIMARY KEY COLLATE NOCASE, col TEXT, seed INTEGER, incr INTEGER, cur INTEGER)")
            End If
            Return cn
        End Get
    End Property

    Public Sub Close()
        If cn IsNot Nothing Then cn.Close() : cn.Dispose() : cn = Nothing
        tables = Nothing : TranCount = 0
    End Sub

    Public Sub Invalidate()
        tables = Nothing
    End Sub

    Public Function Exec(sql As String) As Integer
        Using c = Conn.CreateCommand()
            c.CommandText = sql
            Return c.ExecuteNonQuery()
        End Using
    End Function

    Public Function Scalar(sql As String) As Object
        Using c = Conn.CreateCommand()
            c.CommandText = sql
            Return c.ExecuteScalar()
        End Using
    End Function

    Public Function GetTable(name As String) As TableInfo
        If tables Is Nothing Then Load()
        Dim t As TableInfo = Nothing
        tables.TryGetValue(name, t)
        Return t
    End Function

    Private Sub Load()
        tables = New Dictionary(Of String, TableInfo)(StringComparer.OrdinalIgnoreCase)
        Dim names As New List(Of String)
        Using c = Conn.CreateCommand()
            c.CommandText = "SELECT name FROM sqlite_master WHERE type='table' AND name NOT LIKE 'sqlite%' AND name <> '__ident'"
            Using r = c.ExecuteReader()
                While r.Read() : names.Add(r.GetString(0)) : End While
            End Using
        End Using
        For Each n In names
            Dim t As New TableInfo With {.Name = n}
            Dim pk As New SortedDictionary(Of Long, String)
            Using c = Conn.CreateCommand()
                c.CommandText = "PRAGMA table_info(" & Translator.Q(n) & ")"
                Using r = c.ExecuteReader()
                    While r.Read()
                        Dim len As Integer
                        Dim ci As New ColInfo With {.Name = r.GetString(1), .Nullable = r.GetInt64(3) = 0}
                        ci.Kind = ParseDecl(r.GetString(2), len) : ci.Len = len
                        t.Cols.Add(ci)
                        If r.GetInt64(5) > 0 Then pk(r.GetInt64(5)) = ci.Name
                    End While
                End Using
            End Using
            t.Pk.AddRange(pk.Values)
            Using c = Conn.CreateCommand()
                c.CommandText = "SELECT col, seed, incr FROM __ident WHERE tbl = $t"
                c.Parameters.AddWithValue("$t", n)
                Using r = c.ExecuteReader()
                    If r.Read() Then t.IdentCol = r.GetString(0) : t.IdentSeed = r.GetInt64(1) : t.IdentIncr = r.GetInt64(2)
                End Using
            End Using
            tables(n) = t
        Next
    End Sub
End Class

''' <summary>What a statement reports in its DONE token.</summary>
Public Structure DoneInfo
    Public CurCmd As UShort, Count As Long, HasCount As Boolean
    Public Sub New(cmd As UShort, Optional n As Long = -1)
        CurCmd = cmd : Count = Math.Max(n, 0) : HasCount = n >= 0
    End Sub
End Structure

Public Module Engine
    Public DataDir As String
    ''' <summary>
    ''' Every request of every session runs while holding this one lock, so sessions never run at
    ''' the same time or wait on each other's row or table locks. SQL Server runs concurrent
    ''' sessions in parallel and makes them contend through locking.
    ''' </summary>
    Public ReadOnly Gate As New Object
    Private ReadOnly dbs As New Dictionary(Of String, Db)(StringComparer.OrdinalIgnoreCase)

    Public Const CmdSelect As UShort = &HC1, CmdInsert As UShort = &HC3, CmdDelete As UShort = &HC4, CmdUpdate As UShort = &HC5

    Public Function DbFile(name As String) As String
        Return Path.Combine(DataDir, name.ToLowerInvariant() & ".sqlite")
    End Function

    ''' <summary>The open database, or Nothing when no file exists for it.</summary>
    Public Function GetDb(name As String) As Db
        Dim d As Db = Nothing
        If dbs.TryGetValue(name, d) AndAlso File.Exists(d.Path) Then Return d
        If d IsNot Nothing Then d.Close() : dbs.Remove(name)
        ' master is always opened, and its SQLite file is made on first use. Any other name gives
        ' Nothing unless its file already exists, so SQL Server's model, msdb and tempdb databases
        ' do not exist here.
        If Not name.Equals("master", StringComparison.OrdinalIgnoreCase) AndAlso Not File.Exists(DbFile(name)) Then Return Nothing
        d = New Db With {.Name = If(name.Equals("master", StringComparison.OrdinalIgnoreCase), "master", name), .Path = DbFile(name)}
        dbs(name) = d
        Return d
    End Function

    Public Sub CloseDb(name As String)
        Dim d As Db = Nothing
        If dbs.TryGetValue(name, d) Then d.Close() : dbs.Remove(name)
    End Sub

    ''' <summary>Maps a client path the way MONO_IOMAP does: backslashes become slashes.</summary>
    Public Function MapPath(p As String) As String
        Return p.Replace("\"c, "/"c)
    End Function
End Module
