' Stand-in for the vendor's ComnetLib TCP client control (ComnetSocket.ComnetSocket), used by
' 007, 008, 009 and 010 to talk to the RS scoring server. A real TCP client: Connect opens the
' connection in the background, a reader thread delivers what arrives, and every event is raised
' on the UI thread (through the control's BeginInvoke); a handler's exception goes to
' Application.OnThreadException.
Imports System.Net.Sockets
Imports System.Threading
Imports ComnetSocket.cSocket

Namespace ComnetSocket.cSocket
    ' The kinds of event the control raises; Post marshals one of them to the UI thread.
    Public Enum SocketEventConstants
        EventConnecting
        EventConnected
        EventClosed
        EventDataArrival
        EventError
        EventStateChanged
    End Enum
End Namespace

Namespace ComnetSocket

    Public Class ComnetSocket
        Inherits System.Windows.Forms.Control

        Public Event Connecting(ByVal sender As Object)
        Public Event Connected(ByVal sender As Object)
        Public Event Closed(ByVal sender As Object, ByVal disc_state As Integer)
        Public Event DataArrival(ByVal sender As Object, ByVal recv_data() As Byte, ByVal recv_bytes As Integer)
        Public Event [Error](ByVal sender As Object, ByVal err_msg As String)
        Public Event SendComplete(ByVal sender As Object, ByVal send_bytes As Integer)
        Public Event StateChanged(ByVal sender As Object)

        ' Set by the callers' designers (Nothing and 0: any local address and port).
        Public Property BindIP As String
        Public Property LocalPort As Integer
        Public Property RemoteIP As String
        Public Property RemotePort As Integer
        Public Property RecvBuffSize As Integer = 8192
        Public Property SendBuffSize As Integer = 8192

        Private mClient As TcpClient
        Private mState As Integer   ' 0 closed, 1 connecting, 2 connected

        ''' <summary>0 = closed, 1 = connecting, 2 = connected.</summary>
        Public ReadOnly Property State As Integer
            Get
                Return mState
            End Get
        End Property

        Public Sub Connect()
            Close()
            ' Events are marshalled through this control's own handle to the thread that connects.
            If Not IsHandleCreated Then CreateHandle()
            Dim client As New TcpClient()
            client.ReceiveBufferSize = RecvBuffSize
            client.SendBufferSize = SendBuffSize
            mClient = client
            SetState(1)
            Post(SocketEventConstants.EventConnecting)
            Dim host As String = RemoteIP
            Dim port As Integer = RemotePort
            Dim t As New Thread(Sub() Run(client, host, port))
            t.IsBackground = True
            t.Start()
        End Sub

        Private Sub Run(client As TcpClient, host As String, port As Integer)
            Try
                client.Connect(host, port)
            Catch ex As Exception
                If client Is mClient Then
                    mClient = Nothing
                    SetState(0)
                    Post(SocketEventConstants.EventError, ex.Message)
                End If
                client.Close()
                Return
            End Try
            If client IsNot mClient Then client.Close() : Return
            SetState(2)
            Post(SocketEventConstants.EventConnected)
            Dim buf(client.ReceiveBufferSize - 1) As Byte
            Try
                Dim stream As NetworkStream = client.GetStream()
                Do
                    Dim n As Integer = stream.Read(buf, 0, buf.Length)
                    If n <= 0 Then Exit Do
                    Dim data(n - 1) As Byte
                    Array.Copy(buf, data, n)
                    Post(SocketEventConstants.EventDataArrival, data, n)
                Loop
            Catch ex As Exception
            End Try
            ' Closed by the remote side (a local Close has already cleared mClient).
            If client Is mClient Then
                mClient = Nothing
                client.Close()
                SetState(0)
                Post(SocketEventConstants.EventClosed, 1)
            End If
        End Sub

        ''' <summary>Closes the connection; a connection that was open raises Closed(0).</summary>
        Public Overloads Sub Close()
            Dim client As TcpClient = mClient
            If client Is Nothing Then Return
            Dim wasConnected As Boolean = (mState = 2)
            mClient = Nothing
            Try
                client.Close()
            Catch ex As Exception
            End Try
            SetState(0)
            If wasConnected Then Post(SocketEventConstants.EventClosed, 0)
        End Sub

        ''' <summary>Sends the bytes and raises SendComplete before returning; Error when not connected.</summary>
        Public Sub SendData(ByVal send_data() As Byte)
            Dim client As TcpClient = mClient
            If client Is Nothing OrElse mState <> 2 Then
                RaiseEvent [Error](Me, "Not connected.")
                Return
            End If
            Try
                client.GetStream().Write(send_data, 0, send_data.Length)
            Catch ex As Exception
                RaiseEvent [Error](Me, ex.Message)
                Return
            End Try
            RaiseEvent SendComplete(Me, send_data.Length)
        End Sub

        Private Sub SetState(value As Integer)
            If mState = value Then Return
            mState = value
            Post(SocketEventConstants.EventStateChanged)
        End Sub

        Private Sub Post(kind As SocketEventConstants, ParamArray args() As Object)
            If Not IsHandleCreated Then
                Raise(kind, args)
                Return
            End If
            Try
                BeginInvoke(New Action(Sub() Raise(kind, args)))
            Catch ex As Exception
                ' The control (or its form) is gone: nobody is left to tell.
            End Try
        End Sub

        Private Sub Raise(kind As SocketEventConstants, args() As Object)
            If IsDisposed Then Return
            Try
                Select Case kind
                    Case SocketEventConstants.EventConnecting : RaiseEvent Connecting(Me)
                    Case SocketEventConstants.EventConnected : RaiseEvent Connected(Me)
                    Case SocketEventConstants.EventClosed : RaiseEvent Closed(Me, CInt(args(0)))
                    Case SocketEventConstants.EventDataArrival : RaiseEvent DataArrival(Me, CType(args(0), Byte()), CInt(args(1)))
                    Case SocketEventConstants.EventError : RaiseEvent [Error](Me, CStr(args(0)))
                    Case SocketEventConstants.EventStateChanged : RaiseEvent StateChanged(Me)
                End Select
            Catch ex As Exception
                ' A handler's exception goes to the application's exception handling, as one
                ' raised by the real control on the UI thread does.
                System.Windows.Forms.Application.OnThreadException(ex)
            End Try
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                Dim client As TcpClient = mClient
                mClient = Nothing
                If client IsNot Nothing Then client.Close()
            End If
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
