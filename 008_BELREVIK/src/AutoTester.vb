' Runs a timer-driven state machine that fills in random GOE values for entered elements and
' random program component scores. Everything is held in one shared AutoTesterArgs, and each value
' is announced through GoeValued or PcValued. Callers feed in entries and status changes through
' the public Set, Cancel and Remand methods. On each tick the code reads Status and _Counter and
' decides whether to start a background fill or re-change task or to call Send. Each status phase
' has its own CancellationTokenSource, so a status change abandons tasks not yet begun, and
' _IsProcessing keeps most paths from starting a second task while one runs.
Imports System.Threading

Public Class AutoTester
    Implements IDisposable

    ''' <summary>
    ''' Setting IsActived is what starts and stops the timer; the public methods still update the
    ''' args when it is False but return before any draw or task.
    ''' </summary>
    Private _IsActived As Boolean = False
    Public Property IsActived As Boolean
        Get
            Return _IsActived
        End Get
        Set(value As Boolean)
            ' Both branches zero _Counter, so a fresh activation counts from the first tick and
            ' the chances derived from _Counter start at their tick 1 values.
            If value = True Then
                If _TimOperation IsNot Nothing Then
                    _Counter = 0
                    _TimOperation.Start()
                End If
            Else
                If _TimOperation IsNot Nothing Then
                    _TimOperation.Stop()
                    _Counter = 0
                End If
            End If
            _IsActived = value
        End Set
    End Property

    ''' <summary>
    ''' Send marks the args as sent and raises SendChanged only when this is True; otherwise it
    ''' resets _Counter and raises CheckSendStatus, so the tick logic tries again later.
    ''' </summary>
    Private _CanSend As Boolean = False
    Public Property CanSend As Boolean
        Get
            Return _CanSend
        End Get
        Set(value As Boolean)
            _CanSend = value
        End Set
    End Property
    ' モードの設定確率(暫定)
    Private _TimerInterval As Integer = 3000
    ''' <summary>
    ''' Only the constructor and ChangeLoad copy this value into the timer, so setting it here alone
    ''' leaves the running interval unchanged.
    ''' </summary>
    Public Property TimerInterval As Integer
        Get
            Return _TimerInterval
        End Get
        Set(value As Integer)
            _TimerInterval = value
        End Set
    End Property

    ' 各要素を設定する確率(暫定)
    Private _ProbabilitySetElementSkating As Integer = 5        ' SKATINGモードの要素設定確率
    ''' <summary>
    ''' Like the other probability properties, this is a percentage handed to GetRandomBoolean,
    ''' where 0 or less never fires and 100 or more always fires.
    ''' </summary>
    Public Property ProbabilitySetElementSkating As Integer
        Get
            Return _ProbabilitySetElementSkating
        End Get
        Set(value As Integer)
            _ProbabilitySetElementSkating = value
        End Set
    End Property
    Private _ProbabilitySetElementReview As Integer = 20        ' REVIEWモードの要素設定確率
    Public Property ProbabilitySetElementReview As Integer
        Get
            Return _ProbabilitySetElementReview
        End Get
        Set(value As Integer)
            _ProbabilitySetElementReview = value
        End Set
    End Property
    ' 各モードから移行する確率(暫定)
    Private _ProbabilitySetNextSkating As Integer = 65          ' "次"を設定する確率
    Public Property ProbabilitySetNextSkating As Integer
        Get
            Return _ProbabilitySetNextSkating
        End Get
        Set(value As Integer)
            _ProbabilitySetNextSkating = value
        End Set
    End Property
    Private _ProbabilitySetStop As Integer = 80                 ' Reviewモード移行時に各ステータス要素が確定する確率
    Public Property ProbabilitySetStop As Integer
        Get
            Return _ProbabilitySetStop
        End Get
        Set(value As Integer)
            _ProbabilitySetStop = value
        End Set
    End Property
    Private _ProbabilitySetAuthorized As Integer = 80           ' Authorized処理を開始する確率
    Public Property ProbabilitySetAuthorized As Integer
        Get
            Return _ProbabilitySetAuthorized
        End Get
        Set(value As Integer)
            _ProbabilitySetAuthorized = value
        End Set
    End Property
    ' タイマー内処理時の各処理を実行する確率(暫定)
    Private _ProbabilityTimerSkating As Integer = 5             ' SKATINGモードのタイマー処理確率
    Public Property ProbabilityTimerSkating As Integer
        Get
            Return _ProbabilityTimerSkating
        End Get
        Set(value As Integer)
            _ProbabilityTimerSkating = value
        End Set
    End Property
    Private _ProbabilityTimerReview As Integer = 80             ' REVIEWモードのタイマー処理確率
    Public Property ProbabilityTimerReview As Integer
        Get
            Return _ProbabilityTimerReview
        End Get
        Set(value As Integer)
            _ProbabilityTimerReview = value
        End Set
    End Property

    ''; Public events
    Public Event GoeValued(arg As AutoTesterGoeArgs)
    ''' <summary>
    ''' Raised after a component's fields are already in the shared args and after that value's
    ''' delay; the argument holds the newly drawn ProgramComponent.
    ''' </summary>
    Public Event PcValued(arg As AutoTesterPcArgs)
    ''' <summary>
    ''' Raised by Send only when CanSend is True, after IsSent has been set, with the live shared
    ''' args as argument.
    ''' </summary>
    Public Event SendChanged(arg As AutoTesterArgs)
    ''' <summary>
    ''' Raised at the start of every active tick and again by Send when CanSend is False, with the
    ''' live args, before the tick reads Status.
    ''' </summary>
    Public Event CheckSendStatus(arg As AutoTesterArgs)
    ''' <summary>
    ''' Highest integer part GetRandomPC can draw; with it the largest component Value is 1000, from
    ''' "10" followed by "00".
    ''' </summary>
    Const MAX_QUE As Integer = 10           '; 処理関数内に記述するのは冗長な気がする

    ''' <summary>
    ''' In both lists the item at index i has Number i + 1, and every lookup relies on that through
    ''' Item(Number - 1). An element with Element set and a GOE of -99, or a component with Value 0,
    ''' counts as not yet valued. The five components are numbered 1 to 5.
    ''' </summary>
    Private _AutoTesterArgs As AutoTesterArgs = New AutoTesterArgs() With {.Status = TestStatus.Skating,
                                                                            .Elements = New List(Of Element),
                                                                            .ProgramComponents = New List(Of ProgramComponent) _
                                                                            From {New ProgramComponent With {.Number = 1},
                                                                                New ProgramComponent With {.Number = 2},
                                                                                New ProgramComponent With {.Number = 3},
                                                                                New ProgramComponent With {.Number = 4},
                                                                                New ProgramComponent With {.Number = 5}},
                                                                            .IsSent = False}
    ''' <summary>
    ''' True while an async proc awaits its task; it is set before the first Await, so a caller that
    ''' starts one proc already sees True on its next line.
    ''' </summary>
    Private _IsProcessing As Boolean = False
    ''' <summary>
    ''' Elapsed runs OnOperationTimer on a thread-pool thread, so ticks, background tasks and the
    ''' public methods read and write _AutoTesterArgs and _Counter from different threads.
    ''' </summary>
    Private _TimOperation As System.Timers.Timer = New System.Timers.Timer()

    Private disposedValue As Boolean

    ''' <summary>
    ''' Wires the tick handler and applies the default 3000 ms interval without starting the timer;
    ''' that happens when IsActived becomes True. The token sources are created here because their
    ''' declarations have no initializers.
    ''' </summary>
    Public Sub New()
        AddHandler _TimOperation.Elapsed, AddressOf OnOperationTimer
        _TimOperation.Interval = TimerInterval
        _CancelTokenSkatingProc = New CancellationTokenSource
        _CancelTokenReviewProc = New CancellationTokenSource
        _CancelTokenAuthorizedProc = New CancellationTokenSource
    End Sub

    ''; Timer event
    Private Sub OnOperationTimer(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs)
        ' A tick can arrive after IsActived is cleared, and ChangeLoad starts the timer regardless
        ' of IsActived; this check stops it again on that tick.
        If IsActived = False Then
            _TimOperation.Stop()
            _Counter = 0
            Return
        End If
        ' Counts ticks since the last status change; the status setters zero it, so the first tick
        ' in a new status sees 1.
        _Counter += 1  '; カウンタ処理
        '; 送信チェック処理
        RaiseEvent CheckSendStatus(_AutoTesterArgs)

        '; モード判定処理
        Select Case _AutoTesterArgs.Status
            ' Locked gives the fills four ticks, with _Counter at 1 to 4. On the fifth tick, or
            ' later if Send reset the counter, the else branch grades everything at once.
            Case TestStatus.Locked
                If _AutoTesterArgs.IsSent = False Then
                    If _Counter < 5 Then
                        '; Elements,GOEs,PCSが全て入力されていればSendへ進める
                        If CheckUnvalued() = True Then
                            ' Unlike the Review and Authorized branches, these starts do not check
                            ' _IsProcessing, so both fills can begin on the same tick.
                            If _AutoTesterArgs.ProgramComponents.Where(Function(x) x.Value = 0).Count >= 1 Then
                                AsyncUnvaluedPcsProc(_AutoTesterArgs, _CancelTokenAuthorizedProc.Token, 100, 1000)
                            End If
                            If _AutoTesterArgs.Elements.Where(Function(x) Not String.IsNullOrWhiteSpace(x.Element) And x.GOE = -99).Count >= 1 Then
                                AsyncUnvaluedGoesProc(_AutoTesterArgs, _CancelTokenAuthorizedProc.Token, 100, 1000)
                            End If
                        End If
                        ' CheckUnvalued is read again because the fills above write values
                        ' asynchronously. Once all values are present, the 75 percent draw is
                        ' CInt(100 / 75) = 1, a one-in-one draw, so Send is called on that tick.
                        If CheckUnvalued() = False Then
                            If GetRandomBoolean(75) = True Then
                                _CancelTokenAuthorizedProc.Cancel()
                                Send()
                            End If
                        End If
                    Else
                        ' Cancelling first keeps queued authorized tasks from starting; ForceSend
                        ' then writes every remaining GOE and component itself, on this thread.
                        _CancelTokenAuthorizedProc.Cancel()
                        ForceSend()
                    End If
                End If

            Case TestStatus.Skating
                '; GOE処理
                If GetRandomBoolean(ProbabilityTimerSkating) Then
                    ' No delay bounds are passed, so GetRandomNum gets an empty array and returns
                    ' 0, and the task does not wait. With the default 5 this re-grades a random
                    ' element on about one tick in 20.
                    AsyncRandomChangedGoeProc(_AutoTesterArgs, _CancelTokenSkatingProc.Token)
                End If
            Case TestStatus.Review
                '; Control移行後の動作
                Dim nTmp As Integer = _Counter
                ' Math.Log with base Math.Exp(1) is the natural log, giving round(10·ln(3n²)) for
                ' tick n. For example, n = 1 gives 11, n = 5 gives 43 and n = 10 gives 57, and the
                ' cap of 90 is reached at n = 51.
                Dim nNum As Double = Math.Round(Math.Log(nTmp * nTmp * 3, Math.Exp(1)) * 10)
                Dim nProbability As Integer = If(nNum >= 90, 90, nNum)
                Dim nTmp2 As Integer = nTmp + 7
                ' round(10·ln((n + 7)² / 3)) − 30 grows slowly: n = 1 gives 1, n = 10 gives 16 and
                ' n = 30 gives 31. Its lowest value is 1, so the send chance never drops to zero.
                Dim nSent As Double = Math.Round(Math.Log(nTmp2 * nTmp2 / 3, Math.Exp(1)) * 10) - 30
                Dim nSentProbability As Integer = If(nSent >= 80, 80, nSent)
                ' Once all values are present, Send is tried with a chance that rises over time in
                ' Review; the Return after it skips the re-change step on that tick.
                If _AutoTesterArgs.IsSent = False Then
                    If CheckUnvalued() = False Then
                        '; Elements,GOEs,PCSが全て入力されていればSendへ進める
                        If GetRandomBoolean(nSentProbability) = True Then
                            Send()
                            Return
                        End If
                    Else
                        ' Each fill needs its own draw and an idle _IsProcessing. A started PC
                        ' fill sets _IsProcessing at once, so on that tick the GOE fill below is
                        ' normally skipped.
                        If _IsProcessing = False AndAlso GetRandomBoolean(ProbabilityTimerReview) Then
                            If _AutoTesterArgs.ProgramComponents.Where(Function(x) x.Value = 0).Count >= 1 Then
                                '; PCSは独立処理
                                AsyncUnvaluedPcsProc(_AutoTesterArgs, _CancelTokenReviewProc.Token, 500, 3000)
                            End If
                        End If
                        If _IsProcessing = False AndAlso GetRandomBoolean(ProbabilityTimerReview) Then
                            If _AutoTesterArgs.Elements.Where(Function(x) Not String.IsNullOrWhiteSpace(x.Element) And x.GOE = -99).Count >= 1 Then
                                '; GOEは独立処理
                                AsyncUnvaluedGoesProc(_AutoTesterArgs, _CancelTokenReviewProc.Token, 500, 3000)
                            End If
                        End If
                    End If
                End If
                '; 要素・要素関連再設定/PCS再設定
                If _IsProcessing = False Then
                    ' A False draw triggers a re-change, so re-changes fade as ticks pass. Tick 1
                    ' uses 11 and CInt(100 / 11) = 9, so 8 ticks in 9 re-change; at tick 5 (43) it
                    ' is one in 2; from tick 17 (68) the draw is 1 in 1 and no re-change happens.
                    If GetRandomBoolean(nProbability) = False Then
                        If GetRandomBoolean() Then
                            '; 要素関連再設定
                            AsyncRandomChangedGoeProc(_AutoTesterArgs, _CancelTokenReviewProc.Token, 500, 3000)
                        Else
                            '; PCS再設定
                            AsyncRandomChangedPcProc(_AutoTesterArgs, _CancelTokenReviewProc.Token, 500, 3000)
                        End If
                    End If
                End If

            Case TestStatus.Authorized
                '; 送信後　Sendからの送信要求が来るまで継続
                Dim nTmp As Integer = _Counter
                ' Same shape as Review but with 20n². Tick 1 gives 30, tick 2 gives 44 and tick 7
                ' gives 69, with a cap of 95; the n = 0 guard avoids Log(0).
                Dim nNum As Double = If(nTmp = 0, 0, Math.Round(Math.Log(nTmp * nTmp * 20, Math.Exp(1)) * 10))
                ' Because re-changes below follow a False draw, they happen on 2 ticks in 3 at
                ' tick 1 and on half of ticks 2 to 6. From tick 7, CInt(100 / 69) = 1, so they
                ' stop.
                Dim nProbability As Integer = If(nNum >= 95, 95, nNum)
                If _AutoTesterArgs.IsSent = False Then
                    '; Authorized移行からSend要求まで継続処理
                    If CheckUnvalued() = False Then
                        '; Elements,GOEs,PCSが全て入力されていればSendへ進める
                        If GetRandomBoolean(80) = True Then
                            Send()
                            Return
                        End If
                    Else
                        '; 要素・要素関連再設定/PCS再設定
                        If _IsProcessing = False Then
                            ' The PC and GOE fills are gated separately on _IsProcessing, with the
                            ' PC fill tried first, so normally at most one of them starts per
                            ' tick.
                            If _AutoTesterArgs.ProgramComponents.Where(Function(x) x.Value = 0).Count >= 1 Then
                                '; PCSは独立処理
                                If GetRandomBoolean(80) = True Then
                                    AsyncUnvaluedPcsProc(_AutoTesterArgs, _CancelTokenAuthorizedProc.Token, 100, 1500)
                                End If
                            End If
                        End If
                        If _IsProcessing = False Then
                            If _AutoTesterArgs.Elements.Where(Function(x) Not String.IsNullOrWhiteSpace(x.Element) And x.GOE = -99).Count >= 1 Then
                                '; GOEは独立処理
                                If GetRandomBoolean(80) = True Then
                                    AsyncUnvaluedGoesProc(_AutoTesterArgs, _CancelTokenAuthorizedProc.Token, 100, 1500)
                                End If
                            End If
                        End If
                    End If
                    ' Runs after the fill attempts whether or not values were complete; if a fill
                    ' started on this tick, _IsProcessing is already True and this step is
                    ' skipped.
                    If _IsProcessing = False Then
                        If GetRandomBoolean(nProbability) = False Then
                            If GetRandomBoolean() Then
                                '; 要素関連再設定
                                AsyncRandomChangedGoeProc(_AutoTesterArgs, _CancelTokenAuthorizedProc.Token, 500, 3000)
                            Else
                                '; PCS再設定
                                AsyncRandomChangedPcProc(_AutoTesterArgs, _CancelTokenAuthorizedProc.Token, 500, 3000)
                            End If
                        End If
                    End If
                Else
                    '; Send()済み確率で現段階のままにする処理
                    If _IsProcessing = False Then
                        ' A re-change started after a send calls CancelSent from its task. That
                        ' clears IsSent, so later ticks take the not-sent branch and send again.
                        If GetRandomBoolean(nProbability) = False Then
                            If GetRandomBoolean() Then
                                '; 要素関連再設定
                                AsyncRandomChangedGoeProc(_AutoTesterArgs, _CancelTokenAuthorizedProc.Token, 500, 3000)
                            Else
                                '; PCS再設定
                                AsyncRandomChangedPcProc(_AutoTesterArgs, _CancelTokenAuthorizedProc.Token, 500, 3000)
                            End If
                        End If
                    End If
                End If
                Return
            Case Else
        End Select

    End Sub

    ''; Public tasksメソッド群
    Public Sub SetElement(intElemNum As Integer, strElem As String)
        ' ChangedElemNum is recorded before the early return, so it names this element even when
        ' the text is unchanged. intElemNum is 1-based and must be at least 1.
        _AutoTesterArgs.ChangedElemNum = intElemNum
        If _AutoTesterArgs.Elements.Count >= intElemNum Then
            ' New text on an existing element clears IsConfirmed, so SetNext must confirm it
            ' again; its GOE is left as it was.
            If strElem <> _AutoTesterArgs.Elements.Item(intElemNum - 1).Element Then
                With _AutoTesterArgs.Elements.Item(intElemNum - 1)
                    .Element = strElem
                    .IsConfirmed = False
                End With
            Else
                Return
            End If
        Else
            ' Grows the list up to intElemNum, numbering each new Element so that index i holds
            ' Number i + 1. For example, with 2 elements and intElemNum 5, elements 3, 4 and 5 are
            ' added and only element 5 gets text.
            For nCnt As Integer = _AutoTesterArgs.Elements.Count + 1 To intElemNum
                _AutoTesterArgs.Elements.Add(New Element() With {.Number = nCnt})
            Next
            _AutoTesterArgs.Elements.Item(intElemNum - 1).Element = strElem
        End If

        ' Only new or changed text reaches the draws below, because unchanged text returned early.
        If IsActived = False Then Return
        Select Case _AutoTesterArgs.Status
            Case TestStatus.Skating
                ' With the default 5, a Skating entry is graded about one time in 20; with
                ' ChangeLoad High (90), CInt(100 / 90) = 1 and every entry is graded.
                If GetRandomBoolean(ProbabilitySetElementSkating) Then
                    '; Skating時処理
                    AsyncChengedElemProc(_AutoTesterArgs, _CancelTokenSkatingProc.Token, 1000, 5000)
                End If
            Case TestStatus.Review
                ' In Review a changed entry is graded only when no other task is running.
                If _IsProcessing = False AndAlso GetRandomBoolean(ProbabilitySetElementReview) Then
                    '; Ready時処理
                    AsyncChengedElemProc(_AutoTesterArgs, _CancelTokenReviewProc.Token, 500, 3000)
                End If
            Case TestStatus.Authorized

            Case TestStatus.Locked

            Case Else

        End Select
    End Sub

    Public Sub InsertElement(intElemNum As Integer)
        ' Only positions within the current list are handled, and 1 inserts at the front. The loop
        ' renumbers from the inserted slot to the end, which also gives the blank Element its
        ' Number.
        If _AutoTesterArgs.Elements.Count >= intElemNum Then
            _AutoTesterArgs.Elements.Insert(intElemNum - 1, New Element())
            For nCnt As Integer = intElemNum To _AutoTesterArgs.Elements.Count
                _AutoTesterArgs.Elements.Item(nCnt - 1).Number = nCnt
            Next
            ' Inserting makes the list differ from what was sent, so IsSent is cleared.
            _AutoTesterArgs.IsSent = False
        End If

        If IsActived = False Then Return
    End Sub
    Public Sub DeleteElement(intElemNum As Integer)
        ' RemoveAt shifts later items down one index, and the loop renumbers them so Number still
        ' equals index + 1; IsSent is left unchanged here.
        If _AutoTesterArgs.Elements.Count >= intElemNum Then
            _AutoTesterArgs.Elements.RemoveAt(intElemNum - 1)
            For nCnt As Integer = intElemNum To _AutoTesterArgs.Elements.Count
                _AutoTesterArgs.Elements.Item(nCnt - 1).Number = nCnt
            Next
        End If

        If IsActived = False Then Return
    End Sub
    Public Sub SetNext(intElemNum As Integer)
        ' Every element with text is confirmed. CurrentElemNum ends as the Number of the last such
        ' element in list order, and AsyncNextProc grades that element.
        For Each SelectedElem As Element In _AutoTesterArgs.Elements
            With SelectedElem
                If String.IsNullOrWhiteSpace(.Element) = False Then
                    _AutoTesterArgs.Elements.Item(.Number - 1).IsConfirmed = True
                    _AutoTesterArgs.CurrentElemNum = .Number
                End If

            End With
        Next

        If IsActived = False Then Return
        Select Case _AutoTesterArgs.Status
            Case TestStatus.Skating
                '; Skating時処理
                If GetRandomBoolean(ProbabilitySetNextSkating) Then
                    ' With the default 65, CInt(100 / 65) = 2, so about half of the Next calls in
                    ' Skating start the grading task.
                    AsyncNextProc(_AutoTesterArgs, _CancelTokenSkatingProc.Token, 500, 3000)
                End If
            Case TestStatus.Review

            Case TestStatus.Authorized

            Case TestStatus.Locked

            Case Else

        End Select

    End Sub
    Public Sub SetStop()
        ' Status and counter change even while inactive, so ticks after a later activation follow
        ' Review.
        _AutoTesterArgs.Status = TestStatus.Review
        _Counter = 0

        If IsActived = False Then Return
        ' Skating tasks that have not begun are abandoned; this source is replaced only by Reset.
        _CancelTokenSkatingProc.Cancel()
        ' The PC fill goes first. If it starts, _IsProcessing turns True at once, the GOE fill is
        ' skipped for this call, and those gaps are left for later ticks.
        If GetRandomBoolean(ProbabilitySetStop) Then
            AsyncUnvaluedPcsProc(_AutoTesterArgs, _CancelTokenReviewProc.Token, 500, 3000)
        End If
        If _IsProcessing = False AndAlso GetRandomBoolean(ProbabilitySetStop) Then
            AsyncUnvaluedGoesProc(_AutoTesterArgs, _CancelTokenReviewProc.Token, 500, 3000)
        End If

    End Sub
    Public Sub SetAuthorized()
        _AutoTesterArgs.Status = TestStatus.Authorized
        _Counter = 0

        If IsActived = False Then Return
        ' Review tasks that have not begun are abandoned; CancelAuthorized later replaces this
        ' source.
        _CancelTokenReviewProc.Cancel()
        ' Locked ticks, SetLocked and CancelAuthorized cancel this source. A cancelled token would
        ' end every new Task.Run at once, so it is replaced before use.
        If _CancelTokenAuthorizedProc.IsCancellationRequested Then
            _CancelTokenAuthorizedProc.Dispose()
            _CancelTokenAuthorizedProc = New CancellationTokenSource
        End If
        ' Delays of 100 to 1499 ms per value make fills here faster than the 500 to 2999 ms used
        ' in Review.
        If _IsProcessing = False AndAlso GetRandomBoolean(ProbabilitySetAuthorized) Then
            AsyncUnvaluedPcsProc(_AutoTesterArgs, _CancelTokenAuthorizedProc.Token, 100, 1500)
        End If
        If _IsProcessing = False AndAlso GetRandomBoolean(ProbabilitySetAuthorized) Then
            AsyncUnvaluedGoesProc(_AutoTesterArgs, _CancelTokenAuthorizedProc.Token, 100, 1500)
        End If

    End Sub
    Public Sub SetLocked()
        ' With everything already sent, entering Locked only cancels authorized tasks. With gaps,
        ' it launches both fills with 100 to 999 ms delays.
        _AutoTesterArgs.Status = TestStatus.Locked
        _Counter = 0

        If IsActived = False Then Return
        If _AutoTesterArgs.IsSent Then
            _CancelTokenAuthorizedProc.Cancel()
            Return
        End If
        ' Both fills start together because this method does not read _IsProcessing between them.
        If CheckUnvalued() = True Then
            AsyncUnvaluedPcsProc(_AutoTesterArgs, _CancelTokenAuthorizedProc.Token, 100, 1000)
            AsyncUnvaluedGoesProc(_AutoTesterArgs, _CancelTokenAuthorizedProc.Token, 100, 1000)
        End If
    End Sub

    Public Sub CancelAuthorized()
        ' SetAuthorized cancelled the Review source, so a fresh one is made before Review tasks
        ' start again. The Authorized source is cancelled so its queued tasks do not begin after
        ' the return to Review.
        _CancelTokenReviewProc.Dispose()
        _CancelTokenReviewProc = New CancellationTokenSource
        _CancelTokenAuthorizedProc.Cancel()
        _AutoTesterArgs.Status = TestStatus.Review
        _Counter = 0
    End Sub

    Public Sub CancelLocked()
        ' Same renewal as in SetAuthorized, since leaving Locked returns to Authorized and the
        ' source may have been cancelled during Locked.
        If _CancelTokenAuthorizedProc.IsCancellationRequested Then
            _CancelTokenAuthorizedProc.Dispose()
            _CancelTokenAuthorizedProc = New CancellationTokenSource
        End If
        _AutoTesterArgs.Status = TestStatus.Authorized
        _Counter = 0
    End Sub
    Public Sub Reset()
        ' Each source is cancelled before it is disposed so queued tasks see cancellation, then
        ' replaced so every status can start tasks again.
        _CancelTokenSkatingProc.Cancel()
        _CancelTokenSkatingProc.Dispose()
        _CancelTokenSkatingProc = New CancellationTokenSource

        _CancelTokenReviewProc.Cancel()
        _CancelTokenReviewProc.Dispose()
        _CancelTokenReviewProc = New CancellationTokenSource

        _CancelTokenAuthorizedProc.Cancel()
        _CancelTokenAuthorizedProc.Dispose()
        _CancelTokenAuthorizedProc = New CancellationTokenSource

        ' The args object is replaced, not cleared, so a handler holding the old object sees no
        ' further updates. IsActived and the timer are left as they are.
        _AutoTesterArgs = New AutoTesterArgs() With {.Status = TestStatus.Skating,
                                                    .Elements = New List(Of Element),
                                                    .ProgramComponents = New List(Of ProgramComponent) _
                                                    From {New ProgramComponent With {.Number = 1},
                                                        New ProgramComponent With {.Number = 2},
                                                        New ProgramComponent With {.Number = 3},
                                                        New ProgramComponent With {.Number = 4},
                                                        New ProgramComponent With {.Number = 5}},
                                                    .IsSent = False}
        _Counter = 0
    End Sub

    Public Sub SetGOE(intElemNum As Integer, intGOE As Integer)

    End Sub
    ''; 設定を再反映、タイマー処理と要素関連再設定/PCS再設定
    Public Sub RemandSend(arg As AutoTesterArgs)
        ' IsSent is cleared on the args held before the swap; the incoming arg keeps its own
        ' IsSent, and ForceSend then fills any gaps and tries Send.
        _AutoTesterArgs.IsSent = False
        If IsActived Then
            _AutoTesterArgs = arg
            ForceSend()
        End If
    End Sub
    ''; 設定を再反映、タイマー処理
    Public Sub RemandStatus(arg As AutoTesterArgs)
        ' Swapping the args and zeroing the counter restarts the time-based chances for whatever
        ' Status the incoming arg carries; while inactive the call has no effect.
        If IsActived Then
            _AutoTesterArgs = arg
            _Counter = 0
        End If
    End Sub
    Public Sub ChangeLoad(eLoad As TestLoad)

        Select Case eLoad
            Case TestLoad.High
                ' High sets every probability to 90, which GetRandomBoolean turns into a
                ' one-in-one draw, and ticks once per second.
                TimerInterval = 1000
                ProbabilitySetElementSkating = 90
                ProbabilitySetElementReview = 90
                ProbabilitySetNextSkating = 90
                ProbabilitySetStop = 90
                ProbabilitySetAuthorized = 90
                ProbabilityTimerSkating = 90
                ProbabilityTimerReview = 90
            ' Any other load restores the values the fields start with.
            Case Else
                TimerInterval = 3000
                ProbabilitySetElementSkating = 5
                ProbabilitySetElementReview = 20
                ProbabilitySetNextSkating = 65
                ProbabilitySetStop = 80
                ProbabilitySetAuthorized = 80
                ProbabilityTimerSkating = 5
                ProbabilityTimerReview = 80
        End Select
        ' Stopping before setting Interval and starting again applies the new interval from now
        ' on.
        _TimOperation.Stop()
        _TimOperation.Interval = TimerInterval
        _TimOperation.Start()
    End Sub


    ''; Sendへ進める内部処理
    Private Sub Send()
        If IsActived = True Then
            ' Zeroing _Counter restarts the four-tick Locked wait before the next ForceSend and
            ' returns the Review and Authorized chances to their tick 1 values.
            If CanSend = False Then
                _Counter = 0
                RaiseEvent CheckSendStatus(_AutoTesterArgs)

            Else
                ' IsSent is set before the event, so a handler reading the args sees the sent
                ' state.
                _AutoTesterArgs.IsSent = True
                RaiseEvent SendChanged(_AutoTesterArgs)

            End If
        End If
    End Sub
    Private Sub ForceSend()
        If IsActived = False Then Return
        ' The loop changes only a property of each element, so enumerating the lazy Where query
        ' stays valid; each event carries the element taken from the query.
        For Each SelectedElem As Element In _AutoTesterArgs.Elements.Where(Function(x) Not String.IsNullOrWhiteSpace(x.Element) And x.GOE = -99)
            _AutoTesterArgs.Elements.Item(SelectedElem.Number - 1).GOE = GetRandomGOE()
            RaiseEvent GoeValued(New AutoTesterGoeArgs() With {.Element = SelectedElem})
        Next
        ' ToList is needed because the loop replaces whole list items, which would break
        ' enumeration of the live list. Each new object takes the old Number, so it lands at index
        ' Number − 1.
        For Each SelectedPc As ProgramComponent In _AutoTesterArgs.ProgramComponents.Where(Function(x) x.Value = 0).ToList
            Dim NewPc As ProgramComponent = GetRandomPC()
            NewPc.Number = SelectedPc.Number
            _AutoTesterArgs.ProgramComponents.Item(SelectedPc.Number - 1) = NewPc
            RaiseEvent PcValued(New AutoTesterPcArgs() With {.ProgramComponent = NewPc})
        Next
        ' Pauses the calling thread 100 ms before Send; when called from a tick, that is the timer
        ' thread.
        Thread.Sleep(100)
        Send()

    End Sub

    Private Sub CancelSent()
        ' Every task calls this after raising its event, so any value changed in the background
        ' makes the args unsent again.
        If IsActived = False Then Return
        If _AutoTesterArgs.IsSent = True Then
            _AutoTesterArgs.IsSent = False
        End If
    End Sub

    ''' <summary>
    ''' Returns True when an element with text still has GOE −99 or any component has Value 0. An
    ''' empty element list with all five components valued counts as complete.
    ''' </summary>
    Private Function CheckUnvalued()
        '; 未設定要素/PCSを調べる
        If _AutoTesterArgs.Elements.Where(Function(x) Not String.IsNullOrWhiteSpace(x.Element) And x.GOE = -99).Count >= 1 Then
            Return True
        End If
        If _AutoTesterArgs.ProgramComponents.Where(Function(x) x.Value = 0).Count >= 1 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Declared without As, so the Integer is returned as Object and converted where it is
    ''' assigned.
    ''' </summary>
    Private Function GetRandomGOE()
        Return GetRandomNum(-5, 6)
    End Function

    Private Function GetRandomPC() As ProgramComponent

        ' The integer part is 0 to 10, because the upper bound of 11 is excluded.
        Dim nNum As Integer = GetRandomNum(0, MAX_QUE + 1)
        Dim strDec As String = ""
        ' The decimal part is appended as text: 7 and "25" parse to 725, and 10 forces "00",
        ' giving 1000. A 0 never takes "00", so the smallest Value is 25 and a drawn component
        ' never reads as unvalued.
        If nNum = MAX_QUE Then
            strDec = "00"
        ElseIf nNum = 0 Then
            strDec = PickupRandomList(Of String)(New List(Of String) From {"25", "50", "75"})
        Else
            strDec = PickupRandomList(Of String)(New List(Of String) From {"00", "25", "50", "75"})
        End If
        Return New ProgramComponent() With {.Value = Integer.Parse(nNum.ToString & strDec),
                                            .IntegerPart = nNum.ToString,
                                            .DecimalPart = strDec}
    End Function

    ''' <summary>
    ''' With no arguments it returns 0, which is how procs called without delay bounds get
    ''' Task.Delay(0). With one argument n it draws from [0, n), or from [n, 0) when n is not
    ''' positive. Of more than two arguments, only the first two are used.
    ''' </summary>
    Private Function GetRandomNum(ParamArray args() As Integer) As Integer
        Dim rand As Random = New Random()
        Dim nNum As Integer
        Select Case args.Count
            Case 0
                Return 0
            Case 1
                If args(0) <= 0 Then
                    Return rand.Next(args(0), 0)
                Else
                    Return rand.Next(0, args(0))

                End If
        End Select
        If args(0) <= args(1) Then
            ' Random.Next excludes the upper bound, so (500, 3000) gives 500 to 2999 ms and
            ' GetRandomGOE passes (-5, 6) to get -5 to 5. The two bounds may come in either order.
            nNum = rand.Next(args(0), args(1))
            Return nNum
        Else
            nNum = rand.Next(args(1), args(0))
            Return nNum
        End If

    End Function

    ''' <summary>
    ''' Next(2) gives 0 or 1, so True and False are equally likely.
    ''' </summary>
    Private Function GetRandomBoolean() As Boolean
        Dim nNum As Integer = New Random().Next(2)
        Return If(nNum > 0, True, False)
    End Function
    ''' <summary>
    ''' A percentage p becomes a one-in-k draw with k = CInt(100 / p), rounded to even. For example,
    ''' 5 gives 1 in 20, 20 gives 1 in 5, 40 gives 2.5 rounded to 2, 65 gives 2, and any p from 67
    ''' to 99 gives k = 1, so those draws always return True.
    ''' </summary>
    Private Function GetRandomBoolean(intTruePercent As Integer) As Boolean
        If intTruePercent <= 0 Then
            Return False
        ElseIf intTruePercent >= 100 Then
            Return True
        End If
        Dim nNum As Integer = CInt((100 / intTruePercent))
        Dim nGet As Integer = New Random().Next(nNum)
        Return If(nGet = 0, True, False)

    End Function
    ''' <summary>
    ''' Orders by a fresh Guid per item, giving a shuffled copy; the procs use the same OrderBy
    ''' pattern inline.
    ''' </summary>
    Private Function GetRandomList(listObj As List(Of Object)) As List(Of Object)
        Return listObj.OrderBy(Function(x) Guid.NewGuid()).ToList
    End Function

    ''' <summary>
    ''' Needs a non-empty list: for an empty one, GetRandomNum(0, 0) returns 0 and index 0 does not
    ''' exist.
    ''' </summary>
    Private Function PickupRandomList(Of T)(listObj As List(Of T)) As T
        Return listObj(GetRandomNum(0, listObj.Count))
    End Function

    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
            ' The handler is removed after Stop so no further tick reaches this object.
            If disposing AndAlso _TimOperation IsNot Nothing Then
                _TimOperation.Stop()
                RemoveHandler _TimOperation.Elapsed, AddressOf OnOperationTimer
                _TimOperation.Dispose()
            End If
            If disposing Then
                ' Cancelling before disposing makes tasks that have not begun end with
                ' OperationCanceledException, which their procs catch.
                _CancelTokenSkatingProc.Cancel()
                _CancelTokenSkatingProc.Dispose()
                _CancelTokenReviewProc.Cancel()
                _CancelTokenReviewProc.Dispose()
                _CancelTokenAuthorizedProc.Cancel()
                _CancelTokenAuthorizedProc.Dispose()
            End If
        End If
        ' Set outside the checks, so a second call skips all cleanup.
        disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
    End Sub

    ''; 非同期処理群

    Private _CancelTokenSkatingProc As CancellationTokenSource
    ''' <summary>
    ''' Skating and Review tasks use their own sources, while Authorized and Locked share the
    ''' authorized one.
    ''' </summary>
    Private _CancelTokenReviewProc As CancellationTokenSource
    Private _CancelTokenAuthorizedProc As CancellationTokenSource

    ''' <summary>
    ''' Ticks since the last status change or refused Send; only OnOperationTimer reads it.
    ''' </summary>
    Private _Counter As Integer = 0
    ''; SKATING時の要素設定(リンクイベント)
    Private Async Sub AsyncNextProc(arg As AutoTesterArgs, ByVal ct As CancellationToken, ParamArray delayTimespanArgs() As Integer)
        '; 非同期処理開始
        If IsActived = False OrElse (_AutoTesterArgs.Status = TestStatus.Locked And _AutoTesterArgs.IsSent) Then Return
        ' The status check below runs before any await, so it compares the passed args with the
        ' current ones at the moment of the call.
        Try
            If arg.Status = _AutoTesterArgs.Status Then
                If arg.CurrentElemNum > 0 AndAlso arg.Elements.Count >= arg.CurrentElemNum AndAlso String.IsNullOrWhiteSpace(arg.Elements.Item(arg.CurrentElemNum - 1).Element) = False Then
                    ' A GOE of −99 is always graded; an existing grade is redrawn one time in 5,
                    ' since CInt(100 / 20) = 5.
                    If arg.Elements.Item(arg.CurrentElemNum - 1).GOE = -99 OrElse GetRandomBoolean(20) Then
                        ' The token is checked only when the task starts. Once past
                        ' ThrowIfCancellationRequested, the write, delay and event run to the end,
                        ' because Task.Delay is not given the token.
                        Dim TaskProc As Task = Task.Run(Async Function()
                                                            ct.ThrowIfCancellationRequested()
                                                            '; 非同期処理を行うメソッド
                                                            Dim elem As Element = New Element With {.Number = arg.CurrentElemNum}
                                                            ' The GOE is written before the delay, so
                                                            ' CheckUnvalued sees it at once while GoeValued
                                                            ' comes up to the delay later. The event carries a
                                                            ' new Element holding only Number and GOE.
                                                            elem.GOE = GetRandomGOE()
                                                            _AutoTesterArgs.Elements.Item(elem.Number - 1).GOE = elem.GOE
                                                            Await Task.Delay(GetRandomNum(delayTimespanArgs))
                                                            RaiseEvent GoeValued(New AutoTesterGoeArgs() With {.Element = elem})
                                                            CancelSent()
                                                        End Function, ct)
                        ' Set after Task.Run returns but before the first Await, so _IsProcessing
                        ' is already True when the caller regains control.
                        _IsProcessing = True
                        Await TaskProc
                        _IsProcessing = False
                    End If
                End If
            End If
        Catch ex As OperationCanceledException

        Finally
            ' Finally clears the flag also after cancellation or an exception, so a failed run
            ' does not leave it set.
            _IsProcessing = False
        End Try
    End Sub

    ''; SKATING時の要素設定(リンクイベント)
    Private Async Sub AsyncChengedElemProc(arg As AutoTesterArgs, ByVal ct As CancellationToken, ParamArray delayTimespanArgs() As Integer)
        '; 非同期処理開始
        If IsActived = False OrElse (_AutoTesterArgs.Status = TestStatus.Locked And _AutoTesterArgs.IsSent) Then Return
        Try
            If arg.Status = _AutoTesterArgs.Status Then
                ' Like AsyncNextProc, but for ChangedElemNum from SetElement and without the −99
                ' condition, so the entered element is always graded.
                If arg.ChangedElemNum > 0 AndAlso arg.Elements.Count >= arg.ChangedElemNum AndAlso String.IsNullOrWhiteSpace(arg.Elements.Item(arg.ChangedElemNum - 1).Element) = False Then
                    Dim TaskProc As Task = Task.Run(Async Function()
                                                        ct.ThrowIfCancellationRequested()
                                                        '; 非同期処理を行うメソッド
                                                        Dim elem As Element = New Element With {.Number = arg.ChangedElemNum}
                                                        elem.GOE = GetRandomGOE()
                                                        _AutoTesterArgs.Elements.Item(elem.Number - 1).GOE = elem.GOE
                                                        Await Task.Delay(GetRandomNum(delayTimespanArgs))
                                                        RaiseEvent GoeValued(New AutoTesterGoeArgs() With {.Element = elem})
                                                        CancelSent()
                                                    End Function, ct)
                    _IsProcessing = True
                    Await TaskProc
                    _IsProcessing = False
                End If
            End If
        Catch ex As OperationCanceledException

        Finally
            _IsProcessing = False
        End Try

    End Sub

    ''; REVIEW時の要素設定(リンクイベント)
    Private Async Sub AsyncRandomChangedGoeProc(arg As AutoTesterArgs, ByVal ct As CancellationToken, ParamArray delayTimespanArgs() As Integer)
        '; 非同期処理開始
        If IsActived = False OrElse (_AutoTesterArgs.Status = TestStatus.Locked And _AutoTesterArgs.IsSent) Then Return
        ' Only elements with text can be picked; with none, the method returns before any task
        ' starts or the flag changes.
        Dim ListElements As List(Of Element) = arg.Elements.Where(Function(x) Not String.IsNullOrWhiteSpace(x.Element)).ToList
        If ListElements Is Nothing OrElse ListElements.Count <= 0 Then Return
        Try
            If arg.Status = _AutoTesterArgs.Status Then
                '; 非同期処理を行うメソッド
                Dim TaskProc As Task = Task.Run(Async Function()
                                                    ct.ThrowIfCancellationRequested()
                                                    ' A random Number is mapped back to its item through
                                                    ' Number − 1. The GOE is set there and again by
                                                    ' index in the current args; these are the same
                                                    ' object unless the args were replaced meanwhile.
                                                    Dim SelectedElem As Element = arg.Elements.Item(PickupRandomList(ListElements.Select(Function(x) x.Number).ToList) - 1)
                                                    SelectedElem.GOE = GetRandomGOE()
                                                    _AutoTesterArgs.Elements.Item(SelectedElem.Number - 1).GOE = SelectedElem.GOE
                                                    Await Task.Delay(GetRandomNum(delayTimespanArgs))
                                                    ' Unlike the Next and entry procs, this event
                                                    ' carries the list item itself.
                                                    RaiseEvent GoeValued(New AutoTesterGoeArgs() With {.Element = SelectedElem})
                                                    CancelSent()
                                                End Function, ct)
                _IsProcessing = True
                Await TaskProc
                _IsProcessing = False
            End If
        Catch ex As OperationCanceledException

        Finally
            _IsProcessing = False
        End Try

    End Sub

    ''; REVIEW時の各種設定(リンクイベント)[SC (SpecialComponents)]
    Private Async Sub AsyncRandomChangedPcProc(arg As AutoTesterArgs, ByVal ct As CancellationToken, ParamArray delayTimespanArgs() As Integer)

        '; 非同期処理開始
        If IsActived = False OrElse (_AutoTesterArgs.Status = TestStatus.Locked And _AutoTesterArgs.IsSent) Then Return
        Try
            If arg.Status = _AutoTesterArgs.Status Then
                '; 非同期処理を行うメソッド
                Dim TaskProc As Task = Task.Run(Async Function()
                                                    ct.ThrowIfCancellationRequested()
                                                    ' Picks one of the component numbers at random,
                                                    ' whether or not that component was already valued.
                                                    Dim NumList As List(Of Integer) = arg.ProgramComponents.Select(Function(x) x.Number).ToList
                                                    Dim SelectNum As Integer = PickupRandomList(NumList)
                                                    '; Control動作アドバンス
                                                    ' 差し替えGOE作成
                                                    Dim changedPc As AutoTesterPcArgs = New AutoTesterPcArgs

                                                    ' 特定の要素だけ差し替りあり得るのでその仮想領域を作成する
                                                    changedPc.ProgramComponent = (GetRandomPC())
                                                    ' The drawn values are copied onto the existing
                                                    ' object in the current args rather than replacing
                                                    ' it, so references to that component see the new
                                                    ' score.
                                                    changedPc.ProgramComponent.Number = arg.ProgramComponents.Item(SelectNum - 1).Number

                                                    ' 取り出した差し替えデータをソースコードに反映し
                                                    ' 定義済みGOE配列オブジェクトを置換する
                                                    With _AutoTesterArgs.ProgramComponents.Item(changedPc.ProgramComponent.Number - 1)
                                                        .Value = changedPc.ProgramComponent.Value
                                                        .IntegerPart = changedPc.ProgramComponent.IntegerPart
                                                        .DecimalPart = changedPc.ProgramComponent.DecimalPart
                                                    End With
                                                    Await Task.Delay(GetRandomNum(delayTimespanArgs))
                                                    ' PcValued carries the freshly drawn object, not the
                                                    ' list item.
                                                    RaiseEvent PcValued(changedPc)
                                                    CancelSent()
                                                End Function, ct)
                _IsProcessing = True
                Await TaskProc
                _IsProcessing = False
            End If
        Catch ex As OperationCanceledException

        Finally
            _IsProcessing = False
        End Try

    End Sub

    ''; REVIEW時の各種設定(リンクイベント)[SC (SpecialComponents)]
    Private Async Sub AsyncUnvaluedGoesProc(arg As AutoTesterArgs, ByVal ct As CancellationToken, ParamArray delayTimespanArgs() As Integer)

        '; 非同期処理開始
        If IsActived = False OrElse (_AutoTesterArgs.Status = TestStatus.Locked And _AutoTesterArgs.IsSent) Then Return
        ' There is no early check for gaps here, so _IsProcessing is set even when nothing needs
        ' grading, until the short task ends.
        Try
            '; 非同期処理を行うメソッド
            Dim TaskProc As Task = Task.Run(Async Function()
                                                ct.ThrowIfCancellationRequested()
                                                ' Takes elements with text and GOE -99, in random order, and reads
                                                ' the current args rather than arg. GetRandomBoolean(80) always
                                                ' returns True, so each of them is graded.
                                                Dim SelectedElem As List(Of Element) = _AutoTesterArgs.Elements.Where(Function(x) Not String.IsNullOrWhiteSpace(x.Element) And x.GOE = -99).OrderBy(Function(x) Guid.NewGuid()).ToList
                                                If SelectedElem Is Nothing Then Exit Function
                                                For Each Elem As Element In SelectedElem
                                                    If GetRandomBoolean(80) Then
                                                        Elem.GOE = GetRandomGOE()
                                                        _AutoTesterArgs.Elements.Item(Elem.Number - 1).GOE = Elem.GOE
                                                        Await Task.Delay(GetRandomNum(delayTimespanArgs))
                                                        RaiseEvent GoeValued(New AutoTesterGoeArgs() With {.Element = Elem})
                                                        CancelSent()
                                                    End If
                                                Next
                                            End Function, ct)
            _IsProcessing = True
            Await TaskProc
            _IsProcessing = False
        Catch ex As OperationCanceledException

        Finally
            _IsProcessing = False
        End Try

    End Sub


    ''; REVIEW時の各種設定(リンクイベント)[SC (SpecialComponents)]
    Private Async Sub AsyncUnvaluedPcsProc(arg As AutoTesterArgs, ByVal ct As CancellationToken, ParamArray delayTimespanArgs() As Integer)

        '; 非同期処理開始
        If IsActived = False OrElse (_AutoTesterArgs.Status = TestStatus.Locked And _AutoTesterArgs.IsSent) Then Return
        ' The gaps are taken from arg before the task starts, so a component valued by another
        ' task in the meantime is still redrawn here.
        Dim SelectedPc As List(Of ProgramComponent) = arg.ProgramComponents.Where(Function(x) x.Value = 0).ToList
        If SelectedPc Is Nothing OrElse SelectedPc.Count <= 0 Then Return
        Try
            '; 非同期処理を行うメソッド
            Dim TaskProc As Task = Task.Run(Async Function()
                                                ct.ThrowIfCancellationRequested()
                                                ' Gaps are handled in random order, each with its
                                                ' own delay. Five gaps with bounds 500 and 3000 take
                                                ' 2.5 to about 15 seconds in all.
                                                For Each Pcs As ProgramComponent In SelectedPc.OrderBy(Function(x) Guid.NewGuid())
                                                    '; Control動作アドバンス
                                                    ' 差し替えGOE作成
                                                    Dim changedPc As AutoTesterPcArgs = New AutoTesterPcArgs

                                                    ' 特定の要素だけ差し替りあり得るのでその仮想領域を作成する
                                                    changedPc.ProgramComponent = (GetRandomPC())
                                                    changedPc.ProgramComponent.Number = Pcs.Number

                                                    ' 取り出した差し替えデータをソースコードに反映し
                                                    ' 定義済みGOE配列オブジェクトを置換する
                                                    With _AutoTesterArgs.ProgramComponents.Item(changedPc.ProgramComponent.Number - 1)
                                                        .Value = changedPc.ProgramComponent.Value
                                                        .IntegerPart = changedPc.ProgramComponent.IntegerPart
                                                        .DecimalPart = changedPc.ProgramComponent.DecimalPart
                                                    End With
                                                    ' The score is written before the delay, so
                                                    ' CheckUnvalued can report completion before the
                                                    ' last PcValued is raised.
                                                    Await Task.Delay(GetRandomNum(delayTimespanArgs))
                                                    RaiseEvent PcValued(changedPc)
                                                    CancelSent()
                                                Next
                                            End Function, ct)
            ' _IsProcessing stays True for the whole loop, which blocks tick-driven re-changes in
            ' Review and Authorized until every gap is filled.
            _IsProcessing = True
            Await TaskProc
            _IsProcessing = False
        Catch ex As OperationCanceledException

        Finally
            _IsProcessing = False
        End Try

    End Sub

End Class
