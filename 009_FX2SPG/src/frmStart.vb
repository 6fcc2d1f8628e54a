''' <summary>
''' Start-up and control form for the display program. Load reads settings from a fixed INI file and
''' treats "none" as a missing key, filling in a default and writing it back. It then chooses the
''' comnet or guest layout, loads the segment-name replacement patterns and tries an FTP-based exe
''' update. Start shows frmScreen, and frmMonitor when chkMonitor is ticked; Stop reverses this, so
''' Start and Stop are never both enabled. All state is shared with other forms through module-level
''' g-prefixed globals, and Load must run first because it sets gstrIniFile.
''' </summary>
Public Class frmStart

  ''' <summary>
  ''' Layout file path read during Load; the layout-file menu opens this path in Notepad.
  ''' </summary>
  Private pstrLayoutFile As String

  Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
    ' With no selection, gstrMyFunction keeps the value set during Load.
    If cboMyFunction.SelectedItem IsNot Nothing Then
      gstrMyFunction = CType(cboMyFunction.SelectedItem, String)
    End If
    IniWriteStr("Settings", "MyFunction", gstrMyFunction)
    ' Language is lowercased, so any code that compares it can use lowercase literals.
    gstrLang = IniReadStr2("InitialSettings", "Language").ToLower
    ' Val parses only the leading numeric part of the text, and non-numeric text gives 0; for
    ' example "2" gives 2.
    gintSegmentCode = CInt(Val(IniReadStr2("InitialSettings", "Segment").ToLower))

    '---------------------------------------------------------------------
    'Initial Screen Size for SPG2
    '---------------------------------------------------------------------
    gstrScreenForceWidth = IniReadStr2("Settings", "ScreenForceWidth")
    gstrScreenForceHeight = IniReadStr2("Settings", "ScreenForceHeight")

    ' The close flag is cleared before frmScreen opens because Stop sets it to True to ask
    ' frmScreen to end.
    gbolScreenClose = False
    frmScreen.Show()
    If chkMonitor.Checked Then
      frmMonitor.Show()
    End If

    ' These enable states are the exact reverse of the ones Stop sets.
    btnStart.Enabled = False
    btnStop.Enabled = True
    menuテストパターンの表示.Enabled = True
    menuテストパターンの消去.Enabled = True
    menu描画領域確認ツール.Enabled = True
    If cboDelay.SelectedItem IsNot Nothing Then
      gstrDelaySec = CType(cboDelay.SelectedItem, String)
    End If

    ' gstrIniFile is switched to the fixed path only for this write and then restored, so the rest
    ' of the program keeps its current path.
    Dim strWork As String = gstrIniFile
    gstrIniFile = "c:/FX2Spg/Exe/FX2Spg.ini"

    IniWriteStr("Settings", "DelaySec", gstrDelaySec)

    gstrIniFile = strWork
  End Sub

  Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
    ' The flag is raised before Close so that frmScreen's own closing logic sees it.
    gbolScreenClose = True

    '2024.1.4 今までの終了処理から変更。上記のように終了フラグを立てて、frmScreenの処理に任せます
    frmScreen.Close()
    frmScreen.Dispose()

    ' Clearing the default form instance means the next Start creates a fresh frmScreen instead of
    ' touching a disposed one.
    frmScreen = Nothing
    ' frmMonitor is closed only when the checkbox is ticked, which matches the condition Start
    ' used to show it.
    If chkMonitor.Checked Then
      frmMonitor.Close()
      frmMonitor.Dispose()
      frmMonitor = Nothing
    End If

    lblStatus.Text = "Network: Unconnected"
    lblStatus.BackColor = Color.LightGray

    lblStatus2.Text = "Network: Unconnected"
    lblStatus2.BackColor = Color.LightGray


    btnStart.Enabled = True
    btnStop.Enabled = False
    menuテストパターンの表示.Enabled = False
    menuテストパターンの消去.Enabled = False
    menu描画領域確認ツール.Enabled = False
  End Sub

  Private Sub btnQuit_Click(sender As Object, e As EventArgs) Handles btnQuit.Click
    ' The window position is saved before Dispose, while the form is still intact.
    SaveFormPosition(Me)

    Me.Dispose()

  End Sub

  Private Sub frmStart_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    ' The team ranking form is closed together with this form.
    frmTeamRanking.Close()

  End Sub

  Private Sub frmStart_Load(sender As Object, e As EventArgs) Handles Me.Load
    RestoreFormPosition(Me)

    Me.Text = "FX2Spg"

    lblVersion.Text = "Version " + My.Application.Info.Version.ToString


    ' Folder creation errors are swallowed, so later writes to the Logs folder can still fail if
    ' the folders are missing.
    Try
      System.IO.Directory.CreateDirectory("c:/FX2Spg/Exe")
      System.IO.Directory.CreateDirectory("c:/FX2Spg/Exe/Logs")
    Catch ex As Exception
      'Do nothing
    End Try

    lblStatus.ForeColor = Color.White
    gcolStatusColor = Color.Gray
    gstrStatusText = "Network: Not start"

    ' The fixed INI path must be set before the first IniReadStr below.
    gstrIniFile = "c:/FX2Spg/Exe/FX2Spg.ini"
    gstrIP1 = IniReadStr("Settings", "IP")
    If gstrIP1 = "none" Then
      If gstrIP1 = "none" Then
        gstrIP1 = "0.0.0.0"
      End If
      IniWriteStr("Settings", "IP", gstrIP1)
    End If

    ' The remote port defaults to 20001 and is written back in the same way.
    gstrCsPort = IniReadStr("Settings", "RemotePort")
    If gstrCsPort = "none" Then
      If gstrCsPort = "none" Then
        gstrCsPort = "20001"
      End If
      IniWriteStr("Settings", "RemotePort", gstrCsPort)
    End If

    gstrUserMode = IniReadStr("Settings", "UserMode")

    '2023.10.11 Subject to the @1103 specification.
    If gstrUserMode.IndexOf("@1103") > 0 Then
      gstrUserMode = "comnet@1103"
      gbolComnetMode = True
      grpFunction.Visible = True

      gstrMyFunction = IniReadStr("Settings", "MyFunction")
      ' Start moves down to 160 here, against 128 in guest mode, to leave room for the function
      ' group.
      btnStart.Top = 160

      If gstrMyFunction = "none" Then
        gstrMyFunction = "SPG"
        IniWriteStr("Settings", "MyFunction", gstrMyFunction)
      End If
      cboMyFunction.SelectedItem = gstrMyFunction

      gstrIP2 = IniReadStr("Settings", "IP2")
      If gstrIP2 = "none" Then
        gstrIP2 = "0.0.0.0"
        IniWriteStr("Settings", "IP2", gstrIP2)
      End If

      chkMonitor.Visible = True
      chkMonitor.Checked = True

      gstrDelaySec = IniReadStr("Settings", "DelaySec")
      If gstrDelaySec = "none" Then
        gstrDelaySec = "0.00"
        IniWriteStr("Settings", "DelaySec", gstrDelaySec)
      End If

      cboDelay.Items.Clear()
      ' This fills 31 entries from "0.00" to "30.00". The saved DelaySec is selected only if its
      ' text matches one entry exactly, so "5.00" matches but "5" leaves nothing selected.
      For i As Integer = 0 To 30
        cboDelay.Items.Add(i.ToString("0.00"))

      Next
      cboDelay.SelectedItem = gstrDelaySec

      menuBorderTest.Visible = True
      menuScreenCapture.Visible = True
      menuBorderScreenCapture.Visible = True

    Else
      ' In guest mode the delay is fixed at "0.00" and the function at "SPG", and the monitor is
      ' unchecked, so Start and Stop never touch frmMonitor.
      grpFunction.Visible = False
      GroupBoxDelay.Visible = False

      gstrDelaySec = "0.00"

      btnStart.Top = 128
      gstrUserMode = "guest"

      grpFunction.Visible = False
      gstrMyFunction = "SPG"
      cboMyFunction.SelectedIndex = 0

      lblStatus2Title.Visible = False
      lblStatus2.Visible = False
      menuテストパターンの表示.Visible = False
      menuテストパターンの消去.Visible = False
      menu描画領域確認ツール.Visible = False
      menuBorderScreenCapture.Visible = False
      chkMonitor.Visible = False
      chkMonitor.Checked = False

    End If

    ' The log setting defaults to "yes" and is lowercased after reading, so "YES" in the file
    ' behaves like "yes".
    gstrWriteLog = IniReadStr("Settings", "CreateLogFile")
    If gstrWriteLog = "none" Then
      gstrWriteLog = "yes"
      IniWriteStr("Settings", "CreateLogFile", gstrWriteLog)
    End If
    gstrWriteLog = gstrWriteLog.ToLower

    'レイアウト制御ファイル
    Dim tmp As String = IniReadStr("Settings", "LayoutFile")
    ' The default layout file depends on gbolComnetMode, which this file only ever sets to True.
    If tmp = "none" Then
      If gbolComnetMode Then
        tmp = LAYOUT_FILE_COMNET
      Else
        tmp = LAYOUT_FILE
      End If

      IniWriteStr("Settings", "LayoutFile", tmp)
    End If

    'Segment Name replace pattern
    '第１パターン
    tmp = IniReadStr("Settings", "SegmentPattern1")
    ' Each pattern has the form "old->new". Text without "->" is stored as an empty string, so
    ' slots 0 to 5 always hold either a usable pattern or "".
    If tmp = "none" Then
      tmp = "ショート･プログラム->ショートプログラム"
      IniWriteStr("Settings", "SegmentPattern1", tmp)
    End If
    If tmp.IndexOf("->") >= 0 Then
      gstrSegmentReplace(0) = tmp
    Else
      gstrSegmentReplace(0) = ""
    End If

    '第２パターン
    tmp = IniReadStr("Settings", "SegmentPattern2")
    If tmp = "none" Then
      tmp = "フリー･スケーティング->フリースケーティング"
      IniWriteStr("Settings", "SegmentPattern2", tmp)
    End If
    If tmp.IndexOf("->") >= 0 Then
      gstrSegmentReplace(1) = tmp
    Else
      gstrSegmentReplace(1) = ""
    End If

    '第３パターン
    tmp = IniReadStr("Settings", "SegmentPattern3")
    If tmp = "none" Then
      tmp = "リズム･ダンス->リズムダンス"
      IniWriteStr("Settings", "SegmentPattern3", tmp)
    End If
    If tmp.IndexOf("->") >= 0 Then
      gstrSegmentReplace(2) = tmp
    Else
      gstrSegmentReplace(2) = ""
    End If

    '第４パターン
    tmp = IniReadStr("Settings", "SegmentPattern4")
    If tmp = "none" Then
      tmp = "フリー･ダンス->フリーダンス"
      IniWriteStr("Settings", "SegmentPattern4", tmp)
    End If
    If tmp.IndexOf("->") >= 0 Then
      gstrSegmentReplace(3) = tmp
    Else
      gstrSegmentReplace(3) = ""
    End If


    '第５パターン
    tmp = IniReadStr("Settings", "SegmentPattern5")
    If tmp = "none" Then
      ' Patterns 5 and 6 default to empty, so their slots stay "" until an entry is added to the
      ' INI file.
      tmp = ""
      IniWriteStr("Settings", "SegmentPattern5", tmp)
    End If
    If tmp.IndexOf("->") >= 0 Then
      gstrSegmentReplace(4) = tmp
    Else
      gstrSegmentReplace(4) = ""
    End If


    '第6パターン
    tmp = IniReadStr("Settings", "SegmentPattern6")
    If tmp = "none" Then
      tmp = ""
      IniWriteStr("Settings", "SegmentPattern6", tmp)
    End If
    If tmp.IndexOf("->") >= 0 Then
      gstrSegmentReplace(5) = tmp
    Else
      gstrSegmentReplace(5) = ""
    End If
    '-------------------------------------------------------------------------

    'スタート時TeamRank表示(処理追加)
    gstrWttTeamRank = IniReadStr("Settings", "WttTeamRank")

    ' LayoutFile is read again after its default may have been written above, so pstrLayoutFile
    ' gets that default on a first run.
    pstrLayoutFile = IniReadStr("Settings", "LayoutFile")
    gstrFlagsFolder = IniReadStr("Settings", "FlagsFolder")
    gstrUsingNationalFlag = IniReadStr("Settings", "UsingNationalFlag")
    gstrMainGraphic = IniReadStr("Settings", "MainGraphic")
    gstrSubGraphic = IniReadStr("Settings", "SubGraphic")

    '2024.1.4
    gstrPhotosFolder = IniReadStr("Settings", "PhotosFolder")
    gstrUsingPhoto = IniReadStr("Settings", "UsingPhoto").ToLower

    ' The UNC share path is built from IP1; GetIP extracts the host back out of it.
    gstrSharedFolder = "\\" + gstrIP1 + "\FigureExtremeEx2SQL"

    '2023.12.18  下記がFTPによる自動アップデーターの最初の状態になるといいのでは。
    WriteAppLog("FTPによるEXE更新-処理開始")
    WriteSelfUpdaterTextLog("frmStart@FX2SPG", "frmStart_Load", "", "FTPによるEXE更新-処理開始")
    '# EXE更新（FTPを使っている場合　→　工事中）
    Dim bolFtpConnect As Boolean  '2023.1.12 Add
    'FluentFTP.dllが存在するか確認してから、ライブラリバージョンの接続チェックをスキップ
    Dim strFluentFtpDllPath As String = Application.StartupPath & "/FluentFTP.dll"
    ' The FTP check runs only when FluentFTP.dll sits beside the exe; otherwise bolFtpConnect
    ' stays False and the whole update is skipped.
    If IO.File.Exists(strFluentFtpDllPath) Then
      bolFtpConnect = cFtpCheckConnectByFluent(gstrIP1)
    Else
      WriteAppLog("FluentFTP.dllが見つからないため、FTPサーバ接続チェックをスキップしました")
    End If


    Dim rtn As Integer
    ' The update needs three things to succeed in order: an available network, the FTP check and
    ' then a ping reply from IP1.
    If System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable AndAlso bolFtpConnect Then
      Try
        'PCが稼働している場合、有効なPing応答があるか確認
        If My.Computer.Network.Ping(gstrIP1) Then
          rtn = ExeUpdaterByFtp(GetMyExeName(Me))
          ' Per the log texts, 1 means no update was needed, 0 means success, -1 and -2 are
          ' catalog and exe fetch errors, -9 means the updater failed to start, and anything else
          ' is logged with its code.
          Select Case rtn
            Case 1
              WriteAppLog("FTPによるEXE更新-更新不要")
              WriteSelfUpdaterTextLog("frmStart@FX2SPG", "frmStart_Load", "", "FTPによるEXE更新-更新不要")
            Case 0
              WriteAppLog("FTPによるEXE更新-正常終了")
              WriteSelfUpdaterTextLog("frmStart@FX2SPG", "frmStart_Load", "", "FTPによるEXE更新-正常終了")
            Case -1
              WriteAppLog("FTPによるバージョンカタログ取得-エラー終了")
              WriteSelfUpdaterTextLog("frmStart@FX2SPG", "frmStart_Load", "FTPによるバージョンカタログ取得-エラー終了", "")
            Case -2
              WriteAppLog("FTPによるEXE取得-エラー終了")
              WriteSelfUpdaterTextLog("frmStart@FX2SPG", "frmStart_Load", "FTPによるEXE取得-エラー終了", "")
            Case -9
              WriteAppLog("FTPによるEXE取得-FX2SelfUpdater.exe起動エラー")
              WriteSelfUpdaterTextLog("frmStart@FX2SPG", "frmStart_Load", "FTPによるEXE取得-FX2SelfUpdater.exe起動エラー", "")
            Case Else
              WriteAppLog("FTPによるEXE更新-定義エラー[" & rtn & "]")
              WriteSelfUpdaterTextLog("frmStart@FX2SPG", "frmStart_Load", "", "FTPによるEXE更新-定義エラー[" & rtn & "]")
          End Select
        Else
          WriteAppLog("FTPによるEXE更新-PING応答エラー")
          WriteSelfUpdaterTextLog("frmStart@FX2SPG", "frmStart_Load", "FTPによるEXE更新-PING応答エラー", "")
          ' Only a failed ping shows a dialog; every other outcome is just logged and Load
          ' continues.
          MessageBox.Show("IP：" & gstrIP1 & " からの応答が無いか、" & vbLf &
                          "ICMPに対してファイヤフォールで阻止されています。" & vbLf & vbLf &
                          "RSのPCとの接続、経路上のファイヤウォールなどを確認してください。",
                          "EXE更新エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If
      Catch ex As Exception
        ' Exceptions are logged and do not stop Load.
        WriteAppLog("FTPによるEXE更新-例外エラー[" & ex.Message & "]")
      End Try
    Else
      WriteAppLog("FTPによるEXE更新-ネットワーク接続確認不能のためスキップ")
    End If

    ' These settings are read and defaulted only in comnet mode.
    If gbolComnetMode Then
      'Kenki ---------------------------------------------------------------------
      gstrKenkiFolder = IniReadStr("Settings", "KenkiFolder")
      If gstrKenkiFolder = "none" Then
        gstrKenkiFolder = "c:/FxSpgExData/kenki"
        IniWriteStr("Settings", "KenkiFolder", gstrKenkiFolder)
      End If

      gstrUsingKenki = IniReadStr("Settings", "UsingKenki").ToLower
      If gstrUsingKenki = "none" Then
        gstrUsingKenki = "no"
        IniWriteStr("Settings", "UsingKenki", gstrUsingKenki)
      End If

      '--
      gstrCoachTitle = IniReadStr("Settings", "CoachTitle")
      If gstrCoachTitle = "none" Then
        gstrCoachTitle = "Coach"
        IniWriteStr("Settings", "CoachTitle", gstrCoachTitle)
      End If

      gstrChoreographerTitle = IniReadStr("Settings", "ChoreographerTitle")
      If gstrChoreographerTitle = "none" Then
        gstrChoreographerTitle = "Choreographer"
        IniWriteStr("Settings", "ChoreographerTitle", gstrChoreographerTitle)
      End If
      ' --------------------------------------------------------------------------

      Debug.Write("gstrUsingPhoto=" + gstrUsingPhoto)

      '2024.1.2　debug writeできて非表示になる
      Debug.Write(modUpdate.GetFileVersion("c:/windows/notepad.exe"))
      Debug.Write(My.Application.Info.Version.Build.ToString)
      Debug.Write(My.Application.Info.Version.Revision.ToString)
      Debug.Write(System.IO.Directory.GetCurrentDirectory())
      Debug.Write(Me.GetType().Assembly.GetName().Name)
    End If

    ' The comparison is case-sensitive because WttTeamRank is not lowercased, so only an exact
    ' "yes" opens the ranking form at start.
    If gstrWttTeamRank = "yes" Then
      frmTeamRanking.Show()
    End If
  End Sub


  Private Function GetIP() As String
    Dim strWork As String = Replace(gstrSharedFolder, "\\", "")
    Dim sp As Integer = strWork.IndexOf("\")
    strWork = strWork.Substring(0, sp)
    Return strWork
  End Function

  ''' <summary>
  ''' The count includes the current process, so only a count above 1 means another copy is running.
  ''' </summary>
  Public Shared Function PrevInstance() As Boolean
    Dim thisProcessName As String =
          System.Diagnostics.Process.GetCurrentProcess().ProcessName

    ' 同じ名前のプロセスが存在する時はTrueを返す
    If System.Diagnostics.Process.GetProcessesByName(thisProcessName).Length > 1 Then
      Return True
    Else
      Return False
    End If
  End Function

  Private Sub プログラムToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles プログラムToolStripMenuItem.Click
    ' Opens the same fixed INI path that Load reads.
    System.Diagnostics.Process.Start("notepad.exe", "c:/FX2Spg/Exe/FX2Spg.ini")
  End Sub

  Private Sub レイアウト制御ファイルの起動ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles レイアウト制御ファイルの起動ToolStripMenuItem.Click

    System.Diagnostics.Process.Start("notepad.exe", pstrLayoutFile)
  End Sub


  Private Sub QuitQToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuitQToolStripMenuItem.Click

    Me.Dispose()
  End Sub

  Private Sub btnJustBefore_Click(sender As Object, e As EventArgs) Handles btnJustBefore.Click
    ' Decrements the shared counter EventReadCt by one; no lower bound is checked here.
    EventReadCt -= 1
  End Sub

  Private Sub timStatus_Tick(sender As Object, e As EventArgs) Handles timStatus.Tick

    ' Shows gdatCategoryTime in 24-hour format on each timer tick.
    txtCategoryTime.Text = gdatCategoryTime.ToString("HH:mm:ss")

  End Sub

  Private Sub OpenLogsFolderOToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenLogsFolderOToolStripMenuItem.Click

    Dim foldername As String = "c:/FX2Spg/Exe/Logs"
    Process.Start("EXPLORER.EXE", foldername)
  End Sub

  Private Sub DeleteLogsDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteLogsDToolStripMenuItem.Click
    ' Button2 (Cancel) is the default, so pressing Enter does not delete anything.
    Dim ans As DialogResult = MessageBox.Show("ログをすべて消去してよろしいですか?", "消去確認",
                                         MessageBoxButtons.OKCancel,
                                         MessageBoxIcon.Warning,
                                         MessageBoxDefaultButton.Button2)

    If ans = DialogResult.Cancel Then
      Exit Sub
    End If
    Dim f As String = "c:/FX2Spg/Exe/Logs"
    'フォルダ内のすべてのファイルを削除する
    For Each p As String In System.IO.Directory.GetFiles(f)
      System.IO.File.Delete(p)
    Next

  End Sub

  Private Sub menuテストパターンの表示_Click(sender As Object, e As EventArgs) Handles menuテストパターンの表示.Click
    frmScreen.DrawTestPattern()
  End Sub

  Private Sub menuテストパターンの消去_Click(sender As Object, e As EventArgs) Handles menuテストパターンの消去.Click
    frmScreen.SpgClear()
  End Sub

  Private Sub chkMonitor_CheckedChanged(sender As Object, e As EventArgs) Handles chkMonitor.CheckedChanged

    ' Setting Checked during Load fires this event before the form is visible; the exit stops a
    ' monitor from opening at that point.
    If Not Me.Visible Then
      Exit Sub
    End If

    If chkMonitor.Checked Then
      ' The capture is taken before the monitor is drawn and shown.
      CaptureProc()
      frmMonitor.DispMonitor()
      frmMonitor.Show()
    Else
      frmMonitor.Close()
      frmMonitor.Dispose()
      frmMonitor = Nothing
    End If

  End Sub

  Private Sub menu描画領域確認ツール_Click(sender As Object, e As EventArgs) Handles menu描画領域確認ツール.Click
    frmDispAreaTool.ShowDialog()
  End Sub

  Private Sub cboDelay_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDelay.SelectedIndexChanged

  End Sub

  ''' <summary>
  ''' The Yes and No items act as a radio pair: each one checks itself, unchecks the other and sets
  ''' gbolScreenCapture.
  ''' </summary>
  Private Sub menuScreenCaptureYes_Click(sender As Object, e As EventArgs) Handles menuScreenCaptureYes.Click
    menuScreenCaptureYes.Checked = True
    menuScreenCaptureNo.Checked = False
    gbolScreenCapture = True
  End Sub

  Private Sub menuScreenCaptureNo_Click(sender As Object, e As EventArgs) Handles menuScreenCaptureNo.Click
    menuScreenCaptureYes.Checked = False
    menuScreenCaptureNo.Checked = True
    gbolScreenCapture = False
  End Sub
End Class
