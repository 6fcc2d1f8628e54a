Imports System.IO
Imports Xunit

Public Class StartTests

    <Fact>
    Public Sub ProgramStartWritesSetupLog()
        ' Started as its user starts it: My.Application opens frmMain, whose Load writes the log
        ' of today beside the program.
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "FxSetup.exe")
        Dim log As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SetupLog_" & Now.ToString("yyyy-MM-dd") & ".txt")
        If File.Exists(log) Then File.Delete(log)
        ' Runs under mono without the shell, so p is the program itself and can be killed.
        Using p As Process = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            Dim limit As Date = Now.AddSeconds(30)
            ' Polls every 200 ms, for 30 seconds at most, until the log exists or the program
            ' quits.
            While Now < limit AndAlso Not p.HasExited AndAlso Not File.Exists(log)
                Threading.Thread.Sleep(200)
            End While
            Threading.Thread.Sleep(500)
            If Not p.HasExited Then p.Kill()
            p.WaitForExit()
        End Using
        ' The log must hold exactly one line: an optional byte order mark, a time of three
        ' two-digit fields, a comma, the message and a line break.
        Assert.Matches("^\uFEFF?\d\d:\d\d:\d\d,起動しました\.\r?\n$", File.ReadAllText(log))
    End Sub

End Class
