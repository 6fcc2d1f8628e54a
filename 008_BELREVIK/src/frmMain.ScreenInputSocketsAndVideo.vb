Imports System.Runtime.InteropServices
Imports System.Threading

''' <summary>
''' The judge screen's code-behind: load and close, element rows, sockets and timers, the RS
''' commands that AnalizeData dispatches, GOE/PCS/SEND input, registry recovery and the video
''' wrappers. The form holds WPF-typed fields (ElementHost, the XAML text blocks), so it runs on
''' Windows only.
''' </summary>
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>EWX flags for ExitWindowsEx; bit values, combined with Or.</summary>
    Public Enum ExitWindows As Integer
        ''' <summary>
        ''' Each value is a distinct single bit, so flags combine with Or; for example, Reboot Or
        ''' Force gives 6, and each flag can be tested back out with And.
        ''' </summary>
        Reboot = 2
        Force = 4
        PowerOff = 8
    End Enum

    ''' <summary>TOKEN_PRIVILEGES with one LUID_AND_ATTRIBUTES entry (4 + 8 + 4 bytes).</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure TOKEN_PRIVILEGES
        ''' <summary>
        ''' With Pack:=1 there is no padding, so Luid starts at byte offset 4 right after the count
        ''' and Attributes at offset 12. AdjustToken fills exactly one entry, so the count is always
        ''' 1.
        ''' </summary>
        Public PrivilegeCount As Integer
        Public Luid As Long
        Public Attributes As Integer
    End Structure

    ''' <summary>
    ''' Enables SeShutdownPrivilege on this process's token (NT platforms only) before
    ''' ExitWindowsEx is called.
    ''' </summary>
    Public Shared Sub AdjustToken()
        ' Filled by OpenProcessToken and closed again at the end of the block, so no token handle
        ' outlives the call.
        Dim hToken As IntPtr
        Dim tp As TOKEN_PRIVILEGES

        ' On any other platform the method does nothing, and ExitWindowsEx then runs with whatever
        ' privileges the process already has.
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            ' &H20 and &H8 are the Win32 token access rights TOKEN_ADJUST_PRIVILEGES and
            ' TOKEN_QUERY; both are needed for the AdjustTokenPrivileges call below.
            OpenProcessToken(GetCurrentProcess(), &H20 Or &H8, hToken)
            tp.PrivilegeCount = 1
            ' &H2 is SE_PRIVILEGE_ENABLED, which switches the looked-up privilege on rather than
            ' removing or disabling it.
            tp.Attributes = &H2
            ' Passing Nothing as the system name looks the privilege up on the local machine and
            ' writes its LUID straight into the structure's Luid field.
            LookupPrivilegeValue(Nothing, "SeShutdownPrivilege", tp.Luid)
            ' No previous-state buffer is requested (length 0 and null pointers), so the prior
            ' privilege state is not kept for restoring.
            AdjustTokenPrivileges(hToken, False, tp, 0, IntPtr.Zero, IntPtr.Zero)
            CloseHandle(hToken)
        End If
    End Sub

End Class

Partial Public Class frmMain

    ''' <summary>Bits of gintInfo that RS commands set on an element row.</summary>
    Public Enum eStatusInfo
        ''' <summary>
        ''' The members reuse the INFO_ bit constants, so a value can be Or-ed into, or tested
        ''' against, a gintInfo entry without conversion.
        ''' </summary>
        Review1st = INFO_REVIEW
        WrongEdge = INFO_EDGE
        Fall = INFO_SYS_FALL
        NoBv = INFO_NOVALUE
    End Enum

    ''' <summary>What SetElement changed; SendStatusChanged means a sent sheet went back to SEND.</summary>
    Public Enum EReturnSetElement
        NoChange
        Changed
        SendStatusChanged
    End Enum

    ''' <summary>
    ''' Used by ResetProc to run VideoResetProcSub on the UI thread when the reset is requested from
    ''' another thread.
    ''' </summary>
    Public Delegate Sub ResetProcInvoker()
    ''' <summary>
    ''' Has DispNetworkStatus's own signature, so that method can re-invoke itself through Me.Invoke
    ''' with the same three arguments.
    ''' </summary>
    Private Delegate Sub DispNetworkStatusInvoker(ByVal strWhich As String, ByVal col As Color, ByVal strStatus As String)

    ''' <summary>
    ''' Row i sits at y = ROW_TOP + (i - 1) * ROW_HEIGHT; for example, row 3 is at 60 + 2 * 38 =
    ''' 136. Controls are ROW_HEIGHT - 2 = 36 high, leaving a 2-pixel gap between rows.
    ''' </summary>
    Private Const ROW_TOP As Integer = 60
    Private Const ROW_HEIGHT As Integer = 38

