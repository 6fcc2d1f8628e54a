' Declares the controls, state fields and Win32 entry points of a main form that keeps two
' ComnetSocket connections. Each connection has its own connect timer, alive-check timer, send and
' doing flags, connect flag, alive counter and receive string: the primary set has no suffix and
' the second set ends in 2. Label arrays and 101-slot string arrays hold ranking and element
' display data. The Win32 declarations open the process token, look up a privilege, adjust it and
' call ExitWindowsEx, the usual sequence before a Windows shutdown call can succeed.
Imports System.ComponentModel
Imports System.Security.Permissions
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports ComnetSocket
Imports System.Threading
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMainCis
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents picBRIBEZA As System.Windows.Forms.PictureBox
    Friend WithEvents lblRkName As System.Windows.Forms.Label
    Friend WithEvents lblRkPl As System.Windows.Forms.Label
    ''' <summary>
    ''' The field shares its name with the ComnetSocket namespace, so its type is written fully
    ''' qualified; assigning it hooks any Handles clauses for its events.
    ''' </summary>
    Friend WithEvents ComnetSocket As ComnetSocket.ComnetSocket
    Friend WithEvents btnQuit As System.Windows.Forms.Button
    Friend WithEvents timTcpConnect As System.Windows.Forms.Timer
    Friend WithEvents GcResize As GrapeCity.Win.Components.GcResize
    Friend WithEvents timSockIn As System.Windows.Forms.Timer
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents timCheckAlive As System.Windows.Forms.Timer
    Friend WithEvents timTimer As System.Windows.Forms.Timer
    Friend WithEvents lblAdditionalInfoTitle As System.Windows.Forms.Label
    Friend WithEvents timSockOut As System.Windows.Forms.Timer
    Friend WithEvents lblpoint As System.Windows.Forms.Label
    ''' <summary>
    ''' Second connection, paired with timTcpConnect2, timCheckAlive2 and the fields ending in 2
    ''' below, so each side's state is tracked separately.
    ''' </summary>
    Friend WithEvents ComnetSocket2 As ComnetSocket.ComnetSocket
    Friend WithEvents timTcpConnect2 As System.Windows.Forms.Timer
    Friend WithEvents timCheckAlive2 As System.Windows.Forms.Timer
    Friend WithEvents lblBackupStatus As System.Windows.Forms.Label
    Friend WithEvents lblPrimaryStatus As System.Windows.Forms.Label

