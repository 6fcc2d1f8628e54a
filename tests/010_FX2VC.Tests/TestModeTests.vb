Imports System.IO
Imports System.Reflection
Imports Xunit

<Collection("VC")>
Public Class TestModeTests
    Private ReadOnly vc As VcHost

    Public Sub New(ByVal host As VcHost)
        vc = host
    End Sub

    <Fact>
    Public Sub TestModeRunsTheScenarioUntilStop()
        Dim asm As Assembly = GetType(FX2VC.frmStart).Assembly
        Dim cutter As Type = asm.GetType("FX2VC.modCutter")
        Dim panel As Form = Nothing
        vc.Ui(Sub()
                  cutter.GetField("gstrTestMode").SetValue(Nothing, "ON")
                  ' The second scenario entry is empty, so only the first holds steps.
                  cutter.GetField("gstrTestScenario").SetValue(Nothing, New String() {"recordstart:sleep1:trimin:sleep1:trimout:sleep1:recordend:sleep1:playback1:sleep1", ""})
                  ' frmMain's default frmTestMode (My.Forms is per thread: read it on the UI thread)
                  Dim forms As Object = asm.GetType("FX2VC.My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
                  panel = CType(forms.GetType().GetProperty("frmTestMode").GetValue(forms), Form)
                  panel.Show()
              End Sub)
        Try
            Dim text As Func(Of String, String) = Function(n) vc.OnUi(Function() panel.Controls.Find(n, True)(0).Text)
            ' BeginInvoke returns at once, so this thread can poll lblScenarioCount while Start
            ' runs.
            panel.BeginInvoke(New Action(Sub() CType(panel.Controls.Find("btnStart", True)(0), Button).PerformClick()))
            ' This wait allows 30 seconds for one pass of the scenario.
            VcHost.Wait(Function() text("lblScenarioCount") = "1", 30)
            vc.Ui(Sub() CType(panel.Controls.Find("btnStop", True)(0), Button).PerformClick())
            VcHost.Wait(Function() text("lblStatus") = "Test Scenario quit.")
            ' The log file is found by its name prefix anywhere under c:, and the first match is
            ' read.
            Dim log As String = File.ReadAllText(Directory.GetFiles("c:", "VC_TestModeLog_*", SearchOption.AllDirectories)(0))
            For Each stepName As String In {"Record Start", "Trim In", "Trim Out", "Record End", "Playback:1", "GC_TOTAL_MEMORY"}
                Assert.Contains(stepName, log)
            Next
        Finally
            ' Test mode is switched off and the panel hidden so later tests in the shared host run
            ' normally.
            vc.Ui(Sub()
                      cutter.GetField("gstrTestMode").SetValue(Nothing, "OFF")
                      panel.Hide()
                  End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub ReinitialisedVideoStillRecordsAndMemoryIsLogged()
        vc.CallMain("btnInitialVideo_Click", Nothing, EventArgs.Empty)
        vc.Record(1)
        Assert.NotEqual("", vc.Cut(2))
        ' timMemory (2 s) writes the memory log
        VcHost.Wait(Function() Directory.GetFiles("c:", "MemoryLog_*", SearchOption.AllDirectories).Length > 0)
    End Sub
End Class