#Region "Screen"
    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gLogger.WriteAppLog("Main screen is loading.", gclsInitRS.IdentificationCode)
        ' Created only once and then shared, so the triple-click counting in lblTimeTitle_Click
        ' and lblJudge_Click survives a reload of this form.
        If gclsMultiClick Is Nothing Then gclsMultiClick = New clsMultiClick
        fontFactor = 1

        ' Index 1 is the referee's light and 2 to 13 the judges', as tojssetups counts them.
        lblStatus = {Nothing, lblStatus0, lblStatus1, lblStatus2, lblStatus3, lblStatus4, lblStatus5, lblStatus6,
                     lblStatus7, lblStatus8, lblStatus9, lblStatus10, lblStatus11, lblStatus12}
        ' Slot 0 is a placeholder so that indexes 1 to 5 match the PC slot numbers that SetPc,
        ' SendAllMarkProc and btnPc_MouseDown use directly.
        lblPcPoints = {Nothing, lblPcPoint1, lblPcPoint2, lblPcPoint3, lblPcPoint4, lblPcPoint5}
        pnlPcBase = {Nothing, pnlPcBase1, pnlPcBase2, pnlPcBase3, pnlPcBase4, pnlPcBase5}
        btnPcTitle = {Nothing, btnPc1, btnPc2, btnPc3, btnPc4, btnPc5}
        ' The designer colours are captured before any highlighting, so btnPc_MouseDown and
        ' ClearSheet can restore a slot after it was shown orange.
        pcolPcBaseColor = {Color.Empty, pnlPcBase1.BackColor, pnlPcBase2.BackColor, pnlPcBase3.BackColor, pnlPcBase4.BackColor, pnlPcBase5.BackColor}
        ' Zero-based, unlike the other arrays: AutoTesterGoe reaches a GOE of g through btnGOE(g +
        ' 5), so btnGOE0 stands for -5 and btnGOE10 for +5.
        btnGOE = {btnGOE0, btnGOE1, btnGOE2, btnGOE3, btnGOE4, btnGOE5, btnGOE6, btnGOE7, btnGOE8, btnGOE9, btnGOE10}

        ' Must run before ClearSheet and RecoverFromRegistry below, because both index the row
        ' arrays that CreateElementRows allocates.
        CreateElementRows()
        CreateAdditionalControls()

        ' The sub-pages (deductions, components) are drawn over the whole client area.
        pnlDispForm.Bounds = Me.ClientRectangle

        ' Created before the sheet is filled; its events are handled through the Handles clauses
        ' in the AutoTester region.
        pAutoTester = New AutoTester()

        If gstrWithVideo = "yes" Then
            InitializeVideoCtrl()
        Else
            pnlVideoMessage.Visible = True
        End If
        If gstrBackUpMode = "true" Then
            Me.BackColor = gclsColors.BackupFormBackColor
        Else
            Me.BackColor = gclsColors.PrimaryFormBackColor
        End If

        ' Sets lblJudge and gstrPrevFunction from the seat number before the sheet is cleared, so
        ' later code that reads the function name sees this seat.
        InitialProc()
        ' A judge who restarts mid-skater gets back the rows, GOEs and PCs kept in the registry;
        ' otherwise the sheet starts empty.
        ClearSheet()
        ' Recovery only happens when the registry still holds rows, GOEs or PCs; otherwise
        ' ResetProc also clears the registry titles and resets the video.
        If checkElmAndGoeAndPcs() Then
            RecoverFromRegistry()
        Else
            ResetProc()
        End If

        ' Input starts enabled; only the lock path (timLock_Tick or SendProc with
        ' pbolButtonLockFlag) turns it off again.
        gbolJugeInput = True
        EnabledButtonProc(gbolJugeInput)

        ' The 10 ms in/out timers drain the socket rings, so received lines are handled and queued
        ' lines are sent on the UI thread.
        timSockIn.Interval = 10
        timSockIn.Enabled = True
        timSockOut.Interval = 10
        timSockOut.Enabled = True
        ' Only the interval is set here; ComnetSocket_Connected enables the alive check once the
        ' primary link is up, and AliveTick counts its 1-second ticks.
        timAliveCheck.Interval = 1000
        timTcpConnect.Interval = 500
        timTcpConnect.Enabled = True
        If gstrIP2 <> "" And gstrIP2 <> "0.0.0.0" And gstrIP2 <> "none" Then
            lblBackupNetworkStatus.Visible = True
            timTcpConnect2.Interval = 500
            timTcpConnect2.Enabled = True
        Else
            lblBackupNetworkStatus.Visible = False
        End If
        ' timLock counts whole seconds, so CHECK_LOCK_TIME in timLock_Tick is a number of seconds;
        ' setJsButtonLock enables the timer.
        timLock.Interval = 1000
        timLockFlash.Enabled = True

        If gstrSyncNTP = "true" Then
            SetSyncNtp(Me)
        End If
    End Sub

    Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.Location = New Point(0, 0)
        Me.WindowState = FormWindowState.Maximized
        gLogger.WriteAppLog("Main screen is shown.", gclsInitRS.IdentificationCode)
    End Sub

    ''' <summary>
    ''' Closing from btnQuit or the window frame asks for confirmation; the lblTimeTitle maintenance
    ''' path sets pbolQuit first and skips this dialog.
    ''' </summary>
    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        gLogger.WriteAppLog("Main screen is closing.", gclsInitRS.IdentificationCode)
        If pbolQuit = False Then
            Dim objForm As New frmMessageBox()
            Dim intDialogResult As DialogResult = objForm.ShowDialog()
            objForm.Dispose()
            ' No keeps the form open, and the sockets and timers below are left running.
            If intDialogResult = DialogResult.No Then
                e.Cancel = True
                gLogger.WriteAppLog("Cancel to close Main screan.", gclsInitRS.IdentificationCode)
                Return
            End If
        End If
        ' Set before the sockets are closed, so the Closed and Error events they raise return
        ' early in LinkDown instead of restarting the connect timers, and Drain stops handling
        ' lines.
        pbolQuit = True
        timTcpConnect.Enabled = False
        timTcpConnect2.Enabled = False
        timAliveCheck.Enabled = False
        timAliveCheck2.Enabled = False
        ' The second-half timer runs on a pool thread and is not stopped by form disposal, so it
        ' is stopped explicitly.
        If timSecondHalf IsNot Nothing Then timSecondHalf.Stop()
        If pAutoTester IsNot Nothing Then pAutoTester.Dispose()
        ComnetSocket.Close()
        ComnetSocket2.Close()
    End Sub

    Private Sub frmMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        gLogger.WriteAppLog("Main screen is closed.", gclsInitRS.IdentificationCode)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Rows 1 to MAX_ELEMENT under the title labels: number, element name (a WPF text block in an
    ''' ElementHost), info mark, GOE and the additional mark.
    ''' </summary>
    Private Sub CreateElementRows()
        ' The row arrays get slots 0 to 20 whatever MAX_ELEMENT is; rows only use 1 to
        ' MAX_ELEMENT, and slot 0 stays empty.
        ReDim lblElmNo(20)
        ReDim lblElmInfo(20)
        ReDim lblElmGOE(20)
        ReDim lblAddInfo(20)
        ReDim elmHost(20)
        ReDim txtBlkElmName(20)
        ReDim pstrOrgElements(20)
        ' glistElmSummarize is indexed 0 to 20 here, so it must already have room for 21 entries.
        ' Giving each one an empty GOE means SendAllMarkProc, which reads 1 to 16, sends "" for
        ' rows that were never marked.
        For i As Integer = 0 To 20
            glistElmSummarize(i) = New clsElement With {.ID = i, .Element = "", .GOEValue = ""}
            pstrOrgElements(i) = ""
        Next
        For i As Integer = 1 To MAX_ELEMENT
            Dim y As Integer = ROW_TOP + (i - 1) * ROW_HEIGHT
            lblElmNo(i) = NewRowLabel(lblNumber, y, i.ToString, Color.Navy, Color.White)
            lblElmInfo(i) = NewRowLabel(lblinfoTitle, y, "", Color.Black, Color.White)
            lblElmGOE(i) = NewRowLabel(lblElementsGoeTitle, y, "", Color.White, Color.Black)
            ' Starts hidden with a placeholder "x"; ChangeAdditionalInfo retitles every row, and
            ' changeSecondHalfBonus, VisibleDanceFall and RecoverFromRegistry decide which rows
            ' show it.
            lblAddInfo(i) = NewRowLabel(lblAdditionalInfoTitle, y, "x", Color.White, Color.Black)
            lblAddInfo(i).Visible = False
            ' The row number in Tag is what ElementRow_Click reads to find the row that was
            ' clicked.
            lblElmNo(i).Tag = i
            lblElmGOE(i).Tag = i
            AddHandler lblElmNo(i).Click, AddressOf ElementRow_Click
            AddHandler lblElmGOE(i).Click, AddressOf ElementRow_Click

            elmHost(i) = New System.Windows.Forms.Integration.ElementHost
            elmHost(i).Location = New Point(lblElementsTitle.Left, y)
            elmHost(i).Size = New Size(lblElementsTitle.Width, ROW_HEIGHT - 2)
            txtBlkElmName(i) = New Global.BELREVIK.BELREVIK.TextBlockNarrowFontFixed3D
            ' The WPF control is created in code, so its XAML is loaded by calling
            ' InitializeComponent explicitly before CustomProperty is used.
            txtBlkElmName(i).InitializeComponent()
            txtBlkElmName(i).Tag = i
            txtBlkElmName(i).CustomProperty.Text = ""
            txtBlkElmName(i).CustomProperty.BackColor = Color.White
            txtBlkElmName(i).CustomProperty.FontColor = Color.Black
            ' The WPF mouse event is wired to the same WinForms-style handler through VB relaxed
            ' delegates; the text block's Tag gives the row number just as the labels' Tag does.
            AddHandler txtBlkElmName(i).PreviewMouseDown, AddressOf ElementRow_Click
            elmHost(i).Child = txtBlkElmName(i)
            Me.Controls.Add(elmHost(i))
            Me.Controls.AddRange({lblElmNo(i), lblElmInfo(i), lblElmGOE(i), lblAddInfo(i)})
        Next
    End Sub

    ''' <summary>
    ''' The new label takes its x position and width from its column's title label, so resizing a
    ''' title in the designer moves and resizes the whole column.
    ''' </summary>
    Private Function NewRowLabel(ByVal lblTitle As Label, ByVal y As Integer, ByVal strText As String, ByVal colBack As Color, ByVal colFore As Color) As Label
        Return New Label With {.BorderStyle = BorderStyle.Fixed3D, .Location = New Point(lblTitle.Left, y),
                               .Size = New Size(lblTitle.Width, ROW_HEIGHT - 2), .Font = New Font("Arial", 14, FontStyle.Bold),
                               .TextAlign = ContentAlignment.MiddleCenter, .Text = strText, .BackColor = colBack, .ForeColor = colFore}
    End Function

    ''' <summary>
    ''' The controls that only some categories show: lift time violation (dance, referee), program
    ''' time measurement (video) and the second-half banner.
    ''' </summary>
    Private Sub CreateAdditionalControls()
        ' Placed 44 pixels above the send panel with a height of 40, leaving a 4-pixel gap; it
        ' stays hidden until SetAdditionalControlByCategory shows it for dance referees.
        btnLiftTimeViolation = New Button With {.Text = "Lift Time", .Location = New Point(pnlSendBase.Left, pnlSendBase.Top - 44), .Size = New Size(btnSend.Width, 40),
                                                .BackColor = Color.DimGray, .ForeColor = Color.White, .Visible = False}
        btnMeasurementProgramTime = New Button With {.Text = "Measure", .Location = New Point(lblTimeTitle.Left, lblTimeTitle.Bottom + 4),
                                                     .Size = New Size(lblTimeTitle.Width, 30), .BackColor = Color.DimGray, .ForeColor = Color.White, .Visible = False}
        AddHandler btnLiftTimeViolation.Click, AddressOf btnLiftTimeViolation_Click
        AddHandler btnMeasurementProgramTime.Click, AddressOf btnMeasurementProgramTime_Click
        ' The banner panel takes the video panel's bounds and is brought to the front, so while it
        ' is visible it covers the video.
        pnlSecondHalf = New Panel With {.Bounds = pnlVideo.Bounds, .Visible = False}
        lblSecondHalf = New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
        pnlSecondHalf.Controls.Add(lblSecondHalf)
        Me.Controls.AddRange(New Control() {btnLiftTimeViolation, btnMeasurementProgramTime, pnlSecondHalf})
        pnlSecondHalf.BringToFront()

        ' The banner flashes every SecondHalfInterval ms for SecondHalfViewTime seconds; the
        ' timer runs on a pool thread, so each tick is marshalled onto the UI thread.
        timSecondHalf = New System.Timers.Timer(CInt(Val(gstrSecondHalfInterval)))
        ' gstrSecondHalfInterval must parse to a positive number, because System.Timers.Timer
        ' rejects an interval of zero or less. A tick that fires before the form's handle exists
        ' is dropped, since BeginInvoke needs the handle.
        AddHandler timSecondHalf.Elapsed, Sub() If Me.IsHandleCreated Then Me.BeginInvoke(New MethodInvoker(AddressOf SecondHalfTick))
    End Sub

    ''' <summary>
    ''' The first tick sets up and shows the banner; later ticks swap its colours to make it flash.
    ''' With a 500 ms interval and a view time of 5, ticks 1 to 10 show it (10 * 500 = 5000 is not
    ''' over 5000), and tick 11 stops the timer and hides it.
    ''' </summary>
    Private Sub SecondHalfTick()
        pintSecondHalfTimerCounter += 1
        If pintSecondHalfTimerCounter * timSecondHalf.Interval > Val(gstrSecondHalfViewTime) * 1000 Then
            timSecondHalf.Stop()
            pnlSecondHalf.Visible = False
            Return
        End If
        If pintSecondHalfTimerCounter = 1 Then
            lblSecondHalf.Text = gstrSecondHalfText & " " & pstrSecondHalfStartNum
            lblSecondHalf.Font = New Font("Arial", CSng(Val(gstrSecondHalfFontSize)), FontStyle.Bold)
            lblSecondHalf.ForeColor = gclsColors.SecondHalfForeColor
            lblSecondHalf.BackColor = gclsColors.SecondHalfBackColor
            pnlSecondHalf.Visible = True
        Else
            Dim col As Color = lblSecondHalf.ForeColor
            lblSecondHalf.ForeColor = lblSecondHalf.BackColor
            lblSecondHalf.BackColor = col
        End If
    End Sub

    Private Sub btnQuit_Click(sender As Object, e As EventArgs) Handles btnQuit.Click
        gLogger.WriteOpeLog("Click Quit on Main screan.", gclsInitRS.IdentificationCode)
        Me.Close()
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        gLogger.WriteOpeLog("Click HELP on Main screan.", gclsInitRS.IdentificationCode)
        HelpProc()
    End Sub

    Private Sub lblTimeTitle_Click(sender As Object, e As EventArgs) Handles lblTimeTitle.Click
        ' Three quick clicks open the confirmation box with the maintenance buttons shown.
        If gclsMultiClick.DoClick(EMultiClickCtrl.lblTime) Then
            gLogger.WriteOpeLog("Multi click Time on Main screan.", gclsInitRS.IdentificationCode)
            Dim objForm As New frmMessageBox()
            ' The three video buttons on the maintenance box appear only when video is configured;
            ' Reset is always offered.
            objForm.btnVideoInitial.Visible = (gstrWithVideo = "yes")
            objForm.btnVideoLoad.Visible = (gstrWithVideo = "yes")
            objForm.btnLastVideoLoad.Visible = (gstrWithVideo = "yes")
            objForm.btnReset.Visible = True
            ' Yes sets pbolQuit before Close, so frmMain_FormClosing does not ask a second time.
            If objForm.ShowDialog() = DialogResult.Yes Then
                pbolQuit = True
                Me.Close()
            End If
        End If
    End Sub

    Private Sub lblJudge_Click(sender As Object, e As EventArgs) Handles lblJudge.Click
        ' Three quick clicks show or hide the other terminals' connection lights.
        If gclsMultiClick.DoClick(EMultiClickCtrl.lblJudge) Then
            gLogger.WriteOpeLog("Multi click Judge on Main screan.", gclsInitRS.IdentificationCode)
            pnlStatusBase.Visible = Not pnlStatusBase.Visible
        End If
    End Sub
#End Region

#Region "Setup"
    ''' <summary>
    ''' Runs on each "who are you?": the function name for this seat, and the screen back to its
    ''' waiting state until tojssetups arrives.
    ''' </summary>
    Private Sub InitialProc()
        gLogger.WriteAppLog("Initialization Process.", gclsInitRS.IdentificationCode)
        ' Seat 0 is the referee, 1 to 12 are judges and 21 to 35 are referee plus judge (intNo -
        ' 20); for example, 23 gives "Event Referee + Judge No.3". Any other number leaves
        ' gstrPrevFunction as it was.
        Dim intNo As Integer = CInt(gstrSelectedNo)
        Select Case intNo
            Case 0
                gstrPrevFunction = "Event Referee"
            Case 1 To 12
                gstrPrevFunction = "Judge No." & intNo.ToString
            Case 21 To 35
                gstrPrevFunction = "Event Referee + Judge No." & (intNo - 20).ToString
        End Select
        ' SetAdditionalControlByCategory looks for "Event Referee" in this text, so the suffix and
        ' the referee-plus-judge wording must keep that phrase.
        If gstrBackUpMode = "true" Then gstrPrevFunction &= " (Backup)"
        lblJudge.Text = gstrPrevFunction
        pbolJudgeTimerPriority = False
        lblTime.Text = ""
        lblTimer.Text = ""
        lblInitialInfo.Text = gclsInitRS.GetInitialInfoText()
    End Sub

    Public Sub ViewInitialDone()
        lblInitialInfo.BackColor = Color.Transparent
        lblInitialInfo.ForeColor = Color.White
        lblInitialInfo.Text = gclsInitRS.GetInitialInfoText()
    End Sub

    Public Sub ViewIdentificationCodeNotMuched()
        lblInitialInfo.BackColor = Color.Red
        lblInitialInfo.ForeColor = Color.White
        lblInitialInfo.Text = gclsInitRS.Message
    End Sub

    ''' <summary>
    ''' A slot outside 1 to 5 in strPC(2) throws on the arrays below; a slot hidden here sends "" in
    ''' SendAllMarkProc and is skipped by the backup mirror and AutoTester.
    ''' </summary>
    Private Sub SetPc(ByVal strPC() As String)
        ' tojspc:<to>:<slot 1-5>:<1 shown / 0 hidden>:<code>:<title>
        Dim intSlot As Integer = CInt(strPC(2))
        pnlPcBase(intSlot).Visible = (CInt(strPC(3)) = 1)
        btnPcTitle(intSlot).Text = Trim(strPC(5))
        ' Re-run because a slot that was shown or hidden changes whether the sheet counts as fully
        ' marked.
        AllInputDone()
    End Sub

    Private Sub SetAdditionalControlByCategory()
        Select Case gstrCategoryChar
            ' M and L use the column for the second-half mark, and D uses it for falls; any other
            ' category hides the column title.
            Case "M", "L"
                lblAdditionalInfoTitle.Visible = True
                ChangeAdditionalInfo(AdditionalInfoEnum.SecondHalf)
            Case "D"
                lblAdditionalInfoTitle.Visible = True
                ChangeAdditionalInfo(AdditionalInfoEnum.Fall)
            Case Else
                lblAdditionalInfoTitle.Visible = False
        End Select
        ' The Lift Time button exists only for dance, and only when this seat's function includes
        ' the referee, which covers both "Event Referee" and "Event Referee + Judge No.n".
        btnLiftTimeViolation.Visible = (gstrCategoryChar = "D" And InStr(1, gstrPrevFunction, "Event Referee") > 0)
    End Sub

    ''' <summary>
    ''' Every row gets the new title and text at once, with fall marks white on black and
    ''' second-half marks black on white; which rows are visible is not changed here.
    ''' </summary>
    Private Sub ChangeAdditionalInfo(ByVal info As AdditionalInfoEnum)
        lblAdditionalInfoTitle.Text = info.GetDispalyTitle()
        For num As Integer = 1 To MAX_ELEMENT
            lblAddInfo(num).Text = info.GetDispalyName()
            If info = AdditionalInfoEnum.Fall Then
                lblAddInfo(num).BackColor = Color.Black
                lblAddInfo(num).ForeColor = Color.White
            Else
                lblAddInfo(num).BackColor = Color.White
                lblAddInfo(num).ForeColor = Color.Black
            End If
        Next
    End Sub
#End Region

#Region "Elements"
    ''' <summary>
    ''' elements/revise:&lt;no&gt;:&lt;element&gt;:... Shows the row, its info marks and stores it.
    ''' A change after SENT puts the sheet back to SEND so the judge confirms it again.
    ''' </summary>
    Private Function SetElement(ByVal strcmd() As String) As EReturnSetElement
        ' At least a command, a number and an element are needed; anything shorter is ignored as
        ' NoChange.
        If strcmd.Length < 3 Then Return EReturnSetElement.NoChange
        Dim intNum As Integer = CInt(strcmd(1))
        If intNum < 1 Or intNum > MAX_ELEMENT Then Return EReturnSetElement.NoChange
        Dim strElement As String = strcmd(2).Trim()
        ' A repeat is ignored only when the text is unchanged and the row's visibility already
        ' matches it. For example, "3:3A" arriving twice is NoChange, and "" for a row that is
        ' already hidden is NoChange.
        If pstrOrgElements(intNum) = strElement And elmHost(intNum).Visible = (strElement <> "") Then
            Return EReturnSetElement.NoChange
        End If

        SetElementRow(intNum, strElement)
        ' gintMaxElements only grows here; ClearSheet and ResetElementsGoePcsDeduction set it back
        ' to 0.
        If gintMaxElements < intNum Then gintMaxElements = intNum
        ' Rows before intNum are shown even if still empty; for example, if element 4 arrives
        ' first, rows 1 to 3 appear blank so the judge sees the gaps.
        For i As Integer = 1 To intNum - 1
            ShowRow(i, True)
        Next
        ' Writes the row to the registry, which is what RecoverFromRegistry reads back after a
        ' restart.
        WriteElementTitle(intNum)
        AllInputDone()

        ' After a sent sheet changes, ChangeSendStatus puts it back to SEND, and AllInputDone runs
        ' again because the send state is part of what it checks.
        If btnSend.Text = "SENT" Then
            ChangeSendStatus(btnSend)
            AllInputDone()
            Return EReturnSetElement.SendStatusChanged
        End If
        Return EReturnSetElement.Changed
    End Function

    Private Sub SetElementRow(ByVal intNum As Integer, ByVal strElement As String)
        ' The element text is stored in both the raw copy and the summary entry before the marks
        ' are derived from it, so SetElement's repeat check and CopyRow both see the new text.
        pstrOrgElements(intNum) = strElement
        glistElmSummarize(intNum).Element = strElement
        txtBlkElmName(intNum).CustomProperty.Text = strElement
        ShowRow(intNum, strElement <> "")
        ExtractInfoFromElement(strElement, intNum)
    End Sub

    ''' <summary>
    ''' The number label and the additional mark are left alone, so row numbers stay visible even
    ''' for empty rows.
    ''' </summary>
    Private Sub ShowRow(ByVal intNum As Integer, ByVal bolVisible As Boolean)
        elmHost(intNum).Visible = bolVisible
        lblElmInfo(intNum).Visible = bolVisible
        lblElmGOE(intNum).Visible = bolVisible
    End Sub

    ''' <summary>The info marks an element's text carries, as bits of gintInfo.</summary>
    Private Sub ExtractInfoFromElement(ByVal element As String, ByVal number As Integer)
        ' Each mark bit is set or cleared from the current text, so re-parsing a changed element
        ' drops stale marks, while bits that do not come from the text (review, fall, no value)
        ' are kept.
        SetInfoStatus(number, INFO_KICKOUT, InStr(1, element, "*") <> 0)
        SetInfoStatus(number, INFO_EDGE, gstrCategoryChar <> "D" And InStr(1, element, "e") <> 0)
        ' "!" counts only when there is no "e" in the text, so "3Lze!" gets the edge mark without
        ' the attention mark.
        SetInfoStatus(number, INFO_ATTENTION, InStr(1, element, "!") <> 0 And InStr(1, element, "e") = 0)
        SetInfoStatus(number, INFO_DOWNGRADE, InStr(1, element, "<<") <> 0)
        ' "<<" is excluded from the "<" test, so "3Lz<<" gets only the downgrade bit, not
        ' underrotation as well.
        SetInfoStatus(number, INFO_UNDERROTATION, InStr(1, element, "<") <> 0 And InStr(1, element, "<<") = 0)
        ' The q mark is given only when CheckJumpElements accepts the text, so a lowercase q in a
        ' non-jump element adds nothing.
        SetInfoStatus(number, INFO_LANDED_QUARTER, InStr(1, element, "q") <> 0 And CheckJumpElements(element))
        SetInfoStatus(number, INFO_LIFT_TIMEOVER, gstrCategoryChar = "D" And InStr(1, element, ">") <> 0)
        SetInfo(number)
    End Sub

    ''' <summary>The highest bit set decides the mark shown; review turns the number red.</summary>
    Private Sub SetInfo(ByVal intLine As Integer)
        ' Out-of-range rows are ignored, so callers such as SetBackupLiftTimeOver can pass a row
        ' number straight from a command.
        If intLine < 1 Or intLine > MAX_ELEMENT Then Return
        Dim intInfo As Integer = gintInfo(intLine)
        Dim strInfo As String = ""
        ' The >= chain picks the highest bit that is set, so it relies on the INFO_ constants
        ' rising in the order tested, from LANDED_QUARTER up to NOVALUE. Only one mark is shown,
        ' except "F*" for a fall combined with a kickout.
        If intInfo >= INFO_NOVALUE Then
            strInfo = "NV"
        ElseIf intInfo >= INFO_SYS_FALL Then
            strInfo = If((intInfo And INFO_KICKOUT) <> 0, "F*", "F")
        ElseIf intInfo >= INFO_KICKOUT Then
            strInfo = "*"
        ElseIf intInfo >= INFO_LIFT_TIMEOVER Then
            strInfo = ">"
        ElseIf intInfo >= INFO_REPEATED Then
            strInfo = "r"
        ElseIf intInfo >= INFO_ESU Then
            strInfo = "S"
        ElseIf intInfo >= INFO_EDGE Then
            strInfo = "e"
        ElseIf intInfo >= INFO_ATTENTION Then
            strInfo = "!"
        ElseIf intInfo >= INFO_DOWNGRADE Then
            strInfo = "<<"
        ElseIf intInfo >= INFO_UNDERROTATION Then
            strInfo = "<"
        ElseIf intInfo >= INFO_LANDED_QUARTER Then
            strInfo = "q"
        End If
        lblElmInfo(intLine).Text = strInfo
        ' Review only turns the number red here and is never undone in this method; SetColor
        ' repaints every number label from gintInfo.
        If (intInfo And INFO_REVIEW) <> 0 Then
            lblElmNo(intLine).BackColor = Color.Red
            lblElmNo(intLine).ForeColor = Color.White
        End If
    End Sub

    ''' <summary>The current row for GOE input is yellow, the others navy (red under review).</summary>
    Private Sub SetColor(ByVal intPos As Integer)
        For i As Integer = 1 To MAX_ELEMENT
            ' The current input row is yellow even when it is under review; it turns red again
            ' once another row becomes current.
            If i = intPos Then
                lblElmNo(i).BackColor = Color.Yellow
                lblElmNo(i).ForeColor = Color.Black
            ElseIf (gintInfo(i) And INFO_REVIEW) <> 0 Then
                lblElmNo(i).BackColor = Color.Red
                lblElmNo(i).ForeColor = Color.White
            Else
                lblElmNo(i).BackColor = Color.Navy
                lblElmNo(i).ForeColor = Color.White
            End If
        Next
    End Sub

    ''' <summary>Row intPos empty: no element, marks, GOE or additional mark.</summary>
    Private Sub ClearRow(ByVal intPos As Integer)
        ' The info bits are cleared before SetElementRow, so re-parsing the empty text leaves the
        ' row with no marks at all, including review and fall.
        gintInfo(intPos) = 0
        SetElementRow(intPos, "")
        ResetGOE(intPos)
        lblAddInfo(intPos).Visible = False
    End Sub

    ''' <summary>
    ''' Unlike ClearRow, this also saves the emptied row to the registry and re-checks completeness.
    ''' </summary>
    Private Sub ClearElements(ByVal intPos As Integer)
        If intPos < 1 Or intPos > MAX_ELEMENT Then Return
        ClearRow(intPos)
        WriteElementTitle(intPos)
        WriteGOETitle(intPos)
        AllInputDone()
    End Sub

    ''' <summary>Rows intPos..15 move down one place; row intPos becomes an empty, shown row.</summary>
    Private Sub InsertLine(ByVal intPos As Integer)
        If intPos < 1 Or intPos > MAX_ELEMENT Then Return
        ' Copying from the bottom up moves each row before it is overwritten. For example,
        ' inserting at 3 copies MAX_ELEMENT - 1 to MAX_ELEMENT first and 3 to 4 last; the old last
        ' row is dropped.
        For i As Integer = MAX_ELEMENT - 1 To intPos Step -1
            CopyRow(i, i + 1)
        Next
        ClearRow(intPos)
        ' ClearRow hides the row because its element is now empty, so it is shown again as a blank
        ' slot for a new element.
        ShowRow(intPos, True)
        SaveAllRows()
    End Sub

    ''' <summary>Rows after intPos move up one place; the last row is cleared.</summary>
    Private Sub DeleteLine(ByVal intPos As Integer)
        If intPos < 1 Or intPos > MAX_ELEMENT Then Return
        ' Copying from the top down reads each row before it is overwritten; the last row is then
        ' cleared because its content has moved up one place.
        For i As Integer = intPos + 1 To MAX_ELEMENT
            CopyRow(i, i - 1)
        Next
        ClearRow(MAX_ELEMENT)
        SaveAllRows()
    End Sub

    Private Sub CopyRow(ByVal intFrom As Integer, ByVal intTo As Integer)
        ' The bits are copied first; SetElementRow then re-derives the text marks from the copied
        ' element, so marks that do not come from the text (review, fall, no value) travel with
        ' the row.
        gintInfo(intTo) = gintInfo(intFrom)
        SetElementRow(intTo, pstrOrgElements(intFrom))
        SetInfo(intTo)
        If glistElmSummarize(intFrom).GOEValue = "" Then
            ResetGOE(intTo)
        Else
            SetGOEOnly(intTo, glistElmSummarize(intFrom).GOEValue)
        End If
        lblAddInfo(intTo).Visible = lblAddInfo(intFrom).Visible
    End Sub

    ''' <summary>
    ''' After any shift, the rows are saved, a SENT sheet goes back to SEND, completeness is
    ''' re-checked and the full marks line is resent on both links.
    ''' </summary>
    Private Sub SaveAllRows()
        WriteElementTitle(0)
        WriteGOETitle(0)
        If btnSend.Text = "SENT" Then ChangeSendStatus(btnSend)
        AllInputDone()
        SendAllMarkProc()
    End Sub

    ''' <summary>frrstoallprovideelements / tojselementgoepcs: triples of number, element and a flag from index 2.</summary>
    Private Sub SetRsElements(ByVal strcmd() As String)
        For i As Integer = 0 To MAX_ELEMENT - 1
            ' Triple i starts at index 2 + 3i and stops once its element is missing. For {cmd, to,
            ' "1", "3A", "0", "2", "2A"}, i = 0 gives row 1 "3A" with flag "0", i = 1 gives row 2
            ' "2A" with flag "", and i = 2 stops because index 9 is past the end.
            If 2 + i * 3 + 1 > strcmd.Length - 1 Then Exit For
            ' Slot 0 is left empty because SetElement reads the number from index 1 and the
            ' element from index 2, just as in a received command.
            Dim strEle() As String = {"", strcmd(2 + i * 3), strcmd(2 + i * 3 + 1), If(2 + i * 3 + 2 <= strcmd.Length - 1, strcmd(2 + i * 3 + 2), "")}
            If IsNumeric(strEle(1)) Then SetElement(strEle)
        Next
    End Sub

    ''' <summary>
    ''' Empties marks, points and deductions like ClearSheet, but keeps the SEND state, messages and
    ''' current row; the registry titles are cleared as well.
    ''' </summary>
    Private Sub ResetElementsGoePcsDeduction()
        For i As Integer = 1 To MAX_ELEMENT
            ClearRow(i)
        Next
        For i As Integer = 1 To 5
            lblPcPoints(i).Text = "0.00"
        Next
        For i As Integer = 1 To 30
            gintDedValue(i) = 0
        Next
        gintMaxElements = 0
        resetTitleRegistry()
        AllInputDone()
    End Sub

    Private Sub changeSecondHalfBonus(ByVal strCmd() As String)
        For i As Integer = 1 To MAX_ELEMENT
            ' Row i shows the mark when strCmd has at least i + 2 entries and entry i is "2"; for
            ' example, a 5-entry command can mark only rows 1 to 3. Each row is then saved, which
            ' stores the mark that RecoverFromRegistry reads back.
            lblAddInfo(i).Visible = (strCmd.Count >= i + 2 AndAlso strCmd(i) = "2")
            WriteElementTitle(i)
        Next
    End Sub

    Private Sub AddDanceFall(ByVal elemNumber As String)
        VisibleDanceFall(elemNumber, True)
    End Sub

    Private Sub DeleteDanceFall(ByVal elemNumber As String)
        VisibleDanceFall(elemNumber, False)
    End Sub

    Private Sub VisibleDanceFall(ByVal elemNumber As String, ByVal isVisibled As Boolean)
        Dim num As Integer
        ' A number that does not parse or is out of range is ignored without error.
        If Integer.TryParse(elemNumber, num) AndAlso num >= 1 AndAlso num <= MAX_ELEMENT Then
            lblAddInfo(num).Visible = isVisibled
            WriteElementTitle(num)
        End If
    End Sub

    Private Sub SetBackupLiftTimeOver(ByVal strcmd() As String)
        ' danceliftovertime:<no>:<element>; a ">" in the element marks the lift as over time.
        Dim intNo As Integer = CInt(strcmd(1))
        ' Only the bit and its mark change; the stored element text and the registry title are
        ' left as they were.
        SetInfoStatus(intNo, INFO_LIFT_TIMEOVER, InStr(1, strcmd(2), ">") > 0)
        SetInfo(intNo)
    End Sub

    Private Sub btnLiftTimeViolation_Click(sender As Object, e As EventArgs)
        gLogger.WriteOpeLog("Click Lift Time on Main screan.", gclsInitRS.IdentificationCode)
        ' The button toggles: bolOver is True when the bit was clear, so each click flips the
        ' current row's lift-time mark.
        Dim bolOver As Boolean = (gintInfo(gintCurrentElePos) And INFO_LIFT_TIMEOVER) = 0
        SetInfoStatus(gintCurrentElePos, INFO_LIFT_TIMEOVER, bolOver)
        SetInfo(gintCurrentElePos)
        ' The element goes with it, marked ">" when over time, as the CIS shows it in the
        ' performed-element column (SetLiftTimeOver) and a backup reads the mark.
        Dim strElement As String = Replace(pstrOrgElements(gintCurrentElePos), ">", "") & If(bolOver, ">", "")
        Dim strLine As String = gclsInitRS.AddCmdIdentificationCode("DanceLiftOverTime:" & gintCurrentElePos & ":" & strElement)
        SockOutBufferWrite(strLine)
        SockOutBufferWrite2(strLine)
    End Sub

    Private Sub ElementRow_Click(sender As Object, e As EventArgs)
        gLogger.WriteOpeLog("Click Element No. " & sender.Tag & " on Main screan.", gclsInitRS.IdentificationCode)
        ' sender is read late-bound, so the same handler serves the number label, the GOE label
        ' and the WPF text block, whose Tags all hold the row number.
        DoElmClicked(CInt(sender.Tag))
    End Sub

    ''' <summary>Makes row intElm the GOE input row, and plays its cut when video is loaded.</summary>
    Public Sub DoElmClicked(ByVal intElm As Integer)
        If intElm < 1 Or intElm > MAX_ELEMENT Then Return
        ' Hidden rows cannot become the input row, so GOE buttons never mark a row that has no
        ' element.
        If Not elmHost(intElm).Visible Then Return
        gintCurrentElePos = intElm
        SetColor(intElm)
        ' Row n's cut uses entries 2n - 1 for the start and 2n for the end; for example, row 3
        ' uses 5 and 6. The video plays only when an end time is recorded.
        If gbolPlayingVideo AndAlso pctrlVideo IsNot Nothing AndAlso gstrCutTime(intElm * 2) <> "" Then
            gdblElePosSt = ConvTimeStr2Double(gstrCutTime(intElm * 2 - 1))
            gdblElePosEd = ConvTimeStr2Double(gstrCutTime(intElm * 2))
            pctrlVideo.VideoPlay(gdblElePosSt, gdblElePosEd)
        End If
    End Sub
