' Shows the primary and secondary network status from any thread, and shuts the main form down.
' DispNetworkStatus moves to the UI thread, then colors one of two labels. FormClosing stops the
' timers and video, and sends an unrequested close through btnQuit_Click. FormClosed closes the
' socket if connected and shows frmStart again.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "宣言エリア"

#Region "メインフォーム変数"

    ''/*モードにより変わる背景色制御*/

#End Region


#End Region
    '''---------------------------------------------------------------------------
    Public Sub DispNetworkStatus(ByVal strWhich As String, ByVal strStatus As String, ByVal col As Color)


        ' 呼び出し元が別スレッドかチェック
        If Me.InvokeRequired = True Then
            ' 別スレッドならば自身を呼び出す
            Dim myDelegate As New DispNetworkStatusInvoker(AddressOf DispNetworkStatus)
            ' Invoke blocks until the UI thread reruns this method with the same arguments,
            ' because WinForms labels must only be changed on their own thread.
            Invoke(myDelegate, New Object() {strWhich, strStatus, col})
        Else
            ' 通常の処理
            If strWhich = "Primary" Then
                lblNetworkStatus.BackColor = col
                lblNetworkStatus.Text = strStatus

                ' The text colors mirror each other: when pbolChangeSubToMain is True the primary
                ' label is gray and the secondary white, otherwise the reverse.
                If pbolChangeSubToMain = True Then
                    lblNetworkStatus.ForeColor = Color.Gray
                Else
                    lblNetworkStatus.ForeColor = Color.White
                End If
            Else
                lblNetworkStatus2.BackColor = col
                lblNetworkStatus2.Text = strStatus

                If pbolChangeSubToMain = True Then
                    lblNetworkStatus2.ForeColor = Color.White
                Else
                    lblNetworkStatus2.ForeColor = Color.Gray
                End If
            End If
        End If
    End Sub

    ''' <summary>フォーム閉じた後の処理</summary>
    Private Sub frmMain_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Any error while closing the socket is swallowed, so frmStart is still shown.
        Try
            If pbolConnect = True Then
                ComnetSocket.Close()
            End If

        Catch ex As Exception

        End Try

        frmStart.Show()


    End Sub

    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Try
            ''動画のストップ
            ''====================== タイマー　関連 =========================
            timCheckAlive.Enabled = False
            timCheckAlive2.Enabled = False
            timSockIn.Enabled = False
            timSockOut.Enabled = False
            timTcpConnect.Enabled = False
            timTcpConnect2.Enabled = False
            timTimer.Enabled = False
            timMem.Enabled = False
            ''====================== タイマー　関連 =========================

            Call frmVideo.VideoGrabber.StopPlayer()
            Call VideoGrabber.StopRecording()

        Catch ex As Exception
            Call modLog.WriteAppLog("【エラー】メインフォーム終了時にエラー。[" & ex.Message & "]")
        End Try
        ' When pbolQuit is False, the close is cancelled and btnQuit_Click decides how to quit;
        ' the timers were already stopped in either case.
        If pbolQuit = False Then
            Call btnQuit_Click(sender, e)
            e.Cancel = True

        End If


    End Sub

End Class
