''' <summary>
''' Three named values, implicitly numbered 0, 1 and 2 in declaration order.
''' </summary>
Public Enum EMultiClickCtrl
    lblTime
    lblJudge
    frmLoad
End Enum