#End Region

#Region "GOE and PCS"
    Private Sub btnGOE_Click(sender As Object, e As EventArgs) Handles btnGOE0.Click, btnGOE1.Click, btnGOE2.Click, btnGOE3.Click,
        btnGOE4.Click, btnGOE5.Click, btnGOE6.Click, btnGOE7.Click, btnGOE8.Click, btnGOE9.Click, btnGOE10.Click
        ' The GOE always goes to gintCurrentElePos, the row chosen by DoElmClicked or by the
        ' previous GOE click.
        Dim intPos As Integer = gintCurrentElePos
        gLogger.WriteOpeLog("Click GOE " & sender.Tag & " for element " & intPos & " on Main screan.", gclsInitRS.IdentificationCode)
        If intPos < 1 Or intPos > MAX_ELEMENT OrElse Not elmHost(intPos).Visible Then Return

        ' The button's Tag holds the GOE text, from "-5" to "5".
        SetGOEOnly(intPos, CStr(sender.Tag))
        If btnSend.Text = "SENT" Then ChangeSendStatus(btnSend)
        SendAllMarkProc()
        AllInputDone()
        ' The next shown row becomes the input row.
        If intPos < MAX_ELEMENT AndAlso elmHost(intPos + 1).Visible Then
            gintCurrentElePos = intPos + 1
        End If
        SetColor(gintCurrentElePos)
    End Sub

    Private Sub ResetGOE(ByVal intPos As Integer)
        glistElmSummarize(intPos).GOEValue = ""
        lblElmGOE(intPos).Text = ""
        lblElmGOE(intPos).BackColor = Color.White
    End Sub

    ''' <summary>Stores and shows one GOE ("-5".."5"); the registry keeps it for recovery.</summary>
    Private Sub SetGOEOnly(ByVal intPos As Integer, ByVal strGOE As String)
        ' CInt normalises the text, so "+3" is stored as "3"; the display format gives "+3" for 3,
        ' "-2" for -2 and "0" for 0. Non-numeric text throws here.
        Dim intGOE As Integer = CInt(strGOE)
        glistElmSummarize(intPos).GOEValue = intGOE.ToString
        lblElmGOE(intPos).Text = intGOE.ToString("+0;-0;0")
        lblElmGOE(intPos).BackColor = Color.White
        ' Saves the GOE so RecoverFromRegistry can restore it after a restart.
        WriteGOETitle(intPos)
    End Sub

    ''' <summary>One component's points from the components page or AutoTester.</summary>
    Public Sub SetPcPoint(ByVal intPc As Integer, ByVal strPoint As String)
        ' The points text is shown as given, with no range or format check; it is then saved and
        ' sent like a GOE change.
        lblPcPoints(intPc).Text = strPoint
        WritePCSTitle(intPc)
        If btnSend.Text = "SENT" Then ChangeSendStatus(btnSend)
        SendAllMarkProc()
        AllInputDone()
    End Sub

    Private Sub btnPc_Click(sender As Object, e As EventArgs) Handles btnPc1.Click, btnPc2.Click, btnPc3.Click, btnPc4.Click, btnPc5.Click,
        lblPcPoint1.Click, lblPcPoint2.Click, lblPcPoint3.Click, lblPcPoint4.Click, lblPcPoint5.Click,
        pnlPcBase1.Click, pnlPcBase2.Click, pnlPcBase3.Click, pnlPcBase4.Click, pnlPcBase5.Click
        gLogger.WriteOpeLog("Click PC " & sender.Tag & " on Main screan.", gclsInitRS.IdentificationCode)
        gintPcIndex = CInt(sender.Tag)
        ' If the components page is already open, it is only redrawn for the new slot, so the form
        ' is not added to pnlDispForm twice.
        If gbolShowComponents Then
            frmMainPC.Redisp()
            Return
        End If
        frmPC = frmMainPC
        ShowSubForm(frmMainPC)
    End Sub

    Private Sub btnPc_MouseDown(sender As Object, e As MouseEventArgs) Handles btnPc1.MouseDown, btnPc2.MouseDown, btnPc3.MouseDown, btnPc4.MouseDown, btnPc5.MouseDown
        pintSelectedPC = CInt(sender.Tag)
        For i As Integer = 1 To 5
            ' Only the pressed slot is orange; every other slot gets its captured designer colour
            ' back.
            pnlPcBase(i).BackColor = If(i = pintSelectedPC, Color.Orange, pcolPcBaseColor(i))
        Next
    End Sub

    Private Sub btnDed_Click(sender As Object, e As EventArgs) Handles btnDed.Click
        gLogger.WriteOpeLog("Click Ded on Main screan.", gclsInitRS.IdentificationCode)
        ' Pressing again while the deductions page is open does nothing, which keeps a single copy
        ' in the panel.
        If gbolShowDeductions Then Return
        frmDed = frmMainDed
        ShowSubForm(frmMainDed)
    End Sub

    ''' <summary>The deductions and components pages are drawn inside pnlDispForm.</summary>
    Private Sub ShowSubForm(ByVal frm As Form)
        ' A Form can be added as a child control only after TopLevel is set to False; the border
        ' is removed so the page fills the panel like a plain panel.
        frm.TopLevel = False
        frm.FormBorderStyle = FormBorderStyle.None
        pnlDispForm.Controls.Add(frm)
        pnlDispForm.Visible = True
        pnlDispForm.BringToFront()
        frm.Show()
        frm.BringToFront()
    End Sub

    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click
        gLogger.WriteOpeLog("Click SEND on Main screan.", gclsInitRS.IdentificationCode)
        SendProc(False)
    End Sub

    ''' <summary>
    ''' The marks line (layout as recoverymarks reads it back): judge ID, function, 16 GOEs and 5
    ''' PCs, then the Help and Sent flags, then the identification code.
    ''' </summary>
    Public Sub SendAllMarkProc()
        ' Slot 0 of both arrays stays empty; GOEs 1 to 16 and PCs 1 to 5 are filled by index. A
        ' hidden PC slot sends "" rather than its last points.
        Dim strGOE(16) As String
        Dim strPC(5) As String
        For i As Integer = 1 To 16
            strGOE(i) = glistElmSummarize(i).GOEValue
        Next
        For i As Integer = 1 To 5
            strPC(i) = If(pnlPcBase(i).Visible, lblPcPoints(i).Text, "")
        Next
        ' The Help flag comes from the button's red colour and the Sent flag from the SEND
        ' button's text, so these two controls carry that state.
        Dim strLine As String = MakeAllMarksLine(pstrJudgeID, gstrPrevFunction, strGOE, strPC, btnHelp.BackColor = Color.Red, btnSend.Text = "SENT")
        SockOutBufferWrite(strLine)
        SockOutBufferWrite2(strLine)
    End Sub

    Private Sub SetBackUpGOEAndPCS(ByVal strcmd() As String)
        ' A backup terminal mirrors the marks its primary sends (frjsallmarks, same layout).
        If gstrBackUpMode <> "true" OrElse Not CheckJudgeNumberBackUp(strcmd(1), pstrJudgeID) Then Return
        For i As Integer = 1 To 16
            ' With the layout read here, GOE i sits at index i + 2 (GOE 1 at 3, GOE 16 at 18) and
            ' PC i at index i + 18 (PC 1 at 19). An empty GOE clears the row.
            If Trim(strcmd(i + 2)) <> "" Then SetGOEOnly(i, strcmd(i + 2)) Else ResetGOE(i)
        Next
        For i As Integer = 1 To 5
            ' Slots hidden on this terminal are skipped, even if the primary sent points for them.
            If pnlPcBase(i).Visible Then
                lblPcPoints(i).Text = strcmd(i + 18)
                WritePCSTitle(i)
            End If
        Next
        AllInputDone()
    End Sub

    Private Sub SetBackUpDeduction(ByVal strcmd() As String)
        ' frjsalldeductions:<judge>:<code>:<value>...:<identification code>
        If gstrBackUpMode <> "true" OrElse Not CheckJudgeNumberBackUp(strcmd(1), pstrJudgeID) Then Return
        ' The loop stops at Length - 2 because the last entry is the identification code. For
        ' {cmd, judge, c1, v1, c2, v2, id} it reads the pairs at 2 and 4.
        For i As Integer = 2 To strcmd.Length - 2 Step 2
            For j As Integer = 1 To 30
                ' A code of 0 never matches, unknown codes are ignored, and only the first slot
                ' with a matching code is updated.
                If gintDedCode(j) <> 0 AndAlso gintDedCode(j) = Val(strcmd(i)) Then
                    gintDedValue(j) = Val(strcmd(i + 1))
                    Exit For
                End If
            Next
        Next
        If gbolShowDeductions Then frmMainDed.Redisp()
    End Sub

    ''' <summary>Rows, GOEs and PCs saved in the registry by Write*Title, back on screen.</summary>
    Private Sub RecoverFromRegistry()
        gLogger.WriteAppLog("Recover marks from registry.", gclsInitRS.IdentificationCode)
        For i As Integer = 1 To MAX_ELEMENT
            Dim strEle() As String = ReadElementTitle(i)
            ' strEle(0) is the element and strEle(1) is "1" when the additional mark was shown;
            ' empty rows are left as ClearSheet made them.
            If strEle(0) <> "" Then
                ' Unlike SetElement, this neither shows the earlier rows nor resaves the title,
                ' since the registry already holds it.
                SetElementRow(i, strEle(0))
                If gintMaxElements < i Then gintMaxElements = i
            End If
            lblAddInfo(i).Visible = (strEle(1) = "1")
            Dim strGOE As String = ReadGOETitle(i)
            If strGOE <> "" Then SetGOEOnly(i, strGOE)
        Next
        For i As Integer = 1 To 5
            Dim strPC As String = ReadPCSTitle(i)
            ' An empty saved value leaves the "0.00" that ClearSheet put there.
            If strPC <> "" Then lblPcPoints(i).Text = strPC
        Next
        AllInputDone()
    End Sub
