' Drives the main form from start-up to close: it reads settings, lays out the video and element
' controls, opens the recorder and player, connects the sockets unless forced offline, and tears
' all of it down again on close. Load ends by setting pintStatus to VC_STANDBY_RECORDING.
' pintStatus is shared state: DispStatus turns it into label text, and KeyDown acts only in
' VC_RECORDING. pbolKeyUp and pbolKeyHandled pass state between KeyDown and KeyUp, so a held key
' acts once. FormClosing stops timers and media before it closes the sockets, and FormClosed
' disposes the form.
Option Strict Off
Option Explicit On

Imports ComnetSocket
Imports System.Net.Sockets
Imports System.Text
Imports System.IO
Imports System.Math
Imports System.Threading
Imports VidGrab

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "メインフォーム全般定義及び処理"
#Region "<<< グローバル定数 >>>"

#End Region

#Region "<<< グローバル定数 >>>"

#End Region

#Region "<<< グローバル変数 >>>"

#End Region

#Region "<<< プライベート変数 >>>"

#End Region

#Region "<<< ソケット >>>"

#End Region

#Region "<<< 画面部品 >>>"

#End Region

#End Region

    ''' <summary>
    ''' Sets lblStatus from the current pintStatus. Refresh redraws the label at once, even while
    ''' the caller keeps the UI thread busy.
    ''' </summary>
    Private Sub DispStatus()

        ' Only VC_RESET, VC_INITIALIZING and VC_STANDBY_RECORDING set a colour. Every other status
        ' keeps the colour left by the last of those. Codes with an empty case, and codes not
        ' listed, leave the text unchanged.
        Select Case pintStatus
            Case VC_RESET
                lblStatus.Text = "RESET...."
                lblStatus.ForeColor = System.Drawing.Color.White
            Case VC_INITIALIZING
                lblStatus.Text = "INITIALIZING...."
                lblStatus.ForeColor = System.Drawing.Color.White
            Case VC_STANDBY_RECORDING
                lblStatus.Text = "LIVE"
                lblStatus.ForeColor = System.Drawing.Color.Blue
            Case VC_RECORDING
                lblStatus.Text = "RECORDING"
            Case VC_PLAYING
                lblStatus.Text = "PLAY"
            Case VC_REVERSE
                lblStatus.Text = "PLAY REVERSE"
            Case VC_SLOW
                lblStatus.Text = "PLAY SLOW"
            Case VC_SSLOW
                lblStatus.Text = "PLAY SUPER SLOW"
            Case VC_SLOWREV
                lblStatus.Text = "PLAY SLOW REV."
            Case VC_PAUSE
                lblStatus.Text = "PAUSE"
            Case 0
            Case 3
            Case 4
            Case 6
            Case 7
            Case 8
            Case 9
        End Select
        lblStatus.Refresh()

    End Sub

    ''' <summary>
    ''' Formats the playback position twice: once as elapsed time, and once offset by
    ''' plngPerformGap. The gap is subtracted after the ×100 scaling, so it is in the scaled unit.
    ''' Example: position 50 becomes 5000; with a gap of 3000 the skating time shows 2000. With a
    ''' gap of 5000 the result is 0, which is not greater than 0, so "-----" is shown.
    ''' </summary>
    Private Sub DispPlayTime(ByVal lngCurrentPos As Long)
        lblCurrentTime.Text = modCutter.ConvTimeLong2Str(lngCurrentPos * 100, 1)

        If lngCurrentPos * 100 - plngPerformGap > 0 Then
            lblSkatingTime.Text = modCutter.ConvTimeLong2Str(lngCurrentPos * 100 - plngPerformGap, 1)

        Else
            lblSkatingTime.Text = "-----"
        End If
    End Sub

