' Runs the main form's element-list display, two line-based TCP client links and the video
' recorder and player events. Bytes from each socket are decoded as UTF-8, joined with any partial
' line left from the previous chunk, and split on LF. Each complete CR-terminated line goes to
' AnalizeData or AnalizeData2, depending on pbolChangeSubToMain, which also decides which status
' label is drawn as active. Outgoing text goes to both links through SendSockdata, either directly
' or when timSockOut drains the gstrSockOut ring buffer between gintSockOutDoneCt and
' gintSockOutWriteCt. Connect timers and alive-check timers take turns: Connected stops the
' connect timer and starts the alive timer, while Closed, Error or silence restarts the connect
' timer.
Option Explicit On

Imports VidGrab
Imports System.Runtime.InteropServices
Imports System.Threading

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Windows(画面系)のサブルーチン"
    '********************************************************************************
    ' ウインドウズ関係サブルーチン  
    '********************************************************************************

    ' ソケット受信データの分析処理(副系)
    Private Sub AnalizeData2(ByVal strData As String)
        Dim strWork1, strWork As String
        Dim varWork3() As String
        Dim ev1 As System.EventArgs = Nothing

        ' Handles one line from the second link while it is not acting as main. CR and LF are
        ' stripped and the line is split on ":", and only the first field is looked at, without
        ' regard to case. For example "ChangeSubToMain:x" + CR becomes "changesubtomain". A line
        ' without ":" still gives a one-element array, so varWork3(0) always exists.
        strWork1 = Replace(strData, vbCr, "")
        strWork1 = Replace(strWork1, vbLf, "")
        varWork3 = Split(strWork1, ":")
        '-----------------------------------------------------------
        ' 初期化中にチェック
        '-----------------------------------------------------------
        If (varWork3(0).ToLower = "who are you?") Then
            ' The handshake question is answered at once through SendSockDataOnConnect2, which
            ' skips the state check and the completion wait. The reply depends on whether
            ' gstrVCName is exactly "VC".
            If gstrVCName = "VC" Then
                SendSockDataOnConnect2("I am VC")
            Else
                SendSockDataOnConnect2("I am VCs")
            End If
            Exit Sub
        End If

        strWork = varWork3(0).ToLower

        Select Case strWork
            Case "time"        ' time 動作中
                ' A "time" line resets the second link's alive counter, on top of the reset that
                ' every received chunk already does in ComnetSocket2_DataArrival.
                pintAliveCount2 = 0        ' アライブカウンタ用

            Case "changesubtomain"   ' 副が主との切替
                ' Raising this flag makes ComnetSocket2_DataArrival send its lines to AnalizeData
                ' and makes ComnetSocket_DataArrival stop analysing its own. The label colours
                ' follow the same rule as DispNetworkStatus: the active link is white and the
                ' other is grey.
                pbolChangeSubToMain = True
                lblMainStatus.ForeColor = Color.Gray
                lblSubStatus.ForeColor = Color.White

            Case "cancelsubtomain"   ' 副が主との切替解除
                ' Returns line analysis to the primary link and gives the second link back to
                ' AnalizeData2.
                pbolChangeSubToMain = False
                lblMainStatus.ForeColor = Color.White
                lblSubStatus.ForeColor = Color.Gray

        End Select

    End Sub

    '
    ' 各boxへのセット/解除関連
    '
    Public Sub SetElements(ByVal intLine As Integer, ByVal strElement As String)
        ' When called off the UI thread, this method calls itself again through Invoke, which is
        ' synchronous, so the caller waits until the controls are updated.
        If Me.InvokeRequired Then
            Dim inv As New SetElementsInvoker(AddressOf SetElements)
            Me.Invoke(inv, New Object() {intLine, strElement})
        Else
            ' 前回のセットを戻す（白黒反転）
            If (pintLineOld > 0) And (pintStatus = VC_RECORDING) Then
                ' While recording, the row highlighted last time (pintLineOld) is set back to
                ' white on blue before the new row is highlighted. A pintLineOld of 0 means no row
                ' has been set yet.
                btnElements(pintLineOld).BackColor = Color.Blue
                btnElements(pintLineOld).ForeColor = Color.White
            End If
            ' The info label text for the row comes from GetInfoString applied to the new element
            ' text.
            lblInfos(intLine).Text = GetInfoString(strElement)
            lblInfos(intLine).ForeColor = Color.White

            btnElements(intLine).Text = strElement
            WriteElementTitle(intLine)
            ' もし、再生中の場合、そのエレメントを反転（黒白反転）
            If pintStatus = VC_RECORDING Then
                btnElements(intLine).BackColor = Color.White
                btnElements(intLine).ForeColor = Color.Blue
            End If
            ' Stored even when not recording, so a row set before recording starts is the one that
            ' gets un-highlighted on the first call during recording.
            pintLineOld = intLine
        End If
    End Sub

    Delegate Sub CloseMeInvoker()
    ''' <summary>
    ''' Marshals Close onto the UI thread, so worker threads can end the form.
    ''' </summary>
    Public Sub CloseMe()
        If Me.InvokeRequired Then
            Dim inv As New CloseMeInvoker(AddressOf CloseMe)
            Me.Invoke(inv, New Object() {})
        Else
            Me.Close()
        End If
    End Sub

    Delegate Sub ResetProcInvoker()
    Public Sub ResetProc()
        ' Exit Sub after Invoke makes the body run only once, and only on the UI thread.
        If Me.InvokeRequired Then
            Me.Invoke(New ResetProcInvoker(AddressOf ResetProc), New Object() {})
            Exit Sub
        End If
        lblRecStartTime.Text = ""

        btnLive.Visible = True
        ' btnStartSkating appears only when gstrLang is "Japanese". "English" hides the
        ' skating-time labels, and any other value shows them.
        If gstrLang = "Japanese" Then
            btnStartSkating.Visible = True
        End If
        lblCurrentTimeTitle.Visible = True
        lblCurrentTime.Visible = True
        ' 2020.1
        If gstrLang = "English" Then
            lblSkatingTimeTitle.Visible = False
            lblSkatingTime.Visible = False
        Else
            lblSkatingTimeTitle.Visible = True
            lblSkatingTime.Visible = True
        End If
        lblDurationTitle.Visible = False
        lblDuration.Visible = False

        ' 強制停止から来ていた場合の処理(追加 2016.1.23)
        If btnStartStop.Text.IndexOf("STOP") >= 0 Then
            ' A "STOP" caption means recording was in progress. pbolForceStopByReset is cleared
            ' again later in this method, so it is True only during DispStatus, ResetVideo and
            ' ResetProcSub.
            pbolForceStopByReset = True
            optForceStop.Checked = True
        End If
        ' 追加終わり

        '------------------------------------------------
        ' 現在の状況からINIT状態にする
        '------------------------------------------------
        pintStatus = VC_RESET
        ' The status is set to VC_RESET before DispStatus, so the display shows the reset state.
        DispStatus()
        '------------------------------------------------
        ' VIDEO に終了を送る
        '------------------------------------------------
        ResetVideo()
        ' The player is hidden only after it has been stopped and closed.
        VideoPlayer.Visible = False

        ' gintCaptureCount cycles through 1..gintCaptureMax. With a maximum of 3, a count of 3
        ' becomes 4 and then wraps to 1.
        gintCaptureCount += 1
        If gintCaptureCount > gintCaptureMax Then
            gintCaptureCount = 1
        End If

        '------------------------------------------------
        ' 内部情報をリセット
        '------------------------------------------------
        ResetProcSub()

        pbolForceStopByReset = False
        ' Collect, wait for finalizers, then collect again: objects kept alive only until their
        ' finalizers ran are reclaimed in the second pass.
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()
        System.GC.Collect()
        ' 追加 2014.8.20
        btnInitialVideo.Enabled = True
        ' 追加終わり
        WriteAppLog("----- リセットが実行されました。-----")
    End Sub

    ' player を停止してクローズする
    Private Sub ResetVideo()
        ' The player is stopped before it is closed.
        VideoPlayer.StopPlayer()
        VideoPlayer.ClosePlayer()
    End Sub

    '
    ' 対戦相手とのコネクション情報を表示する (WinSock版になるまで、外部参照)
    '
    Delegate Sub DispNetworkStatusInvoker(ByVal strWhich As String, ByVal strStatus As String, ByVal col As Color)
    ''' <summary>
    ''' A strWhich of "Primary" updates the main label, and any other string, including "Backup",
    ''' updates the sub label. The text colour comes from pbolChangeSubToMain rather than from col,
    ''' so it keeps marking the active link whatever status colour is shown.
    ''' </summary>
    Public Sub DispNetworkStatus(ByVal strWhich As String, ByVal strStatus As String, ByVal col As Color)
        If Me.InvokeRequired Then
            Dim inv As New DispNetworkStatusInvoker(AddressOf DispNetworkStatus)
            Me.Invoke(inv, New Object() {strWhich, strStatus, col})
        Else
            ' 正：ソケット１側
            If strWhich = "Primary" Then
                lblMainStatus.BackColor = col
                lblMainStatus.Text = strStatus
                If pbolChangeSubToMain = True Then
                    lblMainStatus.ForeColor = Color.Gray
                Else
                    lblMainStatus.ForeColor = Color.White
                End If
            Else
                lblSubStatus.BackColor = col
                lblSubStatus.Text = strStatus
                If pbolChangeSubToMain = True Then
                    lblSubStatus.ForeColor = Color.White
                Else
                    lblSubStatus.ForeColor = Color.Gray
                End If
            End If
        End If
    End Sub

    '
    ' 各boxの情報クリア関連(Multi-thread対応)
    '
    Delegate Sub ClearElementsInvoker(ByVal intLine As Integer)
    ''' <summary>
    ''' Clears only the element text. DispInfo then redraws the info label from the existing
    ''' gintInfo value, which this method does not change.
    ''' </summary>
    Public Sub ClearElements(ByVal intLine As Integer)
        If Me.InvokeRequired Then
            Dim inv As New ClearElementsInvoker(AddressOf ClearElements)
            Me.Invoke(inv, New Object() {intLine})
        Else
            btnElements(intLine).Text = ""
            DispInfo(intLine)
            WriteElementTitle(intLine)
        End If
    End Sub

    ' 各boxの情報表示関連(Multi-thread対応)
    Delegate Sub DispInfoInvoker(ByVal intLine As Integer)
    Public Sub DispInfo(ByVal intLine As Integer)
        Dim strSt As String = ""

        If Me.InvokeRequired Then
            Dim inv As New DispInfoInvoker(AddressOf DispInfo)
            Me.Invoke(inv, New Object() {intLine})
        Else
            ' The Cases are checked from the highest threshold down, and the first threshold the
            ' value reaches wins, so the order of the Cases is part of the logic. For example, a
            ' value at least INFO_EDGE but below INFO_KICKOUT shows "e" on orange. A value
            ' matching no Case keeps its old colours and gets empty text. INFO_NONE sets only the
            ' background.
            Select Case gintInfo(intLine)
                Case INFO_NONE
                    lblInfos(intLine).BackColor = Color.DimGray
                    strSt = ""
                Case Is >= INFO_KICKOUT
                    lblInfos(intLine).ForeColor = Color.White
                    lblInfos(intLine).BackColor = Color.Red
                    strSt = "*"
                Case Is >= INFO_EDGE
                    lblInfos(intLine).ForeColor = Color.Black
                    lblInfos(intLine).BackColor = Color.Orange
                    strSt = "e"
                Case Is >= INFO_ATTN
                    lblInfos(intLine).ForeColor = Color.Black
                    lblInfos(intLine).BackColor = Color.Orange
                    strSt = "!"
                Case Is >= INFO_DOWN
                    lblInfos(intLine).ForeColor = Color.Black
                    lblInfos(intLine).BackColor = Color.Yellow
                    strSt = "<<"
                Case Is >= INFO_UNDER
                    lblInfos(intLine).ForeColor = Color.Black
                    lblInfos(intLine).BackColor = Color.Yellow
                    strSt = "<"
                Case Is >= INFO_QUART
                    lblInfos(intLine).ForeColor = Color.Black
                    lblInfos(intLine).BackColor = Color.Yellow
                    strSt = "q"
                Case Is >= INFO_REVIEW
                    lblInfos(intLine).ForeColor = Color.Black
                    lblInfos(intLine).BackColor = Color.Green
                    strSt = "R"
            End Select

            lblInfos(intLine).Text = strSt

        End If
    End Sub

    ' 行の挿入
    Delegate Sub InsertLineInvoker(ByVal intLine As Object)
    Public Sub InsertLine(ByVal intLine As Integer)
        Dim intLp As Integer
        If Me.InvokeRequired Then
            Dim inv As New InsertLineInvoker(AddressOf InsertLine)
            Me.Invoke(inv, New Object() {intLine})
        Else
            ' Rows are copied from the bottom up so that each row is read before it is
            ' overwritten. For example, with MAX_ELEMENT 30 and intLine 5, rows 29..5 move to
            ' 30..6 and the old row 30 is dropped. Every control array and gintInfo must have an
            ' index MAX_ELEMENT.
            For intLp = MAX_ELEMENT - 1 To intLine Step -1
                btnNos(intLp + 1).BackColor = btnNos(intLp).BackColor
                btnElements(intLp + 1).Text = btnElements(intLp).Text
                ' The selected row (white background) is not carried down. Its copy gets the
                ' normal white-on-blue colours, because the selection stays at
                ' pintSelectedElementPos.
                If (intLp = pintSelectedElementPos) And (btnElements(intLp).BackColor = Color.White) Then
                    btnElements(intLp + 1).ForeColor = Color.White
                    btnElements(intLp + 1).BackColor = Color.Blue
                Else
                    btnElements(intLp + 1).ForeColor = btnElements(intLp).ForeColor
                    btnElements(intLp + 1).BackColor = btnElements(intLp).BackColor
                End If

                lblInfos(intLp + 1).Text = lblInfos(intLp).Text
                lblInfos(intLp + 1).ForeColor = lblInfos(intLp).ForeColor
                lblInfos(intLp + 1).BackColor = lblInfos(intLp).BackColor
                lblHalfs(intLp + 1).Visible = lblHalfs(intLp).Visible

                gintInfo(intLp + 1) = gintInfo(intLp)

            Next

            ' 追加位置の後処理
            btnNos(intLine).BackColor = Color.Blue

            ' The new blank row takes the selected colours if it sits at the selected position,
            ' and the normal colours otherwise.
            If intLine = pintSelectedElementPos Then
                btnElements(intLine).ForeColor = Color.Blue
                btnElements(intLine).BackColor = Color.White
            Else
                btnElements(intLine).ForeColor = Color.White
                btnElements(intLine).BackColor = Color.Blue
            End If
            btnElements(intLine).Text = ""
            lblHalfs(intLine).Visible = False

            ' The new row starts with no info, and DispInfo draws it only after gintInfo is set.
            gintInfo(intLine) = INFO_NONE
            DispInfo(intLine)   ' 最後に表示

            WriteElementTitle(0)
        End If
    End Sub

    ' 行の削除
    Delegate Sub DeleteLineInvoker(ByVal intLine As Object)
    Public Sub DeleteLine(ByVal intLine As Integer)
        Dim intLp As Integer
        If Me.InvokeRequired Then
            Dim inv As New DeleteLineInvoker(AddressOf DeleteLine)
            Me.Invoke(inv, New Object() {intLine})
        Else
            ' Rows are copied from the top down, each row taking the values of the row below it
            ' before that row is itself overwritten. For example, with intLine 5 and MAX_ELEMENT
            ' 30, rows 6..30 move to 5..29. Unlike InsertLine, the colours are copied as they are,
            ' including the selection colours.
            For intLp = intLine + 1 To MAX_ELEMENT
                btnNos(intLp - 1).BackColor = btnNos(intLp).BackColor
                btnElements(intLp - 1).Text = btnElements(intLp).Text
                btnElements(intLp - 1).ForeColor = btnElements(intLp).ForeColor
                btnElements(intLp - 1).BackColor = btnElements(intLp).BackColor

                lblInfos(intLp - 1).Text = lblInfos(intLp).Text
                lblInfos(intLp - 1).ForeColor = lblInfos(intLp).ForeColor
                lblInfos(intLp - 1).BackColor = lblInfos(intLp).BackColor
                lblHalfs(intLp - 1).Visible = lblHalfs(intLp).Visible

                gintInfo(intLp - 1) = gintInfo(intLp)

            Next

            ' The freed last row is blanked: blue number, empty text, no info, half-marker hidden,
            ' and then redrawn.
            btnNos(MAX_ELEMENT).BackColor = Color.Blue
            btnElements(MAX_ELEMENT).Text = ""
            gintInfo(MAX_ELEMENT) = INFO_NONE

            lblHalfs(MAX_ELEMENT).Visible = False
            DispInfo(MAX_ELEMENT)   ' 最後に表示

            WriteElementTitle(0)
        End If
    End Sub

    Private Sub frmMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize

    End Sub

    Private Sub GcResize_ControlResizing(sender As Object, e As GrapeCity.Win.Components.GcResizeEventArgs) Handles GcResize.ControlResizing

    End Sub

