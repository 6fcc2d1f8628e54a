' Renders two screens onto the form's picture box bitmap: a seven-row ranking window centred on
' the current competitor, and a score card for the current competitor. Both methods first replace
' PicScreen.Image with a blank bitmap of the same size and draw on a Graphics object made from it.
' They then draw the background image and lay out text using positions, sizes, font sizes and
' colour names read from the INI sections "List" and "CurrentResult", mostly scaled by
' gdblScreenForceFactor. All data comes from shared globals such as gintCurrentPos,
' gintCurrentMax, gstrResults, gstrCategory, gstrSeasonBest and the gstrPersonal* arrays, so these
' must be filled before either method is called. Labels are drawn with PrintTextCho, and each
' score is drawn with PrintTextRight, which is given the far end of its column as the x value.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Security.Permissions
Imports System.Security.Cryptography

Partial Public Class frmScreen
    Inherits System.Windows.Forms.Form


#Region "NEW PROCEDURES to adopt national flag in to display Programe"

    ''' <summary>
    ''' Shows up to seven consecutive rows of gstrResults around gintCurrentPos. The first row is
    ''' clamped so the window stays inside 1..gintCurrentMax. For example, with current 9 and max 10
    ''' the start is 6, then 4, so rows 4 to 10 are shown.
    ''' </summary>
    Private Sub DispLeading_Old(g As Graphics, strData As String)

        Dim intX As Integer
        Dim intY As Integer
        Dim intW As Integer
        Dim intH As Integer


        Dim varTemp() As String
        Dim fontSmall As Font
        Dim intFontSize As Integer
        Dim colText As Color
        Dim intPos, intVGap, intRowY As Integer
        Dim intCPos As Integer
        Dim strDispClub As String = LCase(IniReadStr("List", "DispClub"))

        'top and bottom margin
        intVGap = CInt(Val(IniReadStr("List", "Line_Gap")) * gdblScreenForceFactor)

        'Get current position
        intCPos = gintCurrentPos - 3
        ' Near the top the start is clamped to 1. For example, current 2 gives -1, which becomes
        ' 1. If gintCurrentMax is below 7, the start also becomes 1, and the loop stops early at
        ' the first empty row.
        If intCPos < 1 Then intCPos = 1
        If intCPos + 6 > gintCurrentMax Then
            intCPos = gintCurrentMax - 6
            If intCPos < 1 Then intCPos = 1
        End If

        'background color
        With PicScreen
            ' The blank bitmap is made only when an image already exists. Because g is passed
            ' ByVal, the new Graphics replaces the caller's only inside this method. A new Bitmap
            ' is transparent, so the BackColor set below shows through wherever nothing is drawn.
            If Not PicScreen.Image Is Nothing Then
                PicScreen.Image.Dispose()
                PicScreen.Image = Nothing
                PicScreen.Image = New Bitmap(.Width, .Height)
                g = Graphics.FromImage(PicScreen.Image)
                .BackColor = Color.FromName(IniReadStr("Basic", "BackColor"))
            End If
        End With


        ' Errors while loading or drawing the background image are swallowed, so the ranking still
        ' renders without it. The check uses gstrMainGraphic, but the file loaded is
        ' gstrSubGraphic.
        Try

            'Main Graphis
            If gstrMainGraphic.Trim <> "none" Then
                Dim img As New Bitmap(gstrSubGraphic)
                g.DrawImage(img, -1, -1)
                img.Dispose()
            End If
        Catch ex As Exception
        End Try

        'Get data information
        varTemp = Split(strData, ":")


        ' Draws the fixed title "Intermediate Ranking" using the Title_* layout keys.
        GetPosition(IniReadStr("List", "Title_Position"), intX, intY)
        GetSize(IniReadStr("List", "Title_Size"), intW, intH)
        intFontSize = CInt(Val(IniReadStr("List", "Title_FontSize")) * gdblScreenForceFactor)
        colText = Color.FromName(IniReadStr("List", "Title_ForeColor"))
        fontSmall = New Font(FontKanji, intFontSize)
        PrintTextCho(g, "Intermediate Ranking",
                     fontSmall, colText, intX, intY, intW)


        ' Clearance is the row step in pixels. Unlike Line_Gap, it is not scaled by
        ' gdblScreenForceFactor.
        intPos = CInt(Val(IniReadStr("List", "Clearance")))
        GetPosition(IniReadStr("List", "No_Position"), intX, intY)
        intRowY = intY
        ' Seven rows, intCPos to intCPos + 6. An empty number column ends the whole method, not
        ' just the loop, so rows after a blank are never drawn.
        For i = intCPos To intCPos + 6
            If gstrResults(i, 1) = "" Then Exit Sub
            GetPosition(IniReadStr("List", "No_Position"), intX, intY)
            GetSize(IniReadStr("List", "No_Size"), intW, intH)
            ' This font size, read from No_FontSize, is reused for the name, mark and PB fonts
            ' below. No separate size key is read for those columns.
            intFontSize = CInt(Val(IniReadStr("List", "No_FontSize")) * gdblScreenForceFactor)
            colText = Color.FromName(IniReadStr("List", "No_ForeColor"))
            fontSmall = New Font(FontAlfa, intFontSize)
            ' The number is right-aligned to the end of its column and drawn 5 pixels lower than
            ' the other columns of the row.
            PrintTextRight(g, gstrResults(i, 1),
                           fontSmall, colText, intX + intW, intRowY + 5, intW)


            GetPosition(IniReadStr("List", "List_Position"), intX, intY)
            GetSize(IniReadStr("List", "List_Size"), intW, intH)
            ' Keeps the name column width so the later columns can be placed after it. For
            ' example, List x 100, List width 400 and Mark width 120 put the mark's right end at
            ' 620, and the PB text starts at 620.
            Dim intWPrev = intW
            colText = Color.FromName(IniReadStr("List", "List_ForeColor"))
            fontSmall = New Font(FontKanji, intFontSize)

            Dim strMergeName As String

            ' Pair categories P and D join the two names with "/". Other categories add the club
            ' with " - " only when DispClub is "yes"; that check ignores case because of LCase.
            If gstrCategory = "P" Or gstrCategory = "D" Then
                strMergeName = gstrResults(i, 2) & "/" & gstrResults(i, 3)
            Else
                If strDispClub = "yes" Then
                    strMergeName = gstrResults(i, 2) & " - " & gstrResults(i, 3)
                Else
                    strMergeName = gstrResults(i, 2)
                End If
            End If
            PrintTextCho(g, strMergeName,
                         fontSmall, colText, intX, intRowY, intW)
            GetSize(IniReadStr("List", "Mark_Size"), intW, intH)
            colText = Color.FromName(IniReadStr("List", "Mark_ForeColor"))
            fontSmall = New Font(FontAlfa, intFontSize)

            PrintTextRight(g, gstrResults(i, 4),
                               fontSmall, colText, intX + intWPrev + intW, intRowY, intW)
            ' Advances past the mark column, so the PB text starts right where the mark column
            ' ends.
            intWPrev = intWPrev + intW

            ' The best marker appears only on the current competitor's row, and only when
            ' gstrSeasonBest(2) is not "-". When PB_Debug is exactly "yes", the literal "PB" is
            ' printed instead of the value.
            If i = gintCurrentPos And gstrSeasonBest(2) <> "-" Then
                GetSize(IniReadStr("List", "PB_Size"), intW, intH)
                colText = Color.FromName(IniReadStr("List", "PB_ForeColor"))
                fontSmall = New Font(FontAlfa, intFontSize)
                If "yes" = IniReadStr("CurrentResult", "PB_Debug") Then   'added on 2023/02/18
                    PrintTextCho(g, "PB",
                                 fontSmall, colText, intX + intWPrev, intRowY, intW)
                Else
                    PrintTextCho(g, gstrSeasonBest(2),
                                 fontSmall, colText, intX + intWPrev, intRowY, intW)
                End If
            End If

            ' Moves down one row, then draws a two-pixel black separator intVGap above the new
            ' row's top. The line always spans x 0 to 1024, whatever the picture box width.
            intRowY = intRowY + intPos

            g.DrawLine(Pens.Black, 0, intRowY - intVGap, 1024, intRowY - intVGap)
            g.DrawLine(Pens.Black, 0, intRowY - intVGap + 1, 1024, intRowY - intVGap + 1)

        Next

    End Sub

    ''' <summary>
    ''' Draws the current competitor's card in this order: national flag and name, club, then the
    ''' score rows. The score rows are technical, components, optional deductions and bonus, total
    ''' with a best mark, and an optional segment rank. One y cursor steps down by Clearance for
    ''' each row.
    ''' </summary>
    Private Sub DispCurrent(g As Graphics, strData As String)
        ' Set only when this method created its own Graphics, so that only that object is disposed
        ' at the end.
        Dim bolOwnGraphics As Boolean

        ' Records which display was drawn last, before any drawing starts.
        pstrPrevDisplay = "DispCurrent"     'added on 2021/04/09

        Dim intX As Integer
        Dim intY As Integer
        Dim intW As Integer
        Dim intH As Integer


        Dim fontSmall As Font
        Dim intFontSize As Integer
        Dim colText As Color
        Dim intPos As Integer
        Dim intCurrentPos As Integer
        Dim intPosSegmentTotal As Integer

        Dim strDispClub As String = LCase(IniReadStr("List", "DispClub"))
        ' Flag offsets and zoom are all multiplied by gdblScreenForceFactor, including the zoom
        ' percentage. For example, zoom 50 with factor 1.5 becomes 75.
        Dim intVGapFlag As Integer = CInt(Val(IniReadStr("CurrentResult", "Flag_Top_Gap")) * gdblScreenForceFactor)
        Dim intHGapFlag As Integer = CInt(Val(IniReadStr("CurrentResult", "Flag_Right_Gap")) * gdblScreenForceFactor)
        Dim intZoomFlag As Integer = CInt(Val(IniReadStr("CurrentResult", "Flag_Zoom")) * gdblScreenForceFactor)
        Dim strFullPath As String
        Dim strFilePattern As String



        'background color
        With PicScreen
            If Not PicScreen.Image Is Nothing Then
                PicScreen.Image.Dispose()
                PicScreen.Image = Nothing
                PicScreen.Image = New Bitmap(.Width, .Height)
                Try
                    ' The caller's Graphics is disposed before switching to one on the new bitmap.
                    ' If either step throws, bolOwnGraphics stays False and drawing continues with
                    ' the existing g.
                    g.Dispose()
                    g = Graphics.FromImage(PicScreen.Image)
                    bolOwnGraphics = True
                Catch ex As Exception

                End Try
                .BackColor = Color.FromName(IniReadStr("Basic", "BackColor"))
            End If
        End With


        Try

            'Main Graphis
            If gstrMainGraphic.Trim <> "none" Then
                Dim img As New Bitmap(gstrSubGraphic)
                g.DrawImage(img, -1, -1)
                img.Dispose()
            End If
        Catch ex As Exception
        End Try

        ' In Japanese mode the global names are converted in place with Conv2Wide, so later
        ' readers of these globals see the converted text.
        If gstrLang = "J" Then
            gstrCompName1 = Conv2Wide(gstrCompName1)
            gstrCompName2 = Conv2Wide(gstrCompName2)
            gstrClubName1 = Conv2Wide(gstrClubName1)
            gstrClubName2 = Conv2Wide(gstrClubName2)
        End If

        GetPosition(IniReadStr("CurrentResult", "Name_Position"), intX, intY)
        GetSize(IniReadStr("CurrentResult", "Name_Size"), intW, intH)
        intFontSize = CInt(Val(IniReadStr("CurrentResult", "Name_FontSize")) * gdblScreenForceFactor)
        colText = Color.FromName(IniReadStr("CurrentResult", "Name_ForeColor"))

        If gstrLang = "E" Then
            fontSmall = New Font(FontAlfa, intFontSize)
        Else
            fontSmall = New Font(FontKanji, intFontSize)
        End If

        ' Horizontal shift for the name text. It stays 0 when flags are off or the flag image
        ' fails to load.
        Dim intNationalFlagWidth As Integer

        'Display national flag
        If gstrUsingNationalFlag = "yes" Then

            ' The flag path is built from the first club name. For example, club "ABC" with
            ' extension "png" gives "<flags folder>/lf_ABC.png".
            strFilePattern = gstrClubName1 & "." & pstrFlagsExtension
            strFullPath = gstrFlagsFolder & "/lf_" & strFilePattern

            Try

                Dim img As New Bitmap(strFullPath)
                ' Draws the flag scaled by the zoom percentage, for example a 120x80 image at zoom
                ' 50 is drawn 60x40. The name is then shifted right by 60 plus Flag_Right_Gap. A
                ' missing or unreadable file is ignored, and the name is drawn at intX.
                g.DrawImage(img, intX, intY + intVGapFlag, CInt(img.Width * (intZoomFlag / 100.0F)), CInt(img.Height * (intZoomFlag / 100.0F)))
                intNationalFlagWidth = CInt(img.Width * (intZoomFlag / 100.0F)) + intHGapFlag
                img.Dispose()

            Catch ex As Exception
            End Try

        Else
            'No national flag to be used
            intNationalFlagWidth = 0

        End If


        '===================================
        ' Competitors' Name Display Section
        '===================================
        Select Case gstrCategory 'gintRefreshType
            ' Singles categories print one name, and pairs categories P and D print both names
            ' joined by " / ". Any other category prints no name.
            Case "M", "W", "L", "S"

                PrintTextCho(g, gstrCompName1,
                             fontSmall, colText, intX + intNationalFlagWidth, intY, intW)

            Case "P", "D"

                PrintTextCho(g, gstrCompName1 & " / " & gstrCompName2,
                             fontSmall, colText, intX + intNationalFlagWidth, intY, intW)

        End Select
        fontSmall.Dispose()




        '===================================
        ' Club Name Display Section
        '===================================

        If gstrUsingNationalFlag = "no" Then
            'Only display here if no any reasons to implement user specific national flags

            If gstrCategory <> "S" Then

                ' The club line is drawn only when gstrUsingNationalFlag is exactly "no" and the
                ' category is not "S". A value other than "yes" or "no" shows neither the flag nor
                ' the club.
                GetPosition(IniReadStr("CurrentResult", "Club_Position"), intX, intY)
                GetSize(IniReadStr("CurrentResult", "Club_Size"), intW, intH)
                colText = Color.FromName(IniReadStr("CurrentResult", "Club_ForeColor"))
                intFontSize = CInt(Val(IniReadStr("CurrentResult", "Club_FontSize")) * gdblScreenForceFactor)

                If gstrLang = "E" Then
                    fontSmall = New Font(FontAlfa, intFontSize)
                Else
                    fontSmall = New Font(FontKanji, intFontSize)
                End If

                Select Case gstrCategory 'gintRefreshType

                    Case "M", "W", "L", "S"

                        PrintTextCho(g, gstrClubName1,
                                     fontSmall, colText, intX, intY, intW)

                    Case "P", "D"

                        ' For pairs, the club line is skipped only when both club names are empty.
                        If gstrClubName1 <> "" Or gstrClubName2 <> "" Then
                            PrintTextCho(g, gstrClubName1 & " / " & gstrClubName2,
                                         fontSmall, colText, intX, intY, intW)
                        End If

                End Select

                fontSmall.Dispose()

            End If

        End If


        ' Vertical step between score rows, not scaled by gdblScreenForceFactor.
        intPos = CInt(Val(IniReadStr("CurrentResult", "Clearance")))

        '===============================
        ' Technical Elements Score Section
        '===============================

        GetPosition(IniReadStr("CurrentResult", "Score_Position"), intX, intY)
        ' The x from Score_Position stays the left edge of every label row. intCurrentPos is the y
        ' cursor for the rows.
        intCurrentPos = intY

        GetSize(IniReadStr("CurrentResult", "Score_Size"), intW, intH)
        ' Each score's right edge is the label x plus Score width plus Mark width. For example, 50
        ' + 500 + 150 puts the right edge at 700.
        intPosSegmentTotal = intX + intW

        ' Print Text : "Technical Elements Score "
        intFontSize = CInt(Val(IniReadStr("CurrentResult", "Score_FontSize")) * gdblScreenForceFactor)
        colText = Color.FromName(IniReadStr("CurrentResult", "Score_ForeColor"))
        fontSmall = New Font(FontAlfa, intFontSize)
        PrintTextCho(g, "Technical Elements Score", fontSmall, colText, intX, intCurrentPos, intW)
        fontSmall.Dispose()

        ' Print Mark of "Technical Elements Score "
        GetSize(IniReadStr("CurrentResult", "Mark_Size"), intW, intH)
        intFontSize = CInt(Val(IniReadStr("CurrentResult", "Mark_FontSize")) * gdblScreenForceFactor)
        colText = Color.FromName(IniReadStr("CurrentResult", "Mark_ForeColor"))
        fontSmall = New Font(FontAlfa, intFontSize)
        PrintTextRight(g, gstrPersonalScore(1), fontSmall, colText, intPosSegmentTotal + intW, intCurrentPos, intW)
        fontSmall.Dispose()


        '===============================
        ' Program Component Score Section
        '===============================

        intCurrentPos = intCurrentPos + intPos
        GetSize(IniReadStr("CurrentResult", "Score_Size"), intW, intH)
        intPosSegmentTotal = intX + intW

        ' Print Text : "Program Component Score"
        intFontSize = CInt(Val(IniReadStr("CurrentResult", "Score_FontSize")) * gdblScreenForceFactor)
        colText = Color.FromName(IniReadStr("CurrentResult", "Score_ForeColor"))
        fontSmall = New Font(FontAlfa, intFontSize)
        PrintTextCho(g, "Program Components Score", fontSmall, colText, intX, intCurrentPos, intW)
        fontSmall.Dispose()

        ' Print Mark of "Program Components Score"
        GetSize(IniReadStr("CurrentResult", "Mark_Size"), intW, intH)
        intFontSize = CInt(Val(IniReadStr("CurrentResult", "Mark_FontSize")) * gdblScreenForceFactor)
        colText = Color.FromName(IniReadStr("CurrentResult", "Mark_ForeColor"))
        fontSmall = New Font(FontAlfa, intFontSize)
        PrintTextRight(g, gstrPersonalScore(2), fontSmall, colText, intPosSegmentTotal + intW, intCurrentPos, intW)
        fontSmall.Dispose()

        '===============================
        ' Deduction and Bonus Score section
        '===============================

        ' Deduction
        intCurrentPos = intCurrentPos + intPos
        ' Val of an empty or zero string is 0, so the deductions row is hidden in that case. The y
        ' cursor has already advanced, which leaves an empty slot instead of moving later rows up.
        If Val(gstrPersonalScore(3)) <> 0 Then

            GetSize(IniReadStr("CurrentResult", "Score_Size"), intW, intH)
            intPosSegmentTotal = intX + intW

            ' Print Text : "Deduction"
            intFontSize = CInt(Val(IniReadStr("CurrentResult", "Score_FontSize")) * gdblScreenForceFactor)
            colText = Color.FromName(IniReadStr("CurrentResult", "Score_ForeColor"))
            fontSmall = New Font(FontAlfa, intFontSize)
            PrintTextCho(g, "Deductions", fontSmall, colText, intX, intCurrentPos, intW)
            fontSmall.Dispose()

            ' Print Mark of "Deduction"
            GetSize(IniReadStr("CurrentResult", "Mark_Size"), intW, intH)
            intFontSize = CInt(Val(IniReadStr("CurrentResult", "Mark_FontSize")) * gdblScreenForceFactor)
            colText = Color.FromName(IniReadStr("CurrentResult", "Mark_ForeColor"))
            fontSmall = New Font(FontAlfa, intFontSize)
            PrintTextRight(g, gstrPersonalScore(3), fontSmall, colText, intPosSegmentTotal + intW, intCurrentPos, intW)
            fontSmall.Dispose()

        End If

        ' Bonus
        intCurrentPos = intCurrentPos + intPos
        ' The bonus row follows the same rule: it is hidden when the value is 0, but its slot is
        ' still reserved.
        If Val(gstrPersonalScore(4)) <> 0 Then
            GetSize(IniReadStr("CurrentResult", "Score_Size"), intW, intH)
            intPosSegmentTotal = intX + intW

            ' Print Text : "Bonus"
            intFontSize = CInt(Val(IniReadStr("CurrentResult", "Score_FontSize")) * gdblScreenForceFactor)
            colText = Color.FromName(IniReadStr("CurrentResult", "Score_ForeColor"))
            fontSmall = New Font(FontAlfa, intFontSize)
            PrintTextCho(g, "Bonus", fontSmall, colText, intX, intCurrentPos, intW)
            fontSmall.Dispose()

            ' Print Mark of "Bonus"
            GetSize(IniReadStr("CurrentResult", "Mark_Size"), intW, intH)
            intFontSize = CInt(Val(IniReadStr("CurrentResult", "Mark_FontSize")) * gdblScreenForceFactor)
            colText = Color.FromName(IniReadStr("CurrentResult", "Mark_ForeColor"))
            fontSmall = New Font(FontAlfa, intFontSize)
            PrintTextRight(g, gstrPersonalScore(4), fontSmall, colText, intPosSegmentTotal + intW, intCurrentPos, intW)
            fontSmall.Dispose()
        End If

        '===============================
        ' Total Segment Score with Season Best
        '===============================
        intCurrentPos = intCurrentPos + intPos
        GetSize(IniReadStr("CurrentResult", "Score_Size"), intW, intH)
        intPosSegmentTotal = intX + intW

        ' Print Text : "Total Segment Score"
        intFontSize = CInt(Val(IniReadStr("CurrentResult", "Score_FontSize")) * gdblScreenForceFactor)
        colText = Color.FromName(IniReadStr("CurrentResult", "Score_ForeColor"))
        fontSmall = New Font(FontAlfa, intFontSize)
        PrintTextCho(g, "Total Segment Score", fontSmall, colText, intX, intCurrentPos, intW)
        fontSmall.Dispose()

        ' Print Mark of "Total Segment Score"
        GetSize(IniReadStr("CurrentResult", "Mark_Size"), intW, intH)
        intFontSize = CInt(Val(IniReadStr("CurrentResult", "Mark_FontSize")) * gdblScreenForceFactor)
        colText = Color.FromName(IniReadStr("CurrentResult", "Mark_ForeColor"))
        fontSmall = New Font(FontAlfa, intFontSize)

        ' After the total is printed, intPosSegmentTotal moves past the mark column so the best
        ' text starts where the total's column ends.
        PrintTextRight(g, gstrPersonalTotal(1), fontSmall, colText, intPosSegmentTotal + intW, intCurrentPos, intW)

        'added on 2023/02/17
        intPosSegmentTotal = intPosSegmentTotal + intW
        fontSmall.Dispose()

        'Season Best
        GetSize(IniReadStr("CurrentResult", "PB_Size"), intW, intH)
        colText = Color.FromName(IniReadStr("CurrentResult", "PB_ForeColor"))
        ' The best-mark font reuses the size read from Mark_FontSize; no PB font size key is read.
        fontSmall = New Font(FontAlfa, intFontSize)
        If "yes" = IniReadStr("CurrentResult", "PB_Debug") Then   'added on 2023/02/18
            PrintTextCho(g, "PB", fontSmall, colText, intPosSegmentTotal, intCurrentPos, intW)
        Else
            'Added on 2023/01/14
            'Even if there is no season's best then personal best is acceptable
            If gstrSeasonBest(1) = "-" Then gstrSeasonBest(1) = "" 'if no seasons best then do nothing

            ' A "-" season best is blanked in the global itself, so it stays blank for later
            ' displays.
            PrintTextCho(g, gstrSeasonBest(1), fontSmall, colText, intPosSegmentTotal, intCurrentPos, intW)

            'added on 2023/06/05
            If gstrCompetitionType.ToLower = "japanopen" Then
                ' For competition type "japanopen", compared ignoring case, the personal best is
                ' drawn at the same spot when no season best exists.
                If gstrSeasonBest(1) = "" And gstrPersonalBest(1) <> "" Then
                    PrintTextCho(g, gstrPersonalBest(1), fontSmall, colText, intPosSegmentTotal, intCurrentPos, intW)
                End If
            End If

        End If

        fontSmall.Dispose()

        '===============================
        ' Current Segment Rank Section
        '===============================
        If gstrPersonalTotal(1) <> gstrPersonalTotal(2) Then

            ' The rank row appears only when the two personal totals differ, and it takes the next
            ' slot below the total.
            intCurrentPos = intCurrentPos + intPos
            GetSize(IniReadStr("CurrentResult", "Score_Size"), intW, intH)
            intPosSegmentTotal = intX + intW

            ' Print Text : "Current Segment Rank"
            intFontSize = CInt(Val(IniReadStr("CurrentResult", "Score_FontSize")) * gdblScreenForceFactor)
            colText = Color.FromName(IniReadStr("CurrentResult", "Score_ForeColor"))
            fontSmall = New Font(FontAlfa, intFontSize)
            PrintTextCho(g, "Current Segment Rank", fontSmall, colText, intX, intCurrentPos, intW)
            fontSmall.Dispose()

            ' Print Mark of "Current Segment Rank"
            GetSize(IniReadStr("CurrentResult", "Mark_Size"), intW, intH)
            intFontSize = CInt(Val(IniReadStr("CurrentResult", "Mark_FontSize")) * gdblScreenForceFactor)
            colText = Color.FromName(IniReadStr("CurrentResult", "Mark_ForeColor"))
            fontSmall = New Font(FontAlfa, intFontSize)
            PrintTextRight(g, gstrPersonalRank(1), fontSmall, colText, intPosSegmentTotal + intW, intCurrentPos, intW)

            'added on 2023/02/17
            intPosSegmentTotal = intPosSegmentTotal + intW
            fontSmall.Dispose()

        End If

        ' Disposes only a Graphics this method made. One passed in is left to the caller, unless
        ' it was already disposed during the switch above.
        If bolOwnGraphics Then g.Dispose()
    End Sub

#End Region


End Class
