Imports System.IO

''' <summary>
''' Self-update of SPG over FTP: the new exe is fetched from the RS PC (gstrIP1, port 21,
''' anonymous) with modComnetFTP, then the self-updater is started as ExeUpdater does in DO/VC.
''' </summary>
Module modSelfUpdater

    ' The folder that holds NewExe\, handed to the self-updater as its data folder.
    Private Const NEW_EXE_ROOT As String = "c:/FX2Spg"

    ''' <summary>
    ''' Writes one line "date,time,module,function,error,message" to the self-update log, one file
    ''' a day. Nothing is written when both error and message are empty.
    ''' </summary>
    Public Sub WriteSelfUpdaterTextLog(strModule As String, strFunction As String, strErr As String,
                                       Optional strMessage As String = "")
        If strErr.Trim = "" And strMessage.Trim = "" Then Exit Sub

        Dim strFolder As String = gstrLogFolder & "/SelfUpdater"
        Try
            Directory.CreateDirectory(strFolder)
            Using sw As New StreamWriter(strFolder & "/" & Now.ToString("yyyy-MM-dd") & ".txt", True, System.Text.Encoding.UTF8)
                sw.Write(Now.ToString("yyyy/MM/dd") & "," & Now.ToString("HH:mm:ss") & "," & strModule & "," & strFunction & ",")
                If strErr <> "" And strMessage <> "" Then
                    sw.Write(strErr & "," & strMessage & vbCrLf)
                ElseIf strErr <> "" Then
                    sw.Write(strErr & vbCrLf)
                Else
                    sw.Write("," & strMessage & vbCrLf)
                End If
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fetches NewExe/&lt;exe&gt; from the FTP server on gstrIP1 into c:/FX2Spg/NewExe and, when
    ''' its version differs from the running exe, starts the self-updater and ends SPG.
    ''' </summary>
    ''' <returns>1 no update, 0 updated, -1 catalog fetch failed, -2 exe fetch failed,
    ''' -9 updater launch failed</returns>
    Public Function ExeUpdaterByFtp(strExeName As String) As Integer
        Dim strUri As String = "ftp://" & gstrIP1 & "/NewExe/"

        ' The catalog is the NewExe folder's listing on the server.
        Dim strFiles() As String = Nothing
        If cFtpGetDirectory(strUri, strFiles) <> cFTP_SUCCESS Then Return -1
        If Array.IndexOf(strFiles, strExeName) < 0 Then Return 1

        Dim strNewExe As String = NEW_EXE_ROOT & "/NewExe/" & strExeName
        Try
            Directory.CreateDirectory(NEW_EXE_ROOT & "/NewExe")
        Catch ex As Exception
        End Try
        If cFtpGetFile(strUri & strExeName, strNewExe, cFTP_USE_BINARY) <> cFTP_SUCCESS Then Return -2

        ' As in ExeUpdater, any difference of version starts the update.
        Dim strCurrentVersion As String = ""
        Dim strNewVersion As String = ""
        Try
            strCurrentVersion = GetFileVersion(Application.StartupPath & "/" & strExeName)
            strNewVersion = GetFileVersion(strNewExe)
        Catch ex As Exception
        End Try
        If strCurrentVersion = strNewVersion Then Return 1

        WriteAppLog("Exeの更新処理に移行します。")
        Dim ps As New Process
        If File.Exists(Application.StartupPath & "/FX2SelfUpdater.exe") Then
            ps.StartInfo.FileName = Application.StartupPath & "/FX2SelfUpdater.exe"
        Else
            ps.StartInfo.FileName = Application.StartupPath & "/FxSelfUpdater.exe"
        End If
        ps.StartInfo.Arguments = strExeName & " " & NEW_EXE_ROOT & " FigureExtremeEX2_SPG"
        Try
            ps.Start()
        Catch ex As Exception
            Return -9
        End Try
        WriteAppLog("▲ SPG [" & My.Application.Info.Version.ToString & "] を終了します。")
        WriteSelfUpdaterTextLog("modSelfUpdater", "ExeUpdaterByFtp", "", "FTPによるEXE更新-正常終了")
        End
        Return 0
    End Function

End Module
