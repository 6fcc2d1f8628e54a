' Keeps the form's state flags, counters, stopwatches and panel name and nation arrays, and
' disposes the component container along with the form; the VIDEO symbol picks the interop or .NET
' video grabber namespace.
Imports System.Media
Imports GrapeCity.Win.PlusPak
#If VIDEO = 1 Then 'OCX
Imports Interop.VideoGrabberNET
#Else '.NET
Imports VideoGrabberNET
#End If

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

#Region "Data members"
    Private pbolKeyUp As Boolean = False
    Private pbolNetworkExist As Boolean = True
    Private pbol2ndHalfBonus As Boolean = False
    Private pbolChangeSubToMain As Boolean = False
    Private pintAliveCount As Integer = 0
    Private pintAliveCount2 As Integer = 0
    Private pbolRecordingComplete As Boolean = False
    Private pbolPlayerOpened As Boolean = False
    Private pbolRecordingPaused As Boolean = False
    Private pbolForceStopByReset As Boolean = False
    ''' <summary>
    ''' A bound of 40 gives 41 slots, indexes 0 to 40, each Nothing until assigned.
    ''' </summary>
    Private pstrCutTime(40) As String
    Private pintLineOld As Integer = 0
    Private pintDoIndicatePos As Integer = 0
    Private pbolZoom As Boolean = False
    Private pdblZoom As Double = 1
    Private pintPrevSelectedElementPos As Integer = 0
    Private plngPerformGap As Long = 0

    ''' <summary>
    ''' Both stopwatches are created with the form and stay stopped at zero until started.
    ''' </summary>
    Private pSw As New Stopwatch()
    Private pSw1 As New Stopwatch()

    ''' <summary>
    ''' Public, so code outside the form can reach them; a bound of 25 gives 26 slots, 0 to 25.
    ''' </summary>
    Public pstrPanelNameData(25) As String
    Public pstrPanelNationData(25) As String
    Private pstrTrimKind As String = ""
    Private pintVideoRecRetryCt As Integer = 0
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Only an explicit Dispose call passes True, so a finalizer never touches the managed
            ' components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes the base form dispose itself even when disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
