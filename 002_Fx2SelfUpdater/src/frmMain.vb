Imports System.Threading
Imports System.IO


''' <summary>
''' Runs as a single-instance updater form that backs up a target executable in its startup folder,
''' overwrites it with the copy from the NewExe subfolder of a data folder given on the command
''' line, and then starts it again. Load claims a named mutex, checks the arguments and stores the
''' executable name and title in fields. Shown then calls UpdateProc, which runs MainProc (backup,
''' CheckProcess, copy) and then ExeKickProc. Progress is appended to lblStatus and recorded with
''' WriteTextLog.
''' </summary>
Public Class frmMain

    Dim pstrExeName As String
    Dim pstrExeTitle As String
    ''' <summary>
    ''' Holds both the backup and the overwritten executable, and is the same folder ExeKickProc
    ''' starts the program from.
    ''' </summary>
    Dim appPath As String = System.Windows.Forms.Application.StartupPath
    Private pobjMutex As Mutex


    Private Sub frmMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        pobjMutex.Close()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The mutex is created without initial ownership. WaitOne(0) then tries to take it without
        ' waiting, so a second updater running at the same time fails at once and ends.
        pobjMutex = New Mutex(False, "FxSelfUpdate")

        If (pobjMutex.WaitOne(0, False) = False) Then
            Me.Close()
            End
        End If

        Dim timeNow As Long
        Dim intErr As Integer
        Dim i As Integer
        Dim strArg As String()

        ' Ticks are 100 ns units, so integer division by 10,000,000 gives whole seconds; for
        ' example, 25,000,000 ticks gives 2.
        timeNow = (DateTime.Now.Ticks - DateTime.Parse("1970/01/01 00:00:00").ToLocalTime.Ticks) \ 10000000  '1970/1/1からの秒数

        intErr = 0

        ' As a second guard, the program ends when another process with this program's name
        ' exists.
        If Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName).Length > 1 Then
            End
            intErr = 100
        End If

        strArg = System.Environment.GetCommandLineArgs()
        ' GetCommandLineArgs puts the executable path at index 0, so a length of 4 means exactly
        ' three user arguments: executable name, data folder and title.
        If strArg.Length = 4 Then
        Else
            Dim strArgs As String = ""
            For i = 0 To strArg.Length - 1
                ' Builds a numbered list such as "1:<path>" followed by a line feed, one line per
                ' argument, for the error box.
                strArgs = strArgs & (i + 1).ToString & ":" & strArg(i) & ControlChars.Lf
            Next
            WriteTextLog("frmMain", "Load", "起動パラメータ異常、パラメータの数は[" & strArg.Length & "]でした。", "")
            System.Windows.Forms.MessageBox.Show("コマンドライン引数が不正です。" & ControlChars.Lf & _
                                                 "このプログラムの起動は中止されます。" & ControlChars.Lf & _
                                                 "引数の個数は[" & strArg.Length & "]個でした。" & ControlChars.Lf & _
                                                 strArgs, _
                                                 "FxSelfUpdater起動エラー", MessageBoxButtons.OK, MessageBoxIcon.Error, _
                                                 MessageBoxDefaultButton.Button1)
            End
        End If


        pstrExeName = strArg(1).Trim
        gstrDataFolder = strArg(2).Trim
        pstrExeTitle = strArg(3).Trim

        lblStatus.Text = pstrExeTitle + " の自己更新を開始します."

        WriteTextLog("frmMain", "Load", "", "起動しました.")

    End Sub

    Private Sub Form1_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        UpdateProc()
    End Sub


    Private Sub UpdateProc()

        Dim cnt As Integer
        cnt = 0
        ' Pauses about 2 seconds (20 × 100 ms) before updating, with DoEvents keeping the form
        ' repainted.
        Do
            Application.DoEvents()
            Thread.Sleep(100)
            cnt = cnt + 1
            If cnt = 20 Then Exit Do 'タイムアウト処理
        Loop
        ' MainProc returns 0 only when both copies succeed. Each failed copy subtracts 1, so the
        ' result can be 0, -1 or -2.
        If MainProc() = 0 Then
            WriteTextLog("frmMain", "UpdateProc()", "", "プログラムの更新処理は成功.")
            lblStatus.Text += ControlChars.CrLf + pstrExeTitle + " の更新処理は成功です."
        Else
            WriteTextLog("frmMain", "UpdateProc()", "プログラムの更新処理は失敗.", "")
            lblStatus.Text += ControlChars.CrLf + pstrExeTitle + " の更新処理は失敗です."
        End If


        cnt = 0
        Do
            Application.DoEvents()
            Thread.Sleep(100)
            cnt = cnt + 1
            If cnt = 30 Then Exit Do
        Loop

        lblStatus.Text += ControlChars.CrLf + pstrExeTitle + " を起動します."

        ' Runs whether or not the update succeeded, starting whichever executable is in place.
        ExeKickProc()

        cnt = 0
        Do
            Application.DoEvents()
            Thread.Sleep(100)
            cnt = cnt + 1
            If cnt = 30 Then Exit Do
        Loop

        ' Control does not return after this: the End that follows terminates the process, so
        ' FormClosed is not raised.
        WriteTextLog("frmMain", "UpdateProc()", "", "FxSelfUpdaterを終了します.")

        End

    End Sub

    Private Sub ExeKickProc()

        Dim cnt As Integer = 0
        Dim strFolder As String
        strFolder = Application.StartupPath()

        Dim targetApp As System.Diagnostics.Process
        Dim args As String = ""

        Do
            ' Each attempt is preceded by a 2-second wait. cnt counts failures and the loop stops
            ' once it exceeds 10, so there are at most 11 failed attempts.
            System.Threading.Thread.Sleep(2000)
            Try
                ' Only FileNotFoundException and Win32Exception are caught and retried; any other
                ' exception leaves the method.
                targetApp = System.Diagnostics.Process.Start(strFolder + "/" + pstrExeName)
                'プロセスの再起動
                WriteTextLog("frmMain", "ExeKickProc()", "", "プログラム[" & pstrExeName & "]の起動は成功です.")
                Exit Do
            Catch ex As System.IO.FileNotFoundException
                WriteTextLog("frmMain", "ExeKickProc()", ex.Message, "プログラム[" & pstrExeName & "]の起動に失敗しました.")
                'exeファイルが見つからないときに例外が発生する
            Catch ex As System.ComponentModel.Win32Exception
                WriteTextLog("frmMain", "ExeKickProc()", ex.Message, "プログラム[" & pstrExeName & "]の起動に失敗しました.")
            End Try
            cnt = cnt + 1
            If cnt > 10 Then
                WriteTextLog("frmMain", "ExeKickProc()", "プログラム[" & pstrExeName & "]の起動の失敗がリトライ回数を超えました. 起動処理を異常中断します.", "")
                Exit Do
            End If
        Loop
    End Sub

    ''' <summary>
    ''' FxSelfUpdateメイン処理
    ''' </summary>
    ''' <returns>
    '''  0 正常終了
    ''' -1 何かの異常
    ''' </returns>
    Private Function MainProc() As Integer
        Dim result As Integer = 0
        Dim strBackFileName As String
        ' A timestamp prefix in yyyy-MM-dd_HH-mm-ss form gives each run its own backup name. Two
        ' runs in the same second share a name, and overwrite=True replaces the earlier backup.
        strBackFileName = Format(Now, "yyyy-MM-dd_HH-mm-ss") & "_" & pstrExeName

        lblStatus.Text += ControlChars.CrLf + "現在のプログラムを保存します -- "
        Try
            File.Copy(appPath & "/" & pstrExeName, appPath & "/" & strBackFileName, True)
            WriteTextLog("frmMain", "MainProc", "", "更新対象Exeのバックアップコピー成功:" & pstrExeName & "→" & strBackFileName)
            lblStatus.Text += "成功"
        Catch ex As Exception
            WriteTextLog("frmMain", "MainProc", ex.Message, "更新対象Exeのバックアップコピー失敗:" & pstrExeName)
            lblStatus.Text += "失敗"
            result -= 1
        End Try

        ' The name is lowercased before ".exe" is removed because Replace compares
        ' case-sensitively here, and GetProcessesByName takes the name without its extension. The
        ' result is only logged; the copy below runs either way.
        If CheckProcess(Replace(pstrExeName.ToLower, ".exe", "")) = 0 Then
            WriteTextLog("frmMain", "MainProc", "", "プロセスが存在しておらず上書き可能です。")
        Else
            WriteTextLog("frmMain", "MainProc", "エラー", "プロセスが存在しており、上書きできません。")
        End If

        lblStatus.Text += ControlChars.CrLf + "更新対象の新しいプログラムをコピーします -- "
        Try
            ' Copies with overwrite=True. If the target file is still locked by a running process,
            ' the copy throws and is counted as a failure.
            File.Copy(gstrDataFolder & "/NewExe/" & pstrExeName, appPath & "/" & pstrExeName, True)
            WriteTextLog("frmMain", "MainProc", "", "NewExeフォルダの最新プログラムをExeフォルダにコピー成功:" & pstrExeName)
            lblStatus.Text += "成功"
        Catch ex As Exception
            WriteTextLog("frmMain", "MainProc", ex.Message, "最新Exeのコピー失敗:" & pstrExeName)
            lblStatus.Text += "失敗"
            result -= 1
        End Try

        Return result

    End Function

    Private Function CheckProcess(strProcess As String) As Integer
        Dim p() As Process '対象の現在の全プロセスを配列pに格納
        Dim intTimeOut As Integer

        intTimeOut = 0
' Polls every 500 ms. The function returns -1 after 20 polls (about 10 seconds) while the process
' still exists.
Retry:  '対象のプロセスの数をチェック
        p = Process.GetProcessesByName(strProcess)
        '対象のプロセスが無ければ停止された
        If p.Length = 0 Then
            ' Exit Function returns the Integer default of 0, meaning no matching process was
            ' found.
            Exit Function
        Else     'タイムアウト
            Application.DoEvents()
            Thread.Sleep(500)
            intTimeOut += 1
            If intTimeOut = 20 Then
                Return -1
            End If
        End If
        GoTo Retry
    End Function

End Class
