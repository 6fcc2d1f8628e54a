' Holds this form's constructor, its disposal and the instance fields that its other partial-class
' files share. Option Strict Off is what lets a field be declared without an As clause.
Option Strict Off
Option Explicit On

Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Windows
Imports VideoGrabberNET
Imports ComnetSocket

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run before any code touches the form's controls, since it creates
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        Try
            ' The components are disposed only on an explicit Dispose call, not on the finalizer
            ' path where disposing is False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。

    '・・インスタンス変数・・

    '独自
    Public pstrUniqueStr As String = ""                            'frmMainがデフォルトインスタンスから分離した関係で付加

    Private pbolChangeSubToMain As Boolean = False       '2015 7/25
    Private pstrMyCaptionBase As String = "", pintVideoStatus As Integer = 0
    Private pintPrevCategorySegment As Integer = 0

    Public pbolDeductionInitial As Boolean = False
    ''' <summary>
    ''' STATUS_MAX has no As clause, so as a field it is typed Object and holds a boxed 12.
    ''' </summary>
    Private pbolTextboxEventSkip As Boolean = False, STATUS_MAX = 12
    Private psngGeomFactor As Single = 1.0


    Private pintAliveCount As Integer = 0, pintAliveCount2 As Integer = 0, pintAliveCountOld As Integer = -1  'UDKT
    Public pbolQuit As Boolean = False
    Private pbolConnect As Boolean = False, pbolConnect2 As Boolean = False
    Private pbolSkating As Boolean = True, pintVideoReviewPos As Integer = 0
    Public pintSelElements As Integer = 1
    Private pint2ndStartNum As Integer = -1
    Public pstrDgUrKoType As String = "*", pstrWeAtType As String = "e"

    Private pstrDedSpecial As String = ""
    Public pbolDeductionVisible As Boolean = False
    Public pbolDownUnderVisible As Boolean = False

    ''' <summary>
    ''' The stopwatch is created stopped; it measures nothing until it is started.
    ''' </summary>
    Private pSw As Stopwatch = New Stopwatch
    Private psngVcRecordTimingGap As Single = -1, psngDoRecordTimingGap As Single = -1
    Public psngRecordTimingGap As Single = -1
    ''' <summary>
    ''' Each array has 26 elements, with indexes 0 through 25.
    ''' </summary>
    Public pstrPanelNameData(25) As String, pstrPanelNationData(25) As String


End Class
