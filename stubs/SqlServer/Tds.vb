' TDS 7.4 wire format: packet framing, the token writer for responses, and decoding of RPC values.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text

Public Class TdsWriter
    Public ReadOnly Buf As New MemoryStream
    ' Japanese_CI_AS: LCID 0x411, IgnoreCase, IgnoreWidth, IgnoreKanaType; sort id 0.
    Public Shared ReadOnly Collation As Byte() = {&H11, &H4, &HD0, &H0, &H0}
    Public ServerName As String = "STANDIN\SQLEXPRESS"

    Public Sub B(v As Byte)
        Buf.WriteByte(v)
    End Sub
    Public Sub U16(v As Integer)
        B(CByte(v And &HFF)) : B(CByte((v >> 8) And &HFF))
    End Sub
    Public Sub I32(v As Integer)
        Buf.Write(BitConverter.GetBytes(v), 0, 4)
    End Sub
    Public Sub I64(v As Long)
        Buf.Write(BitConverter.GetBytes(v), 0, 8)
    End Sub
    Public Sub Bytes(b As Byte())
        Buf.Write(b, 0, b.Length)
    End Sub
    Public Sub BVarChar(s As String)
        B(CByte(s.Length)) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub UsVarChar(s As String)
        U16(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    ''' <summary>Writes a token whose body starts with a 2-byte length.</summary>
    Private Sub LenToken(tok As Byte, body As Action(Of TdsWriter))
        Dim inner As New TdsWriter
        body(inner)
        B(tok) : U16(CInt(inner.Buf.Length)) : Bytes(inner.Buf.ToArray())
    End Sub

    Public Sub EnvChange(type As Byte, newV As String, oldV As String)
        LenToken(&HE3, Sub(w)
                           w.B(type) : w.BVarChar(newV) : w.BVarChar(oldV)
                       End Sub)
    End Sub
    Public Sub EnvCollation()
        LenToken(&HE3, Sub(w)
                           w.B(7) : w.B(5) : w.Bytes(Collation) : w.B(0)
                       End Sub)
    End Sub
    Public Sub EnvResetAck()
        LenToken(&HE3, Sub(w)
                           w.B(18) : w.B(0) : w.B(0)
                       End Sub)
    End Sub

    Public Sub Message(isError As Boolean, number As Integer, state As Byte, cls As Byte, text As String)
        LenToken(If(isError, &HAA, &HAB), Sub(w)
                                             w.I32(number) : w.B(state) : w.B(cls)
                                             ' The line number is always sent as 1 and the
                                             ' procedure name as empty in this stub, whereas SQL
                                             ' Server reports the batch line and the procedure
                                             ' that raised the message.
                                             w.UsVarChar(text) : w.BVarChar(ServerName) : w.BVarChar("") : w.I32(1)
                                         End Sub)
    End Sub
    Public Sub Info(number As Integer, text As String)
        Message(False, number, 1, 10, text)
    End Sub
    Public Sub [Error](e As SqlErr)
        Message(True, e.Number, e.State, e.Cls, e.Message)
    End Sub

    Public Sub LoginAck()
        LenToken(&HAD, Sub(w)
                           w.B(1) : w.Bytes({&H74, 0, 0, 4})
                           w.BVarChar("Microsoft SQL Server") : w.Bytes({11, 0, &HC, &H1C})
                       End Sub)
    End Sub

    Public Sub Done(tok As Byte, status As Integer, curCmd As Integer, count As Long)
        B(tok) : U16(status) : U16(curCmd) : I64(count)
    End Sub

    Public Sub ReturnStatus(v As Integer)
        B(&H79) : I32(v)
    End Sub

    ' ------------------------------------------------------------------ result sets
    Private Shared Function IsPlp(c As OutCol) As Boolean
        Return IsStr(c.T) AndAlso (c.T = K.Text OrElse c.Len <= 0 OrElse c.Len > 4000)
    End Function

    Public Sub ColMetadata(cols As List(Of OutCol))
        B(&H81) : U16(cols.Count)
        For Each c In cols
            ' Every column is flagged nullable here, whereas SQL Server sends each column's real
            ' nullability in these flags.
            I32(0) : U16(1)   ' user type, flags: nullable
            Select Case c.T
                Case K.Bit : B(&H68) : B(1)
                Case K.SmallInt : B(&H26) : B(2)
                Case K.Int, K.Null : B(&H26) : B(4)
                Case K.BigInt : B(&H26) : B(8)
                Case K.SmallMoney : B(&H6E) : B(4)
                Case K.Money : B(&H6E) : B(8)
                Case K.Real : B(&H6D) : B(4)
                ' Decimal columns are described as 8-byte FLTN floats, whereas SQL Server
                ' describes decimal columns with the DECIMALN type, which carries precision and
                ' scale.
                Case K.Float, K.Decimal : B(&H6D) : B(8)
                Case K.DateTime : B(&H6F) : B(8)
                Case Else
                    ' All other types, char and varchar included, are described as NVARCHAR with
                    ' UTF-16 data, whereas SQL Server sends char and varchar as single-byte types
                    ' in the column's code page.
                    B(&HE7) : U16(If(IsPlp(c), &HFFFF, c.Len * 2)) : Bytes(Collation)
            End Select
            BVarChar(c.Name)
        Next
    End Sub

    ''' <summary>Writes one ROW; values are SQLite storage values (Long, Double, String, byte[] or DBNull).</summary>
    Public Sub Row(cols As List(Of OutCol), vals As Object())
        B(&HD1)
        For i = 0 To cols.Count - 1
            Dim c = cols(i), v = vals(i)
            Dim isNull = v Is Nothing OrElse TypeOf v Is DBNull
            Select Case c.T
                Case K.Bit
                    If isNull Then B(0) Else B(1) : B(If(CLng(TSql.Conv(v, K.Float, K.Bit)) <> 0, 1, 0))
                Case K.SmallInt, K.Int, K.BigInt, K.Null
                    Dim n = If(c.T = K.SmallInt, 2, If(c.T = K.BigInt, 8, 4))
                    If isNull OrElse c.T = K.Null Then
                        B(0)
                    Else
                        Dim l = CLng(TSql.Conv(v, If(TypeOf v Is String, K.VarChar, K.Float), K.BigInt))
                        B(CByte(n)) : Bytes(BitConverter.GetBytes(l).Take(n).ToArray())
                    End If
                Case K.SmallMoney, K.Money
                    If isNull Then
                        B(0)
                    Else
                        Dim m = CLng(Math.Round(CDec(CDbl(TSql.Conv(v, If(TypeOf v Is String, K.VarChar, K.Float), K.Money))) * 10000D))
                        If c.T = K.SmallMoney Then
                            B(4) : I32(CInt(m))
                        Else
                            B(8) : I32(CInt(m >> 32)) : I32(CInt(m And &HFFFFFFFFL))
                        End If
                    End If
                Case K.Real, K.Float, K.Decimal
                    If isNull Then
                        B(0)
                    Else
                        Dim d = CDbl(TSql.Conv(v, If(TypeOf v Is String, K.VarChar, K.Float), K.Float))
                        If c.T = K.Real Then B(4) : Bytes(BitConverter.GetBytes(CSng(d))) Else B(8) : Bytes(BitConverter.GetBytes(d))
                    End If
                Case K.DateTime
                    If isNull Then
                        B(0)
                    Else
                        Dim d = RoundDt(TSql.ToDate(If(TypeOf v Is String, v, TSql.Conv(v, K.Float, K.DateTime))))
                        B(8) : I32(CInt((d.Date - Base1900).TotalDays))
                        I32(CInt(Math.Round(d.TimeOfDay.Ticks / (TimeSpan.TicksPerSecond / 300.0))))
                    End If
                Case Else
                    Dim s As String = Nothing
                    If Not isNull Then
                        s = If(TypeOf v Is Byte(), Encoding.UTF8.GetString(CType(v, Byte())), CStr(TSql.Conv(v, If(TypeOf v Is String, K.VarChar, If(TypeOf v Is Long, K.BigInt, K.Float)), K.VarChar)))
                        If c.T = K.Char AndAlso c.Len > 0 AndAlso s.Length < c.Len Then s = s.PadRight(c.Len)
                    End If
                    If IsPlp(c) Then
                        If isNull Then
                            I64(-1)
                        Else
                            Dim b = Encoding.Unicode.GetBytes(s)
                            I64(b.Length)
                            If b.Length > 0 Then I32(b.Length) : Bytes(b)
                            I32(0)
                        End If
                    ElseIf isNull Then
                        U16(&HFFFF)
                    Else
                        Dim b = Encoding.Unicode.GetBytes(s)
                        U16(b.Length) : Bytes(b)
                    End If
            End Select
        Next
    End Sub
End Class

''' <summary>Reads and writes TDS packets on one socket.</summary>
Public Class TdsStream
    Private ReadOnly s As NetworkStream
    Public PacketSize As Integer = 4096
    Public LastStatus As Byte

    Public Sub New(sock As Socket)
        s = New NetworkStream(sock, True)
    End Sub

    Private Function ReadFull(n As Integer) As Byte()
        Dim b(n - 1) As Byte, got = 0
        While got < n
            Dim r = s.Read(b, got, n - got)
            If r <= 0 Then Return Nothing
            got += r
        End While
        Return b
    End Function

    ''' <summary>Reads one message (packets up to EOM). Returns Nothing when the client has gone.</summary>
    Public Function ReadMessage(ByRef type As Byte) As Byte()
        Dim all As New MemoryStream, first = True
        Do
            Dim h = ReadFull(8)
            If h Is Nothing Then Return Nothing
            If first Then LastStatus = h(1) : first = False
            type = h(0)
            Dim len = (CInt(h(2)) << 8) Or h(3)
            If len > 8 Then
                Dim body = ReadFull(len - 8)
                If body Is Nothing Then Return Nothing
                all.Write(body, 0, body.Length)
            End If
            If (h(1) And 1) <> 0 Then Exit Do
        Loop
        Return all.ToArray()
    End Function

    Public Sub Send(type As Byte, data As Byte())
        Dim max = PacketSize - 8, off = 0, id As Byte = 1
        Do
            Dim n = Math.Min(max, data.Length - off)
            Dim last = off + n >= data.Length
            ' The SPID bytes of the header are always zero here, whereas SQL Server fills them
            ' with the session's process id.
            Dim h As Byte() = {type, CByte(If(last, 1, 0)), CByte(((n + 8) >> 8) And &HFF), CByte((n + 8) And &HFF), 0, 0, id, 0}
            s.Write(h, 0, 8) : s.Write(data, off, n)
            off += n : id = CByte((id + 1) And &HFF)
            If last Then Exit Do
        Loop
        s.Flush()
    End Sub

    Public Sub Close()
        s.Close()
    End Sub
End Class

''' <summary>Decodes the parameters of an RPC request.</summary>
Public Class RpcReader
    Private ReadOnly d As Byte()
    Public Pos As Integer

    Public Sub New(data As Byte(), start As Integer)
        d = data : Pos = start
    End Sub
    Public ReadOnly Property AtEnd As Boolean
        Get
            Return Pos >= d.Length
        End Get
    End Property
    Public Function U8() As Byte
        Pos += 1 : Return d(Pos - 1)
    End Function
    Public Function U16() As Integer
        Pos += 2 : Return d(Pos - 2) Or (CInt(d(Pos - 1)) << 8)
    End Function
    Public Function Raw(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(d, Pos, b, 0, n) : Pos += n
        Return b
    End Function
    Public Function Str(chars As Integer) As String
        Dim r = Encoding.Unicode.GetString(d, Pos, chars * 2) : Pos += chars * 2
        Return r
    End Function

    ''' <summary>Reads TYPE_INFO and value; returns the value as a constant expression.</summary>
    Public Function Value() As Ex
        Dim t = U8()
        ' Only these numeric, bit, money, datetime and character types are accepted. Any other
        ' parameter type that SQL Server takes, such as binary, date or uniqueidentifier, ends in
        ' error 8016 below.
        Select Case t
            Case &H26, &H68, &H6D, &H6E, &H6F, &H6A, &H6C ' INTN BITN FLTN MONEYN DATETIMN DECIMALN NUMERICN
                Dim maxLen = U8()
                Dim prec As Byte = 0, scale As Byte = 0
                If t = &H6A OrElse t = &H6C Then prec = U8() : scale = U8()
                Dim n = U8()
                Dim kind As K
                Select Case t
                    Case &H26 : kind = If(maxLen <= 2, K.SmallInt, If(maxLen = 4, K.Int, K.BigInt))
                    Case &H68 : kind = K.Bit
                    Case &H6D : kind = If(maxLen = 4, K.Real, K.Float)
                    Case &H6E : kind = If(maxLen = 4, K.SmallMoney, K.Money)
                    Case &H6F : kind = K.DateTime
                    Case Else : kind = K.Decimal
                End Select
                If n = 0 Then Return Ex.Lit(Nothing, kind)
                Dim b = Raw(n)
                Select Case t
                    Case &H26
                        Dim l As Long = If(n = 1, b(0), If(n = 2, BitConverter.ToInt16(b, 0), If(n = 4, BitConverter.ToInt32(b, 0), BitConverter.ToInt64(b, 0))))
                        Return Ex.Lit(l, kind)
                    Case &H68 : Return Ex.Lit(If(b(0) <> 0, 1L, 0L), kind)
                    Case &H6D : Return Ex.Lit(If(n = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0)), kind)
                    Case &H6E
                        Dim m As Long = If(n = 4, BitConverter.ToInt32(b, 0), (CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4))
                        Return Ex.Lit(CDbl(m / 10000D), kind)
                    Case &H6F
                        Dim dt = Base1900.AddDays(BitConverter.ToInt32(b, 0)).AddTicks(CLng(BitConverter.ToUInt32(b, 4) * (TimeSpan.TicksPerSecond / 300.0)))
                        Return Ex.Lit(DtText(RoundDt(dt)), kind)
                    Case Else
                        Dim mag As Decimal = 0
                        For i = n - 1 To 1 Step -1
                            mag = mag * 256D + b(i)
                        Next
                        Dim v = mag / CDec(Math.Pow(10, scale))
                        If b(0) = 0 Then v = -v
                        ' Decimal and numeric parameters become Double here, so digits beyond
                        ' double precision are lost, unlike SQL Server, which keeps the exact
                        ' decimal value.
                        Return Ex.Lit(CDbl(v), kind)
                End Select
            Case &HE7, &HA7, &HEF, &HAF ' NVARCHAR VARCHAR NCHAR CHAR
                Dim maxLen = U16()
                Raw(5)
                Dim uni = (t = &HE7 OrElse t = &HEF)
                Dim b As Byte()
                If maxLen = &HFFFF Then
                    Dim total = BitConverter.ToUInt64(Raw(8), 0)
                    If total = &HFFFFFFFFFFFFFFFFUL Then Return Ex.Lit(Nothing, K.NVarChar)
                    Dim ms As New MemoryStream
                    Do
                        Dim cl = BitConverter.ToInt32(Raw(4), 0)
                        If cl = 0 Then Exit Do
                        Dim chunk = Raw(cl) : ms.Write(chunk, 0, cl)
                    Loop
                    b = ms.ToArray()
                Else
                    Dim n = U16()
                    If n = &HFFFF Then Return Ex.Lit(Nothing, K.NVarChar)
                    b = Raw(n)
                End If
                ' The five collation bytes skipped above are ignored. Non-Unicode text is decoded
                ' with TSql.Cp932, or with Latin1 when that is Nothing, whereas SQL Server uses
                ' the code page of the collation sent with the parameter.
                Dim s = If(uni, Encoding.Unicode.GetString(b), If(TSql.Cp932, Encoding.Latin1).GetString(b))
                Return Ex.Lit(s, If(uni, K.NVarChar, K.VarChar), Math.Max(1, s.Length))
        End Select
        Throw New SqlErr(8016, 16, $"The incoming tabular data stream (TDS) remote procedure call (RPC) protocol stream is incorrect. Parameter has an unsupported data type 0x{t:X2}.", True)
    End Function
End Class
