' Declares the members of a Windows Forms form. The members are two VideoGrabber components, a
' ComnetSocket component with two timers, status and duration labels, and arrays of buttons and
' labels. Integer status codes, position and scale values, and strings for leftover received data
' sit alongside them. Other parts of this partial class hold the methods that use them.
Option Explicit On
Imports VidGrab
Imports ComnetSocket
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports GrapeCity.Win.Components

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    Friend WithEvents ComnetSocket2 As Global.ComnetSocket.ComnetSocket
    Friend WithEvents timTcpConnect2 As Timer
    Friend WithEvents timCheckAlive2 As Timer
    Friend WithEvents lblSubStatus As Label
    Friend WithEvents lblMainStatus As Label
    Friend WithEvents lblHeader As Label
    Friend WithEvents lblTrimOut As System.Windows.Forms.Label
    Friend WithEvents lblTrimIn As System.Windows.Forms.Label
    Friend WithEvents optForceStop As RadioButton
    Friend WithEvents timMemory As Timer
    ''' <summary>
    ''' VideoPlayer and VideoGrabber are separate instances of the same VideoGrabber type, so each
    ''' one keeps its own state.
    ''' </summary>
    Friend WithEvents VideoPlayer As Global.VidGrab.VideoGrabber
    Friend WithEvents VideoGrabber As Global.VidGrab.VideoGrabber
    Friend WithEvents timRecStart As Timer
    Friend WithEvents lblVideoRecError As Label
    Friend WithEvents lblDuration As Label
    Friend WithEvents lblDurationTitle As Label
    Friend WithEvents btnInitialVideo As Button

    ''' <summary>
    ''' Boolean fields start as False, so every flag here begins cleared when the form is built.
    ''' </summary>
    Private pbolClientMode As Boolean
    Private pbolQuit As Boolean
    Private pbolConnect As Boolean
    Private pbolConnect2 As Boolean

    Private pbolSocketSendComplete As Boolean
    Private pbolSocketSendComplete2 As Boolean


    ''' <summary>
    ''' These start as Nothing. In VB string concatenation, Nothing is treated as an empty string.
    ''' </summary>
    Private pstrRecvRemain As String
    Private pstrRecvRemain2 As String

    Public pstrCategoryTitle As String
    Public pstrCategoryCode As String
    Public pstrSegmentTitle As String

    Private pstrCompetitorName As String




    Private pdtRecordStartTime As DateTime


    Private pintCurrent As Integer

    ''' <summary>
    ''' The arrays are declared without a size. They must be allocated with ReDim or assigned before
    ''' any element is used, or indexing throws.
    ''' </summary>
    Private btnNos() As Button
    Private btnElements() As Button
    Private lblInfos() As Label
    Private lblTrims() As Label
    Private lblHalfs() As Label
    Private lblElmNo() As Label

    ''' <summary>
    ''' The codes are all distinct. Initializing is -1 and reset is -2, recording codes are 1–2 and
    ''' pause is 5. Forward play is 10–12 and reverse is 20–21.
    ''' </summary>
    Private Const VC_INITIALIZING As Integer = -1
    Private Const VC_RECORDING As Integer = 1
    Private Const VC_STANDBY_RECORDING As Integer = 2
    Private Const VC_PLAYING As Integer = 10
    Private Const VC_REVERSE As Integer = 20
    Private Const VC_SLOW As Integer = 11
    Private Const VC_SSLOW As Integer = 12
    Private Const VC_SLOWREV As Integer = 21
    Private Const VC_PAUSE As Integer = 5
    Private Const VC_RESET As Integer = -2


    Private pintXpos As Integer
    Private pintYpos As Integer

    Private pdblXrat As Double
    Private pdblYrat As Double

    Private pintStatus As Integer

    Private pintSelectedElementPos As Integer
    Private pintPointedElementPos As Integer

    Private pdblTimeLineScale As Double
    ''' <summary>
    ''' Long fields start at 0 until assigned.
    ''' </summary>
    Private plngDuration As Long
    Private plngCurrentPos As Long

    Private pdblElePosSt As Double
    Private pdblElePosEd As Double

    Private pstrRecordingPos As String

    Private pbolRepeat As Boolean


    Private plngCurrent As Long
    Public pintPanelMaxJudge As Integer



End Class
