' Front end for logging. It fixes the log folder, then hands each message to a Logging instance,
' whose background worker writes the files. The constructor resolves the folder, moves any old
' ./Logs folder into it and starts Logging, so it must run before any Write call. The Write*Log
' methods only wrap the message in a LogArgs and queue it. SweepLogs and DeleteAllLogs prune the
' folder tree. Dispose stops the worker and blocks until every queued entry is written, so call it
' before exit to avoid losing entries.
Imports System.IO
Imports System.Reflection

Public Class Logger
    Implements IDisposable

    ''' <summary>
    ''' ログファイル出力先フォルダ
    ''' </summary>
    Public Property LogDirectory As String = "../Logs"

    Private Property Logging As Logging

    Public Sub New()
        Dim asm As Assembly = Assembly.GetExecutingAssembly
        ' The folder is taken relative to the folder of the executing assembly, not the working
        ' directory. For example, an assembly in C:\App\bin gives C:\App\bin\../Logs, which
        ' resolves to C:\App\Logs.
        LogDirectory = Path.Combine(Path.GetDirectoryName(asm.Location), LogDirectory)
        modCommon.CreateFolder(LogDirectory)

        ' ./Logs is relative to the current working directory. It is moved into Past under the new
        ' log folder, and any exception from the move is swallowed, so startup continues and the
        ' old folder stays where it is.
        If Directory.Exists("./Logs") Then
            Try
                My.Computer.FileSystem.MoveDirectory("./Logs", Path.Combine(LogDirectory, "Past"))
            Catch ex As Exception

            End Try
        End If

        Logging = New Logging
        ' LogDirectory on Logging is Shared, so this sets the folder that every Logging writer
        ' uses.
        Logging.LogDirectory = LogDirectory
    End Sub

    Public Sub WriteLog(logType As LogType, message As String, Optional identificationCode As String = "")
        Logging.LogString(New LogArgs(logType, message, identificationCode))
    End Sub
    Public Sub WriteDebugLog(message As String, Optional identificationCode As String = "")
        Me.WriteLog(LogType.Debug, message, identificationCode)
    End Sub
    Public Sub WriteAppLog(message As String, Optional identificationCode As String = "")
        Me.WriteLog(LogType.Application, message, identificationCode)
    End Sub
    Public Sub WriteOpeLog(message As String, Optional identificationCode As String = "")
        Me.WriteLog(LogType.Operation, message, identificationCode)
    End Sub

    Public Sub WriteSocketLog(message As String, Optional identificationCode As String = "")
        Me.WriteLog(LogType.Socket, message, identificationCode)
    End Sub

    Public Sub WriteWarnLog(message As String, Optional identificationCode As String = "")
        Me.WriteLog(LogType.Warning, message, identificationCode)
    End Sub

    Public Sub WriteFatalLog(message As String, e As Exception, Optional identificationCode As String = "")
        ' e must not be Nothing. The message, the exception message and the stack trace go on
        ' separate lines of a single Fatal entry.
        Me.WriteLog(LogType.Fatal, message & vbCrLf & e.Message & vbCrLf & String.Join(vbCrLf, e.StackTrace), identificationCode)
    End Sub

    Public Sub WriteVideoLog(message As String)
        Me.WriteLog(LogType.Video, message)
    End Sub

    ''' <summary>
    ''' Retention comes from modJS.gstrLoggingDay, or 30 days if that value is not an integer. With
    ''' "7", every file under the folder tree last written before midnight seven days ago is
    ''' deleted. A negative value moves the cutoff into the future, so every file qualifies. The
    ''' list is built completely before any deletion starts. The first exception ends the sweep
    ''' silently, and files already deleted stay deleted.
    ''' </summary>
    Public Sub SweepLogs()
        Try
            Dim days As Integer = 30
            If Not Integer.TryParse(modJS.gstrLoggingDay, days) Then days = 30
            Dim targetDate As Date = Date.Today.AddDays(-1 * days)
            Dim list As List(Of String) = (
                From x In Directory.EnumerateFiles(LogDirectory, "*", SearchOption.AllDirectories)
                Where File.GetLastWriteTime(x) < targetDate
                ).ToList
            list.ForEach(
                 Sub(x As String)
                     File.Delete(x)
                 End Sub)

            DeleteEmptyFolder(LogDirectory)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The root folder is never removed, because only its subfolders are enumerated. Each folder is
    ''' tested once, and deleting a child does not make its parent get tested again.
    ''' </summary>
    Private Sub DeleteEmptyFolder(rootDir As String)
        For Each target In Directory.EnumerateDirectories(rootDir, "*", SearchOption.AllDirectories)
            If IsDirectoryEmpty(target) Then
                Try
                    Directory.Delete(target)
                Catch ex As Exception
                    ' A folder that cannot be deleted is left in place, and the loop moves on to
                    ' the next one.
                    Continue For
                End Try
            End If
        Next target
    End Sub
    ''' <summary>
    ''' dir is untyped and converted with CStr. Any file or subfolder inside counts as not empty.
    ''' </summary>
    Private Function IsDirectoryEmpty(ByVal dir) As Boolean

        ' 一つでもファイルまたはディレクトリがあった場合空フォルダでない
        Return Not Directory.EnumerateFileSystemEntries(CStr(dir)).Any()
    End Function

    ''' <summary>
    ''' Removes the whole log tree, including read-only items. The Finally block recreates an empty
    ''' log folder even if deletion failed partway.
    ''' </summary>
    Public Sub DeleteAllLogs()
        Try
            Dim target As DirectoryInfo = New DirectoryInfo(LogDirectory)
            DeleteReadOnlyDirectory(target)
        Catch ex As Exception

        Finally
            CreateFolder(LogDirectory)
        End Try
    End Sub

    ''' <summary>
    ''' Works depth-first. It clears read-only on the files here, then recurses, which deletes each
    ''' subfolder, and only then clears its own flag and deletes itself. Assigning Normal or
    ''' Directory also drops every other attribute flag, such as hidden.
    ''' </summary>
    Private Sub DeleteReadOnlyDirectory(ByVal dirInfo As DirectoryInfo)

        '配下のすべてのファイルの読み取り専用属性を解除する
        Dim fileInfoAry As FileInfo() = dirInfo.GetFiles()
        For Each fileInfo As FileInfo In fileInfoAry
            If (fileInfo.Attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                fileInfo.Attributes = FileAttributes.Normal
            End If
        Next

        '配下のすべてのフォルダの読み取り専用属性を解除する
        Dim subDirInfoAry As DirectoryInfo() = dirInfo.GetDirectories()
        For Each subDirInfo As DirectoryInfo In subDirInfoAry
            DeleteReadOnlyDirectory(subDirInfo)
        Next

        '自分自身の読み取り専用属性を解除する
        If (dirInfo.Attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
            dirInfo.Attributes = FileAttributes.Directory
        End If

        'フォルダを削除する
        dirInfo.Delete(True)
    End Sub

    ' 重複する呼び出しを検出するには
    Private disposedValue As Boolean

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' A second Dispose call does nothing. StopLogging blocks until the worker has drained the
        ' queue.
        If Not Me.disposedValue Then
            If disposing Then
                Logging.StopLogging()
                Logging = Nothing
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(disposing As Boolean) に記述します。
        Dispose(True)
    End Sub

End Class
