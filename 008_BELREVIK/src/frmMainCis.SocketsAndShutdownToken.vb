' Carries line-based text over two TCP links, a primary and a backup, and also holds a helper that
' enables the shutdown privilege and two routines that show parsed command fields on labels.
' Incoming bytes are decoded per socket and joined with any leftover partial text. The text is
' then split on LF, and each CR-terminated line is logged and handed to SockInBuffer or
' SockInBuffer2; timSockIn later drains those ring buffers into AnalizeData or AnalizeData2.
' Outgoing text takes the reverse path: timSockOut drains gstrSockOut and gstrSockOut2 into
' SendSockData and SendSockData2, which serialize sends through the pbolSockDoing flags and wait
' for the SendComplete events. Connection events switch the reconnect and alive-check timers, and
' pbolQuit stops the Closed and Error handlers from restarting anything while the program exits.
Imports System
Imports System.Runtime.InteropServices
Imports System.Net.Sockets
Imports System.Threading

Partial Public Class frmMainCis
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds exactly one privilege entry inline, so PrivilegeCount must stay 1. Pack:=1 puts the
    ''' 64-bit Luid right after the count with no padding, giving the count, LUID and attributes
    ''' layout that AdjustTokenPrivileges reads.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure TOKEN_PRIVILEGES
        Public PrivilegeCount As Integer
        Public Luid As Long
        Public Attributes As Integer
    End Structure

    ''' <summary>
    ''' Flag values for a Windows exit request; they combine with Or, for example EWX_SHUTDOWN Or
    ''' EWX_FORCE gives 5.
    ''' </summary>
    Public Enum ExitWindows As Integer
        EWX_LOGOFF = 0
        EWX_SHUTDOWN = 1
        EWX_REBOOT = 2
        EWX_POWEROFF = 8
        EWX_RESTARTAPPS = 64
        EWX_FORCE = 4
        EWX_FORCEIFHUNG = 16
    End Enum

    ''' <summary>
    ''' Enables SeShutdownPrivilege on the current process token, which Windows requires before a
    ''' process may shut down or restart the machine. On a platform other than Win32NT nothing is
    ''' done.
    ''' </summary>
    Public Shared Sub AdjustToken()
        Dim lngToken As IntPtr
        Dim lngProcess As IntPtr
        Dim mTokenPriv As TOKEN_PRIVILEGES

        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            lngProcess = GetCurrentProcess()
            ' &H20 Or &H8 requests adjust-privileges and query access to the token, enough to
            ' change one privilege.
            Call OpenProcessToken(lngProcess, &H20 Or &H8, lngToken)
            ' Resets the structure so every field starts at zero before the single entry is filled
            ' in.
            mTokenPriv = Nothing
            mTokenPriv.Attributes = &H2 '/** SE_PRIVILEGE_ENABLED */
            mTokenPriv.PrivilegeCount = 1

            ' The LUID is written straight into the structure field, so the entry is complete
            ' before it is passed on.
            Call LookupPrivilegeValue(Nothing, "SeShutdownPrivilege", mTokenPriv.Luid)
            ' False means only the listed privilege is changed; the zero length and null pointers
            ' mean the previous state is not returned.
            Call AdjustTokenPrivileges(lngToken, False, mTokenPriv, 0, IntPtr.Zero, IntPtr.Zero)
            ' Only the token handle is closed; the value from GetCurrentProcess is a pseudo-handle
            ' and needs no closing.
            Call CloseHandle(lngToken)
        End If
    End Sub

    ''' <summary>
    ''' Reads strcmd as groups of four fields after index 0. Field 0 and field 1 of each group go on
    ''' one line of lblSpecial, field 3 goes on the matching line of lblpoint, and field 2 is not
    ''' shown.
    ''' </summary>
    Private Sub setTeamRank(ByVal strcmd() As String)
        Dim i As Integer
        Dim j As Integer
        Dim intCmdCount As Integer
        intCmdCount = 4

        lblpoint.Visible = True
        lblSpecial.Text = ""
        lblpoint.Text = ""

        ' Gives the last group index. For 9 elements, (9 - 1) / 4 = 2, so j = 1 and groups start
        ' at indexes 1 and 5.
        j = CInt((strcmd.Length - 1) / 4) - 1
        For i = 0 To j
            lblSpecial.Text &= strcmd(1 + i * intCmdCount + 0) & "  "
            lblSpecial.Text &= strcmd(1 + i * intCmdCount + 1)
            lblSpecial.Text &= vbCrLf

            lblpoint.Text &= strcmd(1 + i * intCmdCount + 3)
            lblpoint.Text &= vbCrLf
        Next
    End Sub
    ' Each socket keeps its own decoder so a character split across reads is completed by the next read.
    Private ReadOnly pdecRecv As System.Text.Decoder = System.Text.Encoding.GetEncoding("UTF-8").GetDecoder()
    Private ReadOnly pdecRecv2 As System.Text.Decoder = System.Text.Encoding.GetEncoding("UTF-8").GetDecoder()
    ''' <summary>
    ''' Same parameters as the DispNetworkStatus calls below: link name, colour and status text.
    ''' </summary>
    Private Delegate Sub DispNetworkStatusInvoker(ByVal strWhich As String, ByVal col As Color, ByVal strStatus As String)
    ''' <summary>
    ''' strcmd(1) selects the lblElmExec entry and strcmd(2) is the text shown in it.
    ''' </summary>
    Private Sub SetLiftTimeOver(ByVal strcmd() As String)
        Dim strTime As String
        Dim intNo As Integer

        strTime = strcmd(2)
        ' CInt throws if the field is not numeric, and the result must be a valid lblElmExec
        ' index.
        intNo = CInt(strcmd(1))
        lblElmExec(intNo).Text = strTime

        ' InStr returns the position of ">", so any occurrence sets INFO_LIFT_TIMEOVER for that
        ' entry and its absence clears it.
        If InStr(1, strTime, ">", vbBinaryCompare) Then
            Call SetInfoStatus(intNo, INFO_LIFT_TIMEOVER, True)
        Else
            Call SetInfoStatus(intNo, INFO_LIFT_TIMEOVER, False)
        End If

        ' Runs after the flag update so the refresh sees the new INFO_LIFT_TIMEOVER state.
        Call SetInfo(intNo)
    End Sub

    'Communication related
    Private Sub ComnetSocket_Closed(ByVal sender As Object, ByVal disc_state As Integer) Handles ComnetSocket.Closed
        ' While quitting, the reconnect timer is not restarted.
        If pbolQuit = True Then Exit Sub

        Call DispNetworkStatus("Primary", Color.Black, "P-Network: Closed.")
        ' Restarts reconnect attempts; the alive check stops because there is no link to watch.
        timTcpConnect.Enabled = True
        timCheckAlive.Enabled = False

        gLogger.WriteSocketLog("Socket1, EVENT, Closed", gclsInitRS.IdentificationCode)
    End Sub
    Private Sub ComnetSocket_Connecting(ByVal sender As Object) Handles ComnetSocket.Connecting
        Call DispNetworkStatus("Primary", Color.Green, "P-Network: Connecting...")
        gLogger.WriteSocketLog("Socket1, EVENT, Connecting", gclsInitRS.IdentificationCode)
    End Sub
    Private Sub ComnetSocket_Connected(ByVal sender As Object) Handles ComnetSocket.Connected

        ' Stops reconnect attempts, then sets pbolConnect, which SendSockData requires before it
        ' sends anything.
        timTcpConnect.Enabled = False
        Call DispNetworkStatus("Primary", Color.Blue, "P-Network: Connected.")
        pbolConnect = True
        timCheckAlive.Enabled = True

        gLogger.WriteSocketLog("Socket1, EVENT, Connected", gclsInitRS.IdentificationCode)
    End Sub
    ''' <summary>
    ''' Reassembles the stream into lines: decoded text is added to pstrRecvRemain and is only split
    ''' once the whole buffer ends with LF.
    ''' </summary>
    Private Sub ComnetSocket_DataArrival(ByVal sender As Object, ByVal recv_data() As Byte, ByVal recv_bytes As Integer) Handles ComnetSocket.DataArrival
        Dim strRecv As String
        Dim strTmp As String

        ' GetCharCount includes any bytes held from the previous read, so the array is sized
        ' exactly; a count of 0 gives an empty array.
        Dim chrRecv(pdecRecv.GetCharCount(recv_data, 0, recv_data.Length) - 1) As Char
        ' Incomplete trailing bytes stay in the decoder for the next read instead of becoming
        ' replacement characters.
        pdecRecv.GetChars(recv_data, 0, recv_data.Length, chrRecv, 0)
        strRecv = New String(chrRecv)

        strTmp = pstrRecvRemain & strRecv
        ' Given pending "A\r\nB" and then "C\r\n", the buffer becomes "A\r\nBC\r\n" and splits
        ' into "A\r", "BC\r" and "". Until a read ends in LF, everything is kept.
        If strTmp.EndsWith(vbLf, StringComparison.Ordinal) Then
            ' A complete batch counts as a sign of life, so the alive counter restarts from zero.
            pintAliveCount = 0

            pstrRecvRemain = ""
            Dim i As Integer
            Dim strs() As String = Split(strTmp, vbLf)
            For i = 0 To strs.Length - 1
                If strs(i) <> "" Then
                    ' A line without a trailing CR is neither logged nor queued.
                    If strs(i).Substring(strs(i).Length - 1) = vbCr Then
                        gLogger.WriteSocketLog("Socket1, RECV, " & Replace(strs(i), vbCr, ""), gclsInitRS.IdentificationCode)
                        ' The line is queued with its CR still attached.
                        SockInBuffer(strs(i))
                    End If
                Else
                    'sometimes the last string will be "".
                    'e.g. data1. data2. data3. "".
                End If
            Next
        Else
            pstrRecvRemain = strTmp
        End If
    End Sub
    Private Sub ComnetSocket_Error(ByVal sender As Object, ByVal err_msg As String) Handles ComnetSocket.Error
        ' Lets pending window messages run before the quit flag is checked.
        System.Windows.Forms.Application.DoEvents()
        If pbolQuit = True Then Exit Sub

        Call DispNetworkStatus("Primary", Color.Red, "P-Network: Error.")
        ' Closes the socket so the reconnect timer starts again from a closed state.
        ComnetSocket.Close()
        timTcpConnect.Enabled = True
        timCheckAlive.Enabled = False

        gLogger.WriteSocketLog("Socket1, EVENT, Error, " & err_msg, gclsInitRS.IdentificationCode)
    End Sub
    Private Sub ComnetSocket_StateChanged(ByVal sender As Object) Handles ComnetSocket.StateChanged
        gLogger.WriteSocketLog("Socket1, EVENT, StateChanged", gclsInitRS.IdentificationCode)
        If pbolQuit = True Then Exit Sub
    End Sub
    ''' <summary>
    ''' Sends one line and blocks until SendComplete arrives or the wait budget runs out. Calls are
    ''' serialized through pbolSockDoing.
    ''' </summary>
    Public Sub SendSockData(ByVal strSendData As String)
        Dim bytWk() As Byte
        Dim i As Integer
        If pbolConnect = False Then
            Exit Sub
        End If
        ' Waits up to 1001 × 10 ms, about 10 s, for an earlier send to finish, then goes ahead
        ' anyway.
        For i = 0 To 1000
            If pbolSockDoing = True And pbolConnect = True Then
                System.Threading.Thread.Sleep(10)
            Else
                Exit For
            End If
        Next i

        pbolSockDoing = True
        pbolSockSendComplete = False

        ' Embedded CR and LF are removed so each message becomes exactly one CR LF line, which the
        ' receiving side splits on.
        strSendData = Replace(strSendData, vbCr, "")
        strSendData = Replace(strSendData, vbLf, "")
        strSendData &= vbCr & vbLf

        gLogger.WriteSocketLog("Socket1, SEND, " & strSendData, gclsInitRS.IdentificationCode)

        bytWk = System.Text.Encoding.GetEncoding("UTF-8").GetBytes(strSendData)
        ' Checked again because the link can drop while the code waits above.
        If pbolConnect = False Then
            Exit Sub
        End If
        Try
            'Call connected socket to transmit the data
            ComnetSocket.SendData(bytWk)
            Threading.Thread.Sleep(50)     'You need delay on here.
        Catch ex As Exception
            gLogger.WriteWarnLog("An exception occurring when Socket1 Data (" & strSendData & ") is sent. " & vbCrLf &
                                 Replace(ex.Message, vbCr, "") & vbCrLf &
                                 String.Join(vbCrLf, ex.StackTrace),
                                 gclsInitRS.IdentificationCode)
        End Try

        ' i carries on from the first loop, so both waits share one budget. If the first loop ran
        ' to the end, i is 1001, this body runs once, and the loop ends.
        Do
            If pbolSockSendComplete = False And pbolConnect = True Then
                System.Threading.Thread.Sleep(10)
            Else
                Exit Do
            End If
            i += 1
        Loop While i <= 1000

        ' Releases the send slot for the next caller.
        pbolSockDoing = False

    End Sub
    ''' <summary>
    ''' Ends the completion wait in SendSockData.
    ''' </summary>
    Private Sub ComnetSoket_SendComplete(ByVal sender As Object, ByVal send_bytes As Integer) Handles ComnetSocket.SendComplete
        gLogger.WriteSocketLog("Socket1, EVENT, SendComplete", gclsInitRS.IdentificationCode)
        pbolSockSendComplete = True
    End Sub

    ''' <summary>
    ''' Backup link, handled like the primary one but with its own flags, timers and status prefix.
    ''' </summary>
    Private Sub ComnetSocket2_Closed(ByVal sender As Object, ByVal disc_state As Integer) Handles ComnetSocket2.Closed
        If pbolQuit = True Then Exit Sub

        Call DispNetworkStatus("Backup", Color.Black, "B-Network: Closed.")
        timTcpConnect2.Enabled = True
        timCheckAlive2.Enabled = False

        gLogger.WriteSocketLog("Socket2, EVENT, Closed", gclsInitRS.IdentificationCode)
    End Sub
    Private Sub ComnetSocket2_Connecting(ByVal sender As Object) Handles ComnetSocket2.Connecting
        Call DispNetworkStatus("Backup", Color.Green, "B-Network: Connecting...")
        gLogger.WriteSocketLog("Socket2, EVENT, Connecting", gclsInitRS.IdentificationCode)
    End Sub
    Private Sub ComnetSocket2_Connected(ByVal sender As Object) Handles ComnetSocket2.Connected
        timTcpConnect2.Enabled = False
        Call DispNetworkStatus("Backup", Color.Blue, "B-Network: Connected.")
        pbolConnect2 = True
        timCheckAlive2.Enabled = True

        gLogger.WriteSocketLog("Socket2, EVENT, Connected", gclsInitRS.IdentificationCode)
    End Sub
    ''' <summary>
    ''' Same line reassembly as the primary link, using pdecRecv2 and pstrRecvRemain2 so partial
    ''' data from the two links never mixes.
    ''' </summary>
    Private Sub ComnetSocket2_DataArrival(ByVal sender As Object, ByVal recv_data() As Byte, ByVal recv_bytes As Integer) Handles ComnetSocket2.DataArrival

        Dim i As Integer
        Dim strs() As String
        Dim strRecv As String
        Dim strTmp As String

        Dim chrRecv(pdecRecv2.GetCharCount(recv_data, 0, recv_data.Length) - 1) As Char
        pdecRecv2.GetChars(recv_data, 0, recv_data.Length, chrRecv, 0)
        strRecv = New String(chrRecv)

        strTmp = pstrRecvRemain2 & strRecv
        If strTmp.EndsWith(vbLf, StringComparison.Ordinal) Then
            pintAliveCount2 = 0

            pstrRecvRemain2 = ""
            strs = Split(strTmp, vbLf)
            For i = 0 To strs.Length - 1
                If strs(i) <> "" Then
                    If strs(i).Substring(strs(i).Length - 1) = vbCr Then
                        gLogger.WriteSocketLog("Socket2, RECV, " & Replace(strs(i), vbCr, ""), gclsInitRS.IdentificationCode)

                        SockInBuffer2(strs(i))
                    End If
                Else
                    'sometimes the last string will be "".
                    'e.g. data1. data2. data3. "".
                End If
            Next
        Else
            pstrRecvRemain2 = strTmp
        End If
    End Sub
    ''' <summary>
    ''' Same recovery as the primary Error handler, applied to the backup socket and its timers.
    ''' </summary>
    Private Sub ComnetSocket2_Error(ByVal sender As Object, ByVal err_msg As String) Handles ComnetSocket2.Error
        System.Windows.Forms.Application.DoEvents()

        If pbolQuit = True Then Exit Sub

        Call DispNetworkStatus("Backup", Color.Red, "B-Network: Error.")
        ComnetSocket2.Close()
        timTcpConnect2.Enabled = True
        timCheckAlive2.Enabled = False

        gLogger.WriteSocketLog("Socket2, EVENT, Error, " & err_msg, gclsInitRS.IdentificationCode)
    End Sub
    Private Sub ComnetSocket2_StateChanged(ByVal sender As Object) Handles ComnetSocket2.StateChanged
        gLogger.WriteSocketLog("Socket2, EVENT, StateChanged", gclsInitRS.IdentificationCode)
        If pbolQuit = True Then Exit Sub
    End Sub
    ''' <summary>
    ''' Same send procedure as SendSockData, for the backup link and its own flags.
    ''' </summary>
    Public Sub SendSockData2(ByVal strSendData As String)
        Dim bytWk() As Byte
        Dim i As Integer
        If pbolConnect2 = False Then
            Exit Sub
        End If
        For i = 0 To 1000
            If pbolSockDoing2 = True And pbolConnect2 = True Then
                System.Threading.Thread.Sleep(10)
            Else
                Exit For
            End If
        Next i

        pbolSockDoing2 = True
        pbolSockSendComplete2 = False

        strSendData = Replace(strSendData, vbCr, "")
        strSendData = Replace(strSendData, vbLf, "")
        strSendData &= vbCr & vbLf

        gLogger.WriteSocketLog("Socket2, SEND, " & strSendData, gclsInitRS.IdentificationCode)

        bytWk = System.Text.Encoding.GetEncoding("UTF-8").GetBytes(strSendData)
        If pbolConnect2 = False Then
            Exit Sub
        End If
        Try
            'Call connected socket to transmit the data
            ComnetSocket2.SendData(bytWk)
            Threading.Thread.Sleep(50)     'You need delay on here.
        Catch ex As Exception
            gLogger.WriteWarnLog("An exception occurring when Socket2 Data (" & strSendData & ") is sent. " & vbCrLf &
                                 Replace(ex.Message, vbCr, "") & vbCrLf &
                                 String.Join(vbCrLf, ex.StackTrace), gclsInitRS.IdentificationCode)
        End Try

        Do
            If pbolSockSendComplete2 = False And pbolConnect2 = True Then
                System.Threading.Thread.Sleep(10)
            Else
                Exit Do
            End If
            i += 1
        Loop While i <= 1000

        pbolSockDoing2 = False
    End Sub
    Private Sub ComnetSoket2_SendComplete(ByVal sender As Object, ByVal send_bytes As Integer) Handles ComnetSocket2.SendComplete
        gLogger.WriteSocketLog("Socket2, EVENT, SendComplete", gclsInitRS.IdentificationCode)
        ' Ends the completion wait in SendSockData2.
        pbolSockSendComplete2 = True
    End Sub

    ''' <summary>
    ''' Drains both inbound ring buffers. Slots run from 1 to SOCK_MAX_BUF, equal read and done
    ''' counters mean the buffer is empty, and the done counter points at the last slot processed.
    ''' </summary>
    Private Sub timSockIn_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timSockIn.Tick

        Dim strSockRecv As String
        strSockRecv = ""

        If gintSockInReadCt <> gintSockInDoneCt Then
            Do
                ' Advances before reading and wraps past SOCK_MAX_BUF back to 1. For example, with
                ' SOCK_MAX_BUF 100 and the done counter at 100, the next slot read is 1.
                gintSockInDoneCt = gintSockInDoneCt + 1
                If gintSockInDoneCt > SOCK_MAX_BUF Then
                    gintSockInDoneCt = 1
                End If
                ' Each message gets its own exception handling, so a message that fails to parse
                ' is logged and the rest are still processed.
                Try
                    strSockRecv = gstrSockIn(gintSockInDoneCt)
                    AnalizeData(strSockRecv)
                Catch ex As Exception
                    gLogger.WriteWarnLog("An exception occurring when Socket1 Data (" & strSockRecv & ") is analized. " & vbCrLf &
                                         Replace(ex.Message, vbCr, "") & vbCrLf &
                                         String.Join(vbCrLf, ex.StackTrace),
                                         gclsInitRS.IdentificationCode)
                End Try

            Loop While gintSockInReadCt <> gintSockInDoneCt
        End If


        If gintSockInReadCt2 <> gintSockInDoneCt2 Then
            Do
                gintSockInDoneCt2 = gintSockInDoneCt2 + 1
                If gintSockInDoneCt2 > SOCK_MAX_BUF Then
                    gintSockInDoneCt2 = 1
                End If

                Try
                    strSockRecv = gstrSockIn2(gintSockInDoneCt2)
                    ' When pbolChangeBackupToMain is set, backup data is handled by the primary
                    ' analyzer.
                    If pbolChangeBackupToMain = True Then
                        AnalizeData(strSockRecv)
                    Else
                        AnalizeData2(strSockRecv)
                    End If
                Catch ex As Exception
                    gLogger.WriteWarnLog("An exception occurring when Socket2 Data (" & strSockRecv & ") is analized. " & vbCrLf &
                                         Replace(ex.Message, vbCr, "") & vbCrLf &
                                         String.Join(vbCrLf, ex.StackTrace),
                                         gclsInitRS.IdentificationCode)
                End Try
            Loop While gintSockInReadCt2 <> gintSockInDoneCt2
        End If

    End Sub

    ''' <summary>
    ''' Drains both outbound ring buffers with the same counter and wrap rules. Each send waits
    ''' synchronously, so one tick can last several seconds while a link is slow.
    ''' </summary>
    Private Sub timSockOut_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timSockOut.Tick
        Dim strSendBuff As String
        If gintSockOutWriteCt <> gintSockOutDoneCt Then
            Do While gintSockOutWriteCt <> gintSockOutDoneCt
                gintSockOutDoneCt = gintSockOutDoneCt + 1
                If gintSockOutDoneCt > SOCK_MAX_BUF Then
                    gintSockOutDoneCt = 1
                End If
                strSendBuff = gstrSockOut(gintSockOutDoneCt)

                ' Send exceptions are caught inside SendSockData, so the loop carries on to the
                ' next message.
                Call SendSockData(strSendBuff)
            Loop
        End If

        If gintSockOutWriteCt2 <> gintSockOutDoneCt2 Then
            Do While gintSockOutWriteCt2 <> gintSockOutDoneCt2
                gintSockOutDoneCt2 = gintSockOutDoneCt2 + 1
                If gintSockOutDoneCt2 > SOCK_MAX_BUF Then
                    gintSockOutDoneCt2 = 1
                End If
                strSendBuff = gstrSockOut2(gintSockOutDoneCt2)

                Call SendSockData2(strSendBuff)
            Loop
        End If
    End Sub


End Class
