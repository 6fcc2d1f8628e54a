' Runs the startup screen: it allows only one running copy, loads the settings, builds a grid of
' role buttons and launches the judging screen for the chosen role. Frm_Load must keep its order:
' the mutex check comes first, then ReadConfig fills the globals (gstrIP, gstrSelectedNo,
' gstrWithVideo, gstrUserMode), then the buttons are created, and only then can setStartDisplay
' colour and show them. Every selection change and the video toggle are saved at once through
' WriteConfig, so the next start restores them. The form also shuts down or reboots the machine
' through Win32 calls, manages the log folder and installs process-wide handlers that log a fatal
' error and exit.
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Xml.Serialization


Public Class frmStart
    ''' <summary>
    ''' Windows only honours a power-off or reboot request from a process holding the shutdown
    ''' privilege, so AdjustToken is always called just before this.
    ''' </summary>
    <DllImport("user32.dll", SetLastError:=True)>
    Public Shared Function ExitWindowsEx(uFlags As ExitWindows, dwReason As Integer) As Boolean
    End Function
    ''' <summary>
    ''' The values are bit flags meant to be combined with Or, for example EWX_POWEROFF Or EWX_FORCE
    ''' = 8 Or 4 = 12, which powers off without waiting for applications to close.
    ''' </summary>
    Public Enum ExitWindows
        EWX_LOGOFF = 0
        EWX_SHUTDOWN = 1
        EWX_REBOOT = 2
        EWX_POWEROFF = 8
        EWX_RESTARTAPPS = 64
        EWX_FORCE = 4
        EWX_FORCEIFHUNG = 16
    End Enum
    ''' <summary>
    ''' Sequential layout with Pack 1 gives a 16-byte block: a 4-byte count, an 8-byte LUID and
    ''' 4-byte attributes, which is the native layout for exactly one privilege entry.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure TOKEN_PRIVILEGES
        Public PrivilegeCount As Integer
        Public Luid As Long
        Public Attributes As Integer
    End Structure

    <DllImport("kernel32.dll", EntryPoint:="GetCurrentProcess", SetLastError:=True)>
    Private Shared Function GetCurrentProcess() As IntPtr
    End Function
    <DllImport("advapi32.dll", EntryPoint:="OpenProcessToken", SetLastError:=True)>
    Private Shared Function OpenProcessToken(ProcessHandle As IntPtr, DesiredAccess As Integer, ByRef TokenHandle As IntPtr) As Boolean
    End Function
    <DllImport("kernel32.dll", EntryPoint:="CloseHandle", SetLastError:=True)>
    Private Shared Function CloseHandle(hHandle As IntPtr) As Boolean
    End Function
    <DllImport("advapi32.dll", CharSet:=CharSet.Auto, EntryPoint:="LookupPrivilegeValue", SetLastError:=True)>
    Private Shared Function LookupPrivilegeValue(lpSystemName As String, lpName As String, ByRef lpLuid As Long) As Boolean
    End Function
    <DllImport("advapi32.dll", EntryPoint:="AdjustTokenPrivileges", SetLastError:=True)>
    Private Shared Function AdjustTokenPrivileges(TokenHandle As IntPtr, DisableAllPrivileges As Boolean, ByRef NewState As TOKEN_PRIVILEGES, BufferLength As Integer, PreviousState As IntPtr, ReturnLength As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' Kept as a field so the named mutex, and with it the single-instance claim, stays referenced
    ''' for as long as the form exists.
    ''' </summary>
    Dim pmtxMutex As System.Threading.Mutex
    ''' <summary>
    ''' Sized for indices 0 to 60, but only 0-12 (referee and judges), 21-32 (referee plus judge)
    ''' and 41-50 (CIS) get buttons. The array index equals the button's Tag and the stored
    ''' selection number.
    ''' </summary>
    Dim btnJudges() As Button
    Private intPrevJudgeNo As Integer
    ''' <summary>
    ''' Built in Load from gstrIP, so it is only valid after ReadConfig. The download menu item uses
    ''' it.
    ''' </summary>
    Private pstrSharedFolder As String

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        gLogger.WriteAppLog("Figure Extreme EX2 - Judge System (V. " + My.Application.Info.Version.ToString + ") is started.")

        ' UI-thread and other-thread exceptions are both routed to the shared handlers below,
        ' which write a fatal log entry and end the process.
        AddHandler System.Windows.Forms.Application.ThreadException, AddressOf Application_ThreadException
        AddHandler System.Threading.Thread.GetDomain().UnhandledException, AddressOf Application_UnhandledException

    End Sub

    Private Sub frmStart_Load(sender As Object, e As EventArgs) Handles Me.Load
        gLogger.WriteAppLog("Startup screan is loading.", gclsInitRS.IdentificationCode)
        ''2重起動の禁止
        pmtxMutex = New System.Threading.Mutex(False, Application.ProductName)
        ' WaitOne with a zero timeout does not block. False means another process with the same
        ' product name already owns the mutex.
        If pmtxMutex.WaitOne(0, False) = False Then
            '２重起動で起動した場合の処理
            'バックグラウンドプロセスが残っていないか確認
            Dim pobjCurrentProcess As Process = Process.GetCurrentProcess()
            Dim apobjGetProcess As Process() = Process.GetProcessesByName(Application.ProductName)
            Dim alistProcessesExistsOnlyInBG As New List(Of Process)

            For Each pobjTargetProcess In apobjGetProcess
                ' A copy with another Id and no main window is treated as a leftover background
                ' process. A copy that shows a window counts as a real second start.
                If (pobjTargetProcess.Id <> pobjCurrentProcess.Id) _
                AndAlso (pobjTargetProcess.MainWindowHandle = Nothing) Then
                    '同じプロセスでIDが異なり、かつウィンドウを表示していないプロセスを見つけたら、起動対象リストにつめる
                    alistProcessesExistsOnlyInBG.Add(pobjTargetProcess)
                End If
            Next

            ' If every other copy has a window, this start is refused and ended at once, before
            ' any settings are read.
            If alistProcessesExistsOnlyInBG.Count = 0 Then
                MessageBox.Show("二重起動は禁止されています。")
                End
            Else
                'バックグラウンドプロセスのMainWindowHandleは常にNothing
                Dim pobjResult As DialogResult = MessageBox.Show("バックグラウンドにプロセスが残ってしまっています。バックグラウンドプロセスを終了してよろしいですか？", "質問",
                                                                 MessageBoxButtons.OKCancel,
                                                                 MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                If pobjResult = DialogResult.OK Then
                    '「OK」が選択された時の処理
                    For Each pobjBgProc In alistProcessesExistsOnlyInBG
                        ' Kill is followed by WaitForExit so that the process has really ended,
                        ' and its mutex is abandoned, before ownership is taken below.
                        pobjBgProc.Kill()
                        pobjBgProc.WaitForExit()
                    Next
                    ' Take over the mutex left behind by the ended process.
                    Try
                        ' The first WaitOne failed, so this second zero-timeout attempt is what
                        ' gives this instance ownership once the killed processes are gone.
                        pmtxMutex.WaitOne(0, False)
                    Catch ex As AbandonedMutexException
                        ' Ownership passes to this thread even when this is thrown.
                    End Try
                ElseIf pobjResult = DialogResult.Cancel Then
                    '「キャンセル」が選択された時の処理
                    End
                Else
                    End
                End If
            End If
        End If

        ' ReadConfig has to come first because everything after it (colours, share path, button
        ' highlighting) reads the globals it sets.
        ReadConfig()
        '#By 今回決定したGlobal変数を取る。
        gclsColors.SecondHalfForeColorHtml = gstrSecondHalfForeColorHtml
        gclsColors.SecondHalfBackColorHtml = gstrSecondHalfBackColorHtml
        MakeCreanRegistry()

        ' The share path is the configured host plus a fixed share name. For example, a host srv01
        ' gives \\srv01\FigureExtremeEx2SQL.
        pstrSharedFolder = "\\" + gstrIP + "\FigureExtremeEx2SQL"

        ' The current exe name and the same share path go to ExeUpdater before the form builds any
        ' buttons.
        ExeUpdater(GetMyExeName(Me), "\\" + gstrIP + "\FigureExtremeEx2SQL")

        btnJudges = New Button(60) {}
        ' First column: index 0 is the referee and 1-12 are judges, stacked 44 pixels apart from y
        ' = 36. For example, index 5 sits at y = 256.
        For i = 0 To 12
            btnJudges(i) = New Button
            btnJudges(i).Location = New Point(20, i * 44 + 36)
            btnJudges(i).Size = New Size(232, 40)
            btnJudges(i).Font = New Font("Arial", 12, FontStyle.Regular)
            btnJudges(i).Tag = i
            If i = 0 Then
                btnJudges(i).Text = "Referee"
            Else
                btnJudges(i).Text = "Judge No." & i.ToString
            End If
            AddHandler btnJudges(i).Click, AddressOf btnJudge_Click
        Next i
        ' Second column, shifted down by 44 pixels: index i is labelled with judge number i - 20.
        ' For example, index 23 reads "Referee + Judge No.3" at y = (23 - 21) * 44 + 80 = 168.
        For i = 21 To 32
            btnJudges(i) = New Button
            btnJudges(i).Location = New Point(276, (i - 21) * 44 + 80)
            btnJudges(i).Size = New Size(232, 40)
            btnJudges(i).Font = New Font("Arial", 12, FontStyle.Regular)
            btnJudges(i).Tag = i
            btnJudges(i).Text = "Referee + Judge No." & (i - 20).ToString
            AddHandler btnJudges(i).Click, AddressOf btnJudge_Click
        Next i
        ' Third column: indices 41-50 are CIS No.1 to No.10. Any selection above 40 is treated
        ' elsewhere as a CIS role.
        For i = 41 To 50
            btnJudges(i) = New Button
            btnJudges(i).Location = New Point(532, (i - 41) * 44 + 80)
            btnJudges(i).Size = New Size(232, 40)
            btnJudges(i).Text = "CIS No." & (i - 40).ToString
            btnJudges(i).Font = New Font("Arial", 12, FontStyle.Regular)
            btnJudges(i).Tag = i
            AddHandler btnJudges(i).Click, AddressOf btnJudge_Click
        Next i

        Controls.AddRange(btnJudges)

        ' This needs the button array already filled, because it indexes btnJudges by the stored
        ' selection.
        setStartDisplay()

        Me.Text = "Figure Extreme EX2 - Judge System (JS)  Version " + My.Application.Info.Version.ToString

        If gstrUserMode = "evderex@1103" Then
            'PC名がcomnetならcomnetモードに　
            gLogger.WriteAppLog("Start up in evderex mode.")

        End If
    End Sub

    Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        '   この部分を追加　画面のサイズを取得　画面サイズの90%にメニュー画面の大きさを設定
        Me.Size = New System.Drawing.Size(CInt(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width * 0.9), CInt(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height * 0.9))
        '　この部分を追加　これで画面サイズに合わせて中央に配置できます。
        Me.Location = New System.Drawing.Point(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width / 2 - Me.Width / 2, System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height / 2 - Me.Height / 2)

        If gstrUserMode = "evderex@1103" Then
            'PC名がcomnetならcomnetモードに　
            If CreateGalmeVikDll() = False Then
                MessageBox.Show("GalmeVik.dllの生成に失敗しました。")
                gLogger.WriteWarnLog("GalmeVik.dll is failed to generate.")
            End If
        End If

        '古いログの掃除
        gLogger.SweepLogs()


        gLogger.WriteAppLog("Startup screan is shown.", gclsInitRS.IdentificationCode)
    End Sub

    Private Sub btnJudge_Click(sender As Object, e As EventArgs)
        gLogger.WriteOpeLog("Click Judge No. " & sender.tag & " on Startup screan.", gclsInitRS.IdentificationCode)
        ' gstrSelectedNo is a string that is converted implicitly to an integer here and when
        ' indexing btnJudges.
        Dim intPrevNo As Integer = gstrSelectedNo
        Dim intNewNo As Integer = sender.tag
        ' Repaints the old selection grey and the new one green. If the same button is clicked
        ' again, it simply ends up green.
        btnJudges(intPrevNo).BackColor = Color.Gray
        btnJudges(intPrevNo).ForeColor = Color.Black
        btnJudges(intNewNo).BackColor = Color.Green
        btnJudges(intNewNo).ForeColor = Color.White
        gstrSelectedNo = intNewNo.ToString
        ' CIS roles (above 40) cannot run with video, so choosing one switches video off if it was
        ' on.
        If gstrSelectedNo > 40 And btnVideoPlayOnOff.BackColor = System.Drawing.Color.Lime = True Then
            gstrWithVideo = ""
            btnVideoPlayOnOff.BackColor = System.Drawing.Color.Gainsboro
        End If

        'レジストリへの書き込み
        WriteConfig()

    End Sub

    Private Sub btnQuit_Click(sender As Object, e As EventArgs) Handles btnQuit.Click
        gLogger.WriteOpeLog("Click Quit on Startup screan.", gclsInitRS.IdentificationCode)
        Me.Close()
    End Sub

    Private Sub btnRun_Click(sender As Object, e As EventArgs) Handles btnRun.Click
        gLogger.WriteOpeLog("Click Run on Startup screan.", gclsInitRS.IdentificationCode)
        ' In that user mode, the main and backup result addresses must differ. If they are equal,
        ' nothing is launched.
        If gstrIP = gstrIP2 And gstrUserMode = "evderex@1103" Then
            MessageBox.Show("メインとバックアップリザルトのIPアドレスが重複しているため起動できません。" + vbLf +
                            "設定を確認してください。", "IPアドレスエラー",
                            MessageBoxButtons.OK, MessageBoxIcon.Error,
                            MessageBoxDefaultButton.Button1)
            Return
        End If

        ' The startup form is hidden while the modal judging screen runs and reappears when that
        ' screen closes. Selection numbers up to 40 open frmMain and higher ones open frmMainCis.
        Me.Hide()
        If gstrSelectedNo <= 40 Then
            frmMain.ShowDialog()
        Else
            frmMainCis.ShowDialog()
        End If

        Me.Show()
    End Sub

    Private Sub btnShutdown_Click(sender As Object, e As EventArgs) Handles btnShutdown.Click
        gLogger.WriteOpeLog("Click Shutdown on Startup screan.", gclsInitRS.IdentificationCode)
        Dim frmMessageBox As New frmMessageBox
        frmMessageBox.lblMessage.Text = "Shutdown?   Are you sure?"
        frmMessageBox.btnYes.Text = "Yes"
        frmMessageBox.btnNo.Text = "No"
        Dim resultDialog As DialogResult = frmMessageBox.ShowDialog()

        If resultDialog = System.Windows.Forms.DialogResult.Yes Then
            ' The shutdown privilege must be enabled before ExitWindowsEx. The force flag closes
            ' applications without asking them.
            AdjustToken()
            ExitWindowsEx(ExitWindows.EWX_POWEROFF Or ExitWindows.EWX_FORCE, 0)
        ElseIf resultDialog = System.Windows.Forms.DialogResult.No Then
            'No時の処理
            gLogger.WriteAppLog("Cancel to shutdown.", gclsInitRS.IdentificationCode)
        End If

    End Sub

    Private Sub btnReboot_Click(sender As Object, e As EventArgs) Handles btnReboot.Click
        gLogger.WriteOpeLog("Click Reboot on Startup screan.", gclsInitRS.IdentificationCode)
        Dim frmMessageBox As New frmMessageBox
        frmMessageBox.lblMessage.Text = "Reboot?   Are you sure?"
        frmMessageBox.btnYes.Text = "Yes"
        frmMessageBox.btnNo.Text = "No"
        Dim resultDialog As DialogResult = frmMessageBox.ShowDialog()

        If resultDialog = System.Windows.Forms.DialogResult.Yes Then
            ' Same sequence as shutdown, but EWX_REBOOT Or EWX_FORCE = 2 Or 4 = 6 restarts the
            ' machine.
            AdjustToken()
            ExitWindowsEx(ExitWindows.EWX_REBOOT Or ExitWindows.EWX_FORCE, 0)

        ElseIf resultDialog = System.Windows.Forms.DialogResult.No Then
            'No時の処理
            gLogger.WriteAppLog("Cancel to reboot.", gclsInitRS.IdentificationCode)
        End If
    End Sub

    Private Sub 環境設定EToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 環境設定EToolStripMenuItem.Click
        gLogger.WriteOpeLog("Click 環境設定 on Startup screan.", gclsInitRS.IdentificationCode)
        frmEnvironment.ShowDialog()
    End Sub

    Private Sub 終了QToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 終了QToolStripMenuItem.Click
        gLogger.WriteOpeLog("Click 終了 on Startup screan.", gclsInitRS.IdentificationCode)
        Me.Close()
    End Sub

    Private Sub btnVideoPlayOnOFF_Click(sender As Object, e As EventArgs) Handles btnVideoPlayOnOff.Click
        gLogger.WriteOpeLog("Click With Video Play on Startup screan.", gclsInitRS.IdentificationCode)

        ' For CIS selections the toggle does nothing, so video stays off, which matches
        ' btnJudge_Click.
        If gstrSelectedNo > 40 Then
            '処理なし
        Else
            ' The button colour serves as the on/off state: Gainsboro means off and Lime means on.
            ' Any other colour leaves both the state and the stored value unchanged.
            If btnVideoPlayOnOff.BackColor = System.Drawing.Color.Gainsboro = True Then
                gstrWithVideo = "yes"
                btnVideoPlayOnOff.BackColor = System.Drawing.Color.Lime
            ElseIf btnVideoPlayOnOff.BackColor = System.Drawing.Color.Lime = True Then
                gstrWithVideo = "" '初期値から変更はない
                btnVideoPlayOnOff.BackColor = System.Drawing.Color.Gainsboro
            End If

            'レジストリへの書き込み
            WriteConfig()
        End If

    End Sub

    Private Sub ログフォルダを開くOToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ログフォルダを開くOToolStripMenuItem.Click
        gLogger.WriteOpeLog("Click ログフォルダを開く on Startup screan.", gclsInitRS.IdentificationCode)
        ' Opens Explorer on the logger's current log directory.
        Process.Start("EXPLORER.EXE", gLogger.LogDirectory)
    End Sub

    Private Sub ログを消去DToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ログを消去DToolStripMenuItem.Click
        gLogger.WriteOpeLog("Click  ログを消去 on Startup screan.", gclsInitRS.IdentificationCode)
        ' Button2 makes Cancel the default, so pressing Enter does not erase the logs. Only an
        ' explicit OK reaches DeleteAllLogs.
        Dim intButton As DialogResult _
            = MessageBox.Show("ログをすべて消去してよろしいですか?", "消去確認",
                              MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation,
                              MessageBoxDefaultButton.Button2
                             )
        If intButton = DialogResult.Cancel Then
            gLogger.WriteOpeLog("Click Cancel on MessageBox.", gclsInitRS.IdentificationCode)
            Return
        End If
        gLogger.DeleteAllLogs()
    End Sub


    Private Sub RunToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RunToolStripMenuItem.Click
        ' Goes through btnRun's handler so that the menu path gets the same address check and role
        ' dispatch.
        btnRun.PerformClick()
    End Sub

    Private Sub 最新プログラムコンポーネントのダウンロードDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 最新プログラムコンポーネントのダウンロードDToolStripMenuItem.Click
        ' The restart prompt appears only when the download reports success. Closing the form is
        ' the only step taken here after the update.
        If DownloadNewComponents(pstrSharedFolder) Then
            If MessageBox.Show("更新を完了するためにはFX2システムを一旦終了する必要があります。" + vbCrLf + "OKでFX2を終了します。", "再起動してください", MessageBoxButtons.OK, MessageBoxIcon.Information) = DialogResult.OK Then
                Me.Close()
            End If
        End If
    End Sub

    Private Sub ビデオ設定VToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ビデオ設定VToolStripMenuItem.Click
        frmVideoSettings.Show()
    End Sub


    ' UIスレッドで発生した例外をキャッチします
    Public Shared Sub Application_ThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        ' Exit code -1 ends the process right after logging, without returning to the message
        ' loop.
        gLogger.WriteFatalLog("Application_ThreadExceptionイベント発生。", e.Exception)
        Environment.Exit(-1)

    End Sub


    ' UIスレッド以外で発生した例外をキャッチします
    Public Shared Sub Application_UnhandledException(ByVal sender As Object, ByVal e As System.UnhandledExceptionEventArgs)
        Dim ex As Exception = CType(e.ExceptionObject, Exception)
        ' The process is ended only when the thrown object is an Exception.
        If ex IsNot Nothing Then
            gLogger.WriteFatalLog("Application_UnhandledExceptionイベント発生。", ex)
            Environment.Exit(-1)
        End If
    End Sub

    Public Shared Sub AdjustToken()

        Dim hdlTokenHandle As IntPtr
        Dim tpPrivileges As TOKEN_PRIVILEGES

        If Environment.OSVersion.Platform = PlatformID.Win32NT Then

            ' The access mask combines TOKEN_ADJUST_PRIVILEGES (&H20) and TOKEN_QUERY (&H8), which
            ' is what AdjustTokenPrivileges needs on this handle.
            OpenProcessToken(GetCurrentProcess, &H20 Or &H8, hdlTokenHandle)

            tpPrivileges = Nothing
            ' &H2 is SE_PRIVILEGE_ENABLED, and the count of 1 matches the single entry that the
            ' structure holds.
            tpPrivileges.Attributes = &H2
            tpPrivileges.PrivilegeCount = 1

            ' Fills the LUID of the shutdown privilege on the local machine, because a null system
            ' name means the local machine. AdjustTokenPrivileges then enables that LUID.
            LookupPrivilegeValue(vbNullString, "SeShutdownPrivilege", tpPrivileges.Luid)
            AdjustTokenPrivileges(hdlTokenHandle, False, tpPrivileges, 0, IntPtr.Zero, IntPtr.Zero)
            CloseHandle(hdlTokenHandle)
        End If
    End Sub

    Private Sub SetIniFileName()

        Dim objAssembly As Assembly = Me.GetType.Assembly
        ' The ini name is the video folder, a backslash, the assembly name and ".ini". For
        ' example, folder D:\V and assembly JS give D:\V\JS.ini.
        pstrIniFileName = gstrVideoFolder & "\" & objAssembly.GetName.Name & ".ini"

    End Sub

    ' 広域で使える関数群
    ' CRLF付き文字列をList(Of String)にして返す。入力ありで返り値はList(Of String)
    Private Function CRLFDelimitedStringToIList(ByVal CRLFString As String) As IList(Of String)
        Dim listString As IList(Of String) = New List(Of String)

        ' A null or empty input returns an empty list. Otherwise, "a" + CRLF + "b" + CRLF gives
        ' three items: "a", "b" and a trailing empty string.
        If Not String.IsNullOrEmpty(CRLFString) Then
            Dim splString As String() = Split(CRLFString, vbCrLf)
            For Each str As String In splString
                listString.Add(str)
            Next str
        End If

        Return listString
    End Function

    Sub setStartDisplay()
        ' Every button starts grey first, so that only the stored selection is highlighted at the
        ' end.
        For i = 0 To 12
            btnJudges(i).BackColor = Color.Gray
            btnJudges(i).ForeColor = Color.Black
        Next
        For i = 21 To 32
            btnJudges(i).BackColor = Color.Gray
            btnJudges(i).ForeColor = Color.Black
        Next
        For i = 41 To 50
            btnJudges(i).BackColor = Color.Gray
            btnJudges(i).ForeColor = Color.Black
        Next
        If gstrUserMode = "evderex@1103" Then
            'PC名がcomnetならcomnetモードに　
            拡張メニューAToolStripMenuItem.Visible = True
            btnVideoPlayOnOff.Visible = True
            lblJSMode.Visible = True
            If gstrWithVideo = "yes" Then
                btnVideoPlayOnOff.BackColor = System.Drawing.Color.Lime
            Else
                btnVideoPlayOnOff.BackColor = System.Drawing.Color.Gainsboro
            End If
            ' Preview mode shows only the referee and judge column. Backup mode also shows the
            ' referee-plus-judge column. Primary mode shows all three columns.
            If gstrRefereePreviewMode = "true" Then
                Me.BackColor = Color.Black
                lblJSMode.Text = "Preview Mode"
                For i = 0 To 12
                    btnJudges(i).Visible = True
                Next
                For i = 21 To 32
                    btnJudges(i).Visible = False
                Next
                For i = 41 To 50
                    btnJudges(i).Visible = False
                Next
            ElseIf gstrBackUpMode = "true" Then
                Me.BackColor = Color.DarkBlue
                lblJSMode.Text = "Backup Mode"
                For i = 0 To 12
                    btnJudges(i).Visible = True
                Next
                For i = 21 To 32
                    btnJudges(i).Visible = True
                Next
                For i = 41 To 50
                    btnJudges(i).Visible = False
                Next
            Else
                Me.BackColor = Color.DimGray
                lblJSMode.Text = "Primary Mode"
                For i = 0 To 12
                    btnJudges(i).Visible = True
                Next
                For i = 21 To 32
                    btnJudges(i).Visible = True
                Next
                For i = 41 To 50
                    btnJudges(i).Visible = True
                Next
            End If
        Else
            ' Outside that user mode the video option is hidden, and a stored "yes" is cleared so
            ' that it cannot carry over.
            btnVideoPlayOnOff.Visible = False
            lblJSMode.Visible = False
            Me.BackColor = Color.DimGray
            If gstrWithVideo = "yes" Then
                gstrWithVideo = ""
                btnVideoPlayOnOff.BackColor = System.Drawing.Color.Gainsboro
            End If
            For i = 0 To 12
                btnJudges(i).Visible = True
            Next
            For i = 21 To 32
                btnJudges(i).Visible = True
            Next
            For i = 41 To 50
                btnJudges(i).Visible = True
            Next
        End If

        'レジストリへの書き込み
        WriteConfig()

        ' Assumes the stored selection is one of the created indices (0-12, 21-32 or 41-50).
        btnJudges(gstrSelectedNo).BackColor = Color.Green
        btnJudges(gstrSelectedNo).ForeColor = Color.White
    End Sub

    Private Function CreateGalmeVikDll()
        Dim pstrFullPath As String = Path.Combine(GetAppPath(), "GalmeVik.dll")
        Try
            ' Copies the embedded resource bytes to GalmeVik.dll next to the application.
            ' FileMode.Create overwrites any existing file.
            Using pobjMem As New MemoryStream(My.Resources.GalmeVik)
                Using pobjFile As New FileStream(pstrFullPath, FileMode.Create, FileAccess.Write)
                    'dllへの書き込み
                    pobjMem.WriteTo(pobjFile)
                End Using
            End Using
        Catch ex As Exception
            ' Any write error is sent only to debug output, and the caller is told through the
            ' False result.
            Debug.Print(ex.ToString)
            Return False
        End Try

        Return True
    End Function

    Private Sub DeleteUnnecessaryFiles()
        Try
            ' Any error while deleting is ignored, so a missing or locked file does not stop the
            ' caller.
            DeleteFile(Path.Combine(GetAppPath(), "VideoGrabberNET4.0.dll"))
        Catch ex As Exception
            'Nothing to do
        End Try
    End Sub

End Class