#End Region
#Region "ソケット接続系のサブルーチン"
    '********************************************************************************
    ' socket関係  
    '********************************************************************************

    ' ソケットクライアントイベント
    Private Sub timTcpConnect_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timTcpConnect.Tick
        ' ソケットのオンパレード
        Connect(gstrIP, CLng(gstrPort))
    End Sub

    ' ソケットクライアントイベント: 追加のtimer clientのサブルーチン
    Private Sub timTcpConnect2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timTcpConnect2.Tick
        ' A gstrIP2 of "none", in any case, turns the second link off, so the tick returns without
        ' connecting. Both links use the same gstrPort.
        If gstrIP2.ToLower() = "none" Then
            Exit Sub
        End If
        ' ソケットのオンパレード
        Connect2(gstrIP2, CLng(gstrPort))
    End Sub

    ' ソケットクライアントイベント
    Private Sub ComnetSocket_Closed(ByVal sender As System.Object, ByVal disc_state As System.Int32) Handles ComnetSocket.Closed
        ' pbolQuit suppresses all handling while the program shuts down.
        If Me.pbolQuit = True Then
            Exit Sub
        End If
        DispNetworkStatus("Primary", "P-Network: Closed.", Color.Red)
        ' The Closed status is shown in any case, but reconnection restarts only when
        ' pbolNetworkExist is True.
        If pbolNetworkExist = False Then    ' やはり再接続は良くない？2017.4.5
            Exit Sub
        End If
        WriteSocketLog("CLOSE", "ソケットクローズです。")
        ' Once enabled, timTcpConnect_Tick calls Connect on every tick until
        ' ComnetSocket_Connected disables the timer.
        timTcpConnect.Enabled = True
    End Sub

    Private Sub ComnetSocket_Connected(ByVal sender As System.Object) Handles ComnetSocket.Connected
        ' Stops the retries. pintAliveCount is reset before timCheckAlive starts, so a count left
        ' from the old link cannot close the new link at once.
        timTcpConnect.Enabled = False
        DispNetworkStatus("Primary", "P-Network: Connected.", Color.Blue)
        pbolConnect = True
        WriteSocketLog("CONNECTED", "サーバに接続しました。")
        pintAliveCount = 0
        timCheckAlive.Enabled = True
    End Sub

    Private Sub ComnetSocket_Connecting(ByVal sender As System.Object) Handles ComnetSocket.Connecting
        DispNetworkStatus("Primary", "P-Network Connecting...", Color.Green)
    End Sub

    ' Each socket keeps its own decoder, so a character split across two reads is completed by the next one.
    Private ReadOnly pdecRecv As System.Text.Decoder = System.Text.Encoding.UTF8.GetDecoder()
    Private ReadOnly pdecRecv2 As System.Text.Decoder = System.Text.Encoding.UTF8.GetDecoder()

    ' データ受信したとき
    Private Sub ComnetSocket_DataArrival(ByVal sender As Object, ByVal recv_data() As Byte, ByVal recv_bytes As System.Int32) Handles ComnetSocket.DataArrival
        Dim strRecv, strData As String
        Dim strData2() As String
        Dim intLp As Integer

        ' Any chunk counts as proof of life, whether or not it completes a line.
        pintAliveCount = 0  ' 応答がきた＝生きているので0に

        ' The decoder keeps a split multibyte sequence for the next call, and GetCharCount sizes
        ' the buffer for this chunk. The whole recv_data array is decoded, and recv_bytes is not
        ' consulted.
        Dim chrRecv(pdecRecv.GetCharCount(recv_data, 0, recv_data.Length) - 1) As Char
        pdecRecv.GetChars(recv_data, 0, recv_data.Length, chrRecv, 0)
        strRecv = New String(chrRecv)  '文字コードの変換(UTF-8)

        ' pstrRecvRemain holds the unfinished tail of the previous chunk. For example, "time:1" CR
        ' LF "ti" gives a complete "time:1" + CR and keeps "ti". The next chunk "me:2" CR LF then
        ' completes "time:2" + CR.
        strData = pstrRecvRemain + strRecv 'つなげる

        strData2 = Split(strData, vbLf)     '結合後の文字列を改行文字で分けて文字列配列

        For intLp = 0 To strData2.Length - 1
            ' Empty pieces appear after a final LF or between two LFs, and they are skipped
            ' without touching pstrRecvRemain.
            If strData2(intLp) <> "" Then   '「改行だけ送った場合空行が送られる」考慮
                ' A piece that ends in CR was closed by CRLF and is complete. Any other piece is
                ' kept as the remainder for the next chunk.
                If strData2(intLp).Substring(strData2(intLp).Length - 1) = vbCr Then
                    '最後が改行なら
                    WriteSocketLog("RECV", Replace(strData2(intLp), vbCr, ""))    '受信したログを記録
                    ' Every line from the primary link is logged, but it is analysed only while
                    ' pbolChangeSubToMain is False. The line is passed with its trailing CR still
                    ' attached.
                    If pbolChangeSubToMain = False Then
                        AnalizeData(strData2(intLp))   'データの分析
                    End If
                    pstrRecvRemain = "" '残りデータは初期化
                Else
                    pstrRecvRemain = strData2(intLp)    '最後が改行ではない場合、残りデータとして扱う
                End If
            End If
        Next
    End Sub

    Private Sub ComnetSocket_Error(ByVal sender As Object, ByVal err_msg As System.String) Handles ComnetSocket.Error
        ' DoEvents lets pending window messages run first. Unlike Closed, an error restarts
        ' reconnection at a 1000 ms interval whatever pbolNetworkExist says.
        Application.DoEvents()  ' 追加！
        If Me.pbolQuit = True Then
            Exit Sub
        End If
        timTcpConnect.Interval = 1000
        DispNetworkStatus("Primary", "P-Network: Error.", Color.Red)
        ' byebye!
        ComnetSocket.Close()
        timTcpConnect.Enabled = True
        WriteSocketLog("ERROR", "ソケットエラーです。")
    End Sub

    Private Sub ComnetSocket_SendComplete(ByVal sender As System.Object, ByVal send_bytes As System.Int32) Handles ComnetSocket.SendComplete
        ' Sets the flag that the wait loop in SendSockDataMain polls.
        pbolSocketSendComplete = True ' 追加 2014.9.4
    End Sub

    Private Sub ComnetSocket_StateChanged(ByVal sender As System.Object) Handles ComnetSocket.StateChanged
        ' Apart from the pbolQuit check, a state change does nothing.
        If Me.pbolQuit = True Then
            Exit Sub
        End If
    End Sub

    ' ソケットクライアントイベント
    Private Sub ComnetSocket2_Closed(ByVal sender As System.Object, ByVal disc_state As System.Int32) Handles ComnetSocket2.Closed
        If Me.pbolQuit = True Then
            Exit Sub
        End If
        ' Same flow as the primary link, shown on the sub label and logged through
        ' WriteSocketLog2.
        DispNetworkStatus("Backup", "B-Network: Closed.", Color.Red)
        If pbolNetworkExist = False Then    ' やはり再接続は良くない？2017.4.5
            Exit Sub
        End If
        WriteSocketLog2("CLOSE", "ソケットクローズ2です。")
        timTcpConnect2.Enabled = True
    End Sub

    Private Sub ComnetSocket2_Connected(ByVal sender As System.Object) Handles ComnetSocket2.Connected
        ' Stops retries and resets pintAliveCount2 before timCheckAlive2 starts, for the same
        ' reason as on the primary link.
        timTcpConnect2.Enabled = False
        DispNetworkStatus("Backup", "B-Network: Connected.", Color.Blue)
        pbolConnect2 = True

        WriteSocketLog2("CONNECTED", "サーバに接続しました。")
        pintAliveCount2 = 0
        timCheckAlive2.Enabled = True
    End Sub

    Private Sub ComnetSocket2_Connecting(ByVal sender As System.Object) Handles ComnetSocket2.Connecting
        DispNetworkStatus("Backup", "B-Network Connecting...", Color.Green)
    End Sub

    ' データ受信したとき
    Private Sub ComnetSocket2_DataArrival(ByVal sender As Object, ByVal recv_data() As Byte, ByVal recv_bytes As System.Int32) Handles ComnetSocket2.DataArrival
        Dim strRecv, strData As String
        Dim strData2() As String
        Dim intLp As Integer

        pintAliveCount2 = 0  ' 応答がきた＝生きているので0に

        Dim chrRecv(pdecRecv2.GetCharCount(recv_data, 0, recv_data.Length) - 1) As Char
        pdecRecv2.GetChars(recv_data, 0, recv_data.Length, chrRecv, 0)
        strRecv = New String(chrRecv)  '文字コードの変換(UTF-8)

        strData = pstrRecvRemain2 + strRecv 'つなげる

        strData2 = Split(strData, vbLf)     '結合後の文字列を改行文字で分けて文字列配列

        For intLp = 0 To strData2.Length - 1
            If strData2(intLp) <> "" Then   '「改行だけ送った場合空行が送られる」考慮
                If strData2(intLp).Substring(strData2(intLp).Length - 1) = vbCr Then
                    '最後が改行なら
                    WriteSocketLog2("RECV", Replace(strData2(intLp), vbCr, ""))    '受信したログを記録
                    ' The routing is the reverse of the primary handler, so only one link feeds
                    ' AnalizeData at a time. While the second link is not acting as main, its
                    ' lines go to AnalizeData2.
                    If pbolChangeSubToMain = True Then
                        AnalizeData(strData2(intLp))   'データの分析
                    Else
                        AnalizeData2(strData2(intLp))   'データの分析(副の動きへの依存)
                    End If
                    pstrRecvRemain2 = "" '残りデータは初期化
                Else
                    pstrRecvRemain2 = strData2(intLp)    '最後が改行ではない場合、残りデータとして扱う
                End If
            End If
        Next
    End Sub

    Private Sub ComnetSocket2_Error(ByVal sender As Object, ByVal err_msg As System.String) Handles ComnetSocket2.Error
        Application.DoEvents()  ' 追加！
        If Me.pbolQuit = True Then
            Exit Sub
        End If
        timTcpConnect2.Interval = 1000
        DispNetworkStatus("Backup", "B-Network: Error.", Color.Red)
        ' byebye!
        ComnetSocket2.Close()
        timTcpConnect2.Enabled = True
        WriteSocketLog2("ERROR", "ソケットエラーです。")
    End Sub

    Private Sub ComnetSocket2_SendComplete(ByVal sender As System.Object, ByVal send_bytes As System.Int32) Handles ComnetSocket2.SendComplete
        pbolSocketSendComplete2 = True ' 追加 2014.9.4
    End Sub

    Private Sub ComnetSocket2_StateChanged(ByVal sender As System.Object) Handles ComnetSocket2.StateChanged
        If Me.pbolQuit = True Then
            Exit Sub
        End If
    End Sub

    ' ソケットへの送信処理
    Private Sub SendSockdata(ByVal strSendData As String)
        ' Main is sent first and then sub. Each send waits for its own completion flag, so one
        ' call can block for two full waits in a row.
        SendSockDataMain(strSendData)
        SendSockDataSub(strSendData)
    End Sub

    Private Sub SendSockDataMain(ByVal strSendData As String)
        ' A State of 2 is taken as connected. In any other state the message is dropped without
        ' logging.
        If Me.ComnetSocket.State <> 2 Then  '接続されていない場合除く
            Exit Sub
        End If

        Dim byteSend As Byte()
        Dim intWait As Integer = 0

        ' The flag is cleared before SendData, so a completion left from an earlier send is not
        ' taken as this one.
        pbolSocketSendComplete = False 'This code Added 2014.9.4
        ' CR and LF are removed so the message stays on one line, and then CRLF is added as the
        ' terminator the receivers split on. For example "a" CR LF "b" is sent as "ab" CR LF. The
        ' log gets the text without the terminator.
        strSendData = Replace(strSendData, vbCr, "")
        strSendData = Replace(strSendData, vbLf, "")
        WriteSocketLog("SEND", strSendData)
        strSendData = strSendData + vbCrLf  '最後に改行を追加
        byteSend = System.Text.Encoding.GetEncoding("UTF-8").GetBytes(strSendData)  '送信する文字列をbyte型配列へ変換(UTF-8)

        Me.ComnetSocket.SendData(byteSend)

        ' This blocks the caller until SendComplete fires or 1001 sleeps of 10 ms each
        ' have passed. The message is not resent on timeout.
        While (True)
            Thread.Sleep(10)
            If pbolSocketSendComplete = True Then
                Exit While
            End If
            intWait += 1
            If intWait > 1000 Then
                Exit While
            End If
        End While
    End Sub

    Private Sub SendSockDataSub(ByVal strSendData As String)
        If ComnetSocket2.State <> 2 Then  '接続されていない場合除く
            Exit Sub
        End If

        Dim byteSend As Byte()
        Dim intWait As Integer = 0

        ' Same framing and completion wait as SendSockDataMain, using the second socket and its
        ' own flag.
        pbolSocketSendComplete2 = False 'This code Added 2014.9.4
        strSendData = Replace(strSendData, vbCr, "")
        strSendData = Replace(strSendData, vbLf, "")
        WriteSocketLog2("SEND", strSendData)
        strSendData = strSendData + vbCrLf  '最後に改行を追加
        byteSend = System.Text.Encoding.GetEncoding("UTF-8").GetBytes(strSendData)  '送信する文字列をbyte型配列へ変換(UTF-8)

        Me.ComnetSocket2.SendData(byteSend)

        While (True)
            Thread.Sleep(10)
            If pbolSocketSendComplete2 = True Then
                Exit While
            End If
            intWait += 1
            If intWait > 1000 Then
                Exit While
            End If
        End While

    End Sub

    ' ソケットダイレクト送り（片端初期化メッセージ)
    Private Sub SendSockDataOnConnect(ByVal strSendData As String)
        ' Frames the text like SendSockDataMain but sends it at once, with no state check, no log
        ' and no completion wait.
        Dim byteSend As Byte()

        strSendData = Replace(strSendData, vbCr, "")
        strSendData = Replace(strSendData, vbLf, "")
        strSendData = strSendData + vbCrLf  '最後に改行を追加
        byteSend = System.Text.Encoding.GetEncoding("UTF-8").GetBytes(strSendData)  '送信する文字列をbyte型配列へ変換(UTF-8)

        Me.ComnetSocket.SendData(byteSend)

    End Sub

    ' ソケットダイレクト送り（片端初期化メッセージ)
    Private Sub SendSockDataOnConnect2(ByVal strSendData As String)
        ' Second-link version, used to answer the "who are you?" handshake in AnalizeData2.
        Dim byteSend As Byte()

        strSendData = Replace(strSendData, vbCr, "")
        strSendData = Replace(strSendData, vbLf, "")
        strSendData = strSendData + vbCrLf  '最後に改行を追加
        byteSend = System.Text.Encoding.GetEncoding("UTF-8").GetBytes(strSendData)  '送信する文字列をbyte型配列へ変換(UTF-8)

        Me.ComnetSocket2.SendData(byteSend)

    End Sub

    ' 接続が確立されているか？を判断する処理
    Private Sub timCheckAlive_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timCheckAlive.Tick
        ' Any received data resets this counter. Once it passes 10 ticks without data, the
        ' link is closed and reconnection is handed back to timTcpConnect.
        pintAliveCount += 1
        ' With the threshold at 10, the link is dropped on the 11th tick in a row without received
        ' data.
        If pintAliveCount > 10 Then
            pintAliveCount = 0

            ' After closing, reconnection passes to timTcpConnect and this timer stops until
            ' ComnetSocket_Connected restarts it.
            ComnetSocket.Close()
            timTcpConnect.Enabled = True
            timCheckAlive.Enabled = False
        End If

    End Sub

    ' 接続が確立されているか？を判断する処理: 追加の接続に対して
    Private Sub timCheckAlive2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timCheckAlive2.Tick
        ' Same watchdog for the second link. pintAliveCount2 is also reset by "time" lines in
        ' AnalizeData2.
        pintAliveCount2 += 1
        If pintAliveCount2 > 10 Then
            pintAliveCount2 = 0

            ComnetSocket2.Close()
            timTcpConnect2.Enabled = True
            timCheckAlive2.Enabled = False
        End If

    End Sub


