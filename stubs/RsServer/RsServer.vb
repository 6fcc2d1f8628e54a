' Stand-in for the RS scoring server that 007 (DO), 008 (JS/CIS), 009 (SPG) and 010 (VC) connect
' to. It is not the scoring server: it only does what the clients' connection needs.
'   mono RsServer.exe [port] [commandfile]        (port default 20001, on 127.0.0.1)
' - On each connection it sends "who are you?"; a reply "I am NAME" names the client.
' - Every 3 seconds it sends "time:<mm.ss>" (the clock's minutes.seconds) to all clients.
' - Every line a client sends is relayed to the other clients.
' - Every line typed on stdin, or read from the command file (followed as it grows, each line read
'   once a client is connected), is sent to all clients; "@NAME text" sends text to NAME only.
' - stdout, one line each: "LISTEN <port>", "<< NAME line" (received; NAME is ? until named),
'   ">> NAME line" (sent). Lines travel as UTF-8 text ended by CRLF.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module RsServer

    Private Class Client
        Public Name As String = "?"
        Public Tcp As TcpClient
    End Class

    Private ReadOnly Clients As New List(Of Client)
    Private ReadOnly OutLock As New Object

    Sub Main(args() As String)
        Dim port As Integer = 20001
        If args.Length > 0 Then port = CInt(args(0))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Print("LISTEN " & port)

        StartThread(Sub() ReadCommands(New StreamReader(Console.OpenStandardInput(), New UTF8Encoding(False)), False))
        If args.Length > 1 Then
            Dim path As String = args(1)
            StartThread(Sub() ReadCommands(New StreamReader(New FileStream(path, FileMode.OpenOrCreate, FileAccess.Read, FileShare.ReadWrite Or FileShare.Delete), New UTF8Encoding(False)), True))
        End If
        StartThread(AddressOf KeepAlive)

        Do
            Dim c As New Client With {.Tcp = listener.AcceptTcpClient()}
            SyncLock Clients
                Clients.Add(c)
            End SyncLock
            StartThread(Sub() Serve(c))
        Loop
    End Sub

    Private Sub StartThread(work As ThreadStart)
        Dim t As New Thread(work)
        t.IsBackground = True
        t.Start()
    End Sub

    Private Sub Print(text As String)
        SyncLock OutLock
            Console.Out.WriteLine(text)
            Console.Out.Flush()
        End SyncLock
    End Sub

    Private Sub Serve(c As Client)
        Send(c, "who are you?")
        Try
            Dim reader As New StreamReader(c.Tcp.GetStream(), New UTF8Encoding(False))
            Do
                Dim line As String = reader.ReadLine()
                If line Is Nothing Then Exit Do
                Print("<< " & c.Name & " " & line)
                If line.StartsWith("I am ") Then c.Name = line.Substring(5).Trim()
                For Each other As Client In Snapshot()
                    If other IsNot c Then Send(other, line)
                Next
            Loop
        Catch ex As Exception
        End Try
        SyncLock Clients
            Clients.Remove(c)
        End SyncLock
        c.Tcp.Close()
    End Sub

    Private Function Snapshot() As List(Of Client)
        SyncLock Clients
            Return New List(Of Client)(Clients)
        End SyncLock
    End Function

    Private Sub Send(c As Client, line As String)
        Dim data() As Byte = Encoding.UTF8.GetBytes(line & vbCrLf)
        Try
            SyncLock c
                c.Tcp.GetStream().Write(data, 0, data.Length)
            End SyncLock
            Print(">> " & c.Name & " " & line)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SendCommand(line As String)
        Dim target As String = Nothing
        If line.StartsWith("@") Then
            Dim sp As Integer = line.IndexOf(" "c)
            If sp < 0 Then Return
            target = line.Substring(1, sp - 1)
            line = line.Substring(sp + 1)
        End If
        For Each c As Client In Snapshot()
            If target Is Nothing OrElse String.Equals(c.Name, target, StringComparison.OrdinalIgnoreCase) Then Send(c, line)
        Next
    End Sub

    Private Sub ReadCommands(reader As StreamReader, follow As Boolean)
        Dim pending As String = ""
        Do
            If follow Then
                ' A command file is read only while a client is connected, and followed as it grows.
                If Snapshot().Count = 0 Then Thread.Sleep(200) : Continue Do
                Dim ch As Integer = reader.Read()
                If ch < 0 Then Thread.Sleep(200) : Continue Do
                If ch <> 10 Then pending &= ChrW(ch) : Continue Do
            Else
                pending = reader.ReadLine()
                If pending Is Nothing Then Return
            End If
            Dim line As String = pending.TrimEnd(ChrW(13))
            pending = ""
            If line <> "" Then SendCommand(line)
        Loop
    End Sub

    Private Sub KeepAlive()
        Do
            Thread.Sleep(3000)
            Dim line As String = "time:" & DateTime.Now.ToString("mm.ss")
            For Each c As Client In Snapshot()
                Send(c, line)
            Next
        Loop
    End Sub

End Module
