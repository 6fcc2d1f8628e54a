Module modVideo

    ''' <summary>OFF-LINE: no link to RS (setting Offline).</summary>
    Public gbolForceOffline As Boolean = False

    '*********************************************************************************
    ' InitialVideo(obj, "RECORDER"|"PLAYER"): sets up the recorder (the IP camera stream of
    ' gstrIpURL) or the player. Returns -1 when the grabber cannot be set up, else 0.
    '*********************************************************************************
    Function InitialVideo(ByVal obj As Object, ByVal strMode As String) As Integer
        Try
            With obj
                .VideoSource = VidGrab.TVideoSource.vs_VideoFileOrURL
                If strMode = "PLAYER" Then
                    .AutoStartPlayer = True
                    .PlayerSpeedRatio = 1
                Else
                    .VideoSource_FileOrURL = gstrIpURL
                    .RecordingInNativeFormat = True
                    .AudioRecording = False
                End If
            End With
        Catch ex As Exception
            WriteAppLog("【エラー】ビデオの初期化に失敗しました。[" & ex.Message & "]")
            Return -1
        End Try
        Return 0
    End Function

End Module
