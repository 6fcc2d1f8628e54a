Imports System.IO
Module modLog

    ''' <summary>
    ''' Appends one comma-separated line per call to a daily file under the data folder's
    ''' Logs/FxSelfUpdater path. The file is named after the current date.
    ''' </summary>
    Public Sub WriteTextLog(strModule As String _
                        , strFunction As String _
                        , strErr As String _
                        , Optional strMessage As String = "")
        Dim strLogFile As String
        ' The emptiness check uses trimmed values, so whitespace-only input writes nothing. The
        ' column branches below compare the untrimmed values.
        If strErr.Trim = "" And strMessage.Trim = "" Then
            'エラーメッセージにもログメッセージにも何もなかったので即抜け
            Exit Sub
        End If
        Dim pstrLogFolder As String = gstrDataFolder & "/Logs/FxSelfUpdater"
        Try
            ' CreateDirectory does nothing when the folder already exists. Any failure here is
            ' ignored and would surface when the StreamWriter opens the file.
            System.IO.Directory.CreateDirectory(pstrLogFolder)
        Catch ex As Exception

        End Try

        Dim sw As StreamWriter
        strLogFile = pstrLogFolder & "/" & Now.ToString("yyyy-MM-dd")
        ' The file is opened in append mode with the system default encoding, and it is closed
        ' again within each call, so no handle stays open between calls.
        sw = New StreamWriter(strLogFile & ".txt", True, System.Text.Encoding.Default)
        sw.Write(Now.ToString("yyyy/MM/dd") & ",")
        sw.Write(Now.ToString("HH:mm:ss") & ",")
        sw.Write(strModule & ",")
        sw.Write(strFunction & ",")
        ' Columns are date, time, module, function, error, message. An empty error still writes
        ' its comma so the message stays in the sixth column. An error with no message ends the
        ' line after the fifth column.
        If Not strErr = "" And Not strMessage = "" Then
            sw.Write(strErr & ",")
            sw.Write(strMessage & vbCrLf)
        ElseIf Not strErr = "" And strMessage = "" Then
            sw.Write(strErr & vbCrLf)
        ElseIf strErr = "" And Not strMessage = "" Then
            sw.Write(",")
            sw.Write(strMessage & vbCrLf)
        Else
            sw.Write(vbCrLf)
        End If

        sw.Close()
        sw = Nothing
    End Sub

    ''' <summary>
    ''' Writes a block of timestamped lines plus a dashed separator to a different daily file in the
    ''' data folder's Logs folder. The folder is not created here. When bolForceQuit is set, the
    ''' message is shown and End terminates the process.
    ''' </summary>
    Public Sub WriteSimpleLog(strMessage As String _
                            , strFunction As String _
                            , Optional bolForceQuit As Boolean = False)

        Dim swLog As StreamWriter
        Dim strLog As String

        Dim logdir As String = gstrDataFolder & "/Logs"

        strLog = logdir & "/Logs_" & Format(Now, "yyyy-MM-dd") & ".txt"

        swLog = New StreamWriter(strLog, True)

        With swLog

            .WriteLine(Format(Now, "yyyy/MM/dd HH:mm:ss") & " " & strMessage)
            If Not strFunction = "" Then
                .WriteLine(Format(Now, "yyyy/MM/dd HH:mm:ss") & " " & strFunction)
            End If
            .WriteLine("-------------------------------------------------------------------------------")
            .Close()
        End With

        If bolForceQuit = True Then

            MessageBox.Show("致命的エラーのためアプリケーションを強制終了します。理由は以下の通りです。" & vbLf & _
                            "『" & strMessage & "』", "異常中断", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            End
        End If

    End Sub
    Public Sub WriteMemoryLog()

    End Sub
End Module
