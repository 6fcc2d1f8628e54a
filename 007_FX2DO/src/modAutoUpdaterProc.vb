' Checks whether a newer or different build of an executable is waiting and hands the swap over to
' a separate updater program. The file version of the exe in the startup folder is compared with a
' copy in the NewExe subfolder of the given folder. If they differ, the updater is launched with
' the exe name, that folder and a fixed tag, and this process ends.
Imports System.IO

Module modAutoUpdaterProc


    Public Sub ExeUpdater(strExeName As String, strNewExeFolder As String)
        If File.Exists(strNewExeFolder & "\NewExe\" & strExeName) = False Then Exit Sub
        Dim strOrigExeFolder As String = Application.StartupPath
        Dim strCurrentVersion As String = GetFileVersion(strOrigExeFolder & "\" & strExeName)
        Dim strNewVersion As String = GetFileVersion(strNewExeFolder & "\NewExe\" & strExeName)
        ' Any mismatch starts an update, even an older file; an unreadable file reads as empty, so
        ' it differs from a readable one.
        If strCurrentVersion <> strNewVersion Then
            WriteAppLog("Exeの更新処理に移行します。")
            Dim ps As New Process
            ' FxSelfUpdater.exe is the fallback and is not checked for existence.
            If File.Exists(Application.StartupPath & "\FX2SelfUpdater.exe") = True Then
                ps.StartInfo.FileName = Application.StartupPath & "\FX2SelfUpdater.exe"
            Else
                ps.StartInfo.FileName = Application.StartupPath & "\FxSelfUpdater.exe"
            End If
            ps.StartInfo.Arguments = """" & strExeName & """ """ & strNewExeFolder & """ FigureExtremeEX2_DO"
            ' If Start throws, the error is swallowed and the current exe keeps running.
            Try
                ps.Start()
                WriteAppLog("▲ Exeの更新処理に移行します。")
                WriteAppLog("▲ DO [" & My.Application.Info.Version.ToString & "] を終了します。")
                WriteAppLog("▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲▲")
                End
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Function GetFileVersion(strFullFilePath As String) As String
        Try
            Dim info As FileVersionInfo = FileVersionInfo.GetVersionInfo(strFullFilePath)
            Return info.FileVersion
        Catch ex As Exception
            ' Failure yields an empty string; if both reads fail they compare equal and no update
            ' runs.
            Return ""
        End Try
    End Function

    Public Function GetMyExeName(obj As Object) As String
        Dim myLocationPath = obj.GetType().Assembly.Location
        Return Path.GetFileName(myLocationPath)
    End Function

End Module
