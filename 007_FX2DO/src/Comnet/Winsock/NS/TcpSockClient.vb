Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Namespace Comnet.Winsock.NS
    ''' <summary>
    ''' Line-based TCP client, the base of ComnetClient. Text goes out as UTF-8 with a CRLF added
    ''' by Send; what arrives is split at each line end and ReceivedData is raised once per line,
    ''' without the line end, on the receiving thread.
    ''' </summary>
    Public Class TcpSockClient
        ''' <summary>
        ''' The live connection. It is Nothing before Connect and after Close, so IsConnected and
        ''' Close test it before using it.
        ''' </summary>
        Private _client As TcpClient
        Private _stream As NetworkStream
        Private _reader As Thread

        Public Event ReceivedData As ReceivedDataEventHandler

        Public Sub New()
        End Sub

        Public ReadOnly Property IsConnected As Boolean
            Get
                Return _client IsNot Nothing AndAlso _client.Connected
            End Get
        End Property

        ''' <summary>
        ''' The open connection is closed first, so a second Connect replaces the first.
        ''' TcpClient.Connect blocks and throws on failure before any reader thread is started.
        ''' </summary>
        Public Sub Connect(ByVal host As String, ByVal port As Integer)
            Close()
            _client = New TcpClient()
            _client.Connect(host, port)
            _stream = _client.GetStream()
            ' Reading runs on a background thread, so ReceivedData handlers run off the UI thread,
            ' and the thread does not keep the process alive.
            _reader = New Thread(AddressOf ReadLoop) With {.IsBackground = True}
            _reader.Start()
        End Sub

        Public Sub Close()
            ' Closing the client ends the pending Read in ReadLoop, which then leaves through its
            ' Catch or on a zero-byte read.
            If _client IsNot Nothing Then _client.Close()
            _client = Nothing
            _stream = Nothing
        End Sub

        Public Overridable Sub SendMessage(ByVal msg As String)
            Send(msg)
        End Sub

        Protected Sub Send(ByVal s As String)
            Dim data As Byte() = Encoding.UTF8.GetBytes(s & vbCrLf)
            _stream.Write(data, 0, data.Length)
        End Sub

        Protected Overridable Sub OnReceivedData(ByVal e As ReceivedDataEventArgs)
            RaiseEvent ReceivedData(Me, e)
        End Sub

        Private Sub ReadLoop()
            ' The stream is copied into a local, so Close setting _stream to Nothing does not
            ' disturb a loop that is already running.
            Dim stream As NetworkStream = _stream
            ' One Decoder for the whole connection keeps a multi-byte UTF-8 character whole when
            ' it is split across two reads.
            Dim decoder As Decoder = Encoding.UTF8.GetDecoder()
            Dim buf(4095) As Byte
            Dim chars(4096) As Char
            Dim line As New StringBuilder()
            Try
                Do
                    Dim n As Integer = stream.Read(buf, 0, buf.Length)
                    ' A read of 0 bytes means the peer closed. Any text after the last line feed
                    ' is dropped with the loop.
                    If n <= 0 Then Exit Do
                    Dim m As Integer = decoder.GetChars(buf, 0, n, chars, 0)
                    For i As Integer = 0 To m - 1
                        ' Example: the bytes "AB" CR LF "C" raise one event with "AB" (the CR is
                        ' trimmed) and keep "C" until its line feed arrives.
                        If chars(i) = vbLf Then
                            OnReceivedData(New ReceivedDataEventArgs(Me, line.ToString().TrimEnd(ChrW(13))))
                            line.Clear()
                        Else
                            line.Append(chars(i))
                        End If
                    Next
                Loop
            Catch ex As Exception
                ' the connection was closed
            End Try
        End Sub
    End Class
End Namespace
