' Stand-in for the VideoGrabber SDK (VidGrab): the property and enum surface that the designers
' and code of 007, 008 and 010 set, generated once from them. Values are only kept.

Partial Public Class VideoGrabber
    Public Property AdjustOverlayAspectRatio As Boolean
    Public Property AdjustPixelAspectRatio As Boolean
    Public Property Aero As TAero
    Public Property AnalogVideoStandard As Integer
    Public Property ApplicationPriority As TApplicationPriority
    Public Property ASFAudioBitRate As Integer
    Public Property ASFAudioChannels As Integer
    Public Property ASFBufferWindow As Integer
    Public Property ASFDeinterlaceMode As TASFDeinterlaceMode
    Public Property ASFDirectStreamingKeepClientsConnected As Boolean
    Public Property ASFFixedFrameRate As Boolean
    Public Property ASFMediaServerPublishingPoint As String
    Public Property ASFMediaServerRemovePublishingPointAfterDisconnect As Boolean
    Public Property ASFMediaServerTemplatePublishingPoint As String
    Public Property ASFNetworkMaxUsers As Integer
    Public Property ASFNetworkPort As Integer
    Public Property ASFProfile As Integer
    Public Property ASFProfileFromCustomFile As String
    Public Property ASFProfileVersion As TASFProfileVersion
    Public Property ASFVideoBitRate As Integer
    Public Property ASFVideoFrameRate As Double
    Public Property ASFVideoHeight As Integer
    Public Property ASFVideoMaxKeyFrameSpacing As Integer
    Public Property ASFVideoQuality As Integer
    Public Property ASFVideoWidth As Integer
    Public Property AspectRatioToUse As Double
    Public Property AssociateAudioAndVideoDevices As Boolean
    Public Property AudioBalance As Integer
    Public Property AudioChannelRenderMode As TAudioChannelRenderMode
    Public Property AudioCompressor As Integer
    Public Property AudioDevice As Integer
    Public Property AudioDeviceRendering As Boolean
    Public Property AudioFormat As TAudioFormat
    Public Property AudioInput As Integer
    Public Property AudioInputBalance As Integer
    Public Property AudioInputLevel As Integer
    Public Property AudioInputMono As Boolean
    Public Property AudioPeakEvent As Boolean
    Public Property AudioRecording As Boolean
    Public Property AudioRenderer As Integer
    Public Property AudioSource As TAudioSource
    Public Property AudioStreamNumber As Integer
    Public Property AudioSyncAdjustment As Integer
    Public Property AudioSyncAdjustmentEnabled As Boolean
    Public Property AudioVolume As Integer
    Public Property AutoConnectRelatedPins As Boolean
    Public Property AutoFileNameMinDigits As Integer
    Public Property AutoRefreshPreview As Boolean
    Public Property AutoStartPlayer As Boolean
    Public Property AVIDurationUpdated As Boolean
    Public Property AVIFormatOpenDML As Boolean
    Public Property AVIFormatOpenDMLCompatibilityIndex As Boolean
    Public Property BackgroundColor As Integer
    Public Property BufferCount As Integer
    Public Property BurstCount As Integer
    Public Property BurstInterval As Integer
    Public Property BurstMode As Boolean
    Public Property BurstType As TFrameCaptureDest
    Public Property BusyCursor As TCursors
    Public Property CameraControlSettings As Boolean
    Public Property ColorKey As Integer
    Public Property ColorKeyEnabled As Boolean
    Public Property CompressionMode As TCompressionMode
    Public Property CompressionType As TCompressionType
    Public Property Cropping_Enabled As Boolean
    Public Property Cropping_Height As Integer
    Public Property Cropping_Outbounds As Boolean
    Public Property Cropping_Width As Integer
    Public Property Cropping_X As Integer
    Public Property Cropping_Y As Integer
    Public Property Cropping_Zoom As Double
    Public Property Display_Active As Boolean
    Public Property Display_AlphaBlendEnabled As Boolean
    Public Property Display_AlphaBlendValue As Integer
    Public Property Display_AspectRatio As TAspectRatio
    Public Property Display_AutoSize As Boolean
    Public Property Display_Embedded As Boolean
    Public Property Display_Embedded_FitParent As Boolean
    Public Property Display_FullScreen As Boolean
    Public Property Display_Height As Integer
    Public Property Display_Left As Integer
    Public Property Display_Monitor As Integer
    Public Property Display_MouseMovesWindow As Boolean
    Public Property Display_PanScanRatio As Integer
    Public Property Display_StayOnTop As Boolean
    Public Property Display_Top As Integer
    Public Property Display_TransparentColorEnabled As Boolean
    Public Property Display_TransparentColorValue As Byte
    Public Property Display_VideoPortEnabled As Boolean
    Public Property Display_Visible As Boolean
    Public Property Display_Width As Integer
    Public Property DroppedFramesPollingInterval As Integer
    Public Property DualDisplay_Active As Boolean
    Public Property DualDisplay_AlphaBlendEnabled As Boolean
    Public Property DualDisplay_AlphaBlendValue As Integer
    Public Property DualDisplay_AspectRatio As TAspectRatio
    Public Property DualDisplay_AutoSize As Boolean
    Public Property DualDisplay_Embedded As Boolean
    Public Property DualDisplay_Embedded_FitParent As Boolean
    Public Property DualDisplay_FullScreen As Boolean
    Public Property DualDisplay_Height As Integer
    Public Property DualDisplay_Left As Integer
    Public Property DualDisplay_Monitor As Integer
    Public Property DualDisplay_MouseMovesWindow As Boolean
    Public Property DualDisplay_PanScanRatio As Integer
    Public Property DualDisplay_StayOnTop As Boolean
    Public Property DualDisplay_Top As Integer
    Public Property DualDisplay_TransparentColorEnabled As Boolean
    Public Property DualDisplay_TransparentColorValue As Byte
    Public Property DualDisplay_VideoPortEnabled As Boolean
    Public Property DualDisplay_Visible As Boolean
    Public Property DualDisplay_Width As Integer
    Public Property DVDateTimeEnabled As Boolean
    Public Property DVDiscontinuityMinimumInterval As Integer
    Public Property DVDTitle As Integer
    Public Property DVEncoder_VideoFormat As TDVVideoFormat
    Public Property DVEncoder_VideoResolution As TDVSize
    Public Property DVEncoder_VideoStandard As TDVVideoStandard
    Public Property DVRecordingInNativeFormatSeparatesStreams As Boolean
    Public Property DVReduceFrameRate As Boolean
    Public Property DVRgb219 As Boolean
    Public Property DVTimeCodeEnabled As Boolean
    Public Property EventNotificationSynchrone As Boolean
    Public Property ExtraDLLPath As String
    Public Property FixFlickerOrBlackCapture As Boolean
    Public Property FrameCaptureHeight As Integer
    Public Property FrameCaptureWidth As Integer
    Public Property FrameCaptureWithoutOverlay As Boolean
    Public Property FrameCaptureZoomSize As Integer
    Public Property FrameGrabber As TFrameGrabber
    Public Property FrameGrabberRGBFormat As TFrameGrabberRGBFormat
    Public Property FrameNumberStartsFromZero As Boolean
    Public Property FrameRate As Double
    Public Property FrameRateDivider As Integer
    Public Property ImageOverlay_AlphaBlend As Boolean
    Public Property ImageOverlay_AlphaBlendValue As Integer
    Public Property ImageOverlay_ChromaKey As Boolean
    Public Property ImageOverlay_ChromaKeyLeewayPercent As Integer
    Public Property ImageOverlay_ChromaKeyRGBColor As Integer
    Public Property ImageOverlay_Height As Integer
    Public Property ImageOverlay_LeftLocation As Integer
    Public Property ImageOverlay_RotationAngle As Double
    Public Property ImageOverlay_StretchToVideoSize As Boolean
    Public Property ImageOverlay_TargetDisplay As Integer
    Public Property ImageOverlay_TopLocation As Integer
    Public Property ImageOverlay_Transparent As Boolean
    Public Property ImageOverlay_TransparentColorValue As Integer
    Public Property ImageOverlay_UseTransparentColor As Boolean
    Public Property ImageOverlay_VideoAlignment As TVideoAlignment
    Public Property ImageOverlay_Width As Integer
    Public Property ImageOverlayEnabled As Boolean
    Public Property ImageOverlaySelector As Integer
    Public Property IPCameraURL As String
    Public Property JPEGPerformance As TJPEGPerformance
    Public Property JPEGProgressiveDisplay As Boolean
    Public Property JPEGQuality As Integer
    Public Property LicenseString As String
    Public Property LogoDisplayed As Boolean
    Public Property LogoLayout As TLogoLayout
    Public Property MixAudioSamples_CurrentSourceLevel As Integer
    Public Property MixAudioSamples_ExternalSourceLevel As Integer
    Public Property Mixer_MosaicColumns As Integer
    Public Property Mixer_MosaicLines As Integer
    Public Property MotionDetector_CompareBlue As Boolean
    Public Property MotionDetector_CompareGreen As Boolean
    Public Property MotionDetector_CompareRed As Boolean
    Public Property MotionDetector_Enabled As Boolean
    Public Property MotionDetector_GreyScale As Boolean
    Public Property MotionDetector_Grid As String
    Public Property MotionDetector_MaxDetectionsPerSecond As Double
    Public Property MotionDetector_ReduceCPULoad As Integer
    Public Property MotionDetector_ReduceVideoNoise As Boolean
    Public Property MotionDetector_Triggered As Boolean
    Public Property MouseWheelEventEnabled As Boolean
    Public Property MpegStreamType As TMpegStreamType
    Public Property MultiplexedInputEmulation As Boolean
    Public Property MultiplexedRole As TMultiplexedRole
    Public Property MultiplexedStabilizationDelay As Integer
    Public Property MultiplexedSwitchDelay As Integer
    Public Property Multiplexer As Integer
    Public Property MuteAudioRendering As Boolean
    Public Property NetworkStreaming As TNetworkStreaming
    Public Property NetworkStreamingType As TNetworkStreamingType
    Public Property NormalCursor As TCursors
    Public Property NotificationMethod As TNotificationMethod
    Public Property NotificationPriority As TThreadPriority
    Public Property NotificationSleepTime As Integer
    Public Property OnFrameBitmapEventSynchrone As Boolean
    Public Property OverlayAfterTransform As Boolean
    Public Property OwnerObject As Object
    Public Property PlayerAudioRendering As Boolean
    Public Property PlayerDVSize As TDVSize
    Public Property PlayerFastSeekSpeedRatio As Integer
    Public Property PlayerForcedCodec As String
    ''' <summary>
    ''' PlayerFramePosition gives back only the last value assigned in this stub and never advances,
    ''' unlike VideoGrabber, where reading it during playback reports the player's current frame.
    ''' </summary>
    Public Property PlayerFramePosition As Long
    Public Property PlayerHwAccel As THwAccel
    Public Property PlayerRefreshPausedDisplay As Boolean
    Public Property PlayerRefreshPausedDisplayFrameRate As Double
    Public Property PlayerTrackBarSynchrone As Boolean
    Public Property PlaylistIndex As Integer
    Public Property PreallocCapFileCopiedAfterRecording As Boolean
    Public Property PreallocCapFileEnabled As Boolean
    Public Property PreallocCapFileName As String
    Public Property PreallocCapFileSizeInMB As Integer
    Public Property PreviewZoomSize As Integer
    Public Property QuickDeviceInitialization As Boolean
    Public Property RawAudioSampleCapture As Boolean
    Public Property RawCaptureAsyncEvent As Boolean
    Public Property RawSampleCaptureLocation As TRawSampleCaptureLocation
    Public Property RawVideoSampleCapture As Boolean
    Public Property RecordingAudioBitRate As Integer
    Public Property RecordingBacktimedFramesCount As Integer
    Public Property RecordingCanPause As Boolean
    Public Property RecordingInNativeFormat As Boolean
    Public Property RecordingMethod As TRecordingMethod
    Public Property RecordingOnMotion_Enabled As Boolean
    Public Property RecordingOnMotion_MotionThreshold As Double
    Public Property RecordingOnMotion_NoMotionPauseDelayMs As Integer
    Public Property RecordingPauseCreatesNewFile As Boolean
    Public Property RecordingSize As TRecordingSize
    Public Property RecordingTimer As TRecordingTimer
    Public Property RecordingTimerInterval As Integer
    Public Property RecordingVideoBitRate As Integer
    Public Property Reencoding_IncludeAudioStream As Boolean
    Public Property Reencoding_IncludeVideoStream As Boolean
    Public Property Reencoding_Method As TRecordingMethod
    Public Property Reencoding_NewVideoClip As String
    Public Property Reencoding_SourceVideoClip As String
    Public Property Reencoding_StartFrame As Long
    Public Property Reencoding_StartTime As Long
    Public Property Reencoding_StopFrame As Long
    Public Property Reencoding_StopTime As Long
    Public Property Reencoding_UseAudioCompressor As Boolean
    Public Property Reencoding_UseFrameGrabber As Boolean
    Public Property Reencoding_UseVideoCompressor As Boolean
    Public Property Reencoding_WMVOutput As Boolean
    Public Property ScreenRecordingLayeredWindows As Boolean
    Public Property ScreenRecordingMonitor As Integer
    Public Property ScreenRecordingNonVisibleWindows As Boolean
    Public Property ScreenRecordingSizePercent As Integer
    Public Property ScreenRecordingThroughClipboard As Boolean
    Public Property ScreenRecordingWithCursor As Boolean
    Public Property SendToDV_DeviceIndex As Integer
    Public Property SpeakerBalance As Integer
    Public Property SpeakerControl As Boolean
    Public Property SpeakerVolume As Integer
    Public Property StoreDeviceSettingsInRegistry As Boolean
    Public Property StreamInterface_Format As String
    Public Property StreamInterface_FrameRate As Double
    Public Property StreamInterface_IsRealTime As Boolean
    Public Property SyncCommands As Boolean
    Public Property SynchronizationRole As TSynchronizationRole
    Public Property Synchronized As Boolean
    Public Property SyncPreview As TSyncPreview
    Public Property TextOverlay_Align As TTextOverlayAlign
    Public Property TextOverlay_AlphaBlend As Boolean
    Public Property TextOverlay_AlphaBlendValue As Integer
    Public Property TextOverlay_BkColor As Integer
    Public Property TextOverlay_Enabled As Boolean
    Public Property TextOverlay_FontColor As Integer
    Public Property TextOverlay_FontSize As Integer
    Public Property TextOverlay_GradientColor As Integer
    Public Property TextOverlay_GradientMode As TTextOverlayGradientMode
    Public Property TextOverlay_HighResFont As Boolean
    Public Property TextOverlay_Left As Integer
    Public Property TextOverlay_Orientation As TTextOrientation
    Public Property TextOverlay_Right As Integer
    Public Property TextOverlay_Scrolling As Boolean
    Public Property TextOverlay_ScrollingSpeed As Integer
    Public Property TextOverlay_Selector As Integer
    Public Property TextOverlay_Shadow As Boolean
    Public Property TextOverlay_ShadowColor As Integer
    Public Property TextOverlay_ShadowDirection As TCardinalDirection
    Public Property TextOverlay_String As String
    Public Property TextOverlay_TargetDisplay As Integer
    Public Property TextOverlay_Top As Integer
    Public Property TextOverlay_Transparent As Boolean
    Public Property TextOverlay_VideoAlignment As TVideoAlignment
    Public Property ThirdPartyDeinterlacer As String
    Public Property TranslateMouseCoordinates As Boolean
    Public Property TunerFrequency As Integer
    Public Property TunerMode As TTunerMode
    Public Property TVChannel As Integer
    Public Property TVCountryCode As Integer
    Public Property TVTunerInputType As TTunerInputType
    Public Property TVUseFrequencyOverrides As Boolean
    Public Property UseClock As Boolean
    Public Property VCRHorizontalLocking As Boolean
    ''' <summary>
    ''' Version stays Nothing here until code assigns it, whereas VideoGrabber reports its own
    ''' version string.
    ''' </summary>
    Public Property Version As String
    Public Property VideoCompression_DataRate As Integer
    Public Property VideoCompression_KeyFrameRate As Integer
    Public Property VideoCompression_PFramesPerKeyFrame As Integer
    Public Property VideoCompression_Quality As Double
    Public Property VideoCompression_WindowSize As Integer
    Public Property VideoCompressor As Integer
    Public Property VideoControlSettings As Boolean
    Public Property VideoCursor As TCursors
    Public Property VideoDelay As Long
    Public Property VideoDevice As Integer
    Public Property VideoFormat As Integer
    Public Property VideoFromImages_BitmapsSortedBy As TFileSort
    Public Property VideoFromImages_RepeatIndefinitely As Boolean
    Public Property VideoFromImages_SourceDirectory As String
    Public Property VideoFromImages_TemporaryFile As String
    Public Property VideoInput As Integer
    Public Property VideoProcessing_Brightness As Integer
    Public Property VideoProcessing_Contrast As Integer
    Public Property VideoProcessing_Deinterlacing As TVideoDeinterlacing
    Public Property VideoProcessing_FlipHorizontal As Boolean
    Public Property VideoProcessing_FlipVertical As Boolean
    Public Property VideoProcessing_GrayScale As Boolean
    Public Property VideoProcessing_Hue As Integer
    Public Property VideoProcessing_InvertColors As Boolean
    Public Property VideoProcessing_Pixellization As Integer
    Public Property VideoProcessing_Rotation As TVideoRotation
    Public Property VideoProcessing_RotationCustomAngle As Double
    Public Property VideoProcessing_Saturation As Integer
    Public Property VideoQualitySettings As Boolean
    Public Property VideoRenderer As TVideoRenderer
    Public Property VideoRendererExternal As TVideoRendererExternal
    Public Property VideoRendererExternalIndex As Integer
    Public Property VideoRendererPriority As TVideoRendererPriority
    Public Property VideoSize As Integer
    Public Property VideoSource As TVideoSource
    Public Property VideoSource_FileOrURL As String
    Public Property VideoSource_FileOrURL_StartTime As Long
    Public Property VideoSource_FileOrURL_StopTime As Long
    Public Property VideoStreamNumber As Integer
    Public Property VideoSubtype As Integer
    Public Property VideoVisibleWhenStopped As Boolean
    Public Property VirtualAudioStreamControl As Integer
    Public Property VirtualVideoStreamControl As Integer
    Public Property VuMeter As TVuMeter
    Public Property WebcamStillCaptureButton As TWebcamStillCaptureButton
    Public Property ZoomCoeff As Integer
    Public Property ZoomXCenter As Integer
    Public Property ZoomYCenter As Integer
    Public Property NDIBandwidthType As TNDIBandwidthType
    Public Property NDIGroups As String
    Public Property NDIName As String
    Public Property NDIReceiveTimeoutMs As Integer
