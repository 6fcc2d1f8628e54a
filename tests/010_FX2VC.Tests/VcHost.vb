Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports Xunit

''' <summary>
''' Runs the video cutter in this process as its user starts it (frmStart on its own UI thread,
''' RUN opening the main screen) against the RS stand-in on loopback, with settings in a
''' scratch working folder. Tests reach frmMain's own handlers and fields by name.
''' </summary>
Public Class VcHost
    Implements IDisposable

    Public Const PORT As Integer = 22010
    Public ReadOnly Root As String
    Public Start As FX2VC.frmStart
    Public Main As Form
    Public Shared UiError As Exception
    Private ReadOnly pRs As Process
    Private ReadOnly work As String
    Private ReadOnly pRsLines As New List(Of String)

    Public Sub New()
        Root = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)
        Do Until Directory.Exists(Path.Combine(Root, "stubs", "RsServer"))
            Root = Path.GetDirectoryName(Root)
        Loop
        work = Path.Combine(Path.GetTempPath(), "fx2vc_test_" & Process.GetCurrentProcess().Id)
        Directory.CreateDirectory(Path.Combine(work, "c:", "FX2VC"))
        File.WriteAllText(Path.Combine(work, "c:", "FX2VC", "FX2VC.ini"),
            "[Settings]" & vbLf & "IP=127.0.0.1" & vbLf & "Port=" & PORT & vbLf & "ScreenWidth=1920" & vbLf & "ScreenHeight=1080" & vbLf)
        Environment.CurrentDirectory = work
        Environment.SetEnvironmentVariable("FX_NATIVE_LOG", Path.Combine(work, "native_calls.log"))

        pRs = New Process()
        pRs.StartInfo = New ProcessStartInfo("mono", """" & Path.Combine(Root, "stubs", "RsServer", "bin", "RsServer.exe") & """ " & PORT) With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True}
        AddHandler pRs.OutputDataReceived, Sub(s, e)
                                               If e.Data Is Nothing Then Return
                                               SyncLock pRsLines
                                                   pRsLines.Add(e.Data)
                                               End SyncLock
                                           End Sub
        pRs.Start()
        pRs.BeginOutputReadLine()
        Try
            WaitRs("LISTEN", 0)

            Dim ready As New ManualResetEvent(False)
            ' An exception in a handler ends the real program (MyApplication.UnhandledException);
            ' here it fails the waiting test instead of opening a dialog.
            Dim ui As New Thread(Sub()
                                     AddHandler Application.ThreadException, Sub(o, e) UiError = e.Exception
                                     Start = New FX2VC.frmStart()
                                     AddHandler Start.Shown, Sub() ready.Set()
                                     Application.Run(Start)
                                 End Sub) With {.IsBackground = True}
            ui.SetApartmentState(ApartmentState.STA)
            ui.Start()
            Assert.True(ready.WaitOne(60000), "frmStart did not open " & If(UiError Is Nothing, "", UiError.ToString()))
            ' RUN: the main screen opens and the start screen hides.
            Start.BeginInvoke(New Action(Sub() CType(Start.Controls.Find("btnRun", True)(0), Button).PerformClick()))
            Wait(Function() OnUi(Function() Application.OpenForms.OfType(Of Form).Any(Function(f) f.Name = "frmMain" AndAlso f.Visible)))
            Main = OnUi(Function() Application.OpenForms.OfType(Of Form).First(Function(f) f.Name = "frmMain"))
        Catch
            ' a fixture whose setup fails is not disposed by xunit: end the stand-in here
            Dispose()
            Throw
        End Try
    End Sub

    Public Function OnUi(Of T)(ByVal f As Func(Of T)) As T
        Return CType(Start.Invoke(f), T)
    End Function

    Public Sub Ui(ByVal a As Action)
        Start.Invoke(a)
    End Sub

    Public Shared Sub Wait(ByVal cond As Func(Of Boolean), Optional ByVal seconds As Integer = 20)
        Dim sw As Stopwatch = Stopwatch.StartNew()
        Do Until cond()
            If UiError IsNot Nothing Then Throw New Exception("handler threw", UiError)
            If sw.Elapsed.TotalSeconds > seconds Then Throw New TimeoutException("condition not met")
            Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>Number of lines the RS stand-in has printed so far.</summary>
    Public Function RsMark() As Integer
        SyncLock pRsLines
            Return pRsLines.Count
        End SyncLock
    End Function

    ''' <summary>The first RS console line from index <paramref name="from"/> on that contains the text.</summary>
    Public Function WaitRs(ByVal text As String, ByVal from As Integer) As String
        Dim found As String = Nothing
        Wait(Function()
                 SyncLock pRsLines
                     found = pRsLines.Skip(from).FirstOrDefault(Function(l) l.Contains(text))
                 End SyncLock
                 Return found IsNot Nothing
             End Function)
        Return found
    End Function

    Public Function FindRs(ByVal text As String, ByVal from As Integer) As String
        SyncLock pRsLines
            Return pRsLines.Skip(from).FirstOrDefault(Function(l) l.Contains(text))
        End SyncLock
    End Function

    Public Function RsCount(ByVal text As String, ByVal from As Integer) As Integer
        SyncLock pRsLines
            Return pRsLines.Skip(from).Count(Function(l) l.Contains(text))
        End SyncLock
    End Function

    Public Sub SendRs(ByVal line As String)
        pRs.StandardInput.WriteLine(line)
        pRs.StandardInput.Flush()
    End Sub

    Private Function Member(ByVal name As String) As MemberInfo
        Return Main.GetType().GetMember(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).First()
    End Function

    ''' <summary>A field of frmMain (controls, arrays, state), read on the UI thread.</summary>
    Public Function F(ByVal name As String) As Object
        ' WithEvents controls are properties, the rest fields.
        Return OnUi(Function()
                        Dim m As MemberInfo = Member(name)
                        If TypeOf m Is PropertyInfo Then Return CType(m, PropertyInfo).GetValue(Main)
                        Return CType(m, FieldInfo).GetValue(Main)
                    End Function)
    End Function

    Public Sub SetF(ByVal name As String, ByVal value As Object)
        Ui(Sub() CType(Member(name), FieldInfo).SetValue(Main, value))
    End Sub

    ''' <summary>Calls frmMain's own method (a handler or a proc) on the UI thread.</summary>
    Public Sub CallMain(ByVal name As String, ParamArray args() As Object)
        Ui(Sub() CType(Member(name), MethodInfo).Invoke(Main, args))
    End Sub

    ''' <summary>Starts frmMain's method without waiting (for one that opens a dialog).</summary>
    Public Sub CallMainAsync(ByVal name As String, ParamArray args() As Object)
        Start.BeginInvoke(New Action(Sub() CType(Member(name), MethodInfo).Invoke(Main, args)))
    End Sub

    Public Function Cut(ByVal slot As Integer) As String
        Return CType(F("pstrCutTime"), String())(slot)
    End Function

    Public Function Trim(ByVal element As Integer) As String
        Return OnUi(Function() CType(F("lblTrims"), Label())(element).Text)
    End Function

    Public Function Player() As VidGrab.VideoGrabber
        Return CType(F("VideoPlayer"), VidGrab.VideoGrabber)
    End Function

    ''' <summary>"mm:ss.f" to seconds and back (tenths cut, as the cutter writes them).</summary>
    Public Shared Function Secs(ByVal t As String) As Double
        Return CInt(t.Substring(0, 2)) * 60 + Double.Parse(t.Substring(3), Globalization.CultureInfo.InvariantCulture)
    End Function

    Public Shared Function TimeStr(ByVal seconds As Double) As String
        Dim tenths As Long = CLng(Math.Floor(seconds * 10 + 0.000001))
        Return (tenths \ 600).ToString("00") & ":" & ((tenths Mod 600) \ 10).ToString("00") & "." & (tenths Mod 10)
    End Function

    ''' <summary>
    ''' Back to LIVE, START RECORDING, then for each element wait, mark in, wait, mark out (the
    ''' Space key's handler), and STOP RECORDING answered Yes in frmConfirm; returns when the
    ''' player is opened and paused.
    ''' </summary>
    Public Sub Record(ByVal elements As Integer)
        StartRecording()
        For i As Integer = 1 To elements
            Thread.Sleep(400)
            CallMain("btnRecord_Click", Nothing, EventArgs.Empty)
            Thread.Sleep(700)
            CallMain("btnRecord_Click", Nothing, EventArgs.Empty)
        Next
        Thread.Sleep(300)
        StopRecording()
    End Sub

    ''' <summary>Back to LIVE and START RECORDING.</summary>
    Public Sub StartRecording()
        CallMain("btnLive_Click", Nothing, EventArgs.Empty)
        CallMain("btnStartStop_Click", Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>STOP RECORDING answered Yes in frmConfirm; returns when the player is opened and paused.</summary>
    Public Sub StopRecording()
        CallMainAsync("btnStartStop_Click", Nothing, EventArgs.Empty)
        Dim confirm As Form = Nothing
        Wait(Function()
                 confirm = OnUi(Function() Application.OpenForms.OfType(Of Form).FirstOrDefault(Function(x) x.Name = "frmConfirm" AndAlso x.Visible))
                 Return confirm IsNot Nothing
             End Function)
        Ui(Sub() CType(confirm.Controls.Find("btnYes", True)(0), Button).PerformClick())
        Wait(Function() CInt(F("pintStatus")) = 5)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            ' QUIT the main screen (its timers and sockets stop) and the start screen
            Ui(Sub()
                   If Main IsNot Nothing Then Main.Close()
                   Start.Close()
               End Sub)
        Catch ex As Exception
        End Try
        Try
            pRs.Kill()
        Catch ex As Exception
        End Try
        pRs.Dispose()
        Try
            Directory.Delete(work, True)
        Catch ex As Exception
        End Try
    End Sub
End Class

<CollectionDefinition("VC")>
Public Class VcCollection
    Implements ICollectionFixture(Of VcHost)
End Class
