Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs test bodies on one long-lived STA thread (frmStart holds a named mutex for the thread
''' that loaded it), and reaches the program's Friend modules by reflection.
''' </summary>
Friend Module Sta
    ''' <summary>
    ''' Queue of test bodies, drained in order by the single STA thread that Run starts. With one
    ''' consumer, two bodies never run at the same time.
    ''' </summary>
    Private ReadOnly Work As New BlockingCollection(Of Action)
    ''' <summary>
    ''' Every reflection helper below looks up "BELREVIK."-prefixed type names in this assembly,
    ''' which is reached through frmStart.
    ''' </summary>
    Private ReadOnly Asm As Assembly = GetType(BELREVIK.frmStart).Assembly
    ''' <summary>
    ''' Read and set only under SyncLock Work, so the worker thread and the logger redirection are
    ''' set up once for the whole test run.
    ''' </summary>
    Private Started As Boolean

    ''' <summary>
    ''' Blocks the caller until body has run on the STA thread. Any failure is then rethrown on the
    ''' caller's thread with the same message and the original as InnerException, so xUnit charges
    ''' it to the calling test.
    ''' </summary>
    Sub Run(ByVal body As Action)
        SyncLock Work
            If Not Started Then
                Started = True
                ' Background, so the test host can exit while this thread is still blocked in
                ' GetConsumingEnumerable on an empty queue.
                Dim t As New Thread(Sub()
                                        For Each a In Work.GetConsumingEnumerable()
                                            a()
                                        Next
                                    End Sub) With {.IsBackground = True}
                ' The apartment state has to be set before Start; forms shown by test bodies live
                ' on this thread.
                t.SetApartmentState(ApartmentState.STA)
                t.Start()
                ' The program's logs go to a temporary folder, not beside the test output.
                Dim logger As New BELREVIK.Logger()
                ' Removes the logger's default folder only when it is empty, so the redirect below
                ' leaves no stray folder. EnumerateFileSystemEntries needs that folder to exist.
                If Not IO.Directory.EnumerateFileSystemEntries(logger.LogDirectory).Any() Then IO.Directory.Delete(logger.LogDirectory)
                logger.LogDirectory = IO.Path.Combine(IO.Path.GetTempPath(), "belrevik-tests-logs")
                ' Both the instance and the shared Logging.LogDirectory are pointed at the temp
                ' folder, and the instance is then installed as the program's global gLogger.
                BELREVIK.Logging.LogDirectory = logger.LogDirectory
                SetModuleField("modJudge", "gLogger", logger)
            End If
        End SyncLock
        ' Written on the STA thread and read here only after done.Wait returns, so the caller sees
        ' the body's exception.
        Dim err As Exception = Nothing
        ' The event is disposed only after Wait returns, which happens after the worker's Finally
        ' has called Set.
        Using done As New ManualResetEventSlim
            Work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             err = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    ''' <summary>
    ''' Must run on the thread that owns the forms, because DoEvents pumps only that thread's queue.
    ''' Checks cond about every 20 ms and returns False after secs; with secs 5 that is at most
    ''' about 250 checks.
    ''' </summary>
    Function Pump(ByVal cond As Func(Of Boolean), Optional ByVal secs As Integer = 15) As Boolean
        Dim sw = Stopwatch.StartNew
        Do
            Application.DoEvents()
            If cond() Then Return True
            Thread.Sleep(20)
        Loop While sw.Elapsed.TotalSeconds < secs
        Return False
    End Function

    ''' <summary>
    ''' GetField(String) without flags finds only public fields; the module's shared fields are read
    ''' with a Nothing target.
    ''' </summary>
    Function ModuleField(ByVal modName As String, ByVal field As String) As Object
        Return Asm.GetType("BELREVIK." & modName).GetField(field).GetValue(Nothing)
    End Function

    Sub SetModuleField(ByVal modName As String, ByVal field As String, ByVal value As Object)
        Asm.GetType("BELREVIK." & modName).GetField(field).SetValue(Nothing, value)
    End Sub

    Function CallModule(ByVal modName As String, ByVal method As String, ParamArray args() As Object) As Object
        Return Asm.GetType("BELREVIK." & modName).GetMethod(method).Invoke(Nothing, args)
    End Function

    ''' <summary>The form's default instance, as My.Forms gives it to the program.</summary>
    Function DefaultForm(ByVal name As String) As Form
        ' MyProject.Forms is a non-public static property, hence the flags; each of its properties
        ' returns the form's default instance.
        Dim forms As Object = Asm.GetType("BELREVIK.My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        Return DirectCast(forms.GetType().GetProperty(name).GetValue(forms), Form)
    End Function

    Function Find(Of T As Control)(ByVal frm As Control, ByVal name As String) As T
        ' Searches nested containers too. Throws if no control has the name, or if it is not of
        ' type T.
        Return DirectCast(frm.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Runs body and puts the named JS settings back as they were.</summary>
    Sub KeepSettings(ByVal body As Action, ParamArray names() As String)
        ' Snapshot taken before body runs; a value that did not exist reads as Nothing, and the
        ' Finally turns that into a delete.
        Dim old = names.ToDictionary(Function(n) n, Function(n) Settings().GetValue(n))
        Try
            body()
        Finally
            For Each kv In old
                ' DeleteValue with False does not throw when the value is already gone.
                If kv.Value Is Nothing Then Settings().DeleteValue(kv.Key, False) Else Settings().SetValue(kv.Key, kv.Value)
            Next
            ' Reloads the program's in-memory settings on the STA thread so they match the
            ' restored registry values.
            Run(Sub() CallModule("modJS", "ReadConfig"))
        End Try
    End Sub

    Function Settings() As Microsoft.Win32.RegistryKey
        ' CreateSubKey opens the key writable, creating it under HKCU if it is missing.
        Return Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\EVDEREX Corp\FX JS\Settings")
    End Function
End Module