#Region "メインフォーム"
    Private Sub frmMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub
    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Try
        Catch ex As Exception
        End Try


        ' Releases the form and its child controls once closing has finished.
        Me.Dispose()
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' All steps share one Try. If one throws, the steps after it are skipped and only the log
        ' entry records it. The final log line runs either way.
        Try
            ' Timers are stopped first so that none of them ticks during the teardown below.
            timCheckAlive.Enabled = False
            timCheckAlive2.Enabled = False
            timReverse.Enabled = False
            timSockOut.Enabled = False
            timTcpConnect.Enabled = False
            timTcpConnect2.Enabled = False
            VideoGrabber.StopRecording()
            ' The grabber and player fields are cleared here, so any code that runs after closing
            ' starts must not use them.
            VideoGrabber = Nothing
            VideoPlayer.StopPlayer()
            VideoPlayer = Nothing

            pbolQuit = True

            ' The test-mode form is only shown by Load when gstrTestMode is "ON", so it is closed
            ' only if it is visible.
            If frmTestMode.Visible = True Then
                frmTestMode.Close()
            End If

            Me.ComnetSocket.Close()
            Me.ComnetSocket.Dispose()
            ComnetSocket2.Close()
            ComnetSocket2.Dispose()

        Catch ex As Exception
            WriteAppLog("【エラー】メインフォーム終了時にエラー発生。[" & ex.Message & "]")
        End Try


        WriteAppLog("メインフォーム終了しました。")

    End Sub

    Private Sub frmMain_HandleDestroyed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleDestroyed

    End Sub

    ''' <summary>
    ''' pbolKeyUp blocks auto-repeat. Once a key has acted, further KeyDowns are ignored until KeyUp
    ''' sets it again.
    ''' </summary>
    Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown


        ' Shortcut keys work only while the status is VC_RECORDING.
        If pintStatus <> VC_RECORDING Then
            Exit Sub
        End If

        'キーアップした後のみ
        If pbolKeyUp Then

            ' Each shortcut runs only while its button is enabled, so a key can do only what a
            ' click could do at that moment.
            If e.KeyCode = Keys.Escape Then
                If btnUndo.Enabled = True Then
                    btnUndo_Click(sender, e)
                End If
            ElseIf e.KeyCode = Keys.Space Then
                If btnRecord.Enabled = True Then
                    btnRecord_Click(sender, e)
                End If
            ElseIf e.KeyCode = Keys.F2 Then
                If btnReStart.Enabled = True Then
                    btnReStart_Click(sender, e)
                End If
            End If

            ' This applies to any key pressed while recording, not just the three shortcuts. Even
            ' a key that triggered nothing still suppresses its key press and waits for KeyUp.
            e.SuppressKeyPress = True
            pbolKeyUp = False
            pbolKeyHandled = True

        End If

    End Sub

    ''' <summary>
    ''' Set by KeyDown when it handled a key, and cleared on every KeyUp.
    ''' </summary>
    Private pbolKeyHandled As Boolean

    Private Sub frmMain_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' A key that KeyDown acted on is not also a click of the focused button on its release.
        If pbolKeyHandled Then e.Handled = True
        pbolKeyHandled = False
        ' Lets KeyDown act on the next key.
        pbolKeyUp = True
    End Sub


    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer

        ' Runs before every step below that reads the g-prefixed settings.
        GetSettings()

        'ビデオ格納用のフォルダが無い場合には、作成する。
        If System.IO.Directory.Exists(gstrVideoFolder) = False Then

            ' A failure to create the folder is only logged. Load goes on, and recording below
            ' still targets that folder.
            Try
                Call System.IO.Directory.CreateDirectory(gstrVideoFolder)
            Catch ex As Exception
                WriteAppLog("frmMain ディレクトリ作成エラー(" & gstrVideoFolder & ")")
            End Try

        End If

        '画面タイトル表示　Ver.XX
        Me.Text = "FX Video Cutter HD  Version " & Application.ProductVersion

        'ヘッダ非表示
        lblHeader.Text = ""

        'オフライン宣言
        If gbolForceOffline Then
            lblTitle.Text = "FX2 VC" & vbLf & "OFF-LINE"
            lblTitle.ForeColor = Color.Red
            Me.BackColor = Color.Brown
        Else
            ' Only the exact name "VC" gives the Primary title. Any other name, including an empty
            ' one, gives Backup.
            If gstrVCName = "VC" Then
                lblTitle.Text = "FX2 VC" & vbLf & "Primary"
                lblTitle.ForeColor = Color.Cyan
                Me.BackColor = Color.Black
            Else
                lblTitle.Text = "FX2 VC" & vbLf & "Backup"
                lblTitle.ForeColor = Color.LightGreen
                Me.BackColor = Color.Blue

            End If
        End If

        '録画ボタン領域　非表示
        pnlRecord.Visible = False

        'ビデオ画面移動
        VideoGrabber.Left = lblHalf00.Left + lblHalf00.Width + 8
        ' The grabber and player get the same position and the same fixed 1366×740 size, 8 pixels
        ' right of lblHalf00, so either one fills the same area.
        VideoGrabber.Top = btnNo01.Top
        VideoGrabber.Width = 1366
        VideoGrabber.Height = 740
        VideoPlayer.Left = lblHalf00.Left + lblHalf00.Width + 8
        VideoPlayer.Top = VideoGrabber.Top
        VideoPlayer.Width = 1366
        VideoPlayer.Height = 740

        'ラベル設定
        lblTrimIn.Parent = picTime
        ' These labels are parented to picTime so that their transparent background shows picTime
        ' rather than the form.
        lblTrimIn.Top = 0
        lblTrimIn.BackColor = Color.Transparent
        lblTrimOut.Parent = picTime
        lblTrimOut.Top = 0
        lblTrimOut.BackColor = Color.Transparent


        '画面の大きさ設定
        Me.Width = CInt(gstrScreenWidth)
        Me.Height = CInt(gstrScreenHeight)


        '言語が英語モードの場合は、スケートスタートできない
        If gstrLang = "English" Then btnStartSkating.Visible = False

        'ロングインターバル　部品
        ReDim lblElmNo(MAX_ELEMENT)
        ' lblElmNo is sized MAX_ELEMENT+1 and index 0 is left unused. Label i is placed at y =
        ' (i−1)×33+16, so label 3 sits at y=82. All of them start hidden.
        For i = 1 To MAX_ELEMENT
            lblElmNo(i) = New Label
            lblElmNo(i).Location = New Point(4, (i - 1) * 33 + 16)
            lblElmNo(i).Size = New Size(24, 16)
            lblElmNo(i).BorderStyle = BorderStyle.None
            lblElmNo(i).Text = i.ToString
            lblElmNo(i).TextAlign = ContentAlignment.MiddleCenter
            lblElmNo(i).Font = New Font("Arial", 9, FontStyle.Bold)
            lblElmNo(i).Tag = i
            lblElmNo(i).BackColor = Color.Black
            lblElmNo(i).ForeColor = Color.White
            lblElmNo(i).Parent = picTime
            lblElmNo(i).Visible = False
        Next i

        Call SetFormElements()


        'IPからコネクト
        If gbolForceOffline = False Then

            Call Connect(gstrIP, CLng(gstrPort))          'IP1
            If gstrIP2 = "0.0.0.0" Or gstrIP2 = "" Or gstrIP2 = "none" Then
                lblMainStatus.Width = lblMainStatus.Width * 2
                lblSubStatus.Visible = False
            Else
                Call Connect2(gstrIP2, CLng(gstrPort))        'IP2
            End If
        Else
            lblMainStatus.Visible = False
            lblSubStatus.Visible = False
            lblInfo00.Visible = False
            lblHalf00.Visible = False

        End If

        'ビデオオープン
        If -1 = modVideo.InitialVideo(VideoGrabber, "RECORDER") Then
        End If
        ' The result of InitialVideo is not checked, so Load continues whether or not it returned
        ' -1.
        VideoGrabber.Visible = True
        VideoGrabber.OpenURLAsync = False     'URLを非同期にするか？　デフォルトはFalse

        VideoGrabber.RecordingCanPause = True                   '一時停止録画を可能にする
        VideoGrabber.RecordingPauseCreatesNewFile = True        '新たなるファイルを生成する
        VideoGrabber.AutoFileName = TAutoFileName.anNone
        VideoGrabber.StoragePath = gstrVideoFolder '保存する場所のパスパスを指定する type:String

        VideoGrabber.RecordingTimer = TRecordingTimer.anCurrentTime

        VideoGrabber.CompressionMode = TCompressionMode.anWithoutDialog '33Hz盤の場合は、anWithDialogの青Dial0g不可視
        VideoGrabber.CompressionType = TCompressionType.anCustom

        ' Looks up the compressor by its device name and selects it by that index.
        VideoGrabber.VideoCompressor = VideoGrabber.VideoCompressorIndex("ffdshow video encoder")
        VideoGrabber.AutoFileName = TAutoFileName.anDateTime
        VideoGrabber.AutoFilePrefix = "FX2VC_"
        VideoGrabber.AutoFileSuffix = "_Auto"
        VideoGrabber.AutoFileNameDateTimeFormat = "yyyymmdd-hhmmsszzz"
        VideoGrabber.FrameGrabber = TFrameGrabber.anAverageBitmap


        ' The file name uses .NET format strings with one-second resolution and is built with a
        ' "/" separator after the folder.
        gstrVideoFileName = gstrVideoFolder & "/FX2VC_" & Now.ToString("yyyyMMdd_HHmmss") & gstrExtention    '録画ファイル名をパスつきで設定

        ' Recording is started and then paused 100 ms later, leaving the grabber in a paused
        ' recording. The pause-related properties above must be set before this call.
        VideoGrabber.StartRecording()      '録画スタート
        System.Threading.Thread.Sleep(100) '100msスリープ
        VideoGrabber.PauseRecording()      '録画一時停止


        'ビデオオープン
        If -1 = modVideo.InitialVideo(VideoPlayer, "PLAYER") Then
        End If

        ' pintStatus becomes VC_STANDBY_RECORDING only after ResetProc returns. In that state
        ' KeyDown ignores every key.
        Call ResetProc()

        pintStatus = VC_STANDBY_RECORDING
        VideoGrabber.Visible = True


        If gbolForceOffline = False Then
            'RCに送信
            timCheckAlive.Interval = 1000
            timCheckAlive2.Interval = 1000

            timSockOut.Interval = 10
            timSockOut.Enabled = True
        End If

        'スタートホーム停止
        frmStart.Hide()

        WriteAppLog("メインフォーム表示しました。")


        If gstrTestMode = "ON" Then
            frmTestMode.Show()
        End If

        ' Runs every 2 s in both online and offline mode.
        timMemory.Interval = 2000
        timMemory.Enabled = True
        AddHandler My.Computer.Network.NetworkAvailabilityChanged, AddressOf Network_NetworkAvailabilityChanged
    End Sub

    ''' <summary>
    ''' Ignored when forced offline. When the network returns, timTcpConnect is started again. When
    ''' it is lost, that timer stops and the first socket is closed. ComnetSocket2 and
    ''' timTcpConnect2 are not touched here.
    ''' </summary>
    Private Sub Network_NetworkAvailabilityChanged(sender As Object, e As Devices.NetworkAvailableEventArgs)
        If gbolForceOffline Then
            Exit Sub
        End If
        If e.IsNetworkAvailable Then
            pbolNetworkExist = True
            timTcpConnect.Enabled = True
            Console.WriteLine("ネットワーク接続が有効になりました。")
        Else
            pbolNetworkExist = False
            timTcpConnect.Enabled = False
            Me.ComnetSocket.Close()
            Console.WriteLine("ネットワーク接続が無効になりました。")
        End If

    End Sub

    Private Sub SetFormElements()

        '動的に生成したコントロール配列(ボタン)の設定
        ReDim btnNos(MAX_ELEMENT + 1)
        ReDim btnElements(MAX_ELEMENT + 1)
        ' Each array literal replaces the array just made by ReDim, and its length becomes 19.
        ' Index 0 holds Nothing, so control n is at index n for 1 to 18.
        btnNos = New Button() {Nothing, Me.btnNo01, Me.btnNo02, Me.btnNo03, Me.btnNo04, Me.btnNo05, Me.btnNo06, Me.btnNo07, Me.btnNo08, Me.btnNo09, Me.btnNo10, Me.btnNo11, Me.btnNo12, Me.btnNo13, Me.btnNo14, Me.btnNo15, Me.btnNo16, Me.btnNo17, Me.btnNo18}
        btnElements = New Button() {Nothing, Me.btnElement01, Me.btnElement02, Me.btnElement03, Me.btnElement04, Me.btnElement05, Me.btnElement06, Me.btnElement07, Me.btnElement08, Me.btnElement09, Me.btnElement10, Me.btnElement11, Me.btnElement12, Me.BtnElement13, Me.btnElement14, Me.btnElement15, Me.btnElement16, Me.btnElement17, Me.btnElement18}

        '動的に生成したコントロール配列(ラベル)の設定
        lblInfos = New Label() {Nothing, Me.lblInfo01, Me.lblInfo02, Me.lblInfo03, Me.lblInfo04, Me.lblInfo05, Me.lblInfo06, Me.lblInfo07, Me.lblInfo08, Me.lblInfo09, Me.lblInfo10, Me.lblInfo11, Me.lblInfo12, Me.lblInfo13, Me.lblInfo14, Me.lblInfo15, Me.lblInfo16, Me.lblInfo17, Me.lblInfo18}
        lblTrims = New Label() {Nothing, Me.lblTrim01, Me.lblTrim02, Me.lblTrim03, Me.lblTrim04, Me.lblTrim05, Me.lblTrim06, Me.lblTrim07, Me.lblTrim08, Me.lblTrim09, Me.lblTrim10, Me.lblTrim11, Me.lblTrim12, Me.lblTrim13, Me.lblTrim14, Me.lblTrim15, Me.lblTrim16, Me.lblTrim17, Me.lblTrim18}
        lblHalfs = New Label() {Nothing, Me.lblHalf01, Me.lblHalf02, Me.lblHalf03, Me.lblHalf04, Me.lblHalf05, Me.lblHalf06, Me.lblHalf07, Me.lblHalf08, Me.lblHalf09, Me.lblHalf10, Me.lblHalf11, Me.lblHalf12, Me.lblHalf13, Me.lblHalf14, Me.lblHalf15, Me.lblHalf16, Me.lblHalf17, Me.lblHalf18}
        ' btnElements must be at least as long as btnNos. Both button arrays share btnNos_Click,
        ' so that handler must tell them apart by sender.
        For i = 1 To btnNos.Length - 1
            AddHandler btnNos(i).Click, AddressOf btnNos_Click
            AddHandler btnElements(i).Click, AddressOf btnNos_Click
        Next


        If gbolForceOffline Then
            ' Offline, each element button is widened to 362 px and its info label is hidden.
            ' lblInfos uses the same 1 to 18 range.
            For i = 1 To btnElements.Length - 1
                btnElements(i).Width = 362
                lblInfos(i).Visible = False
            Next


        End If
    End Sub

#End Region
End Class
