' Appends one timestamped, comma-separated line per call to a per-day text file in the
' application's startup folder. Both methods open the file, write, flush and close it within the
' call, so no handle is kept between calls. WriteSocketLog differs only in adding a status field
' before the message.
Option Explicit On

Imports System
Imports System.IO
Imports System.Text

Module modLog
    Public gstrLogFolder As String

    Public Sub WriteAppLog(ByVal strLog As String)

        Dim strLogFile As String
        Dim fileStream As System.IO.FileStream = Nothing
        Dim streamWriter As System.IO.StreamWriter = Nothing

        ' The date in the name starts a new file each calendar day, and Append creates it when
        ' absent.
        strLogFile = Application.StartupPath & "/SetupLog_" & Now.ToString("yyyy-MM-dd") & ".txt"

        ' This is opened before the Try, so an open failure reaches the caller with nothing to
        ' clean up.
        fileStream = New System.IO.FileStream(strLogFile, System.IO.FileMode.Append _
                                                        , System.IO.FileAccess.Write, System.IO.FileShare.ReadWrite)

        Try
            streamWriter = New System.IO.StreamWriter(fileStream, System.Text.Encoding.GetEncoding("UTF-8"))
            ' A call at 14:05:09 with "started" writes "14:05:09,started".
            streamWriter.WriteLine(Now.ToString("HH:mm:ss") & "," & strLog)
            streamWriter.Flush()

        Finally
            If streamWriter IsNot Nothing Then
                ' Closing the writer also closes fileStream, so the later Close there has no
                ' further effect.
                streamWriter.Close()
                streamWriter.Dispose()
            End If
            If fileStream IsNot Nothing Then
                fileStream.Close()
                fileStream.Dispose()
            End If
        End Try

    End Sub
    Public Sub WriteSocketLog(ByVal strStat As String, ByVal strLog As String)

        Dim strLogFile As String
        Dim fileStream As System.IO.FileStream = Nothing
        Dim streamWriter As System.IO.StreamWriter = Nothing

        strLogFile = Application.StartupPath & "/SetupLog_" & Now.ToString("yyyy-MM-dd") & ".txt"

        fileStream = New System.IO.FileStream(strLogFile, System.IO.FileMode.Append _
                                                        , System.IO.FileAccess.Write, System.IO.FileShare.ReadWrite)

        Try
            streamWriter = New System.IO.StreamWriter(fileStream, System.Text.Encoding.GetEncoding("UTF-8"))
            ' A call at 14:05:09 with "OK" and "sent" writes "14:05:09,OK,sent".
            streamWriter.WriteLine(Now.ToString("HH:mm:ss") & "," & strStat & "," & strLog)
            streamWriter.Flush()

        Finally
            If streamWriter IsNot Nothing Then
                streamWriter.Close()
                streamWriter.Dispose()
            End If
            If fileStream IsNot Nothing Then
                fileStream.Close()
                fileStream.Dispose()
            End If
        End Try

    End Sub
End Module
