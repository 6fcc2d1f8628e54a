''' <summary>
''' Turns three flags into a banner message and colour, with Locked taking precedence over
''' Authorized. Sent is stored, but neither property reads it.
''' </summary>
Public Class clsMessage
    Const C_MESSAGE_AUTHORIZED As String = "Elements are authorized."
    Const C_MESSAGE_LOCKED As String = "Your screen is locked. Calculation is done."

    ''' <summary>
    ''' Starting with every flag False gives an empty Message and a Black FlashColor.
    ''' </summary>
    Public Sub New()
        Me.Authorized = False
        Me.Sent = False
        Me.Locked = False
    End Sub

    Public ReadOnly Property Message As String
        Get
            Dim text As String = ""
            If (Me.Locked) Then
                text = C_MESSAGE_LOCKED
            ElseIf (Me.Authorized) Then
                text = C_MESSAGE_AUTHORIZED
            End If

            Return text
        End Get
    End Property

    ''' <summary>
    ''' Colours follow the same precedence as Message: Red when locked, Blue when only authorized,
    ''' Black otherwise.
    ''' </summary>
    Public ReadOnly Property FlashColor As System.Drawing.Color
        Get
            Dim color As System.Drawing.Color
            If (Me.Locked) Then
                color = System.Drawing.Color.Red
            ElseIf (Me.Authorized) Then
                color = System.Drawing.Color.Blue
            Else
                color = System.Drawing.Color.Black
            End If
            Return color
        End Get
    End Property

    Public Property Authorized As Boolean ' 承認済みであればTrue
    Public Property Sent As Boolean       ' 送信済であればTrue
    Public Property Locked As Boolean     ' ロック状態であればTrue(AN3Rで使用)
End Class
