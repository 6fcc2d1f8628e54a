' Runs the video panel that records the live feed and then plays the recording back for review. A
' VideoGrabber writes the feed to timestamped AVI files, and a hosted VideoPlayerVg plays them
' back; ChangeVisible switches which of the two is shown. On load the control builds the player,
' restarts recording through ResetVideoProc, reads the judge and referee feature settings and
' applies the time-shift span. A review cycle runs startVcRecording, then stopVcRecording, which
' waits for the completion event before LoadVideo opens the file at the current element, and
' ResetProcSub returns to the recorder view. Global flags such as gbolRecording,
' gbolRecordStopFlag, gbolPlayerOpened and gintVideoStatus link the blocking wait loops to the
' event handlers below.
Imports System.Diagnostics
Imports System.Threading

Imports System.Windows.Forms
Imports System.Windows.Forms.Integration

Imports GalmeVik

Public Class ctrlVideo

    '◆変数定義
    Private plngDuration As Long               '動画の長さ

    ' タイマー
    Private pSw As Stopwatch = New Stopwatch
    ''' <summary>
    ''' Measured start delay in seconds; -1 means nothing has been measured yet, and CalcGap then
    ''' treats the gap as zero.
    ''' </summary>
    Private psngDoRecordTimingGap As Single = -1
    ''' <summary>
    ''' Gap in seconds that CalcTimeShift adds to cut times; it is recomputed by CalcGap after each
    ''' recording start.
    ''' </summary>
    Public psngRecordTimingGap As Single = -1       '変更 20190102

    ' For ElementHost and VideoPlayerVg.
    Private pehVideoPlayer As ElementHost
    ''' <summary>
    ''' WPF player hosted through pehVideoPlayer; most command methods below exit silently while it
    ''' is Nothing, for example after disposal.
    ''' </summary>
    Private pccVideoPlayer As GalmeVik.Views.VideoPlayerVg

    ''' <summary>
    ''' Feature settings for each category, reloaded from file by LoadVideoConfig.
    ''' </summary>
    Private pclsVideoConfig As New clsVideoConfig
    ''' <summary>
    ''' Settings block chosen last by ReflectVideoConfigCore; IsUsedMeasurementTime and
    ''' UseMeasurementTime read it.
    ''' </summary>
    Private pvideoConfOp As New VideoConfigOperation

    ''' <summary>
    ''' Raised through OnVideoError when ResetVideoProc cannot initialise the grabber.
    ''' </summary>
    Public Event VideoError(ByVal sender As Object, ByVal e As EventArgs)

    Private Sub ctrlVideo_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        '----------------------------------------------------------------------
        '   機能：動画コントロールロード処理
        ' 引数：なし
        ' 戻値：なし
        '----------------------------------------------------------------------
        gLogger.WriteAppLog("Video controller is loading.", gclsInitRS.IdentificationCode)

        ' オブジェクト生成
        pehVideoPlayer = New ElementHost()
        ' ElementHost is the WinForms container for the WPF player; the player becomes its Child
        ' below.
        pccVideoPlayer = New GalmeVik.Views.VideoPlayerVg()

        ' サイズ、配置設定
        pehVideoPlayer.Location = New Point(0, 0)
        pehVideoPlayer.Size = New Size(857, 406)
        pehVideoPlayer.Child = pccVideoPlayer

        ' WindowsFormにElementHostをリンク
        Me.Controls.Add(pehVideoPlayer)
        ' Brings the host in front of the grabber so the player covers it when both are visible.
        pehVideoPlayer.BringToFront()

        ' メディアオープンイベントをリンク
        AddHandler pccVideoPlayer.CustomProperty.OnMediaOpened, AddressOf VideoPlay_OnMediaOpened
        AddHandler pccVideoPlayer.CustomProperty.OnMediaFailed, AddressOf VideoPlay_OnMediaFailed
        AddHandler pccVideoPlayer.CustomProperty.OnImmediateElement, AddressOf VideoPlay_OnImmediateElement

        ' --- 以下Video関係初期化

        ' 共通設定値読込
        ResetVideoProc()

        'ＰＣと再生機との差吸収秒数
        modJudge.GetSettings()

        ' 部門別機能設定設定
        LoadVideoConfig()

        ' ビデオコントローラの秒数が正常に読み込まれたか判別する。
        Dim tryLoadVideoShiftSpan As Integer = 0
        ' A value that cannot be parsed falls back to 3 seconds and one above 10 is capped at 10;
        ' either correction is written back to the config. Other values pass through unchanged, so
        ' "12" becomes 10 and "5" stays 5.
        If Not Integer.TryParse(gstrVideoShiftSpan, tryLoadVideoShiftSpan) Then
            ' 読み込み失敗
            tryLoadVideoShiftSpan = 3
            gstrVideoShiftSpan = tryLoadVideoShiftSpan
            modJS.WriteConfig()
        ElseIf tryLoadVideoShiftSpan > 10 Then
            ' 上限超過
            tryLoadVideoShiftSpan = 10
            gstrVideoShiftSpan = tryLoadVideoShiftSpan
            modJS.WriteConfig()
        End If

        ' Applied after the player exists; SetTimeShiftSpan does nothing while pccVideoPlayer is
        ' Nothing.
        SetTimeShiftSpan(tryLoadVideoShiftSpan)
    End Sub

    Private Sub ctrlVideo_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' 動画ビューアー
        If VideoGrabber Is Nothing = False Then
            ' Stops recording, preview and source before disposing the grabber, then clears the
            ' field so the Nothing checks elsewhere skip it.
            With VideoGrabber
                .IPCameraURL = ""
                .StopRecording()
                .StopPreview()
                .Stop()
                .SetVideoSource_FileOrURL(Nothing)
                VideoGrabber.Dispose()
                VideoGrabber = Nothing
            End With
        End If

        If pccVideoPlayer Is Nothing = False Then
            ' Resets the player's video state before the host that contains it is disposed.
            pccVideoPlayer.CustomProperty.InitializeVideo()
            pccVideoPlayer = Nothing
        End If
        If pehVideoPlayer Is Nothing = False Then
            pehVideoPlayer.Dispose()
            pehVideoPlayer.Parent = Nothing
            pehVideoPlayer = Nothing
        End If

        gLogger.WriteAppLog("Video controller is disposed.", gclsInitRS.IdentificationCode)
    End Sub

    Protected Overridable Sub OnVideoError(ByVal e As EventArgs)
        RaiseEvent VideoError(Me, e)
    End Sub

    ''' <summary>
    ''' Recorder shows the grabber, hides the player and resets its time rectangle and frame
    ''' position. Player shows the player and hides the grabber, but if the host is missing the
    ''' grabber stays visible so the panel is not blank.
    ''' </summary>
    Public Sub ChangeVisible(ByVal type As VideoType)
        '----------------------------------------------------------------------
        '   機能：表示移動関数
        ' 引数：[I]  type        Recorder:コントローラ表示
        '                         Player:再生表示
        ' 戻値：なし
        '----------------------------------------------------------------------

        Select Case type
            Case VideoType.Recorder

                If VideoGrabber Is Nothing = False Then
                    VideoGrabber.Visible = True
                End If

                If pehVideoPlayer Is Nothing = False Then
                    pehVideoPlayer.Visible = False

                    InitializeTimeRectangle()
                    ' 動画フレーム表示位置の初期化
                    InitializeVideo()
                End If

            Case VideoType.Player
                If pehVideoPlayer Is Nothing = False Then
                    pehVideoPlayer.Visible = True

                    If VideoGrabber Is Nothing = False Then
                        VideoGrabber.Visible = False
                    End If
                Else

                    If VideoGrabber Is Nothing = False Then
                        VideoGrabber.Visible = True
                    End If
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Chooses the referee settings when the previous function contains "Event Referee" and the
    ''' judge settings otherwise, then picks the category block by gstrCategoryChar. A character
    ''' other than M, L, P, D or S applies nothing and keeps the previous pvideoConfOp.
    ''' </summary>
    Public Sub ReflectVideoConfig()

        ' 判定プレビュー状態の場合は判定種目情報で表示
        If gstrPrevFunction.Contains("Event Referee") Then

            ' 部門別機能設定設定
            Select Case gstrCategoryChar
                Case "M"
                    ReflectVideoConfigCore(pclsVideoConfig.Settings.Referee.Men)
                Case "L"
                    ReflectVideoConfigCore(pclsVideoConfig.Settings.Referee.Ladies)
                Case "P"
                    ReflectVideoConfigCore(pclsVideoConfig.Settings.Referee.Pairs)
                Case "D"
                    ReflectVideoConfigCore(pclsVideoConfig.Settings.Referee.IceDance)
                Case "S"
                    ReflectVideoConfigCore(pclsVideoConfig.Settings.Referee.SynchronizedSkating)
            End Select

        Else

            ' 部門別機能設定設定
            Select Case gstrCategoryChar
                Case "M"
                    ReflectVideoConfigCore(pclsVideoConfig.Settings.Judge.Men)
                Case "L"
                    ReflectVideoConfigCore(pclsVideoConfig.Settings.Judge.Ladies)
                Case "P"
                    ReflectVideoConfigCore(pclsVideoConfig.Settings.Judge.Pairs)
                Case "D"
                    ReflectVideoConfigCore(pclsVideoConfig.Settings.Judge.IceDance)
                Case "S"
                    ReflectVideoConfigCore(pclsVideoConfig.Settings.Judge.SynchronizedSkating)
            End Select

        End If

    End Sub

    ''' <summary>
    ''' True only when the video controller and time measuring are both enabled in the last applied
    ''' settings; with the controller disabled the result is False whatever time measuring is set
    ''' to.
    ''' </summary>
    Public Function IsUsedMeasurementTime() As Boolean
        '----------------------------------------------------------------------
        '   機能：タイム計測ができるかを取得する関数
        ' 引数：[I]  なし
        ' 戻値：[O]  計測状態(True/False)
        '----------------------------------------------------------------------
        If Not pvideoConfOp.VideoController.IsUsed Then
            Return False
        ElseIf pvideoConfOp.TimeMeasuring.IsUsed Then
            Return True
        End If
        Return False
    End Function


#Region "Private Method"

    Private Sub LoadVideoConfig()

        ' A fresh instance is created on every load, so no settings from an earlier load remain.
        pclsVideoConfig = New clsVideoConfig
        If pclsVideoConfig.LoadConfigFile() Then
            ' 無事に終了
            Return
        End If

        ' エラー発生時
        Dim clicked As DialogResult = MessageBox.Show("ビデオコントローラ設定ファイルが破損しているため設定ファイルを初期化します。",
                                                      "エラー",
                                                      MessageBoxButtons.OK,
                                                      MessageBoxIcon.Error,
                                                      MessageBoxDefaultButton.Button2)
        ' On a broken file the user is told, a default file is written and loaded once more; a
        ' second message appears only if that reload also fails.
        If clicked = DialogResult.OK Then
            pclsVideoConfig.CreateDefalutConfigFile()
            If pclsVideoConfig.LoadConfigFile() Then
                Return
            End If
            MessageBox.Show("ビデオコントローラ設定ファイルの初期化に失敗しました。",
                            "エラー",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error,
                            MessageBoxDefaultButton.Button2)
        End If

    End Sub

    Private Function PlayInitialProc() As Long
        '----------------------------------------------------------------------
        '   機能：プレーヤー初期化関数
        ' 引数：[O]  PlayInitialProc  データバッファクリアフラグ
        '         <>0:エラー
        '         =0:正常
        '----------------------------------------------------------------------
        Dim lngRet As Long

        lngRet = 0

        PlayInitialProc = lngRet
    End Function

    ''' <summary>
    ''' Stops every capture activity, waits briefly, then reinitialises the grabber and starts a
    ''' held recording into a new file. Unlike the Disposed handler, it does not check VideoGrabber
    ''' for Nothing first.
    ''' </summary>
    Public Sub ResetVideoProc()
        '----------------------------------------------------------------------
        '   機能：ビデオコントロール初期化関数
        ' 引数：なし
        ' 戻値：なし
        '----------------------------------------------------------------------
        Dim lngRet As Long

        gLogger.WriteAppLog("Reset Video Process.", gclsInitRS.IdentificationCode)

        ' 録画停止
        With VideoGrabber
            .IPCameraURL = ""
            .StopRecording()
            .StopPreview()
            .Stop()
            .SetVideoSource_FileOrURL(Nothing)
            ' Short pause after stopping, before InitialVideo reconfigures the grabber.
            Thread.Sleep(100)
        End With

        ' コントロールの初期化処理
        lngRet = modVideo.InitialVideo(VideoGrabber, False)
        ' A return of -1 from InitialVideo is reported through VideoError, and the recording setup
        ' below still runs afterwards.
        If lngRet = -1 Then
            OnVideoError(New EventArgs)
        End If

        With VideoGrabber
            .RecordingCanPause = True
            .RecordingPauseCreatesNewFile = True

            ' The file name uses the current time to the second, so two resets within the same
            ' second produce the same path.
            gstrVideoFilePath = gstrVideoFolder & "\BELREVIK_" & Now.ToString("yyyyMMdd_HHmmss") & ".avi"

            ' 録画開始
            .RecordingFileName = gstrVideoFilePath
            ' Recording starts in the held state; startVcRecording later calls ResumeRecording to
            ' start real capture into the file it names.
            .HoldRecording = True
            .StartRecording()

        End With

    End Sub

    ''' <summary>
    ''' Restarts the held recording only when gintVideoStatus is VIDEO_NONE, then always stops
    ''' playback, clears the cut times, stops the player and returns to the recorder view.
    ''' </summary>
    Public Sub ResetProcSub()
        '----------------------------------------------------------------------
        '   機能：ビデオ用初期化後処理関数
        ' 引数：なし
        ' 戻値：なし
        '----------------------------------------------------------------------
        gLogger.WriteAppLog("Reset Video Process Sub.", gclsInitRS.IdentificationCode)
        ' The recording is restarted here only when the status is VIDEO_NONE. Other states keep the
        ' current recording state.
        If gintVideoStatus = VIDEO_NONE Then
            '録画再開
            With VideoGrabber
                .RecordingCanPause = True
                .RecordingPauseCreatesNewFile = True

                ' 録画開始
                gstrVideoFilePath = gstrVideoFolder & "\BELREVIK_" & Now.ToString("yyyyMMdd_HHmmss") & ".avi"
                .RecordingFileName = gstrVideoFilePath
                .HoldRecording = True
                .StartRecording()

            End With
        End If

        ' 再生停止
        stopVideo()
        ' カット時間の初期化
        WriteCutTime(0)
        ' プレーヤー停止
        PlayTerminateProc()
        ' 表示を動画コントローラへ変更
        ChangeVisible(VideoType.Recorder)
        ' Hides the REC label, which startVcRecording shows and stopVideo hides.
        lblVideoRec.Visible = False

    End Sub

    Private Sub PlayTerminateProc()
        '----------------------------------------------------------------------
        '   機能：プレーヤー終了処理関数
        ' 引数：なし
        ' 戻値：なし
        '----------------------------------------------------------------------

        ' プレーヤー停止
        VideoStop()
        ' Lets queued window messages run so the player's stop takes effect before the caller
        ' continues.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Order matters: stop playback, name a new file, save that name for the player, switch
    ''' recording to it, then restart the stopwatch right before resuming so the recording-started
    ''' event can measure the delay.
    ''' </summary>
    Public Sub startVcRecording()
        '----------------------------------------------------------------------
        '   機能：動画録画開始処理関数
        ' 引数：なし
        ' 戻値：なし
        '----------------------------------------------------------------------

        ' 再生停止
        PlayTerminateProc()

        Thread.Sleep(100)

        ' 録画開始
        gstrVideoFilePath = gstrVideoFolder & "\BELREVIK_" & Now.ToString("yyyyMMdd_HHmmss") & ".avi"   '20180829追加

        ' 再生対象の動画ファイル情報を保存
        gclsVideoLoad.Values.VideoFilePath = gstrVideoFilePath
        ' The saved path and play flag record which file the player should open once recording
        ' stops.
        gclsVideoLoad.Values.IsVideoPlay = True
        gclsVideoLoad.Save()

        VideoGrabber.RecordToNewFileNow(gstrVideoFilePath, True)
        ' If resuming throws, the method returns before gbolRecording, gintVideoStatus and the REC
        ' label are updated, so the panel still looks not-recording.
        Try 'STATE_RECORD_PAUSEDへの遷移保証コード
            pSw.Restart()
            VideoGrabber.ResumeRecording()
            gbolRecording = True
            ' gintVideoStatus: VIDEO_INIT is set on ready-to-start, VIDEO_RECORDING while recording,
            ' VIDEO_PLAYING once paused by stopVideo.
            gintVideoStatus = VIDEO_RECORDING
            lblVideoRec.Visible = True
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Pauses recording, then pumps messages until the recording-completed event sets
    ''' gbolRecordStopFlag or the time limit passes. On completion it loads the file for playback;
    ''' otherwise it starts over through ResetVideoProc.
    ''' </summary>
    Public Sub stopVcRecording()
        '----------------------------------------------------------------------
        '   機能：動画録画停止処理関数
        ' 引数：なし
        ' 戻値：なし
        '-----------------------------------------------------------------------

        ' 再生停止
        If gbolRecording Then
            stopVideo()
            ' Both flags are cleared before waiting so only events arriving from now on count,
            ' gbolPlayerOpened for the later load and gbolRecordStopFlag for this wait.
            gbolPlayerOpened = False
            gbolRecordStopFlag = False

            Dim dtmNow As DateTime = Now
            Do
                Application.DoEvents()
                If gbolRecordStopFlag Then
                    gLogger.WriteAppLog("Recording is completed.", gclsInitRS.IdentificationCode)
                    Thread.Sleep(100)
                    Exit Do
                End If
            Loop Until Math.Abs(DateDiff(DateInterval.Second, dtmNow, Now)) > 5
            If gbolRecordStopFlag = False Then
                '最大までＲecording OnOffするビデオ機器の時不具合がおこる暫定対策
                gLogger.WriteWarnLog("Over the time limit of recording completed.", gclsInitRS.IdentificationCode)
            End If
        End If

        ' When nothing was recording on entry, gbolRecordStopFlag keeps whatever value it had
        ' before, and that value decides between loading and resetting.
        If gbolRecordStopFlag Then
            frmMain.ViewLoading(AddressOf LoadVideo)
        Else
            ResetVideoProc()
        End If


    End Sub

    ''' <summary>
    ''' Sets the player source, then waits up to about 10 seconds, pumping messages, for the
    ''' media-opened handler to set gbolPlayerOpened. Once open it applies the program time range
    ''' and parks the player on the current element between gdblElePosSt and gdblElePosEd.
    ''' </summary>
    Public Sub LoadVideo()
        '----------------------------------------------------------------------
        '   機能：動画ロード処理関数
        ' 引数：なし
        ' 戻値：なし
        '----------------------------------------------------------------------
        gLogger.WriteAppLog("Video file is loading.", gclsInitRS.IdentificationCode)
        VideoSource(gstrVideoFilePath)

        ' The source is assigned before the file check, so a missing file still replaces the
        ' player's media before the early return.
        If System.IO.File.Exists(gstrVideoFilePath) = False Then
            gLogger.WriteAppLog("Video file is not existed.", gclsInitRS.IdentificationCode)
            Return
        End If

        Dim dtmNow As DateTime = Now
        Do
            Application.DoEvents()
            If gbolPlayerOpened Then
                gLogger.WriteAppLog("Loading Video file is completed.", gclsInitRS.IdentificationCode)
                ChangeVisible(VideoType.Player)
                Exit Do
            End If
        Loop Until Math.Abs(DateDiff(DateInterval.Second, dtmNow, Now)) > 10
        If gbolPlayerOpened = False Then
            gLogger.WriteWarnLog("Over the time limit of loading video file.", gclsInitRS.IdentificationCode)
            MessageBox.Show("Video file read failed.")
        End If


        If gbolPlayerOpened Then
            VideoProgramTime()

            ' 要素時間指定__VideoController
            ' 同一要素を2度表示する不具合を解消
            VideoPlay(gdblElePosSt - 0.1, gdblElePosEd)
            System.Threading.Thread.Sleep(100)

            VideoPause(gdblElePosSt, gdblElePosEd)

            gbolPlayingVideo = True
        End If

    End Sub

    ''' <summary>
    ''' Undoes only the active side: a running recording is paused and the status moves to
    ''' VIDEO_PLAYING, and a playing video is stopped. An exception ends the method, leaving the
    ''' later flags as they were.
    ''' </summary>
    Private Sub stopVideo()

        ' 再生停止
        Try
            With VideoGrabber

                If gbolRecording Then
                    .PauseRecording()
                    gbolRecording = False
                    gintVideoStatus = VIDEO_PLAYING
                    lblVideoRec.Visible = False
                End If

                If gbolPlayingVideo Then
                    .StopPlayer()
                    gbolPlayingVideo = False
                End If

            End With

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Either value still at the -1 sentinel gives a zero gap; otherwise the measured delay minus
    ''' the global gap is used. For example, a measured 1.2 s and a global 0.5 s give a gap of 0.7
    ''' s.
    ''' </summary>
    Public Sub CalcGap()

        If gsngVcRecordTimingGap = -1 Or psngDoRecordTimingGap = -1 Then
            psngRecordTimingGap = 0
        Else
            psngRecordTimingGap = psngDoRecordTimingGap - gsngVcRecordTimingGap         '変更 20190102
        End If

    End Sub

    ''' <summary>
    ''' Counts in tenths of a second: the first two-digit field times 600, the second field times
    ''' 10, plus one tenths digit. The gap in tenths is added, the total is clamped at zero, and it
    ''' is passed to ConvTimeLong2Str in milliseconds. For example, "1:23.4" is padded to "01:23.4"
    ''' and gives 834; a 0.5 s gap adds 5 to make 839, and 83900 is passed on.
    ''' </summary>
    Public Function CalcTimeShift(ByVal strTime As String) As String
        '----------------------------------------------------------------------
        '   機能：タイムシフト処理関数
        ' 引数：[I]  strTime    カット時間
        ' 戻値：[O]  CalcTimeShift タイムシフト後のカット時間
        '----------------------------------------------------------------------
        Dim lngTime As Long
        Dim lngHour As Long
        Dim lngMinute As Long
        Dim lngSecond As Long
        Dim lngRecordTimingGap As Long

        ' Nothing is returned unchanged; the padding and Substring calls below need a non-null
        ' string.
        If IsNothing(strTime) Then
            CalcTimeShift = strTime
            Exit Function
        End If

        ' Pads a single leading digit so fields sit at positions 0, 3 and 6; this assumes a string
        ' shorter than 7 is one character short.
        If strTime.Length < 7 Then
            strTime = "0" & strTime
        End If

        ' タイムシフト
        lngHour = strTime.Substring(0, 2)
        lngMinute = strTime.Substring(3, 2)
        lngSecond = strTime.Substring(6, 1)

        lngTime = lngHour * 60 * 10 + lngMinute * 10 + lngSecond

        ' The gap is converted from seconds to tenths before it is assigned to a Long.
        lngRecordTimingGap = psngRecordTimingGap * 10
        lngTime = lngTime + lngRecordTimingGap

        If lngTime < 0 Then
            lngTime = 0
        End If

        CalcTimeShift = ConvTimeLong2Str(lngTime * 100, 1)

    End Function

    ''' <summary>
    ''' Reads the hh:mm:ss.fffffff text that the recording-started handler builds and keeps only the
    ''' first fraction digit. For example, "00:01:02.3456789" becomes 1*60 + 2 = 62 seconds plus
    ''' tenth 3, giving "62.3".
    ''' </summary>
    Private Function Elapse2Sec(ByVal strTime As String) As String
        '-------------------------------------------------------------------
        '   機能：経過時間の秒変換関数
        ' 引数：[I]  strTime    経過時間
        ' 戻値：[O]  経過時間(秒)
        '-------------------------------------------------------------------
        Dim lngTmpHour As Long
        Dim lngTmpMin As Long
        Dim lngTmpSec As Long
        Dim lngTmpMSec As Long

        lngTmpHour = Val(strTime.Substring(0, 2))
        lngTmpMin = Val(strTime.Substring(3, 2))
        lngTmpSec = Val(strTime.Substring(6, 2))
        lngTmpMSec = Val(strTime.Substring(9, 1))

        Elapse2Sec = (CStr(lngTmpHour * 3600 + lngTmpMin * 60 + lngTmpSec) & "." & CStr(lngTmpMSec))

    End Function

    ''' <summary>
    ''' Runs the external converter hidden and waits for it to exit; nothing runs if the source file
    ''' is missing, and a failure to start is ignored.
    ''' </summary>
    Private Sub ConvRecordingFile(ByVal strBeforeFile As String, ByVal strAfterFile As String)
        '----------------------------------------------------------------------
        '   機能：録画動画ファイル変換処理関数
        ' 引数：[I]  strBeforeFile  変換前動画ファイル
        '         [I]  strAfterFile    出力動画ファイル
        ' 戻値：なし
        '----------------------------------------------------------------------
        Dim objProc As System.Diagnostics.Process

        objProc = New System.Diagnostics.Process

        objProc.StartInfo.FileName = "ffmpegconv.exe"
        objProc.StartInfo.CreateNoWindow = True
        objProc.StartInfo.UseShellExecute = False

        If System.IO.File.Exists(strBeforeFile) Then
            objProc.StartInfo.Arguments = " """ & strBeforeFile & """ """ & strAfterFile & """"
            Try
                objProc.Start()
                objProc.WaitForExit()
            Catch ex As Exception
            End Try
        End If

    End Sub

#End Region

#Region "内部停止処理"
    ''' <summary>
    ''' Moves the current element's start and end by one second, back when bolLeftFlag is True and
    ''' forward otherwise. It also adjusts the element's duration counter, stores the new cut times
    ''' and replays the element.
    ''' </summary>
    Private Sub ChangeElementVideoTime(ByVal bolLeftFlag As Boolean)
        '----------------------------------------------------------------------
        '   機能：判定要素の開始、終了時刻を変更する
        ' 引数：[I]  bolLeftFlag    取消判定(False:起動,True:起動取消)
        ' 戻値：なし
        '----------------------------------------------------------------------
        Dim strTempStart As String
        Dim strTempEnd As String
        Dim strBeforeTempStart As String
        Dim strBeforeTempEnd As String

        Dim dblDuration As Double = 1
        Dim dblStartTime As Double      '要素の開始時刻
        Dim dblEndTime As Double        '要素の終了時刻

        ' Start and end of element n are kept at gstrCutTime(2n-1) and gstrCutTime(2n); a blank
        ' entry becomes the placeholder and the method exits without change.
        strTempStart = Trim(gstrCutTime((gintCurrentElePos * 2) - 1))
        If strTempStart = "" Then
            strTempStart = "?:??.?"
        End If
        strBeforeTempStart = strTempStart

        ' 終了時刻のデータ編集修正
        strTempEnd = Trim(gstrCutTime((gintCurrentElePos * 2)))
        If strTempEnd = "" Then
            strTempEnd = "?:??.?"
        End If

        strBeforeTempEnd = strTempEnd

        '開始・終了時刻が空の場合は何も処理をしない
        If strBeforeTempStart = "?:??.?" Or strBeforeTempEnd = "?:??.?" Then
            Exit Sub
        End If

        ' 開始時刻と終了時刻のデータ設定
        dblStartTime = ConvTimeStr2Double(strBeforeTempStart)
        dblEndTime = ConvTimeStr2Double(strBeforeTempEnd)

        ' 要素時間を計算する
        If bolLeftFlag Then
            '  起動取消
            dblStartTime = dblStartTime - dblDuration
            dblEndTime = dblEndTime - dblDuration

            ' A backward move that would take either time below zero is dropped before anything is
            ' stored. For example, start 0.5 s minus 1 gives -0.5, so nothing changes.
            If dblStartTime < 0 OrElse dblEndTime < 0 Then
                Exit Sub
            End If
            gintCutTimeDuration(gintCurrentElePos) -= Integer.Parse(CStr(dblDuration))
        Else
            '  起動
            dblStartTime = dblStartTime + dblDuration
            dblEndTime = dblEndTime + dblDuration
            gintCutTimeDuration(gintCurrentElePos) += Integer.Parse(CStr(dblDuration))
        End If

        Dim lngStarttime2 As Long
        Dim lngEndtime2 As Long

        ' Seconds become milliseconds for ConvTimeLong2Str; start 10.0 s and end 12.5 s moved back
        ' become 9000 and 11500.
        lngStarttime2 = Long.Parse(CStr(dblStartTime * 1000))
        lngEndtime2 = Long.Parse(CStr(dblEndTime * 1000))

        gstrCutTime((gintCurrentElePos * 2) - 1) = ConvTimeLong2Str(lngStarttime2, 1)
        gstrCutTime((gintCurrentElePos * 2)) = ConvTimeLong2Str(lngEndtime2, 1)

        ' The element position globals are read back from the stored strings, so playback uses
        ' exactly what was saved.
        gdblElePosSt = ConvTimeStr2Double(gstrCutTime((gintCurrentElePos * 2) - 1))
        gdblElePosEd = ConvTimeStr2Double(gstrCutTime((gintCurrentElePos * 2)))

        VideoPlay(gdblElePosSt, gdblElePosEd)

    End Sub
#End Region

#Region "コマンドＩ／Ｆ"



    ''' <summary>
    ''' The element range is set only for a non-empty range with end &gt; 0 and bolSetElem True;
    ''' with the defaults (0, 0) it just plays with no element range.
    ''' </summary>
    Sub VideoPlay(Optional ByVal dblStartTime As Double = 0, Optional ByVal dblEndTime As Double = 0, Optional ByVal bolSetElem As Boolean = True)
        'ビデオコントローラ再生命令
        If CheckGalmeVik() = False Then
            Exit Sub
        End If

        If pccVideoPlayer Is Nothing Then
            Exit Sub
        End If

        With pccVideoPlayer

            ' 要素時間設定
            If dblStartTime < dblEndTime And dblEndTime > 0 And bolSetElem Then
                .CustomProperty.SetElementTime(dblStartTime, dblEndTime)
            End If
            ' 再生実行
            .CustomProperty.Play(dblStartTime, dblEndTime, True)

        End With

    End Sub

    ''' <summary>
    ''' Uses the same range rule as VideoPlay, but always sets the element range when the range is
    ''' valid.
    ''' </summary>
    Sub VideoPause(Optional ByVal dblStartTime As Double = 0, Optional ByVal dblEndTime As Double = 0)
        'ビデオコントローラ停止命令
        If CheckGalmeVik() = False Then
            Exit Sub
        End If

        If pccVideoPlayer Is Nothing Then
            Exit Sub
        End If

        With pccVideoPlayer
            ' 要素停止時間設定
            If dblStartTime < dblEndTime And dblEndTime > 0 Then
                .CustomProperty.SetElementTime(dblStartTime, dblEndTime)
            End If

            ' 一時停止実行
            .CustomProperty.Pause(dblStartTime, dblEndTime)

        End With
    End Sub

    ''' <summary>
    ''' Stops the player and returns it to the start; PlayTerminateProc relies on this.
    ''' </summary>
    Sub VideoStop()
        'ビデオコントローラ停止+頭だし命令
        If CheckGalmeVik() = False Then
            Exit Sub
        End If

        If pccVideoPlayer Is Nothing Then
            Exit Sub
        End If

        pccVideoPlayer.CustomProperty.Stop()

    End Sub
    Sub VideoSource(ByVal strPath As String)
        'ビデオコントローラソース指定命令
        If CheckGalmeVik() = False Then
            Exit Sub
        End If

        If pccVideoPlayer Is Nothing Then
            Exit Sub
        End If

        ' Clears the opened flag before the new source is assigned, so LoadVideo waits for the
        ' open event of this file and not an earlier one. If the guards above exit first, the flag
        ' is left as it was.
        gbolPlayerOpened = False

        pccVideoPlayer.CustomProperty.MediaSource = strPath

    End Sub

    Sub VideoProgramTime()
        'ビデオコントローラプログラム開始時間設定命令

        If CheckGalmeVik() = False Then
            Exit Sub
        End If

        If pccVideoPlayer Is Nothing Then
            Exit Sub
        End If

        With pccVideoPlayer

            ' Applied only when start <= end, so equal times pass and a reversed range is ignored.
            If gdblProgramStartTime <= gdblProgramEndTime Then
                .CustomProperty.SetProgramTime(gdblProgramStartTime, gdblProgramEndTime)
            End If
        End With

    End Sub
    Sub InitializeTimeRectangle()
        'ビデオコントローラ移動用タイム矩形設定命令
        If CheckGalmeVik() = False Then
            Exit Sub
        End If

        If pccVideoPlayer Is Nothing Then
            Exit Sub
        End If

        pccVideoPlayer.CustomProperty.InitializeTimeRectangle()

    End Sub

    Public Sub InitializeVideo()
        'ビデオコントローラーの初期化命令
        If CheckGalmeVik() = False Then
            Exit Sub
        End If

        If pccVideoPlayer Is Nothing Then
            Exit Sub
        End If

        pccVideoPlayer.CustomProperty.InitializeVideo()

    End Sub

    Public Sub SetVideoController(ByVal bolVisible As Boolean)
        'ビデオコントローラー設定命令
        If CheckGalmeVik() = False Then
            Exit Sub
        End If

        If pccVideoPlayer Is Nothing Then
            Exit Sub
        End If

        pccVideoPlayer.CustomProperty.VisibleVideoController(bolVisible)

    End Sub

#End Region

#Region "Private Method"

    Private Sub ReflectVideoConfigCore(ByVal confOp As VideoConfigOperation)

        ' Stored before the guards so the measurement checks follow this selection even when the
        ' player cannot be updated.
        pvideoConfOp = confOp

        If CheckGalmeVik() = False Then
            Exit Sub
        End If

        If pccVideoPlayer Is Nothing Then
            Exit Sub
        End If

        ' Switches each player feature on or off from the matching setting in the chosen block.
        With pccVideoPlayer
            .CustomProperty.UseOverlay(confOp.VideoController.IsUsed)
            .CustomProperty.UsePlayAndPause(confOp.PlayAndPause.IsUsed)
            .CustomProperty.UseFastForward(confOp.FastForward.IsUsed)
            .CustomProperty.UseMeasurementTime(confOp.TimeMeasuring.IsUsed)
            .CustomProperty.UseTimeShift(confOp.TimeShift.IsUsed)
            .CustomProperty.UseSeekBar(confOp.SeekBar.IsUsed)
            .CustomProperty.UseTouchOperation(confOp.TouchOperation.IsUsed)
            .CustomProperty.UseThumbnail(confOp.VideoThumbnail.IsUsed)
        End With

    End Sub

#End Region

#Region "コマンドＩ／Ｆ-測定機能"

    ''' <summary>
    ''' Turning measurement on is allowed only if the current settings enable time measuring;
    ''' turning it off always goes through.
    ''' </summary>
    Sub UseMeasurementTime(ByVal bolMeasurering As Boolean)
        'ビデオコントローラ測定時間使用命令
        If CheckGalmeVik() = False Then
            Exit Sub
        End If

        If pccVideoPlayer Is Nothing Then
            Exit Sub
        End If


        With pccVideoPlayer
            ' 呼び出しようは事前に使用チェックを行う。
            If bolMeasurering Then
                If pvideoConfOp.TimeMeasuring.IsUsed Then
                    .CustomProperty.UseMeasurementTime(True)
                Else
                    .CustomProperty.UseMeasurementTime(False)
                End If
            Else
                .CustomProperty.UseMeasurementTime(False)
            End If
        End With

    End Sub

    Sub SetTimeShiftSpan(ByVal intSpan As Integer)
        'タイムシフト秒数の設定
        If CheckGalmeVik() = False Then
            Exit Sub
        End If

        If pccVideoPlayer Is Nothing Then
            Exit Sub
        End If


        With pccVideoPlayer
            .CustomProperty.SetTimeShiftSpan(intSpan)
        End With
    End Sub

#End Region

#Region "ビデオレコーダーイベント"

#Region "VideoPlayer"

    Private Sub VideoPlay_OnMediaOpened(ByVal sender As Object, ByVal e As EventArgs)
        ' オープンフラグをＯＮ
        gbolPlayerOpened = True
    End Sub

    Private Sub VideoPlay_OnMediaFailed(ByVal sender As Object, ByVal e As EventArgs)
        ' オープンフラグをＯＦＦ
        gbolPlayerOpened = False
        ' Clearing the flag makes a LoadVideo wait still in progress run until its time limit and
        ' then report the failure.
        MessageBox.Show("Video playback failed.")
    End Sub

    Private Sub VideoPlay_OnImmediateElement(ByVal sender As Object, ByVal e As ViewModels.ImmediateElementEventArgs)
        ' 親クラスのボタン押下処理を呼出
        frmMain.DoElmClicked(e.Request)
    End Sub

#End Region

#Region "Main Video Grabber"

    ''' <summary>
    ''' Does something only when a debugger is attached; otherwise a lost device is not handled
    ''' here.
    ''' </summary>
    Private Sub VideoGrabber_OnDeviceLost(ByVal sender As Object, ByVal e As EventArgs) Handles VideoGrabber.OnDeviceLost
        If Debugger.IsAttached Then
            Debugger.Break()
        End If
    End Sub

    Private Sub VideoGrabber_OnRecordingStarted(ByVal sender As Object, ByVal e As VidGrab.TOnFileNotificationEventArgs) Handles VideoGrabber.OnRecordingStarted
        '録画開始イベント
        gLogger.WriteAppLog("Video recording is started.", gclsInitRS.IdentificationCode)
        ' Stops the stopwatch started in startVcRecording, turns the elapsed time into seconds
        ' with one decimal, and recomputes the shift gap from it.
        pSw.Stop()
        Dim strTimer As String = Elapse2Sec(pSw.Elapsed.ToString("hh\:mm\:ss\.fffffff"))
        psngDoRecordTimingGap = CSng(strTimer)
        CalcGap()

    End Sub

    Private Sub VideoGrabber_OnRecordingReadyToStart(ByVal sender As Object, ByVal e As EventArgs) Handles VideoGrabber.OnRecordingReadyToStart
        '録画準備イベント
        gLogger.WriteAppLog("Video recording is readying to start.", gclsInitRS.IdentificationCode)
        ' Marks the recording as ready to start; stopVideo later sets VIDEO_PLAYING and
        ' ResetProcSub checks for VIDEO_NONE.
        gintVideoStatus = VIDEO_INIT  'Loading状態
    End Sub

    Private Sub VideoGrabber_OnRecordingCompleted(ByVal sender As Object, ByVal e As VidGrab.TOnRecordingCompletedEventArgs) Handles VideoGrabber.OnRecordingCompleted
        '録画完了イベント
        gLogger.WriteAppLog("Video recording is completed.", gclsInitRS.IdentificationCode)
        ' Ends the wait loop in stopVcRecording, which then loads the file for playback.
        gbolRecordStopFlag = True
    End Sub

    Private Sub VideoGrabber_OnDiskFull(ByVal sender As Object, ByVal e As EventArgs) Handles VideoGrabber.OnDiskFull
        '録画キャパオーバー
        gLogger.WriteWarnLog("Do not record video for disk full.", "")
    End Sub

#End Region

#End Region

End Class
