' Declares, as fields of one partial piece of a Windows Forms form class, the controls the form
' uses: buttons in groups of up to six, each group listed next to a panel field, plus labels. It
' also declares one public array of labels and five private arrays of panels. The WithEvents
' fields let any method in the class that names them in a Handles clause receive their events. The
' arrays start as Nothing until something assigns them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMainPairs
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one detaches Handles-clause
    ''' handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents btn3ATw4 As Button
    Friend WithEvents btn3ATw3 As Button
    Friend WithEvents btn3ATw2 As Button
    Friend WithEvents btn3ATw1 As Button
    Friend WithEvents btn3ATw As Button
    ''' <summary>
    ''' The order of these declarations does not decide which panel holds which button. Containment
    ''' is set only when a control is added to a panel's Controls collection.
    ''' </summary>
    Friend WithEvents pnlTw5 As Panel
    Friend WithEvents btn2ATwB As Button
    Friend WithEvents btn2ATw4 As Button
    Friend WithEvents btn2ATw3 As Button
    Friend WithEvents btn2ATw2 As Button
    Friend WithEvents btn2ATw1 As Button
    Friend WithEvents btn2ATw As Button
    Friend WithEvents pnlTw4 As Panel
    Friend WithEvents btn1ATwB As Button
    Friend WithEvents btn1ATw4 As Button
    Friend WithEvents btn1ATw3 As Button
    Friend WithEvents btn1ATw2 As Button
    Friend WithEvents btn1ATw1 As Button
    Friend WithEvents btn1ATw As Button
    Friend WithEvents pnlTw3 As Panel
    Friend WithEvents btn4TwB As Button
    Friend WithEvents btn4Tw4 As Button
    Friend WithEvents btn4Tw3 As Button
    Friend WithEvents btn4Tw2 As Button
    Friend WithEvents btn4Tw1 As Button
    Friend WithEvents btn4Tw As Button
    Friend WithEvents pnlTw2 As Panel
    Friend WithEvents btn3TwB As Button
    Friend WithEvents btn3Tw4 As Button
    Friend WithEvents btn3Tw3 As Button
    Friend WithEvents btn3Tw2 As Button
    Friend WithEvents btn3Tw1 As Button
    Friend WithEvents btn3Tw As Button
    Friend WithEvents pnlTw1 As Panel
    Friend WithEvents btn2TwB As Button
    Friend WithEvents btn2Tw4 As Button
    Friend WithEvents btn2Tw3 As Button
    Friend WithEvents btn2Tw2 As Button
    Friend WithEvents btn2Tw1 As Button
    Friend WithEvents btn2Tw As Button
    Friend WithEvents pnlTw0 As Panel
    Friend WithEvents btn1TwB As Button
    Friend WithEvents btn1Tw4 As Button
    Friend WithEvents btn1Tw3 As Button
    Friend WithEvents btn1Tw2 As Button
    Friend WithEvents btn1Tw1 As Button
    Friend WithEvents btn1Tw As Button
    Friend WithEvents lbSpin As Label
    Friend WithEvents pnlPSpCo As Panel
    Friend WithEvents btnPCoSpB As Button
    Friend WithEvents btnPCoSp4 As Button
    Friend WithEvents btnPCoSp3 As Button
    Friend WithEvents btnPCoSp2 As Button
    Friend WithEvents btnPCoSp1 As Button
    Friend WithEvents btnPCoSp As Button
    Friend WithEvents pnlPSp As Panel
    Friend WithEvents btnPSpB As Button
    Friend WithEvents btnPSp4 As Button
    Friend WithEvents btnPSp3 As Button
    Friend WithEvents btnPSp2 As Button
    Friend WithEvents btnPSp1 As Button
    Friend WithEvents btnPSp As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents btnATw As Button
    Friend WithEvents btnTw As Button
    Friend WithEvents pnlJpEu As Panel
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents btnJmp1Eu As Button
    Friend WithEvents btnJmpEu As Button
    Friend WithEvents btnSpn As Button
    Friend WithEvents btnFlyingSpin As Button

    ''' <summary>
    ''' Unlike the Friend fields, this array is Public, so code outside the assembly can reach it.
    ''' It has no size, so it is Nothing until an array is assigned, and reading an element or
    ''' Length first throws NullReferenceException.
    ''' </summary>
    Public lblCriterias() As Label
    ''' <summary>
    ''' Dim at class level makes this array Private. Like the four panel arrays after it, it is
    ''' Nothing until assigned.
    ''' </summary>
    Dim ppnlJp() As Panel
    Dim ppnlSt() As Panel
    Dim ppnlSp() As Panel
    Dim ppnlLi() As Panel
    Dim ppnlTw() As Panel

End Class
