' Stand-in for Microsoft SQL Server Express (instance SQLEXPRESS), for this program's tests and runs.
' It speaks TDS 7.4 to Mono's System.Data.SqlClient, answers the SQL Browser (SSRP) so that
' "(local)\SQLEXPRESS" resolves, parses each batch with ScriptDom and runs it on SQLite, one file per
' database in the data folder. It implements only the T-SQL this program sends.
'
' Build (from the repo root):  dotnet build stubs/SqlServer/SqlServer.vbproj
' Start (from the repo root):  dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll --data /path/to/data
'   (with -c Release the dll is under bin/Release/net10.0/)
' Options:
'   --data DIR        folder for the database files (DIR/<name>.sqlite); created if missing (required)
'   --port N          TCP port for TDS on 127.0.0.1 (default 1433)
'   --browser-port N  UDP port of the SQL Browser answer on 127.0.0.1 (default 1434, 0 = off; <1024 needs root)
'   --instance NAME   instance name the browser answers for (default SQLEXPRESS)
'   --log             print every batch and its SQLite translation to stderr
' The program reaches it with the registry values deli_taro/server NAME=(local) and
' deli_taro/prokey SQLNIN=1 (login sa, any password). A database exists once the program's own
' CREATE DATABASE (Create_DB, frmZipDB) or a RESTORE has made it; logging in to any other fails
' (4060). BACKUP/RESTORE use the client's path with '\' read as '/'; the folder must exist, as on
' SQL Server, and the backup file is a SQLite copy of the database, not a SQL Server media set.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module Program
    Function Main(args As String()) As Integer
        Dim port = 1433, browserPort = 1434, instance = "SQLEXPRESS"
        Dim i = 0
        While i < args.Length
            Dim a = args(i)
            Dim nextArg = Function() As String
                              i += 1
                              If i >= args.Length Then Throw New ArgumentException("missing value for " & a)
                              Return args(i)
                          End Function
            Select Case a
                Case "--data" : Engine.DataDir = IO.Path.GetFullPath(nextArg())
                Case "--port" : port = CInt(nextArg())
                Case "--browser-port" : browserPort = CInt(nextArg())
                Case "--instance" : instance = nextArg()
                Case "--log" : Session.LogSql = True
                Case Else
                    Console.Error.WriteLine("usage: SqlServer --data DIR [--port 1433] [--browser-port 1434] [--instance SQLEXPRESS] [--log]")
                    Return 2
            End Select
            i += 1
        End While
        If Engine.DataDir Is Nothing Then
            Console.Error.WriteLine("usage: SqlServer --data DIR [--port 1433] [--browser-port 1434] [--instance SQLEXPRESS] [--log]")
            Return 2
        End If
        IO.Directory.CreateDirectory(Engine.DataDir)
        Globalization.CultureInfo.DefaultThreadCurrentCulture = Globalization.CultureInfo.InvariantCulture
        Globalization.CultureInfo.DefaultThreadCurrentUICulture = Globalization.CultureInfo.InvariantCulture
        Globalization.CultureInfo.CurrentCulture = Globalization.CultureInfo.InvariantCulture
        Globalization.CultureInfo.CurrentUICulture = Globalization.CultureInfo.InvariantCulture
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
        TSql.Cp932 = Encoding.GetEncoding(932)
        SQLitePCL.Batteries_V2.Init()
        Engine.GetDb("master").Scalar("SELECT 1")

        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        If browserPort > 0 Then
            Dim t As New Thread(Sub() Browser(browserPort, instance, port)) With {.IsBackground = True}
            t.Start()
        End If
        Console.WriteLine($"SQL Server stand-in listening on 127.0.0.1:{port} (instance {instance}, browser UDP {browserPort}), data in {Engine.DataDir}")
        Do
            Dim sock = listener.AcceptSocket()
            sock.NoDelay = True
            Dim th As New Thread(Sub() Call New Session(sock).Run()) With {.IsBackground = True}
            th.Start()
        Loop
    End Function

    ''' <summary>SQL Server Browser (SSRP): answers instance queries with the TCP port.</summary>
    Sub Browser(udpPort As Integer, instance As String, tcpPort As Integer)
        Try
            Using udp As New UdpClient(New IPEndPoint(IPAddress.Loopback, udpPort))
                Dim reply = $"ServerName;{Environment.MachineName.ToUpperInvariant()};InstanceName;{instance};IsClustered;No;Version;11.0.2100.60;tcp;{tcpPort};;"
                Do
                    Dim from As New IPEndPoint(IPAddress.Any, 0)
                    Dim req = udp.Receive(from)
                    If req.Length = 0 Then Continue Do
                    If req(0) = 4 Then
                        Dim asked = Encoding.ASCII.GetString(req, 1, req.Length - 1).TrimEnd(ChrW(0))
                        If Not asked.Equals(instance, StringComparison.OrdinalIgnoreCase) Then Continue Do
                    ElseIf req(0) <> 2 AndAlso req(0) <> 3 Then
                        Continue Do
                    End If
                    Dim body = Encoding.ASCII.GetBytes(reply)
                    Dim pkt(body.Length + 2) As Byte
                    pkt(0) = 5 : pkt(1) = CByte(body.Length And &HFF) : pkt(2) = CByte(body.Length >> 8)
                    Array.Copy(body, 0, pkt, 3, body.Length)
                    udp.Send(pkt, pkt.Length, from)
                Loop
            End Using
        Catch ex As Exception
            Console.Error.WriteLine("SQL Browser responder stopped: " & ex.Message)
        End Try
    End Sub
End Module