#End Region
#Region "録画・再生関係"
    '********************************************************************************
    '　録画・再生関連処理  
    '********************************************************************************
    Private Sub VideoGrabber_OnDeviceLost(ByVal sender As Object, ByVal e As System.EventArgs) Handles VideoGrabber.OnDeviceLost
        ' Only logs the error and shows a modal message. Recording state and status are not
        ' changed here.
        WriteAppLog("【エラー】録画デバイスをロストしました。")
        MessageBox.Show("録画デバイスを失いました。接続(USBなど)を確認してください。", "デバイスエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub VideoGrabber_OnDiskFull(ByVal sender As Object, ByVal e As System.EventArgs) Handles VideoGrabber.OnDiskFull
        ' Only logs the error and shows a modal message. Recording is not stopped here.
        WriteAppLog("【エラー】ディスクフルエラーです。")
        MessageBox.Show("録画ディスクの空き容量が確保できません。記録エリアを確認してください。", "記録領域エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Moves the form to the top-left corner and sizes frmConfirm to cover it. frmConfirm is
        ' hidden so that btnQuit_Click can later open it with ShowDialog.
        Me.Top = 0
        Me.Left = 0
        frmConfirm.Top = 0
        frmConfirm.Left = 0
        frmConfirm.Width = Me.Width
        frmConfirm.Height = Me.Height
        frmConfirm.Hide()
    End Sub

    Private Sub btnQuit_Click(sender As Object, e As EventArgs) Handles btnQuit.Click
        ' btnReset is made visible, so three answers are possible: "yes" stops timMemory and
        ' closes the form, "reset" runs btnLive_Click, and any other answer does nothing.
        frmConfirm.btnReset.Visible = True
        frmConfirm.BackColor = Color.Red

        If gstrLang = "Japanese" Then
            frmConfirm.lblMessage.Text = "プログラムを終了します"
            frmConfirm.btnYes.Text = "終了！"
            frmConfirm.btnCancel.Text = "キャンセル"
        Else
            frmConfirm.lblMessage.Text = "Do you want to quit the program?"
            frmConfirm.btnYes.Text = "Quit!"
            frmConfirm.btnCancel.Text = "Cancel"
        End If

        frmConfirm.ShowDialog()

        If frmConfirm.pstrAnswer = "yes" Then
            timMemory.Enabled = False
            Me.Close()
        ElseIf frmConfirm.pstrAnswer = "reset" Then
            btnLive_Click(sender, e)
            Exit Sub
        End If
    End Sub

    Private Sub pnlRecord_Paint(sender As Object, e As PaintEventArgs) Handles pnlRecord.Paint

    End Sub

    ''' <summary>
    ''' Only sets pbolRecordingComplete, and no other work happens inside this event.
    ''' </summary>
    Private Sub VideoGrabber_OnRecordingCompleted(ByVal sender As System.Object, ByVal e As VidGrab.TOnRecordingCompletedEventArgs) Handles VideoGrabber.OnRecordingCompleted
        ' reset に戻せないけどなぜかstatusが次にする⇒解決2017.4.7
        pbolRecordingComplete = True   ' flag add 13.10.08
    End Sub

    Private Sub lblTitle_DoubleClick(sender As Object, e As EventArgs) Handles lblTitle.DoubleClick
        ' Works only in VC_PLAYING and after OK. The two Try blocks are separate, so a failure
        ' while closing still lets reopening with gstrVideoFileName go ahead. Errors from either
        ' step are only logged.
        If pintStatus <> VC_PLAYING Then
            Exit Sub    '再生中以外は抜ける
        End If
        Dim dr As DialogResult = MessageBox.Show("プレーヤをもう一度オープンしますか？", "", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
        If dr = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Try
            VideoGrabber.StopPlayer()
            VideoGrabber.ClosePlayer()
        Catch ex As Exception
            WriteAppLog("【エラー】プレーヤーの再オープン処理でエラーです(1)。")
        End Try

        Try
            VideoGrabber.PlayerFileName = gstrVideoFileName
            VideoGrabber.OpenPlayer()
            WriteAppLog("【例外】プレーヤーの再オープン処理が実行されました。")
        Catch ex As Exception
            WriteAppLog("【エラー】プレーヤーの再オープン処理でエラーです(2)。")
        End Try

    End Sub

    '8月4日記載
    Private Sub VideoGrabber_OnRecordingStarted(ByVal sender As System.Object, e As TOnFileNotificationEventArgs) _
    Handles VideoGrabber.OnRecordingStarted
        ' Recording has begun, so timRecStart is stopped and any earlier error text is cleared.
        Debug.WriteLine("on Recording Start       " + Now.ToString("HH:mm:ss.fff"))
        timRecStart.Enabled = False

        lblVideoRecError.Text = ""
    End Sub

    Private Function Elapse2Sec(ByVal strTime As String) As String
        Dim lngH, lngM, lngS, lngF As Long

        ' Expects a fixed layout: hours in characters 0-1, minutes in 3-4, seconds in 6-7 and a
        ' single tenths digit at 9. Separators are not checked. For example "01:02:03.4" gives
        ' 3723.4. Val turns non-numeric text into 0, and a string shorter than 10 characters makes
        ' Substring throw.
        lngH = CLng(Val(strTime.Substring(0, 2)))
        lngM = CLng(Val(strTime.Substring(3, 2)))
        lngS = CLng(Val(strTime.Substring(6, 2)))
        lngF = CLng(Val(strTime.Substring(9, 1)))

        Return (lngH * 3600 + lngM * 60 + lngS).ToString + "." + lngF.ToString
    End Function

    Private Sub timSockOut_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timSockOut.Tick
        ' gintSockOutDoneCt is the last slot sent. It is advanced before each send and wraps from
        ' SOCK_MAX_BUF to 1, so slots 1..SOCK_MAX_BUF are used. For example, with SOCK_MAX_BUF
        ' 100, done at 99 and write at 2, slots 100, 1 and 2 are sent. Each send can block during
        ' its completion wait.
        If gintSockOutWriteCt = gintSockOutDoneCt Then
            Exit Sub
        End If

        While gintSockOutWriteCt <> gintSockOutDoneCt
            gintSockOutDoneCt += 1
            If gintSockOutDoneCt > SOCK_MAX_BUF Then
                gintSockOutDoneCt = 1
            End If
            SendSockdata(gstrSockOut(gintSockOutDoneCt))
        End While
    End Sub

    ' 8月4日記載 再生と録画の同期処理の作り直し考慮
    Private Sub VideoGrabber_OnRecordingReadyToStart(sender As Object, e As EventArgs) _
    Handles VideoGrabber.OnRecordingReadyToStart
        pintVideoRecRetryCt = 0
        ' The device is ready, so the recording error label is hidden.
        lblVideoRecError.Visible = False
        timRecStart.Enabled = False
        ' VC_STANDBY_RECORDING enables the start/stop control. The retry count and the start timer
        ' are cleared because the device is now ready.
        pintStatus = VC_STANDBY_RECORDING
        btnStartStop.Visible = True
        btnStartStop.Enabled = True
        btnInitialVideo.Visible = False
    End Sub

    Private Sub btnDeviceInitial_Click(sender As Object, e As EventArgs) Handles btnDeviceInitial.Click
        ' ResetProc runs first to close the player and reset the state. Start/stop and live stay
        ' hidden until OnRecordingReadyToStart shows start/stop again.
        ResetProc()
        btnStartStop.Visible = False
        btnLive.Visible = False

        ' StartRecording is called with HoldRecording set. The ready state arrives later through
        ' OnRecordingReadyToStart.
        InitialVideo(VideoGrabber, "RECORDER")
        VideoGrabber.HoldRecording = True
        VideoGrabber.StartRecording()

    End Sub

    Private Sub VideoPlayer_Click(sender As Object, e As EventArgs) Handles VideoPlayer.Click

    End Sub

#End Region

End Class
