' Runs the second TCP client link (ComnetSocket2) plus the form's one-shot display buttons, a
' liveness check on the first link, and test pattern, clear and screen-capture drawing. Received
' bytes are decoded as UTF-8 and framed into CR LF lines. An identity query is answered at once.
' Other lines go to MainProc while pbolChangeSubToMain is set, and otherwise to a small local
' command set. On a socket error the connection flags are cleared and timTcpConnect2 is started to
' reconnect, except while gbolScreenClose is set. The radio-button handlers draw through the
' shared form field g, which SpgClear rebinds to each fresh image.
Imports System
Imports System.IO
Imports System.Text
Imports System.IO.Ports
Imports System.Threading
Imports System.Data.Common

Partial Public Class frmScreen
    Inherits System.Windows.Forms.Form

#Region "共通ブロック"

    'コメットNET close     2016.03.31
    'メイン/サブ処理切り分け
    'TCP受信データの残り  2016.07.08
    'サーバーからのアライブレスポンス監視
    'WTTチーム戦 2019.12.27
#End Region

    'ADD 2018.01.05

    Private Delegate Sub DispNetworkStatusInvoker(ByVal strStatus As String, ByVal col As Color)

    ' *** FX3クライアントデータ受信（サブディスプレイコントロール）*** 2009.06.08
    Private Sub ComnetSocket2_DataArrival(ByVal sender As Object, ByVal recv_data() As Byte, ByVal recv_bytes As Integer) _
        Handles ComnetSocket2.DataArrival
        Dim strRecv As String

        '2016.07.05
        Debug.Write("RECV BYTES:")
        ' Any arrival resets pintAliveCount2, even a chunk whose lines are all dropped below.
        pintAliveCount2 = 0
        ' Display the read values.
        strRecv = System.Text.Encoding.GetEncoding("UTF-8").GetString(recv_data)
        Debug.WriteLine("RECV STR:" & strRecv)

        '受信文字列の最後に\nがない場合は、処理しない
        '2016.07.08
        ' A chunk is handled only if it ends in LF; otherwise every line in it is dropped.
        If strRecv.Substring(strRecv.Length - 1, 1) = ControlChars.Lf Then
            ' A chunk ending in LF always leaves a trailing empty element, e.g.
            ' "time\r\nreset\r\n" gives {"time\r","reset\r",""}; the empty test below skips it.
            Dim strSplit() As String = Split(strRecv, ControlChars.Lf)
            For i As Integer = 0 To strSplit.Length - 1
                If strSplit(i) <> "" Then
                    '行内最後の文字が\rでない場合は、処理しない
                    'ゴミが入ると処理がおかしなことになる
                    If strSplit(i).Substring(strSplit(i).Length - 1) = ControlChars.Cr Then
                        ' Every CR in the line is removed, not only the trailing one.
                        strSplit(i) = Replace(strSplit(i), ControlChars.Cr, "")

                        '2020.03.19 'Who are you?'
                        If strSplit(i).ToLower = "who are you?" Then
                            '2020.03.14' I am xxx.
                            SendSockDataOnConnect2("I am " & gstrMyFunction)
                            Application.DoEvents()
                            'WAIT
                            'MUST BE 300.
                            Thread.Sleep(300)
                            ' After the identity reply and the 300 ms pause, the remaining lines
                            ' in this chunk are not processed.
                            Exit For '以降の処理は無視する
                        End If

                        ' Element 0 is the text before the first colon, e.g. "time:12" gives
                        ' "time"; a non-empty line always yields at least one element.
                        Dim sub_cmd() As String = Split(strSplit(i), ":")

                        '通信切替
                        'メインへ切り替えた後は、処理が完了するまでサブから呼び出される処理を防ぐ
                        If pbolChangeSubToMain = True Then
                            ' While the flag is set, the whole line goes to MainProc unsplit, so
                            ' cancelsubtomain is not matched by the Select below.
                            MainProc(strSplit(i))
                        Else
                            ' Matching is case-insensitive; unknown commands are ignored.
                            Select Case sub_cmd(0).ToLower

                                Case "reset"        'ERROR時にリセット指令を受け取ると,プログラムをリスタートさせる
                                    '普通はサーバからのコマンドでは、これは送られてこない。
                                    ResetProc()

                                ' This resets pintAliveCount, the counter that timCheckAlive
                                ' watches for the first socket, not pintAliveCount2.
                                Case "time"         '2018.01.03
                                    'WITH SERVER!!!
                                    pintAliveCount = 0

                                'MAIN->SUB切り替え
                                Case "changesubtomain"
                                    pbolChangeSubToMain = True
                                Case "cancelsubtomain"
                                    pbolChangeSubToMain = False

                            End Select
                        End If

                        '常に受信データは消去
                        pstrRecvRemain2 = ""

                        '常に受信データは消去
                        pstrRecvRemain2 = ""
                    Else
                        ' A line without a trailing CR is stored here, replacing any earlier
                        ' remainder; this method never reads pstrRecvRemain2 back.
                        pstrRecvRemain2 = strSplit(i)
                    End If
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' Disposal also marks the second link as disconnected.
    ''' </summary>
    Private Sub ComnetSocket2_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComnetSocket2.Disposed
        pbolConnect2 = False
    End Sub

    ' *** FX3クライアントエラー（サブディスプレイコントロール）***  2009.06.08
    Private Sub ComnetSocket2_Error(ByVal sender As Object, ByVal err_msg As String) Handles ComnetSocket2.Error
        '2016.04.01
        Application.DoEvents()

        pbolConnect2 = False

        ' Set before the close check, so the next reconnect timer tick fires about one second
        ' after it is enabled.
        timTcpConnect2.Interval = 1000

        'CLOSE時 2016.03.29
        If gbolScreenClose Then
            ' While the form is closing, the status label is not updated and no reconnect is
            ' started.
            Exit Sub
        End If

        frmStart.lblStatus2.Text = "Network: Error."
        frmStart.lblStatus2.BackColor = Color.Red
        ' The socket is closed before the timer is enabled, so the reconnect starts from a closed
        ' socket.
        ComnetSocket2.Close()

        '通信開始
        timTcpConnect2.Enabled = True

    End Sub

    'send end
    Private Sub ComnetSocket2_SendComplete(ByVal sender As Object, ByVal send_bytes As Integer) _
        Handles ComnetSocket2.SendComplete

    End Sub

    '2016.03.30
    Private Sub ComnetSocket2_StateChanged(ByVal sender As Object) Handles ComnetSocket2.StateChanged

        ' Nothing else is done here on a state change.
        If gbolScreenClose Then
            'ComNet CLOSE
            Exit Sub
        End If

    End Sub

    '2016.03.10
    Private Sub SendSockDataOnConnect2(ByVal strSendData As String)
        '2016.03.11
        strSendData = Replace(strSendData, ControlChars.Cr, "")
        strSendData = Replace(strSendData, ControlChars.Lf, "")
        strSendData += ControlChars.CrLf

        'ソケット送信
        Dim send_data() As Byte = System.Text.Encoding.GetEncoding("UTF-8").GetBytes(strSendData)
        ComnetSocket2.SendData(send_data)
    End Sub

#Region "WTT_TEAM_RANKING"

    'WTT_TEAM_RANKING 2021.11.28
    Private Sub optDispWttTeamRanking_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDispWttTeamRanking.CheckedChanged
        ' Acts only when the button becomes checked, then unchecks it so the same button can fire
        ' again; the uncheck raises this event once more with Checked False, which does nothing.
        If optDispWttTeamRanking.Checked = True Then
            DispTeamResults(g, pstrWttTeamData)
            optDispWttTeamRanking.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same one-shot pattern: clears through the shared g.
    ''' </summary>
    Private Sub optDispClear_CheckedChanged(sender As Object, e As EventArgs) Handles optDispClear.CheckedChanged
        If optDispClear.Checked = True Then
            InfoClear(g)
            optDispClear.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Same one-shot pattern: blanks through the shared g.
    ''' </summary>
    Private Sub optDispBlack_CheckedChanged(sender As Object, e As EventArgs) Handles optDispBlack.CheckedChanged
        If optDispBlack.Checked = True Then
            InfoBlack(g)
            optDispBlack.Checked = False
        End If

    End Sub

    Private Sub timCheckAlive_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timCheckAlive.Tick
        Static intCount As Integer = 0

        pintAliveCount += 1
        ' The counter goes 1, 2, … 11 and the socket is closed on the eleventh tick without a
        ' "time" reset; the reconnect timer then takes over and this timer stops.
        If pintAliveCount > 10 Then
            pintAliveCount = 0
            ComnetSocket.Close()
            timTcpConnect.Enabled = True
            timCheckAlive.Enabled = False
        End If

    End Sub

#End Region

#Region "SPG_Display_CORE"

    Public Sub DrawTestPattern()

        ' A new bitmap starts transparent, so the blue BackColor set next shows behind the white
        ' lines.
        Dim bmp As Bitmap = New Bitmap(PicScreen.Width, PicScreen.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)

        PicScreen.BackColor = Color.Blue
        '外枠.
        Dim pen As New Pen(Color.White, 4)
        ' The 4-pixel pen is centred on the outline, so offsetting by 2 and shrinking by 4 keeps
        ' the frame inside, e.g. x from 2 to 1918 at width 1920.
        g.DrawRectangle(pen, 2, 2, PicScreen.Width - 4, PicScreen.Height - 4)
        Dim dwMargin As Integer = 30
        Dim dwTop As Integer = dwMargin
        ' The circle fills the height minus two margins and is centred horizontally: at 1920x1080,
        ' diameter 1020, left 450, top 30.
        Dim dwDiameter As Integer = PicScreen.Height - (dwMargin * 2)
        Dim dwLeft As Integer = CInt((PicScreen.Width - dwDiameter) / 2)
        g.DrawEllipse(pen, dwLeft, dwTop, dwDiameter, dwDiameter)

        '線.
        pen = New Pen(Color.White, 2)
        ' These lines draw a centre cross; CInt rounds the halves, e.g. 1080/2 = 540.
        g.DrawLine(pen, 0, CInt(PicScreen.Height / 2), PicScreen.Width, CInt(PicScreen.Height / 2))
        g.DrawLine(pen, CInt(PicScreen.Width / 2), 0, CInt(PicScreen.Width / 2), PicScreen.Height)

        pen.Dispose()
        g.Dispose()

        PicScreen.Image = bmp

    End Sub

    ''' <summary>
    ''' リセット時に呼び出される表示(外枠を含めて表示しない).
    ''' </summary>
    Public Sub SpgClear()
        With PicScreen

            ' With no image, nothing changes, not even the background colour.
            If .Image IsNot Nothing Then
                .Image.Dispose() 'Dispose use of image if not used.
                .Image = Nothing
                .Image = New Bitmap(.Width, .Height)
                'ADD 2018.01.05
                Try
                    ' The shared g is rebound to the new blank image so later drawing through g
                    ' lands on it; if Dispose throws, the rebind is skipped and the error is only
                    ' printed.
                    g.Dispose()
                    g = Graphics.FromImage(PicScreen.Image)
                Catch ex As Exception
                    Debug.Print(ex.ToString)
                End Try
                .BackColor = Color.Black
            End If
        End With

    End Sub

    'C:\FX2SPG\ScreenCapture
    Private Sub CreateScreenCapture(ByVal strCommand As String)
        'SCREENCAPTURE TRUE?
        If gbolScreenCapture = False Then
            Exit Sub
        End If
        ' The command text becomes part of the file name, so an empty one yields no capture.
        If strCommand = "" Then
            'TOKEN NOT VALID.
            Exit Sub
        End If

        'Bitmapの作成
        Dim bmp As New Bitmap(1920, 1080)
        'ImageオブジェクトのGraphicsオブジェクトを作成する
        Dim g As Graphics = Graphics.FromImage(bmp)
        '画面をキャプチャする
        g.CopyFromScreen(New Point(1920, 0), New Point(0, 0), bmp.Size)
        'リソースを解放する
        g.Dispose()

        ' The capture above copies a 1920x1080 area starting at screen x = 1920, y = 0.
        Dim dtm As Date = DateTime.Now
        ' One folder per day, named by its year, month and day digits.
        Dim strDirectory As String = "c:/FX2SPG/ScreenCapture/" & Now.ToString("yyyyMMdd")
        If System.IO.Directory.Exists(strDirectory) Then
        Else
            ' Failure to create the folder is ignored here.
            Try
                System.IO.Directory.CreateDirectory(strDirectory)
            Catch ex As Exception

            End Try
        End If
        'Imageオブジェクトを保存する
        'フォーマットはJPEG形式
        Dim strFileName As String = dtm.ToString("yyyMMddTHHmmssff") + "_" + strCommand + ".jpg"
        ' The name has the time stamp (the "yyy" year, then month, day, a literal T, time and
        ' hundredths), then "_", the command and ".jpg".
        Dim FileNameToSave As String = strDirectory + "/" + strFileName
        bmp.Save(FileNameToSave, System.Drawing.Imaging.ImageFormat.Jpeg)
        'リソースを解放する
        bmp.Dispose()

    End Sub


#End Region

End Class
