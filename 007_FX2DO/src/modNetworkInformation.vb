''' <summary>
''' Sends one ICMP echo to strIP with the framework Ping class. It returns True only when the reply
''' status is Success and False for any other status. Reply details or the failure status are
''' written to the console. Any exception, such as an unresolvable host, is swallowed, and the
''' function then ends without a Return. That yields the Boolean default, False.
''' </summary>
Module modNetworkInformation

    ''' <summary>
    ''' ネットワークへの接続を確認します。
    ''' </summary>
    ''' <param name="strIP">
    ''' 確認したいPCのIPアドレス
    ''' </param>
    Public Function PingCheck(ByVal strIP As String) As Boolean
        Try
            'Pingインスタンスの作成
            Using p As New System.Net.NetworkInformation.Ping()

            'Pingの実行
            Dim reply As System.Net.NetworkInformation.PingReply = p.Send(strIP)

            If reply.Status = System.Net.NetworkInformation.IPStatus.Success Then
                'Pingの送受信に成功
                Console.WriteLine("Reply from {0}:bytes={1} time={2}ms TTL={3}", _
                                    reply.Address, _
                                    reply.Buffer.Length, _
                                    reply.RoundtripTime, _
                                    If(reply.Options IsNot Nothing, reply.Options.Ttl.ToString(), "-"))
                Return True
            Else
                'Pingの送受信に失敗
                Console.WriteLine("Ping送信に失敗。({0})", reply.Status)
                Return False
            End If
            End Using
        Catch
        End Try
    End Function

End Module
