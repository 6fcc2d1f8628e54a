' Handles colon-separated text commands for this screen, switching on the first field regardless
' of its case. Some commands update shared global state such as language, category, competitor
' names, scores and the results table. Some send replies through SendSockData. Display commands
' are written, with the full command text, into the circular EventCue/EventData arrays. DelayProc
' blocks the calling thread for the delay chosen on frmStart, and the "point1" and
' "teamrankdisplay" commands call it before doing their own work.
Partial Public Class frmScreen
    Inherits Form

    Dim d As Integer


    ''' <summary>
    ''' Each case reads fixed positions of sdata without checking its length, so a message with
    ''' fewer fields than its case reads raises IndexOutOfRangeException.
    ''' </summary>
    Private Sub MainProc(ByVal strCmd As String)
        Dim sdata() As String
        Dim sdata2() As String
        Dim sdata3() As String
        Dim strTemp1 As String
        Dim lngTemp As Integer
        Dim lngTemp2 As Integer
        Dim lngTemp3 As Integer
        Dim strReplyPC As String

        strReplyPC = ""

        sdata = Split(strCmd, ":")
        Debug.WriteLine(strCmd)
        ' Only the keyword is lowercased; the other fields keep the case they arrived with.
        Select Case LCase(sdata(0))
            Case "cancelsubtomain"
                pbolChangeSubToMain = False
            Case "alive"
                intAliveCount = sdata(1)
            Case "connectionstatus"
                ' Only the current second (0 to 59) is stored, not a full time.
                gintAliveTimer = Now.Second
            Case "lang"
                gstrLang = sdata(1)
                ' The language is also saved in the "InitialSettings" section of the settings
                ' file.
                IniWriteStr2("InitialSettings", "Language", gstrLang)
            Case "category"
                gstrCategory = sdata(1)
                ' The box shows the category followed by the segment code, e.g. category "AB" with
                ' segment 2 shows "AB2".
                frmStart.txtCategory.Text = gstrCategory & CStr(gintSegmentCode)
            Case "segmentcode"
                ' Val reads the leading number and gives 0 for text with none, e.g. "3x" gives 3
                ' and "x" gives 0.
                gintSegmentCode = Val(sdata(1))
                frmStart.txtCategory.Text = gstrCategory & CStr(gintSegmentCode)
                IniWriteStr2("InitialSettings", "Segment", CStr(gintSegmentCode))
            Case "forceinitialize"
            Case "who are you?"
                ' Answers the identification request with two lines, each ending in CRLF, and then
                ' asks for setups.
                SendSockData("I am " & gstrMyFunction & vbCrLf)
                SendSockData("SpgRequestSetups:" & gstrMyFunction & vbCrLf)
            Case "reset"
                ResetProc()
            Case "tospgcompetitiontype"
                gstrCompetitionType = sdata(2)
            Case "tospgsetups"
                ' Setups meant for another function are ignored. Field 1 is the requesting PC, 2
                ' the target function, 3 the language, 4 the category, 5 the segment, 6 the order,
                ' and 7 to 10 the two names and clubs.
                If sdata(2) <> gstrMyFunction Then
                    Exit Sub
                End If
                strReplyPC = sdata(1)
                gstrLang = sdata(3)
                gstrCategory = sdata(4)
                ' The category box is set before the segment code changes, so for a moment it
                ' shows the new category with the old segment; the line after the segment update
                ' corrects it.
                frmStart.txtCategory.Text = gstrCategory & CStr(gintSegmentCode)
                gintSegmentCode = Val(sdata(5))
                frmStart.txtCategory.Text = gstrCategory & CStr(gintSegmentCode)
                gstrOrder = Trim(sdata(6))
                gstrCompName1 = Trim(sdata(7))
                gstrClubName1 = Trim(sdata(8))
                gstrCompName2 = Trim(sdata(9))
                gstrClubName2 = Trim(sdata(10))
                ' The acknowledgement repeats the requesting PC and adds this application's
                ' version.
                SendSockData("SpgCompletedInitialized:" & strReplyPC & ":" & gstrMyFunction & ":" & Application.ProductVersion & vbCrLf)
            Case "infoclear"
                ' The write index is raised first and goes back to 1 after 200, so only slots 1 to
                ' 200 are used and the 201st write lands in slot 1 again.
                EventWriteCt = EventWriteCt + 1
                If EventWriteCt > 200 Then
                    EventWriteCt = 1
                End If
                EventCue(EventWriteCt) = "infoclear"
                EventData(EventWriteCt) = strCmd
            Case "infocleargreen"
                EventWriteCt = EventWriteCt + 1
                If EventWriteCt > 200 Then
                    EventWriteCt = 1
                End If
                EventCue(EventWriteCt) = "infocleargreen"
                EventData(EventWriteCt) = strCmd
            Case "infoblack"
                EventWriteCt = EventWriteCt + 1
                If EventWriteCt > 200 Then
                    EventWriteCt = 1
                End If
                EventCue(EventWriteCt) = "infoblack"
                EventData(EventWriteCt) = strCmd
            Case "time"
                ' Each "time" resets pintAliveCount and replies with the battery power summary.
                pintAliveCount = 0
                ' 2021 IJS
                strTemp1 = ModBatteryStatus.PowerSummary
                strTemp1 = "ReplyPowerStatus:" & gstrMyFunction & ":" & strTemp1 & vbCrLf
                SendSockData(strTemp1)
            Case "timer"
                EventWriteCt = EventWriteCt + 1
                If EventWriteCt > 200 Then
                    EventWriteCt = 1
                End If
                EventCue(EventWriteCt) = "timer"
                EventData(EventWriteCt) = strCmd
            Case "infoofficial"
                EventWriteCt = EventWriteCt + 1
                If EventWriteCt > 200 Then
                    EventWriteCt = 1
                End If
                EventCue(EventWriteCt) = "infoofficial"
                EventData(EventWriteCt) = strCmd
                ' The keyword is also kept in pstrCommand as it was sent, not lowercased.
                pstrCommand = sdata(0)
            Case "infotitle"
                EventWriteCt = EventWriteCt + 1
                If EventWriteCt > 200 Then
                    EventWriteCt = 1
                End If
                EventCue(EventWriteCt) = "infotitle"
                EventData(EventWriteCt) = strCmd
            Case "infoskater"
                EventWriteCt = EventWriteCt + 1
                If EventWriteCt > 200 Then
                    EventWriteCt = 1
                End If
                EventCue(EventWriteCt) = "infoskater"
                EventData(EventWriteCt) = strCmd
            Case "competitor"
                ' Field 2 is skipped; names and clubs come from fields 3 to 6.
                gstrOrder = Trim(sdata(1))
                gstrCompName1 = Trim(sdata(3))
                gstrClubName1 = Trim(sdata(4))
                gstrCompName2 = Trim(sdata(5))
                gstrClubName2 = Trim(sdata(6))
            Case "competitorinfo"
                ' Each field is trimmed and then passed through ConvTab2Colon.
                gstrCoach = ConvTab2Colon(Trim(sdata(1)))
                gstrMusic3 = ConvTab2Colon(Trim(sdata(2)))
                gstrChoreographer3 = ConvTab2Colon(Trim(sdata(3)))
                gstrMusic5 = ConvTab2Colon(Trim(sdata(4)))
                gstrChoreographer5 = ConvTab2Colon(Trim(sdata(5)))
            Case "comp1"
                gstrCompName1 = Trim(sdata(1))
                gstrClubName1 = Trim(sdata(2))
            Case "comp2"
                gstrCompName2 = Trim(sdata(1))
                gstrClubName2 = Trim(sdata(2))
            Case "order"
                gstrOrder = Trim(sdata(1))
            Case "categorycode"
                gstrCategory = Trim(sdata(1))
                ' Records the time at which the category last changed.
                gdatCategoryTime = Now
            Case "personalbest"

                '2019.4 UD ST-1の処理 
            Case "point1"
                DelayProc() 'delay表示
                ' The message is split on "/" into groups. Group 0 gives four scores, group 1 is
                ' not read, group 2 gives total and rank for two entries, and group 3 gives two
                ' season bests and two personal bests. For example,
                ' "point1:1:2:3:4/x/10:1:12:2/50:60:70:80" sets totals 10 and 12 with ranks 1 and
                ' 2.
                sdata2 = Split(strCmd, "/")
                strTemp1 = sdata2(0)
                sdata3 = Split(strTemp1, ":")

                gstrPersonalScore(1) = Trim(sdata3(1))
                gstrPersonalScore(2) = Trim(sdata3(2))
                gstrPersonalScore(3) = Trim(sdata3(3))
                gstrPersonalScore(4) = Trim(sdata3(4))
                strTemp1 = sdata2(2)
                sdata3 = Split(strTemp1, ":")
                gstrPersonalTotal(1) = Trim(sdata3(0))
                gstrPersonalRank(1) = Trim(sdata3(1))
                gstrPersonalTotal(2) = Trim(sdata3(2))
                gstrPersonalRank(2) = Trim(sdata3(3))
                strTemp1 = sdata2(3)
                sdata3 = Split(strTemp1, ":")
                gstrSeasonBest(1) = Trim(sdata3(0))
                gstrSeasonBest(2) = Trim(sdata3(1))
                gstrPersonalBest(1) = Trim(sdata3(2))
                gstrPersonalBest(2) = Trim(sdata3(3))


                'dispcurrentresult
                '0:CurrentResult:/:
                'skater 1:〇:8
                'skater 2:3:2
            Case "dispcurrentresult"
                ' Queued under the cue name "infocurrent", not under its own keyword.
                EventWriteCt += 1
                If EventWriteCt > 200 Then
                    EventWriteCt = 1
                End If
                EventCue(EventWriteCt) = "infocurrent"
                EventData(EventWriteCt) = strCmd

                '2019.4 UD ST-2の処理 
            Case "point3"
                ' Changes only totals and ranks; scores and bests keep their earlier values.
                gstrPersonalTotal(1) = Trim(sdata(1))
                gstrPersonalRank(1) = Trim(sdata(2))
                gstrPersonalTotal(2) = Trim(sdata(3))
                gstrPersonalRank(2) = Trim(sdata(4))

            Case "infogroup"
                EventWriteCt = EventWriteCt + 1
                If EventWriteCt > 200 Then
                    EventWriteCt = 1
                End If
                EventCue(EventWriteCt) = "infogroup"
                EventData(EventWriteCt) = strCmd
            Case "results"
                ' Clears rows 1 to 99 and columns 1 to 6; index 0 in either dimension is not
                ' touched.
                For lngTemp = 1 To 99
                    For lngTemp2 = 1 To 6
                        gstrResults(lngTemp, lngTemp2) = ""
                    Next
                Next
                gintCurrentMax = 0
                ' Records are 7 fields long: a position followed by six values. For
                ' "results:3:A:B:C:D:E:F:5", UBound is 8, so one record fills row 3,
                ' gintCurrentMax becomes 1 and the current position becomes 5.
                For lngTemp = 1 To UBound(sdata) - 1 Step 7
                    If lngTemp + 6 > UBound(sdata) Then
                        Exit For
                    End If
                    lngTemp3 = Val(sdata(lngTemp))
                    ' Positions outside the array bounds are skipped and not counted.
                    ' gintCurrentMax counts stored records, not the highest position, and a
                    ' repeated position is counted twice.
                    If lngTemp3 < LBound(gstrResults, 1) OrElse lngTemp3 > UBound(gstrResults, 1) Then
                        Continue For
                    End If
                    gstrResults(lngTemp3, 1) = sdata(lngTemp + 1)
                    gstrResults(lngTemp3, 2) = sdata(lngTemp + 2)
                    gstrResults(lngTemp3, 3) = sdata(lngTemp + 3)
                    gstrResults(lngTemp3, 4) = sdata(lngTemp + 4)
                    gstrResults(lngTemp3, 5) = sdata(lngTemp + 5)
                    gstrResults(lngTemp3, 6) = sdata(lngTemp + 6)
                    gintCurrentMax += 1
                Next
                ' The last field is always taken as the current position, even when it belongs to
                ' an incomplete record.
                gintCurrentPos = Val(sdata(UBound(sdata)))
                Debug.WriteLine(gintCurrentPos)
            Case "infocurrent"
                ' Only subtype "3" is queued, under the cue "infoleading"; other subtypes do
                ' nothing.
                Select Case sdata(1)
                    Case "3"
                        EventWriteCt = EventWriteCt + 1
                        If EventWriteCt > 200 Then
                            EventWriteCt = 1
                        End If
                        EventData(EventWriteCt) = strCmd
                        EventCue(EventWriteCt) = "infoleading"
                    Case Else
                End Select
            Case "infomedallists"
                EventWriteCt = EventWriteCt + 1
                If EventWriteCt > 200 Then
                    EventWriteCt = 1
                End If
                EventCue(EventWriteCt) = "infomedallists"
                EventData(EventWriteCt) = strCmd
            Case "infovictoryceremony"
                EventWriteCt = EventWriteCt + 1
                If EventWriteCt > 200 Then
                    EventWriteCt = 1
                End If
                EventCue(EventWriteCt) = "infovictoryceremony"
                EventData(EventWriteCt) = strCmd

            Case "inforank"
                EventWriteCt = EventWriteCt + 1
                If EventWriteCt > 200 Then
                    EventWriteCt = 1
                End If
                EventCue(EventWriteCt) = "inforank"
                EventData(EventWriteCt) = strCmd

            Case "infoteamrank"
                EventWriteCt = EventWriteCt + 1
                If EventWriteCt > 200 Then
                    EventWriteCt = 1
                End If
                EventCue(EventWriteCt) = "infoteamrank"
                EventData(EventWriteCt) = strCmd

            Case "teamrank"      'ホームにTEAMRANKを表示
                EventWriteCt = EventWriteCt + 1
                If EventWriteCt > 200 Then
                    EventWriteCt = 1
                End If
                EventCue(EventWriteCt) = "teamrank"
                EventData(EventWriteCt) = strCmd
                ' The raw command is kept in pstrWttTeamData before DispTeamRankingForChecking
                ' runs.
                pstrWttTeamData = strCmd

                DispTeamRankingForChecking()

            Case "teamrankdisplay"
                ' Does the same as "teamrank", but only after the delay countdown ends.
                DelayProc() ' delay表示
                EventWriteCt = EventWriteCt + 1
                If EventWriteCt > 200 Then
                    EventWriteCt = 1
                End If
                EventCue(EventWriteCt) = "teamrankdisplay"
                EventData(EventWriteCt) = strCmd
                pstrWttTeamData = strCmd

                DispTeamRankingForChecking()
        End Select

    End Sub


