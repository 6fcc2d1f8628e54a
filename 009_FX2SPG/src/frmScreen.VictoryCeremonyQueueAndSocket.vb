Imports System.IO
Imports System.Text

Partial Public Class frmScreen
    Inherits System.Windows.Forms.Form


#Region " Display Data "

    ''' <summary>
    ''' Builds the victory-ceremony screen from one colon-separated message. Field 1 is the
    ''' category, the last field is a rank code that picks one of up to three entries, and the
    ''' fields between form four-field entries. Only the chosen entry's country (as a flag or as
    ''' text) and its first ';' part are drawn, below the main, category and rank titles.
    ''' </summary>
    Private Sub DispVictoryCeremony(ByVal g As Graphics, ByVal strData As String, ByVal strTitle As String)
        Dim bolOwnGraphics As Boolean
        '
        '   Victory Ceremony
        '
        pstrPrevDisplay = "DispMedallist"
        Dim i, x, y, w, h As Integer
        Dim strItem() As String
        Dim infont As Font
        Dim infontsize As Integer
        Dim infontcolor As Color
        Dim totalrank As Integer
        Dim nos As Integer
        Dim RankCode As Integer
        Dim Clearance As Integer
        ' Slots 1 to 10 are filled from the message, so at most ten entries fit; slot 0 is never
        ' written by the loop below.
        Dim Rank(10) As Integer
        Dim Position(10) As String
        Dim Country(10) As String
        Dim Competitor(10) As String
        Dim buff() As String
        Dim flagFile As String
        Dim FileFlags As String
        Dim RankIndex As Integer

        '   Main title
        Dim MainTitle As String = IniReadStr("VictoryCeremony", "MainTitle")
        Dim Line3 As String = ""
        ' Only indexes 1 to 3 are used; they match rank codes 411 to 413.
        Dim RankTitle(4) As String
        RankTitle(1) = IniReadStr("VictoryCeremony", "Rank_Title1")
        RankTitle(2) = IniReadStr("VictoryCeremony", "Rank_Title2")
        RankTitle(3) = IniReadStr("VictoryCeremony", "Rank_Title3")
        Dim DispClub As String = LCase(IniReadStr("List", "DispClub"))
        ' The zoom is a percentage scaled by the screen factor. For example, a zoom of 50 with a
        ' factor of 1.0 gives 50, so flags are drawn at half size.
        Dim FlagSize As Integer = CInt(Val(IniReadStr("VictoryCeremony", "FlagNation_FlagImageZoom")) * gdblScreenForceFactor)

        '   Screen Clear
        With PicScreen
            ' When PicScreen already has an image, it is replaced with a blank bitmap of the
            ' control's size. The Graphics passed in is disposed and a new one is made on the new
            ' bitmap, so the caller's g must not be drawn with afterwards.
            If .Image IsNot Nothing Then
                .Image.Dispose()
                .Image = Nothing
                .Image = New Bitmap(.Width, .Height)
                Try
                    g.Dispose()
                    g = Graphics.FromImage(PicScreen.Image)
                    ' Marks the Graphics as created here, so it is disposed at the end of this
                    ' method.
                    bolOwnGraphics = True
                Catch ex As Exception
                End Try
                .BackColor = Color.FromName(IniReadStr("Basic", "BackColor"))
            End If
        End With

        '   Background image
        Dim BackBmp As Bitmap
        Try
            ' Unless the main graphic setting is "none", the sub graphic file is drawn one pixel
            ' up and left. A load or draw failure leaves only the back colour.
            If gstrMainGraphic.Trim <> "none" Then
                BackBmp = New Bitmap(gstrSubGraphic)
                g.DrawImage(BackBmp, -1, -1)
                BackBmp.Dispose()
            End If
        Catch ex As Exception
        End Try

        Clearance = CInt(Val(IniReadStr("List", "Clearance")))
        strItem = Split(strData, ":")
        ' Val reads the leading number of the last field, so text that does not start with a
        ' number gives 0, which matches no rank code.
        RankCode = CInt(Val(strItem(strItem.Length - 1)))

        '   Font Setting
        GetPosition(IniReadStr("VictoryCeremony", "MainTitle_Position"), x, y)
        GetSize(IniReadStr("VictoryCeremony", "MainTitle_Size"), w, h)
        infontsize = CInt(Val(IniReadStr("VictoryCeremony", "MainTitle_FontSize")) * gdblScreenForceFactor)
        infontcolor = Color.FromName(IniReadStr("VictoryCeremony", "MainTitle_ForeColor"))
        ' Each text block repeats this pattern: position, width, font size times the screen
        ' factor, and a colour name from the INI file. "E" selects FontAlfa and any other language
        ' selects FontKanji.
        If gstrLang = "E" Then
            infont = New Font(FontAlfa, infontsize)
        Else
            infont = New Font(FontKanji, infontsize)
        End If
        PrintTextCho(g, MainTitle, infont, infontcolor, x, y, w)
        infont.Dispose()

        '   imageComposition Title
        GetPosition(IniReadStr("VictoryCeremony", "Category_Position"), x, y)
        GetSize(IniReadStr("VictoryCeremony", "Category_Size"), w, h)
        infontsize = CInt(Val(IniReadStr("VictoryCeremony", "Category_FontSize")) * gdblScreenForceFactor)
        infontcolor = Color.FromName(IniReadStr("VictoryCeremony", "Category_ForeColor"))
        If gstrLang = "E" Then
            infont = New Font(FontAlfa, infontsize)
        Else
            infont = New Font(FontKanji, infontsize)
        End If
        ' Field 1 of the message is the category title.
        PrintTextCho(g, strItem(1), infont, infontcolor, x, y, w)
        infont.Dispose()

        '   Rank title
        Select Case RankCode
            ' The codes 411, 412 and 413 set both the rank title and which entry is drawn. Any
            ' other code leaves the rank title empty.
            Case 411
                Line3 = RankTitle(1)
                RankIndex = 1
            Case 412
                Line3 = RankTitle(2)
                RankIndex = 2
            Case 413
                Line3 = RankTitle(3)
                RankIndex = 3
        End Select
        GetPosition(IniReadStr("VictoryCeremony", "Rank_Position"), x, y)
        GetSize(IniReadStr("VictoryCeremony", "Rank_Size"), w, h)
        infontsize = CInt(Val(IniReadStr("VictoryCeremony", "Rank_FontSize")) * gdblScreenForceFactor)
        infontcolor = Color.FromName(IniReadStr("VictoryCeremony", "Rank_ForeColor"))
        If gstrLang = "E" Then
            infont = New Font(FontAlfa, infontsize)
        Else
            infont = New Font(FontKanji, infontsize)
        End If
        PrintTextCho(g, Line3, infont, infontcolor, x, y, w)
        infont.Dispose()

        ' The header, the category and the trailing rank code take three fields, and each entry
        ' takes four. For example, 11 fields give (11 - 3) / 4 = 2 entries.
        totalrank = (strItem.Length - 3) / 4
        For i = 1 To totalrank
            ' Entry i starts at field nos, and fields nos+1 to nos+3 are read. For i = 1, fields
            ' 3, 4 and 5 are read; for i = 2, fields 7, 8 and 9. Field nos itself is not read.
            nos = (i - 1) * 4 + 2
            Rank(i) = CInt(Val(strItem(nos + 1)))
            ' The middle field holds two parts joined by ';'. The first part goes to Position and
            ' the second to Country.
            buff = Split(strItem(nos + 2), ";")
            Position(i) = buff(0)
            Country(i) = buff(1)
            Competitor(i) = strItem(nos + 3)
        Next

        '   Country Name / Flag Image Control
        GetPosition(IniReadStr("VictoryCeremony", "FlagNation_Position"), x, y)
        GetSize(IniReadStr("VictoryCeremony", "FlagNation_Size"), w, h)
        infontsize = CInt(Val(IniReadStr("VictoryCeremony", "FlagNation_FontSize")) * gdblScreenForceFactor)
        infontcolor = Color.FromName(IniReadStr("VictoryCeremony", "FlagNation_ForeColor"))
        If gstrLang = "E" Then
            infont = New Font(FontAlfa, infontsize)
        Else
            infont = New Font(FontKanji, infontsize)
        End If
        ' With national flags on, an image file named after the country is drawn. With flags off,
        ' the country text is drawn in the same place.
        If gstrUsingNationalFlag = "yes" Then

            '   Check Flag File
            FileFlags = Country(RankIndex).ToLower & "." & pstrFlagsExtension
            ' The file name is "lf_" plus the lower-case country plus the flag extension. For
            ' example, "JPN" with "png" gives "lf_jpn.png" in the flags folder.
            flagFile = gstrFlagsFolder & "/lf_" & FileFlags
            ' The name is used only when it has no invalid file-name characters and the file
            ' exists. Otherwise nothing is drawn for the country.
            If FileFlags.IndexOfAny(Path.GetInvalidFileNameChars()) < 0 AndAlso File.Exists(flagFile) Then
                Try
                    Dim FlagBmp = New System.Drawing.Bitmap(flagFile)

                    ' Both sides are scaled by FlagSize percent. For example, a 200 x 120 flag at
                    ' 50 is drawn at 100 x 60 from the configured position.
                    g.DrawImage(FlagBmp, x, y, CInt(FlagBmp.Width * (FlagSize / 100.0F)), CInt(FlagBmp.Height * (FlagSize / 100.0F)))

                    FlagBmp.Dispose()
                Catch ex As Exception
                End Try
            End If
        Else
            PrintTextCho(g, Country(RankIndex), infont, infontcolor, x, y, w)
        End If
        infont.Dispose()

        '   Competitor
        GetPosition(IniReadStr("VictoryCeremony", "Competitor_Position"), x, y)
        GetSize(IniReadStr("VictoryCeremony", "Competitor_Size"), w, h)
        infontsize = CInt(Val(IniReadStr("VictoryCeremony", "Competitor_FontSize")) * gdblScreenForceFactor)
        infontcolor = Color.FromName(IniReadStr("VictoryCeremony", "Competitor_ForeColor"))
        If gstrLang = "E" Then
            infont = New Font(FontAlfa, infontsize)
        Else
            infont = New Font(FontKanji, infontsize)
        End If
        ' The competitor area shows the first ';' part of the chosen entry's middle field.
        PrintTextCho(g, Position(RankIndex), infont, infontcolor, x, y, w)
        infont.Dispose()

        ' Only the Graphics created in this method is disposed. A g that was passed in and never
        ' replaced is left to the caller.
        If bolOwnGraphics Then g.Dispose()
    End Sub
