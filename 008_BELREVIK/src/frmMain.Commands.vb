Imports System.Threading
Imports GrapeCity.Win.PlusPak

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region "Dialog"
#Region "Setup"
#End Region
#Region "Analizedata"
    ''' <summary>
    ''' Handles one received command line. CR and LF are stripped, the rest is split on ":" and the
    ''' command name in field 0 is matched in lower case. "who are you?" is answered first and
    ''' returns. Commands in the first list below are dropped unless their identification code
    ''' matches, and only then does the second Select act on them.
    ''' </summary>
    Private Sub AnalizeData(ByVal strData As String)
        Dim pintLoop As Integer
        Dim piI As Integer
        Dim strWork As String

        Dim pintWork As Integer
        Dim pintWork29 As Integer
        Dim pintWork1 As Integer
        Dim pintWork3 As Integer

        ' CR and LF are removed anywhere in the line, not only at its end, so no field keeps a
        ' line break.
        strWork = Replace(strData, vbCr, "")
        strWork = Replace(strWork, vbLf, "")

        Dim pstrPart() As String
        ' Since ":" separates fields, no value can contain a colon. For example, "time:01.23"
        ' gives pstrPart(0) "time" and pstrPart(1) "01.23".
        pstrPart = Split(strWork, ":")
        If pstrPart(0).ToLower = "who are you?" Then
            '自分のJSを自己判断する
            '①0ならRS
            '②1～12ならPRS(1～12)
            Select Case gstrBackUpMode
                ' The judge ID comes from gstrSelectedNo, with an "s" suffix in backup mode. For
                ' example, 0 gives "ER" or "ERs", 5 gives "J05" or "J05s", and 23 gives "ER+J03"
                ' or "ERs+J03s". A number outside these ranges leaves pstrJudgeID unchanged.
                Case "true"
                    Select Case CInt(gstrSelectedNo)
                        Case 0
                            pstrJudgeID = "ERs"
                        Case 1 To 12
                            pstrJudgeID = "J" & CInt(gstrSelectedNo).ToString("00") & "s"
                        Case 21 To 35
                            pstrJudgeID = "ERs+" & "J" & (CInt(gstrSelectedNo) - 20).ToString("00") & "s"
                    End Select
                Case Else
                    Select Case CInt(gstrSelectedNo)
                        Case 0
                            pstrJudgeID = "ER"
                        Case 1 To 12
                            pstrJudgeID = "J" & CInt(gstrSelectedNo).ToString("00")
                        Case 21 To 35
                            pstrJudgeID = "ER+" & "J" & (CInt(gstrSelectedNo) - 20).ToString("00")
                    End Select
            End Select

            ''同じJSが２台立ち上がった時のエラーを防ぐ
            'BackUPの場合は３台立ち上がる可能性があるので何もしない

            SockOutBufferWrite("I am " & pstrJudgeID)
            ' The identification and the setup request are written to both output buffers, so
            ' whichever write route is in use receives them.
            SockOutBufferWrite("JsRequestSetups:" & pstrJudgeID)
            SockOutBufferWrite2("I am " & pstrJudgeID)
            SockOutBufferWrite2("JsRequestSetups:" & pstrJudgeID)
            ' Returning right after InitialProc means this line neither resets the alive counter
            ' nor reaches the dispatch below.
            InitialProc()
            Return
        End If
        'Restartされない場合、AUで無反応で再起動される
        '但し、RSからの指令には全てReStartが掛かる
        pintAliveCount = 0

        'Initial後のSetup完了してないRSからのコマンドのCheck

        'Referee(100系)ファンクションコマンド
        Select Case pstrPart(0).ToLower
            ' This block only checks the identification code carried by these commands. On a
            ' mismatch the command is logged and dropped. On a match the initial-done view is
            ' shown and the same command is then handled by the second Select.
            Case "elements", "elements-s", "revise", "frdodeleteelement", "frdodeleteelement-s", _
                 "frdoinsertelement", "frdoinsertelement-s", "frdoresponseallelements", _
                 "authorized", "authorized-s", "authorizedcancel", "authorizedcancel-s", "sysfall", "sysfall-s", _
                 "sysfallcancel", "sysfallcancel-s", "next", "next-s", "stop", "stop-s", "dancefall", "dancefallcancel"
                If gclsInitRS.CheckCmdIdentificationCode(pstrPart) = False Then
                    ViewIdentificationCodeNotMuched()
                    gLogger.WriteWarnLog("Identification code (" & gclsInitRS.IdentificationCode & ") dose not match code with command(" & strWork & ").", gclsInitRS.IdentificationCode)
                    Return
                Else
                    ViewInitialDone()
                End If
        End Select

        ' Every Case is compared with the lower-cased command, so names written in mixed case are
        ' lower-cased in the Case itself, as with "ToJsElementDeduction".ToLower.
        Select Case pstrPart(0).ToLower
            'RS通信Class用
            Case "cancelsubtomain"
                'PRSがBRSを昇格させた後、BRSがMainの通信ルートに戻ったことのCheck
                '名前が適切ではないが他用途には使用していなのでそのまま
                gLogger.WriteAppLog("PRS elevated BRS back to BRS", gclsInitRS.IdentificationCode)
                ' Clearing this flag makes "time" reset pintAliveCount instead of pintAliveCount2.
                ' The status labels then show the primary route as active.
                pbolChangeBackupToMain = False
                lblPrimaryNetworkStatus.ForeColor = Color.White
                lblBackupNetworkStatus.ForeColor = Color.Gray
            Case "rs_turn_on"
                ' Setups are requested again on both routes whenever RS reports that it is
                ' running.
                SockOutBufferWrite("JsRequestSetups:" & pstrJudgeID)
                SockOutBufferWrite2("JsRequestSetups:" & pstrJudgeID)
            Case "judgescreenquit"  '03 12 2003
                'Close by form.
                gLogger.WriteAppLog("Quit Main screan for command", gclsInitRS.IdentificationCode)
                ' judgescreenquit closes only the main form, while judgesystemquit below ends the
                ' whole process at once with End.
                Me.Close()

            Case "judgesystemquit"
                gLogger.WriteAppLog("Quit Judge System for command", gclsInitRS.IdentificationCode)
                End
            Case "jsreboot"
                gLogger.WriteAppLog("Reboot Judge System Terminal for command", gclsInitRS.IdentificationCode)
                ' AutoRestart is written before the reboot so that the next start reads it, and
                ' shutdown writes "no" instead. AdjustToken runs before ExitWindowsEx, which needs
                ' the shutdown privilege in the process token.
                IniFileWrite("Settings", "AutoRestart", "yes")
                AdjustToken()
                ExitWindowsEx(ExitWindows.Reboot Or ExitWindows.Force, 0)
            Case "jsshutdown"
                gLogger.WriteAppLog("Shutdown Judge System Terminal for command", gclsInitRS.IdentificationCode)
                IniFileWrite("Settings", "AutoRestart", "no")
                AdjustToken()
                ExitWindowsEx(ExitWindows.PowerOff Or ExitWindows.Force, 0)

            Case "forceinitialize"
                gLogger.WriteAppLog("Force Initialize for command", gclsInitRS.IdentificationCode)
                ' The socket is closed, given 100 ms, and connected again.
                ComnetSocket.Close()
                Thread.Sleep(100)
                ComnetSocket.Connect()
            Case "frrstojsforcesent"  'Force Send
                ' Commands addressed to judges carry a target field that YesOrNoCommand checks
                ' against pstrJudgeID. This terminal acts only when it returns True.
                If YesOrNoCommand(pstrPart(1), pstrJudgeID) Then
                    gLogger.WriteAppLog("Force Send for command", gclsInitRS.IdentificationCode)
                    SendProc(False)
                End If

            Case "frrstojsforcedosendcancel"  'Force Send Cancel
                If YesOrNoCommand(pstrPart(1), pstrJudgeID) Then
                    gLogger.WriteAppLog("Force Send Cancel for command", gclsInitRS.IdentificationCode)
                    ' Cancelling a force send resets the Send button state and sends all marks
                    ' again. A component panel that is shown is disposed, while the deduction
                    ' panel is only hidden.
                    ChangeSendStatus(btnSend)
                    SendAllMarkProc()
                    If gbolShowComponents Then
                        frmPC.Dispose()
                        pnlDispForm.Visible = False
                    End If
                    If gbolShowDeductions Then
                        frmDed.Hide()
                        pnlDispForm.Visible = False
                    End If
                End If
            Case "connected"
                ' The first of the STATUS_MAX labels whose text equals the reported name is
                ' coloured. If no label matches, nothing changes.
                For pintWork = 1 To STATUS_MAX
                    If lblStatus(pintWork).Text = pstrPart(1) Then
                        lblStatus(pintWork).ForeColor = Color.Black
                        lblStatus(pintWork).BackColor = Color.LightGreen
                        Exit For
                    End If
                Next

            Case "disconnected"
                For pintWork = 1 To STATUS_MAX
                    If lblStatus(pintWork).Text = pstrPart(1) Then
                        lblStatus(pintWork).ForeColor = Color.Black
                        lblStatus(pintWork).BackColor = Color.White
                        Exit For
                    End If
                Next

            Case "connectionstatus"
                If pnlStatusBase.Visible = True Then
                    ' Each field after the command is "name/backcolour/forecolour", for example
                    ' "J01/LightGreen/Black", with colours given by name for Color.FromName. The
                    ' whole command is ignored while pnlStatusBase is hidden.
                    pintWork = UBound(pstrPart)
                    For pintWork29 = 1 To pintWork
                        Dim pstrWork1() As String
                        pstrWork1 = Split(pstrPart(pintWork29), "/")
                        For pintWork1 = 1 To STATUS_MAX
                            If pstrWork1(0) = lblStatus(pintWork1).Text Then
                                lblStatus(pintWork1).BackColor = Color.FromName(pstrWork1(1))
                                lblStatus(pintWork1).ForeColor = Color.FromName(pstrWork1(2))
                                Exit For
                            End If
                        Next

                    Next
                End If

            ' "initial" is matched but does nothing.
            Case "initial"
                ' * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * 
                '*                                  Initial                                     *
                ' * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * 

            Case "tojssetups" ' 07 20 2005
                '全号機宛て
                If YesOrNoCommand(pstrPart(2), pstrJudgeID) Then
                    'フォーム表示
                    frmInitial.Show()

                    'パラメータの解析
                    InitializedId = pstrPart(1)
                    ' Field layout: 1 is the initialize ID, 2 the target judges, 3 the language, 4
                    ' the category name, 5 the category letter, 6 the segment name and 7 the
                    ' number of judges. The name and club follow in 8 and 9 when there are at
                    ' least 12 fields, and the last two fields are the category and segment codes.
                    gstrLang = Trim(pstrPart(3))
                    gstrCategory = Trim(pstrPart(4))
                    gstrCategoryChar = UCase(pstrPart(5))
                    gstrSegment = Trim(pstrPart(6))
                    pintMaxJudge = pstrPart(7)

                    '対象ジャッジの消し込み
                    If pnlStatusBase.Visible = True Then
                        For pintLoop = 1 To STATUS_MAX
                            ' Labels 1 to pintMaxJudge+1 stay visible, so 9 judges show the first
                            ' 10 labels.
                            If pintLoop <= pintMaxJudge + 1 Then
                                lblStatus(pintLoop).Visible = True
                            Else
                                lblStatus(pintLoop).Visible = False
                            End If
                        Next
                    End If

                    'Ｊ番の文字列解析
                    pstrPart(2) = Replace(pstrPart(2), "J0", "")
                    ' The target field is reduced to the judge number. "J05s" loses "J0" and
                    ' becomes "5s", and "ERs+J03s" becomes "3s". The "s" is removed when the
                    ' function text is built.
                    pstrPart(2) = Replace(pstrPart(2), "J", "")
                    pstrPart(2) = Replace(pstrPart(2), "ER+", "")
                    pstrPart(2) = Replace(pstrPart(2), "ERs+", "")
                    ' Both exact Event Referee names become "Event Referee". Any other name
                    ' containing it becomes "Event Referee + Judge No.n", and everything else
                    ' becomes "Judge No.n".
                    If gstrPrevFunction = "Event Referee" Then          'FR
                        gclsInitRS.JudgeFunction = "Event Referee"
                    ElseIf gstrPrevFunction = "Event Referee (Backup)" Then          'FR
                        gclsInitRS.JudgeFunction = "Event Referee"
                    ElseIf InStr(1, gstrPrevFunction, "Event Referee") Then          'FR+J
                        gclsInitRS.JudgeFunction = "Event Referee + Judge No." & Replace(Trim(pstrPart(2)), "s", "")
                    Else                                                  'J
                        gclsInitRS.JudgeFunction = "Judge No." & Replace(Trim(pstrPart(2)), "s", "")
                    End If

                    'ジャッジ名とクラブ名の解析
                    pintWork = UBound(pstrPart)
                    gclsInitRS.JudgeName = ""
                    gclsInitRS.JudgeClub = ""
                    ' Name and club are read only when UBound is at least 11. Otherwise they stay
                    ' empty.
                    If pintWork >= 11 Then
                        gclsInitRS.JudgeName = Trim(pstrPart(8))
                        gclsInitRS.JudgeClub = Trim(pstrPart(9))
                    End If

                    '表示画面の変更
                    lblJudge.Text = gstrPrevFunction

                    gclsInitRS.CategoryName = Trim(pstrPart(4))
                    ' Category and segment codes are counted back from the last field, so they are
                    ' found whether or not the name and club are present.
                    gclsInitRS.Category = Trim(pstrPart(pintWork - 1))
                    gclsInitRS.CategoryChar = UCase(pstrPart(5))
                    gclsInitRS.SegmentName = Trim(pstrPart(6))
                    gclsInitRS.Segment = Trim(pstrPart(pintWork - 0))
                    gclsInitRS.JudgeUpdated = DateTime.Now

                    SetAdditionalControlByCategory()

                    ' The measurement button is shown only when the video configuration was
                    ' applied and measurement time is in use.
                    If ReflectVideoConfigInVideoController() Then
                        If IsUsedMeasurementTime() Then
                            btnMeasurementProgramTime.Visible = True
                        Else
                            btnMeasurementProgramTime.Visible = False
                        End If
                    Else
                        btnMeasurementProgramTime.Visible = False
                    End If
                    lblInitialInfo.Text = gclsInitRS.GetInitialInfoText()


                    'SaverへInitialデータの伝達
                    frmSaver.ViewInfo()
                    ' Both saver forms show the new initial information.
                    frmBackupSaver.ViewInfo()

                    'RSへ応答
                    Dim pstrWork As String
                    ' The reply echoes InitializedId with this terminal's ID and version, as
                    ' "JsCompletedInitialized:id:J05:version", on both routes.
                    pstrWork = InitializedId & ":" & pstrJudgeID & ":" & Application.ProductVersion
                    SockOutBufferWrite("JsCompletedInitialized:" & pstrWork)
                    SockOutBufferWrite2("JsCompletedInitialized:" & pstrWork)

                    'Initial終了時にReviewを戻す→今回は戻さない。
                End If

            Case "tojspc"
                If YesOrNoCommand(pstrPart(1), pstrJudgeID) Then
                    ' SetPc receives every field of the command.
                    SetPc(pstrPart)
                End If

            Case "tojsdeductions"
                If YesOrNoCommand(pstrPart(1), pstrJudgeID) Then
                    'ジャッジ個別情報初期化（１５エレメンツ対応）
                    For pintLoop = 1 To 30
                        gintDedCode(pintLoop) = 0
                        gstrDedTitle(pintLoop) = ""
                    Next

                    'Load Deduction
                    '6 45 1 0   1 100 9 9   1 100 Judge No.    19  2   0 Spare

                    pintWork = CInt(pstrPart(2))
                    For pintLoop = 1 To pintWork
                        pintWork3 = (pintLoop - 1) * 6
                        piI = pstrPart(pintWork3 + 3)
                        gintDedCode(piI) = pstrPart(pintWork3 + 4)
                        gstrDedTitle(piI) = Trim(Replace(pstrPart(pintWork3 + 5), "@", vbCrLf))
                        gintDedStep(piI) = pstrPart(pintWork3 + 6)
                        gintDedMax(piI) = pstrPart(pintWork3 + 7)
                        gintDedVote(piI) = pstrPart(pintWork3 + 8)
                        'タイプ７か/No or Noted
                        If (gintDedCode(piI) > 70) And InStr(gstrDedTitle(piI).ToLower, "fall") Then
                            gintTcFallCode = gintDedCode(piI)
                        End If
                    Next
                End If

            Case "tojsinddeductions"
                If YesOrNoCommand(pstrPart(1), pstrJudgeID) Then
                    ' After the target field, the fields come in code/value pairs from index 2,
                    ' for example "45:1:19:0". Each pair sets the value of the first slot whose
                    ' code matches, and the inner guard stops once a pair would run past the last
                    ' field.
                    For pintLoop = 0 To (UBound(pstrPart) / 2 - 1)
                        'Array Length
                        For piI = 1 To UBound(gintDedCode)
                            If pintLoop * 2 + 2 <= UBound(pstrPart) Then
                                If gintDedCode(piI) = Val(pstrPart(pintLoop * 2 + 2)) Then
                                    gintDedValue(piI) = Val(pstrPart(pintLoop * 2 + 3))
                                    Exit For
                                End If
                            Else
                                Exit For
                            End If
                        Next
                    Next
                    If gbolShowDeductions Then
                        ' The deduction display is refreshed only while it is shown.
                        frmMainDed.Redisp()
                    End If
                End If
            Case "ToJsElementDeduction".ToLower
                If YesOrNoCommand(pstrPart(1), pstrJudgeID) Then
                    ' Fields 2 to 17 belong to elements 1 to 16. A value of 1.0 adds a dance fall
                    ' and any other value removes it. Elements whose field is missing keep their
                    ' state.
                    For pintLoop = 1 To 16
                        If pstrPart.Length >= pintLoop + 2 Then
                            Dim tmpVal As Double
                            tmpVal = pstrPart(pintLoop + 1)
                            If tmpVal = 1.0 Then
                                AddDanceFall(pintLoop)
                            Else
                                DeleteDanceFall(pintLoop)
                            End If
                        End If
                    Next
                End If
            Case "frrsdeductions"
                ' Code/value pairs start at index 1 because there is no target field. A value is
                ' applied only to a slot whose vote flag is 0. A matching slot with a vote flag
                ' ends the search without a change.
                For pintLoop = 0 To (UBound(pstrPart) / 2 - 1)
                    For piI = 1 To UBound(gintDedCode)
                        If gintDedCode(piI) = Val(pstrPart(pintLoop * 2 + 1)) Then
                            If gintDedVote(piI) = 0 Then
                                gintDedValue(piI) = Val(pstrPart(pintLoop * 2 + 2))
                                Exit For
                            Else
                                Exit For
                            End If
                        End If
                    Next
                Next
                If gbolShowDeductions Then
                    frmMainDed.Redisp()
                End If
            Case "tojsreset"
                If YesOrNoCommand(pstrPart(1), pstrJudgeID) Then
                    ' The initial form is disposed and the reference cleared.
                    frmInitial.Dispose()
                    frmInitial = Nothing
                End If

                'Card 13 //Competitor's Name
            Case "competitor"
                ' Fields 3 and 5 head the two names, and fields 4 and 6 are the text appended
                ' after them. For example, 3 "A", 4 "X", 5 "B" and 6 empty give "A  &&  B    X",
                ' while an empty 5 and 6 give "A    X".
                gclsInitRS.Skater = pstrPart(3).Trim()
                If pstrPart(6).Trim <> "" Then
                    gclsInitRS.Skater &= "    " & pstrPart(4).Trim()
                End If
                If pstrPart(5).Trim <> "" Then
                    gclsInitRS.Skater &= "  &&  " & pstrPart(5).Trim()
                    If pstrPart(6).Trim <> "" Then
                        gclsInitRS.Skater &= "    " & pstrPart(6).Trim()
                    Else
                        gclsInitRS.Skater &= "    " & pstrPart(4).Trim()
                    End If
                Else
                    gclsInitRS.Skater &= "    " & pstrPart(4).Trim()
                End If


                ' The start order comes from field 1. The initial-done view is shown only when the
                ' initial data is complete, but the info text and backup saver are refreshed in
                ' every case.
                gclsInitRS.Order = pstrPart(1)
                gclsInitRS.SkaterUpdated = DateTime.Now
                If gclsInitRS.IsIntegrity = True Then
                    ViewInitialDone()
                End If
                lblInitialInfo.Text = gclsInitRS.GetInitialInfoText()
                frmBackupSaver.ViewInfo()

            ' Rows are scanned from 16 down to 1. Rows with a blank name are hidden and their GOE
            ' reset, and the highest named row becomes the current position and is coloured. With
            ' rows 1 to 7 named, rows 8 to 16 hide and the position is 7. With no named row, the
            ' position keeps its earlier value.
            Case "stop", "stop-s"
                '* * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * *
                '*                          Stop                                   *
                '* * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * *

                '発行されたStopの直前のエレメント（次に振り付け開始になるエレメント）を計算し、
                'そこを色づけする仕組み
                pintWork29 = 0
                'エレメンツ２０→１に向かって走査（走査の方向と順序が大切）
                For pintLoop = 16 To 1 Step -1
                    ' 名称欄がブランクのLineは走査しない（LIFT入力のみの場合を想定）
                    If txtBlkElmName(pintLoop).CustomProperty.Text = "" Then
                        'Element
                        elmHost(pintLoop).Visible = False
                        lblElmInfo(pintLoop).Visible = False
                        lblElmGOE(pintLoop).Visible = False

                        ResetGOE(pintLoop)
                    Else
                        If pintWork29 = 0 Then
                            'この名称欄の無い行が１０（初期値２０）以下の場合
                            'pintWork29には一番最後のLineの１つ上のLineが格納される
                            gintCurrentElePos = pintLoop
                            pintWork29 = pintLoop
                        End If
                    End If
                Next
                '色付け
                SetColor(gintCurrentElePos)
                pbolDoStopDone = True

                '2009.11.10
                If gstrSecondHalf = "true" Then
                    ' With second-half handling on, the second-half counter restarts and its panel
                    ' is hidden.
                    pintSecondHalfTimerCounter = 0
                    pnlSecondHalf.Visible = False
                End If

                pAutoTester.SetStop()

            Case "reset"
                'Reset
                '文字消去はMaru起動始め、戻りの直近で
                '入力制御画面戻りはInitialの後、スタートのコマンド　→　リセット後の最初のコマンドで実行

                '===> 変更 （Pro-BellのTimer情報が消えるため）Start <===
                gclsVideoLoad.Values.IsVideoPlay = False
                ' The video-play flag is saved as False before ResetProc clears the screen.
                gclsVideoLoad.Save()

                ResetProc()

                pAutoTester.Reset()
            Case "recoverymarks"
                ' The marks apply only when field 2 names this terminal's function. Fields 3 to 18
                ' are the GOEs of elements 1 to 16, and a blank one turns that GOE label red.
                ' Fields 19 to 23 fill the points of component panels 1 to 5, but only for visible
                ' panels.
                If pstrPart.Length > 2 AndAlso gstrPrevFunction = pstrPart(2) Then
                    For pintLoop = 1 To 16
                        If Trim(pstrPart(pintLoop + 2)) <> "" Then
                            SetGOEOnly(pintLoop, pstrPart(pintLoop + 2))
                        Else
                            lblElmGOE(pintLoop).BackColor = Color.Red
                        End If
                    Next
                    For pintLoop = 1 To 5
                        If pnlPcBase(pintLoop).Visible = True Then
                            lblPcPoints(pintLoop).Text = pstrPart(pintLoop + 18)
                        End If
                    Next
                End If
            Case "time"
                'Play timer

                lblTime.Text = Trim(Replace(pstrPart(1), ".", ":"))
                'Restartの為のAlive Control
                'Iniの連番に通信の可能性を振り分けている
                If pbolChangeBackupToMain = True Then
                    pintAliveCount2 = 0
                Else
                    pintAliveCount = 0
                End If

            Case "timer"
                '          'Elapsed Time 10th
                If pbolJudgeTimerPriority = False Then
                    lblTimer.Text = Trim(Replace(pstrPart(1), ".", ":"))
                End If

            Case "totaltime"
                '         'Elapsed Time
                pbolJudgeTimerPriority = True
                lblTimer.Text = Trim(Replace(pstrPart(1), ".", ":"))

                'Card 11 //Elements
            Case "elements", "revise", "elements-s"
                ' The marks are sent again only when SetElement reports that the send status
                ' changed. The auto tester always receives the element number and name.
                If EReturnSetElement.SendStatusChanged = SetElement(pstrPart) Then
                    SendAllMarkProc()
                End If
                pAutoTester.SetElement(CInt(pstrPart(1)), pstrPart(2).Trim())

            Case "frrstoallprovideelements"
                If YesOrNoCommand(pstrPart(1), pstrJudgeID) Then
                    ' Both commands load the RS elements, but tojselementgoepcs first clears
                    ' elements, GOE, components and deductions.
                    SetRsElements(pstrPart)
                End If

            Case "tojselementgoepcs"
                If YesOrNoCommand(pstrPart(1), pstrJudgeID) Then
                    ResetElementsGoePcsDeduction()
                    SetRsElements(pstrPart)
                End If

            Case "2ndhalfstartnum"
                ' Only an Event Referee terminal with second-half handling stores the start
                ' number. Calling Stop and then Start on the timer restarts its interval from
                ' zero.
                If gstrSecondHalf = "true" Then
                    If InStr(1, gstrPrevFunction, "Event Referee") Then
                        pstrSecondHalfStartNum = pstrPart(1)
                        pintSecondHalfTimerCounter = 0
                        If Not timSecondHalf Is Nothing Then
                            timSecondHalf.Stop()
                            timSecondHalf.Start()
                        End If
                    End If
                End If

            Case "2ndhalfbonusstatus"
                If InStr(1, gstrPrevFunction, "Event Referee") Then
                    changeSecondHalfBonus(pstrPart)
                End If

            Case "dancefall", "dancefall-s"
                ' Field 1 is the element number for both the fall and its cancel.
                AddDanceFall(pstrPart(1))

            Case "dancefallcancel", "dancefallcancel-s"
                DeleteDanceFall(pstrPart(1))

            Case "currentno"
                'Card 12 //Start Next
            Case "next", "next-s"
                ' Next is passed only to the auto tester.
                pAutoTester.SetNext(CInt(pstrPart(1)))
            Case "clearelement"
                '   clear the specified line information
                pintWork29 = CInt(pstrPart(1))
                ClearElements(pintWork29)
            Case "review", "review-s"
                pintWork29 = CInt(pstrPart(1))
                ' Non-dance categories always mark the review. Dance marks it only on an Event
                ' Referee terminal.
                If (gstrCategoryChar <> "D") Or (gstrCategoryChar = "D" And InStr(1, gstrPrevFunction, "Event Referee")) Then
                    SetInfoStatus(pintWork29, eStatusInfo.Review1st, True)
                    lblElmNo(pintWork29).BackColor = Color.Red
                    lblElmNo(pintWork29).ForeColor = Color.White
                End If
            Case "reviewcancel", "reviewcancel-s"
                Try
                    ' The element is found through gCancelReviewCancel. Any exception is ignored
                    ' and leaves the line unchanged.
                    pintWork29 = gCancelReviewCancel(pstrPart(1))
                    SetInfoStatus(pintWork29, eStatusInfo.Review1st, False)
                    lblElmNo(pintWork29).BackColor = Color.Blue
                    lblElmNo(pintWork29).ForeColor = Color.White
                Catch ex As Exception

                End Try
            Case "wrongedge-e"
                '2009.11.13 change
                pintWork29 = pstrPart(1)
                ' The wrong-edge flag is set here and cleared by "wringedgecancel" as spelled.
                ' Unlike fall and BV, neither command calls SetInfo.
                SetInfoStatus(pintWork29, eStatusInfo.WrongEdge, True)

            Case "wringedgecancel"
                '2009.11.13 change
                pintWork29 = pstrPart(1)
                SetInfoStatus(pintWork29, eStatusInfo.WrongEdge, False)

            Case "sysfall", "sysfall-s"
                pintWork29 = pstrPart(1)
                ' The fall flag changes and SetInfo redraws the element's info.
                SetInfoStatus(pintWork29, eStatusInfo.Fall, True)
                SetInfo(pintWork29)
            Case "sysfallcancel", "sysfallcancel-s"
                'Fall Wrong Count   09 27 2004
                pintWork29 = pstrPart(1)
                SetInfoStatus(pintWork29, eStatusInfo.Fall, False)
                SetInfo(pintWork29)
            Case "elementsbv"
                '2009.03.04
                pintWork29 = pstrPart(1)
                ' A BV of 0 in field 2 sets the no-BV flag, and any other number clears it.
                If CInt(pstrPart(2)) = 0 Then
                    SetInfoStatus(pintWork29, eStatusInfo.NoBv, True)
                Else
                    SetInfoStatus(pintWork29, eStatusInfo.NoBv, False)
                End If
                SetInfo(pintWork29)
            Case "frrsdeleteelement", "frdodeleteelement", "frdodeleteelement-s"
                'Delete
                pintWork29 = pstrPart(1)
                ' The line is deleted on screen and then reported to the auto tester.
                DeleteLine(pintWork29)
                pAutoTester.DeleteElement(pstrPart(1))
            Case "frrsinsertelement", "frdoinsertelement", "frdoinsertelement-s"
                pintWork29 = pstrPart(1)
                InsertLine(pintWork29)
                ' The auto tester is barred from sending before it is told of the insertion.
                pAutoTester.CanSend = False
                pAutoTester.InsertElement(pstrPart(1))
                'Insert Between Delete
            Case "authorized", "authorized-s"
                ' Authorization is ignored when elements are already decided and Send or Help is
                ' still enabled. Otherwise the elements are marked decided and all input is
                ' closed.
                If gbolDecideElements And (btnSend.Enabled Or btnHelp.Enabled) Then
                Else
                    DispStatus(STS_AUTHORIZED)
                    gbolDecideElements = True
                    AllInputDone()
                    pAutoTester.SetAuthorized()
                End If
            Case "authorizedcancel", "authorizedcancel-s"
                DispStatus(STS_CANCEL_AUTHORIZED)
                gbolDecideElements = False
                pAutoTester.CancelAuthorized()
            Case "frrstojshurryup"
                'Hurry Up   02 18 2003
                If YesOrNoCommand(pstrPart(1), pstrJudgeID) Then
                    ' Hurry-up is shown only while the Send button does not read "SENT".
                    If btnSend.Text <> "SENT" Then
                        DispStatus(STS_HURRY_UP)
                    End If
                End If

            Case "frrstojslock"
                If YesOrNoCommand(pstrPart(1), pstrJudgeID) Then
                    ' Lock and unlock share setJsButtonLock and differ only in the flag passed.
                    setJsButtonLock(pstrPart, False)

                    pAutoTester.SetLocked()

                End If

            Case "frrstojsunlock"
                'Unlock
                If YesOrNoCommand(pstrPart(1), pstrJudgeID) Then
                    setJsButtonLock(pstrPart, True)

                    pAutoTester.CancelLocked()

                End If

            Case "saver"
                Saver(CInt(pstrPart(1)))

            Case "frrstojsbackupcoveron"
                'RS control saver
                If YesOrNoCommand(pstrPart(1), pstrJudgeID) Then
                    ' The backup cover is turned on with 1 and off with 0.
                    BackupSaver(1)
                End If

            Case "frrstojsbackupcoveroff"
                'RS control saver
                If YesOrNoCommand(pstrPart(1), pstrJudgeID) Then
                    BackupSaver(0)
                End If

            Case "performancetimerstart"
                'Performance Timer Started time
                If gstrWithVideo = "yes" AndAlso gintVideoStatus = VIDEO_RECORDING Then
                    gdblProgramStartTime = 0
                    If pdtVideoStartTime <> DateTime.MinValue Then
                        Dim timeSpan = DateTime.Now - pdtVideoStartTime
                        Dim videoDiffTime As Integer = timeSpan.TotalSeconds
                        If videoDiffTime >= 0 Then
                            gdblProgramStartTime = videoDiffTime
                        End If
                    End If
                    gclsVideoLoad.Values.ProgramStartTime = gdblProgramStartTime
                    gclsVideoLoad.Save()
                End If
            Case "performancetimerstop"
                'Performance Timer Stopped time
                If gstrWithVideo = "yes" Then
                    If gintVideoStatus = VIDEO_RECORDING Then
                        If pdtVideoStartTime <> DateTime.MinValue Then
                            Dim timeSpan = DateTime.Now - pdtVideoStartTime
                            Dim videoDiffTime As Integer = timeSpan.TotalSeconds
                            If videoDiffTime >= 0 Then
                                gdblProgramEndTime = videoDiffTime
                            End If
                        End If
                    End If

                    ' The stamp is cleared whenever video is on, even when not recording. This
                    ' stops vcstop from computing an end time a second time.
                    pdtVideoStartTime = DateTime.MinValue

                End If
            Case "FrRsToAllCover".ToLower
                ' The remaining cover and IP commands are handed on with their fields.
                ChangeCover(pstrPart)
            Case "changevideoipfor"
                ChangeVideoIP(pstrPart)
            Case "changeipforprs"
                ChangeIPforPRS(pstrPart(1))
            Case "changeipforbrs"
                ChangeIPforBRS(pstrPart(1))
            Case "setautotest"
                'AutoTest
                If pstrPart(1).ToLower = "yes" Then
                    If gstrBackUpMode <> "true" Then
                        pAutoTester.IsActived = True

                        '負荷
                        Dim Load = "low"
                        If pstrPart.Length >= 3 Then
                            Load = pstrPart(2).ToLower
                        End If

                        If Load = TestLoad.High.ToString.ToLower Then
                            pAutoTester.ChangeLoad(TestLoad.High)
                            Me.BackColor = gclsColors.AutoTestHighFormBackColor
                            frmSaver.BackColor = gclsColors.AutoTestHighFormBackColor

                        Else
                            pAutoTester.ChangeLoad(TestLoad.Low)
                            Me.BackColor = gclsColors.AutoTestLowFormBackColor
                            frmSaver.BackColor = gclsColors.AutoTestLowFormBackColor

                        End If
                    Else
                        If Not pAutoTester Is Nothing Then
                            pAutoTester.Dispose()
                            pAutoTester = Nothing
                        End If

                        pAutoTester = New AutoTester()
                        pAutoTester.IsActived = False
                        Me.BackColor = gclsColors.PrimaryFormBackColor
                        frmSaver.BackColor = gclsColors.SaverFormBackColor
                    End If
                Else
                    '通常
                    If gstrBackUpMode <> "true" Then
                        pAutoTester.IsActived = False
                        Me.BackColor = gclsColors.PrimaryFormBackColor
                    Else
                        pAutoTester.IsActived = False
                        Me.BackColor = gclsColors.BackupFormBackColor
                    End If

                End If


            Case "vcstart", "vcstart-s"
                'video camera record start
                If gstrWithVideo = "yes" Then
                    'Video関連ファイルの削除
                    DeleteFile(gstrVideoFolder, "*.avi")

                    '前回データが残ったままならClear
                    If gintVideoStatus = VIDEO_PLAYING Or gintVideoStatus = VIDEO_RECORDING Then
                        lblVideoMessage.Visible = False
                        lblCurrentTime.Text = "--:--.--"
                        ' The video reset runs through Invoke when this runs off the UI thread.
                        If Me.InvokeRequired Then
                            Dim d As New ResetProcInvoker(AddressOf VideoResetProcSub)
                            Me.Invoke(d)
                        Else
                            VideoResetProcSub()
                        End If
                        gbolPlayingVideo = False
                    End If

                    'VideoControl
                    VideoStartVcRecording()

                    'Performance Timer Start
                    pdtVideoStartTime = DateTime.Now

                    'もし記録が残っていればClear
                    If gdblProgramStartTime > 0 And (pdtVideoStartTime <> DateTime.MinValue) Then
                        gdblProgramStartTime = 0
                    End If
                    gdblProgramEndTime = 0

                    gclsVideoLoad.Values.ProgramStartTime = gdblProgramStartTime
                    gclsVideoLoad.Values.ProgramEndTime = gdblProgramEndTime
                    gclsVideoLoad.Save()

                End If
            Case "vcstop", "vcstop-s"
                'video camera record stop

                If gstrWithVideo = "yes" Then
                    'VideoControl
                    VideoStopVcRecording()

                    'Performance Timer Stop
                    If gdblProgramEndTime = 0 And (pdtVideoStartTime <> DateTime.MinValue) Then
                        Dim timeSpan = DateTime.Now - pdtVideoStartTime
                        Dim videoDiffTime As Integer = timeSpan.TotalSeconds
                        If videoDiffTime >= 0 Then
                            gdblProgramEndTime = videoDiffTime
                        End If
                    End If

                    VideoProgramTime()

                    pdtVideoStartTime = DateTime.MinValue

                End If
            Case "vcrecordtiminggap"
                gsngVcRecordTimingGap = CSng(pstrPart(1))
                ' The recording gap is stored before VideoCalcGap uses it.
                VideoCalcGap()
            Case "vctimeforjs", "vctimeforjs-s"
                If gstrWithVideo = "yes" Then
                    'Calcurate
                    For pintLoop = 1 To MAX_ELEMENT
                        'Start Time
                        gstrCutTime(pintLoop * 2 - 1) = _
                        VideoCalcTimeShift(Replace(pstrPart(pintLoop * 2 - 1), ";", ":"))
                        'End Time
                        gstrCutTime(pintLoop * 2) = _
                        VideoCalcTimeShift(Replace(pstrPart(pintLoop * 2), ";", ":"))

                        '2011.03.22
                        'Countの時はThe original time is not output
                        gstrCutDefaultTime(pintLoop * 2 - 1) = gstrCutTime(pintLoop * 2 - 1)
                        gstrCutDefaultTime(pintLoop * 2) = gstrCutTime(pintLoop * 2)

                        If gstrCutDefaultTime(pintLoop * 2) IsNot Nothing Then
                            gdblElePosSt = ConvTimeStr2Double(gstrCutDefaultTime(pintLoop * 2 - 1))
                            gdblElePosEd = ConvTimeStr2Double(gstrCutDefaultTime(pintLoop * 2))
                        End If
                    Next

                    ' The saved lists are cleared and replaced with copies of both arrays before
                    ' the video data is saved.
                    gclsVideoLoad.Values.CutTime.Clear()
                    gclsVideoLoad.Values.CutDefaultTime.Clear()

                    gclsVideoLoad.Values.CutTime = New List(Of String)(gstrCutTime)
                    gclsVideoLoad.Values.CutDefaultTime = New List(Of String)(gstrCutDefaultTime)

                    gclsVideoLoad.Save()

                End If
            Case "frjsallmarks"
                ' Marks, deductions and lift over-time from other terminals are handed to the
                ' backup setters with all their fields.
                SetBackUpGOEAndPCS(pstrPart)
            Case "frjsalldeductions"
                SetBackUpDeduction(pstrPart)

            Case "danceliftovertime"
                SetBackupLiftTimeOver(pstrPart)

        End Select

    End Sub

#Region "By Form Control"

#End Region
#End Region
#End Region

End Class
