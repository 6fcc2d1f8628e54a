' Runs the CIS monitoring form. On load it builds the ranking and element label grids, starts 10
' ms timers for polling socket input and output, and starts a 500 ms reconnect timer for the
' primary link, plus a second reconnect timer when a backup address is set. Each alive-check timer
' counts one-second ticks; once its count passes 10 it closes its socket, re-enables its reconnect
' timer and stops itself. AnalizeData2 parses lines from the backup link: it answers the identity
' query, resets the backup alive count, updates the clock and swaps the primary/backup status
' colours. Closing needs a Yes in a dialog, which also closes both sockets.
Imports System.Net.Sockets
Imports System.Threading

Partial Public Class frmMainCis
    Inherits System.Windows.Forms.Form

#Region "Screan"

    ''' <summary>
    ''' Runs only after the close is final, so it just logs and disposes the form.
    ''' </summary>
    Private Sub frmMainCis_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        gLogger.WriteAppLog("CIS screen is closed.", gclsInitRS.IdentificationCode)
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' pbolQuit makes the dialog appear only once; after a Yes, any later close passes through
    ''' without asking.
    ''' </summary>
    Private Sub frmMainCis_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        gLogger.WriteAppLog("CIS screen is closing.", gclsInitRS.IdentificationCode)
        '終了確認
        If pbolQuit = False Then
            Dim objForm As New frmMessageBox()
            Dim intDialogResult As DialogResult
            ' The result is read before Dispose so the dialog can be freed at once.
            intDialogResult = objForm.ShowDialog()
            objForm.Dispose()
            ' Yes closes and disposes both sockets and shows the start form again.
            If intDialogResult = DialogResult.Yes Then
                pbolQuit = True
                Me.ComnetSocket.Close()
                Me.ComnetSocket.Dispose()
                Me.ComnetSocket2.Close()
                Me.ComnetSocket2.Dispose()
                frmStart.Show()
            ElseIf intDialogResult = DialogResult.No Then
                ' No cancels the close; any other result neither cancels it nor sets pbolQuit.
                e.Cancel = True
                gLogger.WriteAppLog("Cancel to close CIS screan.", gclsInitRS.IdentificationCode)
            End If
        End If
    End Sub

    Private Sub frmMainCis_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gLogger.WriteAppLog("CIS screen is loading.", gclsInitRS.IdentificationCode)

        ' The CIS number is the selected number minus 40 with two digits, e.g. "45" gives "C.I.S.
        ' No.05"; CDbl then CInt rounds any decimal part.
        lblCisID.Text = "C.I.S. No." & CInt(CDbl(gstrSelectedNo) - 40).ToString("00")

        ReDim lblStatus(15)
        lblStatus(0) = lblStatus0
        lblStatus(1) = lblStatus1
        lblStatus(2) = lblStatus2
        lblStatus(3) = lblStatus3
        lblStatus(4) = lblStatus4
        lblStatus(5) = lblStatus5
        lblStatus(6) = lblStatus6
        lblStatus(7) = lblStatus7
        lblStatus(8) = lblStatus8
        lblStatus(9) = lblStatus9
        lblStatus(10) = lblStatus10
        lblStatus(11) = lblStatus11
        lblStatus(12) = lblStatus12
        lblStatus(13) = lblStatus13

        ' Indexes 1 to 5 hold the PC title labels; indexes 0 and 6 stay Nothing, and lblPcPoint
        ' below follows the same layout.
        ReDim lblPcTitle(6)
        lblPcTitle(1) = lblPc1Title
        lblPcTitle(2) = lblPc2Title
        lblPcTitle(3) = lblPc3Title
        lblPcTitle(4) = lblPc4Title
        lblPcTitle(5) = lblPc5Title

        ReDim lblPcPoint(6)
        lblPcPoint(1) = lblPc1Point
        lblPcPoint(2) = lblPc2Point
        lblPcPoint(3) = lblPc3Point
        lblPcPoint(4) = lblPc4Point
        lblPcPoint(5) = lblPc5Point

        ' These fields hold the blink timer and message label so code outside this handler can
        ' reach them.
        timTimerSet = timTimer
        lblMessageSet = lblMessage

        ' フォーム上にラベルコントロールを配列で生成する

        ' Rank
        Dim i As Integer
        Dim tmpPl(12) As System.Windows.Forms.Label
        Dim tmpName(12) As System.Windows.Forms.Label
        Dim tmpPoint(12) As System.Windows.Forms.Label
        lblRnkPl = tmpPl
        lblRnkName = tmpName
        lblRnkPoint = tmpPoint
        For i = 1 To 10
            lblRnkPl(i) = New System.Windows.Forms.Label
            lblRnkPl(i).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            ' Rows are 42 px apart (40 px label plus a 2 px gap) from y = 48, so row 1 sits at 48
            ' and row 10 at 426.
            lblRnkPl(i).Location = New System.Drawing.Point(6, (i - 1) * (40 + 2) + 48)
            lblRnkPl(i).Size = New System.Drawing.Size(36, 40)
            lblRnkPl(i).Font = New System.Drawing.Font("Arial", 13, System.Drawing.FontStyle.Regular)
            lblRnkPl(i).TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            lblRnkPl(i).Text = i.ToString
            lblRnkPl(i).BackColor = System.Drawing.Color.White
            lblRnkPl(i).ForeColor = System.Drawing.Color.Black
            lblRnkName(i) = New System.Windows.Forms.Label
            lblRnkName(i).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            lblRnkName(i).Location = New System.Drawing.Point(44, (i - 1) * (40 + 2) + 48)
            lblRnkName(i).Size = New System.Drawing.Size(226, 40)
            lblRnkName(i).Font = New System.Drawing.Font("Arial", 13, System.Drawing.FontStyle.Regular)
            lblRnkName(i).TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            lblRnkName(i).Text = "123" & vbLf & "456"
            lblRnkName(i).BackColor = System.Drawing.Color.White
            lblRnkName(i).ForeColor = System.Drawing.Color.Black
            lblRnkPoint(i) = New System.Windows.Forms.Label
            lblRnkPoint(i).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            lblRnkPoint(i).Location = New System.Drawing.Point(272, (i - 1) * (40 + 2) + 48)
            lblRnkPoint(i).Size = New System.Drawing.Size(64, 40)
            lblRnkPoint(i).Font = New System.Drawing.Font("Arial", 12, System.Drawing.FontStyle.Regular)
            lblRnkPoint(i).TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            lblRnkPoint(i).Text = "999.99"
            lblRnkPoint(i).BackColor = System.Drawing.Color.White
            lblRnkPoint(i).ForeColor = System.Drawing.Color.Black
        Next i
        Me.Controls.AddRange(lblRnkPl)
        Me.Controls.AddRange(lblRnkName)
        Me.Controls.AddRange(lblRnkPoint)

        '  Elements
        ReDim lblElmPlan(20)
        ReDim lblElmNo(20)
        ReDim lblElmExec(20)
        ReDim lblElmInfo(20)
        ReDim lblAddInfo(20)
        For i = 1 To 15
            lblElmPlan(i) = New System.Windows.Forms.Label
            lblElmPlan(i).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            ' Element rows are 30 px apart from y = 48, so row 15 sits at 468; the five columns
            ' start at x = 343, 487, 527, 727 and 766.
            lblElmPlan(i).Location = New System.Drawing.Point(343, (i - 1) * 30 + 48)
            lblElmPlan(i).Size = New System.Drawing.Size(140, 26)
            lblElmPlan(i).Font = New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Regular)
            lblElmPlan(i).TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            lblElmPlan(i).Text = ""
            lblElmPlan(i).BackColor = System.Drawing.Color.Gainsboro
            lblElmPlan(i).ForeColor = System.Drawing.Color.Black
            lblElmNo(i) = New System.Windows.Forms.Label
            lblElmNo(i).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            lblElmNo(i).Location = New System.Drawing.Point(487, (i - 1) * 30 + 48)
            lblElmNo(i).Size = New System.Drawing.Size(36, 26)
            lblElmNo(i).Font = New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Regular)
            lblElmNo(i).TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            lblElmNo(i).Text = i.ToString
            lblElmNo(i).BackColor = System.Drawing.Color.Navy
            lblElmNo(i).ForeColor = System.Drawing.Color.White
            lblElmExec(i) = New System.Windows.Forms.Label
            lblElmExec(i).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            lblElmExec(i).Location = New System.Drawing.Point(527, (i - 1) * 30 + 48)
            lblElmExec(i).Size = New System.Drawing.Size(200, 26)
            lblElmExec(i).Font = New System.Drawing.Font("Arial", 12, System.Drawing.FontStyle.Regular)
            lblElmExec(i).TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            lblElmExec(i).Text = ""
            lblElmExec(i).BackColor = System.Drawing.Color.White
            lblElmExec(i).ForeColor = System.Drawing.Color.Black
            lblElmInfo(i) = New System.Windows.Forms.Label
            lblElmInfo(i).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            lblElmInfo(i).Location = New System.Drawing.Point(727, (i - 1) * 30 + 48)
            lblElmInfo(i).Size = New System.Drawing.Size(36, 26)
            lblElmInfo(i).Font = New System.Drawing.Font("Arial", 12, System.Drawing.FontStyle.Regular)
            lblElmInfo(i).TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            lblElmInfo(i).Text = ""
            ' The info cell starts black on black, so any text it holds is not visible with these
            ' colours.
            lblElmInfo(i).BackColor = System.Drawing.Color.Black
            lblElmInfo(i).ForeColor = System.Drawing.Color.Black
            lblAddInfo(i) = New System.Windows.Forms.Label
            lblAddInfo(i).BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            lblAddInfo(i).Location = New System.Drawing.Point(766, (i - 1) * 30 + 48)
            lblAddInfo(i).Size = New System.Drawing.Size(30, 26)
            lblAddInfo(i).Font = New System.Drawing.Font("Arial", 12, System.Drawing.FontStyle.Regular)
            lblAddInfo(i).TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            lblAddInfo(i).Text = "x"
            lblAddInfo(i).BackColor = System.Drawing.Color.White
            lblAddInfo(i).ForeColor = System.Drawing.Color.Black
        Next i
        Me.Controls.AddRange(lblElmPlan)
        Me.Controls.AddRange(lblElmNo)
        Me.Controls.AddRange(lblElmExec)
        Me.Controls.AddRange(lblElmInfo)
        Me.Controls.AddRange(lblAddInfo)

        ' Version Infomation
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString

        ' Initial Settings
        InitialProc(True)

        '接続状態表示の設定
        timCheckAlive.Interval = 1000

        'データ無しポーリング処理実行のインターバルを設定
        timSockIn.Interval = 10
        ' Input polling starts here and runs every 10 ms for the life of the form.
        timSockIn.Enabled = True

        '自ポート接続のインターバルを設定
        timTcpConnect.Interval = 500
        ' The primary reconnect timer starts now; timCheckAlive only gets its interval here and is
        ' not enabled by this handler.
        timTcpConnect.Enabled = True

        If gstrIP2 <> "" And gstrIP2 <> "0.0.0.0" And gstrIP2 <> "none" Then
            lblBackupStatus.Visible = True
            'フェールオーバーポート接続のインターバルを設定
            timTcpConnect2.Interval = 500

            'フェールオーバ接続状態表示の設定
            timCheckAlive2.Interval = 1000

            'フェールオーバポート接続の開始
            timTcpConnect2.Enabled = True
        Else
            lblBackupStatus.Visible = False
            ' With no backup link the backup label is hidden and the primary label's width is
            ' doubled.
            lblPrimaryStatus.Width = lblPrimaryStatus.Width * 2
        End If

        'SockOutポーリング処理実行のインターバルを設定
        timSockOut.Interval = 10

        ' Output polling runs every 10 ms, like input polling.
        timSockOut.Enabled = True

        ' Reset
        ResetProc()
    End Sub

    Private Sub frmMainCis_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Position and maximised state are set after the form is shown, so the form ends up
        ' maximised at the top-left.
        Me.StartPosition = FormStartPosition.Manual
        Me.Location = New Point(0, 0)
        Me.WindowState = FormWindowState.Maximized
        gLogger.WriteAppLog("CIS screen is shown.", gclsInitRS.IdentificationCode)
    End Sub

    Private Sub btnQuit_Click(sender As Object, e As EventArgs) Handles btnQuit.Click
        gLogger.WriteOpeLog("Click Quit on CIS screan.", gclsInitRS.IdentificationCode)
        ' Close raises FormClosing, so the Quit button gets the same confirmation dialog.
        Me.Close()
    End Sub

#End Region

    Private Sub timTimer_Tick(sender As Object, e As EventArgs) Handles timTimer.Tick

        '点滅カウンタ
        pintFlush = pintFlush + 1

        '止めるのかどうなのか
        If pintFlush > 30 Then
            ' Each earlier tick swaps the message colours; when the counter passes 30 the timer
            ' stops. If the counter starts at 0, ticks 1 to 30 make 30 swaps, an even number, so
            ' the colours end as they began.
            timTimer.Interval = 100
            timTimer.Enabled = False

        Else

            '文字色と文字背景色を指定する
            Dim tmp1 As Color = lblMessage.ForeColor
            Dim tmp2 As Color = lblMessage.BackColor
            lblMessage.ForeColor = tmp2
            lblMessage.BackColor = tmp1

            '再表示する
            lblMessage.Refresh()

        End If

    End Sub

    '生存確認用タイマー
    Private Sub timCheckAlive_Tick(sender As Object, e As EventArgs) Handles timCheckAlive.Tick
        'カウント
        pintAliveCount += 1
        ' An alive message resets the count; at 1000 ms per tick, 11 ticks with no reset trigger
        ' this branch. The count is zeroed so a later restart of the timer begins fresh.
        If pintAliveCount > 10 Then
            gLogger.WriteWarnLog("No alive for 10s from PRS.", gclsInitRS.IdentificationCode)
            'PRSへの接続を無事可否とする
            'カウンタリセット
            pintAliveCount = 0
            '一旦閉じる
            Me.ComnetSocket.Close()
            'タイマーを設定
            timTcpConnect.Enabled = True
            'タイマー停止
            timCheckAlive.Enabled = False

        End If

    End Sub

    '生存確認用タイマー
    Private Sub timCheckAlive2_Tick(sender As Object, e As EventArgs) Handles timCheckAlive2.Tick
        'カウント
        pintAliveCount2 += 1
        ' Same timeout as the primary check, but it acts on the backup socket and its reconnect
        ' timer.
        If pintAliveCount2 > 10 Then
            gLogger.WriteWarnLog("No alive for 10s from BRS.", gclsInitRS.IdentificationCode)
            'カウンタリセット
            pintAliveCount2 = 0
            '一旦閉じる
            Me.ComnetSocket2.Close()
            'タイマーを設定
            timTcpConnect2.Enabled = True
            'タイマー停止
            timCheckAlive2.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' The port string goes through CLng then CInt, so a non-numeric port raises an
    ''' InvalidCastException on every tick.
    ''' </summary>
    Private Sub timTcpConnect_Tick(sender As Object, e As EventArgs) Handles timTcpConnect.Tick

        'ソケット接続（ＣＩＳ側）
        Connect(gstrIP, CInt(CLng(gstrPort)))

    End Sub

    ''' <summary>
    ''' The backup link uses gstrIP2 but the same port, gstrPort, as the primary link.
    ''' </summary>
    Private Sub timTcpConnect2_Tick(sender As Object, e As EventArgs) Handles timTcpConnect2.Tick

        'ソケット接続（ＣＩＳ側）
        Connect2(gstrIP2, CInt(CLng(gstrPort)))

    End Sub

    Private Sub btnUpDown_Click(sender As Object, e As EventArgs) Handles btnDown.Click, btnUp.Click
        gLogger.WriteOpeLog("Click UpDown on CIS screan.", gclsInitRS.IdentificationCode)
        ' Up and Down share this handler and differ only by the button's Tag, which is passed
        ' through late binding to DispResultsSub.
        DispResultsSub(sender.tag)
    End Sub

    ''' <summary>
    ''' Handles one message from the backup link; the first colon-separated field picks the action,
    ''' and unknown commands are ignored.
    ''' </summary>
    Private Sub AnalizeData2(ByVal strData As String)

        Dim strPrevFunction As String
        Dim strCmd() As String

        strPrevFunction = ""

        '"\r\n"、":" でデータを分離する。
        strCmd = Split(Replace(Replace(strData, vbCr, ""), vbLf, ""), ":")

        'ＣＩＳＩＤの設定
        If strCmd(0).ToLower = "who are you?" Then
            pstrCisID = "CIS" & (CInt(gstrSelectedNo) - 40).ToString("00")
            SockOutBufferWrite2("I am " & pstrCisID)
            gstrPrevFunction = strPrevFunction      'このサブルーチンの呼び出し元を残す。

            Exit Sub

        End If

        '機能振り分け
        Select Case strCmd(0).ToLower
            Case "alive"
                ' The value after the colon is converted to an integer and stored, so "alive:0"
                ' restarts the backup timeout count.
                pintAliveCount2 = strCmd(1)      'カウンタリセット
            Case "time"
                ' Dots become colons and spaces are trimmed, so "12.34.56" shows as "12:34:56".
                lblTime.Text = Trim(Replace(strCmd(1), ".", ":"))
            ' changesubtomain sets pbolChangeBackupToMain, greys the primary label and whitens the
            ' backup label; cancelsubtomain clears the flag and swaps the colours back.
            Case "changesubtomain"
                pbolChangeBackupToMain = True
                lblPrimaryStatus.ForeColor = Color.Gray
                lblBackupStatus.ForeColor = Color.White 'フェイルオーバ反映済みならBackUpSystemは反対
            Case "cancelsubtomain"
                pbolChangeBackupToMain = False
                lblPrimaryStatus.ForeColor = Color.White
                lblBackupStatus.ForeColor = Color.Gray  'フェイルオーバ反映このBackUpSystemが現在解除ならPrimarySystemは反対
        End Select

    End Sub

End Class
