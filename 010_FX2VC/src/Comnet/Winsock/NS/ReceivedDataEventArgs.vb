Namespace Comnet.Winsock.NS
    ' This class will be used to group the received data from the client with client it self.
    Public Class ReceivedDataEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' Both fields are set only in the constructor, so the data always stays paired with the
        ''' client that sent it.
        ''' </summary>
        Private _receivedString As String
        Private _client As TcpSockClient

        ' The string that client has been sent.
        Public ReadOnly Property ReceivedString As String
            Get
                Return _receivedString
            End Get
        End Property

        ' The client who has been sent the data
        Public ReadOnly Property Client As TcpSockClient
            Get
                Return _client
            End Get
        End Property

        ' Creates instance of ReceivedDataEventArgs to group
        ' the client with his/hers data.
        ' c : Client who has been sent the data.
        ' str : The data that is being sent.
        Public Sub New(ByVal c As TcpSockClient, ByVal str As String)
            ' Neither argument is checked; a Nothing passed here is what the property returns.
            _client = c
            _receivedString = str
        End Sub
    End Class
End Namespace
