Imports System.IO
Imports System.Threading
Imports Xunit

''' <summary>
''' Every test does its UI work through Run on the shared STA thread, and ends by hiding frmStart
''' rather than closing it, so NewStart can show the same default instance again.
''' </summary>
Public Class StartAndCisTests

    ''' <summary>
    ''' RsServer.exe is expected in this folder, beside the test assembly.
    ''' </summary>
    Private Shared ReadOnly BinDir As String = AppDomain.CurrentDomain.BaseDirectory

    ''' <summary>
    ''' Must be called inside a Run body; pumps messages for up to 5 seconds until the default
    ''' frmStart is visible.
    ''' </summary>
    Private Shared Function NewStart() As Form
        Dim frm As Form = DefaultForm("frmStart")
        frm.Show()
        Pump(Function() frm.Visible, 5)
        Return frm
    End Function

    <Fact>
    Public Sub StartShowsSeatsAndStoresTheChosenSeat()
        ' SelectedNo is put back afterwards even when an assertion fails.
        KeepSettings(AddressOf SeatChoice, "SelectedNo")
    End Sub

    Private Sub SeatChoice()
        Run(Sub()
                Settings().SetValue("SelectedNo", "1")
                Dim frm As Form = NewStart()
                ' Seat buttons are the ones whose Tag is an Integer; any other buttons on the form
                ' are left out of the count.
                Dim seats = frm.Controls.OfType(Of Button)().Where(Function(b) TypeOf b.Tag Is Integer).ToList()
                Assert.Equal(35, seats.Count)
                Assert.Contains(seats, Function(b) b.Text = "Referee + Judge No.12")
                Dim cis1 As Button = seats.Single(Function(b) b.Text = "CIS No.1")
                ' Choosing CIS No.1 turns it green and stores "41", not "1", as SelectedNo.
                ' Choosing Judge No.1 afterwards turns the CIS button gray and stores "1" again.
                cis1.PerformClick()
                Assert.Equal(Color.Green, cis1.BackColor)
                Assert.Equal("41", Settings().GetValue("SelectedNo"))
                seats.Single(Function(b) b.Text = "Judge No.1").PerformClick()
                Assert.Equal(Color.Gray, cis1.BackColor)
                Assert.Equal("1", Settings().GetValue("SelectedNo"))
                frm.Hide()
            End Sub)
    End Sub

    <Fact>
    Public Sub EnvironmentSettingsSaveToTheRegistryAndReadBack()
        KeepSettings(AddressOf EnvironmentRoundTrip, "IP", "Port", "VideoStreamPath")
    End Sub

    Private Sub EnvironmentRoundTrip()
        Run(Sub()
                NewStart().Hide()
                Dim env As New BELREVIK.frmEnvironment()
                env.Show()
                Find(Of TextBox)(env, "txtIP").Text = "127.0.0.2"
                Find(Of TextBox)(env, "txtPort").Text = "24077"
                Find(Of TextBox)(env, "txtVideoStreamPath").Text = "rtsp://Cam01/Stream1"
                ' OK must write the text boxes to the registry. A second, new form instance then
                ' checks that the values come back from there and not from the first form.
                Find(Of Button)(env, "btnOK").PerformClick()
                Assert.Equal("127.0.0.2", Settings().GetValue("IP"))
                Assert.Equal("24077", Settings().GetValue("Port"))

                Dim env2 As New BELREVIK.frmEnvironment()
                env2.Show()
                Assert.Equal("24077", Find(Of TextBox)(env2, "txtPort").Text)
                Assert.Equal("rtsp://Cam01/Stream1", Find(Of TextBox)(env2, "txtVideoStreamPath").Text)
                env2.Dispose()
            End Sub)
    End Sub

    <Fact>
    Public Sub CisSeatRunsTheCisScreenOverRs()
        ' The test overwrites IP and Port and picks a CIS seat; all three values are restored
        ' afterwards.
        KeepSettings(AddressOf CisRun, "IP", "Port", "SelectedNo")
    End Sub

    Private Sub CisRun()
        Dim rs As New Process()
        ' RsServer.exe runs under mono on port 24001. Its stdout is collected to see what the CIS
        ' screen sent, and its stdin is used to push protocol lines to that screen.
        rs.StartInfo = New ProcessStartInfo("mono", """" & Path.Combine(BinDir, "RsServer.exe") & """ 24001") With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True}
        Dim rsOut As New List(Of String)
        AddHandler rs.OutputDataReceived, Sub(s, e)
                                              ' OutputDataReceived fires on a pool thread, so
                                              ' rsOut is locked here and in said. Null Data marks
                                              ' the end of the stream.
                                              If e.Data IsNot Nothing Then SyncLock rsOut : rsOut.Add(e.Data) : End SyncLock
                                          End Sub
        rs.Start()
        rs.BeginOutputReadLine()
        Dim said = Function(text As String)
                       SyncLock rsOut
                           Return rsOut.Any(Function(l) l.Contains(text))
                       End SyncLock
                   End Function
        Try
            ' Waits up to 10 seconds for the server to print LISTEN before the program is pointed
            ' at it.
            Assert.True(SpinWait.SpinUntil(Function() said("LISTEN"), 10000))
            Run(Sub()
                    Settings().SetValue("IP", "127.0.0.1")
                    Settings().SetValue("Port", "24001")
                    ' Reloads settings so the new IP and Port are used when the CIS screen
                    ' connects.
                    CallModule("modJS", "ReadConfig")
                    Dim start As Form = NewStart()
                    start.Controls.OfType(Of Button)().Single(Function(b) b.Text = "CIS No.1").PerformClick()
                    Dim phase As Integer = 0
                    Dim closing, boxClicked As Boolean
                    Dim seen As New List(Of String)
                    ' A WinForms timer keeps ticking on this thread inside the CIS screen's modal
                    ' loop, so checks can run while btnRun's click has not returned yet.
                    Dim tmr As New Windows.Forms.Timer With {.Interval = 100}
                    Dim sw = Stopwatch.StartNew
                    ' Runs inside the CIS screen's modal loop: checks the screen, feeds RS lines, then quits.
                    AddHandler tmr.Tick,
                        Sub()
                            ' Both forms are looked up by Name on each tick because the program
                            ' creates them on its own.
                            Dim cis As Form = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(f) f.Name = "frmMainCis")
                            Dim box As Form = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(f) f.Name = "frmMessageBox")
                            ' Once closing is set, the only remaining job is to answer the
                            ' confirmation box with Yes, exactly once.
                            If closing Then
                                If box IsNot Nothing AndAlso Not boxClicked Then
                                    boxClicked = True
                                    ' BeginInvoke lets the click run after this tick returns,
                                    ' inside the box's own loop, rather than nesting it in the
                                    ' timer handler.
                                    box.BeginInvoke(New MethodInvoker(AddressOf Find(Of Button)(box, "btnYes").PerformClick))
                                End If
                            ElseIf cis Is Nothing Then
                                Return
                            ElseIf sw.Elapsed.TotalSeconds > 30 Then
                                closing = True
                                cis.BeginInvoke(New MethodInvoker(AddressOf cis.Close))
                            ElseIf phase = 0 AndAlso said("I am CIS01") Then
                                seen.Add(Find(Of Label)(cis, "lblPrimaryStatus").Text)
                                seen.Add(Find(Of Label)(cis, "lblCisID").Text)
                                rs.StandardInput.WriteLine("@CIS01 competitor:3:X:Taro YAMADA:JPN::")
                                rs.StandardInput.WriteLine("@CIS01 elements:1:3Lz+3T<:0")
                                rs.StandardInput.WriteLine("@CIS01 tojspc:all:2:1:0:Composition")
                                rs.StandardInput.WriteLine("@CIS01 results:1:1:Anna A::USA:x:99.50:2:2:Taro YAMADA::JPN:x:88.10:2")
                                rs.StandardInput.WriteLine("@CIS01 point1:40.00:35.12:1.00:0.00/x/74.12:1:74.12:1/80.00:80.00:82.00:82.00")
                                ' Ten placements, then nine: the tenth row must not keep the first list's entry.
                                rs.StandardInput.WriteLine("@CIS01 results:" & String.Join(":", Enumerable.Range(1, 10).Select(Function(i) i & ":" & i & ":Skater " & i & "::FRA:x:" & (100 - i) & ".00")) & ":2")
                                ' The second list is two fixed rows, generated rows 3 to 8 and a
                                ' ninth row, nine rows in all, so slot 10 has to be cleared.
                                rs.StandardInput.WriteLine("@CIS01 results:1:1:Anna A::USA:x:99.50:2:2:Taro YAMADA::JPN:x:88.10:" & String.Join(":", Enumerable.Range(3, 6).Select(Function(i) i & ":" & i & ":Skater " & i & "::FRA:x:" & (100 - i) & ".00")) & ":9:9:Nina NINE::FRA:x:50.00:2")
                                rs.StandardInput.Flush()
                                phase = 1
                            ElseIf phase = 1 Then
                                ' AllLabels is used because the labels sit at different nesting
                                ' depths.
                                Dim texts = AllLabels(cis).Select(Function(l) l.Text).ToList()
                                ' Waits until every pushed line shows on screen: the element text,
                                ' the name and nation on two lines, the component heading, a
                                ' non-empty segment point and the second list's ninth row.
                                If texts.Contains("3Lz+3T<") AndAlso texts.Contains("Taro YAMADA" & vbCrLf & "JPN") AndAlso texts.Contains("Composition") AndAlso Find(Of Label)(cis, "lblSegmentPoint").Text <> "" AndAlso texts.Any(Function(t) t.StartsWith("Nina NINE")) Then
                                    seen.Add(Find(Of Label)(cis, "lblName1").Text)
                                    seen.Add(Find(Of Label)(cis, "lblSegmentPoint").Text)
                                    ' Records whether row 10 still shows the first list's entry,
                                    ' and whether nine rows bring up scroll buttons.
                                    seen.Add(If(texts.Any(Function(t) t.StartsWith("Skater 10")), "stale row 10", "row 10 blank"))
                                    seen.Add(If(Find(Of Button)(cis, "btnUp").Visible, "scroll buttons", "no scroll buttons"))
                                    phase = 2
                                    closing = True
                                    cis.BeginInvoke(New MethodInvoker(AddressOf cis.Close))
                                End If
                            End If
                        End Sub
                    tmr.Start()
                    ' Blocks while the CIS screen runs modally, and returns only after the timer
                    ' has closed it and answered the box.
                    DirectCast(start.Controls.Find("btnRun", True)(0), Button).PerformClick()
                    tmr.Stop()
                    ' Phase 2 shows that the phase-1 checks passed rather than the 30-second
                    ' timeout firing.
                    Assert.Equal(2, phase)
                    ' 74.12 is the total carried in the point1 line that was sent.
                    Assert.Equal({"P-Network: Connected.", "C.I.S. No.01", "Taro YAMADA", "74.12"}, seen.Take(4))
                    Assert.Equal({"row 10 blank", "no scroll buttons"}, seen.Skip(4))
                    Assert.True(start.Visible)
                    start.Hide()
                End Sub)
        Finally
            ' Done in Finally so the server process never outlives a failed test.
            If Not rs.HasExited Then rs.Kill()
            rs.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RebootAsksAndReachesExitWindowsEx()
        Dim log As String = Path.Combine(Path.GetTempPath(), "belrevik-native-" & Guid.NewGuid().ToString("N") & ".log")
        ' FX_NATIVE_LOG is set to a fresh, unique file path before the clicks; the test expects
        ' that file to stay absent after No and to get an ExitWindowsEx line after Yes.
        Environment.SetEnvironmentVariable("FX_NATIVE_LOG", log)
        Run(Sub()
                Dim start As Form = NewStart()
                ' The timer clicks the named button once and then clears answer. Setting answer to
                ' btnYes re-arms it for the second prompt.
                Dim answer As String = "btnNo"
                Dim tmr As New Windows.Forms.Timer With {.Interval = 100}
                AddHandler tmr.Tick, Sub()
                                         Dim box As Form = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(f) f.Name = "frmMessageBox")
                                         If box IsNot Nothing AndAlso box.Visible AndAlso answer <> "" Then
                                             Dim btn As Button = Find(Of Button)(box, answer)
                                             answer = ""
                                             ' The click is posted through BeginInvoke so it runs
                                             ' inside the message box's own loop.
                                             box.BeginInvoke(New MethodInvoker(AddressOf btn.PerformClick))
                                         End If
                                     End Sub
                tmr.Start()
                Find(Of Button)(start, "btnReboot").PerformClick()
                ' After No, the log file must not exist at all.
                Assert.False(IO.File.Exists(log))
                answer = "btnYes"
                Find(Of Button)(start, "btnReboot").PerformClick()
                tmr.Stop()
                start.Hide()
            End Sub)
        ' Only the file's last line is checked, after Run has returned.
        Assert.Equal("ExitWindowsEx uFlags=6 dwReason=0", IO.File.ReadAllLines(log).Last())
        IO.File.Delete(log)
    End Sub

    Private Shared Function AllLabels(ByVal parent As Control) As IEnumerable(Of Label)
        ' Recursive: yields the direct labels first, then the labels of every child control at any
        ' depth.
        Return parent.Controls.OfType(Of Label)().Concat(parent.Controls.Cast(Of Control)().SelectMany(Function(c) AllLabels(c)))
    End Function

    <Fact>
    Public Sub VideoSettingsWriteVideoConfigXml()
        Run(Sub()
                NewStart().Hide()
                ' The file is deleted first, so its existence after Show proves that opening
                ' frmVideoSettings writes it.
                Dim file As String = Path.Combine(CStr(CallModule("modCommon", "GetAppPath")), "VideoConfig.xml")
                IO.File.Delete(file)
                Dim frm As Form = DefaultForm("frmVideoSettings")
                frm.Show()
                Assert.True(IO.File.Exists(file))
                Dim tree As TreeView = Find(Of TreeView)(frm, "TreeViewJ")
                Assert.Equal({"Men", "Ladies", "Pairs", "Ice Dance", "Synchronized Skating"}, tree.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                tree.Nodes(0).Nodes(4).Checked = False      ' Judge / Men / SeekBar
                tree.Nodes(0).Nodes(2).Checked = True       ' Judge / Men / TimeMeasuring
                ' Apply saves the file. A fresh clsVideoConfig then reads it back: the two changed
                ' entries must differ from defaults, and untouched ones such as the Ladies seek
                ' bar must stay on.
                Find(Of Button)(frm, "btnApply").PerformClick()

                Dim config As New BELREVIK.clsVideoConfig()
                Assert.True(config.LoadConfigFile())
                Assert.False(config.Settings.Judge.Men.SeekBar.IsUsed)
                Assert.True(config.Settings.Judge.Men.TimeMeasuring.IsUsed)
                Assert.True(config.Settings.Judge.Ladies.SeekBar.IsUsed)
                Assert.True(config.Settings.Referee.Men.VideoController.IsUsed)
            End Sub)
    End Sub

    <Fact>
    Public Sub LoggerWritesItsFilesAndTheMenuErasesThem()
        ' A unique folder, so this test never sees log files written by other tests.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "belrevik-log-" & Guid.NewGuid().ToString("N"))
        Dim old As String = BELREVIK.Logging.LogDirectory
        Dim logger As New BELREVIK.Logger()
        ' Removes the logger's empty default folder, as Run does, before redirecting.
        If Not Directory.EnumerateFileSystemEntries(logger.LogDirectory).Any() Then Directory.Delete(logger.LogDirectory)
        logger.LogDirectory = dir
        BELREVIK.Logging.LogDirectory = dir
        logger.WriteAppLog("app line")
        logger.WriteOpeLog("ope line", "07S03")
        logger.WriteSocketLog("sock line")
        Dim day As String = Date.Now.ToString("yyyy-MM-dd")
        ' The names come from the clock: at 14:05 the app log is
        ' AppLog/<day>/JS_AppLog_<day>_14.txt.
        Dim app As String = Path.Combine(dir, "AppLog", day, "JS_AppLog_" & day & "_" & Date.Now.ToString("HH") & ".txt")
        Dim ope As String = Path.Combine(dir, "OpeLog", day, "07S03")
        ' Polls for up to 5 seconds until all three logs have appeared.
        Assert.True(SpinWait.SpinUntil(Function() IO.File.Exists(app) AndAlso Directory.Exists(ope) AndAlso Directory.Exists(Path.Combine(dir, "SockLog", day)), 5000))
        Assert.EndsWith(", app line" & vbCrLf, IO.File.ReadAllText(app))
        ' ログを消去 on the start screen erases them once its question is answered OK.
        Run(Sub()
                Dim start As Form = NewStart()
                ' Swaps in this test's logger, so the menu erases this folder, and restores the
                ' old one afterwards.
                Dim kept As Object = ModuleField("modJudge", "gLogger")
                SetModuleField("modJudge", "gLogger", logger)
                Dim tmr As New Windows.Forms.Timer With {.Interval = 100}
                AddHandler tmr.Tick, Sub()
                                         Dim box As Form = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(f) f.Text = "消去確認")
                                         ' Clicks OK only when the confirmation box is open and
                                         ' some log file already contains the menu text, so the
                                         ' menu action itself was logged before erasing. The timer
                                         ' is stopped first, so OK is clicked once.
                                         If box IsNot Nothing AndAlso Directory.EnumerateFiles(dir, "*", SearchOption.AllDirectories).Any(Function(f) IO.File.ReadAllText(f).Contains("ログを消去")) Then
                                             tmr.Stop()
                                             Dim ok As Button = box.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK")
                                             box.BeginInvoke(New MethodInvoker(AddressOf ok.PerformClick))
                                         End If
                                     End Sub
                tmr.Start()
                Dim system As ToolStripMenuItem = DirectCast(Find(Of MenuStrip)(start, "MenuStrip").Items("システムSToolStripMenuItem"), ToolStripMenuItem)
                ' PerformClick returns only after the confirmation box has been answered.
                DirectCast(system.DropDownItems("ログLToolStripMenuItem"), ToolStripMenuItem).DropDownItems("ログを消去DToolStripMenuItem").PerformClick()
                SetModuleField("modJudge", "gLogger", kept)
                start.Hide()
            End Sub)
        Assert.True(Directory.Exists(dir))
        ' The folder itself must remain, but with nothing left in it.
        Assert.Empty(Directory.EnumerateFileSystemEntries(dir))
        Directory.Delete(dir)
        BELREVIK.Logging.LogDirectory = old
    End Sub

    <Fact>
    Public Sub SweepKeepsThirtyDaysWhenTheRetentionSettingIsEmpty()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "belrevik-log-" & Guid.NewGuid().ToString("N"))
        Dim recent As String = Path.Combine(dir, "AppLog", "recent.txt")
        Dim stale As String = Path.Combine(dir, "AppLog", "stale.txt")
        Directory.CreateDirectory(Path.GetDirectoryName(recent))
        IO.File.WriteAllText(recent, "")
        ' The recent file is 2 days old and the stale one 40. With an empty retention setting, a
        ' 30-day cut keeps the first and removes the second.
        IO.File.SetLastWriteTime(recent, Date.Today.AddDays(-2))
        IO.File.WriteAllText(stale, "")
        IO.File.SetLastWriteTime(stale, Date.Today.AddDays(-40))
        Run(Sub()
                ' The program's global logger is redirected and gstrLoggingDay emptied only for
                ' the sweep; both are restored afterwards.
                Dim logger As BELREVIK.Logger = DirectCast(ModuleField("modJudge", "gLogger"), BELREVIK.Logger)
                Dim keptDir As String = logger.LogDirectory
                Dim keptDays As Object = ModuleField("modJS", "gstrLoggingDay")
                logger.LogDirectory = dir
                SetModuleField("modJS", "gstrLoggingDay", "")
                logger.SweepLogs()
                SetModuleField("modJS", "gstrLoggingDay", keptDays)
                logger.LogDirectory = keptDir
            End Sub)
        Assert.True(IO.File.Exists(recent))
        Assert.False(IO.File.Exists(stale))
        Directory.Delete(dir, True)
    End Sub
End Class
