' Appends text logs under gstrLogsFolder, with one subfolder per log kind and one folder per day
' inside it. Each writer opens, writes and closes its own file on every call, so nothing stays
' open between calls. The only shared state is the two public fields. Errors from creating a
' folder are swallowed. A folder that still does not exist makes the file open fail, and that
' exception goes to the caller. The exception is WriteMemoryLog, which swallows all of its errors.
Imports System.IO

Module modLog

    ''' <summary>
    ''' Root for every log kind. Each writer appends "/&lt;kind&gt;/&lt;yyyy-MM-dd&gt;" to this
    ''' path.
    ''' </summary>
    Public gstrLogsFolder As String = "c:/FX2DO/Logs"
    ''' <summary>
    ''' Becomes part of the operation-log file name. An empty value is turned back into "None" on
    ''' the next WriteOpeLog call.
    ''' </summary>
    Public gstrOpeLogFileName As String = "None"

    ''' <summary>LogファイルにOperationLogを記入します。</summary>
    Public Sub WriteOpeLog(ByVal strLog As String)
        ' Uses today's date, so the first entry after midnight starts a new folder.
        Dim strFolderName As String = gstrLogsFolder & "/" & "OpeLog" & "/" & Now.ToString("yyyy-MM-dd")

        ' フォルダ生成
        If System.IO.Directory.Exists(strFolderName) = False Then
            ' A failure here is ignored. If the folder is still missing, the FileStream below
            ' throws to the caller.
            Try
                System.IO.Directory.CreateDirectory(strFolderName)

            Catch ex As Exception

            End Try
        End If

        '---------------------------------------------------------------------------------------
        '---------------------------------------------------------------------------------------
        '1. FileStream オブジェクトの作成
        If gstrOpeLogFileName = "" Then
            ' The replacement is written back into the shared field, so later calls and other
            ' readers see "None" too.
            gstrOpeLogFileName = "None"
        End If

        ' For example, name "None" gives ".../OpeLog/<day>/DO_OpeLog_None_<day>.txt", which is one
        ' file per name per day.
        Dim strOutputFileName As String = strFolderName & "/" & "DO_OpeLog_" & gstrOpeLogFileName & "_" & Now.ToString("yyyy-MM-dd") & ".txt"
        ' Append creates the file if needed and positions at its end. ReadWrite sharing lets other
        ' handles keep the same file open while this write happens.
        Dim fs As New System.IO.FileStream( _
            strOutputFileName, _
            System.IO.FileMode.Append, _
            System.IO.FileAccess.Write, _
            System.IO.FileShare.ReadWrite)

        Dim sw As System.IO.StreamWriter = Nothing
        Try
            '2. StreamWriter オブジェクトの作成
            sw = New System.IO.StreamWriter(fs, System.Text.Encoding.GetEncoding("UTF-8"))

            '3. テキストを書き込む (返り値の StreamWriter も同じ)
            sw.WriteLine(Now.ToString("HH:mm:ss.fff") & "," & strLog)

            'バッファに残っているデータを書き出す
            sw.Flush()

        Finally
            '4. StreamWriter を閉じる
            If sw IsNot Nothing Then
                ' Closing the writer also closes fs. The fs calls in step 5 then repeat on a
                ' closed stream, which FileStream allows, and they still close fs if the writer
                ' was never created.
                sw.Close()
                sw.Dispose()
            End If

            '5. FileStream を閉じる
            If fs IsNot Nothing Then
                fs.Close()
                fs.Dispose()
            End If
        End Try


    End Sub

    ''' <summary>LogファイルにApplicationLogを記入します。</summary>
    Public Sub WriteAppLog(ByVal strLog As String)
        Dim strFolderName As String = gstrLogsFolder & "/" & "AppLog" & "/" & Now.ToString("yyyy-MM-dd")

        ' フォルダ生成
        If System.IO.Directory.Exists(strFolderName) = False Then
            Try
                System.IO.Directory.CreateDirectory(strFolderName)

            Catch ex As Exception

            End Try
        End If

        '---------------------------------------------------------------------------------------
        '---------------------------------------------------------------------------------------
        '1. FileStream オブジェクトの作成
        Dim strOutputFileName As String = strFolderName & "/" & "DO_AppLog_" & Now.ToString("yyyy-MM-dd") & ".txt"
        Dim fs As New System.IO.FileStream( _
            strOutputFileName, _
            System.IO.FileMode.Append, _
            System.IO.FileAccess.Write, _
            System.IO.FileShare.ReadWrite)

        Dim sw As System.IO.StreamWriter = Nothing
        Try
            '2. StreamWriter オブジェクトの作成
            sw = New System.IO.StreamWriter(fs, System.Text.Encoding.GetEncoding("UTF-8"))

            '3. テキストを書き込む (返り値の StreamWriter も同じ)
            sw.WriteLine(Now.ToString("HH:mm:ss.fff") & "," & strLog)

            'バッファに残っているデータを書き出す
            sw.Flush()

        Finally
            '4. StreamWriter を閉じる
            If Not sw Is Nothing Then
                sw.Close()
                sw.Dispose()
            End If

            '5. FileStream を閉じる
            If Not fs Is Nothing Then
                fs.Close()
                fs.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>LogファイルにSocketLogを記入します。</summary>
    Public Sub WriteSocketLog(ByVal strStat As String, ByVal strLog As String)
        Dim strFolderName As String = gstrLogsFolder & "/" & "SockLog" & "/" & Now.ToString("yyyy-MM-dd")

        ' フォルダ生成
        If System.IO.Directory.Exists(strFolderName) = False Then
            Try
                System.IO.Directory.CreateDirectory(strFolderName)

            Catch ex As Exception

            End Try
        End If

        '---------------------------------------------------------------------------------------
        '---------------------------------------------------------------------------------------
        '1. FileStream オブジェクトの作成
        Dim arrLogPack() As String = Split(strLog, ":")

        ' Messages named Time, Timer or ConnectionStatus are dropped without writing, although the
        ' day folder has already been created.
        If arrLogPack(0) = "Time" Or arrLogPack(0) = "Timer" Or arrLogPack(0) = "ConnectionStatus" Then
            Exit Sub
        End If
        'NameのMW(?)のクエスチョンマークをファイル名に使えないため、増した
        arrLogPack(0) = Replace(arrLogPack(0), "?", "")

        ' Each call makes its own file. For example, strStat "Recv" and strLog "Quote:1.2" give
        ' "PDO_SockLog_<yyyyMMdd_HHmmss-fff>_R_Quote.txt". strStat needs at least one character or
        ' Substring throws. Two calls in the same millisecond with the same letter and name append
        ' to one file.
        Dim strOutputFileName As String = strFolderName & "/" & "PDO_SockLog" & "_" & Now.ToString("yyyyMMdd_HHmmss-fff") & "_" & strStat.Substring(0, 1) & "_" & arrLogPack(0) & ".txt"
        Dim fs As New System.IO.FileStream( _
            strOutputFileName, _
            System.IO.FileMode.Append, _
            System.IO.FileAccess.Write, _
            System.IO.FileShare.ReadWrite)

        Dim sw As System.IO.StreamWriter = Nothing
        Try
            '2. StreamWriter オブジェクトの作成
            sw = New System.IO.StreamWriter(fs, System.Text.Encoding.GetEncoding("UTF-8"))

            '3. テキストを書き込む (返り値の StreamWriter も同じ)
            sw.WriteLine(strStat & "," & strLog)

            'バッファに残っているデータを書き出す
            sw.Flush()

        Finally
            '4. StreamWriter を閉じる
            If Not sw Is Nothing Then
                sw.Close()
                sw.Dispose()
            End If

            '5. FileStream を閉じる
            If Not fs Is Nothing Then
                fs.Close()
                fs.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>LogファイルにSocketLogを記入します。</summary>
    Public Sub WriteSocketLog2(ByVal strStat As String, ByVal strLog As String)
        Dim strFolderName As String = gstrLogsFolder & "/" & "SockLog" & "/" & Now.ToString("yyyy-MM-dd")

        ' フォルダ生成
        If System.IO.Directory.Exists(strFolderName) = False Then
            Try
                System.IO.Directory.CreateDirectory(strFolderName)

            Catch ex As Exception

            End Try
        End If

        '---------------------------------------------------------------------------------------
        '---------------------------------------------------------------------------------------
        '1. FileStream オブジェクトの作成
        Dim arrLogPack() As String = Split(strLog, ":")

        If arrLogPack(0) = "Time" Or arrLogPack(0) = "Timer" Or arrLogPack(0) = "ConnectionStatus" Then
            Exit Sub
        End If
        'NameのMW(?)のクエスチョンマークをファイル名に使えないため、増した
        arrLogPack(0) = Replace(arrLogPack(0), "?", "")

        ' Identical to WriteSocketLog except that the file name starts with "BDO_" instead of
        ' "PDO_".
        Dim strOutputFileName As String = strFolderName & "/" & "BDO_SockLog" & "_" & Now.ToString("yyyyMMdd_HHmmss-fff") & "_" & strStat.Substring(0, 1) & "_" & arrLogPack(0) & ".txt"
        Dim fs As New System.IO.FileStream( _
            strOutputFileName, _
            System.IO.FileMode.Append, _
            System.IO.FileAccess.Write, _
            System.IO.FileShare.ReadWrite)

        Dim sw As System.IO.StreamWriter = Nothing
        Try
            '2. StreamWriter オブジェクトの作成
            sw = New System.IO.StreamWriter(fs, System.Text.Encoding.GetEncoding("UTF-8"))

            '3. テキストを書き込む (返り値の StreamWriter も同じ)
            sw.WriteLine(strStat & "," & strLog)

            'バッファに残っているデータを書き出す
            sw.Flush()

        Finally
            '4. StreamWriter を閉じる
            If Not sw Is Nothing Then
                sw.Close()
                sw.Dispose()
            End If

            '5. FileStream を閉じる
            If Not fs Is Nothing Then
                fs.Close()
                fs.Dispose()
            End If
        End Try
    End Sub


    ''' <summary>LogファイルにMemoryLogを記入します。</summary>
    Public Sub WriteMemoryLog()
        ' All of the work is inside this Try, so a failed memory log never reaches the caller.
        Try
            Dim MemoryInfo As String = ""
            '------------------------------------------------------
            'GCの情報
            MemoryInfo += "GC_TOTAL_MEMORY:" + (System.GC.GetTotalMemory(False) / 1024).ToString("F7").PadLeft(16) + " KB" + ", "
            '------------------------------------------------------
            'プロセスの情報
            Dim strMemorySize As String
            Using p As System.Diagnostics.Process = System.Diagnostics.Process.GetCurrentProcess()

                'プロセスの情報を更新する
                p.Refresh()
                ' "/" on a Long gives a Double, so fractions can appear. For example, 10240500
                ' bytes shows as "10000.48828125". PadLeft(8) only pads values shorter than eight
                ' characters.
                MemoryInfo += "PRIVATE_NEMORY:" + (p.PrivateMemorySize64 / 1024).ToString.PadLeft(8) + " KB" + ", "
                MemoryInfo += "WORKING_SET:" + (p.WorkingSet64 / 1024).ToString.PadLeft(8) + " KB" + ", "
                MemoryInfo += "VIRTUAL_MEMORY:" + (p.VirtualMemorySize64 / 1024).ToString.PadLeft(8) + " KB"
                strMemorySize = (p.VirtualMemorySize64 / 1024).ToString.PadLeft(8) + "KB"
                p.Close()

            End Using
            Dim strFolderName As String = gstrLogsFolder & "/" & "MemoryLog" & "/" & Now.ToString("yyyy-MM-dd")
            ' CreateDirectory does nothing when the folder exists, so no Exists check is needed
            ' here.
            System.IO.Directory.CreateDirectory(strFolderName)
            ' AppendAllText creates the file if needed. The line is
            ' "HH:mm:ss.fff,GC_TOTAL_MEMORY:..., ...".
            System.IO.File.AppendAllText(strFolderName & "/" & "MemoryLog_" & Now.ToString("yyyy-MM-dd") & ".txt", Now.ToString("HH:mm:ss.fff") & "," & MemoryInfo & vbCrLf)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>LogファイルにOperationLogを記入します。</summary>
    Public Sub WriteCriticalLog(ByVal intClassCode As Integer, ByVal intSegmentCode As Integer, ByVal intStartingOrder As Integer, ByVal strMessage As String)


        Dim CFolderName As String = gstrLogsFolder & "/" & "CriticalLog" & "/" & Now.ToString("yyyy-MM-dd")
        ' フォルダ生成
        If System.IO.Directory.Exists(CFolderName) = False Then
            Try
                System.IO.Directory.CreateDirectory(CFolderName)
            Catch ex As Exception
            End Try
        End If

        'ファイル名
        Dim FileName As String = Now.ToString("yyyyMMdd_HHmmss-fff") & ".txt"

        'ファイル生成
        Dim swCriticalLog As System.IO.StreamWriter = New System.IO.StreamWriter(CFolderName & "/" & FileName, True, System.Text.Encoding.GetEncoding("UTF-8"))
        Dim strCriticalLog As String = ""
        ' For example, (3, 12, 5, "x") writes the lines "ClassCode= 03", "SegmentCode=12",
        ' "StartingOrder=05" and "Message=x". The "00" format pads to two digits but does not cut
        ' longer numbers.
        strCriticalLog += "ClassCode= " & intClassCode.ToString("00") & vbCrLf
        strCriticalLog += "SegmentCode=" & intSegmentCode.ToString & vbCrLf
        strCriticalLog += "StartingOrder=" & intStartingOrder.ToString("00") & vbCrLf
        strCriticalLog += "Message=" & strMessage
        swCriticalLog.WriteLine(strCriticalLog)
        swCriticalLog.Close()
    End Sub
End Module
