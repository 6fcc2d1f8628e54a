' Stand-in for the VideoGrabber SDK (VidGrab.VideoGrabber): a capture device and a player/renderer.
' It is a plain Control. Recording writes one small text file per segment (its length in 100 ns
' units) and raises the events that the programs wait for; the player opens such a file and moves
' PlayerTimePosition on a timer at PlayerSpeedRatio. No real video is captured or shown.
Imports System.IO
Imports System.Threading

Partial Public Class VideoGrabber
    Inherits UserControl

    Public Const TICKS_PER_SECOND As Long = 10000000
    Private Const FRAME_TICKS As Long = 400000      ' 25 frames a second
    Private Const PS_CLOSED As Integer = 0, PS_STOPPED As Integer = 1, PS_PAUSED As Integer = 5, PS_PLAYING As Integer = 10

    Public Event OnRecordingReadyToStart As EventHandler
    Public Event OnRecordingStarted As EventHandler(Of TOnFileNotificationEventArgs)
    Public Event OnRecordingPaused As EventHandler
    Public Event OnRecordingCompleted As EventHandler(Of TOnRecordingCompletedEventArgs)
    Public Event OnFirstFrameReceived As EventHandler
    Public Event OnFrameProgress As EventHandler(Of TOnFrameProgressEventArgs)
    Public Event OnFrameProgress2 As EventHandler(Of TOnFrameProgress2EventArgs)
    Public Event OnPlayerStateChanged As EventHandler(Of TOnPlayerStateChangedEventArgs)
    Public Shadows Event OnMouseDown As EventHandler(Of TOnVideoMouseUpDownEventArgs)
    Public Event OnDeviceLost As EventHandler
    Public Event OnDiskFull As EventHandler

    Public Shadows Property DoubleBuffered As Boolean
    Public Property HoldRecording As Boolean
    Public Property StoragePath As String = ""
    Public Property AutoFileName As TAutoFileName
    Public Property AutoFilePrefix As String = ""
    Public Property AutoFileSuffix As String = ""
    Public Property AutoFileNameDateTimeFormat As String = ""
    Public Property CaptureFileExt As String = ""
    Public Property OpenURLAsync As Boolean
    Public Property PlayerFileName As String = ""
    Public Property PlayerSpeedRatio As Double = 1.0
    Public Property PlayerDuration As Long
    ''' <summary>
    ''' Stays 0 in this stub, since nothing is captured; the SDK reports the frames dropped while
    ''' capturing.
    ''' </summary>
    Public ReadOnly Property DroppedFrames As Long = 0
    Public ReadOnly Property CurrentState As TCurrentState = TCurrentState.cs_Down

    Private pstrRecordingFileName As String = ""
    Private pstrAssignedName As String = ""
    Private pbolSegmentOpen As Boolean          ' a segment is being written
    Private pbolPrepared As Boolean             ' StartRecording was called and not stopped
    Private ReadOnly pSegment As New Stopwatch
    Private plngPosition As Long
    Private plngStopPosition As Long = -1
    Private pintPlayerState As Integer = PS_CLOSED
    Private ReadOnly pContext As SynchronizationContext
    Private WithEvents pTimer As New System.Windows.Forms.Timer With {.Interval = 40}
    Private ReadOnly pClock As New Stopwatch

    Public Sub New()
        pContext = If(SynchronizationContext.Current, New WindowsFormsSynchronizationContext())
        BackColor = Color.Black
        AddHandler MouseDown, Sub(s, e) RaiseEvent OnMouseDown(Me, New TOnVideoMouseUpDownEventArgs())
    End Sub

    ' Events reach the program later on its own thread, as the SDK's notifications do.
    Private Sub Post(ByVal act As Action)
        pContext.Post(Sub(o) act(), Nothing)
    End Sub