#Region "変数宣言"
    Private pbolChangeBackupToMain As Boolean = False   '2019.12.5 バックアップ端末を取込端末に切り換えるフラグ

    ''' <summary>
    ''' With no initializer, this Boolean starts as False, the same value pbolSockDoing sets
    ''' explicitly.
    ''' </summary>
    Private pbolSockSendComplete As Boolean
    Private pbolSockDoing As Boolean = False
    Private pbolSockSendComplete2 As Boolean
    Private pbolSockDoing2 As Boolean = False
    Private InitializedId As String = ""
    Private pbolQuit As Boolean = False
    Private pbolConnect As Boolean = False
    Private pbolConnect2 As Boolean = False
    Private pintAliveCount As Integer = 0
    Private pintAliveCount2 As Integer = 0
    Private pstrRecvRemain As String = ""
    Private pstrRecvRemain2 As String = ""

    Public pstrCisID As String
    Private pintMaxJudge As Integer
    Private pintCurrentNo As Integer
    Private pintResultDataMax As Integer
    Private pintFlush As Integer
    Private pintSt As Integer           'スタートナンバー
    Private pstrCategory As String      'フリー　オリジナル　アイスダンス　ショート　など
    Private pstrCompetitionType As String   'サブカテゴリーもしくはセグメントタイプ　（ユース大会では　ショート　フリー　オリジナルを　提供）
    Private pintCategoryCode As Integer 'カテゴリーコード
    Private pintSegmentCode As Integer  'サブカテゴリーコードもしくはセグメントコード
    ''' <summary>
    ''' Declared without bounds, these label arrays stay Nothing until they are assigned, unlike the
    ''' fixed string arrays below.
    ''' </summary>
    Private lblRnkPl() As System.Windows.Forms.Label    'ランキング
    Private lblRnkName() As System.Windows.Forms.Label
    Private lblRnkPoint() As System.Windows.Forms.Label
    ''' <summary>
    ''' An upper bound of 100 gives 101 entries, indices 0 through 100.
    ''' </summary>
    Private pstrRnkPl(100) As String
    Private pstrRnkName(100) As String
    Private pstrRnkPoint(100) As String
    Private lblElmPlan() As System.Windows.Forms.Label  'プランエレメント
    Private lblElmNo() As System.Windows.Forms.Label    'エレメントNO
    Private lblElmExec() As System.Windows.Forms.Label  'エレメント実施
    Private lblElmInfo() As System.Windows.Forms.Label  'エレメント情報
    Private lblAddInfo() As System.Windows.Forms.Label  '追加情報
    Private lblStatus() As System.Windows.Forms.Label   'ステータス
    Private lblPcTitle() As System.Windows.Forms.Label  'コンポーネント名
    Private lblPcPoint() As System.Windows.Forms.Label  'コンポーネント点数

    Public timTimerSet As System.Windows.Forms.Timer
    Public lblMessageSet As System.Windows.Forms.Label

#End Region

#Region "プロパティ"

#Disable Warning BC42105 ' 関数の実行パスすべてに値を返すステートメントがありません
#Disable Warning BC42106 ' 関数からの値です
#Disable Warning BC42353 ' メソッドを実行するパスすべてに値を返すステートメントがないため、関数'代入メソッド'の値未設定として宣言されていることと等価です。
    ''' <summary>
    ''' The empty body never runs; DllImport routes calls to user32, and SetLastError lets
    ''' Marshal.GetLastWin32Error report why a False result occurred. In the Declare lines that
    ''' follow, the token handle from OpenProcessToken is released with CloseHandle,
    ''' LookupPrivilegeValue returns the 64-bit LUID as Int64 with Auto picking the ANSI or Unicode
    ''' entry point, and AdjustTokenPrivileges takes PreviousState and ReturnLength as IntPtr so
    ''' IntPtr.Zero can be passed.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="ExitWindowsEx", SetLastError:=True)> _
    Public Shared Function ExitWindowsEx(ByVal uFlags As ExitWindows, ByVal dwReason As Integer) As Boolean

    End Function


    'カレントプロセスを取得する
    Private Declare Function GetCurrentProcess Lib "kernel32.dll" _
        Alias "GetCurrentProcess" () As IntPtr

    'プロセスのアクセストークンを開く
    Private Declare Function OpenProcessToken Lib "advapi32.dll" _
        Alias "OpenProcessToken" (ByVal ProcessHandle As IntPtr, _
        ByVal DesiredAccess As Int32, ByRef TokenHandle As IntPtr) As Boolean

    'オブジェクトをクローズする
    Private Declare Function CloseHandle Lib "kernel32.dll" _
        Alias "CloseHandle" (ByVal hHandle As IntPtr) As Boolean

    'ローカル一意識別子関数
    Private Declare Auto Function LookupPrivilegeValue Lib "advapi32.dll" _
        (ByVal lpSystemName As String, _
        ByVal lpName As String, _
        ByRef lpLuid As Int64) As Boolean

    'ローカル一意識別子に対して、権限を設定する
    Private Declare Function AdjustTokenPrivileges Lib "advapi32.dll" _
        (ByVal TokenHandle As IntPtr, _
        ByVal DisableAllPrivileges As Boolean, _
        ByRef NewState As TOKEN_PRIVILEGES, _
        ByVal BufferLength As Int32, _
        ByVal PreviousState As IntPtr, _
        ByVal ReturnLength As IntPtr) As Boolean
#Enable Warning BC42353 ' メソッドを実行するパスすべてに値を返すステートメントがないため、関数'代入メソッド'の値未設定として宣言されていることと等価です。
#Enable Warning BC42106 ' 関数からの値です
#Enable Warning BC42105 ' 関数の実行パスすべてに値を返すステートメントがありません


#End Region

    ''' <summary>
    ''' InitializeComponent creates the WithEvents controls above and attaches their handlers, so
    ''' any setup that touches them has to come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if releasing the component container
        ' throws.
        Try
            ' components stays Nothing when the designer added no container-owned components, so
            ' the check prevents a NullReferenceException.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
