Option Strict Off
Option Explicit On

' frmMain: start, connection to RS (primary ComnetSocket, backup ComnetSocket2), the receive and
' send rings of modWinsock, setup and the element rows.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Delegate Sub DispNetworkStatusInvoker(ByVal strWhich As String, ByVal strStatus As String, ByVal col As Color)

    Public pbolForceToResetProc As Boolean = False
    ' Seconds (timCheckAlive ticks) without a Time line before the link is dropped and reopened.
    Private Const ALIVE_MAX As Integer = 10

    ' frmSaver (shared with VC) reads the titles under these names.
    Public ReadOnly Property pstrCategoryTitle As String
        Get
            Return gstrCategoryTitle
        End Get
    End Property
    Public ReadOnly Property pstrSegmentTitle As String
        Get
            Return gstrSegmentTitle
        End Get
    End Property

#Region "Load / Shown"
    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim wstrDoText As String
        ' gstrDOName decides the role: only the exact value "DO" gives the primary caption and
        ' hides lblBackup, and any other name gets the backup caption.
        If gstrDOName = "DO" Then
            wstrDoText = "Primary DO"
            lblBackup.Visible = False
        Else
            wstrDoText = "Backup DO"
        End If
        Me.Text = "Figure Extreme EX2 - Data Operator (" & wstrDoText & ")  Version " & My.Application.Info.Version.ToString
        ' The caption is stored here, straight after it is built, so pstrMyCaptionBase holds it as
        ' set at load.
        pstrMyCaptionBase = Me.Text
        ' The comparison is exact and case-sensitive, so a setting of "Yes" or " yes" leaves the
        ' Quit button hidden.
        btnQuit.Visible = (gstrUsingQuit = "yes")

        ' The order of the controls sets the index, so lblStatus(n) is lblStatusn for n from 0 to
        ' 12.
        lblStatus = New Label() {lblStatus0, lblStatus1, lblStatus2, lblStatus3, lblStatus4, lblStatus5, lblStatus6,
                                 lblStatus7, lblStatus8, lblStatus9, lblStatus10, lblStatus11, lblStatus12}

        ' The rows are built first, because ResetProc and DispSelectedElement work on lblElmNo and
        ' the other row arrays and expect every row from 1 to MAX_ELEMENT to exist.
        CreateElementRows()

        ' These references must be set before ShowElementsForm, which picks one of frmS, frmP,
        ' frmD or frmDP and hides the others.
        frmS = frmMainSingle
        frmP = frmMainPairs
        frmD = frmMainDance
        frmDP = frmMainPatternDance
        ShowElementsForm()

        '--video-----------------------------------
        gstrVideoStreamPath = gstrIpURL
        gintNoVideo = 0
        ' An InitialVideo result of -1 sets gintNoVideo to 1. Any other result leaves it at 0.
        If InitialVideo(VideoGrabber, False) = -1 Then
            gintNoVideo = 1
        End If

        '--socket----------------------------------
        timSockOut.Interval = 30
        ' At a 1000 ms tick, ALIVE_MAX counts in seconds.
        timCheckAlive.Interval = 1000
        ' The first connect attempt fires 500 ms after load. After a close, an error or a
        ' time-out, the Closed and Error handlers raise the interval to 1000 ms.
        timTcpConnect.Interval = 500
        timTcpConnect2.Interval = 500
        timTimer.Interval = 1000
        ' Both ring-draining timers run from load whether or not any link is up, so lines queued
        ' before a connection wait in the ring.
        timSockIn.Enabled = True
        timSockOut.Enabled = True
        ' With no address the connect timer is never enabled, so this link stays closed for the
        ' whole session.
        If IsNoAddress(gstrIP) Then
            DispNetworkStatus("Primary", "P-Network: none", Color.DimGray)
        Else
            timTcpConnect.Enabled = True
        End If
        If IsNoAddress(gstrIP2) Then
            DispNetworkStatus("Backup", "B-Network: none", Color.DimGray)
        Else
            timTcpConnect2.Enabled = True
        End If
        WriteAppLog("メイン画面を起動しました。")
    End Sub

    Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        RestoreFormPosition(Me)
        RestoreFormSize(Me)
    End Sub

    Private Function IsNoAddress(strIP As String) As Boolean
        If strIP Is Nothing Then Return True
        Select Case strIP.Trim.ToLower
            Case "", "none", "0.0.0.0"
                Return True
        End Select
        Return False
    End Function

    ' The 16 rows of executed elements (index 1 to MAX_ELEMENT) in pnlExElem, below lblRecStart.
    Private Sub CreateElementRows()
        ' ReDim to MAX_ELEMENT gives indexes 0 to MAX_ELEMENT. Only 1 to MAX_ELEMENT are filled,
        ' so index 0 stays Nothing and every loop over the rows must start at 1.
        ReDim lblElmNo(MAX_ELEMENT)
        ReDim lblElmName(MAX_ELEMENT)
        ReDim lblElmNv(MAX_ELEMENT)
        ReDim lblElmInfo(MAX_ELEMENT)
        ReDim lblElm2nd(MAX_ELEMENT)
        ' All labels share this one Font object.
        Dim fnt As New Font("Verdana", 12.0!, FontStyle.Bold)
        For i As Integer = 1 To MAX_ELEMENT
            ' Rows are 32 px apart and 30 px high, leaving a 2 px gap. Row 1 sits at y=18, row 2
            ' at 50 and row 16 at 498.
            Dim y As Integer = 18 + (i - 1) * 32
            ' The columns sit 2 px apart: the number spans 4 to 40, the name 42 to 278, NV 280 to
            ' 310, info 312 to 344 and the second column starts at 346.
            lblElmNo(i) = NewRowLabel(i.ToString("00"), 4, y, 36, Color.Navy, Color.White, fnt)
            lblElmName(i) = NewRowLabel("", 42, y, 236, Color.White, Color.Black, fnt)
            lblElmNv(i) = NewRowLabel("NV", 280, y, 30, Color.Black, Color.Yellow, fnt)
            lblElmNv(i).Visible = False
            lblElmInfo(i) = NewRowLabel("", 312, y, 32, Color.DimGray, Color.White, fnt)
            ' This label takes the panel's own back colour, so it cannot be seen until ResetProc
            ' or other code gives it text or a colour.
            lblElm2nd(i) = NewRowLabel("", 346, y, 30, pnlExElem.BackColor, Color.Black, fnt)
            ' The Tag holds the row index that lblElm_Click reads back. Only the number and name
            ' labels get a Tag and a click handler.
            lblElmNo(i).Tag = i
            lblElmName(i).Tag = i
            AddHandler lblElmNo(i).Click, AddressOf lblElm_Click
            AddHandler lblElmName(i).Click, AddressOf lblElm_Click
        Next
        DispSelectedElement()
    End Sub

    Private Function NewRowLabel(strText As String, x As Integer, y As Integer, w As Integer, back As Color, fore As Color, fnt As Font) As Label
        Dim lbl As New Label
        lbl.Text = strText
        lbl.Location = New Point(x, y)
        lbl.Size = New Size(w, 30)
        lbl.BackColor = back
        lbl.ForeColor = fore
        lbl.Font = fnt
        lbl.BorderStyle = BorderStyle.FixedSingle
        lbl.TextAlign = ContentAlignment.MiddleCenter
        ' The label is added to pnlExElem, so its Location is relative to that panel and not to
        ' the form.
        pnlExElem.Controls.Add(lbl)
        Return lbl
    End Function

    ' A click on a row's number or name selects that row.
    Private Sub lblElm_Click(sender As Object, e As EventArgs)
        ' With Option Strict Off, sender.Tag is read through late binding, and CInt turns the
        ' boxed row index back into an Integer.
        SetElementPositionProc(CInt(sender.Tag))
    End Sub

    ' Hosts the element-input form of the category in pnlElements, filling it (the form's GcResize
    ' scales its buttons): M/L singles, P pairs, D dance (segments 1 and 2 are the pattern dance).
    ' Any other category keeps the singles form.
    Private Sub ShowElementsForm()
        Dim frm As Form
        Select Case gstrCategory
            Case "P"
                frm = frmP
            Case "D"
                ' Only segment codes 1 and 2 of category D pick frmDP. Every other segment code of
                ' D picks frmD.
                If gintSegmentCode = 1 Or gintSegmentCode = 2 Then
                    frm = frmDP
                Else
                    frm = frmD
                End If
            Case Else
                frm = frmS
        End Select
        ' Every form other than the chosen one is hidden, so only one input form shows in the
        ' panel at a time.
        For Each f As Form In New Form() {frmS, frmP, frmD, frmDP}
            If f IsNot frm AndAlso f.Visible Then f.Hide()
        Next
        ' A form is embedded only once. A form must stop being top-level before it can be added to
        ' a control collection, so TopLevel is cleared before Controls.Add.
        If frm.Parent IsNot pnlElements Then
            frm.TopLevel = False
            frm.FormBorderStyle = FormBorderStyle.None
            frm.Dock = DockStyle.Fill
            pnlElements.Controls.Add(frm)
        End If
        frm.Show()
        frm.BringToFront()
        ' InitialDanceMain runs every time frmD is shown, including on each new setup, not only
        ' the first time it is embedded.
        If frm Is frmD Then
            frmMainDance.InitialDanceMain()
        End If
    End Sub
