' Drives the competitor display form: it clears and relabels the screen, opens two sockets, and
' turns split message fields into a ranking list and up to fifteen element rows. SetResults fills
' the pstrRnkPl, pstrRnkName and pstrRnkPoint arrays, DispResults draws a ten-row window of them
' around the current competitor, and DispResultsSub scrolls that window by five. Element rows
' share the gintInfo array: each row's text is written, ExtractInfoFromElement turns its markers
' into bits through SetInfoStatus, and SetInfo paints the mark. InsertElements and DeleteElements
' move text, colours and gintInfo together, so the bits stay with their rows. The lblAddInfo
' column gets its caption and colours from the category through ChangeAdditionalInfo, while the
' second-half and dance-fall routines only switch each cell's visibility.
Imports BELREVIK.modJudge
Imports GrapeCity.Win.PlusPak
Imports System.Net.Sockets

Partial Public Class frmMainCis
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Blanks the header, the planned elements and the ranking table. When bolFirstFlag is False,
    ''' lblSpecial and lblpoint keep their text.
    ''' </summary>
    Private Sub InitialProc(ByVal bolFirstFlag As Boolean)
        gLogger.WriteAppLog("Initialization Process.", gclsInitRS.IdentificationCode)

        lblTime.Text = ""
        lblTimer.Text = ""
        btnUp.Visible = False
        btnDown.Visible = False
        lblCategory.Text = ""
        lblSegment.Text = ""
        lblOrder.Text = ""
        lblName1.Text = ""
        lblClub1.Text = ""
        lblName2.Text = ""
        lblClub2.Text = ""
        If bolFirstFlag = True Then
            lblSpecial.Text = ""
            lblpoint.Text = ""
        End If
        lblTimer.Text = ""
        lblTime.Text = ""

        ' The score labels are cleared by the shared helper, which the rest of this file does not
        ' call.
        ResetCompetitorPontAndRank()

        Dim i As Integer
        For i = 1 To 15
            lblElmPlan.Item(i).Text = ""
        Next
        For i = 1 To 10
            lblRnkPl.Item(i).Text = ""
            lblRnkPl.Item(i).BackColor = Color.White
            lblRnkName.Item(i).Text = ""
            lblRnkName.Item(i).BackColor = Color.White
            lblRnkPoint.Item(i).Text = ""
            lblRnkPoint.Item(i).BackColor = Color.White
        Next

        ' A selection from 41 to 45 maps to "CIS1" to "CIS5"; for example "43" gives "CIS3". Any
        ' other number leaves gstrPrevFunction unchanged.
        Select Case CInt(gstrSelectedNo)
            Case 41 To 45
                gstrPrevFunction = "CIS" & (CInt(gstrSelectedNo) - 40).ToString
        End Select
        ' Title labels are rewritten only for "english". Other languages keep whatever text the
        ' labels already have.
        If gstrSelectLanguage = "english" Then
            setTitleEnglish()
        End If
    End Sub

    ''' <summary>
    ''' Clears the performed-element side: all fourteen status lights (indices 0 to 13) and rows 1
    ''' to 15. The element counters are zeroed before DispStatus receives ST_RESET.
    ''' </summary>
    Private Sub ResetProc()
        gLogger.WriteAppLog("Reset Process.", gclsInitRS.IdentificationCode)
        Dim j As Integer
        For j = 0 To 13
            lblStatus.Item(j).BackColor = Color.White
        Next

        For j = 1 To 15
            ' The flag bits are zeroed and the row is recoloured directly instead of through
            ' SetInfo, so the info text has to be blanked by hand on the next lines.
            gintInfo(j) = 0
            lblElmNo(j).BackColor = Color.Navy

            lblElmExec.Item(j).Text = ""
            lblElmInfo.Item(j).Text = ""

            lblElmInfo.Item(j).BackColor = Color.Black
            lblAddInfo(j).Visible = False

        Next

        lblTcDeduction.Text = ""
        lblRefereeDeduction.Text = ""
        lblbonusPoint.Text = ""
        gintCurrentElePos = 0
        gintMaxElements = 0

        DispStatus(Me, ST_RESET)

    End Sub

    ''' <summary>
    ''' Replaces the caption of each title label with English text. It is called only from
    ''' InitialProc.
    ''' </summary>
    Private Sub setTitleEnglish()
        lblRkName.Text = "Competitor"
        lblRkPoint.Text = "Score"

        lblPElementsTitle.Text = "Planned Element"
        lblExcutedElementsTitle.Text = "Performed Element"

        lblOrderTitle.Text = "St. Odr."
        lblName1Title.Text = "Comp.1"
        lblClub1Title.Text = "Nation"
        lblName2Title.Text = "Comp.2"
        lblClub2Title.Text = "Nation"

        lblTesTitle.Text = "Total Element Score"
        lblPcsTitle.Text = "Program Content Score"
        lblPcsDetailsTitle.Text = "PCS Detail"

        lblDedTitle.Text = "Deduction Score"

        lblSegmentRankTitle.Text = "Segment Score/Rank"
        lblCombinedRankTitle.Text = "Total Score/Rank"

        lblTcDeductionTitle.Text = "Deduction By TC"
        lblRefereeDeductionTitle.Text = "Deduction By ER"

        lblbonusTitle.Text = "Bonus"

    End Sub

    ''' <summary>
    ''' Clears the element, program-content, deduction, segment and combined score labels, and the
    ''' five PC point slots.
    ''' </summary>
    Private Sub ResetCompetitorPontAndRank()
        lblTesPoint.Text = ""
        lblPcsPoint.Text = ""
        lblDedPoint.Text = ""
        For i As Integer = 1 To 5
            lblPcPoint.Item(i).Text = ""
        Next
        lblSegmentPoint.Text = ""
        lblSegmentSB.Text = ""
        lblSegmentRank.Text = ""
        lblCombinedPoint.Text = ""
        lblCombinedSB.Text = ""
        lblCombinedRank.Text = ""
    End Sub

    ''' <summary>
    ''' Returns True only when ComnetSocket.Connect returns without throwing. Any exception is
    ''' logged and returns False after the retry timer is armed.
    ''' </summary>
    Public Function Connect(ByVal host As String, ByVal port As Integer) As Boolean
        gLogger.WriteAppLog("Socket1 is going to be connected.", gclsInitRS.IdentificationCode)

        Try
            'set parameters 
            Me.ComnetSocket.RemotePort = port
            Me.ComnetSocket.RemoteIP = host

            Me.ComnetSocket.Connect()

            Return True

        Catch ex As Exception

            gLogger.WriteWarnLog("Socket1 connection Error." & ex.Message, gclsInitRS.IdentificationCode)

            ' Schedule connection after delay event.
            timTcpConnect.Enabled = True
            Return False

        End Try
    End Function

    ''' <summary>
    ''' Same sequence as Connect, but it uses the second socket and its own timer, timTcpConnect2,
    ''' so the two links retry independently.
    ''' </summary>
    Public Function Connect2(ByVal host As String, ByVal port As Integer) As Boolean
        gLogger.WriteAppLog("Socket2 is going to be connected.", gclsInitRS.IdentificationCode)

        Try

            'set parameters 
            ComnetSocket2.RemotePort = port
            ComnetSocket2.RemoteIP = host

            ComnetSocket2.Connect()

            Return True

        Catch ex As Exception

            gLogger.WriteWarnLog("Socket2 connection Error." & ex.Message, gclsInitRS.IdentificationCode)

            ' Schedule connection after delay event.
            timTcpConnect2.Enabled = True
            Return False

        End Try
    End Function

    ''' <summary>
    ''' Calls from a non-UI thread are sent back through Invoke, which waits for the UI thread to
    ''' run this same method. "Primary" updates the primary label, and any other value updates the
    ''' backup label.
    ''' </summary>
    Public Sub DispNetworkStatus(ByVal strWhich As String, ByVal col As Color, ByVal strStatus As String)

        If Me.InvokeRequired Then
            Dim d As New DispNetworkStatusInvoker(AddressOf DispNetworkStatus)
            Me.Invoke(d, New Object() {strWhich, col, strStatus})
        Else
            If strWhich = "Primary" Then
                lblPrimaryStatus.BackColor = col
                lblPrimaryStatus.Text = strStatus
            Else
                lblBackupStatus.BackColor = col
                lblBackupStatus.Text = strStatus
            End If
        End If
    End Sub

    ''' <summary>
    ''' strPC(2) is the slot number, implicitly converted from its string, and strPC(3) equal to 1
    ''' shows that slot's title and point, while any other number hides them. strPC(5) becomes the
    ''' title. The remaining fields are not read here.
    ''' </summary>
    Private Sub SetPc(ByVal strPC() As String)
        Dim intSlot As Integer

        intSlot = strPC(2)

        If CInt(strPC(3)) = 1 Then
            lblPcTitle.Item(intSlot).Visible = True
            lblPcPoint.Item(intSlot).Visible = True
        Else
            lblPcTitle.Item(intSlot).Visible = False
            lblPcPoint.Item(intSlot).Visible = False
        End If

        lblPcTitle.Item(intSlot).Text = strPC(5)

    End Sub

    ''' <summary>
    ''' strDim holds seven-field records starting at index 1: rank position, place, first name,
    ''' second name, field 4, (field 5 not read), and score. Example: UBound 15 gives 15 \ 7 = 2
    ''' records at indices 1–7 and 8–14, and index 15 is the current competitor number. With UBound
    ''' 14 there is no trailing number, so the arrays are filled but nothing is drawn.
    ''' </summary>
    Private Sub SetResults(ByVal strDim() As String)
        Dim pos As Integer
        Dim rkPosition As Integer
        Dim i As Integer
        Dim j As Integer

        pintResultDataMax = UBound(strDim) \ 7

        For i = 1 To pintResultDataMax
            pos = (i - 1) * 7 + 1

            ' "Q" and "WD" are stripped before CInt, so a value such as "3Q" becomes position 3.
            ' Any other non-numeric text throws.
            rkPosition = CInt(strDim(pos).Replace("Q", "").Replace("WD", ""))

            ' A record for position 1 wipes every stored entry first. Records handled earlier in
            ' the same message are therefore lost if they come before it.
            If rkPosition = 1 Then
                For j = 1 To UBound(pstrRnkPl)
                    pstrRnkPl(j) = ""
                    pstrRnkName(j) = ""
                    pstrRnkPoint(j) = ""
                Next
            End If

            pstrRnkPl(rkPosition) = Trim(strDim(pos + 1).Replace("Q", "").Replace("WD", ""))
            ' Category "S" shows only the first name. Otherwise, when a second name is present,
            ' both names are cut to 15 characters plus "..." and placed on two lines; for non-"J"
            ' languages the first line also carries field 4 in brackets and the second starts with
            ' " / ". When there is no second name, field 4 is put on the second line.
            If gstrCategoryChar = "S" Then
                pstrRnkName(rkPosition) = Trim(strDim(pos + 2))
            Else
                If strDim(pos + 3) <> "" Then
                    If gstrLang = "J" Then
                        If Trim(strDim(pos + 2)).Length > 15 Then
                            pstrRnkName(rkPosition) = Trim(strDim(pos + 2)).Substring(0, 15) & "..."
                        Else
                            pstrRnkName(rkPosition) = Trim(strDim(pos + 2))
                        End If
                        If Trim(strDim(pos + 3)).Length > 15 Then
                            pstrRnkName(rkPosition) &= vbCrLf & Trim(strDim(pos + 3)).Substring(0, 15) & "..."
                        Else
                            pstrRnkName(rkPosition) &= vbCrLf & Trim(strDim(pos + 3))
                        End If
                    Else
                        If Trim(strDim(pos + 2)).Length > 15 Then
                            pstrRnkName(rkPosition) = "(" & Trim(strDim(pos + 4)) & ") " & Trim(strDim(pos + 2)).Substring(0, 15) & "..."
                        Else
                            pstrRnkName(rkPosition) = "(" & Trim(strDim(pos + 4)) & ") " & Trim(strDim(pos + 2))

                        End If
                        If Trim(strDim(pos + 3)).Length > 15 Then
                            pstrRnkName(rkPosition) &= vbCrLf & " / " & Trim(strDim(pos + 3)).Substring(0, 15) & "..."
                        Else
                            pstrRnkName(rkPosition) &= vbCrLf & " / " & Trim(strDim(pos + 3))

                        End If
                    End If
                Else
                    pstrRnkName(rkPosition) = Trim(strDim(pos + 2))
                    If pstrRnkName(rkPosition).Length > 15 Then
                        pstrRnkName(rkPosition) = Trim(strDim(pos + 2)).Substring(0, 15) & "..."
                    End If
                    pstrRnkName(rkPosition) &= vbCrLf & RTrim(strDim(pos + 4))
                End If
            End If
            pstrRnkPoint(rkPosition) = Trim(strDim(pos + 6))
        Next
        ' The trailing field exists only when the array length is not a multiple of seven. It
        ' triggers the redraw, the status update and the 150 ms timer, with pintFlush reset to 0.
        If UBound(strDim) > pintResultDataMax * 7 Then
            pintCurrentNo = CInt(strDim(UBound(strDim)))
            DispResults()
            DispStatus(Me, ST_UPDATE_RESULTS)
            pintFlush = 0
            timTimer.Interval = 150
            timTimer.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Draws ten rows starting at pintSt, which is the current competitor minus 5, limited to 1 and
    ''' to pintResultDataMax - 9. Example: 24 entries and current 12 give rows 7–16, with the
    ''' current competitor in row 6; current 22 gives 17, which is limited to 15, showing rows
    ''' 15–24.
    ''' </summary>
    Private Sub DispResults()
        Dim j As Integer

        For j = 1 To 10
            lblRnkPl.Item(j).BackColor = Color.White
            lblRnkName.Item(j).BackColor = Color.White
            lblRnkPoint.Item(j).BackColor = Color.White
        Next

        pintSt = pintCurrentNo - 5

        If pintSt < 1 Then
            pintSt = 1
        End If

        If pintSt + 9 > pintResultDataMax Then
            pintSt = pintResultDataMax - 9
            If pintSt < 1 Then
                pintSt = 1
            End If
        End If

        Dim intPst As Integer = 1

        ' Drawing stops at the first empty place. Only when all ten rows are filled are the scroll
        ' buttons shown.
        For j = pintSt To pintSt + 9
            If Trim(pstrRnkPl(j)) = "" Then

                Exit For
            End If

            lblRnkPl.Item(intPst).Text = pstrRnkPl(j)
            lblRnkName.Item(intPst).Text = pstrRnkName(j)
            lblRnkPoint.Item(intPst).Text = pstrRnkPoint(j)

            If j = pintCurrentNo Then
                ' The current competitor's row is tinted. The three-argument colour in
                ' DispResultsSub gives the same opaque colour.
                lblRnkPl.Item(intPst).BackColor = Color.FromArgb(255, 255, 204, 255)
                lblRnkName.Item(intPst).BackColor = Color.FromArgb(255, 255, 204, 255)
                lblRnkPoint.Item(intPst).BackColor = Color.FromArgb(255, 255, 204, 255)
            End If

            intPst += 1
        Next
        If intPst <= 10 Then
            For ii As Integer = intPst To 10
                lblRnkPl.Item(ii).Text = ""
                lblRnkName.Item(ii).Text = ""
                lblRnkPoint.Item(ii).Text = ""
            Next
            btnUp.Visible = False
            btnDown.Visible = False
        Else
            btnUp.Visible = True
            btnDown.Visible = True
        End If


    End Sub

    ''' <summary>
    ''' intDir 0 scrolls up and any other value scrolls down, five entries at a time, with the same
    ''' limits as DispResults. Example with 24 entries: pintSt goes 1, 6, 11, then 16, which is
    ''' limited to 15. The call does nothing when already at the top or bottom, and it leaves the
    ''' button visibility as it is.
    ''' </summary>
    Private Sub DispResultsSub(ByVal intDir As Integer)
        Dim j As Integer

        If intDir = 0 And pintSt = 1 Then
            Exit Sub
        ElseIf intDir = 1 And pintSt + 9 >= pintResultDataMax Then
            Exit Sub
        End If
        For j = 1 To 10
            lblRnkPl.Item(j).BackColor = Color.White
            lblRnkName.Item(j).BackColor = Color.White
            lblRnkPoint.Item(j).BackColor = Color.White
        Next

        If intDir = 0 Then  'up
            pintSt = pintSt - 5
            If pintSt < 1 Then
                pintSt = 1
            End If
        Else    'down
            pintSt = pintSt + 5
            If pintSt + 9 > pintResultDataMax Then
                pintSt = pintResultDataMax - 9
                If pintSt < 1 Then
                    pintSt = 1
                End If
            End If
        End If

        Dim intPst As Integer = 1

        For j = pintSt To pintSt + 9
            ' Rows after the first empty place are blanked below, so a shorter list leaves no
            ' stale names.
            If Trim(pstrRnkPl(j)) = "" Then
                Exit For
            End If

            lblRnkPl.Item(intPst).Text = pstrRnkPl(j)
            lblRnkName.Item(intPst).Text = pstrRnkName(j)
            lblRnkPoint.Item(intPst).Text = pstrRnkPoint(j)

            If j = pintCurrentNo Then
                lblRnkPl.Item(intPst).BackColor = Color.FromArgb(255, 204, 255)
                lblRnkName.Item(intPst).BackColor = Color.FromArgb(255, 204, 255)
                lblRnkPoint.Item(intPst).BackColor = Color.FromArgb(255, 204, 255)
            End If

            intPst += 1
        Next

        If intPst <= 10 Then
            For ii As Integer = intPst To 10
                lblRnkPl.Item(ii).Text = ""
                lblRnkName.Item(ii).Text = ""
                lblRnkPoint.Item(ii).Text = ""
            Next

        End If

    End Sub

    ''' <summary>
    ''' Expects the element number at index 1, the element text at index 2 and a number at index 3.
    ''' Fewer than four entries, or number 0, changes nothing. CInt still runs on index 3, so
    ''' non-numeric text there throws before the row is written.
    ''' </summary>
    Private Sub SetElement(ByVal strcmd() As String)
        Dim intNum As Integer
        Dim strElement As String
        Dim intEq As Integer
        If strcmd.Length >= 4 Then

            intNum = CInt(strcmd(1))
            If intNum <> 0 Then

                strElement = strcmd(2).Trim()
                intEq = CInt(strcmd(3))

                lblElmExec.Item(intNum).Text = strElement
                ExtractInfoFromElement(strElement, intNum)

            End If

        End If
    End Sub

    ''' <summary>
    ''' Markers are tested as substrings of the performed element text, and SetInfo repaints after
    ''' each group. "&lt;&lt;" is tested before "&lt;" because "&lt;&lt;" also contains "&lt;".
    ''' </summary>
    Private Sub ExtractInfoFromElement(element As String, number As Integer)
        ' Each marker sets or clears its own bit in gintInfo(number), and SetInfo redraws from
        ' those bits. INFO_KICKOUT is "*", INFO_EDGE "e", INFO_ATTENTION "!", INFO_ESU "S",
        ' INFO_DOWNGRADE "<<", INFO_UNDERROTATION "<", INFO_LANDED_QUARTER "q" and
        ' INFO_LIFT_TIMEOVER ">".
        If InStr(1, element, "*") <> 0 Then
            SetInfoStatus(number, INFO_KICKOUT, True)

        Else
            SetInfoStatus(number, INFO_KICKOUT, False)

        End If
        SetInfo(number)

        If gstrCategoryChar <> "S" Then
            ' In category "D", "e" sets nothing here, and the attention bit is handled by the "D"
            ' block further down.
            If InStr(1, element, "e") <> 0 Then
                If gstrCategoryChar <> "D" Then
                    SetInfoStatus(number, INFO_EDGE, True)
                    SetInfoStatus(number, INFO_ATTENTION, False)
                End If
            ElseIf InStr(1, element, "!") <> 0 Then
                SetInfoStatus(number, INFO_ATTENTION, True)
                SetInfoStatus(number, INFO_EDGE, False)
            Else
                SetInfoStatus(number, INFO_EDGE, False)
                SetInfoStatus(number, INFO_ATTENTION, False)
            End If

            If element <> "" Then
                ' The ESU bit is set only for category "D" elements of at least three characters
                ' that contain one of the listed codes and end in "S". For other categories a
                ' non-empty element leaves the bit as it was.
                If gstrCategoryChar = "D" And element.Length >= 3 Then
                    If element.Contains("PSt") Or element.Contains("SyTw") Or element.Contains("SqTw") Or element.Contains("OFSt") Or element.Contains("TTF") Then
                        If element.Substring(element.Length - 1, 1) = "S" Then
                            SetInfoStatus(number, INFO_ESU, True)
                        Else
                            SetInfoStatus(number, INFO_ESU, False)
                        End If
                    Else
                        SetInfoStatus(number, INFO_ESU, False)
                    End If
                End If
            Else
                SetInfoStatus(number, INFO_ESU, False)
            End If

            If InStr(1, element, "<<") <> 0 Then
                SetInfoStatus(number, INFO_DOWNGRADE, True)
                SetInfoStatus(number, INFO_UNDERROTATION, False)
                SetInfoStatus(number, INFO_LANDED_QUARTER, False)
            ElseIf InStr(1, element, "<") <> 0 Then
                SetInfoStatus(number, INFO_DOWNGRADE, False)
                SetInfoStatus(number, INFO_UNDERROTATION, True)
                SetInfoStatus(number, INFO_LANDED_QUARTER, False)

            ElseIf InStr(1, element, "q") <> 0 Then
                If CheckJumpElements(element) Then
                    SetInfoStatus(number, INFO_DOWNGRADE, False)
                    SetInfoStatus(number, INFO_UNDERROTATION, False)
                    SetInfoStatus(number, INFO_LANDED_QUARTER, True)
                End If

            Else
                SetInfoStatus(number, INFO_DOWNGRADE, False)
                SetInfoStatus(number, INFO_UNDERROTATION, False)
                SetInfoStatus(number, INFO_LANDED_QUARTER, False)

            End If

            SetInfo(number)

        End If

        ' Category "D" also ran the block above, so its downgrade and underrotation bits were
        ' already set from "<<" and "<" there. This block adds the ">" bit and re-reads "!".
        If gstrCategoryChar = "D" Then

            If InStr(1, element, ">") <> 0 Then
                SetInfoStatus(number, INFO_LIFT_TIMEOVER, True)
            Else
                SetInfoStatus(number, INFO_LIFT_TIMEOVER, False)
            End If

            If InStr(1, element, "<<") <> 0 Then
                SetInfoStatus(number, INFO_DOWNGRADE, True)
            ElseIf InStr(1, element, "<") <> 0 Then
                SetInfoStatus(number, INFO_UNDERROTATION, True)
            Else
                SetInfoStatus(number, INFO_DOWNGRADE, False)
                SetInfoStatus(number, INFO_UNDERROTATION, False)
            End If

            If InStr(1, element, "!") <> 0 Then
                SetInfoStatus(number, INFO_ATTENTION, True)
            Else
                SetInfoStatus(number, INFO_ATTENTION, False)
            End If
            SetInfo(number)

        End If
    End Sub


    ''' <summary>
    ''' Elements arrive as triples from index 2: number, text and the numeric field. Each triple is
    ''' copied into indices 1–3 of strEle so that SetElement can read it. Example: length 8 gives (8
    ''' - 2) \ 3 = 2 triples, at indices 2–4 and 5–7. At most sixteen triples are read.
    ''' </summary>
    Private Sub SetRsElements(ByVal strcmd() As String)
        Dim intFieldsPerElement As Integer
        Dim i As Integer
        Dim strEle() As String = {"", "", "", ""}

        If strcmd.Length >= 2 Then
            intFieldsPerElement = 3

            For i = 0 To (strcmd.Length - 2) \ 3 - 1

                If i = 16 Then
                    Exit For
                End If

                strEle(1) = strcmd(2 + i * intFieldsPerElement + 0)
                strEle(2) = strcmd(2 + i * intFieldsPerElement + 1)
                strEle(3) = strcmd(2 + i * intFieldsPerElement + 2)
                SetElement(strEle)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Reads pairs from index 1: the row label text at 2k-1 and the element at 2k. It stops when 2k
    ''' reaches Count - 1. Example: with seven entries, rows 1 and 2 come from indices 1–4, and
    ''' indices 5 and 6 are not read.
    ''' </summary>
    Private Sub RecoveryCISElements(ByVal strcmd() As String)
        Dim intLine As Integer

        If strcmd.Length >= 2 Then

            For intLine = 1 To 15
                If (intLine * 2) >= strcmd.Count - 1 Then
                    Exit For
                End If

                lblElmNo.Item(intLine).Text = strcmd((intLine * 2) - 1)
                lblElmExec.Item(intLine).Text = strcmd((intLine * 2))
                ExtractInfoFromElement(strcmd(intLine * 2), intLine)

            Next
        End If

    End Sub

    ''' <summary>
    ''' The cases are tested from INFO_NOVALUE down to INFO_REVIEW, and the first one the value
    ''' reaches wins. Each row therefore shows a single mark even when several bits are set. Row 0
    ''' is ignored, and a value of 0 blanks the cell without touching ForeColor.
    ''' </summary>
    Private Sub SetInfo(ByVal intLine As Integer)
        Dim strInfo As String = ""

        If intLine = 0 Then
            Return
        End If

        Select Case gintInfo(intLine)
            Case 0   'NONE
                lblElmInfo(intLine).BackColor = Color.Black
                strInfo = ""

            Case Is >= INFO_NOVALUE    'NO VALUE
                lblElmInfo(intLine).BackColor = Color.Black
                lblElmInfo(intLine).ForeColor = Color.White
                strInfo = "NV"
            ' Values from INFO_SYS_FALL (4096) up to 8191 show "F", extended to "F*" when the
            ' INFO_KICKOUT bit is also set, e.g. &H1800 shows "F*".
            Case Is >= INFO_SYS_FALL
                lblElmInfo(intLine).BackColor = Color.Black
                lblElmInfo(intLine).ForeColor = Color.White
                strInfo = "F"
                If (gintInfo(intLine) And INFO_KICKOUT) = INFO_KICKOUT Then
                    strInfo = "F*"
                End If
            Case Is >= INFO_KICKOUT    '*
                lblElmInfo(intLine).BackColor = Color.Black
                lblElmInfo(intLine).ForeColor = Color.White
                strInfo = "*"
            Case Is >= INFO_LIFT_TIMEOVER   '>
                lblElmInfo(intLine).BackColor = Color.Black
                lblElmInfo(intLine).ForeColor = Color.White
                strInfo = ">"
            Case Is >= INFO_REPEATED    'r
                lblElmInfo(intLine).BackColor = Color.Black
                lblElmInfo(intLine).ForeColor = Color.White
                strInfo = "r"
            Case Is >= INFO_ESU    'S
                lblElmInfo(intLine).BackColor = Color.Black
                lblElmInfo(intLine).ForeColor = Color.White
                strInfo = "S"
            Case Is >= INFO_EDGE   'e
                lblElmInfo(intLine).BackColor = Color.Black
                lblElmInfo(intLine).ForeColor = Color.White
                strInfo = "e"
            Case Is >= INFO_ATTENTION   '!
                lblElmInfo(intLine).BackColor = Color.Black
                lblElmInfo(intLine).ForeColor = Color.White
                strInfo = "!"
            Case Is >= INFO_DOWNGRADE   '<<
                lblElmInfo(intLine).BackColor = Color.Black
                lblElmInfo(intLine).ForeColor = Color.White
                strInfo = "<<"
            Case Is >= INFO_UNDERROTATION   '<
                lblElmInfo(intLine).BackColor = Color.Black
                lblElmInfo(intLine).ForeColor = Color.White
                strInfo = "<"
            Case Is >= INFO_LANDED_QUARTER    'q
                lblElmInfo(intLine).BackColor = Color.Black
                lblElmInfo(intLine).ForeColor = Color.White
                strInfo = "q"
            Case Is >= INFO_REVIEW
                ' Only this branch paints the number label red. ResetProc and InsertElements set
                ' it back to navy.
                lblElmNo(intLine).BackColor = Color.Red
                lblElmNo(intLine).ForeColor = Color.White

                If gintInfo(intLine) < INFO_LANDED_QUARTER Then
                    lblElmInfo(intLine).BackColor = Color.Black
                    strInfo = ""    'No Jump
                End If

        End Select

        lblElmInfo(intLine).Text = strInfo

    End Sub

    ''' <summary>
    ''' strEle(1) is the insert position j. Rows j to 14 move down one, row 15 is overwritten, and
    ''' row j is left empty with its flags at 0. Example j=3: row 14 goes to 15 and so on down to
    ''' row 3 going to 4, then row 3 is cleared. j equal to 0 or 14 does nothing. The row number
    ''' label text is not moved, only its colour.
    ''' </summary>
    Private Sub InsertElements(ByVal strEle() As String)
        Dim i As Integer
        Dim j As Integer

        If strEle Is Nothing Then
            Return
        End If
        If strEle.Length >= 2 Then
            j = CInt(strEle(1))
            If j <> 0 And j <> 14 Then
                For i = 14 To j Step -1
                    lblElmExec(i + 1).Text = lblElmExec(i).Text
                    lblElmInfo(i + 1).Text = lblElmInfo(i).Text
                    lblElmInfo(i + 1).ForeColor = lblElmInfo(i).ForeColor
                    lblElmInfo(i + 1).BackColor = lblElmInfo(i).BackColor
                    lblElmNo(i + 1).BackColor = lblElmNo(i).BackColor
                    gintInfo(i + 1) = gintInfo(i)
                    lblAddInfo(i + 1).Visible = lblAddInfo(i).Visible
                Next

                lblElmNo(j).BackColor = Color.Navy
                lblElmExec(j).Text = ""
                gintInfo(j) = 0
                SetInfo(j)
                lblAddInfo(j).Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves rows intPos+1 to 14 up one and blanks row 14. Row 15 is left as it is. Example
    ''' intPos=5: row 6 goes to 5 and so on up to row 14 going to 13.
    ''' </summary>
    Private Sub DeleteElements(ByVal intPos As Integer)
        Dim i As Integer
        For i = intPos + 1 To 14

            lblElmExec(i - 1).Text = lblElmExec(i).Text
            lblElmInfo(i - 1).Text = lblElmInfo(i).Text
            lblElmInfo(i - 1).ForeColor = lblElmInfo(i).ForeColor
            lblElmInfo(i - 1).BackColor = lblElmInfo(i).BackColor
            lblElmNo(i - 1).BackColor = lblElmNo(i).BackColor
            gintInfo(i - 1) = gintInfo(i)
            lblAddInfo(i - 1).Visible = lblAddInfo(i).Visible
        Next

        lblElmExec(14).Text = ""
        gintInfo(14) = 0
        lblAddInfo(14).Visible = False
        SetInfo(14)

    End Sub

    ''' <summary>
    ''' A row number of 0 or below is ignored. Flag 0 hides the marker and any other value shows it.
    ''' </summary>
    Private Sub setSecondHalf(intLine As Integer, intDispFlag As Integer)
        If intLine > 0 Then

            If intDispFlag = 0 Then
                lblAddInfo(intLine).Visible = False
            Else
                lblAddInfo(intLine).Visible = True

            End If
        End If

    End Sub

    ''' <summary>
    ''' Hides every marker, then from row intLine onward shows it only where IsJump accepts the
    ''' performed element. Example intLine 8: rows 1–7 stay hidden, and jumps in rows 8–15 are
    ''' marked.
    ''' </summary>
    Private Sub changeSecondHalfStartNum(intLine As Integer)
        Dim i As Integer = 0
        i = 1
        While i <= 15
            lblAddInfo(i).Visible = False

            If i >= intLine Then
                If IsJump(lblElmExec(i).Text) Then
                    setSecondHalf(i, 1)
                Else
                    setSecondHalf(i, 0)
                End If
            End If

            i += 1
        End While
    End Sub

    ''' <summary>
    ''' Row i is marked when strCmd(i) is "2", but only if index i + 1 also exists. Example: with
    ''' five entries, only rows 1–3 are checked and rows 4–15 stay hidden.
    ''' </summary>
    Private Sub changeSecondHalfBonus(strCmd() As String)
        Dim i As Integer = 1
        While i <= 15

            lblAddInfo(i).Visible = False
            If strCmd.Count >= i + 2 Then
                If "2" = strCmd(i) Then
                    setSecondHalf(i, 1)

                Else
                    setSecondHalf(i, 0)

                End If
            Else
                setSecondHalf(i, 0)

            End If
            i += 1
        End While
    End Sub

    ''' <summary>
    ''' "M" and "L" use the column for second-half marks and "D" uses it for falls. "P" and "S" hide
    ''' the title, and any other category leaves the title and cells unchanged.
    ''' </summary>
    Private Sub SetAdditionalControlByCategory()
        Select Case gstrCategoryChar
            Case "M", "L"
                lblAdditionalInfoTitle.Visible = True
                ChangeAdditionalInfo(AdditionalInfoEnum.SecondHalf)


            Case "P"
                lblAdditionalInfoTitle.Visible = False

            Case "D"
                lblAdditionalInfoTitle.Visible = True
                ChangeAdditionalInfo(AdditionalInfoEnum.Fall)

            Case "S"
                lblAdditionalInfoTitle.Visible = False

        End Select

    End Sub

    ''' <summary>
    ''' Sets the title and every cell's text and colours. Cell visibility is controlled separately
    ''' by the second-half and fall routines.
    ''' </summary>
    Private Sub ChangeAdditionalInfo(ByVal info As AdditionalInfoEnum)
        lblAdditionalInfoTitle.Text = info.GetDispalyTitle()
        For num As Integer = 1 To 15
            lblAddInfo(num).Text = info.GetDispalyName()
            Select Case info
                Case AdditionalInfoEnum.SecondHalf
                    lblAddInfo(num).BackColor = Color.White
                    lblAddInfo(num).ForeColor = Color.Black
                Case AdditionalInfoEnum.Fall
                    lblAddInfo(num).BackColor = Color.Black
                    lblAddInfo(num).ForeColor = Color.White
            End Select
        Next
    End Sub


    Private Sub AddDanceFall(ByVal elemNumber As String)
        VisibleDanceFall(elemNumber, True)
    End Sub

    Private Sub DeleteDanceFall(ByVal elemNumber As String)
        VisibleDanceFall(elemNumber, False)
    End Sub


    ''' <summary>
    ''' An element number that does not parse as an integer is ignored, so the cell keeps its state.
    ''' </summary>
    Private Sub VisibleDanceFall(ByVal elemNumber As String, ByVal isVisibled As Boolean)
        Dim num As Integer = 0
        If Integer.TryParse(elemNumber, num) Then
            lblAddInfo(num).Visible = isVisibled
        End If
    End Sub


End Class
