''' <summary>
''' Carries a single ProgramComponent as the one changed item being passed on.
''' </summary>
Public Class AutoTesterPcArgs

    Public Property ProgramComponent As ProgramComponent ' 変更されたプログラムコンポーネント
End Class
