<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEnvironmentGuest
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEnvironmentGuest))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnQuit = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.txtIP1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtIP2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtIP3 = New System.Windows.Forms.TextBox()
        Me.txtIP4 = New System.Windows.Forms.TextBox()
        Me.txtPort = New System.Windows.Forms.TextBox()
        Me.txtIpURL = New System.Windows.Forms.TextBox()
        Me.VideoGrabber = New VidGrab.VideoGrabber()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtScreenY = New System.Windows.Forms.TextBox()
        Me.txtScreenX = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblSharedFolder = New System.Windows.Forms.Label()
        Me.txtSlowRev = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtRev = New System.Windows.Forms.TextBox()
        Me.txtSuperSlow = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtSlow = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.rdoCompress = New System.Windows.Forms.RadioButton()
        Me.rdoUncompressed = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtVideoFramerate = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtRevInterval = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.chkOffline = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(32, 56)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(156, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "FX RS IP Address"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(31, 131)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(156, 21)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "FX RS Port Number"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnQuit
        '
        Me.btnQuit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuit.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuit.Location = New System.Drawing.Point(444, 366)
        Me.btnQuit.Margin = New System.Windows.Forms.Padding(4)
        Me.btnQuit.Name = "btnQuit"
        Me.btnQuit.Size = New System.Drawing.Size(139, 40)
        Me.btnQuit.TabIndex = 0
        Me.btnQuit.Text = "Close(&Q)"
        Me.btnQuit.UseVisualStyleBackColor = True
        '
        'btnApply
        '
        Me.btnApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApply.BackColor = System.Drawing.Color.Blue
        Me.btnApply.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply.ForeColor = System.Drawing.Color.White
        Me.btnApply.Location = New System.Drawing.Point(271, 366)
        Me.btnApply.Margin = New System.Windows.Forms.Padding(4)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(139, 40)
        Me.btnApply.TabIndex = 14
        Me.btnApply.Text = "Apply(&A)"
        Me.btnApply.UseVisualStyleBackColor = False
        '
        'txtIP1
        '
        Me.txtIP1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIP1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIP1.Location = New System.Drawing.Point(197, 51)
        Me.txtIP1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtIP1.MaxLength = 3
        Me.txtIP1.Name = "txtIP1"
        Me.txtIP1.Size = New System.Drawing.Size(52, 29)
        Me.txtIP1.TabIndex = 3
        Me.txtIP1.Text = "000"
        Me.txtIP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(250, 56)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 22)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "．"
        '
        'txtIP2
        '
        Me.txtIP2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIP2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIP2.Location = New System.Drawing.Point(265, 52)
        Me.txtIP2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtIP2.MaxLength = 3
        Me.txtIP2.Name = "txtIP2"
        Me.txtIP2.Size = New System.Drawing.Size(52, 29)
        Me.txtIP2.TabIndex = 4
        Me.txtIP2.Text = "000"
        Me.txtIP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(319, 57)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 22)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "．"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(388, 56)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 22)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "．"
        '
        'txtIP3
        '
        Me.txtIP3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIP3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIP3.Location = New System.Drawing.Point(335, 52)
        Me.txtIP3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtIP3.MaxLength = 3
        Me.txtIP3.Name = "txtIP3"
        Me.txtIP3.Size = New System.Drawing.Size(52, 29)
        Me.txtIP3.TabIndex = 5
        Me.txtIP3.Text = "000"
        Me.txtIP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIP4
        '
        Me.txtIP4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIP4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIP4.Location = New System.Drawing.Point(404, 52)
        Me.txtIP4.Margin = New System.Windows.Forms.Padding(4)
        Me.txtIP4.MaxLength = 3
        Me.txtIP4.Name = "txtIP4"
        Me.txtIP4.Size = New System.Drawing.Size(52, 29)
        Me.txtIP4.TabIndex = 6
        Me.txtIP4.Text = "000"
        Me.txtIP4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPort
        '
        Me.txtPort.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPort.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPort.Location = New System.Drawing.Point(196, 128)
        Me.txtPort.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPort.MaxLength = 5
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(89, 29)
        Me.txtPort.TabIndex = 7
        Me.txtPort.Text = "65535"
        Me.txtPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIpURL
        '
        Me.txtIpURL.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIpURL.Location = New System.Drawing.Point(195, 164)
        Me.txtIpURL.Name = "txtIpURL"
        Me.txtIpURL.Size = New System.Drawing.Size(329, 29)
        Me.txtIpURL.TabIndex = 8
        '
        'VideoGrabber
        '
        Me.VideoGrabber.AdjustOverlayAspectRatio = True
        Me.VideoGrabber.AdjustPixelAspectRatio = True
        Me.VideoGrabber.Aero = CType(0, VidGrab.TAero)
        Me.VideoGrabber.AnalogVideoStandard = -1
        Me.VideoGrabber.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VideoGrabber.ApplicationPriority = CType(0, VidGrab.TApplicationPriority)
        Me.VideoGrabber.ASFAudioBitRate = -1
        Me.VideoGrabber.ASFAudioChannels = -1
        Me.VideoGrabber.ASFBufferWindow = -1
        Me.VideoGrabber.ASFDeinterlaceMode = CType(0, VidGrab.TASFDeinterlaceMode)
        Me.VideoGrabber.ASFDirectStreamingKeepClientsConnected = False
        Me.VideoGrabber.ASFFixedFrameRate = True
        Me.VideoGrabber.ASFMediaServerPublishingPoint = ""
        Me.VideoGrabber.ASFMediaServerRemovePublishingPointAfterDisconnect = False
        Me.VideoGrabber.ASFMediaServerTemplatePublishingPoint = ""
        Me.VideoGrabber.ASFNetworkMaxUsers = 5
        Me.VideoGrabber.ASFNetworkPort = 0
        Me.VideoGrabber.ASFProfile = -1
        Me.VideoGrabber.ASFProfileFromCustomFile = ""
        Me.VideoGrabber.ASFProfileVersion = CType(0, VidGrab.TASFProfileVersion)
        Me.VideoGrabber.ASFVideoBitRate = -1
        Me.VideoGrabber.ASFVideoFrameRate = 0.0R
        Me.VideoGrabber.ASFVideoHeight = -1
        Me.VideoGrabber.ASFVideoMaxKeyFrameSpacing = -1
        Me.VideoGrabber.ASFVideoQuality = 80
        Me.VideoGrabber.ASFVideoWidth = -1
        Me.VideoGrabber.AspectRatioToUse = -1.0R
        Me.VideoGrabber.AssociateAudioAndVideoDevices = False
        Me.VideoGrabber.AudioBalance = 0
        Me.VideoGrabber.AudioChannelRenderMode = CType(0, VidGrab.TAudioChannelRenderMode)
        Me.VideoGrabber.AudioCompressor = 0
        Me.VideoGrabber.AudioDevice = -1
        Me.VideoGrabber.AudioDeviceRendering = False
        Me.VideoGrabber.AudioFormat = CType(0, VidGrab.TAudioFormat)
        Me.VideoGrabber.AudioInput = -1
        Me.VideoGrabber.AudioInputBalance = 0
        Me.VideoGrabber.AudioInputLevel = 65535
        Me.VideoGrabber.AudioInputMono = False
        Me.VideoGrabber.AudioPeakEvent = False
        Me.VideoGrabber.AudioRecording = False
        Me.VideoGrabber.AudioRenderer = -1
        Me.VideoGrabber.AudioSource = CType(0, VidGrab.TAudioSource)
        Me.VideoGrabber.AudioStreamNumber = -1
        Me.VideoGrabber.AudioSyncAdjustment = 0
        Me.VideoGrabber.AudioSyncAdjustmentEnabled = False
        Me.VideoGrabber.AudioVolume = 32767
        Me.VideoGrabber.AutoConnectRelatedPins = True
        Me.VideoGrabber.AutoFileName = CType(0, VidGrab.TAutoFileName)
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
        Me.VideoGrabber.BurstType = CType(0, VidGrab.TFrameCaptureDest)
        Me.VideoGrabber.BusyCursor = CType(11, VidGrab.TCursors)
        Me.VideoGrabber.CameraControlSettings = True
        Me.VideoGrabber.CaptureFileExt = ""
        Me.VideoGrabber.ColorKey = 1048592
        Me.VideoGrabber.ColorKeyEnabled = False
        Me.VideoGrabber.CompressionMode = CType(0, VidGrab.TCompressionMode)
        Me.VideoGrabber.CompressionType = CType(0, VidGrab.TCompressionType)
        Me.VideoGrabber.Cropping_Enabled = False
        Me.VideoGrabber.Cropping_Height = 120
        Me.VideoGrabber.Cropping_Outbounds = True
        Me.VideoGrabber.Cropping_Width = 160
        Me.VideoGrabber.Cropping_X = 0
        Me.VideoGrabber.Cropping_Y = 0
        Me.VideoGrabber.Cropping_Zoom = 1.0R
        Me.VideoGrabber.Display_Active = True
        Me.VideoGrabber.Display_AlphaBlendEnabled = False
        Me.VideoGrabber.Display_AlphaBlendValue = CType(180, Byte)
        Me.VideoGrabber.Display_AspectRatio = CType(3, VidGrab.TAspectRatio)
        Me.VideoGrabber.Display_AutoSize = False
        Me.VideoGrabber.Display_Embedded = True
        Me.VideoGrabber.Display_Embedded_FitParent = False
        Me.VideoGrabber.Display_FullScreen = False
        Me.VideoGrabber.Display_Height = 90
        Me.VideoGrabber.Display_Left = 10
        Me.VideoGrabber.Display_Monitor = 0
        Me.VideoGrabber.Display_MouseMovesWindow = True
        Me.VideoGrabber.Display_PanScanRatio = 0
        Me.VideoGrabber.Display_StayOnTop = False
        Me.VideoGrabber.Display_Top = 10
        Me.VideoGrabber.Display_TransparentColorEnabled = False
        Me.VideoGrabber.Display_TransparentColorValue = CType(255, Byte)
        Me.VideoGrabber.Display_VideoPortEnabled = True
        Me.VideoGrabber.Display_Visible = True
        Me.VideoGrabber.Display_Width = 160
        Me.VideoGrabber.DoubleBuffered = False
        Me.VideoGrabber.DroppedFramesPollingInterval = -1
        Me.VideoGrabber.DualDisplay_Active = False
        Me.VideoGrabber.DualDisplay_AlphaBlendEnabled = False
        Me.VideoGrabber.DualDisplay_AlphaBlendValue = CType(180, Byte)
        Me.VideoGrabber.DualDisplay_AspectRatio = CType(2, VidGrab.TAspectRatio)
        Me.VideoGrabber.DualDisplay_AutoSize = False
        Me.VideoGrabber.DualDisplay_Embedded = False
        Me.VideoGrabber.DualDisplay_Embedded_FitParent = False
        Me.VideoGrabber.DualDisplay_FullScreen = False
        Me.VideoGrabber.DualDisplay_Height = 240
        Me.VideoGrabber.DualDisplay_Left = 20
        Me.VideoGrabber.DualDisplay_Monitor = 0
        Me.VideoGrabber.DualDisplay_MouseMovesWindow = True
        Me.VideoGrabber.DualDisplay_PanScanRatio = 50
        Me.VideoGrabber.DualDisplay_StayOnTop = False
        Me.VideoGrabber.DualDisplay_Top = 400
        Me.VideoGrabber.DualDisplay_TransparentColorEnabled = False
        Me.VideoGrabber.DualDisplay_TransparentColorValue = CType(255, Byte)
        Me.VideoGrabber.DualDisplay_VideoPortEnabled = False
        Me.VideoGrabber.DualDisplay_Visible = True
        Me.VideoGrabber.DualDisplay_Width = 320
        Me.VideoGrabber.DVDateTimeEnabled = True
        Me.VideoGrabber.DVDiscontinuityMinimumInterval = 3
        Me.VideoGrabber.DVDTitle = 0
        Me.VideoGrabber.DVEncoder_VideoFormat = CType(2, VidGrab.TDVVideoFormat)
        Me.VideoGrabber.DVEncoder_VideoResolution = CType(0, VidGrab.TDVSize)
        Me.VideoGrabber.DVEncoder_VideoStandard = CType(0, VidGrab.TDVVideoStandard)
        Me.VideoGrabber.DVRecordingInNativeFormatSeparatesStreams = False
        Me.VideoGrabber.DVReduceFrameRate = False
        Me.VideoGrabber.DVRgb219 = False
        Me.VideoGrabber.DVTimeCodeEnabled = True
        Me.VideoGrabber.EventNotificationSynchrone = True
        Me.VideoGrabber.ExtraDLLPath = ""
        Me.VideoGrabber.FixFlickerOrBlackCapture = False
        Me.VideoGrabber.FrameCaptureHeight = -1
        Me.VideoGrabber.FrameCaptureWidth = -1
        Me.VideoGrabber.FrameCaptureWithoutOverlay = False
        Me.VideoGrabber.FrameCaptureZoomSize = 100
        Me.VideoGrabber.FrameGrabber = CType(0, VidGrab.TFrameGrabber)
        Me.VideoGrabber.FrameGrabberRGBFormat = CType(0, VidGrab.TFrameGrabberRGBFormat)
        Me.VideoGrabber.FrameNumberStartsFromZero = False
        Me.VideoGrabber.FrameRate = 0.0R
        Me.VideoGrabber.FrameRateDivider = 0
        Me.VideoGrabber.HoldRecording = False
        Me.VideoGrabber.ImageOverlay_AlphaBlend = False
        Me.VideoGrabber.ImageOverlay_AlphaBlendValue = CType(180, Byte)
        Me.VideoGrabber.ImageOverlay_ChromaKey = False
        Me.VideoGrabber.ImageOverlay_ChromaKeyLeewayPercent = 25
        Me.VideoGrabber.ImageOverlay_ChromaKeyRGBColor = 0
        Me.VideoGrabber.ImageOverlay_Height = -1
        Me.VideoGrabber.ImageOverlay_LeftLocation = 10
        Me.VideoGrabber.ImageOverlay_RotationAngle = 0.0R
        Me.VideoGrabber.ImageOverlay_StretchToVideoSize = False
        Me.VideoGrabber.ImageOverlay_TargetDisplay = -1
        Me.VideoGrabber.ImageOverlay_TopLocation = 10
        Me.VideoGrabber.ImageOverlay_Transparent = False
        Me.VideoGrabber.ImageOverlay_TransparentColorValue = 0
        Me.VideoGrabber.ImageOverlay_UseTransparentColor = False
        Me.VideoGrabber.ImageOverlay_VideoAlignment = CType(0, VidGrab.TVideoAlignment)
        Me.VideoGrabber.ImageOverlay_Width = -1
        Me.VideoGrabber.ImageOverlayEnabled = False
        Me.VideoGrabber.ImageOverlaySelector = 0
        Me.VideoGrabber.IPCameraURL = ""
        Me.VideoGrabber.JPEGPerformance = CType(0, VidGrab.TJPEGPerformance)
        Me.VideoGrabber.JPEGProgressiveDisplay = False
        Me.VideoGrabber.JPEGQuality = 100
        Me.VideoGrabber.LicenseString = "N/A"
        Me.VideoGrabber.Location = New System.Drawing.Point(104, 354)
        Me.VideoGrabber.LogoDisplayed = False
        Me.VideoGrabber.LogoLayout = CType(1, VidGrab.TLogoLayout)
        Me.VideoGrabber.Margin = New System.Windows.Forms.Padding(13, 5, 13, 5)
        Me.VideoGrabber.MixAudioSamples_CurrentSourceLevel = 100
        Me.VideoGrabber.MixAudioSamples_ExternalSourceLevel = 100
        Me.VideoGrabber.Mixer_MosaicColumns = 1
        Me.VideoGrabber.Mixer_MosaicLines = 1
        Me.VideoGrabber.MotionDetector_CompareBlue = True
        Me.VideoGrabber.MotionDetector_CompareGreen = True
        Me.VideoGrabber.MotionDetector_CompareRed = True
        Me.VideoGrabber.MotionDetector_Enabled = False
        Me.VideoGrabber.MotionDetector_GreyScale = False
        Me.VideoGrabber.MotionDetector_Grid = "5555555555 5555555555 5555555555 5555555555 5555555555 5555555555 5555555555 5555" & _
    "555555 5555555555 5555555555"
        Me.VideoGrabber.MotionDetector_MaxDetectionsPerSecond = 0.0R
        Me.VideoGrabber.MotionDetector_ReduceCPULoad = 1
        Me.VideoGrabber.MotionDetector_ReduceVideoNoise = False
        Me.VideoGrabber.MotionDetector_Triggered = False
        Me.VideoGrabber.MouseWheelEventEnabled = True
        Me.VideoGrabber.MpegStreamType = CType(0, VidGrab.TMpegStreamType)
        Me.VideoGrabber.MultiplexedInputEmulation = True
        Me.VideoGrabber.MultiplexedRole = CType(0, VidGrab.TMultiplexedRole)
        Me.VideoGrabber.MultiplexedStabilizationDelay = 100
        Me.VideoGrabber.MultiplexedSwitchDelay = 0
        Me.VideoGrabber.Multiplexer = -1
        Me.VideoGrabber.MuteAudioRendering = False
        Me.VideoGrabber.Name = "VideoGrabber"
        Me.VideoGrabber.NDIBandwidthType = CType(3, VidGrab.TNDIBandwidthType)
        Me.VideoGrabber.NDIGroups = ""
        Me.VideoGrabber.NDIName = "DATASTEAD_UNNAMED_SOURCE"
        Me.VideoGrabber.NDIReceiveTimeoutMs = 5000
        Me.VideoGrabber.NetworkStreaming = CType(0, VidGrab.TNetworkStreaming)
        Me.VideoGrabber.NetworkStreamingType = CType(0, VidGrab.TNetworkStreamingType)
        Me.VideoGrabber.NormalCursor = CType(0, VidGrab.TCursors)
        Me.VideoGrabber.NotificationMethod = CType(1, VidGrab.TNotificationMethod)
        Me.VideoGrabber.NotificationPriority = CType(3, VidGrab.TThreadPriority)
        Me.VideoGrabber.NotificationSleepTime = -1
        Me.VideoGrabber.OnFrameBitmapEventSynchrone = False
        Me.VideoGrabber.OpenURLAsync = True
        Me.VideoGrabber.OverlayAfterTransform = False
        Me.VideoGrabber.OwnerObject = Nothing
        Me.VideoGrabber.PlayerAudioRendering = True
        Me.VideoGrabber.PlayerDuration = CType(1, Long)
        Me.VideoGrabber.PlayerDVSize = CType(0, VidGrab.TDVSize)
        Me.VideoGrabber.PlayerFastSeekSpeedRatio = 4
        Me.VideoGrabber.PlayerFileName = ""
        Me.VideoGrabber.PlayerForcedCodec = ""
        Me.VideoGrabber.PlayerFramePosition = CType(1, Long)
        Me.VideoGrabber.PlayerHwAccel = CType(0, VidGrab.THwAccel)
        Me.VideoGrabber.PlayerRefreshPausedDisplay = False
        Me.VideoGrabber.PlayerRefreshPausedDisplayFrameRate = 0.0R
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
        Me.VideoGrabber.RawSampleCaptureLocation = CType(0, VidGrab.TRawSampleCaptureLocation)
        Me.VideoGrabber.RawVideoSampleCapture = False
        Me.VideoGrabber.RecordingAudioBitRate = -1
        Me.VideoGrabber.RecordingBacktimedFramesCount = 0
        Me.VideoGrabber.RecordingCanPause = False
        Me.VideoGrabber.RecordingFileName = ""
        Me.VideoGrabber.RecordingInNativeFormat = True
        Me.VideoGrabber.RecordingMethod = CType(0, VidGrab.TRecordingMethod)
        Me.VideoGrabber.RecordingOnMotion_Enabled = False
        Me.VideoGrabber.RecordingOnMotion_MotionThreshold = 0.0R
        Me.VideoGrabber.RecordingOnMotion_NoMotionPauseDelayMs = 5000
        Me.VideoGrabber.RecordingPauseCreatesNewFile = False
        Me.VideoGrabber.RecordingSize = CType(0, VidGrab.TRecordingSize)
        Me.VideoGrabber.RecordingTimer = CType(0, VidGrab.TRecordingTimer)
        Me.VideoGrabber.RecordingTimerInterval = 0
        Me.VideoGrabber.RecordingVideoBitRate = -1
        Me.VideoGrabber.Reencoding_IncludeAudioStream = True
        Me.VideoGrabber.Reencoding_IncludeVideoStream = True
        Me.VideoGrabber.Reencoding_Method = CType(1, VidGrab.TRecordingMethod)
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
        Me.VideoGrabber.ScreenRecordingSizePercent = 100
        Me.VideoGrabber.ScreenRecordingThroughClipboard = False
        Me.VideoGrabber.ScreenRecordingWithCursor = True
        Me.VideoGrabber.SendToDV_DeviceIndex = -1
        Me.VideoGrabber.Size = New System.Drawing.Size(127, 48)
        Me.VideoGrabber.SpeakerBalance = 0
        Me.VideoGrabber.SpeakerControl = False
        Me.VideoGrabber.SpeakerVolume = 65535
        Me.VideoGrabber.StoragePath = "C:\WINDOWS\System32"
        Me.VideoGrabber.StoreDeviceSettingsInRegistry = True
        Me.VideoGrabber.StreamInterface_Format = "mpegts"
        Me.VideoGrabber.StreamInterface_FrameRate = 0.0R
        Me.VideoGrabber.StreamInterface_IsRealTime = True
        Me.VideoGrabber.SyncCommands = True
        Me.VideoGrabber.SynchronizationRole = CType(0, VidGrab.TSynchronizationRole)
        Me.VideoGrabber.Synchronized = False
        Me.VideoGrabber.SyncPreview = CType(0, VidGrab.TSyncPreview)
        Me.VideoGrabber.TabIndex = 194
        Me.VideoGrabber.TextOverlay_Align = CType(0, VidGrab.TTextOverlayAlign)
        Me.VideoGrabber.TextOverlay_AlphaBlend = False
        Me.VideoGrabber.TextOverlay_AlphaBlendValue = CType(180, Byte)
        Me.VideoGrabber.TextOverlay_BkColor = 16777215
        Me.VideoGrabber.TextOverlay_Enabled = False
        Me.VideoGrabber.TextOverlay_FontColor = 16776960
        Me.VideoGrabber.TextOverlay_FontSize = 12
        Me.VideoGrabber.TextOverlay_GradientColor = 8388608
        Me.VideoGrabber.TextOverlay_GradientMode = CType(0, VidGrab.TTextOverlayGradientMode)
        Me.VideoGrabber.TextOverlay_HighResFont = True
        Me.VideoGrabber.TextOverlay_Left = 0
        Me.VideoGrabber.TextOverlay_Orientation = CType(0, VidGrab.TTextOrientation)
        Me.VideoGrabber.TextOverlay_Right = -1
        Me.VideoGrabber.TextOverlay_Scrolling = False
        Me.VideoGrabber.TextOverlay_ScrollingSpeed = 1
        Me.VideoGrabber.TextOverlay_Selector = 0
        Me.VideoGrabber.TextOverlay_Shadow = True
        Me.VideoGrabber.TextOverlay_ShadowColor = 0
        Me.VideoGrabber.TextOverlay_ShadowDirection = CType(7, VidGrab.TCardinalDirection)
        Me.VideoGrabber.TextOverlay_String = resources.GetString("VideoGrabber.TextOverlay_String")
        Me.VideoGrabber.TextOverlay_TargetDisplay = -1
        Me.VideoGrabber.TextOverlay_Top = 0
        Me.VideoGrabber.TextOverlay_Transparent = True
        Me.VideoGrabber.TextOverlay_VideoAlignment = CType(0, VidGrab.TVideoAlignment)
        Me.VideoGrabber.ThirdPartyDeinterlacer = ""
        Me.VideoGrabber.TranslateMouseCoordinates = True
        Me.VideoGrabber.TunerFrequency = -1
        Me.VideoGrabber.TunerMode = CType(0, VidGrab.TTunerMode)
        Me.VideoGrabber.TVChannel = 0
        Me.VideoGrabber.TVCountryCode = 0
        Me.VideoGrabber.TVTunerInputType = CType(0, VidGrab.TTunerInputType)
        Me.VideoGrabber.TVUseFrequencyOverrides = False
        Me.VideoGrabber.UseClock = True
        Me.VideoGrabber.VCRHorizontalLocking = False
        Me.VideoGrabber.Version = "v11.2.1.10 (build 3882.200530) - Copyright (c)2020 Datastead"
        Me.VideoGrabber.VideoCompression_DataRate = -1
        Me.VideoGrabber.VideoCompression_KeyFrameRate = 15
        Me.VideoGrabber.VideoCompression_PFramesPerKeyFrame = 0
        Me.VideoGrabber.VideoCompression_Quality = 1.0R
        Me.VideoGrabber.VideoCompression_WindowSize = -1
        Me.VideoGrabber.VideoCompressor = 0
        Me.VideoGrabber.VideoControlSettings = True
        Me.VideoGrabber.VideoCursor = CType(0, VidGrab.TCursors)
        Me.VideoGrabber.VideoDelay = CType(0, Long)
        Me.VideoGrabber.VideoDevice = -1
        Me.VideoGrabber.VideoFormat = -1
        Me.VideoGrabber.VideoFromImages_BitmapsSortedBy = CType(0, VidGrab.TFileSort)
        Me.VideoGrabber.VideoFromImages_RepeatIndefinitely = False
        Me.VideoGrabber.VideoFromImages_SourceDirectory = "C:\WINDOWS\System32"
        Me.VideoGrabber.VideoFromImages_TemporaryFile = "SetOfBitmaps01.dat"
        Me.VideoGrabber.VideoInput = -1
        Me.VideoGrabber.VideoProcessing_Brightness = 0
        Me.VideoGrabber.VideoProcessing_Contrast = 0
        Me.VideoGrabber.VideoProcessing_Deinterlacing = CType(0, VidGrab.TVideoDeinterlacing)
        Me.VideoGrabber.VideoProcessing_FlipHorizontal = False
        Me.VideoGrabber.VideoProcessing_FlipVertical = False
        Me.VideoGrabber.VideoProcessing_GrayScale = False
        Me.VideoGrabber.VideoProcessing_Hue = 0
        Me.VideoGrabber.VideoProcessing_InvertColors = False
        Me.VideoGrabber.VideoProcessing_Pixellization = 1
        Me.VideoGrabber.VideoProcessing_Rotation = CType(0, VidGrab.TVideoRotation)
        Me.VideoGrabber.VideoProcessing_RotationCustomAngle = 45.5R
        Me.VideoGrabber.VideoProcessing_Saturation = 0
        Me.VideoGrabber.VideoQualitySettings = True
        Me.VideoGrabber.VideoRenderer = CType(0, VidGrab.TVideoRenderer)
        Me.VideoGrabber.VideoRendererExternal = CType(0, VidGrab.TVideoRendererExternal)
        Me.VideoGrabber.VideoRendererExternalIndex = -1
        Me.VideoGrabber.VideoRendererPriority = CType(2, VidGrab.TVideoRendererPriority)
        Me.VideoGrabber.VideoSize = -1
        Me.VideoGrabber.VideoSource = CType(0, VidGrab.TVideoSource)
        Me.VideoGrabber.VideoSource_FileOrURL = ""
        Me.VideoGrabber.VideoSource_FileOrURL_StartTime = CType(-1, Long)
        Me.VideoGrabber.VideoSource_FileOrURL_StopTime = CType(-1, Long)
        Me.VideoGrabber.VideoStreamNumber = -1
        Me.VideoGrabber.VideoSubtype = -1
        Me.VideoGrabber.VideoVisibleWhenStopped = False
        Me.VideoGrabber.VirtualAudioStreamControl = -1
        Me.VideoGrabber.VirtualVideoStreamControl = -1
        Me.VideoGrabber.Visible = False
        Me.VideoGrabber.VuMeter = CType(0, VidGrab.TVuMeter)
        Me.VideoGrabber.WebcamStillCaptureButton = CType(0, VidGrab.TWebcamStillCaptureButton)
        Me.VideoGrabber.ZoomCoeff = 1000
        Me.VideoGrabber.ZoomXCenter = 0
        Me.VideoGrabber.ZoomYCenter = 0
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(32, 92)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(156, 24)
        Me.Label6.TabIndex = 197
        Me.Label6.Text = "Shared Folder"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(324, 20)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 24)
        Me.Label13.TabIndex = 206
        Me.Label13.Text = "Pixel"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(248, 16)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(20, 24)
        Me.Label12.TabIndex = 205
        Me.Label12.Text = "x"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtScreenY
        '
        Me.txtScreenY.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScreenY.Location = New System.Drawing.Point(268, 16)
        Me.txtScreenY.MaxLength = 4
        Me.txtScreenY.Name = "txtScreenY"
        Me.txtScreenY.Size = New System.Drawing.Size(52, 29)
        Me.txtScreenY.TabIndex = 2
        Me.txtScreenY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtScreenX
        '
        Me.txtScreenX.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScreenX.Location = New System.Drawing.Point(196, 16)
        Me.txtScreenX.MaxLength = 4
        Me.txtScreenX.Name = "txtScreenX"
        Me.txtScreenX.Size = New System.Drawing.Size(52, 29)
        Me.txtScreenX.TabIndex = 1
        Me.txtScreenX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(32, 16)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(156, 28)
        Me.Label9.TabIndex = 207
        Me.Label9.Text = "Screen Size"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(31, 168)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(156, 20)
        Me.Label8.TabIndex = 217
        Me.Label8.Text = "RTSP URL"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSharedFolder
        '
        Me.lblSharedFolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSharedFolder.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSharedFolder.Location = New System.Drawing.Point(196, 88)
        Me.lblSharedFolder.Name = "lblSharedFolder"
        Me.lblSharedFolder.Size = New System.Drawing.Size(392, 32)
        Me.lblSharedFolder.TabIndex = 230
        Me.lblSharedFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSlowRev
        '
        Me.txtSlowRev.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSlowRev.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSlowRev.Location = New System.Drawing.Point(460, 272)
        Me.txtSlowRev.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSlowRev.MaxLength = 2
        Me.txtSlowRev.Name = "txtSlowRev"
        Me.txtSlowRev.Size = New System.Drawing.Size(44, 29)
        Me.txtSlowRev.TabIndex = 13
        Me.txtSlowRev.Text = "2"
        Me.txtSlowRev.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(280, 272)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(180, 28)
        Me.Label16.TabIndex = 258
        Me.Label16.Text = "Slow Rev. Frame"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRev
        '
        Me.txtRev.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRev.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtRev.Location = New System.Drawing.Point(196, 272)
        Me.txtRev.Margin = New System.Windows.Forms.Padding(4)
        Me.txtRev.MaxLength = 2
        Me.txtRev.Name = "txtRev"
        Me.txtRev.Size = New System.Drawing.Size(44, 29)
        Me.txtRev.TabIndex = 12
        Me.txtRev.Text = "5"
        Me.txtRev.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSuperSlow
        '
        Me.txtSuperSlow.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSuperSlow.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSuperSlow.Location = New System.Drawing.Point(460, 200)
        Me.txtSuperSlow.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSuperSlow.MaxLength = 5
        Me.txtSuperSlow.Name = "txtSuperSlow"
        Me.txtSuperSlow.Size = New System.Drawing.Size(64, 29)
        Me.txtSuperSlow.TabIndex = 10
        Me.txtSuperSlow.Text = "0.5"
        Me.txtSuperSlow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(296, 200)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(156, 28)
        Me.Label18.TabIndex = 255
        Me.Label18.Text = "Super Slow Ratio"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(20, 272)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(168, 28)
        Me.Label27.TabIndex = 254
        Me.Label27.Text = "Play Rev. Frame"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSlow
        '
        Me.txtSlow.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSlow.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSlow.Location = New System.Drawing.Point(196, 200)
        Me.txtSlow.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSlow.MaxLength = 5
        Me.txtSlow.Name = "txtSlow"
        Me.txtSlow.Size = New System.Drawing.Size(64, 29)
        Me.txtSlow.TabIndex = 9
        Me.txtSlow.Text = "0.5"
        Me.txtSlow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(32, 200)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(156, 28)
        Me.Label28.TabIndex = 252
        Me.Label28.Text = "Play Slow Ratio"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 472)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(168, 28)
        Me.Label7.TabIndex = 262
        Me.Label7.Text = "Rec Compression"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Visible = False
        '
        'rdoCompress
        '
        Me.rdoCompress.AutoSize = True
        Me.rdoCompress.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoCompress.Location = New System.Drawing.Point(192, 476)
        Me.rdoCompress.Name = "rdoCompress"
        Me.rdoCompress.Size = New System.Drawing.Size(117, 26)
        Me.rdoCompress.TabIndex = 14
        Me.rdoCompress.TabStop = True
        Me.rdoCompress.Text = "Compress"
        Me.rdoCompress.UseVisualStyleBackColor = True
        Me.rdoCompress.Visible = False
        '
        'rdoUncompressed
        '
        Me.rdoUncompressed.AutoSize = True
        Me.rdoUncompressed.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoUncompressed.Location = New System.Drawing.Point(328, 476)
        Me.rdoUncompressed.Name = "rdoUncompressed"
        Me.rdoUncompressed.Size = New System.Drawing.Size(158, 26)
        Me.rdoUncompressed.TabIndex = 15
        Me.rdoUncompressed.TabStop = True
        Me.rdoUncompressed.Text = "Uncompressed"
        Me.rdoUncompressed.UseVisualStyleBackColor = True
        Me.rdoUncompressed.Visible = False
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(28, 512)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(156, 28)
        Me.Label10.TabIndex = 265
        Me.Label10.Text = "Video Framerate"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label10.Visible = False
        '
        'txtVideoFramerate
        '
        Me.txtVideoFramerate.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVideoFramerate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtVideoFramerate.Location = New System.Drawing.Point(192, 512)
        Me.txtVideoFramerate.Margin = New System.Windows.Forms.Padding(4)
        Me.txtVideoFramerate.MaxLength = 5
        Me.txtVideoFramerate.Name = "txtVideoFramerate"
        Me.txtVideoFramerate.Size = New System.Drawing.Size(72, 29)
        Me.txtVideoFramerate.TabIndex = 9
        Me.txtVideoFramerate.Text = "0.5"
        Me.txtVideoFramerate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtVideoFramerate.Visible = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(264, 516)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 24)
        Me.Label11.TabIndex = 267
        Me.Label11.Text = "fps"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Visible = False
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(20, 236)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(168, 28)
        Me.Label14.TabIndex = 268
        Me.Label14.Text = "Play Rev. Interval"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRevInterval
        '
        Me.txtRevInterval.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRevInterval.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtRevInterval.Location = New System.Drawing.Point(196, 236)
        Me.txtRevInterval.Margin = New System.Windows.Forms.Padding(4)
        Me.txtRevInterval.MaxLength = 3
        Me.txtRevInterval.Name = "txtRevInterval"
        Me.txtRevInterval.Size = New System.Drawing.Size(64, 29)
        Me.txtRevInterval.TabIndex = 11
        Me.txtRevInterval.Text = "100"
        Me.txtRevInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(260, 240)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 24)
        Me.Label15.TabIndex = 270
        Me.Label15.Text = "ms"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(240, 276)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 24)
        Me.Label17.TabIndex = 271
        Me.Label17.Text = "fr"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(504, 276)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(48, 24)
        Me.Label19.TabIndex = 272
        Me.Label19.Text = "fr"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(20, 308)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(168, 28)
        Me.Label20.TabIndex = 273
        Me.Label20.Text = "Offline Mode"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkOffline
        '
        Me.chkOffline.AutoSize = True
        Me.chkOffline.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOffline.Location = New System.Drawing.Point(200, 310)
        Me.chkOffline.Name = "chkOffline"
        Me.chkOffline.Size = New System.Drawing.Size(177, 26)
        Me.chkOffline.TabIndex = 274
        Me.chkOffline.Text = "Use as offline VC"
        Me.chkOffline.UseVisualStyleBackColor = True
        '
        'frmEnvironmentGuest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(606, 419)
        Me.Controls.Add(Me.chkOffline)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtRevInterval)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtVideoFramerate)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.rdoUncompressed)
        Me.Controls.Add(Me.rdoCompress)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtSlowRev)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtRev)
        Me.Controls.Add(Me.txtSuperSlow)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.txtSlow)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.lblSharedFolder)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtIpURL)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtScreenY)
        Me.Controls.Add(Me.txtScreenX)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.VideoGrabber)
        Me.Controls.Add(Me.txtPort)
        Me.Controls.Add(Me.txtIP4)
        Me.Controls.Add(Me.txtIP3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtIP2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtIP1)
        Me.Controls.Add(Me.btnQuit)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEnvironmentGuest"
        Me.Text = "FX2 VC - 環境設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnQuit As System.Windows.Forms.Button
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents txtIP1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtIP2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtIP3 As System.Windows.Forms.TextBox
    Friend WithEvents txtIP4 As System.Windows.Forms.TextBox
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents txtIpURL As System.Windows.Forms.TextBox
    Friend WithEvents VideoGrabber As VidGrab.VideoGrabber
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtScreenY As System.Windows.Forms.TextBox
    Friend WithEvents txtScreenX As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblSharedFolder As System.Windows.Forms.Label
    Friend WithEvents txtSlowRev As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtRev As System.Windows.Forms.TextBox
    Friend WithEvents txtSuperSlow As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtSlow As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents rdoCompress As System.Windows.Forms.RadioButton
    Friend WithEvents rdoUncompressed As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtVideoFramerate As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtRevInterval As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents chkOffline As System.Windows.Forms.CheckBox
End Class
