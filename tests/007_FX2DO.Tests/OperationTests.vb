Imports System.IO
Imports Xunit

''' <summary>Falls, deductions, video, saver/cover, settings and quit.</summary>
<Collection("DO")>
Public Class OperationTests
    ''' <summary>
    ''' The "DO" collection fixture, so every test here drives the same running DO and RS and sees
    ''' the state that earlier tests left.
    ''' </summary>
    Private ReadOnly H As DoHarness

    Public Sub New(h As DoHarness)
        Me.H = h
    End Sub

    ''' <summary>
    ''' Looked up on each call through the harness's My.Forms reflection, so it always returns the
    ''' current default instance.
    ''' </summary>
    Private Function Main() As Object
        Return H.Form("frmMain")
    End Function

    ''' <summary>
    ''' Matches on the form's type name among all open forms, so any visible instance counts, not
    ''' only the default one; OpenForms is read on the UI thread.
    ''' </summary>
    Private Function Visible(name As String) As Boolean
        Return H.Run(Function() Application.OpenForms.Cast(Of Form).Any(Function(f) f.GetType().Name = name AndAlso f.Visible))
    End Function

    <Fact>
    Public Sub Falls_AndDeductionsDialog_SendDeductions()
        ' The setup gives code 71 (Falls) and code 11 (Time violation) 100 each, so each fall adds
        ' 100.
        H.Setup("L", 1)
        Dim u As String = H.Run(Function() Main().pstrUniqueStr)
        ' The mark is taken after setup, so the waits below see only lines that this test caused.
        Dim m As Integer = H.Mark
        H.Run(Sub()
                  ' Two falls, then one decrement: the falls total goes to 200 and then back to
                  ' 100, and code 11 stays at 0.
                  DoHarness.Click(Main(), "btnFall")
                  DoHarness.Click(Main(), "btnFall")
                  DoHarness.Click(Main(), "btnFallDec")
              End Sub)
        H.WaitRs("<< DO FrDoAllDeductions:71:200:11:0:" & u, m)
        H.WaitRs("<< DO FrDoAllDeductions:71:100:11:0:" & u, m)
        Assert.Equal("1", H.Run(Function() DoHarness.Ctl(Main(), "lblFallCount").Text))

        ' The dialog: + on the second deduction (code 11).
        H.Run(Sub()
                  DoHarness.Click(Main(), "btnDedDeductions")
                  ' The + button for the second deduction row is found by its "+" text and a Tag
                  ' of 2.
                  Dim plus As Button = DirectCast(H.Form("frmDeductions"), Form).Controls.OfType(Of Button).First(Function(b) b.Text = "+" AndAlso CInt(b.Tag) = 2)
                  plus.PerformClick()
                  DirectCast(H.Form("frmDeductions"), Form).Close()
              End Sub)
        ' One + step puts code 11 at 100, its setup value, and leaves the falls at 100.
        H.WaitRs("<< DO FrDoAllDeductions:71:100:11:100:" & u, m)
        H.Run(Sub() DoHarness.Click(Main(), "btnFallClear"))
        ' Clear zeroes only the falls; code 11 keeps its 100.
        H.WaitRs("<< DO FrDoAllDeductions:71:0:11:100:" & u, m)
    End Sub

    <Fact>
    Public Sub SaverCoverAndVideo_FromRs()
        ' The line lists officials with their nations, then a judge count (2) and the judges. The
        ' checks below show judge 1 on lblName01 and the first official on lblName15, each written
        ' as name (nation).
        H.Send("PanelNameData:Ref A:JPN:TC B:JPN:TS C:USA:ATS D:CAN:DO E:JPN:RO F:GBR:2:Judge One:FRA:Judge Two:ITA")
        H.Send("Saver:1")
        H.WaitUi(Function() Visible("frmSaver"), "saver shown")
        Assert.Equal("Judge One (FRA)", H.Run(Function() DoHarness.Ctl(H.Form("frmSaver"), "lblName01").Text))
        Assert.Equal("Ref A (JPN)", H.Run(Function() DoHarness.Ctl(H.Form("frmSaver"), "lblName15").Text))
        H.Send("Saver:0")
        H.WaitUi(Function() Not Visible("frmSaver"), "saver hidden")

        H.Send("FrRsToAllCover:on:Break")
        H.WaitUi(Function() Visible("frmCover"), "cover shown")
        H.Send("FrRsToAllCover:off")
        H.WaitUi(Function() Not Visible("frmCover"), "cover closed")

        H.Send("VCVideoFileName:vc001.avi")
        ' The two times arrive with ; separators, and the label is expected to show them as
        ' 00:10.00 - 00:20.00.
        H.Send("VCTimeForDO:00;10.00:00;20.00")
        H.Run(Sub()
                  ' Element 1 is selected first, so the video button reviews that element's time
                  ' span.
                  Main().SetElementPositionProc(1)
                  DoHarness.Click(Main(), "btnVideo")
              End Sub)
        H.WaitUi(Function() Visible("frmVideo") AndAlso DirectCast(H.Form("frmVideo"), Form).Controls.OfType(Of Label).First().Text.EndsWith("00:10.00 - 00:20.00"), "video review of element 1")
        ' Hidden so that later tests start without the video form on screen.
        H.Run(Sub() H.Form("frmVideo").Hide())
    End Sub

    <Fact>
    Public Sub QuitConfirmation_SettingsAndRunAgain_FromStart()
        Dim m As Integer = H.Mark
        H.Run(Sub()
                  ' The handler is called directly, and the confirm form's buttons are clicked in
                  ' the same UI call, so opening the form must not block.
                  Main().btnQuit_Click(Nothing, EventArgs.Empty)
                  DoHarness.Click(H.Form("frmQuitConfirm"), "btnJS_Reboot")
                  DoHarness.Click(H.Form("frmQuitConfirm"), "btnVC_Shutdown")
              End Sub)
        H.WaitRs("<< DO JSReboot", m)
        H.WaitRs("<< DO VCShutdown", m)
        ' Quitting DO returns to frmStart and records a normal quit in FX2Do.ini.
        H.Run(Sub() DoHarness.Click(H.Form("frmQuitConfirm"), "btnDO_Quit"))
        H.WaitUi(Function() Visible("frmStart") AndAlso Not Visible("frmMain"), "back at frmStart")
        Dim ini As String = Path.Combine(H.WorkDir, "c:", "FX2DO", "FX2Do.ini")
        Assert.Contains("NormalQuitFlag=Yes", File.ReadAllText(ini))

        ' Settings from frmStart: a changed stream URL is saved.
        H.Post(Sub() DoHarness.Click(H.Form("frmStart"), "btnSettings"))
        ' The settings click was posted, not run, because the form is modal and would hold a
        ' waiting Run call; this poll runs between the messages of its loop.
        H.WaitUi(Function() Visible("frmEnvironmentGuest"), "settings shown")
        H.Run(Sub()
                  ' Apply saves the URL as IpStreamingURL in FX2Do.ini and closes the form.
                  DoHarness.Ctl(H.Form("frmEnvironmentGuest"), "txtIpURL").Text = "rtsp://127.0.0.1/cam2"
                  DoHarness.Click(H.Form("frmEnvironmentGuest"), "btnApply")
              End Sub)
        H.WaitUi(Function() Not Visible("frmEnvironmentGuest"), "settings closed")
        Assert.Contains("IpStreamingURL=rtsp://127.0.0.1/cam2", File.ReadAllText(ini))

        m = H.Mark
        ' Running again must link up and ask RS for setups anew, which leaves DO running for the
        ' other tests.
        H.Run(Sub() DoHarness.Click(H.Form("frmStart"), "btnRun"))
        H.WaitRs("<< DO DoRequestSetups", m)
    End Sub
End Class
