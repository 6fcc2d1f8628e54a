Namespace Comnet.Winsock.NS
    ''' <summary>
    ''' Carries a received text together with the TcpSockClient it came from, so a handler can tell
    ''' which client sent it.
    ''' </summary>
    Public Class ReceivedDataEventArgs
        Inherits EventArgs

        Private _receivedString As String
        Private _client As TcpSockClient

        Public ReadOnly Property ReceivedString() As String
            Get
                Return _receivedString
            End Get
        End Property

        Public ReadOnly Property Client() As TcpSockClient
            Get
                Return _client
            End Get
        End Property

        ''' <summary>
        ''' Both values are set only here, and both properties are read-only.
        ''' </summary>
        Public Sub New(ByVal c As TcpSockClient, ByVal str As String)
            ' No null check is made, so a Nothing client or string is stored and later returned as
            ' is.
            _client = c
            _receivedString = str
        End Sub
    End Class
End Namespace
