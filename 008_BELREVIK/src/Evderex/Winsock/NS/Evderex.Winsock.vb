' Implements a chat client on top of TcpSockClient. Connect checks the nickname, stores it in Name
' and then calls the two-argument Connect. SendMessage and SendPrivateMessage remove CR+LF pairs
' from the text and pass the result to Send. A private message is sent as the recipient's
' nickname, one space and then the text. Received data goes to the base class unchanged, and
' ReceivedDataEventArgs hands handlers the received string along with the client that received it.
Imports System.Net.Sockets
Imports System.ComponentModel

Namespace Evderex.Winsock.NS

    ''' <summary>
    ''' チャットをするためのクラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class EvderexClient
        Inherits TcpSockClient

        Private _name As String = ""       '入室者の名前
        ''' <summary>入室者の名前</summary>
        Public ReadOnly Property Name() As String
            Get
                Return _name
            End Get
        End Property

        ''' <summary>
        ''' 会話鯖にニックネームを伝えて入室する
        ''' </summary>
        ''' <param name="host">サーバーのコンピュータ名またはIPアドレス</param>
        ''' <param name="port">サーバーのポート番号</param>
        ''' <param name="nickName">あなたの名前</param>
        ''' <remarks></remarks>
        Public Overloads Sub Connect(ByVal host As String, ByVal port As Integer, ByVal nickName As String)
            ' An empty nickname is rejected before any connection is attempted.
            If nickName.Length = 0 Then
                Throw New ApplicationException("名前が指定されていません。")
            End If

            ' A nickname with a space is rejected because SendPrivateMessage puts a space between
            ' the recipient and the text, so a space inside a name would make it unclear where the
            ' name ends.
            If nickName.IndexOf(" "c) >= 0 Then
                Throw New ApplicationException("名前にスペース文字を入れることはできません。")
            End If

            ' Only a leading underscore is rejected: "_bob" throws and "bob_" is accepted.
            If nickName.StartsWith("_") Then
                Throw New ApplicationException("'_'で始まる名前は付けることができません。")
            End If

            ' The name is stored before connecting, so Name already holds the nickname even if the
            ' connect call that follows throws.
            _name = nickName

            Connect(host, port)
        End Sub

        ''' <summary>
        ''' 会話鯖に文字列送信
        ''' </summary>
        ''' <param name="msg"></param>
        ''' <remarks>'改行シーケンス文字がある場合は取り除く</remarks>
        Public Overrides Sub SendMessage(ByVal msg As String)
            ' Only the exact CR+LF pair is removed: "a" & vbCrLf & "b" becomes "ab", but a lone
            ' vbLf or vbCr stays in the text.
            msg = msg.Replace(vbCrLf, "")

            Send(msg)
        End Sub

        ''' <summary>
        ''' 会話相手を指名して文字列送信
        ''' </summary>
        ''' <param name="msg">送信文字列</param>
        ''' <param name="to">文字列を受信表示する端末のニックネーム</param>
        ''' <remarks></remarks>
        Public Sub SendPrivateMessage(ByVal msg As String, ByVal [to] As String)

            '改行シーケンス文字がある場合は取り除く
            msg = msg.Replace(vbCrLf, "")

            ' For example, to = "taro" and msg = "hi" sends "taro hi".
            Send([to] & " " & msg)
        End Sub

        ''' <summary>
        ''' データを受信した時に発生する
        ''' </summary>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub OnReceivedData(ByVal e As ReceivedDataEventArgs)

            '処理せず基底クラスのメソッドをそのまま呼ぶ
            MyBase.OnReceivedData(e)
        End Sub

    End Class

    ''' <summary>
    ''' ReceivedData イベントのデータを提供します。
    ''' </summary>
    ''' <remarks></remarks>
    Public Class ReceivedDataEventArgs
        Inherits EventArgs

        Private _receivedString As String        '受信した文字列
        Private _client As TcpSockClient         '受信したTcpSockClient型オブジェクト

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
        ''' ReceivedData イベントデータオブジェクトを作成
        ''' </summary>
        ''' <param name="c">あなたの通信オブジェクト</param>
        ''' <param name="str">受信してきた文字列</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal c As TcpSockClient, ByVal str As String)
            ' The client and the string are stored as given, without any check.
            _client = c
            _receivedString = str
        End Sub

    End Class

End Namespace
