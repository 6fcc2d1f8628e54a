Option Strict On
Option Explicit On

Module modWinsock
    '''' 
    '''' Program Name  : Winsock irr制御（FxシステムプロセスFX250-）の変数
    ''''
    '''' $Revision: 6 $
    '''' $Date: 05/10/12 10:45 $
    ''''

    ' **************************************************************
    ' * ソケット通信 irr制御(Fxシステムプロセス->Jsプロセス通信) SOCKIN open
    ' **************************************************************

    ' Port-1
    Public gintSockInDoneCt As Integer = 0           '受信と処理済の差 バッファー数
    Public gintSockInReadCt As Integer = 0           '受信したデータのバッファー位置
    Public gintSockInDoneCt2 As Integer = 0           '受信と処理済の差 バッファー数
    Public gintSockInReadCt2 As Integer = 0           '受信したデータのバッファー位置
    ''' <summary>
    ''' The buffer arrays below take their bounds from this value at module initialization, so it
    ''' must stay declared above them, and later changes do not resize them.
    ''' </summary>
    Public SOCK_MAX_BUF As Integer = 500      ' * Max receive buffer count
    ''' <summary>
    ''' Only slots 1 to SOCK_MAX_BUF are used; slot 0 and the last slot stay empty.
    ''' </summary>
    Public gstrSockIn(SOCK_MAX_BUF + 1) As String         'Fxシステムからのirr受信データ Port-1
    Public gstrSockIn2(SOCK_MAX_BUF + 1) As String         'Fxシステムからのirr受信データ Port-2


    '    *  Socket receive buffer
    Public gintSockOutDoneCt As Integer = 0          ' *  処理済と書込済の差 バッファー数
    Public gintSockOutWriteCt As Integer = 0          ' *  書込をしたデータのバッファー位置
    Public gintSockOutDoneCt2 As Integer = 0          ' *  処理済と書込済の差 バッファー数
    Public gintSockOutWriteCt2 As Integer = 0          ' *  書込をしたデータのバッファー位置
    Public gstrSockOut(SOCK_MAX_BUF + 1) As String        'Fxシステムへのirr送信データ Port-1
    Public gstrSockOut2(SOCK_MAX_BUF + 1) As String        'Fxシステムへのirr送信データ Port-2


    ' * ***************************************************
    Public Sub SockInBuffer(ByVal strData As String)
        ' '物理バッファーに書込
        ' * strData = a string that was received

        gintSockInReadCt = gintSockInReadCt + 1
        ' The position runs 1 to SOCK_MAX_BUF and wraps: after slot 500 the next message goes to
        ' slot 1, overwriting what is there.
        If gintSockInReadCt > SOCK_MAX_BUF Then
            gintSockInReadCt = 1
        End If
        gstrSockIn(gintSockInReadCt) = strData         ' 受信したデータstring

    End Sub

    Public Sub SockInBuffer2(ByVal strData As String)
        ' '物理バッファーに書込
        ' * strData = a string that was received

        gintSockInReadCt2 = gintSockInReadCt2 + 1
        ' Same wrap as port 1, with its own counter.
        If gintSockInReadCt2 > SOCK_MAX_BUF Then
            gintSockInReadCt2 = 1
        End If
        gstrSockIn2(gintSockInReadCt2) = strData         ' 受信したデータstring

    End Sub

    Public Sub SockOutBufferWrite(ByVal strData As String)
        ' '物理バッファーに書込
        ' * strData = a string to be sent

        Dim intCt As Integer

        ' Works on a copy so gintSockOutWriteCt only moves after the slot is filled and never
        ' points at a slot not yet written.
        intCt = gintSockOutWriteCt    '送信のwriteした位置
        intCt = intCt + 1
        If intCt > SOCK_MAX_BUF Then
            intCt = 1
        End If
        gstrSockOut(intCt) = strData   '送信すべきデータの記録
        gintSockOutWriteCt = intCt     '次のCountを書込

    End Sub


    Public Sub SockOutBufferWrite2(ByVal strData As String)
        ' '物理バッファーに書込
        ' * strData = a string to be sent

        Dim intCt As Integer

        intCt = gintSockOutWriteCt2    '送信のwriteした位置
        intCt = intCt + 1
        If intCt > SOCK_MAX_BUF Then
            intCt = 1
        End If
        gstrSockOut2(intCt) = strData   '送信すべきデータの記録
        gintSockOutWriteCt2 = intCt     '次のCountを書込

    End Sub
End Module
