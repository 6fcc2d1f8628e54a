' Main form partial class holding the designer-managed controls, the form's runtime state and
' native Windows declarations. It declares two parallel socket connections, and each has its own
' connect timer, alive-check timer, send and in-progress flags, alive counter and
' receive-remainder string, marked by the "2" suffix. The advapi32 and kernel32 declarations
' follow the usual Win32 order for a logoff: take the current process handle, open its token, look
' up a privilege LUID, adjust the token, close the handle, then call ExitWindowsEx. Dispose
' releases the designer container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is still disposed even if disposing the component
        ' container throws.
        Try
            ' The container is touched only when disposing is True, meaning an explicit Dispose
            ' call rather than finalization, and only if the designer created one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'OS ログオフを実行するために必要です。
    Public Declare Function ExitWindowsEx Lib "user32.dll" (ByVal uFlags As ExitWindows, ByVal dwReason As Integer) As Boolean
    ''' <summary>
    ''' GetCurrentProcess returns a pseudo-handle, so it is not passed to CloseHandle; the token
    ''' that OpenProcessToken opens from it is the handle that needs closing.
    ''' </summary>
    Private Declare Function GetCurrentProcess Lib "kernel32.dll" () As IntPtr
    Private Declare Function OpenProcessToken Lib "advapi32.dll" (ByVal ProcessHandle As IntPtr, ByVal DesiredAccess As Integer, ByRef TokenHandle As IntPtr) As Boolean
    Private Declare Function CloseHandle Lib "kernel32.dll" (ByVal hHandle As IntPtr) As Boolean
    ''' <summary>
    ''' Auto lets the runtime pick the ANSI or Unicode export, and a LUID is 64 bits wide, so it
    ''' comes back in a Long passed ByRef.
    ''' </summary>
    Private Declare Auto Function LookupPrivilegeValue Lib "advapi32.dll" (ByVal lpSystemName As String, ByVal lpName As String, ByRef lpLuid As Long) As Boolean
    ''' <summary>
    ''' NewState goes ByRef so the structure is marshalled by address; PreviousState and
    ''' ReturnLength are IntPtr so IntPtr.Zero can be passed when the old state is not wanted.
    ''' </summary>
    Private Declare Function AdjustTokenPrivileges Lib "advapi32.dll" (ByVal TokenHandle As IntPtr, ByVal DisableAllPrivileges As Boolean, ByRef NewState As TOKEN_PRIVILEGES, ByVal BufferLength As Integer, ByVal PreviousState As IntPtr, ByVal ReturnLength As IntPtr) As Boolean

    'Form はコンポーネント デザイナに必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to this socket's events with Handles clauses; ComnetSocket2
    ''' below is a separate instance with its own set of state fields.
    ''' </summary>
    Friend WithEvents ComnetSocket As ComnetSocket.ComnetSocket
    Friend WithEvents timTcpConnect As System.Windows.Forms.Timer
    Friend WithEvents lblCurrentTime As System.Windows.Forms.Label
    Friend WithEvents pnlVideoMessage As System.Windows.Forms.Panel
    Friend WithEvents lblVideoMessage As System.Windows.Forms.Label
    Friend WithEvents pnlMessage As System.Windows.Forms.Panel
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents pnlDispForm As System.Windows.Forms.Panel
    Friend WithEvents timSockIn As System.Windows.Forms.Timer
    Friend WithEvents GcResize As GrapeCity.Win.Components.GcResize
    Friend WithEvents lblLockMessage As System.Windows.Forms.Label
    Friend WithEvents timLockFlash As System.Windows.Forms.Timer
    Friend WithEvents timSockOut As System.Windows.Forms.Timer
    Friend WithEvents timLock As System.Windows.Forms.Timer
    Friend WithEvents timAliveCheck As System.Windows.Forms.Timer
    Friend WithEvents ComnetSocket2 As ComnetSocket.ComnetSocket
    Friend WithEvents lblBackupNetworkStatus As System.Windows.Forms.Label
    Friend WithEvents lblPrimaryNetworkStatus As System.Windows.Forms.Label
    Friend WithEvents timTcpConnect2 As System.Windows.Forms.Timer
    Friend WithEvents timAliveCheck2 As System.Windows.Forms.Timer
    Friend WithEvents btnGOE10 As System.Windows.Forms.Button
    Friend WithEvents btnGOE9 As System.Windows.Forms.Button
    Friend WithEvents btnGOE8 As System.Windows.Forms.Button
    Friend WithEvents btnGOE7 As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents lblJudge As System.Windows.Forms.Label
    Friend WithEvents pnlVideo As System.Windows.Forms.Panel
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents lblInitialInfo As System.Windows.Forms.Label
    Friend WithEvents btnQuit As System.Windows.Forms.Button
    Friend WithEvents lblHurryUpTop As System.Windows.Forms.Label
    Friend WithEvents lblHurryUpRight As System.Windows.Forms.Label
    Friend WithEvents lblHurryUpLeft As System.Windows.Forms.Label
    Friend WithEvents lblHurryUpMessage As System.Windows.Forms.Label

    ''' <summary>
    ''' The flags below come in primary and "2" pairs, so each connection's progress is tracked on
    ''' its own and one link does not overwrite the other's status.
    ''' </summary>
    Private pbolChangeBackupToMain As Boolean
    Private pbolSockSendComplete As Boolean
    Private pbolSockSendComplete2 As Boolean
    Private pbolSockDoing As Boolean
    Private pbolSockDoing2 As Boolean
    Private pbolInitFlag As Boolean
    Private InitializedId As String
    Private pbolQuit As Boolean
    Private pbolConnect As Boolean
    Private pbolConnect2 As Boolean
    Private pbolNetworkExist As Boolean
    Public pintSelectedPC As Integer
    Private pintAliveCount As Integer
    Private pintAliveCount2 As Integer
    Private pstrRecvRemain As String
    Private pstrRecvRemain2 As String
    Public pbolDoStopDone As Boolean
    Public pstrJudgeID As String
    Public pstrCompetitor As String
    Private pintMaxJudge As Integer
    Private pintPcMax As Integer
    Public frmPC As System.Windows.Forms.Form
    Public frmDed As System.Windows.Forms.Form
    Public frmVideo As System.Windows.Forms.Form
    Public pstrOrgElements() As String
    ''' <summary>
    ''' These control arrays are declared without bounds, so they stay Nothing until code creates or
    ''' ReDims them, and any access before that throws.
    ''' </summary>
    Private lblElmNo() As System.Windows.Forms.Label
    Private lblElmInfo() As System.Windows.Forms.Label
    Public lblElmGOE() As System.Windows.Forms.Label
    Public lblAddInfo() As System.Windows.Forms.Label
    Public lblPcPoints() As System.Windows.Forms.Label
    Public pnlPcBase() As System.Windows.Forms.Panel
    Public btnPcTitle() As System.Windows.Forms.Button
    Private lblStatus() As System.Windows.Forms.Label
    Public btnGOE() As System.Windows.Forms.Button
    Public pnlAddController As System.Windows.Forms.Panel
    Public btnLiftTimeViolation As System.Windows.Forms.Button
    Public btnMeasurementProgramTime As System.Windows.Forms.Button
    Private pnlSecondHalf As System.Windows.Forms.Panel
    Private lblSecondHalf As System.Windows.Forms.Label
    Private pcolPcBaseColor() As System.Drawing.Color
    Private pbolSelectedElmLock As Boolean
    Private pbolJudgeTimerPriority As Boolean
    Private pctrlVideo As Object
    Private pdtVideoStartTime As System.DateTime
    Public pbolButtonLockFlag As Boolean
    Private pintLockTime As Integer
    ''' <summary>
    ''' The status codes skip 3, so they cannot be treated as a contiguous range.
    ''' </summary>
    Private Const CHECK_LOCK_TIME As Integer = 1
    Private Const STS_AUTHORIZED As Integer = 1
    Private Const STS_HURRY_UP As Integer = 2
    Private Const STS_CANCEL_AUTHORIZED As Integer = 4
    Private Const STS_CANCEL_HURRY_UP As Integer = 5
    Private plngStatus As Long
    Public elmHost() As System.Windows.Forms.Integration.ElementHost
    ''' <summary>
    ''' The Global prefix makes the name resolve from the root namespace, not from inside the
    ''' enclosing BELREVIK namespace.
    ''' </summary>
    Public txtBlkElmName() As Global.BELREVIK.BELREVIK.TextBlockNarrowFontFixed3D
    ''' <summary>
    ''' Unlike the Windows.Forms timers above, a System.Timers.Timer raises Elapsed on a thread-pool
    ''' thread unless SynchronizingObject is set, so its handler must marshal any control updates to
    ''' the UI thread.
    ''' </summary>
    Private timSecondHalf As System.Timers.Timer
    Private pintSecondHalfTimerCounter As Integer
    Private pstrSecondHalfStartNum As String
    ''' <summary>
    ''' WithEvents lets this object's events be handled on the form with Handles clauses.
    ''' </summary>
    Friend WithEvents pAutoTester As AutoTester

End Class
