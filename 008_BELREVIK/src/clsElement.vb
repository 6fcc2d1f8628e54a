''' <summary>
''' Holds plain string fields for an element in clsElement, and detects rapid repeated clicks on one
''' control in clsMultiClick. Each DoClick call records a timestamp in a MultiClickProperty that
''' holds the current target and the recent click times. A new target, an empty or full list, or a
''' pause longer than the window restarts the list.
''' </summary>
Public Class clsElement
    Public Property ID As Integer
    Public Property Element As String
    Public Property GOENotation As String
    Public Property LastGOENotation As String
    Public Property GOEValue As String
    Public Property Info As String
    Public Property SecondHalf As String
End Class

Public Class clsMultiClick
    Public Property Values As MultiClickProperty
    Public Property MillisecondsWithinClick As Integer
    Public Property MultiClickTimes As Integer

    Public Sub New()
        Me.Values = New MultiClickProperty
        Me.MillisecondsWithinClick = 600
        Me.MultiClickTimes = 3
    End Sub

    ''' <summary>
    ''' Returns True only on the click that completes the run. With the defaults, clicks on one
    ''' control at 0, 300 and 500 ms give False, False, True; bolDoubleClick records the time twice,
    ''' so that click counts as two.
    ''' </summary>
    Public Function DoClick(ByVal eCtrl As EMultiClickCtrl, Optional ByVal bolDoubleClick As Boolean = False) As Boolean
        Dim dthTimeNow As DateTime = Date.Now

        If (Me.Values.Target <> eCtrl) Then
            Me.Values = New MultiClickProperty With {.Target = eCtrl, .Times = New List(Of DateTime) From {dthTimeNow}}
            If (bolDoubleClick) Then Me.Values.Times.Add(dthTimeNow)

            Return False
        ElseIf (Me.Values.Times.Count >= Me.MultiClickTimes) Then
            Me.Values = New MultiClickProperty With {.Target = eCtrl, .Times = New List(Of DateTime) From {dthTimeNow}}
            If (bolDoubleClick) Then Me.Values.Times.Add(dthTimeNow)

            Return False
        ElseIf (Me.Values.Times.Count = 0) Then
            Me.Values = New MultiClickProperty With {.Target = eCtrl, .Times = New List(Of DateTime) From {dthTimeNow}}
            If (bolDoubleClick) Then Me.Values.Times.Add(dthTimeNow)

            Return False
        ElseIf ((dthTimeNow - Me.Values.Times.Last).TotalMilliseconds > Me.MillisecondsWithinClick) Then
            Me.Values = New MultiClickProperty With {.Target = eCtrl, .Times = New List(Of DateTime) From {dthTimeNow}}
            If (bolDoubleClick) Then Me.Values.Times.Add(dthTimeNow)

            Return False
        Else
            ' Keeps only the earlier clicks that fall within the window before now, so clicks at
            ' 0, 400 and 800 ms leave two times and return False.
            Me.Values.Times = (From x In Me.Values.Times Where (dthTimeNow - x).TotalMilliseconds <= Me.MillisecondsWithinClick).ToList
            Me.Values.Times.Add(dthTimeNow)
            If (bolDoubleClick) Then Me.Values.Times.Add(dthTimeNow)
            If (Me.Values.Times.Count >= Me.MultiClickTimes) Then
                ' An empty property object is stored, so the next click begins a new sequence.
                Me.Values = New MultiClickProperty

                Return True
            Else
                Return False
            End If
        End If
    End Function
End Class

Public Class MultiClickProperty
    Public Property Target As EMultiClickCtrl
    Public Property Times As New List(Of DateTime)

End Class
