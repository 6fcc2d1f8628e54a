Imports System.IO
Imports System.Reflection
Imports System.Threading

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Paths, working folders and processes the tests share.</summary>
Friend Module TestEnv
    Public ReadOnly BaseDir As String = AppDomain.CurrentDomain.BaseDirectory

    ''' <summary>
    ''' Set during module initialisation by walking up from the test output folder.
    ''' </summary>
    Public ReadOnly RepoRoot As String = FindRepoRoot()

    Private Function FindRepoRoot() As String
        Dim d As String = BaseDir
        While Not Directory.Exists(Path.Combine(d, "stubs", "RsServer"))
            ' TrimEnd drops a trailing slash, so GetDirectoryName moves to the parent instead of
            ' returning the same folder.
            d = Path.GetDirectoryName(d.TrimEnd("/"c))
        End While
        Return d
    End Function

    ''' <summary>A fresh working folder as the build's: c:/FX2Spg with the shipped layouts, FX2Spg.ini.</summary>
    Public Function NewWorkDir(ini As String) As String
        ' A folder literally named "c:" inside the temp folder mirrors the drive layout that the
        ' program's paths use.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "spg-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(dir, "c:", "FX2Spg", "Exe"))
        ' Every shipped .ini from the build output's c:/FX2Spg is copied in, and the given lines
        ' become FX2Spg.ini under a [Settings] header.
        For Each f As String In Directory.GetFiles(Path.Combine(BaseDir, "c:", "FX2Spg"), "*.ini")
            File.Copy(f, Path.Combine(dir, "c:", "FX2Spg", Path.GetFileName(f)))
        Next
        File.WriteAllText(Path.Combine(dir, "c:", "FX2Spg", "Exe", "FX2Spg.ini"), "[Settings]" & vbCrLf & ini)
        ' The Debug build reads the version of c:\windows\notepad.exe in comnet mode.
        Directory.CreateDirectory(Path.Combine(dir, "c:", "windows"))
        File.Copy(Path.Combine(BaseDir, "c:", "windows", "notepad.exe"), Path.Combine(dir, "c:", "windows", "notepad.exe"))
        Return dir
    End Function

    Public Function WaitUntil(cond As Func(Of Boolean), Optional seconds As Integer = 20) As Boolean
        ' The condition is checked once more after the deadline, so one met during the last 100 ms
        ' sleep still counts. Unlike Pump, this does not pump messages.
        Dim deadline As Date = Now.AddSeconds(seconds)
        Do
            If cond() Then Return True
            Thread.Sleep(100)
        Loop While Now < deadline
        Return cond()
    End Function

    Public Function Mono(args As String, dir As String, Optional redirect As Boolean = False) As Process
        ' With redirect, both stdin and stdout are redirected and output is decoded as UTF-8;
        ' otherwise the child uses this process's streams.
        Dim psi As New ProcessStartInfo("mono", args) With {.UseShellExecute = False, .WorkingDirectory = dir}
        psi.RedirectStandardInput = redirect
        psi.RedirectStandardOutput = redirect
        If redirect Then psi.StandardOutputEncoding = Text.Encoding.UTF8
        Return Process.Start(psi)
    End Function

    Public Sub DeleteQuietly(dir As String)
        ' Errors are swallowed so cleanup never fails a test.
        Try
            Directory.Delete(dir, True)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub KillQuietly(p As Process)
        Try
            If Not p.HasExited Then p.Kill()
            ' Waits up to 5 seconds for the process to exit after Kill.
            p.WaitForExit(5000)
        Catch ex As Exception
        End Try
    End Sub
End Module

