Imports System.Threading


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles one text message from the server. CR and LF are removed, and the text is split on
    ''' colons. Token 0 is the command, matched without regard to case, and the tokens after it are
    ''' its arguments. Commands that are not listed fall through to Case Else and do nothing.
    ''' </summary>
    Private Sub AnalizeData(ByVal strData As String)
        Dim intI As Integer, intNo As Integer
        Dim strTmp As String, strNo As String
        Dim strOut As String, strToken() As String, lngRes As Long
        Dim strCmd As String
        Dim strOpenFileName As String
        Dim strVCName As String
        Dim pr As System.Diagnostics.ProcessStartInfo
        Dim myA As System.Reflection.Assembly
        Dim myFVI As FileVersionInfo
        Dim strVer As String
        ' These Nothing arguments are passed to the click handlers below, so that a remote command
        ' runs the same code as a button press.
        Dim sender As Object = Nothing
        Dim e As System.EventArgs = Nothing

        strOpenFileName = ""

        strOut = Replace(strData, vbCr, "")
        strOut = Replace(strOut, vbLf, "")
        ' For example, "Elements:3:3A" plus CR LF becomes the tokens "Elements", "3" and "3A".
        ' Because colons split the arguments, no argument can contain one; the cut times in
        ' vctimeforvc carry ";" instead.
        strToken = Split(strOut, ":")

        ' The handshake is checked before the command Select. The reply names this instance from
        ' gstrVCName, and 300 ms later setups are requested. Exit Sub keeps the question from
        ' reaching the Select.
        If strToken(0).ToLower = "who are you?" Then
            If gstrVCName = "VC" Then
                SendSockDataOnConnect("I am VC")
            Else
                SendSockDataOnConnect("I am VCs")
            End If
            Application.DoEvents()
            Thread.Sleep(300)
            SendSockdata("VcRequestSetups")
            Exit Sub
        End If

        strCmd = strToken(0).ToLower
        Select Case strCmd
            Case "changevideoipfor"
                ' In VB, And binds tighter than Or, so this reads as (VC and VC) Or (VCs and VCs).
                ' Only the instance named in token 1 reacts.
                If gstrVCName.ToLower = "vc" And strToken(1).ToLower = "vc" _
                    Or gstrVCName.ToLower = "vcs" And strToken(1).ToLower = "vcs" Then
                    ' Whatever the grabber is doing is stopped before the URL changes. The cs_Down
                    ' state needs nothing stopped.
                    Select Case VideoGrabber.CurrentState
                        Case VidGrab.TCurrentState.cs_Preview
                            VideoGrabber.StopPreview()
                        Case VidGrab.TCurrentState.cs_Playback
                            VideoGrabber.StopPlayer()
                        Case VidGrab.TCurrentState.cs_Down
                        Case VidGrab.TCurrentState.cs_Recording
                            VideoGrabber.StopRecording()
                    End Select
                    gstrIpURL = "rtsp://" & strToken(2) & "/stream1"
                    ' Stop Before Change Video-IP
                    FXIniFileWrite("Settings", "IpStreamingURL", gstrIpURL)
                    ' A -1 result is not acted on, and the reset sequence below runs either way.
                    If InitialVideo(VideoGrabber, "RECORDER") = -1 Then
                    End If
                    ' Status passes through VC_RESET before the video is reset. Recording is then
                    ' paused, which leaves the recorder in standby.
                    pintStatus = VC_RESET
                    DispStatus()
                    ResetVideo()
                    VideoGrabber.PauseRecording()
                    pintStatus = VC_STANDBY_RECORDING
                    DispStatus()
                End If
            ' These two commands are accepted and do nothing.
            Case "changeipforprs"
            Case "changeipforbrs"

            Case "cancelsubtomain"
                pbolChangeSubToMain = False
                lblMainStatus.ForeColor = Color.White
                lblSubStatus.ForeColor = Color.Gray

            Case "time"
                pintAliveCount = 0

            Case "vcscreenquit"
                CloseMe()
            ' End stops the process at once without running CloseMe, unlike vcscreenquit.
            Case "vcsystemquit"
                End
            Case "vcreboot"
                ' AdjustToken runs before ExitWindowsEx, which on Windows needs the shutdown
                ' privilege enabled in the process token. Force closes applications without
                ' waiting for them.
                frmStart.AdjustToken()
                frmStart.ExitWindowsEx(frmStart.ExitWindows.Reboot Or frmStart.ExitWindows.Force, 0)
            Case "vcshutdown"
                frmStart.AdjustToken()
                frmStart.ExitWindowsEx(frmStart.ExitWindows.PowerOff Or frmStart.ExitWindows.Force, 0)

            Case "rs_turn_on"
                ' This request goes through the outgoing buffer rather than SendSockdata.
                SockOutBufferWrite("VcRequestSetups")

            ' The arguments used are 1 (file name, echoed back in the reply), 4 (category title),
            ' 5 (category code), 7 (segment title) and 9 (bonus flag). Tokens 2, 3, 6 and 8 are
            ' not read here.
            Case "tovcsetups0"
                strOpenFileName = strToken(1)
                If gstrVCName = "VC" Then
                    strVCName = "Primary VC"
                Else
                    strVCName = "Backup VC"
                End If
                Me.Text = "Figure Extreme EX2 - Video Cutter (" & strVCName & ")  Version " & My.Application.Info.Version.ToString
                pstrCategoryTitle = strToken(4)
                pstrCategoryCode = strToken(5)
                ' Insert for Segment the female don't jump as times of co-half jumps 2020.05.12
                For intI = 1 To MAX_ELEMENT
                    ' Category code "D" prepares red "F" labels, and any other code prepares
                    ' orange arrows. Every label starts hidden until later messages show it.
                    If pstrCategoryCode = "D" Then
                        lblHalfs(intI).Visible = False
                        lblHalfs(intI).BackColor = Color.Red
                        lblHalfs(intI).Text = "F"
                    Else
                        lblHalfs(intI).Visible = False
                        lblHalfs(intI).BackColor = Color.FromArgb(255, 128, 0)
                        lblHalfs(intI).Text = "↓"
                    End If
                Next
                ' Insert End
                pstrSegmentTitle = strToken(7)
                ' The header combines these titles with the name from the last Competitor message,
                ' so both messages rebuild it whichever arrives first.
                lblHeader.Text = pstrCategoryTitle & "  " & pstrSegmentTitle & "     " & pstrCompetitorName

                gstrCategoryTitle = strToken(4)
                gstrSegmentTitle = strToken(7)

                ' Only the exact value "1" turns the second-half bonus on.
                If strToken(9) = "1" Then
                    pbol2ndHalfBonus = True
                    lblHalf00.Visible = True
                Else
                    pbol2ndHalfBonus = False
                    lblHalf00.Visible = False
                End If
                SendSockdata("VcCompletedInitialized:" & strOpenFileName & ":" & gstrVCName & ":" & Application.ProductVersion)

            Case "competitor"
                ' In English, token 4 comes before token 3. For example, tokens 12, x, A, B and an
                ' empty token 5 give "12.  B   A". Token 6 is read only in the other language,
                ' paired after token 4.
                If gstrLang = "English" Then
                    pstrCompetitorName = strToken(1) & ".  "
                    If strToken(5).Trim = "" Then
                        pstrCompetitorName &= strToken(4) & "   " & strToken(3)
                    Else
                        pstrCompetitorName &= strToken(4) & "   " & strToken(3) & " / " & strToken(5)
                    End If
                Else
                    pstrCompetitorName = strToken(1) & ".  "
                    If strToken(5).Trim = "" Then
                        pstrCompetitorName &= strToken(3) & "   " & strToken(4)
                    Else
                        pstrCompetitorName &= strToken(3) & " / " & strToken(5) & "   " & strToken(4) & " / " & strToken(6)
                    End If
                End If
                lblHeader.Text = pstrCategoryTitle & "  " & pstrSegmentTitle & "     " & pstrCompetitorName
            Case "panelnamedata"
                ' Only the names are blanked. Slots 15, 16 and 22 to 25 are then filled from
                ' tokens 1 to 12 in name/nation pairs.
                For intI = 1 To 25
                    pstrPanelNameData(intI) = ""
                Next intI
                pstrPanelNameData(15) = strToken(1)
                pstrPanelNationData(15) = strToken(2)
                pstrPanelNameData(16) = strToken(3)
                pstrPanelNationData(16) = strToken(4)
                pstrPanelNameData(22) = strToken(5)
                pstrPanelNationData(22) = strToken(6)
                pstrPanelNameData(23) = strToken(7)
                pstrPanelNationData(23) = strToken(8)
                pstrPanelNameData(24) = strToken(9)
                pstrPanelNationData(24) = strToken(10)
                pstrPanelNameData(25) = strToken(11)
                pstrPanelNationData(25) = strToken(12)

                ' Token 13 is the judge count, and judge pairs start at token 14. For example,
                ' judge 3 reads tokens 18 and 19.
                pintPanelMaxJudge = Val(strToken(13))
                For intI = 1 To pintPanelMaxJudge
                    pstrPanelNameData(intI) = strToken((intI - 1) * 2 + 14)
                    pstrPanelNationData(intI) = strToken((intI - 1) * 2 + 15)
                Next intI

                ' 20181121 At once save use data below after received at panel.
                If frmSaver.Visible Then
                    frmSaver.DispPanelData()
                End If

            Case "saver"
                ' Only "1" shows the saver, and any other value hides it.
                If strToken(1) = "1" Then
                    frmSaver.BringToFront()
                    frmSaver.Show()
                Else
                    frmSaver.Hide()
                End If

            Case "frrstoallcover"
                If strToken(1).ToLower = "off" Then
                    ' Setting the default form instance to Nothing disposes it, and the next
                    ' reference to frmCover creates a fresh one. This lets the Else branch show it
                    ' again later.
                    frmCover.Close()
                    frmCover = Nothing
                Else
                    frmCover.BringToFront()
                    frmCover.Show()
                    ' The whole token array is passed on, so frmCover reads its own arguments.
                    frmCover.DispStatus(strToken)
                End If

            Case "reset"
                ResetProc()
            ' The four commands share one path. Token 1 is the element number and token 2 its
            ' text, and the number is kept as the position to indicate.
            Case "elements", "revise", "elements-s", "danceliftovertime"
                intNo = CInt(strToken(1))
                strNo = strToken(2).Trim
                SetElements(intNo, strNo)
                pintDoIndicatePos = intNo

            Case "clearelement"
                intNo = CInt(strToken(1))
                ClearElements(intNo)

            Case "frdodeleteelement", "frdodeleteelement-s"
                intNo = CInt(strToken(1))
                DeleteLine(intNo)

            Case "frdoinsertelement", "frdoinsertelement-s"
                intNo = CInt(strToken(1))
                InsertLine(intNo)

            Case "review", "review-s"
                intNo = CInt(strToken(1))
                btnNos(intNo).BackColor = Color.Red

            Case "reviewcancel", "reviewcancel-s"
                ' Token 1 is first converted by gCancelReviewCancel. Any conversion or index error
                ' is swallowed, and the button colour then stays unchanged.
                strToken(1) = gCancelReviewCancel(strToken(1))
                Try
                    intNo = CInt(strToken(1))
                    btnNos(intNo).BackColor = Color.Blue


                Catch ex As Exception
                End Try

            Case "currentno", "currentno-s"
                ' Zero means nothing is selected. The previous element is set back to white on
                ' blue before the new one becomes blue on white.
                If pintSelectedElementPos > 0 Then
                    btnElements(pintSelectedElementPos).ForeColor = Color.White
                    btnElements(pintSelectedElementPos).BackColor = Color.Blue
                End If
                pintSelectedElementPos = CInt(strToken(1))
                btnElements(pintSelectedElementPos).ForeColor = Color.Blue
                btnElements(pintSelectedElementPos).BackColor = Color.White


            ' The stop and next commands and their -s forms are accepted and ignored.
            Case "stop", "stop-s"
            Case "next", "next-s"

            Case "vclive", "vclive-s"
                ' The primary VC acts only on the "-s" form, and any other name acts only on the
                ' plain form. pbolClientMode is True only while the click handler runs.
                If (gstrVCName = "VC" And strCmd = "vclive-s") _
                    Or (gstrVCName <> "VC" And strCmd = "vclive") Then
                    pbolClientMode = True
                    btnLive_Click(sender, e)
                    pbolClientMode = False
                End If
            Case "2ndhalfstartnum"
                ' vbLf splits the label text onto two lines.
                lblHalf00.Text = "2nd half" & vbLf & "from No." & strToken(1)
            Case "2ndhalfbonusstatus"
                ' Tokens 1 to MAX_ELEMENT - 2 are per-element flags. A "2" shows an X in the bonus
                ' label's colour, and any other value hides the label. The last two labels are
                ' always hidden.
                For intI = 1 To MAX_ELEMENT - 2
                    If strToken(intI) = "2" Then
                        lblHalfs(intI).Visible = True
                        lblHalfs(intI).BackColor = lblHalf00.BackColor
                        lblHalfs(intI).ForeColor = Color.Black
                        lblHalfs(intI).Text = "X"
                    Else
                        lblHalfs(intI).Visible = False
                        lblHalfs(intI).Text = ""
                    End If
                Next
                For intI = MAX_ELEMENT - 1 To MAX_ELEMENT
                    lblHalfs(intI).Visible = False
                    lblHalfs(intI).Text = ""
                Next
            Case "dancefall", "dancefall-s"
                ' Token 1 selects which fall label is shown or hidden.
                intNo = Val(strToken(1))
                lblHalfs(intNo).Visible = True
            Case "dancefallcancel", "dancefallcancel-s"
                intNo = Val(strToken(1))
                lblHalfs(intNo).Visible = False

            Case "vcstart", "vcstart-s"
                If (gstrVCName = "VC" And strCmd = "vcstart-s") _
                    Or (gstrVCName <> "VC" And strCmd = "vcstart") Then
                    pbolClientMode = True
                    ' btnStartStop_Click toggles, so the caption is checked first. This way a
                    ' start command never stops a running session, and a stop command never starts
                    ' one.
                    If InStr(btnStartStop.Text.ToUpper, "START") > 0 Then
                        btnStartStop_Click(sender, e)
                    End If
                    pbolClientMode = False
                End If
            Case "vcstop", "vcstop-s"
                If (gstrVCName = "VC" And strCmd = "vcstop-s") _
                    Or (gstrVCName <> "VC" And strCmd = "vcstop") Then
                    pbolClientMode = True
                    If InStr(btnStartStop.Text.ToUpper, "STOP") > 0 Then
                        btnStartStop_Click(sender, e)
                    End If
                    pbolClientMode = False
                End If
            Case "vctimeforvc", "vctimeforvc-s"
                ' Unlike the other mirrored commands, the plain form here is taken only by the
                ' exact name "VCs".
                If (gstrVCName = "VC" And strCmd = "vctimeforvc-s") _
                    Or (gstrVCName = "VCs" And strCmd = "vctimeforvc") Then
                    ' Element i reads tokens 2i-1 (start) and 2i (end). For example, element 3
                    ' uses tokens 5 and 6, with ";" turned back into ":". The label shows the
                    ' start, then a line break, then the end.
                    For intI = 1 To MAX_ELEMENT
                        pstrCutTime(intI * 2 - 1) = Replace(strToken(intI * 2 - 1), ";", ":")
                        pstrCutTime(intI * 2) = Replace(strToken(intI * 2), ";", ":")

                        If Not pstrCutTime(intI * 2 - 1) Is Nothing Then

                            If pstrCutTime(intI * 2 - 1).Trim <> "" Then
                                lblTrims(intI).Text = pstrCutTime(intI * 2 - 1).Trim & vbCrLf
                                If Not pstrCutTime(intI * 2) Is Nothing Then

                                    If pstrCutTime(intI * 2).Trim <> "" Then
                                        lblTrims(intI).Text &= pstrCutTime(intI * 2).Trim
                                    End If
                                End If
                            End If
                        End If
                    Next
                    ' The timeline is redrawn once, after every label has been updated.
                    TimeLineDraw()
                End If


            Case "vcstartskating", "vcstartskating-s"
                If (gstrVCName = "VC" And strCmd = "vcstartskating-s") _
                    Or (gstrVCName <> "VC" And strCmd = "vcstartskating") Then
                    pbolClientMode = True
                    ' The press is simulated only while the button is visible.
                    If btnStartSkating.Visible Then
                        btnStartSkating_Click(sender, e)
                    End If
                    pbolClientMode = False
                End If


            Case "frvctrimstart", "frvctrimstart-s"
                If (gstrVCName = "VC" And strCmd.EndsWith("-s")) _
                    Or (gstrVCName <> "VC" And Not strCmd.EndsWith("-s")) Then
                    pbolClientMode = True
                    ' Trim start and trim end both call btnRecord_Click.
                    btnRecord_Click(sender, e)
                    pbolClientMode = False
                End If
            Case "frvctrimend", "frvctrimend-s"
                If (gstrVCName = "VC" And strCmd.EndsWith("-s")) _
                    Or (gstrVCName <> "VC" And Not strCmd.EndsWith("-s")) Then
                    pbolClientMode = True
                    btnRecord_Click(sender, e)
                    pbolClientMode = False
                End If
            Case "frvcundo", "frvcundo-s"
                If (gstrVCName = "VC" And strCmd.EndsWith("-s")) _
                    Or (gstrVCName <> "VC" And Not strCmd.EndsWith("-s")) Then
                    pbolClientMode = True
                    btnUndo_Click(sender, e)
                    pbolClientMode = False
                End If
            Case "frvcinsert", "frvcinsert-s"
                If (gstrVCName = "VC" And strCmd.EndsWith("-s")) _
                    Or (gstrVCName <> "VC" And Not strCmd.EndsWith("-s")) Then
                    ' Token 1 is stored as the current position and passed to InsertProc. Client
                    ' mode is not set for this command.
                    plngCurrent = CLng(strToken(1))
                    InsertProc(plngCurrent)
                End If
            Case "frvcsplit", "frvcsplit-s"
                If (gstrVCName = "VC" And strCmd.EndsWith("-s")) _
                    Or (gstrVCName <> "VC" And Not strCmd.EndsWith("-s")) Then
                    pbolClientMode = True
                    ' The pointed element is set before the click, so split and delete act on the
                    ' element named by token 1.
                    pintPointedElementPos = CInt(strToken(1))
                    btnSplit_Click(sender, e)
                    pbolClientMode = False
                End If
            Case "frvcdelete", "frvcdelete-s"
                If (gstrVCName = "VC" And strCmd.EndsWith("-s")) _
                    Or (gstrVCName <> "VC" And Not strCmd.EndsWith("-s")) Then
                    pbolClientMode = True
                    pintPointedElementPos = CInt(strToken(1))
                    btnDelete_Click(sender, e)
                    pbolClientMode = False
                End If
            Case "frrsrequestallelements"
                ' The server's request is answered by sending back the cut times.
                SendCutTime()


            Case "todoelementdeduction"
                ' Every element row is cleared before refilling, so elements that are no longer
                ' listed disappear.
                For intI = 1 To MAX_ELEMENT
                    btnElements(intI).Text = ""
                    lblInfos(intI).Text = ""
                    lblHalfs(intI).Visible = False
                Next intI

                ' Only odd tokens are used, and element i takes token 2i-1. For example, 7 tokens
                ' (UBound 6) fill 3 elements from tokens 1, 3 and 5. The count is capped at
                ' MAX_ELEMENT.
                For intI = 1 To (UBound(strToken) + 1) \ 2
                    If (intI <= MAX_ELEMENT) Then
                        btnElements(intI).Text = strToken((intI - 1) * 2 + 1)
                    End If
                Next

            Case "dovideofilename"
                ' Token 1 is stored as the file name, with no other action.
                gstrDoVideoFileName = strToken(1)

            Case Else

        End Select

    End Sub

End Class
