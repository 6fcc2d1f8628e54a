Imports System.IO
Imports Xunit

''' <summary>The start, the link to RS and the setup.</summary>
<Collection("DO")>
Public Class StartTests
    ''' <summary>
    ''' Shares the single DO and RS of the "DO" collection with the other test classes.
    ''' </summary>
    Private ReadOnly H As DoHarness

    Public Sub New(h As DoHarness)
        Me.H = h
    End Sub

    <Fact>
    Public Sub Run_ConnectsAndShakesHands()
        ' Searches from index 0, because the handshake happened when the harness started DO,
        ' before any test ran.
        H.WaitRs("<< ? I am DO")
        H.WaitRs("<< DO DoRequestSetups")
        H.WaitUi(Function() DoHarness.Ctl(H.Form("frmMain"), "lblNetworkStatus").Text = "P-Network: Connected.", "P-Network Connected")
        Assert.False(H.Run(Function() H.Form("frmStart").Visible))
    End Sub

    <Fact>
    Public Sub Setup_OpensAndClosesInitial_WritesDeductions_HostsInputForm()
        Dim m As Integer = H.Mark
        ' frmInitial opens on the first setup line and must close only after the last one.
        H.Send("ToDoSetups0:201:?:2:Ladies:L:2:Free Skating")
        H.WaitUi(Function() H.Form("frmInitial").Visible, "frmInitial shown")
        H.Send("ToDoSetups3:71:Falls:100:0:0:11:Time violation:100:0:0")
        H.Send("ToDoSetups5:0:FS")
        ' WaitRs returns the whole line, so its prefix with code 201 can be checked as well.
        Assert.StartsWith("<< DO DoCompletedInitialized:201:DO:", H.WaitRs("<< DO DoCompletedInitialized", m))
        Assert.False(H.Run(Function() Application.OpenForms.Cast(Of Form).Any(Function(f) f.Name = "frmInitial" AndAlso f.Visible)))
        ' Deductions are stored in a section per category and segment (L and 2 give
        ' [Deductions_L2]); Falls being the first entry gives a fall index of 1.
        Dim ini As String = File.ReadAllText(Path.Combine(H.WorkDir, "c:", "FX2DO", "FX2DoDeductions.ini"))
        Assert.Contains("[Deductions_L2]", ini)
        Assert.Contains("DeductionTitle01=Falls", ini)
        Assert.Contains("DeductionFallIndex=1", ini)
        Assert.Contains("Ladies", H.Run(Function() H.Form("frmMain").Text))

        ' Each tuple holds a category, a segment and the only input panel expected to be visible.
        ' Dance segment 3 picks frmMainDance and segment 1 picks frmMainPatternDance.
        For Each c In {("M", 1, "frmMainSingle"), ("P", 1, "frmMainPairs"), ("D", 3, "frmMainDance"), ("D", 1, "frmMainPatternDance")}
            H.Setup(c.Item1, c.Item2)
            Dim shown As String = H.Run(Function() String.Join(",", DoHarness.Ctl(H.Form("frmMain"), "pnlElements").Controls.Cast(Of Control).Where(Function(f) f.Visible).Select(Function(f) f.Name)))
            Assert.Equal(c.Item3, shown)
        Next
    End Sub

    <Fact>
    Public Sub TimeKeepsLink_SilenceReconnects()
        H.WaitUi(Function() DoHarness.Ctl(H.Form("frmMain"), "lblNetworkStatus").Text = "P-Network: Connected.", "connected")
        Dim hello As Integer = H.CountRs("<< ? I am DO")
        ' 13 seconds with the link intact must bring no new hello, so DO does not reconnect on an
        ' idle but live link.
        Threading.Thread.Sleep(13000)
        Assert.Equal(hello, H.CountRs("<< ? I am DO"))
        Dim m As Integer = H.Mark
        ' SIGSTOP freezes RS without closing its socket, so DO sees only silence.
        Process.Start("kill", "-STOP " & H.Rs.Id).WaitForExit()
        Try
            H.WaitUi(Function() DoHarness.Ctl(H.Form("frmMain"), "lblNetworkStatus").Text <> "P-Network: Connected.", "link dropped", 20)
        Finally
            ' Resumes RS even if the wait fails, because the other tests share this RS.
            Process.Start("kill", "-CONT " & H.Rs.Id).WaitForExit()
        End Try
        ' A new hello after the mark, within 20 seconds, shows that DO reconnected by itself.
        H.WaitRs("<< ? I am DO", m, 20)
        H.WaitUi(Function() DoHarness.Ctl(H.Form("frmMain"), "lblNetworkStatus").Text = "P-Network: Connected.", "reconnected")
    End Sub
End Class
