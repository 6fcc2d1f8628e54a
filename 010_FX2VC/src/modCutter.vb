''' <summary>
''' Settings, shared state and helpers of the video cutter. Settings live in section [Settings] of
''' c:/FX2VC/FX2VC.ini; a missing key gets its default, which is written back.
''' </summary>
Module modCutter
    ''' <summary>
    ''' MAX_ELEMENT sets the size of gintInfo below.
    ''' </summary>
    Public Const MAX_ELEMENT As Integer = 18

    Public gstrUser As String
    Public gstrVCName As String = "VC"
    Public gstrLang As String = "Japanese"
    Public gstrIP As String
    Public gstrIP2 As String
    Public gstrPort As String
    Public gstrSharedFolder As String
    Public gstrIpURL As String
    Public gstrVideoFolder As String
    Public gstrVideoFileName As String = ""
    Public gstrExtention As String = ".mp4"
    Public gstrDoVideoFolder As String
    Public gstrDoVideoFileName As String = ""
    Public gstrVideoCompression As String
    Public gstrVideoFramerate As String
    Public gstrScreenWidth As String = Screen.PrimaryScreen.Bounds.Width.ToString
    Public gstrScreenHeight As String = Screen.PrimaryScreen.Bounds.Height.ToString
    Public gstrSlowPlayRate As String
    Public gstrSuperSlowPlayRate As String
    Public gstrPlayReverseInterval As String
    Public gstrPlayReverseFrame As String
    Public gstrPlaySlowReverseFrame As String
    Public gstrTimeShiftForDoTrimIn As String
    Public gstrTimeShiftForDoTrimOut As String
    Public gstrTimeShiftForJsTrimIn As String
    Public gstrTimeShiftForJsTrimOut As String
    Public gstrCategoryTitle As String
    Public gstrSegmentTitle As String
    Public gbolTestPlayVideo As Boolean

    ' Test mode: scenario steps are read from [TestMode] Scenario0, Scenario1, ... (an empty
    ' entry follows the last one) and the pass restarts at RepeatPoint.
    Public gstrTestMode As String = "OFF"
    ''' <summary>
    ''' The array always ends with an empty entry. With no steps it holds just that entry, as this
    ''' initializer does.
    ''' </summary>
    Public gstrTestScenario() As String = {""}
    Public gintTestScenarioRepeatPoint As Integer
    Public gintTestCount As Integer
    Public gbolTestQuit As Boolean

    Public gintCaptureCount As Integer
    Public gintCaptureMax As Integer

    Public INFO_NONE As Integer = 0
    Public INFO_REVIEW As Integer = 1
    Public INFO_QUART As Integer = 2
    Public INFO_UNDER As Integer = 4
    Public INFO_DOWN As Integer = 8
    Public INFO_ATTN As Integer = 16
    Public INFO_EDGE As Integer = 32
    ''' <summary>
    ''' INFO_KICKOUT is taken as it stands. It is not one of the single-bit values above it.
    ''' </summary>
    Public INFO_KICKOUT As Integer = 8182
    ''' <summary>
    ''' MAX_ELEMENT + 5 is the upper bound, so the valid indexes are 0 to 23 (24 entries).
    ''' </summary>
    Public gintInfo(MAX_ELEMENT + 5) As Integer

    ''' <summary>
    ''' "none" is the sentinel for a missing key. A key whose stored value is literally "none" is
    ''' also replaced by the default and overwritten in the ini. Every value returned is logged as
    ''' "key=value".
    ''' </summary>
    Private Function ReadSetting(ByVal strKey As String, ByVal strDefault As String) As String
        Dim strWork As String = FXIniFileReadStr("Settings", strKey, "none")
        If strWork = "none" Then
            strWork = strDefault
            FXIniFileWrite("Settings", strKey, strWork)
        End If
        WriteAppLog(strKey & "=" & strWork)
        Return strWork
    End Function

    ''' <summary>
    ''' The ini path and log folder are assigned before the first ReadSetting call. The order of the
    ''' reads matters because gstrSharedFolder is built from gstrIP.
    ''' </summary>
    Sub GetSettings()
        gstrIniFileName = "c:/FX2VC/FX2VC.ini"
        gstrLogsFolder = "c:/FX2VC/Logs"
        WriteAppLog("▽設定パラメータ")
        gstrUser = ReadSetting("User", "guest")
        gstrVideoFolder = ReadSetting("VideoFolder", "c:/FX2VC/Video")
        gstrIP = ReadSetting("IP", "0.0.0.0")
        gstrIP2 = ReadSetting("IP2", "0.0.0.0")
        gstrPort = ReadSetting("Port", "20001")
        gstrSharedFolder = "\\" & gstrIP & "\FigureExtremeEx2SQL"
        gstrVCName = ReadSetting("VCName", "VC")
        ' Only VC and VCs are kept; anything else is the primary.
        If gstrVCName <> "VC" And gstrVCName <> "VCs" Then gstrVCName = "VC"
        gstrIpURL = ReadSetting("IpStreamingURL", "rtsp://127.0.0.1/stream1")
        gstrLang = ReadSetting("Language", "Japanese")
        gstrVideoCompression = ReadSetting("VideoCompression", "yes").ToLower
        gstrVideoFramerate = ReadSetting("VideoFramerate", "30")
        gstrScreenWidth = ReadSetting("ScreenWidth", Screen.PrimaryScreen.Bounds.Width.ToString)
        gstrScreenHeight = ReadSetting("ScreenHeight", Screen.PrimaryScreen.Bounds.Height.ToString)
        gstrTimeShiftForDoTrimIn = ReadSetting("TimeShiftForDoTrimIn", "0.0")
        gstrTimeShiftForDoTrimOut = ReadSetting("TimeShiftForDoTrimOut", "0.0")
        gstrTimeShiftForJsTrimIn = ReadSetting("TimeShiftForJsTrimIn", "0.0")
        gstrTimeShiftForJsTrimOut = ReadSetting("TimeShiftForJsTrimOut", "0.0")
        gstrDoVideoFolder = ReadSetting("DoVideoFolder", "c:/FX2DO/Video")
        ' Only "yes", in any letter case, gives True. Any other text gives False.
        gbolTestPlayVideo = (ReadSetting("TestPlayVideo", "no").ToLower = "yes")
        gbolForceOffline = (ReadSetting("Offline", "no").ToLower = "yes")
        ' Val reads the leading number and ignores the rest, so "12abc" gives 12 and text with no
        ' number gives 0.
        gintCaptureMax = CInt(Val(ReadSetting("CaptureMax", "10")))
        ' The value is upper-cased, so "on" in the ini compares equal to "ON".
        gstrTestMode = ReadSetting("TestMode", "OFF").ToUpper
        GetSettingsForPlayRate()

        ' Keys Scenario0, Scenario1, and so on are read until the first missing or empty one, so a
        ' gap ends the list. Unlike ReadSetting, these keys are neither defaulted into the ini nor
        ' logged.
        Dim lstScenario As New List(Of String)
        Do
            Dim strStep As String = FXIniFileReadStr("TestMode", "Scenario" & lstScenario.Count, "")
            If strStep = "" Then Exit Do
            lstScenario.Add(strStep)
        Loop
        ' The terminating empty entry is appended, giving {""} when there are no steps.
        lstScenario.Add("")
        gstrTestScenario = lstScenario.ToArray
        ' RepeatPoint is read directly, without a write-back default. Non-numeric text gives 0.
        gintTestScenarioRepeatPoint = CInt(Val(FXIniFileReadStr("TestMode", "RepeatPoint", "0")))
        WriteAppLog("△設定パラメータ")
    End Sub

    ''' <summary>
    ''' The five play-rate keys follow the same default-and-write-back rule as ReadSetting.
    ''' GetSettings also calls this method.
    ''' </summary>
    Sub GetSettingsForPlayRate()
        gstrSlowPlayRate = ReadSetting("SlowPlayRate", "0.5")
        gstrSuperSlowPlayRate = ReadSetting("SuperSlowPlayRate", "0.2")
        gstrPlayReverseInterval = ReadSetting("PlayReverseInterval", "100")
        gstrPlayReverseFrame = ReadSetting("PlayReverseFrame", "5")
        gstrPlaySlowReverseFrame = ReadSetting("PlaySlowReverseFrame", "2")
    End Sub

    ''' <summary>
    ''' This writes the current globals to [Settings]. User, VideoFolder, CaptureMax and TestMode
    ''' are not written, so they keep whatever the ini already holds.
    ''' </summary>
    Public Sub PutSettings()
        FXIniFileWrite("Settings", "VCName", gstrVCName)
        FXIniFileWrite("Settings", "IP", gstrIP)
        FXIniFileWrite("Settings", "IP2", gstrIP2)
        FXIniFileWrite("Settings", "Port", gstrPort)
        FXIniFileWrite("Settings", "IpStreamingURL", gstrIpURL)
        FXIniFileWrite("Settings", "Language", gstrLang)
        FXIniFileWrite("Settings", "VideoCompression", gstrVideoCompression)
        FXIniFileWrite("Settings", "VideoFramerate", gstrVideoFramerate)
        FXIniFileWrite("Settings", "ScreenWidth", gstrScreenWidth)
        FXIniFileWrite("Settings", "ScreenHeight", gstrScreenHeight)
        FXIniFileWrite("Settings", "TimeShiftForDoTrimIn", gstrTimeShiftForDoTrimIn)
        FXIniFileWrite("Settings", "TimeShiftForDoTrimOut", gstrTimeShiftForDoTrimOut)
        FXIniFileWrite("Settings", "TimeShiftForJsTrimIn", gstrTimeShiftForJsTrimIn)
        FXIniFileWrite("Settings", "TimeShiftForJsTrimOut", gstrTimeShiftForJsTrimOut)
        FXIniFileWrite("Settings", "DoVideoFolder", gstrDoVideoFolder)
        FXIniFileWrite("Settings", "TestPlayVideo", If(gbolTestPlayVideo, "yes", "no"))
        FXIniFileWrite("Settings", "Offline", If(gbolForceOffline, "yes", "no"))
        FXIniFileWrite("Settings", "SlowPlayRate", gstrSlowPlayRate)
        FXIniFileWrite("Settings", "SuperSlowPlayRate", gstrSuperSlowPlayRate)
        FXIniFileWrite("Settings", "PlayReverseInterval", gstrPlayReverseInterval)
        FXIniFileWrite("Settings", "PlayReverseFrame", gstrPlayReverseFrame)
        FXIniFileWrite("Settings", "PlaySlowReverseFrame", gstrPlaySlowReverseFrame)
    End Sub

    ''' <summary>"mm:ss.f" (or "mm:ss") to seconds: "01:23.4" gives 83.4; text that is not a time gives 0.</summary>
    Public Function ConvTimeStr2Double(ByVal strTime As String) As Double
        ' With no colon, the whole text goes to Val ("12.5" gives 12.5). Otherwise only the first
        ' two parts are used, so "1:02:03" gives 62. Non-numeric minutes make CInt throw, which
        ' returns 0.
        Try
            Dim strWork() As String = Split(strTime.Trim, ":")
            If strWork.Length = 1 Then Return Val(strWork(0))
            Return CInt(strWork(0)) * 60 + Val(strWork(1))
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Milliseconds to "mm:ss.ff" (intDig 2), "mm:ss.f" (1) or "mm:ss" (0), digits cut not rounded:
    ''' 83450 gives "01:23.45", "01:23.4" and "01:23".
    ''' </summary>
    Public Function ConvTimeLong2Str(ByVal lngTime As Long, Optional intDig As Integer = 2) As String
        ' Worked through for 83450: minutes = 1 and the remainder is 23450. It is padded to
        ' "23450" and becomes "23.450", and Left then keeps 2, 4 or 5 characters. Minutes keep
        ' only their last two digits, so 100 minutes shows "00". An intDig outside 0 to 2 gives
        ' "".
        Dim lngMin As Long = lngTime \ 60000
        Dim strWork As String = Right("00000" & (lngTime Mod 60000), 5)
        strWork = Left(strWork, 2) & "." & Right(strWork, 3)
        Select Case intDig
            Case 0
                Return Right("00" & lngMin, 2) & ":" & Left(strWork, 2)
            Case 1
                Return Right("00" & lngMin, 2) & ":" & Left(strWork, 4)
            Case 2
                Return Right("00" & lngMin, 2) & ":" & Left(strWork, 5)
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' The info marks of an element code: each "+" part may end in *, <<, <, e, !, q
    ''' ("3Lze<+2T" gives "e<"); each mark once, in the order found.
    ''' </summary>
    Public Function GetInfoString(ByVal strElement As String) As String
        ' The pattern is anchored at the end of each trimmed part, and each repetition of group 1
        ' is one capture in order. "<<" is listed before "<", so it counts as one mark. In
        ' "3Lze<", "e<" is the trailing run. Duplicates across parts ("3F!+3T!") give "!" once.
        Dim lstMarks As New List(Of String)
        For Each strPart As String In Split(strElement, "+")
            Dim m As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(strPart.Trim, "(\*|<<|<|e|!|q)+$")
            For Each c As System.Text.RegularExpressions.Capture In m.Groups(1).Captures
                If Not lstMarks.Contains(c.Value) Then lstMarks.Add(c.Value)
            Next
        Next
        Return String.Join("", lstMarks)
    End Function

    ''' <summary>Cuts the text at its last "review": "3Lz review" gives "3Lz ".</summary>
    Public Function gCancelReviewCancel(ByVal s1 As String) As String
        Try
            ' The search is case-sensitive, so "Review" is not found and the text comes back
            ' unchanged.
            Dim l1 As Integer = s1.LastIndexOf("review")
            If l1 = -1 Then Return s1
            Return s1.Substring(0, l1)
        Catch ex As Exception
            Return "1"
        End Try
    End Function

    ''' <summary>Deletes the old FX2VC_* recordings of the folder; a file in use is left.</summary>
    Public Sub DeleteVideoFile(ByVal strFolder As String)
        ' A missing folder does nothing. Only names starting with FX2VC_ are touched. Each delete
        ' has its own Try, so one locked file is logged and the loop goes on to the rest.
        If Not System.IO.Directory.Exists(strFolder) Then Exit Sub
        For Each strFile As String In System.IO.Directory.GetFiles(strFolder, "FX2VC_*")
            Try
                System.IO.File.Delete(strFile)
            Catch ex As Exception
                WriteAppLog("使用中のため削除しませんでした。[" & System.IO.Path.GetFileName(strFile) & "]")
            End Try
        Next
    End Sub
End Module