#End Region

    Private Sub btnQuit_Click(sender As Object, e As EventArgs) Handles btnQuit.Click

        ' This flag is set first, so timer ticks and the Closed handler that run during shutdown
        ' return early instead of redrawing or reconnecting.
        gbolScreenClose = True

        ' The reconnect timer is stopped before the socket is closed, so the close cannot schedule
        ' another connect.
        timTcpConnect.Enabled = False
        ComnetSocket.Close()

        Dim frm As frmStart = frmStart
        frm.lblStatus.Text = "Network: Unconnected"
        frm.lblStatus.BackColor = Color.LightGray

        ' Waits half a second before the form is disposed.
        System.Threading.Thread.Sleep(500)

        Me.Dispose()

    End Sub

    Private Sub PicScreen_Click(sender As Object, e As EventArgs) Handles PicScreen.Click

    End Sub

    ''' <summary>
    ''' Cursor.Hide and Cursor.Show keep a display count, so each enter must be matched by a leave
    ''' to keep the cursor visible elsewhere.
    ''' </summary>
    Private Sub PicScreen_MouseEnter(sender As Object, e As EventArgs) Handles PicScreen.MouseEnter
        '
        '   Mouse Cursor Hide
        '
        Cursor.Hide()
    End Sub

    Private Sub PicScreen_MouseLeave(sender As Object, e As EventArgs) Handles PicScreen.MouseLeave
        '
        '   Mouse Cursor Show
        '
        Cursor.Show()
    End Sub

    Private Sub PicTimer_MouseEnter(sender As Object, e As EventArgs) Handles PicTimer.MouseEnter
        '
        '   Mouse Cursor Hide
        '
        Cursor.Hide()
    End Sub

    Private Sub PicTimer_MouseLeave(sender As Object, e As EventArgs) Handles PicTimer.MouseLeave
        '
        '   Mouse Cursor Show
        '
        Cursor.Show()
    End Sub

    Private Sub timAliveCheck_Tick(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Calls from another thread are marshalled onto the UI thread through Invoke. The text and
    ''' colour are only stored in globals here, and no control is updated.
    ''' </summary>
    Sub DispNetworkStatus(strStatus As String, col As Color)
        If Me.InvokeRequired Then
            Dim dlg As New DispNetworkStatusInvoker(AddressOf DispNetworkStatus)
            Me.Invoke(dlg, New Object() {strStatus, col})
        Else
            gcolStatusColor = col
            gstrStatusText = strStatus
        End If
    End Sub

    ''' <summary>
    ''' Drains the event queue in one tick. EventCue and EventData form a ring of slots 1 to 200,
    ''' and the queue is empty when the read count equals the write count.
    ''' </summary>
    Private Sub timUpdate_Tick(sender As Object, e As EventArgs) Handles timUpdate.Tick


        If gbolScreenClose = True Then Exit Sub
        If EventWriteCt = EventReadCt Then Exit Sub

        Dim e_Completed As String = ""
        Dim gTimer As Graphics = Nothing
        ' Static, so the font is created once and shared by every later tick.
        Static ScreenFont As New Font("メイリオ", 30)

        If EventWriteCt <> EventReadCt Then
            Do

                If EventWriteCt = EventReadCt Then Exit Do
                '
                '   Screen Buff Clear
                '
                With PicTimer
                    ' The new bitmap is assigned before the old one is disposed, so PicTimer never
                    ' holds a disposed image. The previous timer Graphics is then replaced by one
                    ' on the new bitmap.
                    Dim oldImage As Image = .Image
                    .Image = New Bitmap(.Width, .Height)
                    If oldImage IsNot Nothing Then oldImage.Dispose()
                    If gTimer IsNot Nothing Then gTimer.Dispose()
                    gTimer = Graphics.FromImage(PicTimer.Image)
                End With
                With PicScreen
                    .Font = ScreenFont

                    ' The read count is advanced before the slot is read, so it names the event
                    ' being handled. For example, after slot 200 the next event is taken from slot
                    ' 1.
                    EventReadCt += 1
                    If EventReadCt > 200 Then EventReadCt = 1

                    ' In WTT team-ranking mode, every cue that checks the flag is consumed but
                    ' skipped through Continue Do, which also skips the monitor and capture steps
                    ' below. Only "teamrankdisplay" runs in that mode, and it runs only there.
                    Select Case EventCue(EventReadCt)

                        Case "systeminfo"
                            '   System Information
                            DispSystemInfo(g)

                        Case "infoclear"
                            '   Screen Clear
                            If gstrWttTeamRank = "yes" Then Continue Do
                            InfoClear(g)

                        Case "infocleargreen"
                            '   Screen Clear
                            InfoClearGreen(g)

                        Case "infoblack"
                            '   Screen Clear
                            InfoBlack(g)

                        Case "timer"
                            '   Timer
                            If gstrWttTeamRank = "yes" Then Continue Do
                            ' The timer is drawn on PicTimer's own Graphics; every other cue draws
                            ' on g.
                            DispTimer(gTimer, EventData(EventReadCt))

                        Case "infoofficial"
                            '   Officials
                            If gstrWttTeamRank = "yes" Then Continue Do
                            DispOfficial(g, EventData(EventReadCt))
                            ' A non-empty e_Completed makes the cue name the label passed to
                            ' CreateScreenCapture after drawing.
                            e_Completed = EventCue(EventReadCt)

                        Case "infotitle"
                            '   Title
                            If gstrWttTeamRank = "yes" Then Continue Do
                            DispTitle(g, EventData(EventReadCt))
                            e_Completed = EventCue(EventReadCt)

                        Case "infoskater"
                            '   Skater
                            If gstrWttTeamRank = "yes" Then Continue Do
                            DispSkater(g, EventData(EventReadCt))
                            e_Completed = EventCue(EventReadCt)

                        Case "infogroup"
                            '   Group
                            If gstrWttTeamRank = "yes" Then Continue Do
                            DispGroup(g, EventData(EventReadCt))
                            e_Completed = EventCue(EventReadCt)

                        Case "infoleading"
                            '   Leading
                            If gstrWttTeamRank = "yes" Then Continue Do
                            DispLeading(g, EventData(EventReadCt))
                            e_Completed = EventCue(EventReadCt)

                        Case "infocurrent"
                            '   Current
                            If gstrWttTeamRank = "yes" Then Continue Do
                            DispCurrent(g, EventData(EventReadCt))
                            e_Completed = EventCue(EventReadCt)

                        Case "infomedallists"
                            '   Results (medallists)
                            If gstrWttTeamRank = "yes" Then Continue Do
                            ' The medallist and victory-ceremony cues do not set e_Completed.
                            DispMedallist(g, EventData(EventReadCt), "")

                        Case "infovictoryceremony"
                            '   Victory Ceremony
                            If gstrWttTeamRank = "yes" Then Continue Do
                            DispVictoryCeremony(g, EventData(EventReadCt), "")

                        Case "inforank"
                            '   Results (normal)
                            If gstrWttTeamRank = "yes" Then Continue Do
                            DispResults(g, EventData(EventReadCt), "Results")
                            e_Completed = EventCue(EventReadCt)

                        Case "infoteamrank"
                            '   Results (team)
                            If gstrWttTeamRank = "yes" Then Continue Do
                            DispResultsJO(g, EventData(EventReadCt), "Team Results")
                            e_Completed = EventCue(EventReadCt)

                        Case "teamrank"

                        Case "teamrankdisplay"
                            If gstrWttTeamRank <> "yes" Then Continue Do
                            ' The ranking is drawn only when the team-ranking window is in Auto
                            ' mode, but the capture label is set in both modes.
                            If frmTeamRanking.optAuto.Checked = True Then DispTeamResults(g, EventData(EventReadCt))
                            e_Completed = EventCue(EventReadCt)

                    End Select

                    '
                    '   Monitor Screen Intercept
                    '
                    If frmStart.chkMonitor.Checked = True Then
                        ' Pending window messages, including repaints, are processed before the
                        ' screen is captured for the monitor window.
                        Application.DoEvents()
                        CaptureProc()
                        frmMonitor.DispMonitor()
                    End If
                    '
                    '   result listing file record
                    '
                    If e_Completed <> "" Then CreateScreenCapture(e_Completed)
                End With

            Loop
            ' Disposes the last timer Graphics, while the bitmap stays on PicTimer.
            If gTimer IsNot Nothing Then gTimer.Dispose()
        End If


    End Sub

    Private Sub timAlive_Tick(sender As Object, e As EventArgs) Handles timAlive.Tick


    End Sub

    Private Sub timAlive2_Tick(sender As Object, e As EventArgs) Handles timAlive2.Tick

        Static i As Integer = 0
        ' Each tick counts up. On the eleventh tick without a reset, the backup socket is closed,
        ' reconnection is handed to timTcpConnect2 and this check stops itself.
        ' ComnetSocket2_Connected resets the count and restarts it.
        pintAliveCount2 += 1
        If pintAliveCount2 > 10 Then
            pintAliveCount2 = 0
            ComnetSocket2.Close()
            timTcpConnect2.Enabled = True
            timAlive2.Enabled = False
        End If
    End Sub

    Private Sub timTcpConnect_Tick(sender As Object, e As EventArgs) Handles timTcpConnect.Tick

        If gbolScreenClose = True Then Exit Sub

        ' A connect is attempted only while not connected. The status label shows "Connecting" on
        ' every tick that gets past the close check.
        If pbolConnect = False Then Call ConnectServer()

        With frmStart
            .lblStatus.Text = "Network: Connecting....."
            .lblStatus.ForeColor = Color.White
            .lblStatus.BackColor = Color.Green
        End With

    End Sub


    Private Sub timTcpConnect2_Tick(sender As Object, e As EventArgs) Handles timTcpConnect2.Tick
        '
        '   Connect TCP
        '
        If gbolScreenClose = True Then Exit Sub

        If pbolConnect2 = False Then Call ConnectServer2()

        With frmStart
            .lblStatus2.Text = "Network: Connecting....."
            .lblStatus2.ForeColor = Color.White
            .lblStatus2.BackColor = Color.Green
        End With

    End Sub

    Private Function ConnectServer() As Boolean
        '
        '   Connect Timer Process
        '
        If gstrIP1 = "0.0.0.0" Then Return False
        ComnetSocket.RemoteIP = gstrIP1
        ComnetSocket.RemotePort = gstrCsPort
        ComnetSocket.Connect()
        Return True
    End Function

    Private Function ConnectServer2() As Boolean
        '
        '   Connect Timer Process
        '
        If gstrIP2 = "0.0.0.0" Then Return False
        ComnetSocket2.RemoteIP = gstrIP2
        ComnetSocket2.RemotePort = gstrCsPort
        ComnetSocket2.Connect()
        Return True
    End Function

    Private Sub SendSockData(strSendData As String)
        '
        '   Tcp Socket Send
        '
        If pbolConnect = False Then Exit Sub

        ' CRLF is appended only when the text has no CRLF anywhere.
        If InStr(strSendData, vbCrLf) = 0 Then strSendData = strSendData & vbCrLf
        '
        ' Figure out the binary representation of the range you wish to send
        '
        Dim buff() As Byte = System.Text.Encoding.GetEncoding("UTF-8").GetBytes(strSendData)
        Try
            ComnetSocket.SendData(buff)
            ' A 50 ms pause after each send spaces out consecutive messages, and send failures are
            ' ignored.
            System.Threading.Thread.Sleep(50)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub ComnetSocket_Closed(sender As Object, disc_state As Integer) Handles ComnetSocket.Closed
        '
        '   Socket Closed by Client
        '
        pbolConnect = False
        If gbolScreenClose = True Then Exit Sub

        frmStart.lblStatus.Text = "Network: Closed."
        frmStart.lblStatus.BackColor = Color.Black
        ' After a close, reconnection is retried every 1000 ms.
        timTcpConnect.Interval = 1000
        timTcpConnect.Enabled = True
    End Sub

    Private Sub ComnetSocket_Connected(sender As Object) Handles ComnetSocket.Connected
        pbolConnect = True

        timTcpConnect.Enabled = False
        With frmStart
            .lblStatus.Text = "Network: Connected."
            .lblStatus.ForeColor = Color.White
            .lblStatus.BackColor = Color.Blue
        End With

        ' The keep-alive count starts from zero for the new connection.
        pintAliveCount = 0
        timCheckAlive.Enabled = True
    End Sub

    Private Sub ComnetSocket_DataArrival1(sender As Object, recv_data() As Byte, recv_bytes As Integer) Handles ComnetSocket.DataArrival
        '
        '   Receive Timer Data
        '
        Dim bytesLenMain As Integer = bytesMain.Length
        ' After a message is handled, bytesMain is reset to a one-byte array, so a length below 2
        ' counts as empty and that placeholder byte is overwritten. For example, 5 new bytes then
        ' give indexes 0 to 4.
        If bytesLenMain < 2 Then bytesLenMain = 0
        ReDim Preserve bytesMain(bytesLenMain + recv_bytes - 1)

        For i As Integer = 0 To recv_bytes - 1
            bytesMain(bytesLenMain + i) = recv_data(i)
        Next

        ' 最後のバイトが改行コード(&H0A)であるかチェック:
        pintAliveCount = 0

        ' Bytes are gathered until a chunk ends in LF, and then the whole buffer is decoded at
        ' once. A multi-byte UTF-8 character split across reads is therefore decoded complete.
        If bytesMain(bytesMain.Length - 1) = &HA Then
            Dim str As String = System.Text.Encoding.GetEncoding("UTF-8").GetString(bytesMain)
            ' A piece left without CR by an earlier message is prefixed here.
            Dim strMsg As String = pstrRecvRemain & str
            Call WriteSocketLog(strMsg)
            Dim strData() As String = Split(strMsg, vbLf)

            '"受信データに改行が含まれている場合の処理
            For i As Integer = 0 To strData.Length - 1

                If strData(i) <> "" Then

                    ' Only a piece ending in CR is a complete message. For example, "score:1\r\n"
                    ' splits into "score:1\r" and "", so MainProc receives "score:1" and the empty
                    ' piece is skipped. A piece without CR is kept for the next arrival.
                    If strData(i).Substring(strData(i).Length - 1) = vbCr Then

                        '   main process
                        strData(i) = Replace(strData(i), vbCr, "")
                        Call MainProc(strData(i))
                        pstrRecvRemain = ""
                    Else
                        pstrRecvRemain = strData(i)
                    End If
                End If
            Next
            bytesMain = New Byte(0) {}
        End If
    End Sub

    Private Sub ComnetSocket_Error(sender As Object, err_msg As String) Handles ComnetSocket.Error

        Application.DoEvents()
        ' The retry interval is set even while quitting, but the status, close and retry steps
        ' below are skipped then.
        timTcpConnect.Interval = 1000
        '
        '   show connection status
        '
        If gbolScreenClose = True Then Exit Sub

        frmStart.lblStatus.Text = "Network: Error."
        frmStart.lblStatus.BackColor = Color.Red

        ' The socket is closed before the retry timer is enabled, so the next connect starts from
        ' a closed socket.
        ComnetSocket.Close()

        timTcpConnect.Enabled = True

    End Sub

    Private Sub ComnetSocket_SendComplete(sender As Object, send_bytes As Integer) Handles ComnetSocket.SendComplete

    End Sub

    Private Sub ComnetSocket2_Closed(sender As Object, disc_state As Integer) Handles ComnetSocket2.Closed
        '
        '   Socket Closed by Client
        '
        If gbolScreenClose = True Then Exit Sub

        ' Unlike the primary handler, this flag is cleared only when the screen is not closing.
        pbolConnect2 = False

        frmStart.lblStatus2.Text = "Network: Closed."
        frmStart.lblStatus2.BackColor = Color.Black
        timTcpConnect2.Enabled = True
    End Sub

    Private Sub ComnetSocket2_Connected(sender As Object) Handles ComnetSocket2.Connected
        timTcpConnect2.Enabled = False

        frmStart.lblStatus2.Text = "Network: Connected."
        frmStart.lblStatus2.BackColor = Color.Blue
        pbolConnect2 = True

        pintAliveCount2 = 0
        ' The backup link's keep-alive check in timAlive2 starts from zero.
        timAlive2.Enabled = True
    End Sub

    Private Sub ComnetSocket2_Connecting(sender As Object) Handles ComnetSocket2.Connecting

        frmStart.lblStatus2.Text = "Network: Connecting..."
        frmStart.lblStatus2.BackColor = Color.Green
    End Sub

End Class
