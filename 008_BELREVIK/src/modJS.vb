''' <summary>
''' Keeps the program's settings as text globals and syncs them with the Settings section through
''' ReadRegistry and WriteRegistry. ReadConfig loads every key, lowercasing most, and writes a
''' default back for most missing ones. WriteConfig saves the globals and then calls ReadConfig, so
''' memory always ends in the reloaded form. MakeCreanRegistry drops keys that ReadConfig no longer
''' reads. Unless the user mode is "your-maintenance-user", it also calls RemoveComnetMode, which
''' deletes that mode's keys and GalmeVik.dll, whose presence CheckGalmeVik reports.
''' </summary>
Module modJS
    ''' <summary>
    ''' Starts as "J"; nothing in this module changes it.
    ''' </summary>
    Public gstrLang As String = "J"
    Public gstrIP As String
    Public gstrIP2 As String
    Public gstrPort As String
    Public gstrVs1SharedFolder As String

    Public gstrSelectedNo As String
    Public gstrVideoShiftSpan As String
    Public gstrLoggingDay As String
    Public gstrDebugLog As String
    Public gstrSyncNTP As String

    Public gstrSecondHalf As String
    Public gstrSecondHalfText As String
    Public gstrSecondHalfFontSize As String
    Public gstrSecondHalfViewTime As String
    Public gstrSecondHalfInterval As String
    Public gstrSecondHalfForeColorHtml As String
    Public gstrSecondHalfBackColorHtml As String

    ''' <summary>
    ''' ReadConfig loads this from the VideoCtrlName key, and it is saved as its numeric value;
    ''' stored text that cannot be parsed leaves it Undefinde.
    ''' </summary>
    Public genumVideoCtrlName As VideoCtrlNameEnum

    ''' <summary>
    ''' Each key is read with "none" as the marker for a missing value. The default is then written
    ''' back so the next start finds it. Values other than VideoStreamPath and SecondHalfText come
    ''' back lowercased, so for them a stored "None" also counts as missing, and a default such as
    ''' "Black" reads back as "black".
    ''' </summary>
    Public Sub ReadConfig()
        ' User is read first because the IP2 default below depends on it. Unlike the other keys,
        ' its default "guest" is not written back.
        gstrUserMode = CStr(ReadRegistry("Settings", "User", "none").ToLower)
        If gstrUserMode = "none" Then
            gstrUserMode = "guest"
        End If
        gstrIP = CStr(ReadRegistry("Settings", "IP", "none").ToLower)
        If gstrIP = "none" Then
            gstrIP = "127.0.0.1"
            WriteRegistry("Settings", "IP", gstrIP)
        End If
        gstrIP2 = CStr(ReadRegistry("Settings", "IP2", "none").ToLower)
        ' For any other mode, a missing IP2 stays "none" and is neither defaulted nor written.
        If gstrUserMode = "your-maintenance-user" AndAlso gstrIP2 = "none" Then
            gstrIP2 = "0.0.0.0"
            WriteRegistry("Settings", "IP2", gstrIP2)
        End If
        gstrPort = CStr(ReadRegistry("Settings", "Port", "none").ToLower)
        If gstrPort = "none" Then
            gstrPort = "20001"
            WriteRegistry("Settings", "Port", gstrPort)
        End If
        ' The default is stored as written here, and the next read returns it lowercased, as
        ' "c:\belrevik".
        gstrVs1SharedFolder = CStr(ReadRegistry("Settings", "Vs1SharedFolder", "none").ToLower)
        If gstrVs1SharedFolder = "none" Then
            gstrVs1SharedFolder = "C:\belreVik"
            WriteRegistry("Settings", "Vs1SharedFolder", gstrVs1SharedFolder)
        End If
        gstrSelectedNo = CStr(ReadRegistry("Settings", "SelectedNo", "none").ToLower)
        If gstrSelectedNo = "none" Then
            gstrSelectedNo = "1"
            WriteRegistry("Settings", "SelectedNo", gstrSelectedNo)
        End If
        ' Unlike the flag keys below, VideoUse defaults to an empty string rather than "false".
        gstrWithVideo = CStr(ReadRegistry("Settings", "VideoUse", "none").ToLower)
        If gstrWithVideo = "none" Then
            gstrWithVideo = ""
            WriteRegistry("Settings", "VideoUse", gstrWithVideo)
        End If
        gstrVideoStreamPath = CStr(ReadRegistry("Settings", "VideoStreamPath", "none"))
        If gstrVideoStreamPath = "none" Then
            gstrVideoStreamPath = "rtsp://203.0.113.46/stream1"
            WriteRegistry("Settings", "VideoStreamPath", gstrVideoStreamPath)
        End If
        gstrSelectLanguage = CStr(ReadRegistry("Settings", "SelectLanguage", "none").ToLower)
        If gstrSelectLanguage = "none" Then
            ' The default is Japanese text, which ToLower leaves unchanged.
            gstrSelectLanguage = "日本語"
            WriteRegistry("Settings", "SelectLanguage", gstrSelectLanguage)
        End If

        ' Flags are kept as the strings "true" and "false". Because values are lowercased on
        ' reading, a stored "True" also reads as "true".
        gstrDebugMode = CStr(ReadRegistry("Settings", "DebugMode", "none").ToLower)
        If gstrDebugMode = "none" Then
            gstrDebugMode = "false"
            WriteRegistry("Settings", "DebugMode", gstrDebugMode)
        End If
        gstrBackUpMode = CStr(ReadRegistry("Settings", "BackUpMode", "none").ToLower)
        If gstrBackUpMode = "none" Then
            gstrBackUpMode = "false"
            WriteRegistry("Settings", "BackUpMode", gstrBackUpMode)
        End If
        gstrKpDisp = CStr(ReadRegistry("Settings", "KpDisp", "none").ToLower)
        If gstrKpDisp = "none" Then
            gstrKpDisp = "false"
            WriteRegistry("Settings", "KpDisp", gstrKpDisp)
        End If
        gstrRefereePreviewMode = CStr(ReadRegistry("Settings", "RefereePreviewMode", "none").ToLower)
        If gstrRefereePreviewMode = "none" Then
            gstrRefereePreviewMode = "false"
            WriteRegistry("Settings", "RefereePreviewMode", gstrRefereePreviewMode)
        End If
        gstrLoadingDisp = CStr(ReadRegistry("Settings", "LoadingDisp", "none").ToLower)
        If gstrLoadingDisp = "none" Then
            gstrLoadingDisp = "false"
            WriteRegistry("Settings", "LoadingDisp", gstrLoadingDisp)
        End If
        ' Numeric settings stay as text here, for example "3" and "30"; nothing in this module
        ' parses them.
        gstrVideoShiftSpan = CStr(ReadRegistry("Settings", "VideoShiftSpan", "none").ToLower)
        If gstrVideoShiftSpan = "none" Then
            gstrVideoShiftSpan = "3"
            WriteRegistry("Settings", "VideoShiftSpan", gstrVideoShiftSpan)
        End If
        gstrLoggingDay = CStr(ReadRegistry("Settings", "LoggingDay", "none").ToLower)
        If gstrLoggingDay = "none" Then
            gstrLoggingDay = "30"
            WriteRegistry("Settings", "LoggingDay", gstrLoggingDay)
        End If
        gstrDebugLog = CStr(ReadRegistry("Settings", "DebugLog", "none").ToLower)
        If gstrDebugLog = "none" Then
            gstrDebugLog = "false"
            WriteRegistry("Settings", "DebugLog", gstrDebugLog)
        End If
        gstrSyncNTP = CStr(ReadRegistry("Settings", "SyncNTP", "none").ToLower)
        If gstrSyncNTP = "none" Then
            gstrSyncNTP = "false"
            WriteRegistry("Settings", "SyncNTP", gstrSyncNTP)
        End If
        ' SecondHalf is the only flag that defaults to "true".
        gstrSecondHalf = CStr(ReadRegistry("Settings", "SecondHalf", "none").ToLower)
        If gstrSecondHalf = "none" Then
            gstrSecondHalf = "true"
            WriteRegistry("Settings", "SecondHalf", gstrSecondHalf)
        End If
        gstrSecondHalfText = CStr(ReadRegistry("Settings", "SecondHalfText", "none"))
        If gstrSecondHalfText = "none" Then
            gstrSecondHalfText = "2nd Half."
            WriteRegistry("Settings", "SecondHalfText", gstrSecondHalfText)
        End If
        gstrSecondHalfFontSize = CStr(ReadRegistry("Settings", "SecondHalfFontSize", "none").ToLower)
        If gstrSecondHalfFontSize = "none" Then
            gstrSecondHalfFontSize = "60"
            WriteRegistry("Settings", "SecondHalfFontSize", gstrSecondHalfFontSize)
        End If
        gstrSecondHalfViewTime = CStr(ReadRegistry("Settings", "SecondHalfViewTime", "none").ToLower)
        If gstrSecondHalfViewTime = "none" Then
            gstrSecondHalfViewTime = "5"
            WriteRegistry("Settings", "SecondHalfViewTime", gstrSecondHalfViewTime)
        End If
        gstrSecondHalfInterval = CStr(ReadRegistry("Settings", "SecondHalfInterval", "none").ToLower)
        If gstrSecondHalfInterval = "none" Then
            gstrSecondHalfInterval = "300"
            WriteRegistry("Settings", "SecondHalfInterval", gstrSecondHalfInterval)
        End If
        gstrSecondHalfForeColorHtml = CStr(ReadRegistry("Settings", "SecondHalfForeColorHtml", "none").ToLower)
        If gstrSecondHalfForeColorHtml = "none" Then
            gstrSecondHalfForeColorHtml = "Black"
            WriteRegistry("Settings", "SecondHalfForeColorHtml", gstrSecondHalfForeColorHtml)
        End If
        gstrSecondHalfBackColorHtml = CStr(ReadRegistry("Settings", "SecondHalfBackColorHtml", "none").ToLower)
        If gstrSecondHalfBackColorHtml = "none" Then
            gstrSecondHalfBackColorHtml = "#00ff80"
            WriteRegistry("Settings", "SecondHalfBackColorHtml", gstrSecondHalfBackColorHtml)
        End If
        ' TryParse accepts a member name, matched case-sensitively, or a numeric string, and it
        ' accepts a number even when no member has that value. The "none" marker and any other
        ' text fail, so the value becomes Undefinde and is written back as its number through
        ' CStr.
        If [Enum].TryParse(Of VideoCtrlNameEnum)(CStr(ReadRegistry("Settings", "VideoCtrlName", "none")), genumVideoCtrlName) = False Then
            genumVideoCtrlName = VideoCtrlNameEnum.Undefinde
            WriteRegistry("Settings", "VideoCtrlName", CStr(genumVideoCtrlName))
        End If
    End Sub

    ''' <summary>
    ''' Ends with ReadConfig, so after saving, the globals are reloaded, mostly lowercased, and any key left
    ''' empty of meaning is defaulted again.
    ''' </summary>
    Public Sub WriteConfig()
        WriteRegistry("Settings", "IP", gstrIP)
        WriteRegistry("Settings", "IP2", gstrIP2)
        WriteRegistry("Settings", "Port", gstrPort)
        WriteRegistry("Settings", "Vs1SharedFolder", gstrVs1SharedFolder)
        WriteRegistry("Settings", "SelectedNo", gstrSelectedNo)
        WriteRegistry("Settings", "VideoUse", gstrWithVideo)
        WriteRegistry("Settings", "VideoStreamPath", gstrVideoStreamPath)
        WriteRegistry("Settings", "SelectLanguage", gstrSelectLanguage)

        ' Saving User only for this mode means that other modes, including "guest", never create
        ' the key, so ReadConfig keeps defaulting them to "guest".
        If gstrUserMode = "your-maintenance-user" Then
            WriteRegistry("Settings", "User", gstrUserMode)
        End If
        WriteRegistry("Settings", "DebugMode", gstrDebugMode)
        WriteRegistry("Settings", "BackUpMode", gstrBackUpMode)
        WriteRegistry("Settings", "KpDisp", gstrKpDisp)
        WriteRegistry("Settings", "RefereePreviewMode", gstrRefereePreviewMode)
        WriteRegistry("Settings", "LoadingDisp", gstrLoadingDisp)
        WriteRegistry("Settings", "VideoShiftSpan", gstrVideoShiftSpan)
        WriteRegistry("Settings", "LoggingDay", gstrLoggingDay)
        WriteRegistry("Settings", "DebugLog", gstrDebugLog)
        WriteRegistry("Settings", "SyncNTP", gstrSyncNTP)
        WriteRegistry("Settings", "SecondHalf", gstrSecondHalf)
        WriteRegistry("Settings", "SecondHalfText", gstrSecondHalfText)
        WriteRegistry("Settings", "SecondHalfFontSize", gstrSecondHalfFontSize)
        WriteRegistry("Settings", "SecondHalfViewTime", gstrSecondHalfViewTime)
        WriteRegistry("Settings", "SecondHalfInterval", gstrSecondHalfInterval)
        WriteRegistry("Settings", "SecondHalfForeColorHtml", gstrSecondHalfForeColorHtml)
        WriteRegistry("Settings", "SecondHalfBackColorHtml", gstrSecondHalfBackColorHtml)
        ' CStr stores the enum's number, not its name; ReadConfig's TryParse reads either form
        ' back.
        WriteRegistry("Settings", "VideoCtrlName", CStr(genumVideoCtrlName))
        ReadConfig()
    End Sub
    ''' <summary>
    ''' Removes four keys that ReadConfig no longer reads. For modes other than
    ''' "your-maintenance-user" it then strips that mode's settings. Finally it reloads through
    ''' ReadConfig, which recreates defaults for any deleted key it still reads. After a strip the
    ''' User key is gone, so the mode reloads as "guest". An exception at any step is swallowed and
    ''' skips the remaining steps, including the reload.
    ''' </summary>
    Public Sub MakeCreanRegistry()
        Try
            DeleteRegistry("Settings", "RsSharedFolder")
            DeleteRegistry("Settings", "Vs2SharedFolder")
            DeleteRegistry("Settings", "Mode")
            DeleteRegistry("Settings", "VideoShiftButtonDisp")
            If gstrUserMode <> "your-maintenance-user" Then
                RemoveComnetMode()
            End If
            ReadConfig()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Deletes User and the listed keys, then resets the globals in memory without reading anything
    ''' back. Several of these values differ from what ReadConfig gives for a missing key: User
    ''' becomes empty rather than "guest", VideoUse "false" rather than empty, LoggingDay "false"
    ''' rather than "30", and IP2 empty rather than "none". A caller that needs ReadConfig's values
    ''' must reload afterwards, as MakeCreanRegistry does.
    ''' </summary>
    Public Sub RemoveComnetMode()
        DeleteRegistry("Settings", "User")
        DeleteRegistry("Settings", "BackupMode")
        DeleteRegistry("Settings", "DebugMode")
        DeleteRegistry("Settings", "IP2")
        DeleteRegistry("Settings", "VideoUse")
        DeleteRegistry("Settings", "RefereePreviewMode")
        DeleteRegistry("Settings", "LoadingDisp")
        DeleteRegistry("Settings", "VideoShiftSpan")
        DeleteRegistry("Settings", "LoggingDay")
        DeleteRegistry("Settings", "DebugLog")
        DeleteRegistry("Settings", "SyncNTP")
        DeleteRegistry("Settings", "SecondHalf")
        DeleteRegistry("Settings", "SecondHalfText")
        DeleteRegistry("Settings", "SecondHalfFontSize")
        DeleteRegistry("Settings", "SecondHalfViewTime")
        DeleteRegistry("Settings", "SecondHalfInterval")
        DeleteRegistry("Settings", "SecondHalfForeColorHtml")
        DeleteRegistry("Settings", "SecondHalfBackColorHtml")
        DeleteRegistry("Settings", "VideoCtrlName")
        gstrUserMode = ""
        gstrBackUpMode = "false"
        gstrDebugMode = "false"
        gstrIP2 = ""
        gstrWithVideo = "false"
        gstrRefereePreviewMode = "false"
        gstrLoadingDisp = ""
        gstrVideoShiftSpan = ""
        gstrLoggingDay = "false"
        gstrDebugLog = "false"
        gstrSyncNTP = "false"
        gstrSecondHalf = "true"
        gstrSecondHalfText = "2nd Half."
        gstrSecondHalfFontSize = "60"
        gstrSecondHalfViewTime = "5"
        gstrSecondHalfInterval = "300"
        gstrSecondHalfForeColorHtml = "Black"
        gstrSecondHalfBackColorHtml = "#00ff80"
        ' Undefinde matches what ReadConfig sets when VideoCtrlName is missing.
        genumVideoCtrlName = VideoCtrlNameEnum.Undefinde
        ' Removing the DLL makes CheckGalmeVik return False afterwards. DeleteFile also
        ' clears a read-only attribute first.
        DeleteFile(IO.Path.Combine(GetAppPath, "GalmeVik.dll"))
    End Sub
    ''' <summary>
    ''' Reports only whether GalmeVik.dll sits in the executable's folder, the same path that
    ''' RemoveComnetMode deletes.
    ''' </summary>
    Public Function CheckGalmeVik()
        Return IO.File.Exists(IO.Path.Combine(GetAppPath, "GalmeVik.dll"))
    End Function
End Module