End Class

Public Enum TASFDeinterlaceMode
    adm_NotInterlaced
End Enum
Public Enum TASFProfileVersion
    apv_ProfileVersion_8
End Enum
Public Enum TAero
    ae_Default
End Enum
Public Enum TApplicationPriority
    ap_default
End Enum
Public Enum TAspectRatio
    ar_PanScan
    ar_Stretch
End Enum
Public Enum TAudioChannelRenderMode
    acrm_Normal
    avrm_Normal
End Enum
Public Enum TAudioFormat
    af_default
End Enum
Public Enum TAudioSource
    as_Default
End Enum
Public Enum TAutoFileName
    anNone
    anDateTime
    fn_Sequential
    fn_DateTime
End Enum
Public Enum TCardinalDirection
    cd_NorthWest
    cd_SouthEast
End Enum
Public Enum TCompressionMode
    anWithoutDialog
    cm_CompressOnTheFly
    cm_NoCompression
End Enum
Public Enum TCompressionType
    anCustom
    ct_Video
End Enum
Public Enum TCurrentState
    cs_Down
    cs_Preview
    cs_Recording
    cs_Playback
End Enum
Public Enum TCursors
    VgDefault
    VgWait
    cr_Default
    cr_HourGlass
End Enum
Public Enum TDVSize
    dv_Full
