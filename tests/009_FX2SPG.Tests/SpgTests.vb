Imports System.IO
Imports System.Reflection
Imports Xunit

''' <summary>SPG's jobs, through frmStart and frmScreen over loopback to the RS stand-in.</summary>
Public Class SpgTests

    ''' <summary>
    ''' Each step checks a different part of the setup exchange. The defaults file must already hold
    ''' its entries before the screen starts. After starting, SPG answers the prompt. A setups line
    ''' addressed to SPG gets a SpgCompletedInitialized reply naming its sender. The line's category
    ''' fields reach frmStart.
    ''' </summary>
    <Fact>
    Public Sub Handshake_AnswersWhoAreYouAndCompletesSetups()
        ' The ports differ in every test of this class, and this test passes no extra settings
        ' text.
        Using app As New SpgApp(21001, "")
            ' Load wrote its defaults, Japanese ones too, into FX2Spg.ini.
            Dim ini As String = File.ReadAllText(Path.Combine(app.WorkDir, "c:", "FX2Spg", "Exe", "FX2Spg.ini"))
            ' The check runs before StartScreen, so the entry comes from loading frmStart alone.
            ' It must end in vbCrLf, so a different line ending fails the Contains.
            Assert.Contains("SegmentPattern1=ショート･プログラム->ショートプログラム" & vbCrLf, ini)
            app.StartScreen()
            ' Lines starting "<< " are what SPG wrote. The prompt must be answered before any
            ' setups line is sent.
            Assert.Contains("<< ? I am SPG", app.Rs.Lines())
            ' The fields after the command are sender RS, target SPG, then the rest. The fifth
            ' field W and the sixth 1 are the ones the txtCategory check below expects.
            app.Rs.Send("tospgsetups:RS:SPG:E:W:1:3:TANAKA Hanako:JPN::")
            ' The reply echoes the sender (RS) and the answering display (SPG), in that order.
            Assert.True(app.Rs.WaitFor("<< SPG SpgCompletedInitialized:RS:SPG:"))
            ' Worked example: "W" from one field and "1" from the next are joined with nothing
            ' between them, giving "W1".
            Assert.Equal("W1", app.UI(Function() SpgApp.Ctl(Of TextBox)(app.DefaultForm("frmStart"), "txtCategory").Text))
            ' Setups for another display function are not answered.
            app.Rs.Send("tospgsetups:RS:SPG2:E:M:2:1:x:x::")
            ' The same setups from a different sender, RS2, must be answered.
            app.Rs.Send("tospgsetups:RS2:SPG:E:M:2:1:x:x::")
            ' The RS2 reply is awaited first. The SPG2 line was sent earlier, so by the time this
            ' reply arrives it has had its chance to be answered.
            Assert.True(app.Rs.WaitFor("<< SPG SpgCompletedInitialized:RS2:SPG:"))
            ' Two replies are expected: one for RS and one for RS2. A third would mean the SPG2
            ' line was answered.
            Assert.Equal(2, app.Rs.Count("<< SPG SpgCompletedInitialized:"))
        End Using
    End Sub

    <Fact>
    Public Sub DisplayCommands_DrawTheScreen()
        ' Each display command is judged separately: a fresh Picture value is taken before it, and
        ' PictureChanges compares against only that snapshot.
        Using app As New SpgApp(21002, "")
            app.StartScreen()
            Dim before As Long = app.Picture()
            app.Rs.Send("infotitle:LADIES:SHORT PROGRAM")
            Assert.True(app.PictureChanges(before), "infotitle draws")
            before = app.Picture()
            ' Two entries in one line. Inside a colon field, a semicolon separates the name from
            ' the nation.
            app.Rs.Send("inforank:A:1:TANAKA Hanako;JPN:75.12:B:2:SATO Yuki;USA:70.00:Results")
            Assert.True(app.PictureChanges(before), "inforank draws")
            before = app.Picture()
            ' Blanking counts as drawing too: the picture must differ from the ranking screen just
            ' shown.
            app.Rs.Send("infoblack")
            Assert.True(app.PictureChanges(before), "infoblack clears")
        End Using
    End Sub

    <Fact>
    Public Sub Leading_HighlightAlphaOutOfRangeStillDrawsTheRows()
        ' The layout file is edited before StartScreen, the point where this test first expects
        ' drawing.
        Using app As New SpgApp(21006, "")
            Dim layout As String = Path.Combine(app.WorkDir, "c:", "FX2Spg", "Spg2Layout_kyoto.ini")
            ' An ARGB alpha only spans 0 to 255, so 300 is out of range for a colour. The test
            ' requires the rows to be drawn anyway.
            File.WriteAllText(layout, File.ReadAllText(layout).Replace("ResultCurrentAlfa=80", "ResultCurrentAlfa=300"))
            app.StartScreen()
            Dim before As Long = app.Picture()
            ' A results line is loaded before infocurrent, so there is a competitor row to draw.
            app.Rs.Send("results:1:1:TANAKA Hanako::JPN::75.12:1")
            app.Rs.Send("infocurrent:3")
            Assert.True(app.PictureChanges(before), "infocurrent:3 draws")
            ' No highlight brush, but the current competitor's row (No_Position 20,140; Clearance 75) is drawn.
            Assert.True(app.Drawn(New Rectangle(0, 140, 400, 75)))
        End Using
    End Sub

    <Fact>
    Public Sub Start_KeepsDelaySecInTheIni()
        ' Only StartScreen runs before the ini is read back, so the entry must survive the start.
        Using app As New SpgApp(21007, "")
            app.StartScreen()
            ' Guest mode's fixed delay is written, not deleted.
            Assert.Contains("DelaySec=0.00" & vbCrLf, File.ReadAllText(Path.Combine(app.WorkDir, "c:", "FX2Spg", "Exe", "FX2Spg.ini")))
        End Using
    End Sub

    <Fact>
    Public Sub Time_RepliesPowerStatusOnOneLine()
        ' The reply must come back as a single console line with exactly three colon fields.
        Using app As New SpgApp(21003, "")
            app.StartScreen()
            ' The value 12.34 is not checked; only the reply's shape is.
            app.Rs.Send("time:12.34")
            Assert.True(app.Rs.WaitFor("<< SPG ReplyPowerStatus:SPG:"))
            Dim reply As String = app.Rs.Lines().First(Function(l) l.StartsWith("<< SPG ReplyPowerStatus:"))
            ' Worked example: "<< SPG ReplyPowerStatus:SPG:x" splits into three pieces. A colon
            ' inside the status would make four.
            Assert.Equal(3, reply.Split(":"c).Length)
        End Using
    End Sub

    <Fact>
    Public Sub BackupLink_ChangeSubToMainHandsLinesToMainProc()
        ' The second settings line points the second link at loopback, so both links reach the
        ' same RS process.
        Using app As New SpgApp(21004, "UserMode=comnet@1103" & vbCrLf & "IP2=127.0.0.1")
            app.StartScreen()
            ' The backup link answers "who are you?" too.
            Assert.True(WaitUntil(Function() app.Rs.Lines().Count(Function(l) l.EndsWith(" I am SPG") AndAlso l.StartsWith("<< ")) = 2))
            ' The flag is a private instance field of frmScreen, so it is read through reflection.
            Dim flag As FieldInfo = GetType(FX2SPG.frmScreen).GetField("pbolChangeSubToMain", BindingFlags.NonPublic Or BindingFlags.Instance)
            ' The frmScreen instance is fetched once and reused for every flag read.
            Dim screen As Object = app.UI(Function() app.DefaultForm("frmScreen"))
            app.Rs.Send("changesubtomain")
            ' The flag is read inside app.UI, and WaitUntil polls it until changesubtomain has set
            ' it.
            Assert.True(WaitUntil(Function() CBool(app.UI(Function() flag.GetValue(screen)))))
            ' While switched, the backup link hands its lines to MainProc, which takes cancelsubtomain.
            app.Rs.Send("cancelsubtomain")
            ' cancelsubtomain must clear the same flag.
            Assert.True(WaitUntil(Function() Not CBool(app.UI(Function() flag.GetValue(screen)))))
        End Using
    End Sub

    <Fact>
    Public Sub TeamRanking_ManualModeFillsGridAndDisplaysOnButton()
        ' WttTeamRank=yes is what makes frmTeamRanking open at load; the next line checks it is
        ' visible.
        Using app As New SpgApp(21005, "WttTeamRank=yes")
            Dim ranking As Object = app.DefaultForm("frmTeamRanking")
            Assert.True(app.UI(Function() DirectCast(ranking, Form).Visible))
            ' Manual is chosen before StartScreen, so the teamrankdisplay line below arrives in
            ' manual mode.
            app.UI(Sub() SpgApp.Ctl(Of RadioButton)(ranking, "optManual").Checked = True)
            app.StartScreen()
            Dim before As Long = app.Picture()
            ' There are two teams, each sent as place, name, nation, score. Worked example: the
            ' group "2:TEAM USA:USA:110.00" becomes grid row 1, with the name in cell 1 and the
            ' score in cell 2. The nation goes to neither of those cells.
            app.Rs.Send("teamrankdisplay:1:TEAM JAPAN:JPN:120.00:2:TEAM USA:USA:110.00")
            ' The status text is polled, because the line is handled after Send returns.
            Assert.True(WaitUntil(Function() app.UI(Function() SpgApp.Ctl(Of Label)(ranking, "lblDataStatus").Text) = "DATA READY"))
            Dim grid As DataGridView = SpgApp.Ctl(Of DataGridView)(ranking, "dgv")
            Assert.Equal("TEAM USA", app.UI(Function() CStr(grid.Rows(1).Cells(1).Value)))
            Assert.Equal("110.00", app.UI(Function() CStr(grid.Rows(1).Cells(2).Value)))
            ' Manual mode: nothing is drawn until the operator presses Display.
            Threading.Thread.Sleep(1000)
            Assert.Equal(before, app.Picture())
            ' Display must draw the data that was held back.
            app.Click("frmTeamRanking", "btnDisplay")
            Assert.True(app.PictureChanges(before))
            before = app.Picture()
            ' Black must change the picture again, from the snapshot taken after Display.
            app.Click("frmTeamRanking", "btnBlack")
            Assert.True(app.PictureChanges(before))
        End Using
    End Sub

End Class

''' <summary>The self-update over FTP (Debian's pyftpdlib on port 21, as the code names it).</summary>
Public Class FtpUpdateTests

    Private Shared Function StartFtp(newExe As String, work As String) As Process
        Dim root As String = Path.Combine(work, "ftp")
        Directory.CreateDirectory(Path.Combine(root, "NewExe"))
        File.Copy(newExe, Path.Combine(root, "NewExe", "FX2SPG.exe"))
        Dim p As Process = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p 21 -d """ & root & """") With {.UseShellExecute = False, .RedirectStandardError = True})
        ' Reading the redirected stderr keeps its pipe from filling up and stalling the server.
        p.BeginErrorReadLine()
        ' Each probe opens and closes a connection. A refused connect throws, which counts as not
        ' ready yet.
        Assert.True(WaitUntil(Function()
                                  Try
                                      Using c As New Net.Sockets.TcpClient("127.0.0.1", 21)
                                      End Using
                                      Return True
                                  Catch ex As Exception
                                      Return False
                                  End Try
                              End Function), "FTP server started")
        Return p
    End Function

    ' SPG started as its user starts it, from a copy of the build in <work>/app, with the app folder on PATH.
    Private Shared Function StartSpg(work As String) As Process
        ' The working directory is the work folder. On Unix "c:" is a plain folder name, so the c:
        ' paths the tests check resolve under work.
        Dim appDir As String = Path.Combine(work, "app")
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(appDir, "FX2SPG.exe") & """") With {.UseShellExecute = False, .WorkingDirectory = work}
        ' appDir goes ahead of the existing entries, joined with the Unix ':' separator.
        psi.EnvironmentVariables("PATH") = appDir & ":" & Environment.GetEnvironmentVariable("PATH")
        Return Process.Start(psi)
    End Function

    Private Shared Function NewAppCopy() As String
        Dim work As String = NewWorkDir("IP=127.0.0.1" & vbCrLf & "RemotePort=21010")
        Dim appDir As String = Path.Combine(work, "app")
        Directory.CreateDirectory(appDir)
        ' Only the DLLs and the executable are copied. Nothing else from the build folder reaches
        ' the app copy.
        For Each f As String In Directory.GetFiles(BaseDir, "*.dll").Concat({Path.Combine(BaseDir, "FX2SPG.exe")})
            File.Copy(f, Path.Combine(appDir, Path.GetFileName(f)))
        Next
        Return work
    End Function

    <Fact>
    Public Sub SameExeOnServer_NoUpdate()
        Dim work As String = NewAppCopy()
        Dim ftp As Process = StartFtp(Path.Combine(BaseDir, "FX2SPG.exe"), work)
        Dim spg As Process = StartSpg(work)
        Try
            ' The self-updater log is named after today's date as yyyy-MM-dd.
            Dim log As String = Path.Combine(work, "c:", "FX2SPG", "Logs", "SelfUpdater", Now.ToString("yyyy-MM-dd") & ".txt")
            ' The wait allows up to 40 seconds for the log entry to appear.
            Assert.True(WaitUntil(Function() File.Exists(log) AndAlso File.ReadAllText(log).Contains("FTPによるEXE更新-更新不要"), 40))
            ' SPG did not end, so it is not treated as updating.
            Assert.False(spg.HasExited)
        Finally
            KillQuietly(spg)
            KillQuietly(ftp)
            DeleteQuietly(work)
        End Try
    End Sub

    <Fact>
    Public Sub NewerExeOnServer_StartsSelfUpdaterAndEnds()
        ' A build with another version: FluentFTP.dll stands in as the new FX2SPG.exe.
        Dim work As String = NewAppCopy()
        ' The served file is compared byte for byte after the download, below.
        Dim ftp As Process = StartFtp(Path.Combine(BaseDir, "FluentFTP.dll"), work)
        Dim marker As String = Path.Combine(work, "updater-args.txt")
        Dim updater As String = Path.Combine(work, "app", "FX2SelfUpdater.exe")
        ' A shell script replaces the updater. It only writes its arguments to the marker file, so
        ' the test can read what SPG passed.
        File.WriteAllText(updater, "#!/bin/sh" & vbLf & "echo ""$@"" > '" & marker & "'" & vbLf)
        ' Without the execute bit, the script could not be started as a program.
        Process.Start("chmod", "+x """ & updater & """").WaitForExit()
        Dim spg As Process = StartSpg(work)
        Try
            Assert.True(spg.WaitForExit(60000), "SPG ends for the update")
            Assert.True(WaitUntil(Function() File.Exists(marker), 5), "the self-updater was started")
            ' Three arguments are expected: the executable name, the settings folder and a third
            ' token. Trim drops the newline that echo adds.
            Assert.Equal("FX2SPG.exe c:/FX2Spg FigureExtremeEX2_SPG", File.ReadAllText(marker).Trim())
            ' The downloaded file under c:/FX2Spg/NewExe must equal the served bytes exactly.
            Assert.Equal(File.ReadAllBytes(Path.Combine(BaseDir, "FluentFTP.dll")), File.ReadAllBytes(Path.Combine(work, "c:", "FX2Spg", "NewExe", "FX2SPG.exe")))
        Finally
            KillQuietly(spg)
            KillQuietly(ftp)
            DeleteQuietly(work)
        End Try
    End Sub

End Class
