Imports System.IO
Imports System.Threading
Imports Xunit

''' <summary>frmMain's jobs, each from the program's start, against the VidGrab and RS stand-ins.</summary>
<Collection("VC")>
Public Class JobTests
    ''' <summary>
    ''' xunit hands every class in the "VC" collection the same VcHost. All tests therefore share
    ''' one running program and its RS console. That is why each test marks the line count before
    ''' acting.
    ''' </summary>
    Private ReadOnly vc As VcHost

    ''' <summary>
    ''' xunit passes in the shared collection fixture.
    ''' </summary>
    Public Sub New(ByVal host As VcHost)
        vc = host
    End Sub

    <Fact>
    Public Sub RecordAndMarkTwoElementsSendsTheCutTimes()
        ' The mark is taken before recording, so the WaitRs calls below ignore lines from earlier
        ' tests.
        Dim mark As Integer = vc.RsMark()
        vc.Record(2)
        vc.WaitRs("<< VC VCStart", mark)
        vc.WaitRs("<< VC VcVideoFileName:", mark)
        vc.WaitRs("<< VC FrVcTrimEnd", mark)
        vc.WaitRs("<< VC VCStop", mark)
        Assert.True(vc.OnUi(Function() vc.Main.Enabled), "main screen usable after the confirmation")
        ' Slots 1 to 4 are the in and out times of elements 1 and 2, and each must be later than
        ' the one before it.
        For slot As Integer = 2 To 4
            Assert.True(VcHost.Secs(vc.Cut(slot)) > VcHost.Secs(vc.Cut(slot - 1)), "marks in order")
        Next
        Assert.Equal(vc.Cut(1) & vbCrLf & vc.Cut(2), vc.Trim(1))
        ' Colons separate fields, so each "mm:ss.f" is sent with a semicolon. Worked example:
        ' "00:03.4" becomes "00;03.4". The list ends with "::".
        Dim expect As String = "VCTimeForVC:" & String.Join(":", Enumerable.Range(1, 4).Select(Function(i) vc.Cut(i).Replace(":", ";"))) & "::"
        vc.WaitRs("<< VC " & expect, mark)
        ' the recording is played back: its file's length is on screen
        Assert.True(vc.Player().PlayerDuration > 10000000)
    End Sub

    <Fact>
    Public Sub KeysMarkRestartAndUndoAndDuplicateCopiesTheElement()
        ' One key press means KeyDown followed by KeyUp, both through frmMain's own handlers.
        Dim key As Action(Of Keys) = Sub(k)
                                         vc.CallMain("frmMain_KeyDown", Nothing, New KeyEventArgs(k))
                                         vc.CallMain("frmMain_KeyUp", Nothing, New KeyEventArgs(k))
                                     End Sub
        vc.StartRecording()
        Dim mark As Integer = vc.RsMark()
        vc.CallMain("frmMain_KeyUp", Nothing, New KeyEventArgs(Keys.Space))
        Thread.Sleep(300)
        key(Keys.Space)
        ' The open mark's in time is kept so the F2 step can be compared against it.
        Dim first As String = vc.Cut(1)
        vc.WaitRs("<< VC FrVcTrimStart", mark)
        Thread.Sleep(500)
        ' F2 comes 500 ms after the mark, so a correct move lands at least one tenth of a second
        ' later.
        key(Keys.F2)
        Assert.True(VcHost.Secs(vc.Cut(1)) > VcHost.Secs(first), "F2 moves the open mark to now")
        ' Escape clears the open mark, leaving slot 1 empty, and reports FrVcUndo.
        key(Keys.Escape)
        Assert.Equal("", vc.Cut(1))
        vc.WaitRs("<< VC FrVcUndo", mark)
        ' The in and out marks are 400 ms apart and fill slots 1 and 2 again.
        key(Keys.Space)
        Thread.Sleep(400)
        key(Keys.Space)
        ' Duplicate copies element 1 into slots 3 and 4.
        vc.CallMain("btnDuplicate_Click", Nothing, EventArgs.Empty)
        Assert.Equal({vc.Cut(1), vc.Cut(2)}, {vc.Cut(3), vc.Cut(4)})
        vc.CallMain("btnStartSkating_Click", Nothing, EventArgs.Empty)
        vc.WaitRs("<< VC VCStartSkating", mark)
        ' Stopping leaves the player paused, the same state Record leaves for the other tests.
        vc.StopRecording()
    End Sub

    <Fact>
    Public Sub SplitCutsThePointedElementAtThePlayerPosition()
        vc.Record(2)
        Dim in1 As String = vc.Cut(1), out1 As String = vc.Cut(2), in2 As String = vc.Cut(3)
        ' Worked example: if in1 is 00:01.0 and out1 is 00:02.0, then mid is 1.5 s. The player
        ' position is set in 100 ns units, so 15,000,000.
        Dim mid As Double = (VcHost.Secs(in1) + VcHost.Secs(out1)) / 2
        vc.Ui(Sub() vc.Player().SetPlayerTimePosition(CLng(mid * 10000000)))
        ' TimeStr floors to tenths, so 1.5 s gives "00:01.5".
        Dim now As String = VcHost.TimeStr(mid)
        vc.SetF("pintPointedElementPos", 1)
        Dim mark As Integer = vc.RsMark()
        ' outside the pointed element: no split, nothing sent
        vc.Ui(Sub() vc.Player().SetPlayerTimePosition(CLng(VcHost.Secs(in2) * 10000000)))
        vc.CallMain("btnSplit_Click", Nothing, EventArgs.Empty)
        vc.Ui(Sub() vc.Player().SetPlayerTimePosition(CLng(mid * 10000000)))
        vc.CallMain("btnSplit_Click", Nothing, EventArgs.Empty)
        vc.WaitRs("<< VC VCTimeForVC:", mark)
        ' Exactly one FrVcSplit:1 proves the first click sent nothing.
        Assert.Equal(1, vc.RsCount("<< VC FrVcSplit:1", mark))
        ' The split pushes later slots up by one element. Worked example: 00:01.0, 00:01.5,
        ' 00:01.5, 00:02.0, then in2.
        Assert.Equal({in1, now, now, out1, in2}, {vc.Cut(1), vc.Cut(2), vc.Cut(3), vc.Cut(4), vc.Cut(5)})
        Assert.Equal(now & vbCrLf & out1, vc.Trim(2))
    End Sub

    <Fact>
    Public Sub PartnerSplitFromRsSplitsHereWithoutEcho()
        vc.Record(1)
        Dim in1 As String = vc.Cut(1), out1 As String = vc.Cut(2)
        Dim mid As Double = (VcHost.Secs(in1) + VcHost.Secs(out1)) / 2
        vc.Ui(Sub() vc.Player().SetPlayerTimePosition(CLng(mid * 10000000)))
        Dim mark As Integer = vc.RsMark()
        vc.SendRs("FrVcSplit-S:1")
        ' out1 reaching slot 4 is the sign that the split has been applied.
        VcHost.Wait(Function() vc.Cut(4) = out1)
        Assert.Equal({in1, VcHost.TimeStr(mid), VcHost.TimeStr(mid)}, {vc.Cut(1), vc.Cut(2), vc.Cut(3)})
        vc.WaitRs("VCTimeForVC:", mark)
        ' No outgoing FrVcSplit line may follow the mark.
        Assert.Null(vc.FindRs("<< VC FrVcSplit", mark))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheElementAndInsertAddsOne()
        vc.Record(2)
        Dim in2 As String = vc.Cut(3), out2 As String = vc.Cut(4)
        vc.SetF("pintPointedElementPos", 1)
        Dim mark As Integer = vc.RsMark()
        vc.CallMain("btnDelete_Click", Nothing, EventArgs.Empty)
        vc.WaitRs("<< VC FrVcDelete:1", mark)
        Assert.Equal({in2, out2, ""}, {vc.Cut(1), vc.Cut(2), vc.Cut(3)})

        ' insert after the remaining element: a one-second element at the player's position
        vc.Ui(Sub() vc.Player().SetPlayerTimePosition(vc.Player().PlayerDuration - 10000000))
        ' The time is read back from the player, not computed, and floored to tenths like the
        ' cutter's own times.
        Dim at As String = VcHost.TimeStr(vc.Player().PlayerTimePosition / 10000000.0)
        vc.CallMain("btnInsert_Click", Nothing, EventArgs.Empty)
        vc.WaitRs("<< VC FrVcInsert:", mark)
        Assert.Equal({in2, out2, at}, {vc.Cut(1), vc.Cut(2), vc.Cut(3)})
        ' The precision 1 compares to one decimal place. Worked example: at 00:12.3, slot 4 must
        ' be 00:13.3.
        Assert.Equal(VcHost.Secs(at) + 1, VcHost.Secs(vc.Cut(4)), 1)
    End Sub

    <Fact>
    Public Sub PlayingMovesThePositionAndTrimInTakesThePausedPosition()
        vc.Record(1)
        ' The button arrays leave index 0 unused, so index 1 is element 1.
        Dim button1 As Button = CType(vc.F("btnNos"), Button())(1)
        vc.CallMain("btnNos_Click", button1, EventArgs.Empty)
        ' Status 10 is the value the test expects after the element button starts playback.
        Assert.Equal(10, CInt(vc.F("pintStatus")))
        Dim p0 As Long = vc.OnUi(Function() vc.Player().PlayerTimePosition)
        Thread.Sleep(300)
        Assert.True(vc.OnUi(Function() vc.Player().PlayerTimePosition) > p0, "position moves while playing")

        ' pause, move inside the element and trim its start there
        vc.CallMain("btnResume_Click", Nothing, EventArgs.Empty)
        ' The target is 0.3 s after element 1's in time, which keeps it inside the element.
        Dim target As Double = VcHost.Secs(vc.Cut(1)) + 0.3
        vc.Ui(Sub() vc.Player().SetPlayerTimePosition(CLng(target * 10000000)))
        Dim mark As Integer = vc.RsMark()
        vc.CallMain("btnTrimIn_Click", Nothing, EventArgs.Empty)
        Assert.Equal(VcHost.TimeStr(target), vc.Cut(1))
        ' The cut-time message must start with the new in time, with its colon written as a
        ' semicolon.
        vc.WaitRs("<< VC VCTimeForVC:" & vc.Cut(1).Replace(":", ";") & ":", mark)

        ' a wheel notch steps the paused player 10 ms
        Dim p1 As Long = vc.OnUi(Function() vc.Player().PlayerTimePosition)
        ' A wheel delta of 120 is one notch. The position must grow by 100,000 units of 100 ns,
        ' which is 10 ms.
        vc.CallMain("frmMain_MouseWheel", Nothing, New MouseEventArgs(MouseButtons.None, 0, 0, 0, 120))
        Assert.Equal(p1 + 100000, vc.OnUi(Function() vc.Player().PlayerTimePosition))
    End Sub

    <Fact>
    Public Sub BackupVcSendsItsDeleteToThePartner()
        vc.Record(1)
        ' gstrVCName is a public shared field of modCutter, reached through reflection.
        Dim name As Reflection.FieldInfo = GetType(FX2VC.frmStart).Assembly.GetType("FX2VC.modCutter").GetField("gstrVCName")
        vc.SetF("pintPointedElementPos", 1)
        Dim mark As Integer = vc.RsMark()
        ' With the name set to "VCs", Delete must send the -S form of FrVcDelete and no
        ' FrVcTrimStart.
        vc.Ui(Sub() name.SetValue(Nothing, "VCs"))
        Try
            vc.CallMain("btnDelete_Click", Nothing, EventArgs.Empty)
        Finally
            ' The name is restored in Finally, because later tests in the shared host expect "VC".
            vc.Ui(Sub() name.SetValue(Nothing, "VC"))
        End Try
        vc.WaitRs("<< VC FrVcDelete-S:1", mark)
        Assert.Null(vc.FindRs("FrVcTrimStart", mark))
    End Sub

    <Fact>
    Public Sub RsElementsReviewAndCoverReachTheScreen()
        ' The element text goes to btnElements(3), and lblInfos(3) shows "e<" taken from that same
        ' text.
        vc.SendRs("Elements:3:3Lze<+2T")
        VcHost.Wait(Function() vc.OnUi(Function() CType(vc.F("btnElements"), Button())(3).Text) = "3Lze<+2T")
        Assert.Equal("e<", vc.OnUi(Function() CType(vc.F("lblInfos"), Label())(3).Text))
        ' Review:3 turns element 3's number button red.
        vc.SendRs("Review:3")
        VcHost.Wait(Function() vc.OnUi(Function() CType(vc.F("btnNos"), Button())(3).BackColor) = Drawing.Color.Red)
        vc.SendRs("FrRsToAllCover:on:Resurfacing")
        ' cover searches the open forms again on every call, so it returns Nothing once the cover
        ' is hidden.
        Dim cover As Func(Of Form) = Function() vc.OnUi(Function() Application.OpenForms.OfType(Of Form).FirstOrDefault(Function(x) x.Name = "frmCover" AndAlso x.Visible))
        ' The cover's first control must carry the text sent after "on".
        VcHost.Wait(Function() cover() IsNot Nothing AndAlso vc.OnUi(Function() cover().Controls(0).Text) = "Resurfacing")
        vc.SendRs("FrRsToAllCover:off")
        VcHost.Wait(Function() cover() Is Nothing)
    End Sub

    <Fact>
    Public Sub SaverShowsBeforeAnyPanelData()
        ' Saver:1 must make frmSaver visible, and Saver:0 must hide it again.
        vc.SendRs("Saver:1")
        VcHost.Wait(Function() vc.OnUi(Function() Application.OpenForms.OfType(Of Form).Any(Function(x) x.Name = "frmSaver" AndAlso x.Visible)))
        vc.SendRs("Saver:0")
        VcHost.Wait(Function() vc.OnUi(Function() Not Application.OpenForms.OfType(Of Form).Any(Function(x) x.Name = "frmSaver" AndAlso x.Visible)))
    End Sub

    <Fact>
    Public Sub RsRebootReachesTheNativeStandIn()
        ' The log path is the one VcHost set in FX_NATIVE_LOG, inside the work folder.
        Dim log As String = Environment.GetEnvironmentVariable("FX_NATIVE_LOG")
        vc.SendRs("VcReboot")
        ' VcReboot must reach the native call, which writes ExitWindowsEx with uFlags=6 to that
        ' log.
        VcHost.Wait(Function() File.Exists(log) AndAlso File.ReadAllText(log).Contains("ExitWindowsEx uFlags=6"))
    End Sub
End Class
