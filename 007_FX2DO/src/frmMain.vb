' Holds the state of the main form, with two parallel sets of network fields: ComnetSocket with
' its timers, receive buffer, send flag and status label, and a matching set suffixed 2. It also
' holds a video grabber, references to the other forms, label arrays for status display, timer
' mode fields and recording progress fields. Only declarations are given here, so the form's logic
' has to initialise and update these fields.
Option Explicit On
Option Strict On

Imports VidGrab.VGObject
Imports System.ComponentModel
Imports System.Threading
Imports System.Data.Common
Imports System.Net.Sockets
Imports GrapeCity.Win.Tiles
Imports GrapeCity.Win.Chart
Imports GrapeCity.Win.CalendarGrid
Imports VidGrab
Imports GrapeCity.Win.Common
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Because the field is declared WithEvents, any Handles clauses bound to it move to a new
    ''' instance whenever another one is assigned to the field.
    ''' </summary>
    Friend WithEvents ComnetSocket As Global.ComnetSocket.ComnetSocket
    Friend WithEvents txtElement As System.Windows.Forms.TextBox
    Friend WithEvents timTcpConnect As System.Windows.Forms.Timer
    Friend WithEvents timCheckAlive As System.Windows.Forms.Timer
    Friend WithEvents timSockIn As System.Windows.Forms.Timer
    Friend WithEvents VideoGrabber As VidGrab.VideoGrabber
    Friend WithEvents lblRecording As System.Windows.Forms.Label
    Friend WithEvents btnFallClear As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents timSockOut As System.Windows.Forms.Timer
    Friend WithEvents btnVideoInitial As System.Windows.Forms.Button
    Friend WithEvents timTimer As System.Windows.Forms.Timer
    Friend WithEvents lblElementNum As System.Windows.Forms.Label
    Friend WithEvents rdoNext As System.Windows.Forms.RadioButton
    Friend WithEvents lblBackup As System.Windows.Forms.Label
    ''' <summary>
    ''' This second socket has its own reconnect timer, keep-alive timer, status label, receive
    ''' remainder and send-complete flag, so changes to one connection usually need the same change
    ''' in the other.
    ''' </summary>
    Friend WithEvents ComnetSocket2 As Global.ComnetSocket.ComnetSocket
    Friend WithEvents timCheckAlive2 As System.Windows.Forms.Timer
    Friend WithEvents timTcpConnect2 As System.Windows.Forms.Timer
    Friend WithEvents lblNetworkStatus As System.Windows.Forms.Label
    Friend WithEvents lblNetworkStatus2 As System.Windows.Forms.Label
    Friend WithEvents btnFallInDance1 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents pnlFallInElement As System.Windows.Forms.Panel
    Friend WithEvents btnFallInDance0 As System.Windows.Forms.Button
    Friend WithEvents lblFallInElements As System.Windows.Forms.Label
    Friend WithEvents timMem As System.Windows.Forms.Timer
    Friend WithEvents btnCtrlQuarter As System.Windows.Forms.Button

    Public pintSelectedPC As Integer
    ''' <summary>
    ''' The mode codes take the values 0, 1, 3 and 4. Comparing against these names instead of
    ''' literals keeps checks correct if a value changes.
    ''' </summary>
    Private Const DO_NONE As Integer = 0
    Private Const DO_PREVIEW As Integer = 1
    Private Const DO_RECORDING As Integer = 3
    Private Const DO_STANDBY_RECORDING As Integer = 4    '2018.02.28
    '--@Sotf起動時（プレビュー状態の確認の為）----------
    '---------------------------------------------------
    '--各フォームへのaccess用---------------------------
    Public frmS As Form
    ''' <summary>
    ''' Each of these fields is typed as the base Form, so under Option Strict the form-specific
    ''' members need an explicit cast.
    ''' </summary>
    Public frmP As Form
    Public frmD As Form
    Public frmDP As Form
    Public frmDPK As Form
    Public frmSys As Form
    Public frmDed As Form
    Public frmV As Form
    Public frmDU As Form
    '--ステータス表示用変数-----------------------------
    '---------------------------------------------------
    Private lblStatus() As Label
    ''' <summary>
    ''' These arrays are declared without a size, so they stay Nothing until they are allocated, and
    ''' indexing into them before that throws.
    ''' </summary>
    Public lblElmNo() As Label
    Public lblElmName() As Label
    Public lblElmNv() As Label
    Public lblElmInfo() As Label
    Public lblElm2nd() As Label
    '--画面の解像度に応じた画面調整用---------------------
    '------------------------------------------------------
    ''' <summary>
    ''' These start as Nothing. The &amp; operator treats Nothing as an empty string, but calling a
    ''' member such as Length on it throws.
    ''' </summary>
    Private pstrRecvRemain As String
    Private pstrRecvRemain2 As String
    ''' <summary>
    ''' The flag starts as False, the default for a Boolean, until code sets it.
    ''' </summary>
    Private pbolSocketSendComplete As Boolean
    Private pbolSocketSendComplete2 As Boolean
    '--ビデオ要素用の追加-----------
    Public pintVideoElementNo As Integer
    '-------------------------------
    '--コンボアイテム(加減点理由)の初期読み込み用----
    Private pintDedStep As Integer
    '------------------------------------------------
    '--タイマー時間表示モード-------------------------
    Public pstrPrevNormalQuit As String
    ''' <summary>
    ''' This field starts at 0, which matches neither TIMER_AUTHORIZED (1) nor TIMER_JUDGING (2). A
    ''' check against either constant fails until the field is assigned.
    ''' </summary>
    Private pintKindOfTimer As Integer
    Private Const TIMER_AUTHORIZED As Integer = 1
    Private Const TIMER_JUDGING As Integer = 2
    Private pdblTimerStartValue As Double
    '-------------------------------------------------
    '--パネルメンバー名-------------------------------
    Public pintPanelMaxJudge As Integer
    '-------------------------------------------------
    '--video関連-------------------------------------
    Dim pbolForceSkip As Boolean
    Dim pstrInitialID As String
    '-------------------------------------------------
    '--Filer High Level--
    Dim pstrNextRecordingFile As String
    Dim pbolRecordingStarted As Boolean
    Dim pbolRecordingComplete As Boolean
    ''' <summary>
    ''' Until it is set, this field holds the default Date value (DateTime.MinValue), so a time span
    ''' computed from it before recording starts is meaningless.
    ''' </summary>
    Dim pdtRecordStartTime As Date
    Dim pstrRecordingPos As String
    ''' <summary>
    ''' The position is a 64-bit Long and starts at 0.
    ''' </summary>
    Dim plngCurrentPos As Long

End Class
