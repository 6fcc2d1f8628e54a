' Declares the designer-side half of a Windows Forms form: panels and the buttons inside them as
' Friend WithEvents fields, followed by form-level state. WithEvents lets any method of this class
' subscribe to a control's events with a Handles clause, and Friend lets other code in the same
' assembly reach the controls directly.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMainDance
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Reassigning any WithEvents field moves its Handles subscriptions from the old control to the
    ''' new one.
    ''' </summary>
    Friend WithEvents pnlCh0 As Panel
    Friend WithEvents btnChLi1 As Button
    Friend WithEvents btnChLi As Button
    Friend WithEvents btnLift_RotaB As Button
    Friend WithEvents btnLift_CurvB As Button
    Friend WithEvents pnlOFStL As Panel
    Friend WithEvents btnOFStLB As Button
    Friend WithEvents btnOFStL4 As Button
    Friend WithEvents btnOFStL3 As Button
    Friend WithEvents btnOFStL2 As Button
    Friend WithEvents btnOFStL1 As Button
    Friend WithEvents btnOFStL As Button
    Friend WithEvents pnlOFStM As Panel
    Friend WithEvents btnOFStMB As Button
    Friend WithEvents btnOFStM4 As Button
    Friend WithEvents btnOFStM3 As Button
    Friend WithEvents btnOFStM2 As Button
    Friend WithEvents btnOFStM1 As Button
    Friend WithEvents btnOFStM As Button
    Friend WithEvents pnlCh4 As Panel
    Friend WithEvents btnChSt1 As Button
    Friend WithEvents btnChSt As Button
    Friend WithEvents pnlCh3 As Panel
    Friend WithEvents btnChSli1 As Button
    Friend WithEvents btnChSli As Button
    Friend WithEvents pnlCh2 As Panel
    Friend WithEvents btnChTw1 As Button
    Friend WithEvents btnChTw As Button
    Friend WithEvents btnPDE1_B As Button
    Friend WithEvents Panel19 As Panel
    Friend WithEvents btnKP4_Y As Button
    Friend WithEvents btnKP4_T As Button
    Friend WithEvents btnKP4_N As Button
    Friend WithEvents btnKP4 As Button
    Friend WithEvents btnS_in_St As Button
    Friend WithEvents Panel22 As Panel
    Friend WithEvents btnSpinExEl As Button
    Friend WithEvents btnSpin_ExEl As Button
    Friend WithEvents Panel18 As Panel
    Friend WithEvents btnLiftExEl As Button
    Friend WithEvents btnLift_ExEl As Button
    Friend WithEvents btnLift As Button
    Friend WithEvents pnlSp2 As Panel
    Friend WithEvents pnlSt4 As Panel
    Friend WithEvents btnS_in_Tw As Button
    Friend WithEvents btnS_in_Pt As Button

    '初期値定義
    Dim pstrLiftPlus As String
    ''' <summary>
    ''' Dim at class level makes this field Private, like the fields below it.
    ''' </summary>
    Dim _tabPageManager As TabPageManager
    ''' <summary>
    ''' These panel arrays are declared without a size, so each is Nothing until an array is
    ''' assigned; indexing one before that throws a NullReferenceException.
    ''' </summary>
    Dim ppnlSp() As Panel
    Dim ppnlTw() As Panel
    Dim ppnlLi() As Panel
    Dim ppnlSt() As Panel
    Dim ppnlPd() As Panel
    Dim ppnlCh() As Panel

End Class