#Region "recorder"
    Public Property RecordingFileName As String
        Get
            Return pstrRecordingFileName
        End Get
        Set(value As String)
            pstrRecordingFileName = If(value, "")
            pstrAssignedName = pstrRecordingFileName
        End Set
    End Property

    ' A date-time auto name wins; else the name the program gave; else an auto name.
    Private Function NewFileName() As String
        If AutoFileName <> TAutoFileName.anDateTime AndAlso AutoFileName <> TAutoFileName.fn_DateTime _
            AndAlso pstrAssignedName <> "" Then Return pstrAssignedName
        Dim ext As String = If(CaptureFileExt = "", ".avi", "." & CaptureFileExt.TrimStart("."c))
        Thread.Sleep(2)
        Return Path.Combine(StoragePath, AutoFilePrefix & Now.ToString("yyyyMMdd-HHmmssfff") & AutoFileSuffix & ext)
    End Function

    Public Function StartRecording() As Boolean
        pbolPrepared = True
        _CurrentState = TCurrentState.cs_Recording
        Post(Sub() RaiseEvent OnRecordingReadyToStart(Me, EventArgs.Empty))
        If Not HoldRecording Then OpenSegment(NewFileName())
        Return True
    End Function

    Public Function ResumeRecording() As Boolean
        If Not pbolPrepared Then StartRecording()
        If pbolSegmentOpen Then Return True
        OpenSegment(If(RecordingPauseCreatesNewFile OrElse pstrRecordingFileName = "", NewFileName(), pstrRecordingFileName))
        Return True
    End Function

    Public Function PauseRecording() As Boolean
        If Not pbolSegmentOpen Then Return pbolPrepared
        CloseSegment()
        Post(Sub() RaiseEvent OnRecordingPaused(Me, EventArgs.Empty))
        If RecordingPauseCreatesNewFile Then Post(Sub() RaiseEvent OnRecordingCompleted(Me, New TOnRecordingCompletedEventArgs()))
        Return True
    End Function

    Public Function StopRecording() As Boolean
        Dim wasOpen As Boolean = pbolSegmentOpen
        If pbolSegmentOpen Then CloseSegment()
        pbolPrepared = False
        If _CurrentState = TCurrentState.cs_Recording Then _CurrentState = TCurrentState.cs_Down
        If wasOpen Then Post(Sub() RaiseEvent OnRecordingCompleted(Me, New TOnRecordingCompletedEventArgs()))
        Return True
    End Function

    Public Function RecordToNewFileNow(ByVal fileName As String, ByVal startNow As Boolean) As Boolean
        If pbolSegmentOpen Then CloseSegment()
        RecordingFileName = fileName
        If startNow Then OpenSegment(fileName)
        Return True
    End Function

    Public Function StopPreview() As Boolean
        If _CurrentState = TCurrentState.cs_Preview Then _CurrentState = TCurrentState.cs_Down
        Return True
    End Function

    ' Stops whatever runs: recording, preview and player.
    Public Sub [Stop]()
        StopRecording()
        StopPreview()
        StopPlayer()
    End Sub

    Public Function SetVideoSource_FileOrURL(ByVal fileOrURL As String) As Boolean
        VideoSource_FileOrURL = fileOrURL
        Return True
    End Function

    Private Sub OpenSegment(ByVal fileName As String)
        pstrRecordingFileName = fileName
        WriteSegment(0)
        pbolSegmentOpen = True
        pSegment.Restart()
        pTimer.Start()
        Post(Sub()
                 RaiseEvent OnRecordingStarted(Me, New TOnFileNotificationEventArgs())
                 RaiseEvent OnFirstFrameReceived(Me, EventArgs.Empty)
             End Sub)
    End Sub

    Private Sub CloseSegment()
        pSegment.Stop()
        pbolSegmentOpen = False
        WriteSegment(pSegment.Elapsed.Ticks)
    End Sub

    ' The segment file: a marker line and its length in 100 ns units.
    Private Sub WriteSegment(ByVal ticks As Long)
        Try
            Dim dir As String = Path.GetDirectoryName(pstrRecordingFileName)
            If dir <> "" Then Directory.CreateDirectory(dir)
            File.WriteAllText(pstrRecordingFileName, "VIDGRAB-STANDIN" & vbLf & "duration=" & ticks & vbLf)
        Catch ex As Exception
            Post(Sub() RaiseEvent OnDiskFull(Me, EventArgs.Empty))
        End Try
    End Sub
#End Region

