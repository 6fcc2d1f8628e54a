Imports Xunit

<Collection("VC")>
Public Class StartTests
    Private ReadOnly vc As VcHost

    Public Sub New(ByVal host As VcHost)
        vc = host
    End Sub

    ''' <summary>
    ''' Reads the Text of a frmMain control by name, on the UI thread.
    ''' </summary>
    Private Function Label(ByVal name As String) As String
        Return vc.OnUi(Function() CType(vc.F(name), Control).Text)
    End Function

    <Fact>
    Public Sub RunOpensMainScreenAndAnswersRsSetups()
        ' who are you? -> I am VC, then the setup request
        vc.WaitRs("I am VC", 0)
        vc.WaitRs("VcRequestSetups", 0)
        ' The array holds 19 entries with index 0 unused, so there are 18 element buttons.
        Assert.Equal(18, CType(vc.F("btnNos"), Button()).Length - 1)
        Assert.Equal("FX2 VC" & vbLf & "Primary", Label("lblTitle"))
        VcHost.Wait(Function() Label("lblMainStatus") = "P-Network: Connected.")

        Dim mark As Integer = vc.RsMark()
        vc.SendRs("ToVCSetups0:fx2.db:?:1:Ladies:L:1:Short Program:x:1")
        Dim line As String = vc.WaitRs("VcCompletedInitialized:", mark)
        Assert.Contains("<< VC VcCompletedInitialized:fx2.db:VC:", line)
        ' The header joins "Ladies" and "Short Program" with two spaces.
        VcHost.Wait(Function() Label("lblHeader").StartsWith("Ladies  Short Program"))
    End Sub
End Class
