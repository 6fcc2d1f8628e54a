<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrlVideo
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctrlVideo))
        Me.VideoGrabber = New VidGrab.VideoGrabber()
        Me.lblVideoRec = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'VideoGrabber
        '
        Me.VideoGrabber.AdjustOverlayAspectRatio = True
        Me.VideoGrabber.AdjustPixelAspectRatio = True
        Me.VideoGrabber.Aero = VidGrab.TAero.ae_Default
        Me.VideoGrabber.AnalogVideoStandard = -1
        Me.VideoGrabber.ApplicationPriority = VidGrab.TApplicationPriority.ap_default
        Me.VideoGrabber.ASFAudioBitRate = -1
        Me.VideoGrabber.ASFAudioChannels = -1
        Me.VideoGrabber.ASFBufferWindow = -1
        Me.VideoGrabber.ASFDeinterlaceMode = VidGrab.TASFDeinterlaceMode.adm_NotInterlaced
        Me.VideoGrabber.ASFDirectStreamingKeepClientsConnected = False
        Me.VideoGrabber.ASFFixedFrameRate = True
        Me.VideoGrabber.ASFMediaServerPublishingPoint = ""
        Me.VideoGrabber.ASFMediaServerRemovePublishingPointAfterDisconnect = False
        Me.VideoGrabber.ASFMediaServerTemplatePublishingPoint = ""
        Me.VideoGrabber.ASFNetworkMaxUsers = 5
        Me.VideoGrabber.ASFNetworkPort = 0
        Me.VideoGrabber.ASFProfile = -1
        Me.VideoGrabber.ASFProfileFromCustomFile = ""
        Me.VideoGrabber.ASFProfileVersion = VidGrab.TASFProfileVersion.apv_ProfileVersion_8
        Me.VideoGrabber.ASFVideoBitRate = -1
        Me.VideoGrabber.ASFVideoFrameRate = 0R
        Me.VideoGrabber.ASFVideoHeight = -1
        Me.VideoGrabber.ASFVideoMaxKeyFrameSpacing = -1
        Me.VideoGrabber.ASFVideoQuality = 80
        Me.VideoGrabber.ASFVideoWidth = -1
        Me.VideoGrabber.AspectRatioToUse = -1.0R
        Me.VideoGrabber.AssociateAudioAndVideoDevices = False
        Me.VideoGrabber.AudioBalance = 0
        Me.VideoGrabber.AudioChannelRenderMode = VidGrab.TAudioChannelRenderMode.avrm_Normal
        Me.VideoGrabber.AudioCompressor = 0
        Me.VideoGrabber.AudioDevice = -1
        Me.VideoGrabber.AudioDeviceRendering = False
        Me.VideoGrabber.AudioFormat = VidGrab.TAudioFormat.af_default
        Me.VideoGrabber.AudioInput = -1
        Me.VideoGrabber.AudioInputBalance = 0
        Me.VideoGrabber.AudioInputLevel = 65535
        Me.VideoGrabber.AudioInputMono = False
        Me.VideoGrabber.AudioPeakEvent = False
        Me.VideoGrabber.AudioRecording = False
        Me.VideoGrabber.AudioRenderer = -1
        Me.VideoGrabber.AudioSource = VidGrab.TAudioSource.as_Default
        Me.VideoGrabber.AudioStreamNumber = -1
        Me.VideoGrabber.AudioSyncAdjustment = 0
        Me.VideoGrabber.AudioSyncAdjustmentEnabled = False
        Me.VideoGrabber.AudioVolume = 32767
        Me.VideoGrabber.AutoConnectRelatedPins = True
        Me.VideoGrabber.AutoFileName = VidGrab.TAutoFileName.fn_Sequential
        Me.VideoGrabber.AutoFileNameDateTimeFormat = "yymmdd_hhmmss_zzz"
        Me.VideoGrabber.AutoFileNameMinDigits = 6
        Me.VideoGrabber.AutoFilePrefix = "vg"
        Me.VideoGrabber.AutoFileSuffix = ""
        Me.VideoGrabber.AutoRefreshPreview = False
        Me.VideoGrabber.AutoStartPlayer = True
        Me.VideoGrabber.AVIDurationUpdated = True
        Me.VideoGrabber.AVIFormatOpenDML = True
        Me.VideoGrabber.AVIFormatOpenDMLCompatibilityIndex = True
        Me.VideoGrabber.BackColor = System.Drawing.Color.DarkGray
        Me.VideoGrabber.BackgroundColor = 0
        Me.VideoGrabber.BufferCount = -1
        Me.VideoGrabber.BurstCount = 3
        Me.VideoGrabber.BurstInterval = 0
        Me.VideoGrabber.BurstMode = False
        Me.VideoGrabber.BurstType = VidGrab.TFrameCaptureDest.fc_TBitmap
        Me.VideoGrabber.BusyCursor = VidGrab.TCursors.cr_HourGlass
        Me.VideoGrabber.CameraControlSettings = True
        Me.VideoGrabber.CaptureFileExt = ""
        Me.VideoGrabber.ColorKey = 1048592
        Me.VideoGrabber.ColorKeyEnabled = False
        Me.VideoGrabber.CompressionMode = VidGrab.TCompressionMode.cm_NoCompression
        Me.VideoGrabber.CompressionType = VidGrab.TCompressionType.ct_Video
        Me.VideoGrabber.Cropping_Enabled = False
        Me.VideoGrabber.Cropping_Height = 120
        Me.VideoGrabber.Cropping_Outbounds = True
        Me.VideoGrabber.Cropping_Width = 160
        Me.VideoGrabber.Cropping_X = 0
        Me.VideoGrabber.Cropping_Y = 0
        Me.VideoGrabber.Cropping_Zoom = 1.0R
        Me.VideoGrabber.Display_Active = True
        Me.VideoGrabber.Display_AlphaBlendEnabled = False
        Me.VideoGrabber.Display_AlphaBlendValue = 180
        Me.VideoGrabber.Display_AspectRatio = VidGrab.TAspectRatio.ar_PanScan
        Me.VideoGrabber.Display_AutoSize = False
        Me.VideoGrabber.Display_Embedded = True
        Me.VideoGrabber.Display_FullScreen = False
        Me.VideoGrabber.Display_Height = 90
        Me.VideoGrabber.Display_Left = 10
        Me.VideoGrabber.Display_Monitor = 0
        Me.VideoGrabber.Display_MouseMovesWindow = True
        Me.VideoGrabber.Display_PanScanRatio = 0
        Me.VideoGrabber.Display_StayOnTop = False
        Me.VideoGrabber.Display_Top = 10
        Me.VideoGrabber.Display_TransparentColorEnabled = False
        Me.VideoGrabber.Display_TransparentColorValue = 255
        Me.VideoGrabber.Display_VideoPortEnabled = True
        Me.VideoGrabber.Display_Visible = True
        Me.VideoGrabber.Display_Width = 160
        Me.VideoGrabber.DoubleBuffered = False
        Me.VideoGrabber.DroppedFramesPollingInterval = -1
        Me.VideoGrabber.DualDisplay_Active = False
        Me.VideoGrabber.DualDisplay_AlphaBlendEnabled = False
        Me.VideoGrabber.DualDisplay_AlphaBlendValue = 180
        Me.VideoGrabber.DualDisplay_AspectRatio = VidGrab.TAspectRatio.ar_Stretch
        Me.VideoGrabber.DualDisplay_AutoSize = False
        Me.VideoGrabber.DualDisplay_Embedded = False
        Me.VideoGrabber.DualDisplay_FullScreen = False
        Me.VideoGrabber.DualDisplay_Height = 240
        Me.VideoGrabber.DualDisplay_Left = 20
        Me.VideoGrabber.DualDisplay_Monitor = 0
        Me.VideoGrabber.DualDisplay_MouseMovesWindow = True
        Me.VideoGrabber.DualDisplay_PanScanRatio = 50
        Me.VideoGrabber.DualDisplay_StayOnTop = False
        Me.VideoGrabber.DualDisplay_Top = 400
        Me.VideoGrabber.DualDisplay_TransparentColorEnabled = False
        Me.VideoGrabber.DualDisplay_TransparentColorValue = 255
        Me.VideoGrabber.DualDisplay_VideoPortEnabled = False
        Me.VideoGrabber.DualDisplay_Visible = True
        Me.VideoGrabber.DualDisplay_Width = 320
        Me.VideoGrabber.DVDateTimeEnabled = True
        Me.VideoGrabber.DVDiscontinuityMinimumInterval = 3
        Me.VideoGrabber.DVDTitle = 0
        Me.VideoGrabber.DVEncoder_VideoFormat = VidGrab.TDVVideoFormat.dvf_DVSD
        Me.VideoGrabber.DVEncoder_VideoResolution = VidGrab.TDVSize.dv_Full
        Me.VideoGrabber.DVEncoder_VideoStandard = VidGrab.TDVVideoStandard.dvs_Default
        Me.VideoGrabber.DVRecordingInNativeFormatSeparatesStreams = False
        Me.VideoGrabber.DVReduceFrameRate = False
        Me.VideoGrabber.DVRgb219 = False
        Me.VideoGrabber.DVTimeCodeEnabled = True
        Me.VideoGrabber.EventNotificationSynchrone = True
        Me.VideoGrabber.FixFlickerOrBlackCapture = False
        Me.VideoGrabber.FrameCaptureHeight = -1
        Me.VideoGrabber.FrameCaptureWidth = -1
        Me.VideoGrabber.FrameCaptureWithoutOverlay = False
        Me.VideoGrabber.FrameCaptureZoomSize = 100
        Me.VideoGrabber.FrameGrabber = VidGrab.TFrameGrabber.fg_BothStreams
        Me.VideoGrabber.FrameGrabberRGBFormat = VidGrab.TFrameGrabberRGBFormat.fgf_Default
        Me.VideoGrabber.FrameNumberStartsFromZero = False
        Me.VideoGrabber.FrameRate = 0R
        Me.VideoGrabber.FrameRateDivider = 0
        Me.VideoGrabber.HoldRecording = False
        Me.VideoGrabber.ImageOverlay_AlphaBlend = False
        Me.VideoGrabber.ImageOverlay_AlphaBlendValue = 180
        Me.VideoGrabber.ImageOverlay_ChromaKey = False
        Me.VideoGrabber.ImageOverlay_ChromaKeyLeewayPercent = 25
        Me.VideoGrabber.ImageOverlay_ChromaKeyRGBColor = 0
        Me.VideoGrabber.ImageOverlay_Height = -1
        Me.VideoGrabber.ImageOverlay_LeftLocation = 10
        Me.VideoGrabber.ImageOverlay_RotationAngle = 0R
        Me.VideoGrabber.ImageOverlay_StretchToVideoSize = False
        Me.VideoGrabber.ImageOverlay_TargetDisplay = -1
        Me.VideoGrabber.ImageOverlay_TopLocation = 10
        Me.VideoGrabber.ImageOverlay_Transparent = False
        Me.VideoGrabber.ImageOverlay_TransparentColorValue = 0
        Me.VideoGrabber.ImageOverlay_UseTransparentColor = False
        Me.VideoGrabber.ImageOverlay_VideoAlignment = VidGrab.TVideoAlignment.oa_LeftTop
        Me.VideoGrabber.ImageOverlay_Width = -1
        Me.VideoGrabber.ImageOverlayEnabled = False
        Me.VideoGrabber.ImageOverlaySelector = 0
        Me.VideoGrabber.IPCameraURL = ""
        Me.VideoGrabber.JPEGPerformance = VidGrab.TJPEGPerformance.jpBestQuality
        Me.VideoGrabber.JPEGProgressiveDisplay = False
        Me.VideoGrabber.JPEGQuality = 100
        Me.VideoGrabber.LicenseString = "N/A"
        Me.VideoGrabber.Location = New System.Drawing.Point(0, 0)
        Me.VideoGrabber.LogoDisplayed = False
        Me.VideoGrabber.LogoLayout = VidGrab.TLogoLayout.lg_Stretched
        Me.VideoGrabber.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.VideoGrabber.MixAudioSamples_CurrentSourceLevel = 100
        Me.VideoGrabber.MixAudioSamples_ExternalSourceLevel = 100
        Me.VideoGrabber.Mixer_MosaicColumns = 1
        Me.VideoGrabber.Mixer_MosaicLines = 1
        Me.VideoGrabber.MotionDetector_CompareBlue = True
        Me.VideoGrabber.MotionDetector_CompareGreen = True
        Me.VideoGrabber.MotionDetector_CompareRed = True
        Me.VideoGrabber.MotionDetector_Enabled = False
        Me.VideoGrabber.MotionDetector_GreyScale = False
        Me.VideoGrabber.MotionDetector_Grid = "5555555555 5555555555 5555555555 5555555555 5555555555 5555555555 5555555555 55555" & _
    "55555 5555555555 5555555555"
        Me.VideoGrabber.MotionDetector_MaxDetectionsPerSecond = 0R
        Me.VideoGrabber.MotionDetector_ReduceCPULoad = 1
        Me.VideoGrabber.MotionDetector_ReduceVideoNoise = False
        Me.VideoGrabber.MotionDetector_Triggered = False
        Me.VideoGrabber.MouseWheelEventEnabled = True
        Me.VideoGrabber.MpegStreamType = VidGrab.TMpegStreamType.mpst_Default
        Me.VideoGrabber.MultiplexedInputEmulation = True
        Me.VideoGrabber.MultiplexedRole = VidGrab.TMultiplexedRole.mr_NotMultiplexed
        Me.VideoGrabber.MultiplexedStabilizationDelay = 100
        Me.VideoGrabber.MultiplexedSwitchDelay = 0
        Me.VideoGrabber.Multiplexer = -1
        Me.VideoGrabber.MuteAudioRendering = False
        Me.VideoGrabber.Name = "VideoGrabber"
        Me.VideoGrabber.NetworkStreaming = VidGrab.TNetworkStreaming.ns_Disabled
        Me.VideoGrabber.NetworkStreamingType = VidGrab.TNetworkStreamingType.nst_AudioVideoStreaming
        Me.VideoGrabber.NormalCursor = VidGrab.TCursors.cr_Default
        Me.VideoGrabber.NotificationMethod = VidGrab.TNotificationMethod.nm_Thread
        Me.VideoGrabber.NotificationPriority = VidGrab.TThreadPriority.tpNormal
        Me.VideoGrabber.NotificationSleepTime = -1
        Me.VideoGrabber.OnFrameBitmapEventSynchrone = False
        Me.VideoGrabber.OpenURLAsync = True
        Me.VideoGrabber.OverlayAfterTransform = False
        Me.VideoGrabber.OwnerObject = Nothing
        Me.VideoGrabber.PlayerAudioRendering = True
        Me.VideoGrabber.PlayerDuration = CType(1, Long)
        Me.VideoGrabber.PlayerDVSize = VidGrab.TDVSize.dv_Full
        Me.VideoGrabber.PlayerFastSeekSpeedRatio = 4
        Me.VideoGrabber.PlayerFileName = ""
        Me.VideoGrabber.PlayerForcedCodec = ""
        Me.VideoGrabber.PlayerFramePosition = CType(1, Long)
        Me.VideoGrabber.PlayerRefreshPausedDisplay = False
        Me.VideoGrabber.PlayerRefreshPausedDisplayFrameRate = 0R
        Me.VideoGrabber.PlayerSpeedRatio = 1.0R
        Me.VideoGrabber.PlayerTimePosition = CType(0, Long)
        Me.VideoGrabber.PlayerTrackBarSynchrone = False
        Me.VideoGrabber.PlaylistIndex = 0
        Me.VideoGrabber.PreallocCapFileCopiedAfterRecording = True
        Me.VideoGrabber.PreallocCapFileEnabled = False
        Me.VideoGrabber.PreallocCapFileName = ""
        Me.VideoGrabber.PreallocCapFileSizeInMB = 100
        Me.VideoGrabber.PreviewZoomSize = 100
        Me.VideoGrabber.QuickDeviceInitialization = False
        Me.VideoGrabber.RawAudioSampleCapture = False
        Me.VideoGrabber.RawCaptureAsyncEvent = True
        Me.VideoGrabber.RawSampleCaptureLocation = VidGrab.TRawSampleCaptureLocation.rl_SourceFormat
        Me.VideoGrabber.RawVideoSampleCapture = False
        Me.VideoGrabber.RecordingAudioBitRate = -1
        Me.VideoGrabber.RecordingBacktimedFramesCount = 0
        Me.VideoGrabber.RecordingCanPause = False
        Me.VideoGrabber.RecordingFileName = ""
        Me.VideoGrabber.RecordingInNativeFormat = True
        Me.VideoGrabber.RecordingMethod = VidGrab.TRecordingMethod.rm_AVI
        Me.VideoGrabber.RecordingOnMotion_Enabled = False
        Me.VideoGrabber.RecordingOnMotion_MotionThreshold = 0R
        Me.VideoGrabber.RecordingOnMotion_NoMotionPauseDelayMs = 5000
        Me.VideoGrabber.RecordingPauseCreatesNewFile = False
        Me.VideoGrabber.RecordingSize = VidGrab.TRecordingSize.rs_Default
        Me.VideoGrabber.RecordingTimer = VidGrab.TRecordingTimer.rt_Disabled
        Me.VideoGrabber.RecordingTimerInterval = 0
        Me.VideoGrabber.RecordingVideoBitRate = -1
        Me.VideoGrabber.Reencoding_IncludeAudioStream = True
        Me.VideoGrabber.Reencoding_IncludeVideoStream = True
        Me.VideoGrabber.Reencoding_Method = VidGrab.TRecordingMethod.rm_ASF
        Me.VideoGrabber.Reencoding_NewVideoClip = ""
        Me.VideoGrabber.Reencoding_SourceVideoClip = ""
        Me.VideoGrabber.Reencoding_StartFrame = CType(-1, Long)
        Me.VideoGrabber.Reencoding_StartTime = CType(-1, Long)
        Me.VideoGrabber.Reencoding_StopFrame = CType(-1, Long)
        Me.VideoGrabber.Reencoding_StopTime = CType(-1, Long)
        Me.VideoGrabber.Reencoding_UseAudioCompressor = False
        Me.VideoGrabber.Reencoding_UseFrameGrabber = True
        Me.VideoGrabber.Reencoding_UseVideoCompressor = False
        Me.VideoGrabber.Reencoding_WMVOutput = False
        Me.VideoGrabber.ScreenRecordingLayeredWindows = False
        Me.VideoGrabber.ScreenRecordingMonitor = 0
        Me.VideoGrabber.ScreenRecordingNonVisibleWindows = False
        Me.VideoGrabber.ScreenRecordingThroughClipboard = False
        Me.VideoGrabber.ScreenRecordingWithCursor = True
        Me.VideoGrabber.SendToDV_DeviceIndex = -1
        Me.VideoGrabber.Size = New System.Drawing.Size(857, 406)
        Me.VideoGrabber.SpeakerBalance = 1909860168
        Me.VideoGrabber.SpeakerControl = False
        Me.VideoGrabber.SpeakerVolume = 1909860168
        Me.VideoGrabber.StoragePath = "C:\WINDOWS\System32"
        Me.VideoGrabber.StoreDeviceSettingsInRegistry = True
        Me.VideoGrabber.SyncCommands = True
        Me.VideoGrabber.SynchronizationRole = VidGrab.TSynchronizationRole.sr_Master
        Me.VideoGrabber.Synchronized = False
        Me.VideoGrabber.SyncPreview = VidGrab.TSyncPreview.sp_Auto
        Me.VideoGrabber.TabIndex = 0
        Me.VideoGrabber.TextOverlay_Align = VidGrab.TTextOverlayAlign.tf_Left
        Me.VideoGrabber.TextOverlay_AlphaBlend = False
        Me.VideoGrabber.TextOverlay_AlphaBlendValue = 180
        Me.VideoGrabber.TextOverlay_BkColor = 16777215
        Me.VideoGrabber.TextOverlay_Enabled = False
        Me.VideoGrabber.TextOverlay_FontColor = 16776960
        Me.VideoGrabber.TextOverlay_FontSize = 12
        Me.VideoGrabber.TextOverlay_GradientColor = 8388608
        Me.VideoGrabber.TextOverlay_GradientMode = VidGrab.TTextOverlayGradientMode.gm_Disabled
        Me.VideoGrabber.TextOverlay_HighResFont = True
        Me.VideoGrabber.TextOverlay_Left = 0
        Me.VideoGrabber.TextOverlay_Orientation = VidGrab.TTextOrientation.to_Horizontal
        Me.VideoGrabber.TextOverlay_Right = -1
        Me.VideoGrabber.TextOverlay_Scrolling = False
        Me.VideoGrabber.TextOverlay_ScrollingSpeed = 1
        Me.VideoGrabber.TextOverlay_Selector = 0
        Me.VideoGrabber.TextOverlay_Shadow = True
        Me.VideoGrabber.TextOverlay_ShadowColor = 0
        Me.VideoGrabber.TextOverlay_ShadowDirection = VidGrab.TCardinalDirection.cd_SouthEast
        Me.VideoGrabber.TextOverlay_String = resources.GetString("VideoGrabber.TextOverlay_String")
        Me.VideoGrabber.TextOverlay_TargetDisplay = -1
        Me.VideoGrabber.TextOverlay_Top = 0
        Me.VideoGrabber.TextOverlay_Transparent = True
        Me.VideoGrabber.TextOverlay_VideoAlignment = VidGrab.TVideoAlignment.oa_LeftTop
        Me.VideoGrabber.ThirdPartyDeinterlacer = ""
        Me.VideoGrabber.TranslateMouseCoordinates = True
        Me.VideoGrabber.TunerFrequency = -1
        Me.VideoGrabber.TunerMode = VidGrab.TTunerMode.tm_TVTuner
        Me.VideoGrabber.TVChannel = 0
        Me.VideoGrabber.TVCountryCode = 0
        Me.VideoGrabber.TVTunerInputType = VidGrab.TTunerInputType.TunerInputCable
        Me.VideoGrabber.TVUseFrequencyOverrides = False
        Me.VideoGrabber.UseClock = True
        Me.VideoGrabber.VCRHorizontalLocking = False
        Me.VideoGrabber.Version = "v10.5.1.4 (build 161014) - Copyright ©2016 Datastead"
        Me.VideoGrabber.VideoCompression_DataRate = -1
        Me.VideoGrabber.VideoCompression_KeyFrameRate = 15
        Me.VideoGrabber.VideoCompression_PFramesPerKeyFrame = 0
        Me.VideoGrabber.VideoCompression_Quality = 1.0R
        Me.VideoGrabber.VideoCompression_WindowSize = -1
        Me.VideoGrabber.VideoCompressor = 0
        Me.VideoGrabber.VideoControlSettings = True
        Me.VideoGrabber.VideoCursor = VidGrab.TCursors.cr_Default
        Me.VideoGrabber.VideoDelay = CType(0, Long)
        Me.VideoGrabber.VideoDevice = -1
        Me.VideoGrabber.VideoFormat = -1
        Me.VideoGrabber.VideoFromImages_BitmapsSortedBy = VidGrab.TFileSort.fs_TimeAsc
        Me.VideoGrabber.VideoFromImages_RepeatIndefinitely = False
        Me.VideoGrabber.VideoFromImages_SourceDirectory = "C:\WINDOWS\System32"
        Me.VideoGrabber.VideoFromImages_TemporaryFile = "SetOfBitmaps01.dat"
        Me.VideoGrabber.VideoInput = -1
        Me.VideoGrabber.VideoProcessing_Brightness = 0
        Me.VideoGrabber.VideoProcessing_Contrast = 0
        Me.VideoGrabber.VideoProcessing_Deinterlacing = VidGrab.TVideoDeinterlacing.di_Disabled
        Me.VideoGrabber.VideoProcessing_FlipHorizontal = False
        Me.VideoGrabber.VideoProcessing_FlipVertical = False
        Me.VideoGrabber.VideoProcessing_GrayScale = False
        Me.VideoGrabber.VideoProcessing_Hue = 0
        Me.VideoGrabber.VideoProcessing_InvertColors = False
        Me.VideoGrabber.VideoProcessing_Pixellization = 1
        Me.VideoGrabber.VideoProcessing_Rotation = VidGrab.TVideoRotation.rt_0_deg
        Me.VideoGrabber.VideoProcessing_RotationCustomAngle = 45.5R
        Me.VideoGrabber.VideoProcessing_Saturation = 0
        Me.VideoGrabber.VideoQualitySettings = True
        Me.VideoGrabber.VideoRenderer = VidGrab.TVideoRenderer.vr_AutoSelect
        Me.VideoGrabber.VideoRendererExternal = VidGrab.TVideoRendererExternal.vre_None
        Me.VideoGrabber.VideoRendererExternalIndex = -1
        Me.VideoGrabber.VideoRendererPriority = CType(2, VidGrab.TVideoRendererPriority)
        Me.VideoGrabber.VideoSize = -1
        Me.VideoGrabber.VideoSource = VidGrab.TVideoSource.vs_VideoCaptureDevice
        Me.VideoGrabber.VideoSource_FileOrURL = ""
        Me.VideoGrabber.VideoSource_FileOrURL_StartTime = CType(-1, Long)
        Me.VideoGrabber.VideoSource_FileOrURL_StopTime = CType(-1, Long)
        Me.VideoGrabber.VideoSubtype = -1
        Me.VideoGrabber.VideoVisibleWhenStopped = False
        Me.VideoGrabber.VirtualAudioStreamControl = -1
        Me.VideoGrabber.VirtualVideoStreamControl = -1
        Me.VideoGrabber.VuMeter = VidGrab.TVuMeter.vu_Disabled
        Me.VideoGrabber.WebcamStillCaptureButton = VidGrab.TWebcamStillCaptureButton.wb_Disabled
        Me.VideoGrabber.ZoomCoeff = 1000
        Me.VideoGrabber.ZoomXCenter = 0
        Me.VideoGrabber.ZoomYCenter = 0
        '
        'lblVideoRec
        '
        Me.lblVideoRec.AutoSize = True
        Me.lblVideoRec.Location = New System.Drawing.Point(818, 390)
        Me.lblVideoRec.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblVideoRec.Name = "lblVideoRec"
        Me.lblVideoRec.Size = New System.Drawing.Size(37, 14)
        Me.lblVideoRec.TabIndex = 1
        Me.lblVideoRec.Text = "● REC"
        Me.lblVideoRec.Visible = False
        '
        'ctrlVideo
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.lblVideoRec)
        Me.Controls.Add(Me.VideoGrabber)
        Me.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ForeColor = System.Drawing.Color.Red
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "ctrlVideo"
        Me.Size = New System.Drawing.Size(857, 406)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents VideoGrabber As VidGrab.VideoGrabber
    Friend WithEvents lblVideoRec As System.Windows.Forms.Label

End Class
