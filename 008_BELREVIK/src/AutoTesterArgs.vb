''' <summary>
''' Bundles a test run's progress: its status, the element and program-component lists, the
''' positions currently being read, a zero-based changed-element index and the sent flag.
''' </summary>
Public Class AutoTesterArgs

    Public Property Status As TestStatus                ' 取得ステータス
    Public Property Elements As List(Of Element)        ' エレメント情報
    Public Property CurrentElemNum As Integer           ' 現在取得中の要素番号
    Public Property ChangedElemNum As Integer           ' 変更のあった要素番号(0始まり)
    Public Property ProgramComponents As List(Of ProgramComponent)
    Public Property CurrentPcNum As Integer             ' 現在取得中のプログラムコンポーネント番号
    Public Property IsSent As Boolean                   ' 送信状況フラグ(True/False:送信済み/未送信)
End Class
