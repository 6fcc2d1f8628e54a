Imports System.IO
Imports Xunit

<Collection("VC")>
Public Class SettingsTests
    ''' <summary>
    ''' This is the shared collection host, so the ini these tests change is the one every VC test
    ''' reads.
    ''' </summary>
    Private ReadOnly vc As VcHost

    Public Sub New(ByVal host As VcHost)
        vc = host
    End Sub

    ''' <summary>
    ''' Searches nested controls too and returns the first match. A name that matches nothing throws
    ''' on the index.
    ''' </summary>
    Private Shared Function Ctl(ByVal f As Form, ByVal name As String) As Control
        Return f.Controls.Find(name, True)(0)
    End Function

    <Fact>
    Public Sub SettingsFormsShowTheSettingsAndApplySavesThem()
        ' the service user's form shows the same settings and closes with nothing changed
        Dim svc As Form = vc.OnUi(Function()
                                      Dim f As New FX2VC.frmEnvironment()
                                      f.Show()
                                      Return CType(f, Form)
                                  End Function)
        ' The port shown is the one VcHost wrote to the ini, 22010.
        Assert.Equal(CStr(VcHost.PORT), vc.OnUi(Function() Ctl(svc, "txtPort").Text))
        vc.Ui(Sub() CType(Ctl(svc, "btnQuit"), Button).PerformClick())
        Assert.True(vc.OnUi(Function() svc.IsDisposed))

        Dim guest As Form = vc.OnUi(Function()
                                        Dim f As New FX2VC.frmEnvironmentGuest()
                                        f.Show()
                                        Return CType(f, Form)
                                    End Function)
        Assert.Equal("127", vc.OnUi(Function() Ctl(guest, "txtIP1").Text))
        vc.Ui(Sub()
                  Ctl(guest, "txtSuperSlow").Text = "0.25"
                  CType(Ctl(guest, "btnApply"), Button).PerformClick()
              End Sub)
        ' The path is relative, so it resolves against the work folder that VcHost made current.
        Dim ini As String = File.ReadAllText(Path.Combine("c:", "FX2VC", "FX2VC.ini"))
        Assert.Contains("SuperSlowPlayRate=0.25", ini)
        Assert.Contains("Port=" & VcHost.PORT, ini)
        Assert.True(vc.OnUi(Function() guest.IsDisposed))
    End Sub

    <Fact>
    Public Sub EmptiedOctetBecomesZeroAndApplyKeepsTheFramerate()
        Dim svc As Form = vc.OnUi(Function()
                                      Dim f As New FX2VC.frmEnvironment()
                                      f.Show()
                                      Return CType(f, Form)
                                  End Function)
        ' the last octet emptied with Backspace, then focus leaves it
        Try
            vc.Ui(Sub()
                      Ctl(svc, "txtIP4").Text = ""
                      ' The handler is private and is invoked with txtIP4 as its sender; the test
                      ' expects it to fill that box with "0".
                      svc.GetType().GetMethod("txtIP1_LostFocus", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(svc, {Ctl(svc, "txtIP4"), EventArgs.Empty})
                  End Sub)
            Assert.Equal("0", vc.OnUi(Function() Ctl(svc, "txtIP4").Text))
        Finally
            ' Apply closes the form whatever the check found
            vc.Ui(Sub()
                      ' "1" is written before Apply, so the address saved to the ini is not left
                      ' with a 0 last octet.
                      Ctl(svc, "txtIP4").Text = "1"
                      CType(Ctl(svc, "btnApply"), Button).PerformClick()
                  End Sub)
        End Try
        ' The ini is read again each time, so the second check sees the guest form's save.
        Dim ini As Func(Of String) = Function() File.ReadAllText(Path.Combine("c:", "FX2VC", "FX2VC.ini"))
        Assert.Contains("VideoFramerate=30", ini())

        Dim guest As Form = vc.OnUi(Function()
                                        Dim f As New FX2VC.frmEnvironmentGuest()
                                        f.Show()
                                        Return CType(f, Form)
                                    End Function)
        vc.Ui(Sub() CType(Ctl(guest, "btnApply"), Button).PerformClick())
        Assert.Contains("VideoFramerate=30", ini())
    End Sub
End Class
