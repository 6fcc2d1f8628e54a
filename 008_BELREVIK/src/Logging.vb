' A background worker drains an in-memory queue of LogArgs into text files. The queue, stop flag
' and done event are Shared, so every instance uses the same queue. LogString enqueues under a
' lock on the queue. Every LogQueueCheckPeriod ms the worker snapshots and clears the queue under
' that same lock, then writes outside it, so callers never wait on file I/O. LogStringToFile
' chooses a folder and file per LogType and entry time. StopLogging sets the stop flag and waits
' for the worker to signal that the queue is empty.
Imports System.IO
Imports System.Threading

Public Class Logging
    Friend Shared _LogDirectory As String

    Public Shared Property LogDirectory As String
        Get
            'ログフォルダー未定義の場合は現行ディレクトリにデフォルト設定
            If String.IsNullOrEmpty(_LogDirectory) Then
                ' An unset or empty folder falls back to a Logs folder under modCommon.GetAppPath,
                ' and the getter keeps that value.
                _LogDirectory = Path.Combine(modCommon.GetAppPath, "Logs")
            End If
            Return _LogDirectory
        End Get
        Set(value As String)
            _LogDirectory = value
        End Set
    End Property

    ''' <summary>
    ''' This queue object is also the lock for every queue access and for creating the lazy
    ''' singleton.
    ''' </summary>
    Friend Shared _msgQueue As Queue(Of LogArgs) = New Queue(Of LogArgs)
    Friend Shared _fStopLogging As Boolean
    Private Shared _dtStart As Date
    Private Shared _evLogThreadDone As ManualResetEventSlim

    ''' <summary>
    ''' Polling interval in milliseconds. A larger value delays file writes, and the return of
    ''' StopLogging, by up to this amount.
    ''' </summary>
    Public Shared LogQueueCheckPeriod As Integer = 100

    Friend Shared __Logging As Logging
    ''' <summary>
    ''' Lazily creates a single shared instance on first read, under the queue lock so that
    ''' concurrent first reads create only one.
    ''' </summary>
    Friend Shared Property _Logging() As Logging
        Get
            SyncLock _msgQueue
                If __Logging Is Nothing Then
                    __Logging = New Logging
                End If
            End SyncLock
            Return __Logging
        End Get
        Set(value As Logging)
            __Logging = value
        End Set
    End Property

    ''' <summary>
    ''' Each construction resets the shared start time, stop flag and done event, and queues a new
    ''' worker. StopLogging therefore waits only on the event of the worker started last.
    ''' </summary>
    Protected Friend Sub New()

        Try
            '初期化
            _dtStart = Date.Now
            _fStopLogging = False
            _evLogThreadDone = New ManualResetEventSlim

            ' ロギング・スレッド起動
            ThreadPool.QueueUserWorkItem(
                Sub(O As Object)

                    Dim lst As List(Of LogArgs) = New List(Of LogArgs)

                    ' After the stop flag is set, the loop keeps going until the queue is empty,
                    ' so entries queued before the stop are still written.
                    while not _fStopLogging orelse _msgQueue.Count > 0

                        SyncLock _msgQueue
                            If _msgQueue.Count > 0 Then
                                ' Takes a snapshot in FIFO order, then empties the queue, all in
                                ' one locked step, so no entry is lost or written twice.
                                lst = _msgQueue.ToList()
                                _msgQueue.Clear()
                            End If
                        End SyncLock

                        For Each la As LogArgs In lst
                            LogStringToFile(la)
                        Next

                        lst.Clear()
                        ' The worker sleeps even after writing, so entries queued meanwhile wait
                        ' for the next pass.
                        Thread.Sleep(LogQueueCheckPeriod)
                    End while

                    ' Releases the caller blocked in StopLogging.
                    _evLogThreadDone.Set()

                End Sub)

        Catch ex As Exception

        End Try
    End Sub

    Public Sub LogString(ByVal logArgs As LogArgs)
        SyncLock _msgQueue
            ' The message goes to trace listeners at once, before the worker writes it to a file.
            Trace.WriteLine(logArgs.Message)
            _msgQueue.Enqueue(logArgs)
        End SyncLock
    End Sub

    ''' <summary>
    ''' Needs a constructed instance, because the event is created by the constructor. Blocks the
    ''' calling thread until the worker finishes.
    ''' </summary>
    Friend Shared Sub StopLogging()
        _fStopLogging = True
        _evLogThreadDone.Wait()
    End Sub

    ''' <summary>
    ''' 実際にファイル出力を行う
    ''' </summary>
    ''' <param name="logArgs"></param>
    Friend Shared Sub LogStringToFile(logArgs As LogArgs)
        ' Files split by hour, and socket and debug logs further by the tens digit of the minute.
        ' For example, a socket entry at 14:37 goes to JS_SockLog_<date>_14-3.txt, which covers
        ' 14:30–14:39.
        Dim strDate As String = logArgs.LogTime.ToString("yyyy-MM-dd")
        Dim strHour As String = logArgs.LogTime.ToString("HH")
        Dim strMin As String = logArgs.LogTime.ToString("mm")
        Dim strTime As String = logArgs.LogTime.ToString("HH:mm:ss.fff")
        Dim strtolog As String = $"{strTime}, {logArgs.Message}" & vbCrLf
        Dim savedir As String = Logging.LogDirectory
        Dim file As String = $"{strDate}_{strHour}.txt"

        ' Debug has no case here, so Debug entries reach a file only through the debug-log branch
        ' below.
        Select Case logArgs.LogType
            Case LogType.Application
                savedir = Path.Combine(Logging.LogDirectory, "AppLog", strDate)
                file = $"JS_AppLog_{strDate}_{strHour}.txt"
                WriteCore(savedir, file, strtolog)

            Case LogType.Operation
                ' An empty or Nothing code becomes "None", because VB treats Nothing as "" in this
                ' comparison. Each code gets its own subfolder.
                Dim strIdentificationCode As String =
                    If(logArgs.IdentificationCode <> "",
                    logArgs.IdentificationCode, "None")
                savedir = Path.Combine(Logging.LogDirectory, "OpeLog", strDate, strIdentificationCode)
                file = $"JS_OpeLog_{strDate}_{strHour}_{strIdentificationCode}.txt"
                WriteCore(savedir, file, strtolog)

            Case LogType.Socket
                savedir = Path.Combine(Logging.LogDirectory, "SockLog", strDate)
                file = $"JS_SockLog_{strDate}_{strHour}-{strMin.Substring(0, 1)}.txt"
                WriteCore(savedir, file, strtolog)

            Case LogType.Warning
                savedir = Path.Combine(Logging.LogDirectory, "WarnLog", strDate)
                file = $"JS_WarnLog_{strDate}_{strHour}.txt"
                WriteCore(savedir, file, strtolog)

            Case LogType.Fatal
                savedir = Path.Combine(Logging.LogDirectory, "FatalLog", strDate)
                file = $"JS_FatalLog_{strDate}_{strHour}.txt"
                WriteCore(savedir, file, strtolog)
            Case LogType.Video
                savedir = Path.Combine(Logging.LogDirectory, "VideoLog", strDate)
                file = $"JS_VideoLog_{strDate}_{strHour}.txt"
                WriteCore(savedir, file, strtolog)
        End Select
        ' The comparison is case-sensitive, so only "true" turns this on. Every entry of every
        ' type is then copied here as well, with its type name added.
        If "true" = gstrDebugLog Then
            strtolog = $"{strTime}, {logArgs.LogType.ToString}, {logArgs.Message}" & vbCrLf
            savedir = Path.Combine(Logging.LogDirectory, "DebugLog", strDate)
            file = $"JS_DebugLog_{strDate}_{strHour}-{strMin.Substring(0, 1)}.txt"

            WriteCore(savedir, file, strtolog)
        End If
    End Sub

    ''' <summary>
    ''' Creates the folder if it is missing, then appends. An IOException, for example from a locked
    ''' file, gets one retry after 100 ms. Other exceptions, and a failed retry, drop the entry
    ''' silently.
    ''' </summary>
    Friend Shared Sub WriteCore(dir As String, file As String, strtolog As String)
        Try
            If Directory.Exists(dir) = False Then

                Directory.CreateDirectory(dir)
            End If
            IO.File.AppendAllText(Path.Combine(dir, file), strtolog)
        Catch ex As IOException
            ' Logファイルの書き込みに失敗することがあるため、リトライする
            Thread.Sleep(100)
            Try
                IO.File.AppendAllText(Path.Combine(dir, file), strtolog)
            Catch
            End Try
        Catch ex As Exception

        End Try
    End Sub

End Class
