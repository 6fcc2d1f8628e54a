''' <summary>
''' Carries one log entry: its type, message and optional identification code. LogTime is stamped
''' with local Date.Now when the entry is created, which is when it is queued, not when the
''' background writer later puts it in a file.
''' </summary>
Public Class LogArgs
    Public Property LogType As LogType

    Public Property Message As String

    Public Property IdentificationCode As String

    Public Property LogTime As Date

    Public Sub New(logType As LogType, message As String, Optional identificationCode As String = "")
        Me.LogType = logType
        Me.Message = message
        Me.IdentificationCode = identificationCode
        Me.LogTime = Date.Now
    End Sub
End Class
