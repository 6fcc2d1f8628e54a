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
        Me.chkUseWaltzJump = New System.Windows.Forms.CheckBox()
        Me.chkUseQuitButton = New System.Windows.Forms.CheckBox()
        Me.txtIpURL = New System.Windows.Forms.TextBox()
        Me.VideoGrabber = New VidGrab.VideoGrabber()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblSharedFolder = New System.Windows.Forms.Label()
        Me.rdoUncompressed = New System.Windows.Forms.RadioButton()
        Me.rdoCompress = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtSlowRev = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtRev = New System.Windows.Forms.TextBox()
        Me.txtSuperSlow = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtSlow = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtX3Rev = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtRevInterval = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(44, 24)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "FX RS IP Address"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(44, 97)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 21)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "FX RS Port Number"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnQuit
        '
        Me.btnQuit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuit.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuit.Location = New System.Drawing.Point(424, 381)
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
        Me.btnApply.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply.ForeColor = System.Drawing.Color.White
        Me.btnApply.Location = New System.Drawing.Point(244, 381)
        Me.btnApply.Margin = New System.Windows.Forms.Padding(4)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(139, 40)
        Me.btnApply.TabIndex = 17
        Me.btnApply.Text = "Apply(&A)"
        Me.btnApply.UseVisualStyleBackColor = False
        '
        'txtIP1
        '
        Me.txtIP1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIP1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIP1.Location = New System.Drawing.Point(192, 19)
        Me.txtIP1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtIP1.MaxLength = 3
        Me.txtIP1.Name = "txtIP1"
        Me.txtIP1.Size = New System.Drawing.Size(52, 29)
        Me.txtIP1.TabIndex = 1
        Me.txtIP1.Text = "000"
        Me.txtIP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(245, 24)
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
        Me.txtIP2.Location = New System.Drawing.Point(261, 19)
        Me.txtIP2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtIP2.MaxLength = 3
        Me.txtIP2.Name = "txtIP2"
        Me.txtIP2.Size = New System.Drawing.Size(52, 29)
        Me.txtIP2.TabIndex = 2
        Me.txtIP2.Text = "000"
        Me.txtIP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(315, 24)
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
        Me.Label5.Location = New System.Drawing.Point(384, 24)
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
        Me.txtIP3.Location = New System.Drawing.Point(331, 19)
        Me.txtIP3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtIP3.MaxLength = 3
        Me.txtIP3.Name = "txtIP3"
        Me.txtIP3.Size = New System.Drawing.Size(52, 29)
        Me.txtIP3.TabIndex = 3
        Me.txtIP3.Text = "000"
        Me.txtIP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIP4
        '
        Me.txtIP4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIP4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIP4.Location = New System.Drawing.Point(400, 20)
        Me.txtIP4.Margin = New System.Windows.Forms.Padding(4)
        Me.txtIP4.MaxLength = 3
        Me.txtIP4.Name = "txtIP4"
        Me.txtIP4.Size = New System.Drawing.Size(52, 29)
        Me.txtIP4.TabIndex = 4
        Me.txtIP4.Text = "000"
        Me.txtIP4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPort
        '
        Me.txtPort.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPort.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPort.Location = New System.Drawing.Point(192, 92)
        Me.txtPort.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPort.MaxLength = 5
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(89, 29)
        Me.txtPort.TabIndex = 6
        Me.txtPort.Text = "65535"
        Me.txtPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkUseWaltzJump
        '
        Me.chkUseWaltzJump.AutoSize = True
        Me.chkUseWaltzJump.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUseWaltzJump.Location = New System.Drawing.Point(192, 308)
        Me.chkUseWaltzJump.Margin = New System.Windows.Forms.Padding(4)
        Me.chkUseWaltzJump.Name = "chkUseWaltzJump"
        Me.chkUseWaltzJump.Size = New System.Drawing.Size(208, 26)
        Me.chkUseWaltzJump.TabIndex = 15
        Me.chkUseWaltzJump.Text = "Use Waltz(1W) Jump"
        Me.chkUseWaltzJump.UseVisualStyleBackColor = True
        '
        'chkUseQuitButton
        '
        Me.chkUseQuitButton.AutoSize = True
        Me.chkUseQuitButton.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUseQuitButton.Location = New System.Drawing.Point(192, 336)
        Me.chkUseQuitButton.Margin = New System.Windows.Forms.Padding(4)
        Me.chkUseQuitButton.Name = "chkUseQuitButton"
        Me.chkUseQuitButton.Size = New System.Drawing.Size(295, 26)
        Me.chkUseQuitButton.TabIndex = 16
        Me.chkUseQuitButton.Text = "Use Quit button on Main Screen"
        Me.chkUseQuitButton.UseVisualStyleBackColor = True
        '
        'txtIpURL
        '
        Me.txtIpURL.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIpURL.Location = New System.Drawing.Point(192, 128)
        Me.txtIpURL.Name = "txtIpURL"
        Me.txtIpURL.Size = New System.Drawing.Size(304, 29)
        Me.txtIpURL.TabIndex = 7
        '
        'VideoGrabber
        '
        Me.VideoGrabber.AdjustOverlayAspectRatio = True
        Me.VideoGrabber.AdjustPixelAspectRatio = True
        Me.VideoGrabber.Aero = CType(0, VidGrab.TAero)
        Me.VideoGrabber.AnalogVideoStandard = -1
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
        Me.VideoGrabber.Display_AlphaBlendValue = 180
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
        Me.VideoGrabber.DualDisplay_AlphaBlendValue = 180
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
        Me.VideoGrabber.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.VideoGrabber.ImageOverlay_AlphaBlendValue = 180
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
        Me.VideoGrabber.Location = New System.Drawing.Point(400, 84)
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
        Me.VideoGrabber.TextOverlay_AlphaBlendValue = 180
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
        Me.VideoGrabber.Version = "v11.2.1.8 (build 3794.200212) - Copyright (c)2020 Datastead"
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
        Me.Label6.Location = New System.Drawing.Point(44, 56)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(144, 28)
        Me.Label6.TabIndex = 195
        Me.Label6.Text = "Shared Folder"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(44, 132)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(144, 20)
        Me.Label7.TabIndex = 200
        Me.Label7.Text = "RTSP URL"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSharedFolder
        '
        Me.lblSharedFolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSharedFolder.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSharedFolder.Location = New System.Drawing.Point(192, 56)
        Me.lblSharedFolder.Name = "lblSharedFolder"
        Me.lblSharedFolder.Size = New System.Drawing.Size(376, 28)
        Me.lblSharedFolder.TabIndex = 5
        Me.lblSharedFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoUncompressed
        '
        Me.rdoUncompressed.AutoSize = True
        Me.rdoUncompressed.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoUncompressed.Location = New System.Drawing.Point(332, 552)
        Me.rdoUncompressed.Name = "rdoUncompressed"
        Me.rdoUncompressed.Size = New System.Drawing.Size(158, 26)
        Me.rdoUncompressed.TabIndex = 14
        Me.rdoUncompressed.TabStop = True
        Me.rdoUncompressed.Text = "Uncompressed"
        Me.rdoUncompressed.UseVisualStyleBackColor = True
        '
        'rdoCompress
        '
        Me.rdoCompress.AutoSize = True
        Me.rdoCompress.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoCompress.Location = New System.Drawing.Point(196, 552)
        Me.rdoCompress.Name = "rdoCompress"
        Me.rdoCompress.Size = New System.Drawing.Size(117, 26)
        Me.rdoCompress.TabIndex = 13
        Me.rdoCompress.TabStop = True
        Me.rdoCompress.Text = "Compress"
        Me.rdoCompress.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(16, 548)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(168, 28)
        Me.Label8.TabIndex = 275
        Me.Label8.Text = "Rec Compression"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(500, 240)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(36, 24)
        Me.Label30.TabIndex = 274
        Me.Label30.Text = "fr"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(236, 240)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(36, 24)
        Me.Label29.TabIndex = 273
        Me.Label29.Text = "fr"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSlowRev
        '
        Me.txtSlowRev.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSlowRev.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSlowRev.Location = New System.Drawing.Point(456, 236)
        Me.txtSlowRev.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSlowRev.MaxLength = 5
        Me.txtSlowRev.Name = "txtSlowRev"
        Me.txtSlowRev.Size = New System.Drawing.Size(44, 29)
        Me.txtSlowRev.TabIndex = 11
        Me.txtSlowRev.Text = "100"
        Me.txtSlowRev.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(276, 236)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(180, 28)
        Me.Label16.TabIndex = 272
        Me.Label16.Text = "Slow Rev. Frame"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRev
        '
        Me.txtRev.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRev.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtRev.Location = New System.Drawing.Point(192, 236)
        Me.txtRev.Margin = New System.Windows.Forms.Padding(4)
        Me.txtRev.MaxLength = 5
        Me.txtRev.Name = "txtRev"
        Me.txtRev.Size = New System.Drawing.Size(44, 29)
        Me.txtRev.TabIndex = 10
        Me.txtRev.Text = "30"
        Me.txtRev.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSuperSlow
        '
        Me.txtSuperSlow.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSuperSlow.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSuperSlow.Location = New System.Drawing.Point(456, 164)
        Me.txtSuperSlow.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSuperSlow.MaxLength = 5
        Me.txtSuperSlow.Name = "txtSuperSlow"
        Me.txtSuperSlow.Size = New System.Drawing.Size(64, 29)
        Me.txtSuperSlow.TabIndex = 9
        Me.txtSuperSlow.Text = "0.5"
        Me.txtSuperSlow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(292, 164)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(156, 28)
        Me.Label18.TabIndex = 271
        Me.Label18.Text = "Super Slow Ratio"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(16, 236)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(168, 28)
        Me.Label27.TabIndex = 270
        Me.Label27.Text = "Play Rev. Frame"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSlow
        '
        Me.txtSlow.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSlow.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSlow.Location = New System.Drawing.Point(192, 164)
        Me.txtSlow.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSlow.MaxLength = 5
        Me.txtSlow.Name = "txtSlow"
        Me.txtSlow.Size = New System.Drawing.Size(64, 29)
        Me.txtSlow.TabIndex = 8
        Me.txtSlow.Text = "0.5"
        Me.txtSlow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(28, 164)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(156, 28)
        Me.Label28.TabIndex = 269
        Me.Label28.Text = "Play Slow Ratio"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(500, 276)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(36, 24)
        Me.Label9.TabIndex = 278
        Me.Label9.Text = "fr"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtX3Rev
        '
        Me.txtX3Rev.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtX3Rev.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtX3Rev.Location = New System.Drawing.Point(456, 272)
        Me.txtX3Rev.Margin = New System.Windows.Forms.Padding(4)
        Me.txtX3Rev.MaxLength = 5
        Me.txtX3Rev.Name = "txtX3Rev"
        Me.txtX3Rev.Size = New System.Drawing.Size(44, 29)
        Me.txtX3Rev.TabIndex = 12
        Me.txtX3Rev.Text = "30"
        Me.txtX3Rev.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(256, 272)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(200, 28)
        Me.Label10.TabIndex = 277
        Me.Label10.Text = "x3 Fast Rev. Frame"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(16, 200)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(168, 28)
        Me.Label11.TabIndex = 279
        Me.Label11.Text = "Play Rev. Interval"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRevInterval
        '
        Me.txtRevInterval.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRevInterval.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtRevInterval.Location = New System.Drawing.Point(192, 200)
        Me.txtRevInterval.Margin = New System.Windows.Forms.Padding(4)
        Me.txtRevInterval.MaxLength = 5
        Me.txtRevInterval.Name = "txtRevInterval"
        Me.txtRevInterval.Size = New System.Drawing.Size(64, 29)
        Me.txtRevInterval.TabIndex = 280
        Me.txtRevInterval.Text = "100"
        Me.txtRevInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(256, 204)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(36, 24)
        Me.Label12.TabIndex = 281
        Me.Label12.Text = "ms"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmEnvironmentGuest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(582, 432)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtRevInterval)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtX3Rev)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.rdoUncompressed)
        Me.Controls.Add(Me.rdoCompress)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.txtSlowRev)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtRev)
        Me.Controls.Add(Me.txtSuperSlow)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.txtSlow)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.lblSharedFolder)
        Me.Controls.Add(Me.txtIpURL)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.VideoGrabber)
        Me.Controls.Add(Me.chkUseQuitButton)
        Me.Controls.Add(Me.chkUseWaltzJump)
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
        Me.Text = "FX2 DO - 環境設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents btnQuit As Button
    Friend WithEvents btnApply As Button
    Friend WithEvents txtIP1 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtIP2 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txtIP3 As TextBox
    Friend WithEvents txtIP4 As TextBox
    Friend WithEvents txtPort As TextBox
    Friend WithEvents chkUseWaltzJump As CheckBox
    Friend WithEvents chkUseQuitButton As CheckBox
    Friend WithEvents txtIpURL As TextBox
    Friend WithEvents VideoGrabber As VidGrab.VideoGrabber
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents lblSharedFolder As Label
    Friend WithEvents rdoUncompressed As RadioButton
    Friend WithEvents rdoCompress As RadioButton
    Friend WithEvents Label8 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents txtSlowRev As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents txtRev As TextBox
    Friend WithEvents txtSuperSlow As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents txtSlow As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents txtX3Rev As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents txtRevInterval As TextBox
    Friend WithEvents Label12 As Label
End Class
