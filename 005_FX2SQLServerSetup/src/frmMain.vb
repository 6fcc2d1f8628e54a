' Runs a one-click installer for a named SQL Server instance from a Windows form, guarded so that
' only one copy runs at a time. Pressing start runs MainProc on the UI thread, which does four
' steps in order: write ConfigurationFile.ini, launch SETUP.EXE against it, wait up to 20 minutes
' for the setup process to exit, and then test a login to the new instance. MainProc and p_Exited
' share the pbolSQLServerDone and pintSQLServerExitCode fields. Because p_Exited is raised through
' the form and the animation timer ticks on the same thread, both depend on the
' Application.DoEvents calls inside MainProc's loops.
Imports System.IO
Imports System.Data.OleDb

Public Class frmMain

    ''' <summary>
    ''' Named mutex acquired in Form1_Load and held until FormClosed closes it.
    ''' </summary>
    Private pobjMutex As System.Threading.Mutex
    ''' <summary>
    ''' Relative name resolved against the working directory; KickSQLServerSetup passes the same
    ''' name to SETUP.EXE as a literal string, so renaming it means changing both places.
    ''' </summary>
    Private pstrConfigFile As String = "ConfigurationFile.ini"
    ''' <summary>
    ''' Set only by p_Exited; MainProc's wait loop polls it to learn that setup has ended.
    ''' </summary>
    Private pbolSQLServerDone As Boolean = False
    Private pintSQLServerExitCode As Integer = 0
    ''' <summary>
    ''' Frame index 0 to 3 for the waiting animation in timTimer_Tick.
    ''' </summary>
    Private pintTimerCt As Integer = 0

    ''' <summary>
    ''' 終了
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        ' Runs on every close, including the early close from the single-instance check in
        ' Form1_Load.
        modLog.WriteTextLog("frmMain", "FormClosed", "", "終了しました.")

        pobjMutex.Close()

    End Sub

    ''' <summary>
    ''' 終了前
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' btnQuit is disabled while MainProc runs; the window stays open until it finishes.
        If (e.CloseReason = CloseReason.UserClosing AndAlso btnQuit.Enabled = False) Then
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' 起動
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form1_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        '同一アプリ始発をもって同一アプリは起動しない
        pobjMutex = New Threading.Mutex(False, "FX2SQLServerSetup")
        ' A timeout of 0 tests the mutex without blocking. False means another process already
        ' owns the name, so this copy closes and ends at once.
        If (pobjMutex.WaitOne(0, False) = False) Then
            Me.Close()
            End
        End If

        ' Second guard: more than one process with this executable's name also means another copy
        ' is running, and the process ends without logging.
        Dim prc As System.Diagnostics.Process() =
            System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess().ProcessName)

        '二重起動チェック
        If (prc.Length > 1) Then
            End
        End If

        Me.Text = "FX2 SQL Server Setup Version " & Application.ProductVersion

        'ログスタート
        Call modLog.WriteTextLog("frmMain", "Load", "", "----------")
        Call modLog.WriteTextLog("frmMain", "Load", "", "[" & Application.ProductVersion & "]起動しました.")

        Call modLog.WriteTextLog("frmMain", "Load", "", "OSバージョン=" & Environment.OSVersion.ToString)
        Call modLog.WriteTextLog("frmMain", "Load", "", "PC名=" & System.Net.Dns.GetHostName)
        Call modLog.WriteTextLog("frmMain", "Load", "", "ユーザ名=" & Environment.UserName)

    End Sub

    ''' <summary>
    ''' 終了
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnQuit_Click(sender As System.Object, e As System.EventArgs) Handles btnQuit.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' 開始
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnStart_Click(sender As System.Object, e As System.EventArgs) Handles btnStart.Click

        ' The timer is started before the long synchronous MainProc call, and its ticks are only
        ' handled when MainProc pumps messages.
        timTimer.Interval = 500
        timTimer.Enabled = True
        lblMessage.Text = "セットアップが終了するまでお待ちください。"
        lblMessage.Refresh()
        ' The start button is hidden so it cannot be pressed again. Disabling btnQuit also makes
        ' FormClosing cancel user closes until MainProc returns.
        btnStart.Visible = False
        btnStart.Refresh()
        btnQuit.Enabled = False
        btnQuit.Refresh()
        ' Lets the label and button changes paint before the UI thread is blocked.
        Application.DoEvents()

        Call MainProc()

        timTimer.Enabled = False
        ' Re-enabling btnQuit is what allows the window to be closed again.
        btnQuit.Enabled = True

    End Sub

    ''' <summary>
    ''' 本処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MainProc()

        ' Every step runs even if an earlier one failed. bolError collects any failure and decides
        ' the final message.
        Dim bolError As Boolean = False
        Dim intMinites As Integer
        Dim intBefore As Integer = -1
        Dim intRetryCt As Integer = 0

        'FX2用のSQLServerコンフィグレーションファイルを作成する
        If (WriteConfigForSQLServer()) Then
            lblResult1.ForeColor = Color.White
            lblResult1.BackColor = Color.Blue
            lblResult1.Text = "成功"
            Call modLog.WriteTextLog("frmMain", "MainProc", "", "Configration作成成功.")
        Else
            lblResult1.ForeColor = Color.White
            lblResult1.BackColor = Color.Red
            lblResult1.Text = "失敗"
            Call modLog.WriteTextLog("frmMain", "MainProc", "エラー", "Configration作成エラー.")
            bolError = True
        End If
        lblResult1.Refresh()

        ' Two-second pause between writing the file and launching setup.
        System.Threading.Thread.Sleep(2000)

        'SQL Serverをインスコする
        '起動が非同期なので完了まで待っている
        If (KickSQLServerSetup()) Then
            lblResult2.ForeColor = Color.White
            lblResult2.BackColor = Color.Green
            lblResult2.Text = "実行中"
            Call modLog.WriteTextLog("frmMain", "MainProc", "", "SQLServer SETUP.EXE 起動成功.")
        Else
            lblResult2.ForeColor = Color.White
            lblResult2.BackColor = Color.Red
            lblResult2.Text = "失敗"
            Call modLog.WriteTextLog("frmMain", "MainProc", "", "SQLServer SETUP.EXE 起動失敗.")
            bolError = True
        End If
        lblResult2.Refresh()

        '２０分以内に終わってほしい処理の完了を待つ
        If (lblResult2.Text = "実行中") Then
            Dim dtStartTime As DateTime = Now

            While (1)

                '経過時間
                intMinites = DateDiff(DateInterval.Minute, dtStartTime, Now)

                ' Example: if DateDiff reports 19 minutes, the loop keeps waiting; at 20 it marks
                ' the step "異常" and stops waiting. The setup process itself is left running.
                If (intMinites >= 20) Then
                    '２０分経過
                    lblResult2.ForeColor = Color.Black
                    lblResult2.BackColor = Color.Yellow
                    lblResult2.Text = "異常"
                    lblResult2.Refresh()
                    bolError = True
                    Call modLog.WriteTextLog("frmMain", "MainProc", "エラー", "SQLServer SETUP.EXE タイムアウト.")
                    Exit While
                End If

                ' Required: Exited is marshalled to this form's thread through
                ' SynchronizingObject, so p_Exited can only run here. Without this call
                ' pbolSQLServerDone would never become True, and the loop would always reach the
                ' timeout.
                Application.DoEvents()
                System.Threading.Thread.Sleep(500)

                If (pbolSQLServerDone) Then
                    ' Any non-zero exit code from SETUP.EXE counts as failure.
                    If (pintSQLServerExitCode <> 0) Then
                        lblResult2.ForeColor = Color.White
                        lblResult2.BackColor = Color.Red
                        lblResult2.Text = "失敗"
                        lblResult2.Refresh()
                        bolError = True
                        Call modLog.WriteTextLog("frmMain", "MainProc", "エラー", "SQLServer SETUP.EXE 異常終了[" & pintSQLServerExitCode & "].")
                        Exit While
                    End If
                    'セットアップ完了
                    lblResult2.ForeColor = Color.White
                    lblResult2.BackColor = Color.Blue
                    lblResult2.Text = "成功"
                    lblResult2.Refresh()
                    Call modLog.WriteTextLog("frmMain", "MainProc", "", "SQLServer SETUP.EXE 正常終了.")
                    Exit While
                Else
                    ' intBefore starts at -1, so the first pass shows and logs "0 分経過". After
                    ' that, the title and log change only once per new minute value rather than
                    ' every 500 ms.
                    If (intMinites <> intBefore) Then
                        lblTitle2.Text = "SQL Server セットアップ起動  " & intMinites & " 分経過"
                        lblTitle2.Refresh()
                        Call modLog.WriteTextLog("frmMain", "MainProc", "", "SQLServer SETUP.EXE 終了待ち " & intMinites & "分経過.")
                    End If
                    intBefore = intMinites

                End If

            End While

        End If

        '
        ' インストールが終わったのでTCPの設定などが変わるかもしれないので
        ' 少し待ってから接続を確認する
        '

        System.Threading.Thread.Sleep(2000)

        ' This runs whether or not setup succeeded. Six failed attempts with 2-second pauses
        ' between them mark it failed: intRetryCt reaches 6, and 6 > 5 ends the loop.
        While (1)

            If (ConnectMSSQL()) Then
                lblResult3.ForeColor = Color.White
                lblResult3.BackColor = Color.Blue
                lblResult3.Text = "成功"
                Call modLog.WriteTextLog("frmMain", "MainProc", "", "SQLServer 接続確認成功.")

                Exit While
            Else
                intRetryCt = intRetryCt + 1
                Call modLog.WriteTextLog("frmMain", "MainProc", "", "SQLServer 接続エラー[" & intRetryCt & "]回目.")
                If (intRetryCt > 5) Then
                    lblResult3.ForeColor = Color.White
                    lblResult3.BackColor = Color.Red
                    lblResult3.Text = "失敗"
                    Call modLog.WriteTextLog("frmMain", "MainProc", "", "SQLServer 接続確認失敗.")
                    bolError = True

                    Exit While
                End If
            End If

            System.Threading.Thread.Sleep(2000)
        End While

        lblResult3.Refresh()

        ' Removes the file, which contains the sa password written by WriteConfigForSQLServer,
        ' whatever the earlier results. A failed delete is counted as an error.
        If (File.Exists("./" & pstrConfigFile)) Then
            Try
                File.Delete("./" & pstrConfigFile)
                Call modLog.WriteTextLog("frmMain", "MainProc", "", "コンフィグ削除成功.")
            Catch ex As Exception
                Call modLog.WriteTextLog("frmMain", "MainProc", "", "コンフィグ削除失敗.")
                bolError = True
            End Try
        End If

        ' Picks the final icon and message from the combined result. The animation timer is
        ' stopped afterwards by btnStart_Click.
        If (bolError) Then
            picMessage.Image = My.Resources.iconNG
            lblMessage.BackColor = Color.Yellow
            lblMessage.ForeColor = Color.Black
            Call modLog.WriteTextLog("frmMain", "MainProc", "エラー", "エラー発生表示.")
            lblMessage.Text = "インストール時にエラーが発生したようです。マニュアルの記載に従ってログファイルをコムネットにお送りください。終了をクリックするとこのプログラムは終了します。"
        Else
            picMessage.Image = My.Resources.iconOK
            lblMessage.BackColor = Color.Blue
            lblMessage.ForeColor = Color.White
            Call modLog.WriteTextLog("frmMain", "MainProc", "", "正常終了表示.")
            lblMessage.Text = "インストールは正常に終了しました。終了をクリックしてこのプログラムを終了してください。"
        End If


    End Sub

    ''' <summary>
    ''' SQL Serverのコンフィグファイル生成
    ''' </summary>
    ''' <remarks></remarks>
    Public Function WriteConfigForSQLServer() As Boolean

        Try

            ' Any existing file is deleted first, and a failed delete is ignored. The StreamWriter
            ' below replaces the file's contents in either case.
            If (File.Exists("./" & pstrConfigFile)) Then
                Try
                    File.Delete("./" & pstrConfigFile)
                Catch ex As Exception
                End Try
            End If

            ' Any exception while creating or writing the file is logged and reported as False,
            ' which MainProc shows as "失敗".
            Dim st As New StreamWriter("./" & pstrConfigFile)

            st.WriteLine("[OPTIONS]")
            st.WriteLine("IAcceptSQLServerLicenseTerms = ""True""")
            st.WriteLine("IACCEPTPYTHONLICENSETERMS = ""True""")
            st.WriteLine("Action = ""Install""")
            st.WriteLine("ROLE = ""AllFeatures_WithDefaults""")
            st.WriteLine("SUPPRESSPRIVACYSTATEMENTNOTICE =""False""")
            st.WriteLine("IACCEPTROPENLICENSETERMS = ""True""")
            st.WriteLine("ENU = ""False""")
            st.WriteLine("UpdateEnabled = ""True""")
            st.WriteLine("USEMICROSOFTUPDATE = ""False""")
            st.WriteLine("UpdateSource = ""MU""")
            st.WriteLine("FEATURES = SQLENGINE,REPLICATION")
            st.WriteLine("Help = ""False""")
            st.WriteLine("INDICATEPROGRESS = ""False""")
            st.WriteLine("X86 = ""False""")
            ' INSTANCENAME must match the instance part of the Data Source in ConnectMSSQL, or the
            ' connection check cannot find the new instance.
            st.WriteLine("INSTANCENAME = ""SQLEXPRESSFSK""")
            st.WriteLine("INSTALLSHAREDDIR = ""C:\Program Files\Microsoft SQL Server""")
            st.WriteLine("INSTALLSHAREDWOWDIR = ""C:\Program Files (x86)\Microsoft SQL Server""")
            st.WriteLine("INSTANCEID = ""MSSQLFSK""")
            st.WriteLine("SQLTELSVCACCT = ""NT Service\SQLTELEMETRY$SQLEXPRESSFSK""")
            ' This sa password must be the same one ConnectMSSQL logs in with.
            st.WriteLine("SAPWD = ""<SA_PASSWORD>""")
            st.WriteLine("SQLTELSVCSTARTUPTYPE = ""Automatic""")
            st.WriteLine("INSTANCEDIR = ""C:\Program Files\Microsoft SQL Server""")
            st.WriteLine("AGTSVCACCOUNT = ""NT AUTHORITY\NETWORK SERVICE""")
            st.WriteLine("AGTSVCSTARTUPTYPE = ""Disabled""")
            st.WriteLine("COMMFABRICPORT = ""0""")
            st.WriteLine("COMMFABRICNETWORKLEVEL = ""0""")
            st.WriteLine("COMMFABRICENCRYPTION = ""0""")
            st.WriteLine("MATRIXCMBRICKCOMMPORT = ""0""")
            st.WriteLine("SQLSVCSTARTUPTYPE = ""Automatic""")
            st.WriteLine("FILESTREAMLEVEL = ""0""")
            st.WriteLine("ENABLERANU = ""True""")
            st.WriteLine("SQLCOLLATION = ""Japanese_CI_AS""")
            st.WriteLine("SQLSVCACCOUNT = ""NT Service\MSSQL$SQLEXPRESSFSK""")
            st.WriteLine("SQLSVCINSTANTFILEINIT = ""False""")
            st.WriteLine("SQLSYSADMINACCOUNTS = ""administrator""")
            ' SQL security mode enables SQL Server logins, which the sa login in ConnectMSSQL
            ' depends on.
            st.WriteLine("SECURITYMODE = ""SQL""")
            st.WriteLine("SQLTEMPDBFILECOUNT = ""1""")
            st.WriteLine("SQLTEMPDBFILESIZE = ""8""")
            st.WriteLine("SQLTEMPDBFILEGROWTH = ""64""")
            st.WriteLine("SQLTEMPDBLOGFILESIZE = ""8""")
            st.WriteLine("SQLTEMPDBLOGFILEGROWTH = ""64""")
            st.WriteLine("ADDCURRENTUSERASSQLADMIN = ""True""")
            st.WriteLine("TCPENABLED = ""0""")
            st.WriteLine("NPENABLED = ""0""")
            st.WriteLine("BROWSERSVCSTARTUPTYPE = ""Disabled""")

            st.Flush()
            st.Close()

        Catch ex As Exception
            Call modLog.WriteTextLog("frmMain", "WriteConfigForSQLServer", "エラー", ex.Message)
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' SQL Serverのセットアップを開始する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function KickSQLServerSetup() As Boolean

        ' Stays False if Start throws, for example when SETUP.EXE cannot be found in the working
        ' directory. The exception is logged.
        Dim bolRtn As Boolean = False
        Dim p As System.Diagnostics.Process = New System.Diagnostics.Process()

        lblResult2.Text = "開始"
        lblResult2.Refresh()

        Try
            p.StartInfo.FileName = "SETUP.EXE"
            ' The configuration path here is written out literally rather than built from
            ' pstrConfigFile.
            p.StartInfo.Arguments = "/QS /ConfigurationFile=./ConfigurationFile.ini"
            ' Makes Exited run on the form's thread instead of a pool thread, so p_Exited can set
            ' fields without locking. It runs only when MainProc pumps messages.
            p.SynchronizingObject = Me
            AddHandler p.Exited, AddressOf p_Exited
            ' Without this, Exited is never raised and MainProc would always wait out the full 20
            ' minutes.
            p.EnableRaisingEvents = True

            bolRtn = p.Start
        Catch ex As Exception
            Call modLog.WriteTextLog("frmMain", "KickSQLServerSetup", "エラー", ex.Message)
        End Try

        Return bolRtn

    End Function

    ''' <summary>
    ''' プログラムが終了しました
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub p_Exited(sender As Object, e As EventArgs)
        ' The exit code is stored before the done flag, so MainProc never sees the flag set while
        ' the code is still stale.
        pintSQLServerExitCode = CType(sender, System.Diagnostics.Process).ExitCode
        pbolSQLServerDone = True
    End Sub

    ''' <summary>
    ''' SQL Serverへの接続確認
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ConnectMSSQL() As Boolean

        Dim cn As New OleDbConnection
        Dim strCn As String
        Dim strHostName As String

        ' The local host name plus the instance name from the configuration file form the Data
        ' Source.
        strHostName = System.Net.Dns.GetHostName

        strCn = "Provider=SQLOLEDB;"
        strCn = strCn & "Server=" & strHostName & ";"
        strCn = strCn & "Data Source=" & strHostName & "\SQLEXPRESSFSK;"
        strCn = strCn & "User ID=" & "sa" & ";"
        strCn = strCn & "Password=" & "<SA_PASSWORD>" & ";"
        strCn = strCn & "Initial Catalog=" & "master" & ";"
        ' Pooling is off, so each retry from MainProc opens a new physical connection instead of
        ' reusing a pooled one.
        strCn = strCn & "Pooling=False;"

        cn.ConnectionString = strCn

        Try
            cn.Open()
            cn.Close()
            Return True

        Catch ex As Exception
            ' Any failure gives False without logging. MainProc logs the attempt count and
            ' retries.
            Return False

        End Try

    End Function

    ''' <summary>
    ''' 待機中アイコンのアニメーション
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub timTimer_Tick(sender As System.Object, e As System.EventArgs) Handles timTimer.Tick

        ' Counts 1, 2, 3, 0, 1, and so on. The first tick after start shows frame 1, since the
        ' counter starts at 0.
        pintTimerCt = pintTimerCt + 1
        If (pintTimerCt > 3) Then pintTimerCt = 0

        Select Case pintTimerCt
            Case 0
                picMessage.Image = My.Resources.iconHappy0
            Case 1
                picMessage.Image = My.Resources.iconHappy1
            Case 2
                picMessage.Image = My.Resources.iconHappy2
            Case 3
                picMessage.Image = My.Resources.iconHappy3
        End Select

        picMessage.Refresh()
        ' Pumps messages from inside the tick as well, so the form keeps repainting while MainProc
        ' is sleeping between polls.
        Application.DoEvents()


    End Sub

End Class
