' Stand-in for BASP21 (the "basp21" COM mail component) as frmDMMail.vb uses it through
' CreateObject("basp21"): SendMail with a queue folder as its first argument, then FlushMail.
'   SendMail(queueDir, to, from, subject, body, files) writes one message file into queueDir
'     and returns "" (or an error text). "to" may hold several addresses separated by tabs;
'     "from" is "<address>" or "<address>" TAB "id:password" TAB auth-method, the password
'     being used as the SMTP login.
'   FlushMail(server[:port], queueDir, logFile) sends every queued message through
'     System.Net.Mail (UTF-8, no SSL), deletes each file sent, appends one line per message to
'     logFile, and returns the number sent (> 0), or -1 when none could be sent.
' Paths written with "\" (as the program does) are read with "/" on Unix.
' No settings of its own: the server, port and login come from the program.
Imports System.IO
Imports System.Net
Imports System.Net.Mail
Imports System.Runtime.InteropServices
Imports System.Text

<ComVisible(True), ProgId("basp21"), Guid("6d8f3a52-0c41-4e7b-9a7e-2f1b5c3d9e01"), ClassInterface(ClassInterfaceType.AutoDispatch)>
Public Class basp21

    Private Shared Function LocalPath(p As String) As String
        If p Is Nothing Then Return ""
        Return If(Path.DirectorySeparatorChar = "/"c, p.Replace("\"c, "/"c), p)
    End Function

    Public Function SendMail(queueDir As String, mailTo As String, mailFrom As String, subject As String, body As String, files As String) As String
        Try
            Dim dir As String = LocalPath(queueDir)
            Directory.CreateDirectory(dir)
            Dim name As String = Path.Combine(dir, DateTime.Now.ToString("yyyyMMddHHmmssfff") & "_" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".mail")
            ' lines: to, from, subject, files, then the body
            Dim text As String = OneLine(mailTo) & vbLf & OneLine(mailFrom) & vbLf & OneLine(subject) & vbLf & OneLine(files) & vbLf & If(body, "")
            File.WriteAllText(name, text, New UTF8Encoding(False))
            Return ""
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    Private Shared Function OneLine(s As String) As String
        Return If(s, "").Replace(vbCr, " ").Replace(vbLf, " ")
    End Function

    Public Function FlushMail(server As String, queueDir As String, logFile As String) As Integer
        Dim sent As Integer = 0
        Dim log As New StringBuilder()
        Dim dir As String = LocalPath(queueDir)
        Dim host As String = If(server, "").Trim(), port As Integer = 25
        Dim colon As Integer = host.LastIndexOf(":"c)
        If colon >= 0 Then
            Integer.TryParse(host.Substring(colon + 1), port)
            host = host.Substring(0, colon)
        End If
        If host = "" Then
            log.AppendLine(Stamp() & " ERROR no SMTP server")
        ElseIf Directory.Exists(dir) Then
            For Each f As String In Directory.GetFiles(dir, "*.mail")
                Dim lines As String() = File.ReadAllText(f, New UTF8Encoding(False)).Split({vbLf}, 5, StringSplitOptions.None)
                If lines.Length < 5 Then Continue For
                Try
                    Send(host, port, lines(0), lines(1), lines(2), lines(4))
                    File.Delete(f)
                    sent += 1
                    log.AppendLine(Stamp() & " OK " & lines(0))
                Catch ex As Exception
                    log.AppendLine(Stamp() & " ERROR " & lines(0) & " " & ex.Message)
                End Try
            Next
        End If
        Try
            Dim lf As String = LocalPath(logFile)
            If lf <> "" Then
                Dim ld As String = Path.GetDirectoryName(lf)
                If ld <> "" Then Directory.CreateDirectory(ld)
                File.AppendAllText(lf, log.ToString(), New UTF8Encoding(False))
            End If
        Catch
        End Try
        Return If(sent > 0, sent, -1)
    End Function

    Private Shared Function Stamp() As String
        Return DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss")
    End Function

    Private Shared Sub Send(host As String, port As Integer, mailTo As String, mailFrom As String, subject As String, body As String)
        Dim fromParts As String() = mailFrom.Split(ControlChars.Tab)
        Using msg As New MailMessage()
            msg.From = New MailAddress(fromParts(0).Trim())
            For Each a As String In mailTo.Split(ControlChars.Tab)
                If a.Trim() <> "" Then msg.To.Add(New MailAddress(a.Trim()))
            Next
            msg.Subject = subject
            msg.Body = body
            msg.SubjectEncoding = Encoding.UTF8
            msg.BodyEncoding = Encoding.UTF8
            Using client As New SmtpClient(host, port)
                If fromParts.Length > 1 AndAlso fromParts(1).Contains(":") Then
                    Dim i As Integer = fromParts(1).IndexOf(":"c)
                    client.Credentials = New NetworkCredential(fromParts(1).Substring(0, i), fromParts(1).Substring(i + 1))
                End If
                client.Send(msg)
            End Using
        End Using
    End Sub
End Class
