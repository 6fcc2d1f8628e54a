Imports System.Threading
Imports Xunit

''' <summary>
''' The judge screen (frmMain) holds WPF types and cannot load under Mono; these are the rules its
''' jobs rest on that load without WPF.
''' </summary>
Public Class JudgeRulesTests

    <Fact>
    Public Sub MarksLineHasTheLayoutRecoverymarksReads()
        ' The module's shared instance is fetched by reflection; the fields set next build the
        ' code at the end of the marks line.
        Dim rs As BELREVIK.clsInitRS = DirectCast(ModuleField("modJudge", "gclsInitRS"), BELREVIK.clsInitRS)
        ' Category 7, segment S and order 3 give the code 07S03: the category and the order are
        ' padded to two digits.
        rs.Category = "7" : rs.Segment = "S" : rs.Order = "3"
        ' The arrays are used from index 1, and index 0 is left unused; GOE 1 to 7 hold -3 to 3,
        ' and GOE 8 to 16 are empty.
        Dim goe(16) As String, pc(5) As String
        For i As Integer = 1 To 16
            goe(i) = If(i <= 7, (i - 4).ToString, "")
        Next
        For i As Integer = 1 To 5
            ' PC i holds i+5 followed by ".25": PC 1 is 6.25 and PC 5 is 10.25.
            pc(i) = (i + 5).ToString & ".25"
        Next
        ' The trailing True and False come out as "1" and "0" in the two fields just before the
        ' identification code.
        Dim line As String = CStr(CallModule("modJudge", "MakeAllMarksLine", "J03", "Judge No.3", goe, pc, True, False))
        Dim part() As String = line.Split(":"c)
        ' The expected layout is the command, the judge code and the name, then 16 GOE, then 5 PC,
        ' then the two flags and the code: 27 fields in all.
        Assert.Equal({"FrJsAllMarks", "J03", "Judge No.3"}, part.Take(3))
        Assert.Equal(goe.Skip(1), part.Skip(3).Take(16))          ' recoverymarks: GOE n at n + 2
        Assert.Equal(pc.Skip(1), part.Skip(19).Take(5))           ' recoverymarks: PC n at n + 18
        Assert.Equal({"1", "0", "07S03"}, part.Skip(24))
        ' The line's last field must pass the same instance's check, so a marks line built here is
        ' accepted on return.
        Assert.True(rs.CheckCmdIdentificationCode(part))
    End Sub

    <Fact>
    Public Sub IdentificationCodeGuardsFlowCommands()
        ' Category 12, segment F and order 7 give 12F07, with the order padded to two digits.
        Dim rs As New BELREVIK.clsInitRS With {.Category = "12", .Segment = "F", .Order = "7"}
        Assert.Equal("12F07", rs.IdentificationCode)
        Assert.True(rs.IsIntegrity)
        Assert.True(rs.CheckCmdIdentificationCode({"elements", "1", "3A", "12F07"}))
        Assert.False(rs.CheckCmdIdentificationCode({"elements", "1", "3A", "12F08"}))
        ' A last field holding only part of the code is rejected.
        Assert.False(rs.CheckCmdIdentificationCode({"next", "2", "12F"}))
        ' An empty last field passes, so commands sent without a code are still accepted.
        Assert.True(rs.CheckCmdIdentificationCode({"stop", ""}))          ' no code: accepted
        Assert.Equal("stop:12F07", rs.AddCmdIdentificationCode("stop"))
        Dim half As New BELREVIK.clsInitRS With {.Category = "3"}
        ' With only the category set, the instance does not count as complete.
        Assert.False(half.IsIntegrity)
    End Sub

    <Fact>
    Public Sub MarksAreRecoveredFromTheRegistry()
        ' Resetting first keeps registry values from earlier runs out of this test.
        CallModule("modJudge", "resetTitleRegistry")
        Assert.False(CBool(CallModule("modJudge", "checkElmAndGoeAndPcs")))    ' a reset sheet holds nothing
        ' The stored element value holds the name and a second field after ':'; ReadElementTitle
        ' returns the two as separate strings.
        CallModule("modRegistry", "WriteRegistry", "Elements", "No01", "3Lz+3T<:1")
        CallModule("modRegistry", "WriteRegistry", "GOE", "No01", "-2")
        CallModule("modRegistry", "WriteRegistry", "PCS", "No03", "7.75")
        ' With element 1, its GOE and one PC stored, the check passes; deleting GOE 1 below turns
        ' it false again.
        Assert.True(CBool(CallModule("modJudge", "checkElmAndGoeAndPcs")))
        Assert.Equal({"3Lz+3T<", "1"}, DirectCast(CallModule("modJudge", "ReadElementTitle", 1), String()))
        ' Numbers that were never written read back as empty strings.
        Assert.Equal({"", ""}, DirectCast(CallModule("modJudge", "ReadElementTitle", 2), String()))
        Assert.Equal("-2", CallModule("modJudge", "ReadGOETitle", 1))
        Assert.Equal("", CallModule("modJudge", "ReadGOETitle", 2))
        Assert.Equal("7.75", CallModule("modJudge", "ReadPCSTitle", 3))
        CallModule("modRegistry", "DeleteRegistry", "GOE", "No01")
        Assert.False(CBool(CallModule("modJudge", "checkElmAndGoeAndPcs")))
        ' Resetting at the end leaves no marks in the registry for later tests.
        CallModule("modJudge", "resetTitleRegistry")
    End Sub

    <Fact>
    Public Sub SendAndLockRulesThatNeedNoScreen()
        ' Who a command is for: exact, "all", or either half of a referee+judge seat.
        Assert.True(CBool(CallModule("modJudge", "YesOrNoCommand", "all", "J05")))
        ' "ER+J05" names two seats, and a command for either half matches.
        Assert.True(CBool(CallModule("modJudge", "YesOrNoCommand", "J05", "ER+J05")))
        Assert.False(CBool(CallModule("modJudge", "YesOrNoCommand", "J06", "ER+J05")))
        ' The match is on exact text: J5 is not taken as J05.
        Assert.False(CBool(CallModule("modJudge", "YesOrNoCommand", "J5", "J05")))
        ' A backup seat ("s") takes its primary's marks.
        Assert.True(CBool(CallModule("modJudge", "CheckJudgeNumberBackUp", "ERs+J02s", "ER+J02")))
        ' An "s" suffix marks a backup seat; J03s is not the backup of J02.
        Assert.False(CBool(CallModule("modJudge", "CheckJudgeNumberBackUp", "J02", "J03s")))
        ' A lock outranks the authorized message and its colour.
        Dim msg As New BELREVIK.clsMessage With {.Authorized = True}
        ' Authorized alone flashes blue; setting Locked replaces both the message and the colour.
        Assert.Equal(Color.Blue, msg.FlashColor)
        msg.Locked = True
        Assert.Equal("Your screen is locked. Calculation is done.", msg.Message)
        Assert.Equal(Color.Red, msg.FlashColor)
    End Sub

    <Fact>
    Public Sub AutoTesterValuesEverythingThenAsksToSend()
        Dim events As New List(Of String)
        ' Signalled from SendChanged, so the main thread can wait for the send with a time limit.
        Dim sent As New ManualResetEventSlim
        Dim note As Action(Of String) = Sub(x)
                                            SyncLock events
                                                events.Add(x)
                                            End SyncLock
                                        End Sub
        Using tester As New BELREVIK.AutoTester()
            ' Events are recorded as G plus the element number or P plus the component number; the
            ' lock guards against handlers firing off the test thread.
            AddHandler tester.GoeValued, Sub(a) note("G" & a.Element.Number)
            AddHandler tester.PcValued, Sub(a) note("P" & a.ProgramComponent.Number)
            ' As the judge screen does: SEND is allowed once every mark it was given is on screen.
            Dim all() As String = {"G1", "G2", "P1", "P2", "P3", "P4", "P5"}
            ' CanSend becomes true only once both GOE marks and all five PC marks have been
            ' recorded.
            AddHandler tester.CheckSendStatus, Sub(a)
                                                   SyncLock events
                                                       tester.CanSend = all.All(Function(x) events.Contains(x))
                                                   End SyncLock
                                               End Sub
            AddHandler tester.SendChanged, Sub(a)
                                               Assert.True(a.IsSent)
                                               sent.Set()
                                           End Sub
            ' Two elements, matching the G1 and G2 entries that the send check expects.
            tester.SetElement(1, "3Lz")
            tester.SetElement(2, "CCoSp4")
            ' The tester is switched on first, then fed the same sequence of next, stop,
            ' authorized and lock that the screen would receive.
            tester.IsActived = True
            tester.ChangeLoad(BELREVIK.TestLoad.High)
            tester.SetNext(2)
            tester.SetStop()
            tester.SetAuthorized()
            tester.SetLocked()
            ' The test fails if no send arrives within 15 seconds.
            Assert.True(sent.Wait(15000))
            ' Switched off before disposal, so no further marks are valued.
            tester.IsActived = False
        End Using
        ' Taken under the lock, because handlers may still be adding events.
        SyncLock events
            Assert.Contains("G1", events)
        End SyncLock
    End Sub
End Class
