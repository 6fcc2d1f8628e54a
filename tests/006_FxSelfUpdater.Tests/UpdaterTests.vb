Imports System.IO
Imports System.Threading
Imports Xunit

''' <summary>
''' Runs the built self-updater (this project's reference: FxSelfUpdater.exe or FX2SelfUpdater.exe)
''' with Mono as its callers start it. 002's test project links this file too.
''' </summary>
Public Class UpdaterTests

    ''' <summary>
    ''' BaseDir is the test output folder, where the built updater and its DLLs sit; both the exe
    ''' choice below and the file copies in the update test read from it.
    ''' </summary>
    Private Shared ReadOnly BaseDir As String = AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>
    ''' Picks whichever updater build is in the output folder, checking the FX2 name first, so one
    ''' test file serves both test projects.
    ''' </summary>
    Private Shared ReadOnly UpdaterExe As String =
        If(File.Exists(Path.Combine(BaseDir, "FX2SelfUpdater.exe")), "FX2SelfUpdater.exe", "FxSelfUpdater.exe")

    ''' <summary>
    ''' Starts the updater copy inside appDir under mono, with appDir as its working folder. It
    ''' waits up to waitMs and returns the process so callers can check HasExited or kill it. A
    ''' waitMs of 0 returns at once.
    ''' </summary>
    Private Shared Function RunUpdater(appDir As String, args As String, waitMs As Integer) As Process
        ' The exe path is quoted because the temp root may hold spaces; args goes in verbatim, so
        ' callers quote their own paths.
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(appDir, UpdaterExe) & """ " & args)
        psi.UseShellExecute = False
        psi.WorkingDirectory = appDir
        Dim p As Process = Process.Start(psi)
        p.WaitForExit(waitMs)
        Return p
    End Function

    <Fact>
    Public Sub Update_BacksUpReplacesAndRestartsTarget()
        ' Each run gets its own temp root named by a fresh GUID, so repeated runs never share app,
        ' data or marker files.
        Dim root As String = Path.Combine(Path.GetTempPath(), "updater-" & Guid.NewGuid().ToString("N"))
        Dim appDir As String = Path.Combine(root, "app")
        Dim dataDir As String = Path.Combine(root, "data")
        Directory.CreateDirectory(appDir)
        Directory.CreateDirectory(Path.Combine(dataDir, "NewExe"))
        ' Copies the DLLs and the updater into appDir, so the updater runs from the same folder as
        ' the target it replaces.
        For Each f As String In Directory.GetFiles(BaseDir, "*.dll").Concat({Path.Combine(BaseDir, UpdaterExe)})
            File.Copy(f, Path.Combine(appDir, Path.GetFileName(f)))
        Next
        Dim marker As String = Path.Combine(root, "started.txt")
        ' The current target is a script that only echoes "old", so the file's text tells old from
        ' new after the run.
        File.WriteAllText(Path.Combine(appDir, "Target.exe"), "#!/bin/sh" & vbLf & "echo old" & vbLf)
        ' When the replacement runs, it writes to the marker file; that is how the test sees that
        ' the updater restarted the target.
        File.WriteAllText(Path.Combine(dataDir, "NewExe", "Target.exe"), "#!/bin/sh" & vbLf & "echo new > '" & marker & "'" & vbLf)
        ' The replacement needs the execute bit, or it cannot be started as a script once it is
        ' copied over.
        Process.Start("chmod", "+x """ & Path.Combine(dataDir, "NewExe", "Target.exe") & """").WaitForExit()

        ' Passes the target file name, the quoted data folder and a third token, then allows 60
        ' seconds to finish.
        Dim p As Process = RunUpdater(appDir, "Target.exe """ & dataDir & """ FigureExtremeEX2_DO", 60000)
        Assert.True(p.HasExited, "the updater ends itself")

        ' Each ? in the pattern matches one character of the timestamp prefix on the backup's
        ' name; Assert.Single requires exactly one such backup.
        Dim backups As String() = Directory.GetFiles(appDir, "????-??-??_??-??-??_Target.exe")
        Assert.Single(backups)
        Assert.Contains("echo old", File.ReadAllText(backups(0)))
        Assert.Contains("echo new", File.ReadAllText(Path.Combine(appDir, "Target.exe")))
        ' The updater logs under the data folder in Logs/FxSelfUpdater, in one file per day named
        ' after today's date.
        Dim log As String = File.ReadAllText(Path.Combine(dataDir, "Logs", "FxSelfUpdater", Now.ToString("yyyy-MM-dd") & ".txt"))
        Assert.Contains("プログラムの更新処理は成功.", log)
        Assert.Contains("プログラム[Target.exe]の起動は成功です.", log)
        Assert.True(File.Exists(marker), "the new target was started")
    End Sub

    <Fact>
    Public Sub WrongArgumentCount_WritesLogLine()
        ' With no data folder argument the log folder is "<nothing>/Logs/FxSelfUpdater", at the file system's root.
        Dim logFile As String = "/Logs/FxSelfUpdater/" & Now.ToString("yyyy-MM-dd") & ".txt"
        ' The day's log at the root can hold lines from earlier runs, so only a count above this
        ' baseline proves that this run wrote one.
        Dim before As Integer = If(File.Exists(logFile), File.ReadAllLines(logFile).Count(Function(l) l.Contains("起動パラメータ異常")), 0)
        ' waitMs is 0 because the updater stays open behind an error box; the loop below polls the
        ' log instead.
        Dim p As Process = RunUpdater(Path.GetDirectoryName(Path.Combine(BaseDir, UpdaterExe)), "only-one-argument", 0)
        Try
            ' Polls the log every 200 ms for up to 30 seconds and stops as soon as a new matching
            ' line appears.
            Dim deadline As Date = Now.AddSeconds(30)
            Dim after As Integer = 0
            Do While Now < deadline
                If File.Exists(logFile) Then after = File.ReadAllLines(logFile).Count(Function(l) l.Contains("起動パラメータ異常、パラメータの数は[2]でした。"))
                If after > before Then Exit Do
                Thread.Sleep(200)
            Loop
            Assert.True(after > before, "the wrong-argument log line is written")
        Finally
            ' the error box waits for its OK: close the program as its user would
            If Not p.HasExited Then p.Kill()
        End Try
    End Sub

End Class