End Enum
Public Enum TDVVideoFormat
    dvf_DVSD
End Enum
Public Enum TDVVideoStandard
    dvs_Default
End Enum
Public Enum TFileSort
    fs_TimeAsc
    fs_TimeStamp
End Enum
Public Enum TFrameCaptureDest
    fc_TBitmap
End Enum
Public Enum TFrameGrabber
    anAverageBitmap
    fg_BothStreams
End Enum
Public Enum TFrameGrabberRGBFormat
    fgf_Default
End Enum
Public Enum TFrameInfoId
    fi_SampleTime_Hs
    fi_SampleTime_Min
    fi_SampleTime_Sec
End Enum
Public Enum THwAccel
    hw_None
End Enum
Public Enum TIPCameraSetting
    ips_ConnectionTimeout
End Enum
Public Enum TJPEGPerformance
    jpBestQuality
End Enum
Public Enum TLogoLayout
    lg_Stretched
End Enum
Public Enum TMpegStreamType
    mpst_Default
End Enum
Public Enum TMultiplexedRole
    mr_NotMultiplexed
End Enum
Public Enum TNDIBandwidthType
    nbt_Highest
End Enum
Public Enum TNetworkStreaming
    ns_Disabled
End Enum
Public Enum TNetworkStreamingType
    nst_AudioVideoStreaming
