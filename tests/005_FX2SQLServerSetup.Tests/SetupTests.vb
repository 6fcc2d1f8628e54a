Imports System.IO
Imports Xunit

' Drives frmMain as its user does: the form is shown, "セットアップ開始" is clicked and MainProc
' runs its three steps against the SETUP.EXE and OLE DB stand-ins (stubs/SqlServer).
Public Class SetupTests

    Private Shared ReadOnly Stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../stubs/SqlServer"))
    ''' <summary>
    ''' An absolute path to today's log, shared by every run; RunSetup reads only what each run
    ''' appends.
    ''' </summary>
    Private Shared ReadOnly LogFile As String = "/Logs/FxSelfUpdater/" & Now.ToString("yyyy-MM-dd") & ".txt"

    ' Runs one setup in a fresh working folder; SETUP.EXE is on PATH only when withSetup.
    ' Returns the form's result texts and the log lines it wrote.
    Private Shared Function RunSetup(withSetup As Boolean, Optional installed As String = Nothing, Optional closeBox As Boolean = False) As Dictionary(Of String, String)
        ' Each run gets a new folder, so a setup starts with no instances file and no leftover
        ' ini.
        Dim work As String = Path.Combine(Path.GetTempPath(), "fx2sqlsetup-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(work)
        ' Seeds the instances list as if an instance were already installed.
        If installed IsNot Nothing Then File.WriteAllText(Path.Combine(work, "instances"), installed & vbLf)
        Environment.SetEnvironmentVariable("SQLSERVER_STANDIN_DIR", work)
        Dim path0 As String = String.Join(":", Environment.GetEnvironmentVariable("PATH").Split(":"c).Where(Function(p) Not p.Contains("stubs/SqlServer")))
        Environment.SetEnvironmentVariable("PATH", If(withSetup, Stubs & ":", "") & path0)
        Dim cwd As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = work
        ' Records the log's length before the run, or 0 if there is no log yet; the read below
        ' starts there, so only this run's lines are returned.
        Dim logStart As Long = If(File.Exists(LogFile), New FileInfo(LogFile).Length, 0)
        Dim r As New Dictionary(Of String, String)
        Try
            ' The form is built, clicked and closed on its own STA thread, which Windows Forms
            ' needs, while this thread waits at the Join.
            Dim t As New Threading.Thread(
                Sub()
                    Dim f As New FX2SQLServerSetup.frmMain()
                    f.Show()
                    Application.DoEvents()
                    ' Finds a control by name anywhere in the form; a name that is not found
                    ' throws at the index.
                    Dim c = Function(n As String) f.Controls.Find(n, True)(0)
                    ' the title-bar close box, clicked while the setup runs
                    Dim closer As New Timer With {.Interval = 10, .Enabled = closeBox}
                    AddHandler closer.Tick, Sub()
                                                closer.Stop()
                                                f.Close()
                                            End Sub
                    Try
                        ' PerformClick raises Click synchronously on this thread; if it throws,
                        ' only the exception's type name is kept and no result texts are read.
                        CType(c("btnStart"), Button).PerformClick()
                    Catch ex As Exception
                        r("error") = ex.GetType().Name
                        Return
                    End Try
                    ' True when the close attempt disposed the form during the setup.
                    r("closed") = f.IsDisposed.ToString()
                    For Each n In {"lblResult1", "lblResult2", "lblResult3", "lblMessage"}
                        r(n) = c(n).Text
                    Next
                    ' Records whether the ini written for SETUP.EXE was left in the working
                    ' folder.
                    r("ini left") = File.Exists(Path.Combine(work, "ConfigurationFile.ini")).ToString()
                    CType(c("btnQuit"), Button).PerformClick()
                End Sub)
            t.SetApartmentState(Threading.ApartmentState.STA)
            t.Start()
            Assert.True(t.Join(TimeSpan.FromSeconds(90)), "MainProc did not finish")
            ' ReadWrite sharing lets the log be opened even while the program may still hold it
            ' for writing.
            Dim fs As New FileStream(LogFile, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            fs.Seek(logStart, SeekOrigin.Begin)
            r("log") = New StreamReader(fs, Text.Encoding.Default).ReadToEnd()
            fs.Close()
            r("installed") = If(File.Exists(Path.Combine(work, "instances")), File.ReadAllText(Path.Combine(work, "instances")), "")
        Finally
            ' The working folder and PATH are restored before the folder is deleted, even when an
            ' assert above fails.
            Environment.CurrentDirectory = cwd
            Environment.SetEnvironmentVariable("PATH", path0)
            Directory.Delete(work, True)
        End Try
        Return r
    End Function

    <Fact>
    Public Sub StartInstallsWithTheWrittenConfigurationAndConnects()
        Dim r = RunSetup(True)
        ' SETUP.EXE read the ini that WriteConfigForSQLServer wrote: instance, SQL security and sa password.
        Assert.Equal("SQLEXPRESSFSK" & vbTab & "SQL" & vbTab & "<SA_PASSWORD>" & vbLf, r("installed"))
        Assert.Equal({"成功", "成功", "成功"}, {r("lblResult1"), r("lblResult2"), r("lblResult3")})
        Assert.StartsWith("インストールは正常に終了しました", r("lblMessage"))
        Assert.Contains("正常終了表示.", r("log"))
        Assert.Contains("終了しました.", r("log"))
        ' The ini must be gone after a successful setup.
        Assert.Equal("False", r("ini left"))
    End Sub

    <Fact>
    Public Sub CloseBoxWhileSettingUpKeepsTheWindowToTheEnd()
        Dim r = RunSetup(True, closeBox:=True)
        ' On an exception, its type name becomes the failure message.
        Assert.False(r.ContainsKey("error"), If(r.ContainsKey("error"), r("error"), ""))
        ' "False" means the close box did not dispose the form while the setup ran.
        Assert.Equal("False", r("closed"))
        Assert.Equal({"成功", "成功", "成功"}, {r("lblResult1"), r("lblResult2"), r("lblResult3")})
    End Sub

    <Fact>
    Public Sub NoSetupExeShowsErrorAndLogsWhy()
        Dim r = RunSetup(False)
        ' Without SETUP.EXE, the first step still succeeds and the two steps after it fail.
        Assert.Equal({"成功", "失敗", "失敗"}, {r("lblResult1"), r("lblResult2"), r("lblResult3")})
        Assert.StartsWith("インストール時にエラーが発生したようです", r("lblMessage"))
        Assert.Contains("KickSQLServerSetup,エラー,", r("log"))
        Assert.Contains("SQLServer SETUP.EXE 起動失敗.", r("log"))
        Assert.Contains("エラー発生表示.", r("log"))
    End Sub

    <Fact>
    Public Sub InstanceWithAnotherPasswordFailsTheConnection()
        ' SETUP.EXE refuses an instance name already in use, so sa keeps the old password.
        Dim r = RunSetup(True, "SQLEXPRESSFSK" & vbTab & "SQL" & vbTab & "other")
        Assert.Equal({"成功", "失敗", "失敗"}, {r("lblResult1"), r("lblResult2"), r("lblResult3")})
        ' The log must reach the sixth connection error before the check is reported as failed.
        Assert.Contains("SQLServer 接続エラー[6]回目.", r("log"))
        Assert.Contains("SQLServer 接続確認失敗.", r("log"))
        Assert.StartsWith("インストール時にエラーが発生したようです", r("lblMessage"))
    End Sub

End Class