#End Region

#Region "Setup"
    ' Called by ToDoSetups0: the window takes the category's input form and opens for input.
    Public Sub FormInitial()
        ShowElementsForm()
        ' The fall-in panel is shown only for category D and hidden for every other category.
        pnlFallInElement.Visible = (gstrCategory = "D")
        pnlPcBase1.Enabled = True
    End Sub

    ' Back to an empty sheet for the next skater.
    Public Sub ResetProc()
        ' The current skip flag is saved and later restored, not set to False, so a caller that
        ' already had it set keeps it set.
        Dim wbolSkip As Boolean = pbolTextboxEventSkip
        For i As Integer = 1 To MAX_ELEMENT
            lblElmName(i).Text = ""
            lblElmInfo(i).Text = ""
            lblElm2nd(i).Text = ""
            lblElm2nd(i).BackColor = pnlExElem.BackColor
            lblElmNv(i).Visible = False
            lblElmNo(i).BackColor = Color.Navy
            SetInfoStatus(i, INFO_NONE, False)
        Next
        ' The loop starts at 1, so gintDedMarks(0) is not cleared.
        For i As Integer = 1 To gintDedMarks.Length - 1
            gintDedMarks(i) = 0
        Next
        lblFallCount.Text = "0"
        ' This removes the saved element rows from the ini file, so a restart after a reset finds
        ' no elements to reload.
        FXIniFileDeleteSection("Elements")

        ' While the flag is True, handlers that check pbolTextboxEventSkip can ignore this
        ' programmatic clearing of txtElement.
        pbolTextboxEventSkip = True
        txtElement.Text = ""
        pbolTextboxEventSkip = wbolSkip

        ' The selection returns to row 1 before DispSelectedElement redraws the highlight.
        pintSelElements = 1
        DispSelectedElement()
        pint2ndStartNum = -1
        lbl2ndHalf.BackColor = Color.Gray
        lbl2ndHalf.ForeColor = Color.White
        pbolSkating = True
        pbolAuthorized = False
        timTimer.Enabled = False
        pintKindOfTimer = 0
        lblATimer.Text = "00:00"
        lblJTimer.Text = "00:00"
        btnCtrlAuthorized.Text = "AUTHORIZED"
        WriteAppLog("----- リセットが実行されました。-----")
    End Sub