End Enum
Public Enum TNotificationMethod
    nm_Thread
End Enum
Public Enum TRawSampleCaptureLocation
    rl_SourceFormat
End Enum
Public Enum TRecordingMethod
    rm_ASF
    rm_AVI
End Enum
Public Enum TRecordingSize
    rs_Default
End Enum
Public Enum TRecordingTimer
    anCurrentTime
    rt_Disabled
End Enum
Public Enum TSyncPreview
    sp_Auto
End Enum
Public Enum TSynchronizationRole
    sr_Master
End Enum
Public Enum TTextOrientation
    to_Horizontal
End Enum
Public Enum TTextOverlayAlign
    tf_Left
End Enum
Public Enum TTextOverlayGradientMode
    gm_Disabled
End Enum
Public Enum TThreadPriority
    tpNormal
End Enum
Public Enum TTunerInputType
    TunerInputCable
End Enum
Public Enum TTunerMode
    tm_TVTuner
End Enum
Public Enum TVideoAlignment
    oa_LeftTop
End Enum
Public Enum TVideoDeinterlacing
    di_Disabled
End Enum
Public Enum TVideoRenderer
    vr_AutoSelect
End Enum
Public Enum TVideoRendererExternal
    vre_None
End Enum
Public Enum TVideoRendererPriority
    vrp_Quality
End Enum
Public Enum TVideoRotation
    rt_0_deg
End Enum
Public Enum TVideoSource
    vs_VideoCaptureDevice
    vs_VideoFileOrURL
End Enum
Public Enum TVuMeter
    vu_Disabled
End Enum
Public Enum TWebcamStillCaptureButton
    wb_Disabled
End Enum
