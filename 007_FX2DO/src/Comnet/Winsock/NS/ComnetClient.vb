' Validates a nickname and stores it before opening the connection through the base Connect.
' Outgoing text has CRLF pairs stripped before Send, and private messages put the recipient first.
' Received data goes to the base handler unchanged.
Namespace Comnet.Winsock.NS
    Public Class ComnetClient
        Inherits TcpSockClient

        Private _name As String

        Public Sub New()
            _name = ""
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return _name
            End Get
        End Property

        Public Overloads Sub Connect(ByVal host As String, ByVal port As Integer, ByVal nickName As String)
            ' Checks run in order (empty, contains a space, leading underscore), and each throws
            ' before _name is set or a connection is attempted.
            If nickName.Length = 0 Then
                Throw New ApplicationException("名前が指定されていません。")
            End If
            If Not (nickName.IndexOf(" "c) < 0) Then
                Throw New ApplicationException("名前にスペース文字を入れることはできません。")
            End If
            If nickName.StartsWith("_") Then
                Throw New ApplicationException("'_'で始まる名前は付けることができません。")
            End If
            ' _name is set before connecting, so Name holds the nickname even if Connect(host,
            ' port) throws.
            _name = nickName
            Connect(host, port)
        End Sub

        Public Overrides Sub SendMessage(ByVal msg As String)
            ' Only the CR+LF pair is removed, so "a" & vbCrLf & "b" becomes "ab", while a lone CR
            ' or LF stays in the text.
            msg = msg.Replace(vbCrLf, "")
            Send(msg)
        End Sub

        Public Sub SendPrivateMessage(ByVal msg As String, ByVal [to] As String)
            msg = msg.Replace(vbCrLf, "")
            ' The recipient comes first and is separated from the text by one space, e.g. "bob
            ' hello".
            Send([to] & " " & msg)
        End Sub

        Protected Overrides Sub OnReceivedData(ByVal e As ReceivedDataEventArgs)
            MyBase.OnReceivedData(e)
        End Sub
    End Class
End Namespace
