<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEnvironment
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEnvironment))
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
		Me.Label7 = New System.Windows.Forms.Label()
		Me.cboTitle = New System.Windows.Forms.ComboBox()
		Me.Label13 = New System.Windows.Forms.Label()
		Me.Label12 = New System.Windows.Forms.Label()
		Me.txtScreenY = New System.Windows.Forms.TextBox()
		Me.txtScreenX = New System.Windows.Forms.TextBox()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.lblLanguage = New System.Windows.Forms.Label()
		Me.cboLanguage = New System.Windows.Forms.ComboBox()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.btnDetectScreenSize = New System.Windows.Forms.Button()
		Me.Label10 = New System.Windows.Forms.Label()
		Me.cboTimeShiftForDoIn = New System.Windows.Forms.ComboBox()
		Me.Label11 = New System.Windows.Forms.Label()
		Me.txtIP14 = New System.Windows.Forms.TextBox()
		Me.txtIP13 = New System.Windows.Forms.TextBox()
		Me.Label14 = New System.Windows.Forms.Label()
		Me.Label15 = New System.Windows.Forms.Label()
		Me.txtIP12 = New System.Windows.Forms.TextBox()
		Me.Label17 = New System.Windows.Forms.Label()
		Me.txtIP11 = New System.Windows.Forms.TextBox()
		Me.lblBackupIP = New System.Windows.Forms.Label()
		Me.lblSharedFolder = New System.Windows.Forms.Label()
		Me.Label19 = New System.Windows.Forms.Label()
		Me.Label20 = New System.Windows.Forms.Label()
		Me.Label21 = New System.Windows.Forms.Label()
		Me.cboTimeShiftForDoOut = New System.Windows.Forms.ComboBox()
		Me.Label22 = New System.Windows.Forms.Label()
		Me.Label23 = New System.Windows.Forms.Label()
		Me.cboTimeShiftForJsOut = New System.Windows.Forms.ComboBox()
		Me.Label24 = New System.Windows.Forms.Label()
		Me.Label25 = New System.Windows.Forms.Label()
		Me.cboTimeShiftForJsIn = New System.Windows.Forms.ComboBox()
		Me.Label26 = New System.Windows.Forms.Label()
		Me.txtSlowRev = New System.Windows.Forms.TextBox()
		Me.Label16 = New System.Windows.Forms.Label()
		Me.txtRev = New System.Windows.Forms.TextBox()
		Me.txtSuperSlow = New System.Windows.Forms.TextBox()
		Me.Label18 = New System.Windows.Forms.Label()
		Me.Label27 = New System.Windows.Forms.Label()
		Me.txtSlow = New System.Windows.Forms.TextBox()
		Me.Label28 = New System.Windows.Forms.Label()
		Me.Label29 = New System.Windows.Forms.Label()
		Me.Label30 = New System.Windows.Forms.Label()
		Me.rdoUncompressed = New System.Windows.Forms.RadioButton()
		Me.rdoCompress = New System.Windows.Forms.RadioButton()
		Me.Label31 = New System.Windows.Forms.Label()
		Me.Label32 = New System.Windows.Forms.Label()
		Me.cboTestMode = New System.Windows.Forms.ComboBox()
		Me.Label33 = New System.Windows.Forms.Label()
		Me.txtVideoFramerate = New System.Windows.Forms.TextBox()
		Me.Label34 = New System.Windows.Forms.Label()
		Me.Label35 = New System.Windows.Forms.Label()
		Me.txtRevInterval = New System.Windows.Forms.TextBox()
		Me.Label36 = New System.Windows.Forms.Label()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.Label37 = New System.Windows.Forms.Label()
		Me.txtDoFolder = New System.Windows.Forms.TextBox()
		Me.btnCheck = New System.Windows.Forms.Button()
		Me.chkPlayTestVideo = New System.Windows.Forms.CheckBox()
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(16, 124)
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
		Me.Label2.Location = New System.Drawing.Point(15, 231)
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
		Me.btnQuit.Location = New System.Drawing.Point(457, 643)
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
		Me.btnApply.Location = New System.Drawing.Point(284, 643)
		Me.btnApply.Margin = New System.Windows.Forms.Padding(4)
		Me.btnApply.Name = "btnApply"
		Me.btnApply.Size = New System.Drawing.Size(139, 40)
		Me.btnApply.TabIndex = 27
		Me.btnApply.Text = "Apply(&A)"
		Me.btnApply.UseVisualStyleBackColor = False
		'
		'txtIP1
		'
		Me.txtIP1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtIP1.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtIP1.Location = New System.Drawing.Point(181, 119)
		Me.txtIP1.Margin = New System.Windows.Forms.Padding(4)
		Me.txtIP1.MaxLength = 3
		Me.txtIP1.Name = "txtIP1"
		Me.txtIP1.Size = New System.Drawing.Size(52, 29)
		Me.txtIP1.TabIndex = 6
		Me.txtIP1.Text = "000"
		Me.txtIP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.Location = New System.Drawing.Point(234, 124)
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
		Me.txtIP2.Location = New System.Drawing.Point(249, 120)
		Me.txtIP2.Margin = New System.Windows.Forms.Padding(4)
		Me.txtIP2.MaxLength = 3
		Me.txtIP2.Name = "txtIP2"
		Me.txtIP2.Size = New System.Drawing.Size(52, 29)
		Me.txtIP2.TabIndex = 7
		Me.txtIP2.Text = "000"
		Me.txtIP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.Location = New System.Drawing.Point(303, 125)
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
		Me.Label5.Location = New System.Drawing.Point(372, 124)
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
		Me.txtIP3.Location = New System.Drawing.Point(319, 120)
		Me.txtIP3.Margin = New System.Windows.Forms.Padding(4)
		Me.txtIP3.MaxLength = 3
		Me.txtIP3.Name = "txtIP3"
		Me.txtIP3.Size = New System.Drawing.Size(52, 29)
		Me.txtIP3.TabIndex = 8
		Me.txtIP3.Text = "000"
		Me.txtIP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtIP4
		'
		Me.txtIP4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtIP4.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtIP4.Location = New System.Drawing.Point(388, 120)
		Me.txtIP4.Margin = New System.Windows.Forms.Padding(4)
		Me.txtIP4.MaxLength = 3
		Me.txtIP4.Name = "txtIP4"
		Me.txtIP4.Size = New System.Drawing.Size(52, 29)
		Me.txtIP4.TabIndex = 9
		Me.txtIP4.Text = "000"
		Me.txtIP4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtPort
		'
		Me.txtPort.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPort.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtPort.Location = New System.Drawing.Point(180, 228)
		Me.txtPort.Margin = New System.Windows.Forms.Padding(4)
		Me.txtPort.MaxLength = 5
		Me.txtPort.Name = "txtPort"
		Me.txtPort.Size = New System.Drawing.Size(89, 29)
		Me.txtPort.TabIndex = 14
		Me.txtPort.Text = "65535"
		Me.txtPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtIpURL
		'
		Me.txtIpURL.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtIpURL.Location = New System.Drawing.Point(180, 264)
		Me.txtIpURL.Name = "txtIpURL"
		Me.txtIpURL.Size = New System.Drawing.Size(340, 29)
		Me.txtIpURL.TabIndex = 15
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
		Me.VideoGrabber.ASFVideoFrameRate = 0R
		Me.VideoGrabber.ASFVideoHeight = -1
		Me.VideoGrabber.ASFVideoMaxKeyFrameSpacing = -1
		Me.VideoGrabber.ASFVideoQuality = 80
		Me.VideoGrabber.ASFVideoWidth = -1
		Me.VideoGrabber.AspectRatioToUse = -1.0R
		Me.VideoGrabber.AssociateAudioAndVideoDevices = False
		Me.VideoGrabber.AudioBalance = 0
		Me.VideoGrabber.AudioChannelRenderMode = CType(0, VidGrab.TAudioChannelRenderMode)
		Me.VideoGrabber.AudioCompressor = 0
		Me.VideoGrabber.AudioDevice = CType(-1, Short)
		Me.VideoGrabber.AudioDeviceRendering = False
		Me.VideoGrabber.AudioFormat = CType(0, VidGrab.TAudioFormat)
		Me.VideoGrabber.AudioInput = -1
		Me.VideoGrabber.AudioInputBalance = 0
		Me.VideoGrabber.AudioInputLevel = 65535
		Me.VideoGrabber.AudioInputMono = False
		Me.VideoGrabber.AudioPeakEvent = False
		Me.VideoGrabber.AudioRecording = False
		Me.VideoGrabber.AudioRenderer = CType(-1, Short)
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
		Me.VideoGrabber.BusyCursor = VidGrab.TCursors.VgWait
		Me.VideoGrabber.CameraControlSettings = True
		Me.VideoGrabber.CaptureFileExt = ""
		Me.VideoGrabber.ColorKey = CType(1048592, Long)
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
		Me.VideoGrabber.Display_TransparentColorValue = 255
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
		Me.VideoGrabber.DualDisplay_TransparentColorValue = 255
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
		Me.VideoGrabber.Location = New System.Drawing.Point(149, 639)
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
		Me.VideoGrabber.MotionDetector_Grid = "5555555555 5555555555 5555555555 5555555555 5555555555 5555555555 5555555555 555555" & _
    "5555 5555555555 5555555555"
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
		Me.VideoGrabber.NormalCursor = VidGrab.TCursors.VgDefault
		Me.VideoGrabber.NotificationMethod = CType(1, VidGrab.TNotificationMethod)
		Me.VideoGrabber.NotificationPriority = CType(3, VidGrab.TThreadPriority)
		Me.VideoGrabber.NotificationSleepTime = -1
		Me.VideoGrabber.OnFrameBitmapEventSynchrone = False
		Me.VideoGrabber.OpenURLAsync = True
		Me.VideoGrabber.OverlayAfterTransform = False
		Me.VideoGrabber.OwnerObject = Nothing
		Me.VideoGrabber.PlayerAudioRendering = True
		Me.VideoGrabber.PlayerDuration = 1L
		Me.VideoGrabber.PlayerDVSize = CType(0, VidGrab.TDVSize)
		Me.VideoGrabber.PlayerFastSeekSpeedRatio = 4
		Me.VideoGrabber.PlayerFileName = ""
		Me.VideoGrabber.PlayerForcedCodec = ""
		Me.VideoGrabber.PlayerFramePosition = 1L
		Me.VideoGrabber.PlayerHwAccel = CType(0, VidGrab.THwAccel)
		Me.VideoGrabber.PlayerRefreshPausedDisplay = False
		Me.VideoGrabber.PlayerRefreshPausedDisplayFrameRate = 0R
		Me.VideoGrabber.PlayerSpeedRatio = 1.0R
		Me.VideoGrabber.PlayerTimePosition = 0L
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
		Me.VideoGrabber.Reencoding_StartFrame = -1L
		Me.VideoGrabber.Reencoding_StartTime = -1L
		Me.VideoGrabber.Reencoding_StopFrame = -1L
		Me.VideoGrabber.Reencoding_StopTime = -1L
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
		Me.VideoGrabber.StreamInterface_FrameRate = 0R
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
		Me.VideoGrabber.Version = "v11.2.1.8 (build 3818.200316) - Copyright (c)2020 Datastead"
		Me.VideoGrabber.VideoCompression_DataRate = -1
		Me.VideoGrabber.VideoCompression_KeyFrameRate = 15
		Me.VideoGrabber.VideoCompression_PFramesPerKeyFrame = 0
		Me.VideoGrabber.VideoCompression_Quality = 1.0R
		Me.VideoGrabber.VideoCompression_WindowSize = -1
		Me.VideoGrabber.VideoCompressor = 0
		Me.VideoGrabber.VideoControlSettings = True
		Me.VideoGrabber.VideoCursor = VidGrab.TCursors.VgDefault
		Me.VideoGrabber.VideoDelay = 0L
		Me.VideoGrabber.VideoDevice = CType(-1, Short)
		Me.VideoGrabber.VideoFormat = -1
		Me.VideoGrabber.VideoFromImages_BitmapsSortedBy = CType(0, VidGrab.TFileSort)
		Me.VideoGrabber.VideoFromImages_RepeatIndefinitely = False
		Me.VideoGrabber.VideoFromImages_SourceDirectory = "C:\WINDOWS\System32"
		Me.VideoGrabber.VideoFromImages_TemporaryFile = "SetOfBitmaps01.dat"
		Me.VideoGrabber.VideoInput = CType(-1, Short)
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
		Me.VideoGrabber.VideoSource_FileOrURL_StartTime = -1L
		Me.VideoGrabber.VideoSource_FileOrURL_StopTime = -1L
		Me.VideoGrabber.VideoStreamNumber = -1
		Me.VideoGrabber.VideoSubtype = -1
		Me.VideoGrabber.VideoVisibleWhenStopped = False
		Me.VideoGrabber.VirtualAudioStreamControl = -1
		Me.VideoGrabber.VirtualVideoStreamControl = -1
		Me.VideoGrabber.Visible = False
		Me.VideoGrabber.VuMeter = CType(0, VidGrab.TVuMeter)
		Me.VideoGrabber.WebcamStillCaptureButton = CType(0, VidGrab.TWebcamStillCaptureButton)
		Me.VideoGrabber.ZoomCoeff = CType(1000, Short)
		Me.VideoGrabber.ZoomXCenter = CType(0, Short)
		Me.VideoGrabber.ZoomYCenter = CType(0, Short)
		'
		'Label6
		'
		Me.Label6.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.Location = New System.Drawing.Point(16, 156)
		Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(156, 24)
		Me.Label6.TabIndex = 197
		Me.Label6.Text = "Shared Folder"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label7
		'
		Me.Label7.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.Location = New System.Drawing.Point(16, 52)
		Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(156, 24)
		Me.Label7.TabIndex = 199
		Me.Label7.Text = "Function"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cboTitle
		'
		Me.cboTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboTitle.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboTitle.FormattingEnabled = True
		Me.cboTitle.Items.AddRange(New Object() {"VC", "VCs"})
		Me.cboTitle.Location = New System.Drawing.Point(180, 48)
		Me.cboTitle.Name = "cboTitle"
		Me.cboTitle.Size = New System.Drawing.Size(148, 30)
		Me.cboTitle.TabIndex = 2
		'
		'Label13
		'
		Me.Label13.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.ForeColor = System.Drawing.Color.Black
		Me.Label13.Location = New System.Drawing.Point(308, 88)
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
		Me.Label12.Location = New System.Drawing.Point(232, 84)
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
		Me.txtScreenY.Location = New System.Drawing.Point(252, 84)
		Me.txtScreenY.MaxLength = 4
		Me.txtScreenY.Name = "txtScreenY"
		Me.txtScreenY.Size = New System.Drawing.Size(52, 29)
		Me.txtScreenY.TabIndex = 4
		Me.txtScreenY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtScreenX
		'
		Me.txtScreenX.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtScreenX.Location = New System.Drawing.Point(180, 84)
		Me.txtScreenX.MaxLength = 4
		Me.txtScreenX.Name = "txtScreenX"
		Me.txtScreenX.Size = New System.Drawing.Size(52, 29)
		Me.txtScreenX.TabIndex = 3
		Me.txtScreenX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label9
		'
		Me.Label9.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.Location = New System.Drawing.Point(16, 84)
		Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(156, 28)
		Me.Label9.TabIndex = 207
		Me.Label9.Text = "Screen Size"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblLanguage
		'
		Me.lblLanguage.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblLanguage.Location = New System.Drawing.Point(16, 16)
		Me.lblLanguage.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblLanguage.Name = "lblLanguage"
		Me.lblLanguage.Size = New System.Drawing.Size(152, 24)
		Me.lblLanguage.TabIndex = 215
		Me.lblLanguage.Text = "Language"
		Me.lblLanguage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cboLanguage
		'
		Me.cboLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboLanguage.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboLanguage.FormattingEnabled = True
		Me.cboLanguage.Items.AddRange(New Object() {"English", "Japanese"})
		Me.cboLanguage.Location = New System.Drawing.Point(180, 12)
		Me.cboLanguage.Name = "cboLanguage"
		Me.cboLanguage.Size = New System.Drawing.Size(120, 30)
		Me.cboLanguage.TabIndex = 1
		'
		'Label8
		'
		Me.Label8.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.Location = New System.Drawing.Point(16, 268)
		Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(156, 20)
		Me.Label8.TabIndex = 217
		Me.Label8.Text = "RTSP URL"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'btnDetectScreenSize
		'
		Me.btnDetectScreenSize.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnDetectScreenSize.Location = New System.Drawing.Point(360, 84)
		Me.btnDetectScreenSize.Name = "btnDetectScreenSize"
		Me.btnDetectScreenSize.Size = New System.Drawing.Size(164, 28)
		Me.btnDetectScreenSize.TabIndex = 5
		Me.btnDetectScreenSize.Text = "Detect Screen size"
		Me.btnDetectScreenSize.UseVisualStyleBackColor = True
		'
		'Label10
		'
		Me.Label10.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.Location = New System.Drawing.Point(4, 304)
		Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(168, 24)
		Me.Label10.TabIndex = 219
		Me.Label10.Text = "Time Shift for DO"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cboTimeShiftForDoIn
		'
		Me.cboTimeShiftForDoIn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboTimeShiftForDoIn.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboTimeShiftForDoIn.FormattingEnabled = True
		Me.cboTimeShiftForDoIn.Items.AddRange(New Object() {"English", "Japanese"})
		Me.cboTimeShiftForDoIn.Location = New System.Drawing.Point(272, 300)
		Me.cboTimeShiftForDoIn.Name = "cboTimeShiftForDoIn"
		Me.cboTimeShiftForDoIn.Size = New System.Drawing.Size(64, 30)
		Me.cboTimeShiftForDoIn.TabIndex = 16
		'
		'Label11
		'
		Me.Label11.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.Color.Black
		Me.Label11.Location = New System.Drawing.Point(340, 304)
		Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(44, 24)
		Me.Label11.TabIndex = 221
		Me.Label11.Text = "Sec."
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtIP14
		'
		Me.txtIP14.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtIP14.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtIP14.Location = New System.Drawing.Point(388, 192)
		Me.txtIP14.Margin = New System.Windows.Forms.Padding(4)
		Me.txtIP14.MaxLength = 3
		Me.txtIP14.Name = "txtIP14"
		Me.txtIP14.Size = New System.Drawing.Size(52, 29)
		Me.txtIP14.TabIndex = 13
		Me.txtIP14.Text = "000"
		Me.txtIP14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtIP13
		'
		Me.txtIP13.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtIP13.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtIP13.Location = New System.Drawing.Point(319, 192)
		Me.txtIP13.Margin = New System.Windows.Forms.Padding(4)
		Me.txtIP13.MaxLength = 3
		Me.txtIP13.Name = "txtIP13"
		Me.txtIP13.Size = New System.Drawing.Size(52, 29)
		Me.txtIP13.TabIndex = 12
		Me.txtIP13.Text = "000"
		Me.txtIP13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label14
		'
		Me.Label14.AutoSize = True
		Me.Label14.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.Location = New System.Drawing.Point(372, 196)
		Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(22, 22)
		Me.Label14.TabIndex = 229
		Me.Label14.Text = "．"
		'
		'Label15
		'
		Me.Label15.AutoSize = True
		Me.Label15.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.Location = New System.Drawing.Point(303, 197)
		Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(22, 22)
		Me.Label15.TabIndex = 228
		Me.Label15.Text = "．"
		'
		'txtIP12
		'
		Me.txtIP12.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtIP12.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtIP12.Location = New System.Drawing.Point(249, 192)
		Me.txtIP12.Margin = New System.Windows.Forms.Padding(4)
		Me.txtIP12.MaxLength = 3
		Me.txtIP12.Name = "txtIP12"
		Me.txtIP12.Size = New System.Drawing.Size(52, 29)
		Me.txtIP12.TabIndex = 11
		Me.txtIP12.Text = "000"
		Me.txtIP12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label17
		'
		Me.Label17.AutoSize = True
		Me.Label17.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.Location = New System.Drawing.Point(234, 196)
		Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(22, 22)
		Me.Label17.TabIndex = 227
		Me.Label17.Text = "．"
		'
		'txtIP11
		'
		Me.txtIP11.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtIP11.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtIP11.Location = New System.Drawing.Point(181, 191)
		Me.txtIP11.Margin = New System.Windows.Forms.Padding(4)
		Me.txtIP11.MaxLength = 3
		Me.txtIP11.Name = "txtIP11"
		Me.txtIP11.Size = New System.Drawing.Size(52, 29)
		Me.txtIP11.TabIndex = 10
		Me.txtIP11.Text = "000"
		Me.txtIP11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'lblBackupIP
		'
		Me.lblBackupIP.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblBackupIP.Location = New System.Drawing.Point(16, 196)
		Me.lblBackupIP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblBackupIP.Name = "lblBackupIP"
		Me.lblBackupIP.Size = New System.Drawing.Size(156, 20)
		Me.lblBackupIP.TabIndex = 222
		Me.lblBackupIP.Text = "FX B-RS IP Address"
		Me.lblBackupIP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblSharedFolder
		'
		Me.lblSharedFolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblSharedFolder.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSharedFolder.Location = New System.Drawing.Point(180, 152)
		Me.lblSharedFolder.Name = "lblSharedFolder"
		Me.lblSharedFolder.Size = New System.Drawing.Size(412, 32)
		Me.lblSharedFolder.TabIndex = 230
		Me.lblSharedFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label19
		'
		Me.Label19.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.Location = New System.Drawing.Point(180, 304)
		Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label19.Name = "Label19"
		Me.Label19.Size = New System.Drawing.Size(92, 24)
		Me.Label19.TabIndex = 231
		Me.Label19.Text = "Trim IN"
		Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label20
		'
		Me.Label20.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label20.Location = New System.Drawing.Point(180, 336)
		Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label20.Name = "Label20"
		Me.Label20.Size = New System.Drawing.Size(92, 24)
		Me.Label20.TabIndex = 234
		Me.Label20.Text = "Trim OUT"
		Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label21
		'
		Me.Label21.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label21.ForeColor = System.Drawing.Color.Black
		Me.Label21.Location = New System.Drawing.Point(340, 336)
		Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(44, 24)
		Me.Label21.TabIndex = 233
		Me.Label21.Text = "Sec."
		Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboTimeShiftForDoOut
		'
		Me.cboTimeShiftForDoOut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboTimeShiftForDoOut.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboTimeShiftForDoOut.FormattingEnabled = True
		Me.cboTimeShiftForDoOut.Items.AddRange(New Object() {"English", "Japanese"})
		Me.cboTimeShiftForDoOut.Location = New System.Drawing.Point(272, 332)
		Me.cboTimeShiftForDoOut.Name = "cboTimeShiftForDoOut"
		Me.cboTimeShiftForDoOut.Size = New System.Drawing.Size(64, 30)
		Me.cboTimeShiftForDoOut.TabIndex = 17
		'
		'Label22
		'
		Me.Label22.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label22.Location = New System.Drawing.Point(180, 404)
		Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(92, 24)
		Me.Label22.TabIndex = 241
		Me.Label22.Text = "Trim OUT"
		Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label23
		'
		Me.Label23.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label23.ForeColor = System.Drawing.Color.Black
		Me.Label23.Location = New System.Drawing.Point(340, 404)
		Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label23.Name = "Label23"
		Me.Label23.Size = New System.Drawing.Size(44, 24)
		Me.Label23.TabIndex = 240
		Me.Label23.Text = "Sec."
		Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboTimeShiftForJsOut
		'
		Me.cboTimeShiftForJsOut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboTimeShiftForJsOut.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboTimeShiftForJsOut.FormattingEnabled = True
		Me.cboTimeShiftForJsOut.Items.AddRange(New Object() {"English", "Japanese"})
		Me.cboTimeShiftForJsOut.Location = New System.Drawing.Point(272, 400)
		Me.cboTimeShiftForJsOut.Name = "cboTimeShiftForJsOut"
		Me.cboTimeShiftForJsOut.Size = New System.Drawing.Size(64, 30)
		Me.cboTimeShiftForJsOut.TabIndex = 19
		'
		'Label24
		'
		Me.Label24.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label24.Location = New System.Drawing.Point(180, 372)
		Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label24.Name = "Label24"
		Me.Label24.Size = New System.Drawing.Size(92, 24)
		Me.Label24.TabIndex = 238
		Me.Label24.Text = "Trim IN"
		Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label25
		'
		Me.Label25.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label25.ForeColor = System.Drawing.Color.Black
		Me.Label25.Location = New System.Drawing.Point(340, 372)
		Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label25.Name = "Label25"
		Me.Label25.Size = New System.Drawing.Size(44, 24)
		Me.Label25.TabIndex = 237
		Me.Label25.Text = "Sec."
		Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboTimeShiftForJsIn
		'
		Me.cboTimeShiftForJsIn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboTimeShiftForJsIn.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboTimeShiftForJsIn.FormattingEnabled = True
		Me.cboTimeShiftForJsIn.Items.AddRange(New Object() {"English", "Japanese"})
		Me.cboTimeShiftForJsIn.Location = New System.Drawing.Point(272, 368)
		Me.cboTimeShiftForJsIn.Name = "cboTimeShiftForJsIn"
		Me.cboTimeShiftForJsIn.Size = New System.Drawing.Size(64, 30)
		Me.cboTimeShiftForJsIn.TabIndex = 18
		'
		'Label26
		'
		Me.Label26.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label26.Location = New System.Drawing.Point(4, 372)
		Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(168, 24)
		Me.Label26.TabIndex = 236
		Me.Label26.Text = "Time Shift for JS"
		Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtSlowRev
		'
		Me.txtSlowRev.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSlowRev.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtSlowRev.Location = New System.Drawing.Point(460, 512)
		Me.txtSlowRev.Margin = New System.Windows.Forms.Padding(4)
		Me.txtSlowRev.MaxLength = 3
		Me.txtSlowRev.Name = "txtSlowRev"
		Me.txtSlowRev.Size = New System.Drawing.Size(44, 29)
		Me.txtSlowRev.TabIndex = 24
		Me.txtSlowRev.Text = "999"
		Me.txtSlowRev.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label16
		'
		Me.Label16.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.Location = New System.Drawing.Point(280, 512)
		Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(180, 28)
		Me.Label16.TabIndex = 248
		Me.Label16.Text = "Slow Rev. Frame"
		Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtRev
		'
		Me.txtRev.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtRev.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtRev.Location = New System.Drawing.Point(176, 512)
		Me.txtRev.Margin = New System.Windows.Forms.Padding(4)
		Me.txtRev.MaxLength = 3
		Me.txtRev.Name = "txtRev"
		Me.txtRev.Size = New System.Drawing.Size(44, 29)
		Me.txtRev.TabIndex = 23
		Me.txtRev.Text = "30"
		Me.txtRev.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtSuperSlow
		'
		Me.txtSuperSlow.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSuperSlow.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtSuperSlow.Location = New System.Drawing.Point(460, 440)
		Me.txtSuperSlow.Margin = New System.Windows.Forms.Padding(4)
		Me.txtSuperSlow.MaxLength = 3
		Me.txtSuperSlow.Name = "txtSuperSlow"
		Me.txtSuperSlow.Size = New System.Drawing.Size(64, 29)
		Me.txtSuperSlow.TabIndex = 21
		Me.txtSuperSlow.Text = "0.5"
		Me.txtSuperSlow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label18
		'
		Me.Label18.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.Location = New System.Drawing.Point(296, 440)
		Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(156, 28)
		Me.Label18.TabIndex = 245
		Me.Label18.Text = "Super Slow Ratio"
		Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label27
		'
		Me.Label27.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label27.Location = New System.Drawing.Point(0, 512)
		Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label27.Name = "Label27"
		Me.Label27.Size = New System.Drawing.Size(168, 28)
		Me.Label27.TabIndex = 244
		Me.Label27.Text = "Play Rev. Frame"
		Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtSlow
		'
		Me.txtSlow.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSlow.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtSlow.Location = New System.Drawing.Point(176, 440)
		Me.txtSlow.Margin = New System.Windows.Forms.Padding(4)
		Me.txtSlow.MaxLength = 3
		Me.txtSlow.Name = "txtSlow"
		Me.txtSlow.Size = New System.Drawing.Size(64, 29)
		Me.txtSlow.TabIndex = 20
		Me.txtSlow.Text = "0.5"
		Me.txtSlow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label28
		'
		Me.Label28.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label28.Location = New System.Drawing.Point(12, 440)
		Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label28.Name = "Label28"
		Me.Label28.Size = New System.Drawing.Size(156, 28)
		Me.Label28.TabIndex = 242
		Me.Label28.Text = "Play Slow Ratio"
		Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label29
		'
		Me.Label29.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label29.ForeColor = System.Drawing.Color.Black
		Me.Label29.Location = New System.Drawing.Point(220, 516)
		Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label29.Name = "Label29"
		Me.Label29.Size = New System.Drawing.Size(36, 24)
		Me.Label29.TabIndex = 250
		Me.Label29.Text = "fr"
		Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label30
		'
		Me.Label30.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label30.ForeColor = System.Drawing.Color.Black
		Me.Label30.Location = New System.Drawing.Point(504, 516)
		Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label30.Name = "Label30"
		Me.Label30.Size = New System.Drawing.Size(36, 24)
		Me.Label30.TabIndex = 251
		Me.Label30.Text = "fr"
		Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'rdoUncompressed
		'
		Me.rdoUncompressed.AutoSize = True
		Me.rdoUncompressed.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rdoUncompressed.Location = New System.Drawing.Point(324, 700)
		Me.rdoUncompressed.Name = "rdoUncompressed"
		Me.rdoUncompressed.Size = New System.Drawing.Size(158, 26)
		Me.rdoUncompressed.TabIndex = 267
		Me.rdoUncompressed.TabStop = True
		Me.rdoUncompressed.Text = "Uncompressed"
		Me.rdoUncompressed.UseVisualStyleBackColor = True
		Me.rdoUncompressed.Visible = False
		'
		'rdoCompress
		'
		Me.rdoCompress.AutoSize = True
		Me.rdoCompress.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rdoCompress.Location = New System.Drawing.Point(188, 700)
		Me.rdoCompress.Name = "rdoCompress"
		Me.rdoCompress.Size = New System.Drawing.Size(117, 26)
		Me.rdoCompress.TabIndex = 266
		Me.rdoCompress.TabStop = True
		Me.rdoCompress.Text = "Compress"
		Me.rdoCompress.UseVisualStyleBackColor = True
		Me.rdoCompress.Visible = False
		'
		'Label31
		'
		Me.Label31.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label31.Location = New System.Drawing.Point(8, 696)
		Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label31.Name = "Label31"
		Me.Label31.Size = New System.Drawing.Size(168, 28)
		Me.Label31.TabIndex = 265
		Me.Label31.Text = "Rec Compression"
		Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label31.Visible = False
		'
		'Label32
		'
		Me.Label32.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label32.Location = New System.Drawing.Point(8, 732)
		Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label32.Name = "Label32"
		Me.Label32.Size = New System.Drawing.Size(168, 28)
		Me.Label32.TabIndex = 268
		Me.Label32.Text = "Test Mode"
		Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label32.Visible = False
		'
		'cboTestMode
		'
		Me.cboTestMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboTestMode.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboTestMode.FormattingEnabled = True
		Me.cboTestMode.Items.AddRange(New Object() {"OFF", "ON"})
		Me.cboTestMode.Location = New System.Drawing.Point(188, 732)
		Me.cboTestMode.Name = "cboTestMode"
		Me.cboTestMode.Size = New System.Drawing.Size(64, 30)
		Me.cboTestMode.TabIndex = 269
		Me.cboTestMode.Visible = False
		'
		'Label33
		'
		Me.Label33.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label33.ForeColor = System.Drawing.Color.Black
		Me.Label33.Location = New System.Drawing.Point(260, 768)
		Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label33.Name = "Label33"
		Me.Label33.Size = New System.Drawing.Size(48, 24)
		Me.Label33.TabIndex = 272
		Me.Label33.Text = "fps"
		Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Label33.Visible = False
		'
		'txtVideoFramerate
		'
		Me.txtVideoFramerate.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtVideoFramerate.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtVideoFramerate.Location = New System.Drawing.Point(188, 764)
		Me.txtVideoFramerate.Margin = New System.Windows.Forms.Padding(4)
		Me.txtVideoFramerate.MaxLength = 5
		Me.txtVideoFramerate.Name = "txtVideoFramerate"
		Me.txtVideoFramerate.Size = New System.Drawing.Size(72, 29)
		Me.txtVideoFramerate.TabIndex = 270
		Me.txtVideoFramerate.Text = "0.5"
		Me.txtVideoFramerate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtVideoFramerate.Visible = False
		'
		'Label34
		'
		Me.Label34.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label34.Location = New System.Drawing.Point(24, 764)
		Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label34.Name = "Label34"
		Me.Label34.Size = New System.Drawing.Size(156, 28)
		Me.Label34.TabIndex = 271
		Me.Label34.Text = "Video Framerate"
		Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label34.Visible = False
		'
		'Label35
		'
		Me.Label35.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label35.Location = New System.Drawing.Point(8, 476)
		Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label35.Name = "Label35"
		Me.Label35.Size = New System.Drawing.Size(168, 28)
		Me.Label35.TabIndex = 273
		Me.Label35.Text = "Play Rev. Interval"
		Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtRevInterval
		'
		Me.txtRevInterval.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtRevInterval.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtRevInterval.Location = New System.Drawing.Point(176, 476)
		Me.txtRevInterval.Margin = New System.Windows.Forms.Padding(4)
		Me.txtRevInterval.MaxLength = 3
		Me.txtRevInterval.Name = "txtRevInterval"
		Me.txtRevInterval.Size = New System.Drawing.Size(64, 29)
		Me.txtRevInterval.TabIndex = 22
		Me.txtRevInterval.Text = "0.5"
		Me.txtRevInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label36
		'
		Me.Label36.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label36.ForeColor = System.Drawing.Color.Black
		Me.Label36.Location = New System.Drawing.Point(240, 480)
		Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label36.Name = "Label36"
		Me.Label36.Size = New System.Drawing.Size(36, 24)
		Me.Label36.TabIndex = 275
		Me.Label36.Text = "ms"
		Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'GroupBox1
		'
		Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
		Me.GroupBox1.Location = New System.Drawing.Point(16, 552)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(536, 8)
		Me.GroupBox1.TabIndex = 276
		Me.GroupBox1.TabStop = False
		'
		'Label37
		'
		Me.Label37.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label37.Location = New System.Drawing.Point(4, 572)
		Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label37.Name = "Label37"
		Me.Label37.Size = New System.Drawing.Size(168, 24)
		Me.Label37.TabIndex = 277
		Me.Label37.Text = "DO Video Folder"
		Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtDoFolder
		'
		Me.txtDoFolder.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDoFolder.Location = New System.Drawing.Point(176, 568)
		Me.txtDoFolder.Name = "txtDoFolder"
		Me.txtDoFolder.Size = New System.Drawing.Size(304, 29)
		Me.txtDoFolder.TabIndex = 25
		'
		'btnCheck
		'
		Me.btnCheck.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnCheck.Location = New System.Drawing.Point(484, 568)
		Me.btnCheck.Name = "btnCheck"
		Me.btnCheck.Size = New System.Drawing.Size(56, 30)
		Me.btnCheck.TabIndex = 26
		Me.btnCheck.Text = "Check"
		Me.btnCheck.UseVisualStyleBackColor = True
		'
		'chkPlayTestVideo
		'
		Me.chkPlayTestVideo.AutoSize = True
		Me.chkPlayTestVideo.Font = New System.Drawing.Font("BIZ UDゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkPlayTestVideo.ForeColor = System.Drawing.Color.Red
		Me.chkPlayTestVideo.Location = New System.Drawing.Point(20, 608)
		Me.chkPlayTestVideo.Name = "chkPlayTestVideo"
		Me.chkPlayTestVideo.Size = New System.Drawing.Size(478, 19)
		Me.chkPlayTestVideo.TabIndex = 278
		Me.chkPlayTestVideo.Text = "デバッグ設定：再生時に強制的に""c:\FX2VC\test.mp4""を再生する"
		Me.chkPlayTestVideo.UseVisualStyleBackColor = True
		'
		'frmEnvironment
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(619, 694)
		Me.Controls.Add(Me.chkPlayTestVideo)
		Me.Controls.Add(Me.btnCheck)
		Me.Controls.Add(Me.txtDoFolder)
		Me.Controls.Add(Me.Label37)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.Label36)
		Me.Controls.Add(Me.txtRevInterval)
		Me.Controls.Add(Me.Label35)
		Me.Controls.Add(Me.Label33)
		Me.Controls.Add(Me.txtVideoFramerate)
		Me.Controls.Add(Me.Label34)
		Me.Controls.Add(Me.cboTestMode)
		Me.Controls.Add(Me.Label32)
		Me.Controls.Add(Me.rdoUncompressed)
		Me.Controls.Add(Me.rdoCompress)
		Me.Controls.Add(Me.Label31)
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
		Me.Controls.Add(Me.Label22)
		Me.Controls.Add(Me.Label23)
		Me.Controls.Add(Me.cboTimeShiftForJsOut)
		Me.Controls.Add(Me.Label24)
		Me.Controls.Add(Me.Label25)
		Me.Controls.Add(Me.cboTimeShiftForJsIn)
		Me.Controls.Add(Me.Label26)
		Me.Controls.Add(Me.Label20)
		Me.Controls.Add(Me.Label21)
		Me.Controls.Add(Me.cboTimeShiftForDoOut)
		Me.Controls.Add(Me.Label19)
		Me.Controls.Add(Me.lblSharedFolder)
		Me.Controls.Add(Me.txtIP14)
		Me.Controls.Add(Me.txtIP13)
		Me.Controls.Add(Me.Label14)
		Me.Controls.Add(Me.Label15)
		Me.Controls.Add(Me.txtIP12)
		Me.Controls.Add(Me.Label17)
		Me.Controls.Add(Me.txtIP11)
		Me.Controls.Add(Me.lblBackupIP)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.cboTimeShiftForDoIn)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me.btnDetectScreenSize)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.txtIpURL)
		Me.Controls.Add(Me.cboLanguage)
		Me.Controls.Add(Me.lblLanguage)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.txtScreenY)
		Me.Controls.Add(Me.txtScreenX)
		Me.Controls.Add(Me.cboTitle)
		Me.Controls.Add(Me.Label7)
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
		Me.Name = "frmEnvironment"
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
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents cboTitle As System.Windows.Forms.ComboBox
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents txtScreenY As System.Windows.Forms.TextBox
	Friend WithEvents txtScreenX As System.Windows.Forms.TextBox
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents lblLanguage As System.Windows.Forms.Label
	Friend WithEvents cboLanguage As System.Windows.Forms.ComboBox
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents btnDetectScreenSize As System.Windows.Forms.Button
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents cboTimeShiftForDoIn As System.Windows.Forms.ComboBox
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents txtIP14 As System.Windows.Forms.TextBox
	Friend WithEvents txtIP13 As System.Windows.Forms.TextBox
	Friend WithEvents Label14 As System.Windows.Forms.Label
	Friend WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents txtIP12 As System.Windows.Forms.TextBox
	Friend WithEvents Label17 As System.Windows.Forms.Label
	Friend WithEvents txtIP11 As System.Windows.Forms.TextBox
	Friend WithEvents lblBackupIP As System.Windows.Forms.Label
	Friend WithEvents lblSharedFolder As System.Windows.Forms.Label
	Friend WithEvents Label19 As System.Windows.Forms.Label
	Friend WithEvents Label20 As System.Windows.Forms.Label
	Friend WithEvents Label21 As System.Windows.Forms.Label
	Friend WithEvents cboTimeShiftForDoOut As System.Windows.Forms.ComboBox
	Friend WithEvents Label22 As System.Windows.Forms.Label
	Friend WithEvents Label23 As System.Windows.Forms.Label
	Friend WithEvents cboTimeShiftForJsOut As System.Windows.Forms.ComboBox
	Friend WithEvents Label24 As System.Windows.Forms.Label
	Friend WithEvents Label25 As System.Windows.Forms.Label
	Friend WithEvents cboTimeShiftForJsIn As System.Windows.Forms.ComboBox
	Friend WithEvents Label26 As System.Windows.Forms.Label
	Friend WithEvents txtSlowRev As System.Windows.Forms.TextBox
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents txtRev As System.Windows.Forms.TextBox
	Friend WithEvents txtSuperSlow As System.Windows.Forms.TextBox
	Friend WithEvents Label18 As System.Windows.Forms.Label
	Friend WithEvents Label27 As System.Windows.Forms.Label
	Friend WithEvents txtSlow As System.Windows.Forms.TextBox
	Friend WithEvents Label28 As System.Windows.Forms.Label
	Friend WithEvents Label29 As System.Windows.Forms.Label
	Friend WithEvents Label30 As System.Windows.Forms.Label
	Friend WithEvents rdoUncompressed As System.Windows.Forms.RadioButton
	Friend WithEvents rdoCompress As System.Windows.Forms.RadioButton
	Friend WithEvents Label31 As System.Windows.Forms.Label
	Friend WithEvents Label32 As System.Windows.Forms.Label
	Friend WithEvents cboTestMode As System.Windows.Forms.ComboBox
	Friend WithEvents Label33 As System.Windows.Forms.Label
	Friend WithEvents txtVideoFramerate As System.Windows.Forms.TextBox
	Friend WithEvents Label34 As System.Windows.Forms.Label
	Friend WithEvents Label35 As System.Windows.Forms.Label
	Friend WithEvents txtRevInterval As System.Windows.Forms.TextBox
	Friend WithEvents Label36 As System.Windows.Forms.Label
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents Label37 As System.Windows.Forms.Label
	Friend WithEvents txtDoFolder As System.Windows.Forms.TextBox
	Friend WithEvents btnCheck As System.Windows.Forms.Button
	Friend WithEvents chkPlayTestVideo As System.Windows.Forms.CheckBox
End Class