#Region "player"
    Public Function OpenPlayer() As Boolean
        Dim ticks As Long = 0
        If Not File.Exists(PlayerFileName) Then Return False
        For Each l As String In File.ReadAllLines(PlayerFileName)
            If l.StartsWith("duration=") Then Long.TryParse(l.Substring(9), ticks)
        Next
        PlayerDuration = ticks
        plngPosition = 0
        plngStopPosition = -1
        _CurrentState = TCurrentState.cs_Playback
        SetPlayerState(PS_STOPPED)
        If AutoStartPlayer Then RunPlayer() Else SetPlayerState(PS_PAUSED)
        Return True
    End Function

    Public Function OpenPlayerAtTimePositions(ByVal startTime As Long, ByVal stopTime As Long, ByVal keepOpen As Boolean, ByVal autoStart As Boolean) As Boolean
        If pintPlayerState = PS_CLOSED AndAlso Not OpenPlayer() Then Return False
        plngPosition = Math.Max(0, Math.Min(startTime, PlayerDuration))
        plngStopPosition = If(stopTime > 0, Math.Min(stopTime, PlayerDuration), -1)
        If autoStart Then RunPlayer() Else PausePlayer()
        Return True
    End Function

    Public Function RunPlayer() As Boolean
        If pintPlayerState = PS_CLOSED Then Return False
        pClock.Restart()
        pTimer.Start()
        SetPlayerState(PS_PLAYING)
        Return True
    End Function

    Public Function PausePlayer() As Boolean
        If pintPlayerState = PS_CLOSED Then Return False
        AdvancePlayer()
        SetPlayerState(PS_PAUSED)
        Return True
    End Function

    Public Function StopPlayer() As Boolean
        If pintPlayerState = PS_CLOSED Then Return False
        plngPosition = 0
        SetPlayerState(PS_STOPPED)
        Return True
    End Function

    Public Function ClosePlayer() As Boolean
        SetPlayerState(PS_CLOSED)
        If _CurrentState = TCurrentState.cs_Playback Then _CurrentState = TCurrentState.cs_Down
        Return True
    End Function

    Public Property PlayerTimePosition As Long
        Get
            Return plngPosition
        End Get
        Set(value As Long)
            SetPlayerTimePosition(value)
        End Set
    End Property

    Public Function SetPlayerTimePosition(ByVal pos As Long) As Boolean
        plngPosition = Math.Max(0, Math.Min(pos, PlayerDuration))
        pClock.Restart()
        RaiseFrame()
        Return True
    End Function

    Public Function GetPlayerTimePosition() As Long
        Return plngPosition
    End Function

    Public Function GetPlayerDuration() As Long
        Return PlayerDuration
    End Function

    Public Function PlayerFrameStep(ByVal frames As Integer) As Boolean
        Return SetPlayerTimePosition(plngPosition + frames * FRAME_TICKS)
    End Function

    ' A frame id is the frame's number at 25 frames a second; its sample time follows from it.
    Public Function GetFrameInfo(ByVal frameId As Long, ByVal info As TFrameInfoId) As Long
        Dim t As TimeSpan = TimeSpan.FromTicks(frameId * FRAME_TICKS)
        Select Case info
            Case TFrameInfoId.fi_SampleTime_Min : Return CLng(Math.Floor(t.TotalMinutes))
            Case TFrameInfoId.fi_SampleTime_Sec : Return t.Seconds
            Case TFrameInfoId.fi_SampleTime_Hs : Return t.Milliseconds \ 10
        End Select
        Return 0
    End Function

    Private Sub SetPlayerState(ByVal state As Integer)
        If state = pintPlayerState Then Return
        Dim old As Integer = pintPlayerState
        pintPlayerState = state
        If state = PS_PLAYING Then pTimer.Start()
        Post(Sub() RaiseEvent OnPlayerStateChanged(Me, New TOnPlayerStateChangedEventArgs(old, state)))
    End Sub

    Private Sub AdvancePlayer()
        If pintPlayerState <> PS_PLAYING Then Return
        Dim ms As Long = pClock.ElapsedMilliseconds
        pClock.Restart()
        plngPosition += CLng(ms * 10000 * PlayerSpeedRatio)
        Dim last As Long = If(plngStopPosition >= 0, plngStopPosition, PlayerDuration)
        If plngPosition >= last Then
            plngPosition = last
            SetPlayerState(PS_PAUSED)
        End If
        If plngPosition < 0 Then plngPosition = 0
    End Sub

    Private Sub RaiseFrame()
        RaiseEvent OnFrameProgress(Me, New TOnFrameProgressEventArgs(plngPosition \ FRAME_TICKS))
    End Sub

    Private Sub pTimer_Tick(sender As Object, e As EventArgs) Handles pTimer.Tick
        Dim busy As Boolean = False
        If pbolSegmentOpen Then
            busy = True
            RaiseEvent OnFrameProgress2(Me, New TOnFrameProgress2EventArgs())
        End If
        If pintPlayerState = PS_PLAYING Then
            busy = True
            AdvancePlayer()
            RaiseFrame()
        End If
        If Not busy Then pTimer.Stop()
    End Sub
#End Region

    Public Function VideoCompressorIndex(ByVal name As String) As Integer
        ' Gives -1 for every name in this stub, so no compressor is ever found; the SDK returns
        ' the index of the named compressor among those installed.
        Return -1
    End Function

    Public Function SetIPCameraSetting(ByVal setting As TIPCameraSetting, ByVal value As Integer) As Boolean
        ' Ignores both arguments and reports success in this stub without applying anything,
        ' unlike the SDK, which sends the setting to the IP camera.
        Return True
    End Function

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then pTimer.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class

' The event data that the programs read (frameId, newPlayerState); the other events carry none.
Public Class TOnFileNotificationEventArgs
    Inherits EventArgs
End Class

Public Class TOnRecordingCompletedEventArgs
    Inherits EventArgs
End Class

Public Class TOnFrameProgressEventArgs
    Inherits EventArgs
    Public ReadOnly frameId As Long
    Public Sub New(ByVal id As Long)
        frameId = id
    End Sub
End Class

Public Class TOnFrameProgress2EventArgs
    Inherits EventArgs
End Class

Public Class TOnPlayerStateChangedEventArgs
    Inherits EventArgs
    Public ReadOnly oldPlayerState As Integer, newPlayerState As Integer
    Public Sub New(ByVal oldState As Integer, ByVal newState As Integer)
        oldPlayerState = oldState : newPlayerState = newState
    End Sub
End Class

Public Class TOnVideoMouseUpDownEventArgs
    Inherits EventArgs
End Class

' 007 imports VidGrab.VGObject.
Public Class VGObject
End Class
