Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports Xunit

''' <summary>
''' One DO per test run, as its user starts it: frmStart (its Run button) on an STA thread with a
''' message loop, in a working folder whose c:/FX2DO/FX2Do.ini points at the RS stand-in (started
''' here on 127.0.0.1:23001). Tests click the real controls on that thread and read what RS
''' receives from its stdout ("&lt;&lt; DO line").
''' </summary>
Public NotInheritable Class DoHarness
    Implements IDisposable

    Public Const Port As Integer = 23001
    Public ReadOnly WorkDir As String = Path.Combine(Path.GetTempPath(), "fx2do-" & Guid.NewGuid().ToString("N"))
    Public Rs As Process
    Private ReadOnly RsLines As New List(Of String)
    Public ReadOnly Errors As New List(Of String)
    Private UiThread As Thread
    Private Ui As Control
    Private ReadOnly Asm As Assembly = GetType(FX2DO.frmMain).Assembly

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(WorkDir, "c:", "FX2DO"))
        File.WriteAllText(Path.Combine(WorkDir, "c:", "FX2DO", "FX2Do.ini"), "[Settings]" & vbCrLf & "IP=127.0.0.1" & vbCrLf & "Port=" & Port & vbCrLf)
        Directory.SetCurrentDirectory(WorkDir)
        StartRs()
        Dim ready As New ManualResetEvent(False)
        UiThread = New Thread(Sub()
                                  Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
                                  AddHandler Application.ThreadException, Sub(s, e) Errors.Add(e.Exception.ToString())
                                  Ui = New Control()
                                  Ui.CreateControl()
                                  ready.Set()
                                  Application.Run()
                              End Sub)
        UiThread.SetApartmentState(ApartmentState.STA)
        UiThread.IsBackground = True
        UiThread.Start()
        If Not ready.WaitOne(60000) Then Throw New TimeoutException("no UI thread")
        Run(Sub()
                Form("frmStart").Show()
                Click(Form("frmStart"), "btnRun")
            End Sub)
        WaitRs("<< DO DoRequestSetups")
    End Sub

    Public Sub StartRs()
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RsServer.exe") & """ " & Port)
        psi.UseShellExecute = False
        psi.RedirectStandardInput = True
        psi.RedirectStandardOutput = True
        Rs = Process.Start(psi)
        AddHandler Rs.OutputDataReceived, Sub(s, e)
                                              If e.Data Is Nothing Then Return
                                              SyncLock RsLines
                                                  RsLines.Add(e.Data)
                                              End SyncLock
                                          End Sub
        Rs.BeginOutputReadLine()
        WaitRs("LISTEN")
    End Sub

    ''' <summary>A line typed at the RS console (sent to DO).</summary>
    Public Sub Send(line As String)
        Rs.StandardInput.WriteLine(line)
        Rs.StandardInput.Flush()
    End Sub

    Public ReadOnly Property Mark As Integer
        Get
            SyncLock RsLines
                Return RsLines.Count
            End SyncLock
        End Get
    End Property

    ''' <summary>Waits for an RS stdout line starting with prefix, from line index since on.</summary>
    Public Function WaitRs(prefix As String, Optional since As Integer = 0, Optional seconds As Integer = 15) As String
        Dim deadline As Date = Now.AddSeconds(seconds)
        Do
            SyncLock RsLines
                For i As Integer = since To RsLines.Count - 1
                    If RsLines(i).StartsWith(prefix) Then Return RsLines(i)
                Next
            End SyncLock
            If Now > deadline Then Throw New Xunit.Sdk.XunitException("RS did not get: " & prefix)
            Thread.Sleep(50)
        Loop
    End Function

    Public Function CountRs(prefix As String) As Integer
        SyncLock RsLines
            Return RsLines.Where(Function(l) l.StartsWith(prefix)).Count()
        End SyncLock
    End Function

    ''' <summary>Runs on the UI thread (where DO's default form instances live).</summary>
    Public Function Run(Of T)(f As Func(Of T)) As T
        If Not Ui.InvokeRequired Then Return f()
        Return CType(Wait(Ui.BeginInvoke(f)), T)
    End Function
    Public Sub Run(a As Action)
        If Not Ui.InvokeRequired Then a() : Return
        Wait(Ui.BeginInvoke(a))
    End Sub
    Private Function Wait(ar As IAsyncResult) As Object
        If Not ar.AsyncWaitHandle.WaitOne(60000) Then Throw New TimeoutException("UI thread busy. " & String.Join(vbLf, Errors))
        Return Ui.EndInvoke(ar)
    End Function
    ' Queues work on the UI thread without waiting (a modal dialog).
    Public Sub Post(a As Action)
        Ui.BeginInvoke(a)
    End Sub

    ''' <summary>Polls a condition on the UI thread.</summary>
    Public Sub WaitUi(cond As Func(Of Boolean), what As String, Optional seconds As Integer = 15)
        Dim deadline As Date = Now.AddSeconds(seconds)
        Do Until Run(cond)
            If Now > deadline Then Throw New Xunit.Sdk.XunitException("timed out: " & what & " " & String.Join(vbLf, Errors))
            Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>The program's default instance of a form (My.Forms), on the UI thread.</summary>
    Public Function Form(name As String) As Object
        Dim myForms As Object = Asm.GetType("FX2DO.My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        Return myForms.GetType().GetProperty(name).GetValue(myForms)
    End Function

    ''' <summary>A module's field (gstrCategory, gintDedMarks, ...).</summary>
    Public Function ModuleField(name As String) As Object
        For Each t As Type In Asm.GetTypes()
            Dim f As FieldInfo = t.GetField(name, BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic)
            If f IsNot Nothing Then Return f.GetValue(Nothing)
        Next
        Return Nothing
    End Function

    Public Shared Function Ctl(frm As Object, name As String) As Control
        Return DirectCast(frm, Control).Controls.Find(name, True)(0)
    End Function

    ''' <summary>Raises the control's Click as a mouse click does (also on a tab page not shown).</summary>
    Public Shared Sub Click(frm As Object, name As String)
        Dim c As Control = Ctl(frm, name)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>The setup lines RS sends for a category (M, P, D) and segment.</summary>
    Public Sub Setup(category As String, segment As Integer, Optional title As String = "Senior")
        Dim m As Integer = Mark
        Dim classCode As Integer = "MLPD".IndexOf(category) + 1
        Send("ToDoSetups0:" & (100 + segment) & ":?:" & classCode & ":" & title & ":" & category & ":" & segment & ":Segment" & segment)
        Send("ToDoSetups3:71:Falls:100:0:0:11:Time violation:100:0:0")
        Send("ToDoSetups5:0:SP")
        WaitRs("<< DO DoCompletedInitialized:" & (100 + segment) & ":DO:", m)
        WaitUi(Function() ModuleField("gstrCategory") = category AndAlso Form("frmMain").pstrUniqueStr <> "", "setup " & category)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            Run(Sub()
                    Form("frmMain").pbolQuit = True
                    Application.ExitThread()
                End Sub)
        Catch ex As Exception
        End Try
        Try
            Rs.Kill()
            Directory.SetCurrentDirectory(Path.GetTempPath())
            Directory.Delete(WorkDir, True)
        Catch ex As Exception
        End Try
    End Sub
End Class

<CollectionDefinition("DO")>
Public Class DoCollection
    Implements ICollectionFixture(Of DoHarness)
End Class
