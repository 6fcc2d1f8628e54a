''' <summary>
''' Seven log kinds, implicitly numbered 0 (Debug) through 6 (Video).
''' </summary>
Public Enum LogType
    Debug
    Application
    Socket
    Operation
    Warning
    Fatal
    Video
End Enum
