' Stand-in for the vendor's push servers (app.example, servidor.example), written for this project.
' Listens on port 80, answers every HTTP request "200 ok" and appends one line per request to a
' log file: Host <TAB> Path <TAB> name=value <TAB> ... (form fields, URL-decoded).
' Usage: mono Push.exe [logfile]   (default /var/tmp/evrevo/push.log)

Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module Program
    Private logPath As String = "/var/tmp/evrevo/push.log"
    Private ReadOnly logLock As New Object()

    Sub Main(args As String())
        If args.Length > 0 AndAlso args(0) <> "" Then logPath = args(0)
        Dim dir = Path.GetDirectoryName(Path.GetFullPath(logPath))
        If dir <> "" Then Directory.CreateDirectory(dir)
        ' The log exists from the start, before the first request.
        File.AppendAllText(logPath, "")
        Dim listener As New TcpListener(IPAddress.Any, 80)
        listener.Start()
        Console.WriteLine("Push stand-in listening on port 80, log " & logPath)
        Do
            Dim client = listener.AcceptTcpClient()
            Dim t As New Thread(Sub() Handle(client))
            t.IsBackground = True
            t.Start()
        Loop
    End Sub

    ' Reads one line ending in LF (CR dropped) as Latin-1 bytes; Nothing at end of stream.
    Private Function ReadLine(s As Stream) As String
        Dim sb As New StringBuilder()
        Do
            Dim b = s.ReadByte()
            If b < 0 Then Return If(sb.Length = 0, Nothing, sb.ToString())
            If b = 10 Then Exit Do
            If b <> 13 Then sb.Append(ChrW(b))
        Loop
        Return sb.ToString()
    End Function

    Private Sub Handle(client As TcpClient)
        Try
            Using client
                client.ReceiveTimeout = 15000
                Dim s = client.GetStream()
                Dim requestLine = ReadLine(s)
                If String.IsNullOrEmpty(requestLine) Then Return
                Dim host = "", length = 0, expectContinue = False
                Do
                    Dim line = ReadLine(s)
                    If String.IsNullOrEmpty(line) Then Exit Do
                    Dim c = line.IndexOf(":"c)
                    If c < 0 Then Continue Do
                    Dim name = line.Substring(0, c).Trim().ToLowerInvariant()
                    Dim value = line.Substring(c + 1).Trim()
                    If name = "host" Then host = value
                    If name = "content-length" Then Integer.TryParse(value, length)
                    If name = "expect" AndAlso value.ToLowerInvariant() = "100-continue" Then expectContinue = True
                Loop
                If expectContinue AndAlso length > 0 Then
                    Dim cont = Encoding.ASCII.GetBytes("HTTP/1.1 100 Continue" & vbCrLf & vbCrLf)
                    s.Write(cont, 0, cont.Length)
                End If
                Dim body(length - 1) As Byte
                Dim got = 0
                While got < length
                    Dim n = s.Read(body, got, length - got)
                    If n <= 0 Then Exit While
                    got += n
                End While
                Dim parts = requestLine.Split(" "c)
                Dim target = If(parts.Length > 1, parts(1), "/")
                Dim query = ""
                Dim q = target.IndexOf("?"c)
                If q >= 0 Then query = target.Substring(q + 1) : target = target.Substring(0, q)
                If host.Contains(":") Then host = host.Substring(0, host.IndexOf(":"c))
                Dim fields As New List(Of String)
                fields.Add(Clean(host))
                fields.Add(Clean(target))
                AddFields(fields, query)
                AddFields(fields, Encoding.UTF8.GetString(body, 0, got))
                Record(String.Join(vbTab, fields))
                Dim reply = Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf &
                    "Content-Type: text/plain; charset=utf-8" & vbCrLf &
                    "Content-Length: 2" & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & "ok")
                s.Write(reply, 0, reply.Length)
                s.Flush()
            End Using
        Catch ex As Exception
            Console.WriteLine("request failed: " & ex.Message)
        End Try
    End Sub

    ' Lenient form decoding: split on & and the first =, then URL-decode (a + reads as a space).
    Private Sub AddFields(fields As List(Of String), text As String)
        If String.IsNullOrEmpty(text) Then Return
        For Each pair In text.Split("&"c)
            If pair = "" Then Continue For
            Dim e = pair.IndexOf("="c)
            Dim name = If(e < 0, pair, pair.Substring(0, e))
            Dim value = If(e < 0, "", pair.Substring(e + 1))
            fields.Add(Clean(WebUtility.UrlDecode(name)) & "=" & Clean(WebUtility.UrlDecode(value)))
        Next
    End Sub

    ' Keeps one record per line: tabs and line breaks inside a value become spaces.
    Private Function Clean(v As String) As String
        Return v.Replace(vbTab, " ").Replace(vbCr, " ").Replace(vbLf, " ")
    End Function

    Private Sub Record(line As String)
        SyncLock logLock
            Using w As New StreamWriter(logPath, True, New UTF8Encoding(False))
                w.WriteLine(line)
                w.Flush()
            End Using
        End SyncLock
        Console.WriteLine(line)
    End Sub
End Module
