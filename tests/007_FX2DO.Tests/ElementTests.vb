Imports Xunit

''' <summary>Entering elements on each category's input form and frmMain's controls.</summary>
<Collection("DO")>
Public Class ElementTests
    Private ReadOnly H As DoHarness

    Public Sub New(h As DoHarness)
        Me.H = h
    End Sub

    Private Function Main() As Object
        Return H.Form("frmMain")
    End Function

    Private Function Row(n As Integer) As String
        Return H.Run(Function() Main().lblElmName(n).Text)
    End Function

    Private Function Unique() As String
        Return H.Run(Function() Main().pstrUniqueStr)
    End Function

    ''' <summary>Clicks the buttons of an input form in turn; returns txtElement.</summary>
    Private Function Press(form As String, ParamArray buttons() As String) As String
        Return H.Run(Function()
                         For Each b As String In buttons
                             DoHarness.Click(H.Form(form), b)
                         Next
                         Return DoHarness.Ctl(Main(), "txtElement").Text
                     End Function)
    End Function

    <Fact>
    Public Sub Singles_JumpCombination_SpinTypeAndLevel_Marks()
        H.Setup("M", 1)
        Dim m As Integer = H.Mark
        Assert.Equal("3Lz+3T", Press("frmMainSingle", "btnJmpLutz3", "btnJmpToe3"))
        Assert.Equal("3Lz+3T", Row(1))
        H.WaitRs("<< DO Elements:1:3Lz+3T:" & Unique(), m)
        ' A spin after the jumps starts row 2; a level keeps the type, a type keeps the level.
        Assert.Equal("FCSp3", Press("frmMainSingle", "btnSpnCamel", "btnSpnCamel3", "btnSpnCamelF"))
        Assert.Equal(2, H.Run(Function() Main().pintSelElements))
        H.WaitRs("<< DO Next:1:", m)
        ' Marks: e only on a flip or lutz; < and << replace each other.
        H.Run(Sub() Main().SetElementPositionProc(3))
        Assert.Equal("3F", Press("frmMainSingle", "btnJmpFlip3"))
        Assert.Equal("3Fe<", Press("frmMain", "btnCtrlEdge", "btnCtrlUnder"))
        Assert.Equal("3Fe<<", Press("frmMain", "btnCtrlDown"))
        Assert.Equal("3Fe<<+2T", Press("frmMainSingle", "btnJmpToe2"))
        Assert.Equal("3Fe<<+2T", Press("frmMain", "btnCtrlEdge"))
        Assert.Equal("3Fe<<", Press("frmMain", "btnCtrlClear"))
        H.WaitRs("<< DO Elements:3:3Fe<<:", m)
        ' An ending closes the line: a mark goes on the jump before it, a jump takes its place.
        Assert.Equal("3Fe<<+COMBO", Press("frmMainSingle", "btnJmpCombo"))
        Assert.Equal("3Fe<+COMBO", Press("frmMain", "btnCtrlUnder"))
        Assert.Equal("3Fe<+2T", Press("frmMainSingle", "btnJmpToe2"))
    End Sub

    <Fact>
    Public Sub Pairs_LiftAndTwist()
        H.Setup("P", 1)
        Assert.Equal("5ALi4", Press("frmMainPairs", "btn5ALi", "btn5ALi4"))
        Assert.Equal("3Tw2", Press("frmMainPairs", "btn3Tw", "btn3Tw2"))
        Assert.Equal("5ALi4", Row(1))
        Assert.Equal("3Tw2", Row(2))
    End Sub

    <Fact>
    Public Sub Dance_StepAndPatternElement()
        H.Setup("D", 3)
        Assert.Equal("MiSt3", Press("frmMainDance", "btnStep_Mid", "btnStep_Mid3"))
        Assert.Equal("1FS2", Press("frmMainDance", "btnPDE1_2"))
        H.Setup("D", 1)
        Assert.Equal("FO1Sq2+kpY", Press("frmMainPatternDance", "btnSq1_2", "btnKP1_Y"))
    End Sub

    <Fact>
    Public Sub Dance_TwizzleStartsItsLineAndKeepsS()
        H.Setup("D", 3)
        Assert.EndsWith("+ExEl", Press("frmMainDance", "btnSpin_Spin4", "btnSpin_ExEl"))
        ' A twizzle after that line starts a fresh one; a new level keeps the "S".
        Assert.Equal("SqTwM4", Press("frmMainDance", "btnTwizM4"))
        Assert.Equal("SqTwM4S", Press("frmMainDance", "btnS_in_Tw"))
        Assert.Equal("SqTwM3S", Press("frmMainDance", "btnTwizM3"))
    End Sub

    <Fact>
    Public Sub PatternDance_KeyPointsKeepMarkOnceAndInTheirSlot()
        H.Setup("D", 1)
        Press("frmMainPatternDance", "btnSq1_2")
        Assert.Equal("FO1Sq2<", Press("frmMain", "btnCtrlUnder"))
        ' The mark stays once, after the key points; a key point goes only in its own slot.
        Assert.Equal("FO1Sq2<", Press("frmMainPatternDance", "btnKP2_N"))
        Assert.Equal("FO1Sq2+kpY<", Press("frmMainPatternDance", "btnKP1_Y"))
        Assert.Equal("FO1Sq2+kpY<", Press("frmMainPatternDance", "btnKP3_N"))
        Assert.Equal("FO1Sq2+kpYN<", Press("frmMainPatternDance", "btnKP2_N"))
    End Sub

    <Fact>
    Public Sub Lines_Commands_AndElementsFromRs()
        H.Setup("M", 2)
        Dim u As String = Unique()
        Dim m As Integer = H.Mark
        Press("frmMainSingle", "btnJmpAxel2")
        H.Run(Sub() Main().SetElementPositionProc(2))
        Press("frmMainSingle", "btnStpSeq4")
        H.Run(Sub() Main().SetElementPositionProc(1))
        Press("frmMain", "btnLineInsert")
        Assert.Equal({"", "2A", "StSq4"}, {Row(1), Row(2), Row(3)})
        H.WaitRs("<< DO FrDoInsertElement:1:" & u, m)
        Press("frmMain", "btnLineDelete")
        Assert.Equal({"2A", "StSq4", ""}, {Row(1), Row(2), Row(3)})
        H.WaitRs("<< DO FrDoDeleteElement:1:" & u, m)
        Press("frmMain", "btnCtrlReview")
        H.WaitRs("<< DO Review:1:" & u, m)
        Assert.Equal("R", H.Run(Function() Main().lblElmInfo(1).Text))
        Press("frmMain", "btnCtrlReviewCancel", "btnNext", "btnStop", "btnCtrlAuthorized")
        H.WaitRs("<< DO ReviewCancel:1:" & u, m)
        H.WaitRs("<< DO Next:1:" & u, m)
        H.WaitRs("<< DO Stop:" & u, m)
        H.WaitRs("<< DO Authorized:" & u, m)
        H.WaitUi(Function() DoHarness.Ctl(Main(), "lblJTimer").Text <> "00:00", "judging clock runs")

        ' From RS: the -S form of a command (the backup DO's) reaches the primary DO, unsent.
        m = H.Mark
        H.Send("Elements-S:3:3A:" & u)
        H.Send("Next-S:3:" & u)
        H.WaitUi(Function() Row(3) = "3A" AndAlso Main().pintSelElements = 3, "Elements-S and Next-S")
        H.Send("Next:3:" & u)
        Threading.Thread.Sleep(500)
        Assert.Equal(3, H.Run(Function() Main().pintSelElements))
        Assert.Equal(0, H.CountRs("<< DO Elements:3:3A") + H.CountRs("<< DO Next:2"))
    End Sub
End Class