#End Region

#Region "Socket"
    Private Sub timTcpConnect_Tick(sender As Object, e As EventArgs) Handles timTcpConnect.Tick
        ' Each connect timer is one-shot: it disables itself, so Connect is called once each time
        ' the timer is enabled. The Closed and Error handlers and the alive check enable it again.
        timTcpConnect.Enabled = False
        If IsNoAddress(gstrIP) Then Exit Sub
        ComnetSocket.RemoteIP = gstrIP
        ' Val reads the leading number of the text, so "5000" gives 5000, "5000x" gives 5000 and a
        ' non-numeric value gives 0. Both links use the same gstrPort.
        ComnetSocket.RemotePort = CInt(Val(gstrPort))
        ComnetSocket.Connect()
    End Sub

    Private Sub timTcpConnect2_Tick(sender As Object, e As EventArgs) Handles timTcpConnect2.Tick
        timTcpConnect2.Enabled = False
        If IsNoAddress(gstrIP2) Then Exit Sub
        ComnetSocket2.RemoteIP = gstrIP2
        ComnetSocket2.RemotePort = CInt(Val(gstrPort))
        ComnetSocket2.Connect()
    End Sub

    Private Sub ComnetSocket_Closed(sender As Object, disc_state As Integer) Handles ComnetSocket.Closed
        pbolConnect = False
        ' pbolConnect is cleared before the quit check, so it is False even during shutdown, when
        ' no reconnect is scheduled.
        If pbolQuit Then Exit Sub
        timCheckAlive.Enabled = False
        DispNetworkStatus("Primary", "P-Network: Closed.", Color.Red)
        WriteSocketLog("CLOSE", "ソケットクローズです。")
        timTcpConnect.Interval = 1000
        timTcpConnect.Enabled = True
    End Sub

    Private Sub ComnetSocket_Connected(sender As Object) Handles ComnetSocket.Connected
        timTcpConnect.Enabled = False
        pbolConnect = True
        ' Any partial line left over from the previous connection is discarded, so it is not
        ' joined to the new stream.
        pstrRecvRemain = ""
        DispNetworkStatus("Primary", "P-Network: Connected.", Color.Blue)
        WriteSocketLog("CONNECTED", "サーバに接続しました。")
        ' The alive count starts from zero on every connect, giving the new link the full
        ' ALIVE_MAX seconds.
        pintAliveCount = 0
        timCheckAlive.Enabled = True
    End Sub

    Private Sub ComnetSocket_Connecting(sender As Object) Handles ComnetSocket.Connecting
        DispNetworkStatus("Primary", "P-Network: Connecting...", Color.Green)
    End Sub

    Private Sub ComnetSocket_Error(sender As Object, err_msg As String) Handles ComnetSocket.Error
        If pbolQuit Then Exit Sub
        DispNetworkStatus("Primary", "P-Network: Error.", Color.Red)
        WriteSocketLog("ERROR", "ソケットエラーです。" & err_msg)
        ' After an error the socket is closed and a new attempt is scheduled 1000 ms later.
        ComnetSocket.Close()
        timTcpConnect.Interval = 1000
        timTcpConnect.Enabled = True
    End Sub

    ' Each link keeps its own decoder, so a character split across two arrivals is completed by the next one.
    Private ReadOnly pdecRecv As System.Text.Decoder = System.Text.Encoding.UTF8.GetDecoder()
    Private ReadOnly pdecRecv2 As System.Text.Decoder = System.Text.Encoding.UTF8.GetDecoder()

    Private Sub ComnetSocket_DataArrival(sender As Object, recv_data() As Byte, recv_bytes As Integer) Handles ComnetSocket.DataArrival
        ' GetCharCount takes account of bytes the decoder still holds without consuming them, and
        ' GetChars then consumes them. For a 3-byte UTF-8 character split 2+1 across arrivals, the
        ' first call yields a zero-length array (bound -1) and the second yields that one
        ' character.
        Dim chrRecv(pdecRecv.GetCharCount(recv_data, 0, recv_bytes) - 1) As Char
        pdecRecv.GetChars(recv_data, 0, recv_bytes, chrRecv, 0)
        ' The text kept from the last arrival goes in front, so a line split across arrivals is
        ' rebuilt whole before SplitReceived splits it.
        pstrRecvRemain = SplitReceived(pstrRecvRemain & New String(chrRecv), 1)
    End Sub

    Private Sub ComnetSocket_SendComplete(sender As Object, send_bytes As Integer) Handles ComnetSocket.SendComplete
        ' SendSockData clears this flag before each send, and this handler sets it again when the
        ' socket reports completion.
        pbolSocketSendComplete = True
    End Sub

    Private Sub ComnetSocket2_Closed(sender As Object, disc_state As Integer) Handles ComnetSocket2.Closed
        pbolConnect2 = False
        If pbolQuit Then Exit Sub
        timCheckAlive2.Enabled = False
        DispNetworkStatus("Backup", "B-Network: Closed.", Color.Red)
        WriteSocketLog2("CLOSE", "ソケットクローズ2です。")
        timTcpConnect2.Interval = 1000
        timTcpConnect2.Enabled = True
    End Sub

    Private Sub ComnetSocket2_Connected(sender As Object) Handles ComnetSocket2.Connected
        timTcpConnect2.Enabled = False
        pbolConnect2 = True
        pstrRecvRemain2 = ""
        DispNetworkStatus("Backup", "B-Network: Connected.", Color.Blue)
        WriteSocketLog2("CONNECTED", "サーバに接続しました。")
        pintAliveCount2 = 0
        timCheckAlive2.Enabled = True
    End Sub

    Private Sub ComnetSocket2_Connecting(sender As Object) Handles ComnetSocket2.Connecting
        DispNetworkStatus("Backup", "B-Network: Connecting...", Color.Green)
    End Sub

    Private Sub ComnetSocket2_Error(sender As Object, err_msg As String) Handles ComnetSocket2.Error
        If pbolQuit Then Exit Sub
        DispNetworkStatus("Backup", "B-Network: Error.", Color.Red)
        WriteSocketLog2("ERROR", "ソケットエラーです。" & err_msg)
        ComnetSocket2.Close()
        timTcpConnect2.Interval = 1000
        timTcpConnect2.Enabled = True
    End Sub

    Private Sub ComnetSocket2_DataArrival(sender As Object, recv_data() As Byte, recv_bytes As Integer) Handles ComnetSocket2.DataArrival
        Dim chrRecv(pdecRecv2.GetCharCount(recv_data, 0, recv_bytes) - 1) As Char
        pdecRecv2.GetChars(recv_data, 0, recv_bytes, chrRecv, 0)
        ' This follows the same steps as the primary link, using its own decoder, remainder and
        ' ring.
        pstrRecvRemain2 = SplitReceived(pstrRecvRemain2 & New String(chrRecv), 2)
    End Sub

    Private Sub ComnetSocket2_SendComplete(sender As Object, send_bytes As Integer) Handles ComnetSocket2.SendComplete
        pbolSocketSendComplete2 = True
    End Sub

    ' Lines end CRLF: each piece between LFs that ends with CR is a whole line for the receive ring
    ' of its link; a last piece without CR is returned, to be joined to the next arrival.
    Private Function SplitReceived(strData As String, intLink As Integer) As String
        ' Splitting "A" & vbCrLf & "B" & vbCrLf & "C" on LF gives "A"&vbCr, "B"&vbCr and "C". A
        ' and B are delivered, and "C" is returned to wait for its CR.
        Dim strLines() As String = Split(strData, vbLf)
        Dim strRemain As String = ""
        For i As Integer = 0 To strLines.Length - 1
            ' An empty piece comes after a final LF, or between two LFs in a row, and is skipped.
            If strLines(i) = "" Then Continue For
            If strLines(i).EndsWith(vbCr) Then
                ' TrimEnd removes every trailing CR, so "A" followed by two CRs is delivered as
                ' "A".
                Dim strLine As String = strLines(i).TrimEnd(ChrW(13))
                If intLink = 1 Then
                    WriteSocketLog("RECV", strLine)
                    SockInBuffer(strLine)
                Else
                    WriteSocketLog2("RECV", strLine)
                    SockInBuffer2(strLine)
                End If
            Else
                strRemain = strLines(i)
            End If
        Next
        Return strRemain
    End Function

    ' Drains the receive rings: the primary link's lines go to AnalizeData; on the backup link
    ' this DO answers the handshake and counts Time as its keep-alive.
    Private Sub timSockIn_Tick(sender As Object, e As EventArgs) Handles timSockIn.Tick
        ' The done index is advanced and wrapped first, then read, so it always names the last
        ' slot handled. After SOCK_MAX_BUF it wraps to 1, so slot 0 is never used. The loop stops
        ' when it reaches gintSockInReadCt.
        While gintSockInDoneCt <> gintSockInReadCt
            gintSockInDoneCt += 1
            If gintSockInDoneCt > SOCK_MAX_BUF Then gintSockInDoneCt = 1
            AnalizeData(gstrSockIn(gintSockInDoneCt))
        End While
        While gintSockInDoneCt2 <> gintSockInReadCt2
            gintSockInDoneCt2 += 1
            If gintSockInDoneCt2 > SOCK_MAX_BUF Then gintSockInDoneCt2 = 1
            ' The command is the text before the first colon, lowercased. "Time:12:00" gives
            ' "time", "Who are you?" matches the handshake, and a line with no colon is compared
            ' whole.
            Dim strCmd As String = Split(gstrSockIn2(gintSockInDoneCt2), ":")(0).ToLower
            If strCmd = "who are you?" Then
                SendSockDataOnConnect2(If(gstrDOName = "DO", "I am DO", "I am DOs"))
            ElseIf strCmd = "time" Then
                ' Only "time" resets the backup counter. Other lines on this link are read and
                ' dropped.
                pintAliveCount2 = 0
            End If
        End While
    End Sub

    ' Drains the send ring written by SockOutBufferWrite.
    Private Sub timSockOut_Tick(sender As Object, e As EventArgs) Handles timSockOut.Tick
        ' The send ring wraps the same way, from SOCK_MAX_BUF to 1, and is drained every 30 ms.
        While gintSockOutWriteCt <> gintSockOutDoneCt
            gintSockOutDoneCt += 1
            If gintSockOutDoneCt > SOCK_MAX_BUF Then gintSockOutDoneCt = 1
            SendSockData(gstrSockOut(gintSockOutDoneCt))
        End While
    End Sub

    Private Sub timCheckAlive_Tick(sender As Object, e As EventArgs) Handles timCheckAlive.Tick
        ' The count is compared after it is incremented. With ALIVE_MAX at 10, the link is closed
        ' on the 11th tick without a reset, about 11 seconds after the last one.
        pintAliveCount += 1
        If pintAliveCount > ALIVE_MAX Then
            pintAliveCount = 0
            timCheckAlive.Enabled = False
            WriteSocketLog("ALIVE", "応答がないため再接続します。")
            ComnetSocket.Close()
            ' The reconnect uses whatever interval timTcpConnect last had: 500 ms if no close or
            ' error has yet raised it, otherwise 1000 ms.
            timTcpConnect.Enabled = True
        End If
    End Sub

    Private Sub timCheckAlive2_Tick(sender As Object, e As EventArgs) Handles timCheckAlive2.Tick
        pintAliveCount2 += 1
        If pintAliveCount2 > ALIVE_MAX Then
            pintAliveCount2 = 0
            timCheckAlive2.Enabled = False
            WriteSocketLog2("ALIVE", "応答がないため再接続します。")
            ComnetSocket2.Close()
            timTcpConnect2.Enabled = True
        End If
    End Sub

    Private Sub timMem_Tick(sender As Object, e As EventArgs) Handles timMem.Tick
        WriteMemoryLog()
    End Sub

    ' One line to every connected link (CR/LF removed, CRLF added, UTF-8).
    Private Sub SendSockData(ByVal strSendData As String)
        ' Embedded CR and LF characters are removed so the payload stays one line. "A" & vbCrLf &
        ' "B" is sent as "AB" plus CRLF.
        strSendData = Replace(Replace(strSendData, vbCr, ""), vbLf, "")
        Dim byteSend As Byte() = System.Text.Encoding.UTF8.GetBytes(strSendData & vbCrLf)
        ' The same byte array goes to each link whose State is 2, and to neither if both fail that
        ' test.
        If ComnetSocket.State = 2 Then
            ' The completion flag is cleared before SendData, so the SendComplete handler can set
            ' it afterwards.
            pbolSocketSendComplete = False
            WriteSocketLog("SEND", strSendData)
            ComnetSocket.SendData(byteSend)
        End If
        If ComnetSocket2.State = 2 Then
            pbolSocketSendComplete2 = False
            WriteSocketLog2("SEND", strSendData)
            ComnetSocket2.SendData(byteSend)
        End If
    End Sub

    ' The answer to "who are you?" on the primary link.
    Private Sub SendSockDataOnConnect(ByVal strSendData As String)
        ' This sends only on the primary link and does not touch pbolSocketSendComplete.
        If ComnetSocket.State <> 2 Then Exit Sub
        WriteSocketLog("SEND", strSendData)
        ComnetSocket.SendData(System.Text.Encoding.UTF8.GetBytes(Replace(Replace(strSendData, vbCr, ""), vbLf, "") & vbCrLf))
    End Sub

    Private Sub SendSockDataOnConnect2(ByVal strSendData As String)
        If ComnetSocket2.State <> 2 Then Exit Sub
        WriteSocketLog2("SEND", strSendData)
        ComnetSocket2.SendData(System.Text.Encoding.UTF8.GetBytes(Replace(Replace(strSendData, vbCr, ""), vbLf, "") & vbCrLf))
    End Sub

    ' A command as this DO sends it: the backup DO (DOs) sends the -S form.
    Private Function DoCmd(strCommand As String) As String
        ' The primary returns the command unchanged. Any other DO name appends "-S", so "START"
        ' becomes "START-S".
        If gstrDOName = "DO" Then Return strCommand
        Return strCommand & "-S"
    End Function
#End Region

End Class
