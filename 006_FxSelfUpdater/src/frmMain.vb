Imports System.IO
Public Class frmMain
    ''' <summary>
    ''' File name of the program being updated. The same name is used in the startup folder, in the
    ''' data folder's NewExe subfolder, and when building the backup name.
    ''' </summary>
    Private pstrExeName As String
    Private pstrExeTitle As String
    ''' <summary>
    ''' The target program is renamed, replaced and relaunched in this folder, so the updater has to
    ''' run from the same folder as the program it updates.
    ''' </summary>
    Private appPath  As String = Application.StartupPath
    Private pobjMutex As Threading.Mutex

    Private Sub frmMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        pobjMutex.Close()
    End Sub

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The named mutex works as a single-instance guard across processes. WaitOne with a zero
        ' timeout returns at once, so a second updater closes and exits instead of waiting for the
        ' first one to finish.
        pobjMutex = New Threading.Mutex(False, "FxSelfUpdate")
        If Not pobjMutex.WaitOne(0, False) Then
            Me.Close()
            End
        End If


        Dim ts1 As Int64 = Now.Ticks
        Dim baseTime As Date = Date.Parse("1970/01/01 00:00:00").ToLocalTime
        Dim epoc As Long = (ts1 - baseTime.Ticks) \ 10000000

        Dim intErr As Integer = 0

        ''---------------------------------------------------------------------------------
        '' 多重起動チェック
        ''---------------------------------------------------------------------------------
        If System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess.ProcessName).Length > 1 Then
            End
            intErr = 100
        End If

        '' 0:FxSelfUpdater  1:対象のプログラム名"FxExtremeEx2.exe" 2:データフォルダ 3:表示用プログラムタイトル
        Dim ar As String() = System.Environment.GetCommandLineArgs()

        ' GetCommandLineArgs puts the updater's own path at index 0. Three caller arguments
        ' therefore give a length of 4: target file name, data folder and display title.
        If ar.Length <> 4 Then
            WriteTextLog("frmMain", "Load", "起動パラメータ異常、パラメータの数は[" & ar.Length & "]でした。")
            MessageBox.Show("コマンドライン引数が不正です。" & vbLf & "このプログラムの起動は中止されます。" & vbLf & _
                            "引数の個数は[" & ar.Length & "]個でした。", _
                            "FxSelfUpdater起動エラー", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            End
        End If

        pstrExeName = ar(1).Trim()
        ' This sets the module-wide folder that WriteTextLog and WriteSimpleLog build their log
        ' paths from.
        gstrDataFolder = ar(2).Trim()
        pstrExeTitle = ar(3).Trim()
        lblStatus.Text = pstrExeTitle & " の自己更新を開始します."

        WriteTextLog("frmMain", "Load", "", "起動しました.")

    End Sub

    ''' <summary>
    ''' The update is started from Shown rather than Load, so the window and its status label are
    ''' already visible while the work runs.
    ''' </summary>
    Private Sub Form1_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ''---------------------------------------------------------------------------------
        '' UpdateProc を起動
        ''---------------------------------------------------------------------------------
        UpdateProc()
    End Sub

    ''' <summary>
    ''' Runs the whole update on the UI thread in a fixed order: wait, swap the files, wait,
    ''' relaunch, wait, then end the process. Even when the swap fails, the program is still
    ''' relaunched.
    ''' </summary>
    Private Sub UpdateProc()
        ''----------------------------------------------
        '' 1.メインプログラムが終了するまで 2 秒待つ
        ''----------------------------------------------
        Dim c As Integer = 0
        ' Twenty passes of 100 ms come to about 2 seconds. This gives the calling program time to
        ' exit so its exe can be renamed. DoEvents keeps the status label repainting meanwhile.
        Do While 1
            Application.DoEvents()
            System.Threading.Thread.Sleep(100)
            c += 1
            If c = 20 Then Exit Do
        Loop

        ''----------------------------------------------
        '' 2.メインプロセス(exeのリネームとコピー)
        ''----------------------------------------------
        If MainProc() = 0 Then
            WriteTextLog("frmMain", "UpdateProc()", "", "プログラムの更新処理は成功.")
            lblStatus.Text += vbCrLf & pstrExeTitle & " の更新処理は成功です."
        Else
            ' Reached when MainProc returns -1 or -2, meaning the rename, the copy, or both
            ' failed.
            WriteTextLog("frmMain", "UpdateProc()", "プログラムの更新処理は失敗.", "")
            lblStatus.Text += vbCrLf & pstrExeTitle & " の更新処理は失敗です."
        End If

        ''----------------------------------------------
        '' 3.exeを起動する処理を3秒後に起動
        ''----------------------------------------------
        c = 0
        ' Thirty passes of 100 ms come to about 3 seconds before the launch. The status text
        ' written so far stays visible during this time.
        Do While 1
            Application.DoEvents()
            System.Threading.Thread.Sleep(100)
            c += 1
            If c = 30 Then Exit Do
        Loop
        lblStatus.Text += vbCrLf & pstrExeTitle & " を起動します."
        ' ExeKickProc sleeps without calling DoEvents, so the window does not repaint while it
        ' retries.
        ExeKickProc()

        ''----------------------------------------------
        '' 4.exeの起動を待ってから自己終了
        ''----------------------------------------------
        c = 0
        ' Another pause of about 3 seconds gives the relaunched program time to start before End
        ' terminates this process.
        Do While 1
            Application.DoEvents()
            System.Threading.Thread.Sleep(100)
            c += 1
            If c = 30 Then Exit Do
        Loop

        WriteTextLog("frmMain", "UpdateProc()", "", "FxSelfUpdaterを終了します.")
        End

    End Sub

    ''-----------------------------------------------------------------------------------
    '' exeの起動処理 起動に成功するまで 2 秒間隔でリトライ、計 10 回でリトライを終了
    ''-----------------------------------------------------------------------------------
    Private Sub ExeKickProc()
        ' Counts failed start attempts.
        Dim c As Integer = 0
        Dim strFolder As String = Application.StartupPath
        Dim strErr As String = ""
        Dim proc As System.Diagnostics.Process
        Do While 1
            ' The sleep runs before every attempt, including the first, so even a successful
            ' launch happens about 2 seconds after the call.
            System.Threading.Thread.Sleep(2000)
            Try
                proc = System.Diagnostics.Process.Start(strFolder & "/" & pstrExeName)
                WriteTextLog("frmMain", "ExeKickProc()", "", "プログラム[" & pstrExeName & "]の起動は成功です.")
            Catch ex As Exception
                WriteTextLog("frmMain", "ExeKickProc()", ex.Message, "プログラム[" & pstrExeName & "]の起動に失敗しました.")
                ' Jumping past Exit Do sends a failed start to the retry counter instead of
                ' leaving the loop.
                GoTo cont01
            End Try
            Exit Do
cont01:
            c += 1
            ' c reaches 11 on the eleventh failure, so at most eleven starts are tried, each
            ' preceded by a 2 second sleep, before the loop gives up.
            If c > 10 Then
                WriteTextLog("frmMain", "ExeKickProc()", "プログラム[" & pstrExeName & "]の起動の失敗がリトライ回数を超えました. 起動処理を異常中断します.")
                Exit Do
            End If
        Loop
    End Sub

    Private Function MainProc() As Integer
        Dim rtnVal As Integer = 0

        ' The backup name is the current time in yyyy-MM-dd_HH-mm-ss form, then "_" and the exe
        ' name. Earlier backups are kept and sort by time, but two runs within the same second
        ' produce the same name.
        Dim BackFileName As String = Format(Now, "yyyy-MM-dd_HH-mm-ss") & "_" & pstrExeName

        ''-------------------------------------------------------------
        '' 更新されるexe(File)を現在のファイル名でリネーム
        ''-------------------------------------------------------------
        lblStatus.Text += vbCrLf & "現在のプログラムを保存します -- "
        Try
            ' The rename has to come first. File.Copy without overwrite fails when the destination
            ' exists, so the new exe can only be copied in once the current one has been moved
            ' aside.
            System.IO.File.Move(appPath & "/" & pstrExeName, appPath & "/" & BackFileName)
            WriteTextLog("frmMain", "MainProc", "", "更新対象のExeのリネーム成功:" & pstrExeName & "→" & BackFileName)
            lblStatus.Text += "成功"
        Catch ex As Exception
            WriteTextLog("frmMain", "MainProc", ex.Message, "更新対象のExeのリネーム失敗:" & pstrExeName)
            lblStatus.Text += "失敗"
            ' The two steps run independently, so the copy is tried even after a failed rename.
            ' Results: 0 if both succeed, -1 if one fails, -2 if both fail.
            rtnVal -= 1
        End Try

        ''-------------------------------------------------------------
        '' データフォルダに保存された新しいファイルを所定の位置にコピー
        ''-------------------------------------------------------------
        lblStatus.Text += vbCrLf & "更新対象の新しいプログラムをコピーします -- "
        Try
            ' The new exe must sit in the NewExe subfolder of the data folder under the same file
            ' name. Copy leaves that source file in place.
            System.IO.File.Copy(gstrDataFolder & "/NewExe/" & pstrExeName, appPath & "/" & pstrExeName)
            WriteTextLog("frmMain", "MainProc", "", "NewExeの最新プログラムをExeにコピー成功:" & pstrExeName)
            lblStatus.Text += "成功"
        Catch ex As Exception
            WriteTextLog("frmMain", "MainProc", ex.Message, "最新Exeのコピー失敗:" & pstrExeName)
            lblStatus.Text += "失敗"
            rtnVal -= 1
        End Try

        Return rtnVal
    End Function
End Class
