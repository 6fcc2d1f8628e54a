''' <summary>
''' The CIS screen's dispatch of RS lines (primary socket, and the backup socket once it has taken
''' over) onto the display routines in frmMainCis.SetupResultsAndElements.vb.
''' </summary>
Partial Public Class frmMainCis
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Strips CR and LF, splits on ":" and picks a case by the lower-cased first field; later
    ''' fields are read by position, so a line with fewer fields than its case reads throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Private Sub AnalizeData(ByVal strData As String)
        Dim strCmd() As String = Split(Replace(Replace(strData, vbCr, ""), vbLf, ""), ":")
        Dim intNo As Integer

        ' The handshake reply returns before the alive counter is reset, so "who are you?" does
        ' not clear the counter the way every other line does.
        If strCmd(0).ToLower = "who are you?" Then
            ' The ID is the selected number minus 40, padded to two digits: "45" gives "CIS05".
            pstrCisID = "CIS" & (CInt(gstrSelectedNo) - 40).ToString("00")
            SockOutBufferWrite("I am " & pstrCisID)
            InitialProc(False)
            Return
        End If
        ' Every line from RS counts as a sign of life.
        pintAliveCount = 0

        Select Case strCmd(0).ToLower
            Case "time"
                lblTime.Text = Trim(Replace(strCmd(1), ".", ":"))
            Case "timer", "totaltime"
                lblTimer.Text = Trim(Replace(strCmd(1), ".", ":"))
            Case "changesubtomain"
                pbolChangeBackupToMain = True
                lblPrimaryStatus.ForeColor = Color.Gray
                lblBackupStatus.ForeColor = Color.White
            Case "cancelsubtomain"
                pbolChangeBackupToMain = False
                lblPrimaryStatus.ForeColor = Color.White
                lblBackupStatus.ForeColor = Color.Gray
            Case "tojssetups"
                ' tojssetups:<id>:<to>:<language>:<category>:<letter>:<segment>:<judges>:...:<category code>:<segment code>
                If YesOrNoCommand(strCmd(2), pstrCisID) Then
                    InitializedId = strCmd(1)
                    gstrLang = Trim(strCmd(3))
                    gstrCategory = Trim(strCmd(4))
                    gstrCategoryChar = UCase(strCmd(5))
                    gstrSegment = Trim(strCmd(6))
                    pintMaxJudge = CInt(strCmd(7))
                    lblCategory.Text = gstrCategory
                    lblSegment.Text = gstrSegment
                    gclsInitRS.CategoryName = gstrCategory
                    gclsInitRS.CategoryChar = gstrCategoryChar
                    gclsInitRS.SegmentName = gstrSegment
                    ' The category and segment codes are read from the last two fields, so the
                    ' number of judge fields before them does not matter: a 12-field line takes
                    ' its codes from fields 10 and 11.
                    gclsInitRS.Category = Trim(strCmd(UBound(strCmd) - 1))
                    gclsInitRS.Segment = Trim(strCmd(UBound(strCmd)))
                    ' Labels 1 to pintMaxJudge+1 stay visible and the rest are hidden; with 9
                    ' judges, labels 1 to 10 show. Label 0 is not touched here.
                    For i As Integer = 1 To STATUS_MAX
                        lblStatus(i).Visible = (i <= pintMaxJudge + 1)
                    Next
                    SetAdditionalControlByCategory()
                    ' The reply echoes the id from field 1, so the sender can match it to its
                    ' request, and adds this screen's ID and the product version.
                    SockOutBufferWrite("JsCompletedInitialized:" & InitializedId & ":" & pstrCisID & ":" & Application.ProductVersion)
                End If
            Case "competitor"
                ' competitor:<order>:<code>:<name 1>:<club 1>:<name 2>:<club 2>
                lblOrder.Text = Trim(strCmd(1))
                lblName1.Text = Trim(strCmd(3))
                lblClub1.Text = Trim(strCmd(4))
                lblName2.Text = Trim(strCmd(5))
                lblClub2.Text = Trim(strCmd(6))
                ' The order is stored untrimmed, while the label shows the trimmed text. Field 2
                ' is not shown anywhere.
                gclsInitRS.Order = strCmd(1)
                ResetCompetitorPontAndRank()
            Case "results"
                SetResults(strCmd)
            Case "point1"
                ' point1:<TES>:<PCS>:<deductions>:<bonus>/<…>/<segment score>:<segment rank>:<total score>:<total rank>/<segment SB>:<total SB>:<segment PB>:<total PB>
                Dim strPart() As String = Split(Join(strCmd, ":"), "/")
                Dim strScore() As String = Split(strPart(2), ":")
                Dim strBest() As String = Split(strPart(3), ":")
                Dim strPoint() As String = Split(strPart(0), ":")
                lblTesPoint.Text = Trim(strPoint(1))
                lblPcsPoint.Text = Trim(strPoint(2))
                lblDedPoint.Text = Trim(strPoint(3))
                lblbonusPoint.Text = Trim(strPoint(4))
                lblSegmentPoint.Text = Trim(strScore(0))
                lblSegmentRank.Text = Trim(strScore(1))
                lblCombinedPoint.Text = Trim(strScore(2))
                lblCombinedRank.Text = Trim(strScore(3))
                lblSegmentSB.Text = Trim(strBest(0))
                lblCombinedSB.Text = Trim(strBest(1))
            Case "teamrank"
                setTeamRank(strCmd)
            Case "tojspc"
                If YesOrNoCommand(strCmd(1), pstrCisID) Then SetPc(strCmd)
            Case "elements", "elements-s", "revise"
                SetElement(strCmd)
                DispStatus(Me, ST_SET_ELEMENTS)
            Case "frrstoallprovideelements"
                SetRsElements(strCmd)
            Case "recoveryciselements"
                RecoveryCISElements(strCmd)
            Case "clearelement"
                ' Element numbers index lblElmExec and gintInfo directly. Only slots 1 to 15 have
                ' labels.
                intNo = CInt(strCmd(1))
                lblElmExec(intNo).Text = ""
                gintInfo(intNo) = 0
                SetInfo(intNo)
            Case "frrsinsertelement", "frdoinsertelement", "frdoinsertelement-s"
                InsertElements(strCmd)
                DispStatus(Me, ST_INSERT_ELEMENTS)
            Case "frrsdeleteelement", "frdodeleteelement", "frdodeleteelement-s"
                DeleteElements(CInt(strCmd(1)))
                DispStatus(Me, ST_DELETE_ELEMENTS)
            Case "review", "review-s"
                intNo = CInt(strCmd(1))
                SetInfoStatus(intNo, INFO_REVIEW, True)
                ' Red marks an element under review. Cancelling the review sets the cell back to
                ' Navy, its colour from load.
                lblElmNo(intNo).BackColor = Color.Red
            Case "reviewcancel", "reviewcancel-s"
                ' The result of gCancelReviewCancel passes through Val, so only leading digits
                ' count, and text with none gives element 0.
                intNo = CInt(Val(gCancelReviewCancel(strCmd(1))))
                SetInfoStatus(intNo, INFO_REVIEW, False)
                lblElmNo(intNo).BackColor = Color.Navy
                SetInfo(intNo)
            Case "wrongedge-e", "wringedgecancel"
                ' Only "wrongedge-e" sets the edge flag. "wringedgecancel", spelled as received,
                ' clears it.
                SetInfoStatus(CInt(strCmd(1)), INFO_EDGE, strCmd(0).ToLower = "wrongedge-e")
                SetInfo(CInt(strCmd(1)))
            Case "sysfall", "sysfall-s", "sysfallcancel", "sysfallcancel-s"
                ' Any command starting with "sysfallcancel" clears the fall flag. "sysfall" and
                ' "sysfall-s" set it.
                SetInfoStatus(CInt(strCmd(1)), INFO_SYS_FALL, Not strCmd(0).ToLower.StartsWith("sysfallcancel"))
                SetInfo(CInt(strCmd(1)))
            Case "elementsbv"
                ' The no-value flag is set when field 2 is 0 and cleared for any other number.
                SetInfoStatus(CInt(strCmd(1)), INFO_NOVALUE, CInt(strCmd(2)) = 0)
                SetInfo(CInt(strCmd(1)))
            Case "danceliftovertime"
                SetLiftTimeOver(strCmd)
            Case "2ndhalfstartnum"
                changeSecondHalfStartNum(CInt(strCmd(1)))
            Case "2ndhalfbonusstatus"
                changeSecondHalfBonus(strCmd)
            Case "dancefall", "dancefall-s"
                AddDanceFall(strCmd(1))
            Case "dancefallcancel", "dancefallcancel-s"
                DeleteDanceFall(strCmd(1))
            Case "authorized", "authorized-s"
                DispStatus(Me, ST_DECIDE_ELEMENTS)
            Case "authorizedcancel", "authorizedcancel-s"
                DispStatus(Me, ST_CANCEL_AUTHORIZED)
            Case "next", "next-s"
                DispStatus(Me, ST_START_CALC)
            Case "connected", "disconnected"
                ' The judge name in field 1 is matched against the status labels' text, and only
                ' the first match changes colour. A name that matches no label changes nothing.
                For i As Integer = 0 To STATUS_MAX
                    If lblStatus(i).Text = strCmd(1) Then
                        lblStatus(i).BackColor = If(strCmd(0).ToLower = "connected", Color.LightGreen, Color.White)
                        Exit For
                    End If
                Next
            Case "reset"
                ResetProc()
            Case "judgescreenquit"
                gLogger.WriteAppLog("Quit CIS screan for command", gclsInitRS.IdentificationCode)
                ' Setting pbolQuit before Close makes the closing handler skip its confirmation
                ' dialog.
                pbolQuit = True
                Me.Close()
            Case "jsreboot", "jsshutdown"
                gLogger.WriteAppLog("Reboot/Shutdown CIS Terminal for command (" & strCmd(0) & ")", gclsInitRS.IdentificationCode)
                ' AutoRestart is saved before Windows is asked to exit: "yes" for a reboot and
                ' "no" for a shutdown.
                IniFileWrite("Settings", "AutoRestart", If(strCmd(0).ToLower = "jsreboot", "yes", "no"))
                AdjustToken()
                ' EWX_FORCE is combined with the chosen action, so running processes are ended
                ' without being asked.
                ExitWindowsEx(If(strCmd(0).ToLower = "jsreboot", ExitWindows.EWX_REBOOT, ExitWindows.EWX_POWEROFF) Or ExitWindows.EWX_FORCE, 0)
        End Select
    End Sub

End Class