#End Region

#Region "Status, lock and covers"
    ''' <summary>STS_* status from RS: authorized, hurry up and their cancels.</summary>
    Private Sub DispStatus(ByVal intStatus As Integer)
        Select Case intStatus
            Case STS_AUTHORIZED
                gclsMessage.Authorized = True
                btnHelp.Enabled = True
                ' The message text is read from gclsMessage here and refreshed again on each flash
                ' tick.
                lblMessage.Text = gclsMessage.Message
                EnableAuthorizedMessage(True)
            Case STS_CANCEL_AUTHORIZED
                gclsMessage.Authorized = False
                btnHelp.Enabled = False
                EnableAuthorizedMessage(False)
            Case STS_HURRY_UP
                SetHurryUp(True)
            Case STS_CANCEL_HURRY_UP
                SetHurryUp(False)
        End Select
        ' The bits kept in plngStatus are the ones timLockFlash_Tick tests; the hurry-up bit is
        ' the one that keeps the frame blinking.
        If intStatus = STS_AUTHORIZED Or intStatus = STS_HURRY_UP Then
            plngStatus = plngStatus Or (2 ^ intStatus)
        Else
            plngStatus = plngStatus And Not (2 ^ (intStatus - 3))
        End If
    End Sub

    Private Sub SetHurryUp(ByVal bolOn As Boolean)
        lblHurryUpTop.Visible = bolOn
        lblHurryUpLeft.Visible = bolOn
        lblHurryUpRight.Visible = bolOn
        lblHurryUpMessage.Visible = bolOn
        ' When hurry-up is on, the video panel is brought to the front.
        If bolOn Then pnlVideo.BringToFront()
    End Sub

    Private Sub timLockFlash_Tick(sender As Object, e As EventArgs) Handles timLockFlash.Tick
        ' The authorized/locked message flashes in its colour; the hurry-up frame blinks until sent.
        If pnlMessage.Visible Then
            lblMessage.Text = gclsMessage.Message
            ' Back colour is toggled first, and the fore colour is then chosen from the new back
            ' colour, so the text is always the opposite of the background.
            lblMessage.BackColor = If(lblMessage.BackColor = Color.White, gclsMessage.FlashColor, Color.White)
            lblMessage.ForeColor = If(lblMessage.BackColor = Color.White, gclsMessage.FlashColor, Color.White)
        End If
        If (plngStatus And (2 ^ STS_HURRY_UP)) <> 0 Then
            ' Hurry-up ends by itself once the sheet is SENT; until then, only the message blinks.
            If btnSend.Text = "SENT" Then
                DispStatus(STS_CANCEL_HURRY_UP)
            Else
                lblHurryUpMessage.Visible = Not lblHurryUpMessage.Visible
            End If
        End If
    End Sub

    ''' <summary>
    ''' frrstojslock / frrstojsunlock. A lock waits CHECK_LOCK_TIME seconds; an unsent sheet is
    ''' locked only after its SEND (SendProc applies pbolButtonLockFlag).
    ''' </summary>
    Private Sub setJsButtonLock(ByVal strcmd() As String, ByVal bolUnlock As Boolean)
        ' Unlock stops a pending lock countdown, clears a lock waiting for SEND and enables input
        ' again at once.
        If bolUnlock Then
            timLock.Enabled = False
            pbolButtonLockFlag = False
            gclsMessage.Locked = False
            gbolJugeInput = True
            EnabledButtonProc(gbolJugeInput)
            lblLockMessage.Visible = False
        Else
            gclsMessage.Locked = True
            ' Each lock restarts the countdown from zero, so a repeated lock command delays the
            ' lock by a further CHECK_LOCK_TIME seconds.
            pintLockTime = 0
            timLock.Enabled = True
        End If
    End Sub

    Private Sub timLock_Tick(sender As Object, e As EventArgs) Handles timLock.Tick
        pintLockTime += 1
        If pintLockTime < CHECK_LOCK_TIME Then Return
        timLock.Enabled = False
        ' A sent sheet is locked at once; otherwise pbolButtonLockFlag leaves the buttons usable,
        ' and the sheet is locked after its SEND.
        If btnSend.Text = "SENT" Then
            gbolJugeInput = False
            EnabledButtonProc(gbolJugeInput)
        Else
            pbolButtonLockFlag = True
        End If
    End Sub

    Private Sub Saver(ByVal intOn As Integer)
        ' 1 shows the cover; any other value hides it.
        If intOn = 1 Then frmSaver.Show() Else frmSaver.Hide()
    End Sub

    Private Sub BackupSaver(ByVal intOn As Integer)
        If intOn = 1 Then frmBackupSaver.Show() Else frmBackupSaver.Hide()
    End Sub

    Private Sub ChangeCover(ByVal strcmd() As String)
        ' FrRsToAllCover:<to>:<1 on / 0 off>
        If YesOrNoCommand(strcmd(1), pstrJudgeID) Then Saver(CInt(Val(strcmd(2))))
    End Sub

    Private Sub ChangeVideoIP(ByVal strcmd() As String)
        ' changevideoipfor:<to>:<camera address>; the stream path keeps its scheme and path.
        If Not YesOrNoCommand(strcmd(1), pstrJudgeID) Then Return
        Dim builder As New UriBuilder(gstrVideoStreamPath)
        builder.Host = Trim(strcmd(2))
        gstrVideoStreamPath = builder.Uri.ToString
        WriteConfig()
        If gstrWithVideo = "yes" Then VideoResetVideoProc()
    End Sub

    Private Sub ChangeIPforPRS(ByVal strIP As String)
        gstrIP = Trim(strIP)
        WriteConfig()
        ' The new address is used because the connect timer reads gstrIP on each tick; closing the
        ' socket forces the reconnect.
        ComnetSocket.Close()
        timTcpConnect.Enabled = True
    End Sub

    Private Sub ChangeIPforBRS(ByVal strIP As String)
        gstrIP2 = Trim(strIP)
        WriteConfig()
        ComnetSocket2.Close()
        timTcpConnect2.Enabled = True
    End Sub

    ''' <summary>reset: the screen back to an empty sheet for the next skater.</summary>
    Public Sub ResetProc()
        gLogger.WriteAppLog("Reset Process.", gclsInitRS.IdentificationCode)
        ClearSheet()
        resetTitleRegistry()
        ' Only the video reset is marshalled to the UI thread; ClearSheet and the registry reset
        ' run on the calling thread.
        If gstrWithVideo = "yes" AndAlso pctrlVideo IsNot Nothing Then
            If Me.InvokeRequired Then Me.Invoke(New ResetProcInvoker(AddressOf VideoResetProcSub)) Else VideoResetProcSub()
        End If
    End Sub

    ''' <summary>Empties the screen: rows, GOEs, PCs, deductions, messages and the SEND state.</summary>
    Private Sub ClearSheet()
        For i As Integer = 1 To MAX_ELEMENT
            ClearRow(i)
        Next
        For i As Integer = 1 To 5
            lblPcPoints(i).Text = "0.00"
            ' Any orange selection from btnPc_MouseDown is undone along with the points.
            pnlPcBase(i).BackColor = pcolPcBaseColor(i)
        Next
        For i As Integer = 1 To 30
            gintDedValue(i) = 0
        Next
        ' Row 1 becomes the input row again, and SetColor repaints every number label, which also
        ' removes the red from rows reviewed on the last sheet.
        gintCurrentElePos = 1
        gintMaxElements = 0
        SetColor(gintCurrentElePos)
        pbolDoStopDone = False
        pbolJudgeTimerPriority = False
        gbolDecideElements = False
        gclsMessage.Authorized = False
        gclsMessage.Sent = False
        plngStatus = 0
        SetHurryUp(False)
        EnabledProc(True)
        pnlDispForm.Visible = False
        ' The send and help controls hold state that SendAllMarkProc and timLockFlash read, so
        ' they are reset here rather than left from the last skater.
        btnSend.Text = "SEND"
        btnHelp.BackColor = Color.Black
        btnHelp.Enabled = False
        EnableAuthorizedMessage(False)
        AllInputDone()
    End Sub
#End Region

#Region "Sockets"
    Private Sub timTcpConnect_Tick(sender As Object, e As EventArgs) Handles timTcpConnect.Tick
        Connect(ComnetSocket, timTcpConnect, gstrIP, "Socket1")
    End Sub

    Private Sub timTcpConnect2_Tick(sender As Object, e As EventArgs) Handles timTcpConnect2.Tick
        Connect(ComnetSocket2, timTcpConnect2, gstrIP2, "Socket2")
    End Sub

    ''' <summary>One connect attempt on the RS port; the link's timer tries again if it throws.</summary>
    Private Sub Connect(ByVal sock As ComnetSocket.ComnetSocket, ByVal timConnect As System.Windows.Forms.Timer, ByVal host As String, ByVal strName As String)
        ' The timer is stopped first so that no second attempt starts while this one runs. A later
        ' failure reported through the Error event re-enables it through LinkDown; a successful
        ' Connected event leaves it off.
        timConnect.Enabled = False
        gLogger.WriteAppLog(strName & " is going to be connected.", gclsInitRS.IdentificationCode)
        Try
            ' Both links use the same gstrPort; only the address differs.
            sock.RemotePort = CInt(gstrPort)
            sock.RemoteIP = host
            sock.Connect()
        Catch ex As Exception
            gLogger.WriteWarnLog(strName & " connection Error." & ex.Message, gclsInitRS.IdentificationCode)
            timConnect.Enabled = True
        End Try
    End Sub

    Private Sub DispNetworkStatus(ByVal strWhich As String, ByVal col As Color, ByVal strStatus As String)
        ' Socket events may arrive off the UI thread, so the method re-enters itself through
        ' Invoke. Any strWhich other than "Primary" updates the backup label.
        If Me.InvokeRequired Then
            Me.Invoke(New DispNetworkStatusInvoker(AddressOf DispNetworkStatus), New Object() {strWhich, col, strStatus})
        ElseIf strWhich = "Primary" Then
            lblPrimaryNetworkStatus.BackColor = col
            lblPrimaryNetworkStatus.Text = strStatus
        Else
            lblBackupNetworkStatus.BackColor = col
            lblBackupNetworkStatus.Text = strStatus
        End If
    End Sub

    Private Sub ComnetSocket_Connecting(ByVal sender As Object) Handles ComnetSocket.Connecting
        DispNetworkStatus("Primary", Color.Green, "P-Network: Connecting...")
        gLogger.WriteSocketLog("Socket1, EVENT, Connecting", gclsInitRS.IdentificationCode)
    End Sub

    Private Sub ComnetSocket_Connected(ByVal sender As Object) Handles ComnetSocket.Connected
        timTcpConnect.Enabled = False
        DispNetworkStatus("Primary", Color.Blue, "P-Network: Connected.")
        pbolConnect = True
        ' The alive count starts from zero on each connect, so silence from an earlier connection
        ' does not count toward closing this one.
        pintAliveCount = 0
        timAliveCheck.Enabled = True
        gLogger.WriteSocketLog("Socket1, EVENT, Connected", gclsInitRS.IdentificationCode)
    End Sub

    Private Sub ComnetSocket_Closed(ByVal sender As Object, ByVal disc_state As Integer) Handles ComnetSocket.Closed
        ' Closed does not close the socket again (bolClose False); Error does (True), as the
        ' socket may still be open.
        LinkDown(ComnetSocket, pbolConnect, timTcpConnect, timAliveCheck, False, "Primary", Color.Black, "P-Network: Closed.", "Socket1, EVENT, Closed")
    End Sub

    Private Sub ComnetSocket_Error(ByVal sender As Object, ByVal err_msg As String) Handles ComnetSocket.Error
        LinkDown(ComnetSocket, pbolConnect, timTcpConnect, timAliveCheck, True, "Primary", Color.Red, "P-Network: Error.", "Socket1, EVENT, Error, " & err_msg)
    End Sub

    Private Sub ComnetSocket_DataArrival(ByVal sender As Object, ByVal recv_data() As Byte, ByVal recv_bytes As Integer) Handles ComnetSocket.DataArrival
        ' Each socket keeps its own leftover text and decoder, so partial lines from the two links
        ' are never mixed.
        pstrRecvRemain = SplitReceived(pstrRecvRemain, recv_data, pdecRecv, "Socket1", AddressOf SockInBuffer)
    End Sub

    Private Sub ComnetSocket_SendComplete(ByVal sender As Object, ByVal send_bytes As Integer) Handles ComnetSocket.SendComplete
        pbolSockSendComplete = True
    End Sub

    Private Sub ComnetSocket2_Connecting(ByVal sender As Object) Handles ComnetSocket2.Connecting
        DispNetworkStatus("Backup", Color.Green, "B-Network: Connecting...")
    End Sub

    Private Sub ComnetSocket2_Connected(ByVal sender As Object) Handles ComnetSocket2.Connected
        timTcpConnect2.Enabled = False
        DispNetworkStatus("Backup", Color.Blue, "B-Network: Connected.")
        pbolConnect2 = True
        pintAliveCount2 = 0
        timAliveCheck2.Enabled = True
        gLogger.WriteSocketLog("Socket2, EVENT, Connected", gclsInitRS.IdentificationCode)
    End Sub

    Private Sub ComnetSocket2_Closed(ByVal sender As Object, ByVal disc_state As Integer) Handles ComnetSocket2.Closed
        LinkDown(ComnetSocket2, pbolConnect2, timTcpConnect2, timAliveCheck2, False, "Backup", Color.Black, "B-Network: Closed.", "Socket2, EVENT, Closed")
    End Sub

    Private Sub ComnetSocket2_Error(ByVal sender As Object, ByVal err_msg As String) Handles ComnetSocket2.Error
        LinkDown(ComnetSocket2, pbolConnect2, timTcpConnect2, timAliveCheck2, True, "Backup", Color.Red, "B-Network: Error.", "Socket2, EVENT, Error, " & err_msg)
    End Sub

    Private Sub ComnetSocket2_DataArrival(ByVal sender As Object, ByVal recv_data() As Byte, ByVal recv_bytes As Integer) Handles ComnetSocket2.DataArrival
        pstrRecvRemain2 = SplitReceived(pstrRecvRemain2, recv_data, pdecRecv2, "Socket2", AddressOf SockInBuffer2)
    End Sub

    Private Sub ComnetSocket2_SendComplete(ByVal sender As Object, ByVal send_bytes As Integer) Handles ComnetSocket2.SendComplete
        pbolSockSendComplete2 = True
    End Sub

    ''' <summary>
    ''' A link that closed or failed (bolClose: the socket is closed too) is marked down and shown,
    ''' and its connect timer tries again.
    ''' </summary>
    Private Sub LinkDown(ByVal sock As ComnetSocket.ComnetSocket, ByRef bolConnect As Boolean, ByVal timConnect As System.Windows.Forms.Timer,
                         ByVal timAlive As System.Windows.Forms.Timer, ByVal bolClose As Boolean, ByVal strWhich As String,
                         ByVal col As Color, ByVal strStatus As String, ByVal strLog As String)
        ' Cleared even while quitting, so SendSockData stops writing to a socket that is going
        ' away; nothing else is done once pbolQuit is set.
        bolConnect = False
        If pbolQuit Then Exit Sub
        DispNetworkStatus(strWhich, col, strStatus)
        If bolClose Then sock.Close()
        timConnect.Enabled = True
        timAlive.Enabled = False
        gLogger.WriteSocketLog(strLog, gclsInitRS.IdentificationCode)
    End Sub

    ''' <summary>
    ''' UTF-8 decoders keep state between calls, which is why each socket needs its own.
    ''' </summary>
    Private ReadOnly pdecRecv As System.Text.Decoder = System.Text.Encoding.UTF8.GetDecoder()
    Private ReadOnly pdecRecv2 As System.Text.Decoder = System.Text.Encoding.UTF8.GetDecoder()

    ''' <summary>
    ''' Same framing as the CIS screen: a chunk is split only when it ends on LF, and only lines
    ''' ending CR are queued. Returns what is left for the next chunk. Each socket keeps its own
    ''' decoder, so a character split across two chunks is completed by the next one.
    ''' </summary>
    Private Function SplitReceived(ByVal strRemain As String, ByVal recv_data() As Byte, ByVal dec As System.Text.Decoder, ByVal strName As String, ByVal queue As Action(Of String)) As String
        ' The decoder may hold back the bytes of an incomplete character, so the array is sized
        ' from what it can decode now; an empty chunk gives an empty array.
        Dim chrRecv(dec.GetCharCount(recv_data, 0, recv_data.Length) - 1) As Char
        dec.GetChars(recv_data, 0, recv_data.Length, chrRecv, 0)
        Dim strTmp As String = strRemain & New String(chrRecv)
        ' Text is split only when the whole buffer ends on LF; otherwise all of it is carried
        ' over. For example, "time\r\nreset" is returned whole, and a later "\r\n" releases both
        ' lines.
        If strTmp = "" OrElse Not strTmp.EndsWith(vbLf) Then Return strTmp
        For Each strLine As String In Split(strTmp, vbLf)
            ' The last piece after the final LF is always empty and is skipped, and so is any
            ' piece without a trailing CR. Queued lines still end in CR, which AnalizeData2
            ' strips.
            If strLine <> "" AndAlso strLine.EndsWith(vbCr) Then
                gLogger.WriteSocketLog(strName & ", RECV, " & Replace(strLine, vbCr, ""), gclsInitRS.IdentificationCode)
                queue(strLine)
            End If
        Next
        ' Every complete line has been queued or skipped at this point, so nothing is carried
        ' over.
        Return ""
    End Function

    Private Sub SendSockData(ByVal sock As ComnetSocket.ComnetSocket, ByVal bolConnect As Boolean, ByVal strSendData As String, ByVal strName As String)
        ' Lines drained while the link is down are dropped, not requeued.
        If Not bolConnect Then Exit Sub
        ' Embedded CR and LF are removed before CRLF is appended, so every call sends exactly one
        ' line; for example, "a\r\nb" goes out as "ab\r\n".
        strSendData = Replace(Replace(strSendData, vbCr, ""), vbLf, "") & vbCrLf
        gLogger.WriteSocketLog(strName & ", SEND, " & strSendData, gclsInitRS.IdentificationCode)
        Try
            sock.SendData(System.Text.Encoding.UTF8.GetBytes(strSendData))
        Catch ex As Exception
            gLogger.WriteWarnLog("An exception occurring when " & strName & " Data (" & strSendData & ") is sent. " & vbCrLf &
                                 Replace(ex.Message, vbCr, ""), gclsInitRS.IdentificationCode)
        End Try
    End Sub

    Private Sub timSockIn_Tick(sender As Object, e As EventArgs) Handles timSockIn.Tick
        ' Once the backup RS has become the main route, its lines are the ones analysed.
        Drain(gintSockInDoneCt, gintSockInReadCt, gstrSockIn, "Socket1",
              Sub(s) If Not pbolChangeBackupToMain Then AnalizeData(s))
        Drain(gintSockInDoneCt2, gintSockInReadCt2, gstrSockIn2, "Socket2",
              Sub(s) If pbolChangeBackupToMain Then AnalizeData(s) Else AnalizeData2(s))
    End Sub

    Private Sub timSockOut_Tick(sender As Object, e As EventArgs) Handles timSockOut.Tick
        Drain(gintSockOutDoneCt, gintSockOutWriteCt, gstrSockOut, "Socket1", Sub(s) SendSockData(ComnetSocket, pbolConnect, s, "Socket1"))
        Drain(gintSockOutDoneCt2, gintSockOutWriteCt2, gstrSockOut2, "Socket2", Sub(s) SendSockData(ComnetSocket2, pbolConnect2, s, "Socket2"))
    End Sub

    ''' <summary>
    ''' Hands each line of a ring (slots 1 to SOCK_MAX_BUF) after intDone, up to intLast, to
    ''' handle; a line that throws is logged and skipped. Stops once the screen is quitting.
    ''' </summary>
    Private Sub Drain(ByRef intDone As Integer, ByRef intLast As Integer, ByVal strRing() As String, ByVal strName As String, ByVal handle As Action(Of String))
        ' The ring wraps from SOCK_MAX_BUF back to 1; for example, with done = SOCK_MAX_BUF and
        ' last = 2, slots 1 and 2 are handled in that order.
        Do While intLast <> intDone
            ' The done counter moves forward before the line is handled, so a line that throws is
            ' skipped and not retried on the next tick.
            intDone += 1
            If intDone > SOCK_MAX_BUF Then intDone = 1
            Try
                handle(strRing(intDone))
            Catch ex As Exception
                gLogger.WriteWarnLog("An exception occurring when " & strName & " Data (" & strRing(intDone) & ") is handled. " & vbCrLf &
                                     Replace(ex.Message, vbCr, "") & vbCrLf & ex.StackTrace, gclsInitRS.IdentificationCode)
            End Try
            ' Checked after each line, so lines left after quitting stay in the ring.
            If pbolQuit Then Return
        Loop
    End Sub

    Private Sub timAliveCheck_Tick(sender As Object, e As EventArgs) Handles timAliveCheck.Tick
        AliveTick(pintAliveCount, ComnetSocket, pbolConnect, timAliveCheck, timTcpConnect, "PRS")
    End Sub

    Private Sub timAliveCheck2_Tick(sender As Object, e As EventArgs) Handles timAliveCheck2.Tick
        AliveTick(pintAliveCount2, ComnetSocket2, pbolConnect2, timAliveCheck2, timTcpConnect2, "BRS")
    End Sub

    ''' <summary>
    ''' RS sends time every few seconds; eleven silent ticks close the link, and its connect timer
    ''' tries again.
    ''' </summary>
    Private Sub AliveTick(ByRef intCount As Integer, ByVal sock As ComnetSocket.ComnetSocket, ByRef bolConnect As Boolean,
                          ByVal timAlive As System.Windows.Forms.Timer, ByVal timConnect As System.Windows.Forms.Timer, ByVal strRS As String)
        ' Called every second; for the backup, AnalizeData2 resets the count on each "time" line,
        ' so only silence adds up.
        intCount += 1
        ' The count has to pass 10, so the link closes on the 11th tick with no "time" in between.
        If intCount > 10 Then
            gLogger.WriteWarnLog("No alive for 10s from " & strRS & ".", gclsInitRS.IdentificationCode)
            intCount = 0
            ' The link is closed and marked down here; the connect timer then retries with the
            ' current address.
            sock.Close()
            bolConnect = False
            timAlive.Enabled = False
            timConnect.Enabled = True
        End If
    End Sub

    ''' <summary>The backup RS link: its keep-alive and the switch that makes it the main route.</summary>
    Private Sub AnalizeData2(ByVal strData As String)
        ' CR and LF are stripped before splitting on ":", and the command word is matched in lower
        ' case, so "Time" and "time" are handled the same.
        Dim strCmd() As String = Split(Replace(Replace(strData, vbCr, ""), vbLf, ""), ":")
        Select Case strCmd(0).ToLower
            Case "who are you?"
                ' The seat answers only once it knows its judge ID; an empty ID gets no reply.
                If pstrJudgeID <> "" Then SockOutBufferWrite2("I am " & pstrJudgeID)
            Case "time"
                pintAliveCount2 = 0
            Case "changesubtomain"
                gLogger.WriteAppLog("PRS elevated BRS to main", gclsInitRS.IdentificationCode)
                ' From now on timSockIn_Tick routes the backup's lines to AnalizeData and drops
                ' the primary's lines.
                pbolChangeBackupToMain = True
                lblPrimaryNetworkStatus.ForeColor = Color.Gray
                lblBackupNetworkStatus.ForeColor = Color.White
        End Select
    End Sub
#End Region

#Region "AutoTester"
    ' AutoTester raises its events on pool threads; each is carried onto the UI thread.
    Private Sub pAutoTester_GoeValued(arg As AutoTesterGoeArgs) Handles pAutoTester.GoeValued
        ' Events raised before the window handle exists are dropped, since BeginInvoke needs it.
        If Me.IsHandleCreated Then Me.BeginInvoke(New Action(Of AutoTesterGoeArgs)(AddressOf AutoTesterGoe), arg)
    End Sub

    Private Sub pAutoTester_PcValued(arg As AutoTesterPcArgs) Handles pAutoTester.PcValued
        If Me.IsHandleCreated Then Me.BeginInvoke(New Action(Of AutoTesterPcArgs)(AddressOf AutoTesterPc), arg)
    End Sub

    Private Sub pAutoTester_SendChanged(arg As AutoTesterArgs) Handles pAutoTester.SendChanged
        ' The click is made only while SEND is enabled, so a locked sheet is never sent by the
        ' tester.
        If Me.IsHandleCreated Then Me.BeginInvoke(New MethodInvoker(Sub() If btnSend.Enabled Then btnSend.PerformClick()))
    End Sub

    Private Sub pAutoTester_CheckSendStatus(arg As AutoTesterArgs) Handles pAutoTester.CheckSendStatus
        ' CanSend is set on the UI thread and is true only while SEND is enabled and not yet SENT.
        If Me.IsHandleCreated Then Me.BeginInvoke(New MethodInvoker(Sub() pAutoTester.CanSend = btnSend.Enabled AndAlso btnSend.Text = "SEND"))
    End Sub

    Private Sub AutoTesterGoe(arg As AutoTesterGoeArgs)
        ' Values outside -5 to 5 are ignored, since they have no button; for example, -2 maps to
        ' btnGOE3.
        If arg.Element.GOE < -5 OrElse arg.Element.GOE > 5 Then Return
        DoElmClicked(arg.Element.Number)
        ' DoElmClicked ignores hidden rows, so the click is made only if the requested row really
        ' became the input row. PerformClick goes through btnGOE_Click, which logs the GOE, sends
        ' the marks and moves to the next row.
        If gintCurrentElePos = arg.Element.Number AndAlso btnGOE(arg.Element.GOE + 5).Enabled Then
            btnGOE(arg.Element.GOE + 5).PerformClick()
        End If
    End Sub

    Private Sub AutoTesterPc(arg As AutoTesterPcArgs)
        With arg.ProgramComponent
            If .Number >= 1 AndAlso .Number <= 5 AndAlso pnlPcBase(.Number).Visible AndAlso gbolJugeInput Then
                ' The points are built as integer part, ".", decimal part; for example, 7 and 25
                ' give "7.25". Hidden slots and locked input are skipped.
                SetPcPoint(.Number, .IntegerPart & "." & .DecimalPart)
            End If
        End With
    End Sub
#End Region

#Region "Video"
    ''' <summary>The video panel holds ctrlVideo, reached late-bound through pctrlVideo.</summary>
    Private Sub InitializeVideoCtrl()
        ' Settings are read before the control exists, so ctrlVideo can use them when it is
        ' created.
        GetSettings()
        Dim ctrl As New ctrlVideo()
        ctrl.Dock = DockStyle.Fill
        pnlVideo.Controls.Add(ctrl)
        ' pctrlVideo stays Nothing when video is off, which is what makes every Video wrapper
        ' below return early.
        pctrlVideo = ctrl
    End Sub

    Public Sub ViewLoading(ByVal method As DoMethodLoding)
        ' With LoadingDisp on, the loading cover is shown while the method runs.
        If gstrLoadingDisp = "true" Then
            Dim frm As New frmLoad()
            frm.Show(Me)
            ' DoEvents lets the loading cover paint before method runs on the UI thread and blocks
            ' it.
            Application.DoEvents()
            method()
            ' The cover is closed only if method has not already disposed of it.
            If Not frm.IsDisposed Then frm.Close()
        Else
            method()
        End If
    End Sub

    Public Sub InitializeVideoController()
        If pctrlVideo Is Nothing Then Return
        pctrlVideo.LoadVideo()
    End Sub

    Public Sub VideoResetVideoProc()
        If pctrlVideo Is Nothing Then Return
        pctrlVideo.ResetVideoProc()
    End Sub

    Private Sub VideoResetProcSub()
        If pctrlVideo Is Nothing Then Return
        pctrlVideo.ResetProcSub()
    End Sub

    Private Sub VideoStartVcRecording()
        If pctrlVideo Is Nothing Then Return
        pctrlVideo.startVcRecording()
    End Sub

    Private Sub VideoStopVcRecording()
        If pctrlVideo Is Nothing Then Return
        pctrlVideo.stopVcRecording()
    End Sub

    Private Sub VideoProgramTime()
        If pctrlVideo Is Nothing Then Return
        pctrlVideo.VideoProgramTime()
    End Sub

    Private Sub VideoCalcGap()
        If pctrlVideo Is Nothing Then Return
        pctrlVideo.CalcGap()
    End Sub

    Private Function VideoCalcTimeShift(ByVal strTime As String) As String
        ' Without video the time is returned unchanged, so callers can use the result either way.
        If pctrlVideo Is Nothing Then Return strTime
        Return pctrlVideo.CalcTimeShift(strTime)
    End Function

    Private Function ReflectVideoConfigInVideoController() As Boolean
        ' False tells the caller that no video configuration was applied because there is no video
        ' control.
        If pctrlVideo Is Nothing Then Return False
        pctrlVideo.ReflectVideoConfig()
        Return True
    End Function

    Private Function IsUsedMeasurementTime() As Boolean
        If pctrlVideo Is Nothing Then Return False
        Return pctrlVideo.IsUsedMeasurementTime()
    End Function

    Private Sub btnMeasurementProgramTime_Click(sender As Object, e As EventArgs)
        gLogger.WriteOpeLog("Click Measure on Main screan.", gclsInitRS.IdentificationCode)
        If pctrlVideo Is Nothing Then Return
        ' Switches the video control to measured program time; without a video control, the click
        ' only logs.
        pctrlVideo.UseMeasurementTime(True)
    End Sub
#End Region

End Class
