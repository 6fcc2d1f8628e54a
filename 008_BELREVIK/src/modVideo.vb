' Configures a late-bound video control to play the file or URL in gstrVideoStreamPath, and looks
' up list positions for size strings. InitialVideo returns 0 once every setting is applied. If any
' setting throws, it returns -1 at once, as when the control's component is absent, and later
' settings stay unapplied.
Option Strict Off
Option Explicit On
Module modVideo

    Public gbolUseVideo As Boolean = True

    '*********************************************************************************
    '関数名　：InitialVideo()
    '引数　　：なし
    '戻り　　：< 0   --  error
    '機能　　：アプリケーション開始に際してカメラの初期化を実行する
    '作成日付：2001.1.23
    '*********************************************************************************
    Function InitialVideo(ByVal obj As Object, ByVal bolPreview As Boolean) As Integer

        'error時はカメラはオンラインでない（VideoGrabNetのOCXが入っていない環境に対応）
        Try
            With obj

                .LicenseString = "<VIDEOGRABBER_LICENSE_KEY>"

                '録画時のライセンスキー
                .Licensestring = "<VIDEOGRABBER_RECORDING_LICENSE_KEY>"

                ' A file-or-URL source makes the control read gstrVideoStreamPath rather than a
                ' capture device.
                .VideoSource = VidGrab.TVideoSource.vs_VideoFileOrURL       'ビデオソースがストリーミングの時（WMVファイルを読むので）
                .VideoSource_FileOrURL = gstrVideoStreamPath
                .AutoSize = True
                .CompressionMode = VidGrab.TCompressionMode.cm_NoCompression         '圧縮しない
                .Display_AspectRatio = VidGrab.TAspectRatio.ar_PanScan
                .RecordingMethod = VidGrab.TRecordingMethod.rm_AVI                    '録画メソッドを設定する
                .AdjustPixelAspectRatio = False                                     '正方形ピクセルでないディスプレイに対する補正を行わない
                .RecordingInNativeFormat = True                                     'On the fly で MPEG4 に変換しない
                .Reencoding_UseVideoCompressor = False                              'VideoCompressorでの再エンコードをしない
                .HoldRecording = True
                .AudioRecording = False
                .SetIPCameraSetting(VidGrab.TIPCameraSetting.ips_ConnectionTimeout, Convert.ToInt32(2000))
            End With
        Catch ex As Exception
            ' Because properties are set one by one, a failure here can leave the control partly
            ' configured.
            InitialVideo = -1
            Exit Function
        End Try

        InitialVideo = 0
    End Function

    Public Function GetVideoSizeIndex(ByVal strTgt As String, ByVal strFind As String) As Integer

        Dim i As Integer

        Dim work() As String

        work = Split(strTgt, vbCrLf)

        ' The scan starts at index 1, so the first line is never matched. A match there and no
        ' match both return 0; "A" & vbCrLf & "B" searched for "B" returns 1.
        For i = 1 To UBound(work)
            If work(i) = strFind Then
                GetVideoSizeIndex = i
                Exit Function
            End If
        Next

        Return 0

    End Function

End Module