#Region "Ddelay"

    ''' <summary>
    ''' Reads cboDelay again on every pass, so changing the selection during the wait changes the
    ''' target. A value of 0, or no selection, which CSng turns into 0, ends the wait at once. The
    ''' wait runs in 50 ms steps on the caller's thread, so MainProc stops until it finishes.
    ''' </summary>
    Private Sub DelayProc()

        Dim watch As New Stopwatch
        Dim dblTemp As Double
        Dim dblTemp2 As Double

        watch.Reset()
        watch.Start()

        ' The box is pink while waiting and lime after, and Refresh repaints it while the thread
        ' is blocked.
        frmStart.txtDelay.BackColor = Color.Pink
        frmStart.txtDelay.Refresh()

        Do
            dblTemp = CSng(frmStart.cboDelay.SelectedItem)
            If dblTemp = 0 Then
                Exit Do
            End If

            System.Threading.Thread.Sleep(50)

            ' Remaining time is the delay minus the elapsed time, e.g. a delay of 1.5 s after 0.6
            ' s shows "0.90".
            dblTemp2 = dblTemp - watch.Elapsed.TotalSeconds
            frmStart.txtDelay.Text = dblTemp2.ToString("0.00")
            frmStart.txtDelay.Refresh()

            If dblTemp2 <= 0 Then
                ' The last value can go below zero after the final sleep, so the box shows "0.00"
                ' instead.
                frmStart.txtDelay.Text = "0.00"
                Exit Do
            End If


        Loop

        frmStart.txtDelay.BackColor = Color.Lime
        frmStart.txtDelay.Refresh()

    End Sub

#End Region


#Region "Reset"
    ''' <summary>
    ''' Has no body, so a "reset" command changes no state.
    ''' </summary>
    Private Sub ResetProc()
    End Sub

#End Region


End Class