''' <summary>The RS stand-in (stubs/RsServer) on a test port: lines to send, lines it printed.</summary>
Friend Class RsStandIn
    Implements IDisposable

    Private ReadOnly mProc As Process
    ''' <summary>
    ''' Filled from the output event on another thread, so every access locks it.
    ''' </summary>
    Private ReadOnly mLines As New List(Of String)

    Public Sub New(port As Integer)
        ' Starts the server in BaseDir with redirection. Construction blocks until it prints
        ' "LISTEN <port>" and throws after 20 seconds.
        mProc = Mono("""" & Path.Combine(RepoRoot, "stubs", "RsServer", "bin", "RsServer.exe") & """ " & port, BaseDir, True)
        AddHandler mProc.OutputDataReceived, Sub(s, e)
                                                 If e.Data IsNot Nothing Then SyncLock mLines : mLines.Add(e.Data) : End SyncLock
                                             End Sub
        mProc.BeginOutputReadLine()
        If Not WaitFor("LISTEN " & port) Then Throw New Exception("RS stand-in did not start")
    End Sub

    Public Sub Send(line As String)
        ' Flushed per line so the server receives each line at once.
        mProc.StandardInput.WriteLine(line)
        mProc.StandardInput.Flush()
    End Sub

    Public Function Lines() As String()
        SyncLock mLines
            ' Returns a copy, so callers can enumerate while output keeps arriving.
            Return mLines.ToArray()
        End SyncLock
    End Function

    Public Function Count(prefix As String) As Integer
        Return Lines().Count(Function(l) l.StartsWith(prefix))
    End Function

    ''' <summary>
    ''' Counts every matching line since the start, so waiting for a repeat needs times above the
    ''' current count.
    ''' </summary>
    Public Function WaitFor(prefix As String, Optional times As Integer = 1, Optional seconds As Integer = 20) As Boolean
        Return WaitUntil(Function() Count(prefix) >= times, seconds)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        KillQuietly(mProc)
    End Sub
End Class

''' <summary>
''' SPG in this process as the program joins it: the project's default instance frmStart run on a
''' UI thread in a fresh working folder, its modules' shared state reset as in a new process.
''' </summary>
Friend Class SpgApp
    Implements IDisposable

    Private Shared ReadOnly SpgAsm As Assembly = GetType(FX2SPG.frmStart).Assembly
    ''' <summary>
    ''' Module field values recorded by the first SpgApp and written back by every later one.
    ''' </summary>
    Private Shared sFresh As Dictionary(Of FieldInfo, Object)

    Public ReadOnly Rs As RsStandIn
    Public ReadOnly WorkDir As String
    Private mForms As Object
    Private mStart As Form
    Private ReadOnly mUi As Thread

    ''' <summary>
    ''' Order matters: reset module state, start the RS server, build the work folder with IP and
    ''' RemotePort lines first, change the current directory, then start the UI thread and wait up
    ''' to 30 seconds for frmStart's Shown event.
    ''' </summary>
    Public Sub New(port As Integer, ini As String)
        ResetModules()
        Rs = New RsStandIn(port)
        WorkDir = NewWorkDir("IP=127.0.0.1" & vbCrLf & "RemotePort=" & port & vbCrLf & ini)
        ' This is process-wide and relies on tests not running in parallel, as the assembly
        ' attribute disables; Dispose sets it back.
        Environment.CurrentDirectory = WorkDir
        Dim ready As New ManualResetEvent(False)
        mUi = New Thread(Sub()
                             ' mForms is obtained on the UI thread, so the default instances it
                             ' creates belong to that thread.
                             mForms = SpgAsm.GetType("FX2SPG.My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
                             mStart = DirectCast(DefaultForm("frmStart"), Form)
                             AddHandler mStart.Shown, Sub() ready.Set()
                             ' Runs the message loop until frmStart closes, which ends the thread
                             ' that Dispose joins.
                             Application.Run(mStart)
                         End Sub)
        mUi.SetApartmentState(ApartmentState.STA)
        mUi.IsBackground = True
        mUi.Start()
        If Not ready.WaitOne(30000) Then Throw New Exception("frmStart was not shown")
    End Sub

    ' Module fields as a new process has them (the first run records them).
    Private Shared Sub ResetModules()
        ' Only static fields of VB modules are taken, and constants and ReadOnly fields are
        ' skipped.
        Dim fields = SpgAsm.GetTypes().Where(Function(t) t.IsDefined(GetType(Microsoft.VisualBasic.CompilerServices.StandardModuleAttribute), False)) _
            .SelectMany(Function(t) t.GetFields(BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic)) _
            .Where(Function(f) Not f.IsLiteral AndAlso Not f.IsInitOnly)
        If sFresh Is Nothing Then
            ' Arrays are cloned both when recorded and when restored, so element changes a test
            ' makes never reach the snapshot. Clone is shallow.
            sFresh = fields.ToDictionary(Function(f) f, Function(f) Copy(f.GetValue(Nothing)))
        Else
            For Each kv In sFresh
                kv.Key.SetValue(Nothing, Copy(kv.Value))
            Next
        End If
    End Sub

    Private Shared Function Copy(v As Object) As Object
        Dim a As Array = TryCast(v, Array)
        Return If(a Is Nothing, v, a.Clone())
    End Function

    ''' <summary>The form's default instance on the UI thread (My.Forms.name).</summary>
    Public Function DefaultForm(name As String) As Object
        Return mForms.GetType().GetProperty(name).GetValue(mForms)
    End Function

    Public Function UI(Of T)(f As Func(Of T)) As T
        Return DirectCast(OnUi(f), T)
    End Function

    Public Sub UI(a As Action)
        OnUi(a)
    End Sub

    ' Invoke, except that an exception which ends the UI thread (the program, as run) fails the call
    ' instead of leaving it waiting.
    Private Function OnUi(d As [Delegate]) As Object
        ' Posts to frmStart's thread and polls every 100 ms for the thread's death. EndInvoke
        ' returns the delegate's result or rethrows its exception.
        Dim r As IAsyncResult = mStart.BeginInvoke(d)
        While Not r.AsyncWaitHandle.WaitOne(100)
            If Not mUi.IsAlive Then Throw New Exception("SPG's UI thread ended")
        End While
        Return mStart.EndInvoke(r)
    End Function

    Public Shared Function Ctl(Of T As Control)(frm As Object, name As String) As T
        Return DirectCast(DirectCast(frm, Form).Controls.Find(name, True)(0), T)
    End Function

    Public Sub Click(frm As String, button As String)
        UI(Sub() Ctl(Of Button)(DefaultForm(frm), button).PerformClick())
    End Sub

    ''' <summary>Presses SPG Start and waits for the handshake's first reply at the RS.</summary>
    Public Sub StartScreen()
        Click("frmStart", "btnStart")
        ' The error lists every line the server printed, plus the ini that was written.
        If Not Rs.WaitFor("<< SPG SpgRequestSetups:SPG") Then Throw New Exception("no handshake: " & String.Join(" | ", Rs.Lines()) & " ini: " & File.ReadAllText(Path.Combine(WorkDir, "c:", "FX2Spg", "Exe", "FX2Spg.ini")))
    End Sub

    ''' <summary>A fingerprint of frmScreen's picture (a grid of pixels).</summary>
    Public Function Picture() As Long
        Return UI(Function()
                      Dim bmp As Bitmap = DirectCast(Ctl(Of PictureBox)(DefaultForm("frmScreen"), "PicScreen").Image, Bitmap)
                      ' Samples every 8th pixel in each direction: h = (h*31 + ARGB) Mod
                      ' 1000000007. For an opaque black first pixel, 17*31 - 16777216 = -16776689
                      ' stays as it is, because VB Mod keeps the dividend's sign.
                      Dim h As Long = 17
                      For y As Integer = 0 To bmp.Height - 1 Step 8
                          For x As Integer = 0 To bmp.Width - 1 Step 8
                              h = (h * 31 + bmp.GetPixel(x, y).ToArgb()) Mod 1000000007L
                          Next
                      Next
                      Return h
                  End Function)
    End Function

    ''' <summary>Whether anything is drawn inside area of frmScreen's picture (a new one is transparent).</summary>
    Public Function Drawn(area As Rectangle) As Boolean
        Return UI(Function()
                      Dim bmp As Bitmap = DirectCast(Ctl(Of PictureBox)(DefaultForm("frmScreen"), "PicScreen").Image, Bitmap)
                      ' Bottom and Right are exclusive. An area outside the bitmap makes GetPixel
                      ' throw.
                      For y As Integer = area.Top To area.Bottom - 1
                          For x As Integer = area.Left To area.Right - 1
                              If bmp.GetPixel(x, y).A <> 0 Then Return True
                          Next
                      Next
                      Return False
                  End Function)
    End Function

    ''' <summary>Waits until the picture differs from before.</summary>
    Public Function PictureChanges(before As Long) As Boolean
        ' Polls for up to 10 seconds, and each poll samples the picture on the UI thread.
        Return WaitUntil(Function() Picture() <> before, 10)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            ' Stops SPG first if it is running, then closes frmStart to end Application.Run.
            ' Errors are ignored, so the server and the folder are still cleaned up.
            If UI(Function() Ctl(Of Button)(mStart, "btnStop").Enabled) Then Click("frmStart", "btnStop")
            UI(Sub() mStart.Close())
            mUi.Join(10000)
        Catch ex As Exception
        End Try
        Rs.Dispose()
        Environment.CurrentDirectory = BaseDir
        DeleteQuietly(WorkDir)
    End Sub
End Class
