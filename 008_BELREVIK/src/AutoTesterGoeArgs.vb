''' <summary>
''' Carries a single Element as the one changed item being passed on.
''' </summary>
Public Class AutoTesterGoeArgs

    Public Property Element As Element ' 変更されたエレメント
End Class
