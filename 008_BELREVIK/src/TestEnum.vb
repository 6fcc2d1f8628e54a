''' <summary>
''' TestLoad has two values and TestStatus four, each numbered from zero.
''' </summary>
Public Enum TestLoad
    High
    Low
End Enum

Public Enum TestStatus
    Skating
    Review
    Authorized
    Locked
End Enum
