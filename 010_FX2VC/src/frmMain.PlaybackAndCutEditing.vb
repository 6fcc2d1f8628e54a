' Drives a video player through normal, slow, super-slow, paused and timer-driven reverse
' playback, and edits a list of cut elements drawn over a timeline picture. Element i is held as
' two time strings: pstrCutTime(2i-1) is its in point and pstrCutTime(2i) its out point. The same
' pair is mirrored in lblTrims(i) as two lines, and every edit must keep the two in step. Trim,
' insert, delete and split handlers change both, then call TimeLineDraw to repaint, SendCutTime to
' push the times through the socket buffer and WriteCutTime to store them in the registry.
' Clicking or dragging on the timeline maps the cursor's x position proportionally onto the
' player's duration, and a click also decides which edit buttons are enabled.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '共通定数


    Private Sub TimeLineDraw()
        ' Repaints the timeline from pstrCutTime and places each element's number label and the
        ' two trim handles on it.
        Dim i, x1, x2 As Integer
        Dim imgTl As Bitmap
        Dim g As Graphics

        TimeLineClear()

        ' Both trim handles are hidden up front and shown again only when the selected element is
        ' drawn wide enough to carry them.
        lblTrimIn.Visible = False
        lblTrimOut.Visible = False

        ' A fresh bitmap the size of the timeline is drawn on and is assigned to picTime only
        ' after every slot has been handled.
        imgTl = New Bitmap(picTime.Width, picTime.Height)
        g = Graphics.FromImage(imgTl)
        ' Only slots with both an in and an out string are drawn; a slot missing either just has
        ' its number label hidden.
        For i = 1 To MAX_ELEMENT
            If pstrCutTime(i * 2 - 1) <> "" And pstrCutTime(i * 2) <> "" Then
                ' The pixel x is the scale times the converted time times 100; for example,
                ' pdblTimeLineScale 0.5 and a converted time of 10 put the edge at x = 500.
                x1 = CInt(pdblTimeLineScale * ConvTimeStr2Double(pstrCutTime(i * 2 - 1)) * 100)
                x2 = CInt(pdblTimeLineScale * ConvTimeStr2Double(pstrCutTime(i * 2)) * 100)
                lblElmNo(i).Visible = True
                ' The selected element is painted cyan in the top half of the strip and every
                ' other element red in the bottom half.
                If i = pintSelectedElementPos Then
                    'Æ¯Äê¤²¤Î¥·¡¼¥óÎÎ°èÉ½¼¨
                    g.FillRectangle(Brushes.Cyan, x1, 0, x2 - x1, picTime.Height \ 2)
                    ' Labels appear only on bars wider than 50 pixels, and the number label is
                    ' centred: x1 = 100, x2 = 300 and a 20-pixel label give Left = 100 + 100 - 10
                    ' = 190.
                    If x2 - x1 > 50 Then
                        lblElmNo(i).Top = 0
                        lblElmNo(i).Left = x1 + (x2 - x1) / 2 - lblElmNo(i).Width / 2
                        lblElmNo(i).BackColor = Color.Blue
                        lblTrimIn.Left = x1
                        lblTrimOut.Left = x2 - 16
                        lblTrimIn.Visible = True
                        lblTrimOut.Visible = True
                    Else
                        lblElmNo(i).Visible = False
                        lblTrimIn.Visible = False
                        lblTrimOut.Visible = False
                    End If
                Else
                    '¤½¤ÎÂ¾¤Î¥·¡¼¥óÎÎ°èÉ½¼¨
                    g.FillRectangle(Brushes.Red, x1, picTime.Height \ 2 + 1, x2 - x1, picTime.Height \ 2)
                    If x2 - x1 > 50 Then
                        lblElmNo(i).Top = picTime.Height / 2 + 1
                        lblElmNo(i).Left = x1 + (x2 - x1) / 2 - lblElmNo(i).Width / 2
                        lblElmNo(i).BackColor = Color.Brown
                    Else
                        lblElmNo(i).Visible = False
                    End If
                End If
            Else
                lblElmNo(i).Visible = False
            End If
            ' Messages are pumped after each slot, so other event handlers can run in the middle
            ' of the redraw.
            Application.DoEvents()
        Next i
        g.Dispose()
        picTime.Image = imgTl

    End Sub

    ''' <summary>
    ''' Replaces the timeline image with a new bitmap filled dim gray, which wipes every drawn
    ''' element.
    ''' </summary>
    Private Sub TimeLineClear()
        Dim imgTl As Bitmap
        Dim g As Graphics

        imgTl = New Bitmap(picTime.Width, picTime.Height)
        g = Graphics.FromImage(imgTl)
        g.FillRectangle(Brushes.DimGray, 0, 0, picTime.Width, picTime.Height)
        g.Dispose()
        picTime.Image = imgTl

    End Sub

    ''' <summary>
    ''' With Shift held, each wheel notch moves pdblZoom by 0.2, only while it is below 5 going up
    ''' or above 1 going down. Separately, while paused, the notch nudges the player position.
    ''' </summary>
    Private Sub frmMain_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        Dim curPos As Point
        curPos = PointToClient(Cursor.Position)

        If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
            pbolZoom = True
        Else
            pbolZoom = False

        End If
        If pbolZoom = True Then
            If e.Delta > 0 Then
                If pdblZoom < 5 Then
                    pdblZoom += 0.2
                End If
            Else
                If pdblZoom > 1 Then
                    pdblZoom -= 0.2
                End If
            End If
        End If
        Dim intW, intH As Double
        Dim imgW, imgH As Double
        Dim imgX, imgY As Integer

        intW = 1366 * pdblZoom
        intH = 768 * pdblZoom
        imgX = ((1366 * pdblZoom) * (pdblXrat) - pintXpos) * -1
        imgY = ((768 * pdblZoom) * (pdblYrat) - pintYpos) * -1

        ' VC_PAUSE is the paused state set by btnResume and by clicking the timeline.
        If pintStatus = VC_PAUSE Then
            ' Each notch moves the position 100000 player time units forward or back, with no
            ' clamping at either end of the video.
            Debug.WriteLine(e.Delta)
            If e.Delta > 0 Then
                VideoPlayer.SetPlayerTimePosition(VideoPlayer.GetPlayerTimePosition + 100000)
            Else
                VideoPlayer.SetPlayerTimePosition(VideoPlayer.GetPlayerTimePosition - 100000)

            End If
        End If

    End Sub

    Private Sub PlayInitialProc()

    End Sub

    ''' <summary>
    ''' Returns the player to normal speed, stops and closes it, and sets the standby-recording
    ''' status. A player error is shown in a message box, but the status is still reset.
    ''' </summary>
    Private Sub PlayTerminateProc()
        timReverse.Enabled = False        '¾å°¸
        Try
            VideoPlayer.PlayerSpeedRatio = 1
            VideoPlayer.StopPlayer()
            VideoPlayer.ClosePlayer()
        Catch ex As Exception
            MessageBox.Show("Error Player Stop & Close" & vbLf _
                            + ex.Message)
        End Try
        pintStatus = VC_STANDBY_RECORDING
        DispStatus()
    End Sub

    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        'ÄÌ¾ï¥×¥ì¥¤¤Î»ÅÊý¡£¤³¤ÎÆÃ·Á¤Ï·åÅÀ¤Ë¡£

        timReverse.Enabled = False        '¾å°¸
        ' Stopping timReverse first keeps timReverse_Tick from stepping frames backwards under
        ' forward playback. The speed ratio is set and the player paused before it is run, the
        ' same sequence the slow handlers use.
        VideoPlayer.PlayerSpeedRatio = 1
        VideoPlayer.PausePlayer()
        VideoPlayer.RunPlayer()
        pintStatus = VC_PLAYING
        DispStatus()
    End Sub

    ''' <summary>
    ''' Pausing sets VC_PAUSE, the state that both trim procedures and the wheel nudge require.
    ''' </summary>
    Private Sub btnResume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResume.Click
        timReverse.Enabled = False        '¾å°¸
        VideoPlayer.PausePlayer()
        pintStatus = VC_PAUSE
        DispStatus()
    End Sub

    Private Sub btnPlaySlow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlaySlow.Click
        ' Settings are reloaded first so gstrSlowPlayRate holds the current value; Val yields 0
        ' for text that does not start with a number.
        GetSettingsForPlayRate()
        timReverse.Enabled = False        '¾å°¸
        VideoPlayer.PlayerSpeedRatio = Val(gstrSlowPlayRate)   '¥¹¥í¡¼¤Ë
        VideoPlayer.PausePlayer()
        VideoPlayer.RunPlayer()
        pintStatus = VC_SLOW
        DispStatus()
    End Sub

    Private Sub btnPlaySuperSlow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlaySuperSlow.Click
        timReverse.Enabled = False        '¾å°¸
        ' Unlike the slow handler, this does not call GetSettingsForPlayRate, so it uses whatever
        ' gstrSuperSlowPlayRate held after the last load.
        VideoPlayer.PlayerSpeedRatio = Val(gstrSuperSlowPlayRate)
        VideoPlayer.PausePlayer()
        VideoPlayer.RunPlayer()
        pintStatus = VC_SSLOW
        DispStatus()
    End Sub

    ''' <summary>
    ''' Handles a click on the timeline, its divider or the position line. It seeks the player to
    ''' the matching point, pauses there and enables the edit buttons according to whether that
    ''' point lies inside an element.
    ''' </summary>
    Private Sub picTime_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCurrentLine.MouseDown, picDevide.MouseDown, picTime.MouseDown
        Dim intX, intY As Integer
        Dim lngPos, lngTime As Double
        Dim p As System.Drawing.Point

        timReverse.Enabled = False        '¾å°¸
        ' The cursor is converted against picTime whichever of the three controls raised the
        ' event, so x is always measured from the timeline's left edge.
        p = picTime.PointToClient(Cursor.Position)
        intX = p.X
        intY = p.Y
        picCurrentLine.Left = intX

        ' The position is x as a fraction of the width times the duration, rounded by CLng; x =
        ' 200 on an 800-pixel strip lands a quarter of the way in.
        lngPos = CLng(intX / picTime.Width * VideoPlayer.PlayerDuration)
        VideoPlayer.OpenPlayerAtTimePositions(lngPos, VideoPlayer.PlayerDuration, False, False)
        VideoPlayer.PausePlayer()
        Call DispPlayTime(lngPos / 1000000)
        pbolRepeat = False
        pintStatus = VC_PAUSE
        DispStatus()

        ' Inside an element only Split and Delete are offered, outside only Insert.
        ' pintPointedElementPos is the slot those buttons later act on.
        pintPointedElementPos = GetElementNoByTime(lngPos)
        If pintPointedElementPos > 0 Then
            btnInsert.Enabled = False
            btnSplit.Enabled = True
            btnDelete.Enabled = True
        Else
            btnInsert.Enabled = True
            btnSplit.Enabled = False
            btnDelete.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Only a left-button drag scrubs; right-button drags and moves with no button pressed do
    ''' nothing.
    ''' </summary>
    Private Sub picTime_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCurrentLine.MouseMove, picDevide.MouseMove, picTime.MouseMove
        Dim intX, intY As Integer
        Dim p As System.Drawing.Point

        Select Case e.Button
            Case Windows.Forms.MouseButtons.Right
            Case Windows.Forms.MouseButtons.Left
                timReverse.Enabled = False        '¾å°¸
                p = picTime.PointToClient(Cursor.Position)
                intX = p.X
                intY = p.Y
                ' Left-drag scrubs the video. A cursor outside the timeline is held at its edge.
                If intX < 0 Then
                    intX = 0
                End If
                If intX > picTime.Width Then
                    intX = picTime.Width
                End If
                picCurrentLine.Left = intX
                ' Unlike a click, a drag seeks with SetPlayerTimePosition and changes neither the
                ' status nor the edit buttons.
                VideoPlayer.SetPlayerTimePosition((intX / picTime.Width) * VideoPlayer.GetPlayerDuration)
        End Select

    End Sub

    Private Sub picTime_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTime.MouseUp

    End Sub

    ''' <summary>
    ''' Each tick steps the paused player back by a configured number of frames:
    ''' gstrPlayReverseFrame in VC_REVERSE, gstrPlaySlowReverseFrame in any other status.
    ''' </summary>
    Private Sub timReverse_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timReverse.Tick
        Try
            ' The timer is off while a step runs and is switched back on only after the step
            ' succeeds, so DoEvents cannot start a second tick. Reaching position 0, or any
            ' exception, leaves it off.
            timReverse.Enabled = False
            If VideoPlayer.GetPlayerTimePosition > 0 Then
                If pintStatus = VC_REVERSE Then
                    VideoPlayer.PlayerFrameStep(-1 * Val(gstrPlayReverseFrame))
                Else
                    VideoPlayer.PlayerFrameStep(-1 * Val(gstrPlaySlowReverseFrame))
                End If
                Application.DoEvents()
            Else
                timReverse.Enabled = False
                Exit Sub
            End If
            timReverse.Enabled = True

        Catch ex As Exception
        End Try
    End Sub





    ''' <summary>
    ''' Both rewind handlers reload settings, use gstrPlayReverseInterval as the tick period and
    ''' pause the player before starting the timer. Only the status they set differs, and
    ''' timReverse_Tick uses it to pick the frame count.
    ''' </summary>
    Private Sub btnRewind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRewind.Click
        GetSettingsForPlayRate()
        pintStatus = VC_REVERSE
        DispStatus()
        timReverse.Interval = CInt(Val(gstrPlayReverseInterval))
        VideoPlayer.PausePlayer()
        timReverse.Enabled = True        '¾å°¸

    End Sub

    Private Sub btnRewindSlow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRewindSlow.Click
        GetSettingsForPlayRate()
        pintStatus = VC_SLOWREV
        DispStatus()
        timReverse.Interval = CInt(Val(gstrPlayReverseInterval))
        VideoPlayer.PausePlayer()
        timReverse.Enabled = True        '¾å°¸

    End Sub


    Private Sub btnTrimIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrimIn.Click
        Call TrimInProc()
    End Sub

    ''' <summary>
    ''' Moves the selected element's in point to the player position, but only while paused.
    ''' </summary>
    Private Sub TrimInProc()
        Dim tmpCutTime() As String
        Dim strCurTime As String
        If pintStatus = VC_PAUSE Then
            strCurTime = ConvTimeLong2Str(VideoPlayer.PlayerTimePosition / 10000, 1)
            ' Times are compared as fixed-width "mm:ss.t" strings, the layout CalcTimeShift
            ' parses, which sort the same as the times they show. An in point at or after the out
            ' point is refused.
            If strCurTime < pstrCutTime(pintSelectedElementPos * 2) Then
                '»ÏÅÀÃÍ¤¬½ªÅÀÃÍ¤è¤êÁ°¤¸¤ã¤Ê¤¤¤È¤­¤ÏTrimIn¤Ï¹Ô¤ï¤Ê¤¤¡£
                tmpCutTime = Split(lblTrims(pintSelectedElementPos).Text, vbNewLine)
                ' Only a label holding exactly two lines is rewritten. The label's out line is
                ' kept, the in point is replaced in both label and array, and only this slot is
                ' saved.
                Select Case tmpCutTime.Length
                    Case 2
                        '¿Ê¹Ô¤µ¤»¤Æ¤¤¤ë¡£
                        lblTrims(pintSelectedElementPos).Text = strCurTime & vbNewLine & tmpCutTime(1)
                        pstrCutTime(pintSelectedElementPos * 2 - 1) = strCurTime
                        TimeLineDraw()
                        SendCutTime()
                        WriteCutTime(pintSelectedElementPos)
                End Select
            End If
        End If
    End Sub

    Private Sub btnTrimOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrimOut.Click
        Call TrimOutProc()
    End Sub

    ''' <summary>
    ''' Mirrors TrimInProc for the out point. It needs pause and a selected element, and the new out
    ''' must sort after the current in point.
    ''' </summary>
    Private Sub TrimOutProc()
        Dim tmpCutTime() As String
        Dim strCurTime As String
        If pintStatus = VC_PAUSE Then
            If pintSelectedElementPos = 0 Then
                Exit Sub
            End If
            strCurTime = ConvTimeLong2Str(VideoPlayer.PlayerTimePosition / 10000, 1)
            If strCurTime > pstrCutTime(pintSelectedElementPos * 2 - 1) Then
                '³«»ÏÅÀÃÍ¤è¤ê½ªÎ»ÅÀÃÍ¡ÊÎáÂáÄù¡ËÂç¤­¤¤¤È¤­¤Î¤ßTrimOut¤¬¹Ô¤ï¤ì¤ë¡£
                tmpCutTime = Split(lblTrims(pintSelectedElementPos).Text, vbNewLine)
                ' The label's first line is kept as the in point; the array and label then get the
                ' new out time, and only this slot is saved.
                Select Case tmpCutTime.Length
                    Case 2
                        '¿Ê¹Ô¤µ¤»¤Æ¤¤¤ë¡£
                        lblTrims(pintSelectedElementPos).Text = tmpCutTime(0) & vbNewLine & strCurTime
                        pstrCutTime(pintSelectedElementPos * 2) = strCurTime
                        TimeLineDraw()
                        SendCutTime()
                        WriteCutTime(pintSelectedElementPos)
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides the button and records plngCurrentPos as plngPerformGap. Outside client mode it
    ''' announces VCStartSkating, with "-S" appended when gstrVCName is not "VC".
    ''' </summary>
    Private Sub btnStartSkating_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartSkating.Click

        btnStartSkating.Visible = False
        plngPerformGap = plngCurrentPos

        If pbolClientMode = False Then
            If gstrVCName = "VC" Then
                Call SockOutBufferWrite("VCStartSkating")
            Else
                Call SockOutBufferWrite("VCStartSkating-S")
            End If
        Else
        End If

    End Sub

    ''' <summary>
    ''' Returns the first slot whose in and out strings enclose the position, or 0 when none does.
    ''' The position is divided by 10^7 and written as "mm:ss.t" so it compares as text with the
    ''' stored times: 754000000 gives 75.4 and "01:15.4". Both ends count, so a time equal to one
    ''' element's out and the next one's in matches the earlier slot.
    ''' </summary>
    Private Function GetElementNoByTime(ByVal lngCurrentPosition As Long) As Integer
        Dim intMin As Integer
        Dim dblScnd As Double
        Dim strTime As String
        Dim i As Integer
        Dim intResult As Integer = 0
        Dim dblSeconds As Double = lngCurrentPosition / 10000000

        intMin = dblSeconds \ 60
        dblScnd = dblSeconds - (intMin * 60)
        strTime = Format(intMin, "00") + ":" + Format(dblScnd, "00.0")

        For i = 1 To MAX_ELEMENT
            If pstrCutTime(i * 2 - 1) <> "" And pstrCutTime(i * 2) <> "" Then
                If pstrCutTime(i * 2 - 1) <= strTime And strTime <= pstrCutTime(i * 2) Then
                    intResult = i
                    Exit For
                End If
            End If
        Next i
        Return intResult

    End Function

    ''' <summary>
    ''' Inserts a one-second element at the player position. Outside client mode the whole-second
    ''' position is announced; in client mode plngCurrent chooses the slot instead.
    ''' </summary>
    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        Dim lngCurrent As Long
        Dim i As Integer
        i = 0
        '¥ê¥â¡¼¥È»þ¤ÎÍ×µá¤Ç¤¢¤ì¤Ð¡¢lngCurrent¤òÀèÆ¬¥ÝÁ®¤·¤Æ³ÊÇ¼
        lngCurrent = VideoPlayer.PlayerTimePosition / 10000000
        If pbolClientMode = False Then
            If gstrVCName = "VC" Then
                Call SendSockdata("FrVcInsert:" & lngCurrent)
            Else
                Call SendSockdata("FrVcInsert-S:" & lngCurrent)
            End If
        Else
            lngCurrent = plngCurrent
        End If
        InsertProc(lngCurrent)
        SendCutTime()

    End Sub

    ''' <summary>
    ''' lngCurrent only chooses the slot. j is the first empty slot, or the first element whose in
    ''' point does not sort before lngCurrent written as "mm:ss.0". For example, 75 gives "01:15.0",
    ''' and with in points "00:30.0" and "01:40.0" the new element goes in slot 2.
    ''' </summary>
    Private Sub InsertProc(ByVal lngCurrent As Long)
        Dim intMin As Integer
        Dim dblScnd As Double
        Dim strTime As String
        Dim i As Integer
        Dim strTempCutTime() As String

        Dim j As Integer

        'ÎÎ°è¤ÎÁÞÆþ°ÌÃÖBlock¤òÃµ¤·½Ð¤¹
        intMin = lngCurrent \ 60
        dblScnd = lngCurrent - (intMin * 60)
        strTime = Format(intMin, "00") + ":" + Format(dblScnd, "00.0")

        For i = 1 To MAX_ELEMENT
            If pstrCutTime(i * 2 - 1) <> "" And pstrCutTime(i * 2) <> "" Then
                '¥ê¥¹¥È¾å¤Î¡Ö»þ´Ö¡× < ¡ÖÁÞÆþ»þ´Ö¡×¤Ê¤éCONTINUE¡£
                If strTime > pstrCutTime(i * 2 - 1) Then
                Else
                    j = i
                    Exit For
                End If
            Else
                j = i
                Exit For
            End If
        Next i

        ' j stays 0 only when every slot is filled and every in point sorts before the new time,
        ' so nothing is inserted.
        If j = 0 Then
            '¥ê¥¹¥È¤ÎÃæ¤Ç¡¢ÁÞÆþ°ÌÃÖBlock¤Ê¤·¡£
            Exit Sub
        End If

        '--------------------ÁÞÆþ°ÌÃÖ¤è¤êÁ°¤Î¡¢IN,OUT³Æ£±¹Ô¤ºÄè²¼¤±¤¹¤ë¡£
        For i = MAX_ELEMENT - 1 To j Step -1
            ' Walking from the last slot down to j moves elements j to MAX_ELEMENT-1 one slot
            ' later, and the last slot's element is dropped. Walking upwards would instead copy
            ' slot j over all the rest.
            lblTrims(i + 1).Text = lblTrims(i).Text
            pstrCutTime(((i + 1) * 2) - 1) = pstrCutTime(i * 2 - 1)
            pstrCutTime((i + 1) * 2) = pstrCutTime(i * 2)
        Next i
        '¥Ç¡¼¥¿³ÊÇ¼ÎÎ°è¤Ë½ñ¤­¹þ¤ß
        pstrCutTime(((j * 2) - 1)) = ConvTimeLong2Str(VideoPlayer.PlayerTimePosition / 10000, 1)
        pstrCutTime(j * 2) = ConvTimeLong2Str(VideoPlayer.PlayerTimePosition / 10000 + 1000, 1)

        lblTrims(j).Text = pstrCutTime(((j * 2) - 1)) & vbNewLine & pstrCutTime(j * 2)

        '--------------------ÆâÉôÌá¤ò½ñ¤­ÈëÈ´¤Ç½ñ¤­¹þ¤ß
        TimeLineDraw()
        ' Every slot is saved because the shift changed all slots from j on.
        WriteCutTime(0)

    End Sub

    ''' <summary>
    ''' Removes the element chosen by the last timeline click: every later slot moves up one and the
    ''' last is blanked. Outside client mode the slot number is announced first.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        If pbolClientMode = False Then
            If gstrVCName = "VC" Then
                Call SendSockdata("FrVcDelete:" & pintPointedElementPos)
            Else
                Call SendSockdata("FrVcDelete-S:" & pintPointedElementPos)
            End If
        Else

        End If
        'Ctrl¤Î°ÌÃÖ¤òMAX²¼¤Þ¤ÇÅ¾µÍ
        Dim i As Integer
        ' Going upwards copies each slot from the next one before that one is overwritten.
        For i = pintPointedElementPos To MAX_ELEMENT - 1
            lblTrims(i).Text = lblTrims(i + 1).Text
            pstrCutTime(i * 2 - 1) = pstrCutTime(((i + 1) * 2) - 1)
            pstrCutTime(i * 2) = pstrCutTime((i + 1) * 2)
        Next i

        lblTrims(MAX_ELEMENT).Text = ""
        pstrCutTime(MAX_ELEMENT * 2 - 1) = ""
        pstrCutTime(MAX_ELEMENT * 2) = ""

        TimeLineDraw()
        SendCutTime()
        WriteCutTime(0)


    End Sub

    ''' <summary>
    ''' Splits the pointed element at the player's position: it keeps [in, now], the next slot
    ''' gets [now, out] and the later elements move down one slot, as InsertProc does.
    ''' </summary>
    Private Sub btnSplit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSplit.Click
        Dim i, j As Integer
        Dim strCurTime As String

        j = pintPointedElementPos
        ' The second piece goes into slot j+1, so j must be at least 1 and below MAX_ELEMENT.
        If j < 1 Or j >= MAX_ELEMENT Then
            Exit Sub
        End If
        strCurTime = ConvTimeLong2Str(VideoPlayer.PlayerTimePosition / 10000, 1)
        ' The split point must lie strictly inside the element so neither piece is empty. Element
        ' 3 as "00:10.0"-"00:20.0" split at "00:14.5" becomes "00:10.0"-"00:14.5", and slot 4
        ' becomes "00:14.5"-"00:20.0".
        If Not (pstrCutTime(j * 2 - 1) < strCurTime And strCurTime < pstrCutTime(j * 2)) Then
            Exit Sub
        End If
        If pbolClientMode = False Then
            If gstrVCName = "VC" Then
                Call SendSockdata("FrVcSplit:" & j)
            Else
                Call SendSockdata("FrVcSplit-S:" & j)
            End If
        End If

        ' Slots j+1 to MAX_ELEMENT-1 move one later, which loses the last slot and frees j+1 for
        ' the second piece.
        For i = MAX_ELEMENT - 1 To j + 1 Step -1
            lblTrims(i + 1).Text = lblTrims(i).Text
            pstrCutTime(((i + 1) * 2) - 1) = pstrCutTime(i * 2 - 1)
            pstrCutTime((i + 1) * 2) = pstrCutTime(i * 2)
        Next i
        ' The old out point is copied to slot j+1 before slot j's out point is overwritten with
        ' the split time.
        pstrCutTime((j + 1) * 2 - 1) = strCurTime
        pstrCutTime((j + 1) * 2) = pstrCutTime(j * 2)
        pstrCutTime(j * 2) = strCurTime
        lblTrims(j).Text = pstrCutTime(j * 2 - 1) & vbNewLine & pstrCutTime(j * 2)
        lblTrims(j + 1).Text = pstrCutTime((j + 1) * 2 - 1) & vbNewLine & pstrCutTime((j + 1) * 2)

        TimeLineDraw()
        SendCutTime()
        WriteCutTime(0)
    End Sub

    ''' <summary>
    ''' Saves btnElements(i).Text under the registry section "Elements" with keys "No01", "No02" and
    ''' so on. An intPos of 0 writes every slot, any other value only that slot.
    ''' </summary>
    Private Sub WriteElementTitle(ByVal intPos As Integer)
        Dim i, intStartPos, intEndPos As Integer
        Dim strKeyNum, strValue As String
        If intPos = 0 Then
            intStartPos = 1
            intEndPos = MAX_ELEMENT
        Else
            intStartPos = intPos
            intEndPos = intPos
        End If
        For i = intStartPos To intEndPos
            strKeyNum = "No" + Format(i, "00")
            Call WriteRegistry("Elements", strKeyNum, btnElements(i).Text)
        Next i

    End Sub


    ''' <summary>
    ''' Uses the same key scheme under "CutTime". Each label's two lines are joined with a comma, as
    ''' in "00:10.0,00:20.0", and an empty label is written as an empty value.
    ''' </summary>
    Private Sub WriteCutTime(ByVal intPos As Integer)
        Dim i, intStartPos, intEndPos As Integer
        Dim strKeyNum, strValue As String
        If intPos = 0 Then
            intStartPos = 1
            intEndPos = MAX_ELEMENT
        Else
            intStartPos = intPos
            intEndPos = intPos
        End If
        For i = intStartPos To intEndPos
            strKeyNum = "No" + Format(i, "00")
            strValue = Replace(lblTrims(i).Text, vbNewLine, ",")
            If strValue = Nothing Then
                strValue = ""
            End If
            Call WriteRegistry("CutTime", strKeyNum, strValue)
        Next i

    End Sub

    Private Sub pnlPlay_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub

    Private Sub picPlay_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub
    ''' <summary>
    ''' Sends three messages through SockOutBufferWrite, each listing every slot's in and out time
    ''' as ':'-separated fields. The VC message has no shift, the DO message uses the
    ''' gstrTimeShiftForDo offsets and the JS message uses the gstrTimeShiftForJs offsets.
    ''' </summary>
    Private Sub SendCutTime()
        Dim i, j As Integer
        Dim strResult, strCutTime As String
        Dim strSockdata As String

        strCutTime = ""
        '³ÆÍ´É®¤ËÂÐ¤·¤Æ¶­³¦¤â¼èÆÀ
        Try
            ' Any exception ends the method silently, so messages not yet written are not sent.
            If gstrVCName = "VC" Then
                strSockdata = "VCTimeForVC"
            Else
                strSockdata = "VCTimeForVC-S"
            End If
            For i = 1 To MAX_ELEMENT
                If pstrCutTime(i * 2 - 1) Is Nothing Then
                    pstrCutTime(i * 2 - 1) = ""
                End If
                ' A blank time still adds an empty field, so after the message name fields 2i-1
                ' and 2i are always element i's in and out. Colons inside a time become ';' so
                ' they are not read as separators.
                If pstrCutTime(i * 2 - 1).Trim <> "" Then
                    strCutTime = CalcTimeShift(pstrCutTime(i * 2 - 1).Trim, "0")
                    strSockdata = strSockdata & ":" & Replace(strCutTime, ":", ";")
                Else
                    strSockdata = strSockdata & ":" 'Ì¤¼èÆÀ
                End If
                If pstrCutTime(i * 2) Is Nothing Then
                    pstrCutTime(i * 2) = ""
                End If
                If pstrCutTime(i * 2).Trim <> "" Then
                    strCutTime = CalcTimeShift(pstrCutTime(i * 2).Trim, "0")
                    strSockdata = strSockdata & ":" & Replace(strCutTime, ":", ";")
                Else
                    strSockdata = strSockdata & ":"  'Ì¤¼èÆÀ
                End If

            Next i
            SockOutBufferWrite(strSockdata)
            If gstrVCName = "VC" Then
                strSockdata = "VCTimeForDO"
            Else
                strSockdata = "VCTimeForDO-S"
            End If
            ' This loop has no Nothing check; it relies on the first loop having turned every
            ' Nothing entry into "".
            For i = 1 To MAX_ELEMENT
                If pstrCutTime(i * 2 - 1).Trim <> "" Then
                    strCutTime = CalcTimeShift(pstrCutTime(i * 2 - 1).Trim, gstrTimeShiftForDoTrimIn)
                    strSockdata = strSockdata & ":" & Replace(strCutTime, ":", ";")
                Else
                    strSockdata = strSockdata & ":" 'Ì¤¼èÆÀ
                End If
                If pstrCutTime(i * 2).Trim <> "" Then
                    strCutTime = CalcTimeShift(pstrCutTime(i * 2).Trim, gstrTimeShiftForDoTrimOut)
                    strSockdata = strSockdata & ":" & Replace(strCutTime, ":", ";")
                Else
                    strSockdata = strSockdata & ":"  'Ì¤¼èÆÀ
                End If
            Next i
            SockOutBufferWrite(strSockdata)
            If gstrVCName = "VC" Then
                strSockdata = "VCTimeForJS"
            Else
                strSockdata = "VCTimeForJS-S"
            End If
            For i = 1 To MAX_ELEMENT
                If pstrCutTime(i * 2 - 1) Is Nothing Then
                    pstrCutTime(i * 2 - 1) = ""
                End If
                If pstrCutTime(i * 2 - 1).Trim <> "" Then
                    strCutTime = CalcTimeShift(pstrCutTime(i * 2 - 1).Trim, gstrTimeShiftForJsTrimIn)
                    strSockdata = strSockdata & ":" & Replace(strCutTime, ":", ";")
                Else
                    strSockdata = strSockdata & ":"  'Ì¤¼èÆÀ
                End If
                If pstrCutTime(i * 2) Is Nothing Then
                    pstrCutTime(i * 2) = ""
                End If
                If pstrCutTime(i * 2).Trim <> "" Then
                    strCutTime = CalcTimeShift(pstrCutTime(i * 2).Trim, gstrTimeShiftForJsTrimOut)
                    strSockdata = strSockdata & ":" & Replace(strCutTime, ":", ";")
                Else
                    strSockdata = strSockdata & ":" 'Ì¤¼èÆÀ
                End If
            Next i
            SockOutBufferWrite(strSockdata)

            Exit Sub
        Catch ex As Exception
            '¥Ç¡¼¥¿È½Äê¤Ç¥¨¥é´Ø·¸¤Êµ¡Ç½¤ò­¤É¤½¤ë
        End Try

    End Sub


    ''' <summary>
    ''' Adds a shift in seconds, given as text, to a "mm:ss.t" time and returns the sum formatted by
    ''' ConvTimeLong2Str. Any parse failure returns "".
    ''' </summary>
    Private Function CalcTimeShift(ByVal strTime As String, ByVal strShiftTime As String) As String
        Dim strResult As String
        Dim lngMinu100msCalc, lngScnd100msCalc, lng100ms As Long
        Dim lngCalc100ms, lngShiftMillis100ms As Long
        strResult = ""
        Try
            ' The time is read from fixed character positions as tenths of a second: minutes at
            ' 0-1, seconds at 3-4 and tenths at 6.
            lngMinu100msCalc = CLng(strTime.Substring(0, 2)) * 60 * 10
            lngScnd100msCalc = CLng(strTime.Substring(3, 2)) * 10
            lng100ms = CLng(strTime.Substring(6, 1))
            lngCalc100ms = lngMinu100msCalc + lngScnd100msCalc + lng100ms
            ' The shift is also turned into tenths, rounded by CLng: "-0.5" gives -5, so
            ' "01:15.4", which is 754 tenths, becomes 749.
            lngShiftMillis100ms = CLng(CSng(strShiftTime) * 10)
            lngCalc100ms = lngCalc100ms + lngShiftMillis100ms
            ' A negative sum is clamped to 0, so a shift cannot move a time before the start.
            If lngCalc100ms < 0 Then
                lngCalc100ms = 0
            End If
            ' Tenths times 100 gives the millisecond value passed here, so 749 becomes 74900.
            strResult = ConvTimeLong2Str(lngCalc100ms * 100, 1)      '¿®¤ê¤À¤·¤Ë¤·¤Ê¤¤Î¾µö¤ò´Þ¤á¤ë¡£
            Return strResult
        Catch ex As Exception
            Return strResult
        End Try
    End Function
    Public Function Connect(ByVal host As String, ByVal port As Integer) As Boolean
        If host = "none" Or host = "" Or host = "0.0.0.0" Then
            Return False
        End If
        Try
            With Me.ComnetSocket
                .RemotePort = port
                .RemoteIP = host
                ' ··³«»Ï··
                .Connect()
            End With
            Return True

        Catch ex As Exception
            timTcpConnect.Enabled = True
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Does the same as Connect for ComnetSocket2, enabling timTcpConnect2 when the connection
    ''' attempt throws.
    ''' </summary>
    Public Function Connect2(ByVal host As String, ByVal port As Integer) As Boolean
        If host = "none" Or host = "" Or host = "0.0.0.0" Then
            Return False
        End If
        Try
            With Me.ComnetSocket2
                .RemotePort = port
                .RemoteIP = host
                ' ··³«»Ï··
                .Connect()
            End With
            Return True

        Catch ex As Exception
            timTcpConnect2.Enabled = True
            Return False
        End Try

    End Function

End Class
