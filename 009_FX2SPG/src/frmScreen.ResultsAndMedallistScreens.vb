' Renders three list screens onto the PicScreen picture box: a results table with rank, name, flag
' or club, and mark; a team ranking table driven by its own settings section; and a medallist list
' filtered by medal. Each method takes a colon-delimited string whose fields after the first come
' in groups of four. It replaces PicScreen's bitmap when one exists, paints the background image,
' prints a heading, and then walks the groups row by row. Layout and colours come from IniReadStr
' settings, with gaps, flag zoom and font sizes multiplied by gdblScreenForceFactor. Each method
' writes its own name into pstrPrevDisplay and disposes only a Graphics it created itself.
Partial Public Class frmScreen
    Inherits System.Windows.Forms.Form

    '---------------------------------------------------
    '   競技結果表示
    '---------------------------------------------------
    Private Sub DispResults(ByVal g As Graphics, ByVal strData As String, ByVal strTitle As String)
        ' Draws one row per four-field group: rank at ii+1, name;flag;club at ii+2, and mark at
        ' ii+3, while the field at ii is never read. The last field of strData becomes the heading
        ' and replaces the strTitle argument.
        Dim bolOwnGraphics As Boolean
        Dim strItems() As String
        Dim strSubNo As String  '   Level No. iff is one or more
        Dim strSubItem() As String
        Dim strFlagPath As String
        Dim intX As Integer
        Dim intY As Integer
        Dim intW As Integer
        Dim intH As Integer
        Dim ii As Integer
        Dim intFlagWidth As Integer
        Dim f As Font
        Dim colFore As Color
        Dim intTmp As Integer
        Dim ee As Exception
        Dim intRowY As Integer
        Dim strFlagFile As String
        Dim intClearance As Integer
        Dim intWidthJSize As Integer

        ' DispResultsJO and DispMedallist store their own names in the same field, so it holds
        ' whichever of the three ran last.
        pstrPrevDisplay = "DispResults"

        Dim intFlagZoom As Integer
        Dim strDispClub As String
        Dim intListGap As Integer
        Dim intFlagTopGap As Integer
        Dim intFlagRightGap As Integer

        strDispClub = LCase(IniReadStr("List", "DispClub"))
        ' Val yields a Double that is rounded when stored into an Integer. For example, Line_Gap 5
        ' with a factor of 1.5 gives 7.5, which is stored as 8.
        intListGap = Val(IniReadStr("List", "Line_Gap")) * gdblScreenForceFactor
        intFlagTopGap = Val(IniReadStr("List", "Flag_Top_Gap")) * gdblScreenForceFactor
        intFlagRightGap = Val(IniReadStr("List", "Flag_Right_Gap")) * gdblScreenForceFactor
        intFlagZoom = Val(IniReadStr("List", "Flag_Zoom")) * gdblScreenForceFactor

        With PicScreen
            ' When PicScreen already shows an image, that bitmap is disposed and replaced with a
            ' blank one of the control's size. The Graphics passed in is also disposed and swapped
            ' for one on the new bitmap. Because g is ByVal, the caller's variable still refers to
            ' the disposed object and must not be drawn with afterwards. When there is no image,
            ' drawing goes to the caller's Graphics and the back colour is left unchanged.
            If (Not .Image Is Nothing) Then
                .Image.Dispose()
                .Image = Nothing    ' ;-) (2005.7.4)
                .Image = New System.Drawing.Bitmap(.Width, .Height)
                Try
                    g.Dispose()
                    g = Graphics.FromImage(PicScreen.Image)
                    bolOwnGraphics = True
                Catch ee
                End Try
                .BackColor = Color.FromName(IniReadStr("Basic", "BackColor"))
            End If
        End With

        '   Draw background for result screen
        Try
            ' The background bitmap is loaded from gstrSubGraphic whenever gstrMainGraphic is not
            ' "none". Any load or draw error is swallowed, leaving the cleared bitmap as it is.
            If gstrMainGraphic.Trim <> "none" Then
                Dim bmpFx As New Bitmap(gstrSubGraphic)
                g.DrawImage(bmpFx, -1, -1)
                bmpFx.Dispose()
            End If
        Catch ee
        End Try

        '   Clearance between lines
        intClearance = Val(IniReadStr("List", "Clearance"))

        ' Example: "H:x:1:Name;JPN:9.50:y:2:Other;USA:9.10:Final" splits into 10 fields. UBound is
        ' 9, so the loop runs ii = 1 and 5, and "Final" becomes the heading.
        strItems = Split(strData, ":")

        ' The heading always uses FontAlfa, whatever gstrLang is.
        strTitle = strItems(strItems.Length - 1)
        '   Y position of title
        '   X position and height of title
        GetPosition(IniReadStr("List", "Title_Position"), intX, intY)
        GetSize(IniReadStr("List", "Title_Size"), intW, intH)
        '   Font
        intTmp = Val(IniReadStr("List", "Title_FontSize")) * gdblScreenForceFactor
        colFore = Color.FromName(IniReadStr("List", "Title_ForeColor"))

        f = New Font(FontAlfa, intTmp)
        PrintTextCho(g, strTitle, f, colFore, intX, intY, intW)
        f.Dispose()

        ' Skip title 
        '   Y position
        GetPosition(IniReadStr("List", "No_Position"), intX, intY)

        ' Rows start at No_Position's Y and move down by the unscaled Clearance value after each
        ' group. The loop stops at UBound - 1 so that the trailing heading field is never treated
        ' as a record.
        intRowY = intY

        '   Display loop
        For ii = 1 To UBound(strItems) - 1 Step 4

            '   X position, Y position and width of record No.
            GetPosition(IniReadStr("List", "No_Position"), intX, intY)
            GetSize(IniReadStr("List", "No_Size"), intW, intH)
            '   Font
            intTmp = Val(IniReadStr("List", "No_FontSize")) * gdblScreenForceFactor
            colFore = Color.FromName(IniReadStr("List", "No_ForeColor"))
            ' The font size read from No_FontSize is reused below for the name, club and mark
            ' fonts.
            f = New Font(FontAlfa, intTmp)
            '   PrintText does not recognize a number but a comma
            Select Case strItems(ii + 1)
                ' Rank codes 103 and 105 are shown as WD and 99 as DQ. Any other rank text is
                ' printed unchanged.
                Case "103"
                    strSubNo = "WD"
                Case "105"
                    strSubNo = "WD"
                Case "99"
                    strSubNo = "DQ"
                Case Else
                    strSubNo = strItems(ii + 1)
            End Select
            ' Passing intX + intW gives PrintTextRight the right edge of the number box, so ranks
            ' of different widths line up on that edge.
            PrintTextRight(g, strSubNo, f, colFore, intX + intW, intRowY, intW)
            f.Dispose()

            '   Split name, flag and club name
            strSubItem = Split(strItems(ii + 2), ";")
            '   X position and width of name
            GetPosition(IniReadStr("List", "ResultName_Position"), intX, intY)
            ' English uses FontAlfa with ResultName_Size. Any other language uses FontKanji and
            ' switches to ResultName_Size_Couple when gstrCategory is "P" or "D".
            If gstrLang = "E" Then
                f = New Font(FontAlfa, intTmp)
                GetSize(IniReadStr("List", "ResultName_Size"), intW, intH)
            Else
                f = New Font(FontKanji, intTmp)
                If gstrCategory <> "P" And gstrCategory <> "D" Then
                    GetSize(IniReadStr("List", "ResultName_Size"), intW, intH)
                Else
                    GetSize(IniReadStr("List", "ResultName_Size_Couple"), intW, intH)
                End If
            End If
            intWidthJSize = intW

            If gstrUsingNationalFlag = "yes" Then
                ' This runs outside the Try. The name field therefore needs a second ";" part of
                ' at least three characters, whose first three characters name the flag file.
                strFlagFile = strSubItem(1).Substring(0, 3) & "." & pstrFlagsExtension
                strFlagPath = gstrFlagsFolder & "/" & strFlagFile
                ' Any failure loading or drawing the flag is ignored. intFlagWidth then keeps the
                ' previous row's value, or zero on the first row.
                Try
                    '   Show flag
                    Dim bmpBack As New Bitmap(strFlagPath)
                    ' Flag_Zoom is a percentage. A 60-pixel-wide flag at zoom 50 is drawn 30
                    ' pixels wide, and with Flag_Right_Gap 8 the name starts 38 pixels to the
                    ' right of intX.
                    g.DrawImage(bmpBack, intX, intRowY + intFlagTopGap, CInt(bmpBack.Width * (intFlagZoom / 100.0F)), CInt(bmpBack.Height * (intFlagZoom / 100.0F)))
                    '   Shift position of No to right
                    intFlagWidth = CInt(bmpBack.Width * (intFlagZoom / 100.0F)) + intFlagRightGap
                    bmpBack.Dispose()
                Catch ex As Exception
                    '   Ignore error
                End Try
            Else
                '   Correct position to prev. level
                intFlagWidth = 0
            End If

            '   Print name of records
            colFore = Color.FromName(IniReadStr("List", "ResultName_ForeColor"))
            ' Only language "J" gets its name widened by Conv2Wide. Other non-English values use
            ' the Kanji font with the text as received.
            If gstrLang = "J" Then
                PrintTextCho(g, Conv2Wide(strSubItem(0)), f, colFore, intX + intFlagWidth, intRowY, intW)
            Else
                PrintTextCho(g, strSubItem(0), f, colFore, intX + intFlagWidth, intRowY, intW)
            End If
            f.Dispose()

            If gstrUsingNationalFlag = "no" Then
                ' The club prints only when flags are off, DispClub is "yes", the category is
                ' neither "P" nor "D", and the name field actually has a second part.
                If strDispClub = "yes" _
                And gstrCategory <> "P" And gstrCategory <> "D" _
                And strSubItem.Length > 1 Then

                    '   X position and width of club name for margin
                    GetPosition(IniReadStr("List", "ResultClub_Position"), intX, intY)
                    GetSize(IniReadStr("List", "ResultClub_Size"), intW, intH)
                    colFore = Color.FromName(IniReadStr("List", "ResultClub_ForeColor"))
                    '   Print name of clubs for margin
                    If gstrLang = "E" Then
                        f = New Font(FontAlfa, intTmp)
                    Else
                        f = New Font(FontKanji, intTmp)
                    End If
                    ' The club goes at ResultClub_Position regardless of any flag shift, and it is
                    ' passed through Conv2Wide in every language.
                    PrintTextCho(g, Conv2Wide(strSubItem(1)), f, colFore, intX, intRowY, intW)
                    f.Dispose()
                End If
            End If

            '   X position and width of mark
            GetPosition(IniReadStr("List", "Mark_Position"), intX, intY)
            GetSize(IniReadStr("List", "Mark_Size"), intW, intH)
            '   Print record
            colFore = Color.FromName(IniReadStr("List", "Mark_ForeColor"))
            f = New Font(FontAlfa, intTmp)
            ' The mark is right-aligned within Mark_Size using the mark's width and colour
            ' settings.
            PrintTextRight(g, strItems(ii + 3), f, colFore, intX, intRowY, intW)
            f.Dispose()

            '   Shift to next line
            intRowY = intRowY + intClearance

            '   Height of grid line is fixed 
            g.DrawLine(Pens.Black, 0, intRowY - intListGap, Me.Width, intRowY - intListGap)
            ' This second line sits one pixel below the first, making a two-pixel rule across the
            ' form's full width. Both are drawn after the row advance, so the rule lies intListGap
            ' above the next row's top.
            g.DrawLine(Pens.Black, 0, intRowY - intListGap + 1, Me.Width, intRowY - intListGap + 1)

        Next ii

        ' The Graphics is disposed only when this method created it. A caller's Graphics used
        ' directly stays open.
        If bolOwnGraphics Then g.Dispose()
    End Sub


    '---------------------------------------------------
    '   競技結果表示 (Team Ranking用)
    '              Use Line_StartX & Line_EndX for grid line
    '---------------------------------------------------
    Private Sub DispResultsJO(ByVal g As Graphics, ByVal strData As String, ByVal strTitle As String)
        ' Works like DispResults but reads every setting from the JO_TeamRanking section. It
        ' prints the strTitle argument as the heading, shows ranks without WD/DQ substitution, and
        ' never draws flags or clubs. Names are drawn without Conv2Wide.
        Dim bolOwnGraphics As Boolean
        Dim strItems() As String
        Dim strSubItem() As String
        Dim intX As Integer
        Dim intY As Integer
        Dim intW As Integer
        Dim intH As Integer
        Dim ii As Integer
        Dim intFlagWidth As Integer
        Dim f As Font
        Dim colFore As Color
        Dim intTmp As Integer
        Dim ee As Exception
        Dim intRowY As Integer
        Dim intClearance As Integer
        Dim intWidthJSize As Integer
        Dim intListGap As Integer
        Dim intLineStartX As Integer
        Dim intLineEndX As Integer

        pstrPrevDisplay = "DispResultsJO"

        ' Gaps and line ends are scaled by gdblScreenForceFactor, while Clearance below is used as
        ' read.
        intListGap = Val(IniReadStr("JO_TeamRanking", "Line_Gap")) * gdblScreenForceFactor

        ' These bound the grid rules horizontally instead of spanning the whole form as in
        ' DispResults.
        intLineStartX = Val(IniReadStr("JO_TeamRanking", "Line_StartX")) * gdblScreenForceFactor
        intLineEndX = Val(IniReadStr("JO_TeamRanking", "Line_EndX")) * gdblScreenForceFactor

        With PicScreen
            ' This follows the same bitmap and Graphics replacement as DispResults. The caller's
            ' Graphics is disposed when PicScreen already holds an image.
            If (Not .Image Is Nothing) Then
                .Image.Dispose()
                .Image = Nothing    ' ;-) (2005.7.4)
                .Image = New System.Drawing.Bitmap(.Width, .Height)
                Try
                    g.Dispose()
                    g = Graphics.FromImage(PicScreen.Image)
                    bolOwnGraphics = True
                Catch ee
                End Try
                .BackColor = Color.FromName(IniReadStr("Basic", "BackColor"))
            End If
        End With

        '   Draw background for result screen
        Try
            If gstrMainGraphic.Trim <> "none" Then
                Dim bmpFx As New Bitmap(gstrSubGraphic)
                g.DrawImage(bmpFx, -1, -1)
                bmpFx.Dispose()
            End If
        Catch ee
        End Try

        '   Clearance between lines
        intClearance = Val(IniReadStr("JO_TeamRanking", "Clearance"))

        ' The loop still stops at UBound - 1, so the final field is skipped here even though it is
        ' not used as the heading.
        strItems = Split(strData, ":")

        '   X position and height of title
        GetPosition(IniReadStr("JO_TeamRanking", "Title_Position"), intX, intY)
        GetSize(IniReadStr("JO_TeamRanking", "Title_Size"), intW, intH)
        '   Font
        intTmp = Val(IniReadStr("JO_TeamRanking", "Title_FontSize")) * gdblScreenForceFactor
        colFore = Color.FromName(IniReadStr("JO_TeamRanking", "Title_ForeColor"))

        '   Print title
        f = New Font(FontAlfa, intTmp)
        ' Unlike DispResults, the heading comes from the argument rather than from the data's last
        ' field.
        PrintTextCho(g, strTitle, f, colFore, intX, intY, intW)
        f.Dispose()

        ' Skip title 
        '   Y position
        GetPosition(IniReadStr("JO_TeamRanking", "No_Position"), intX, intY)

        intRowY = intY

        '   Display loop
        For ii = 1 To UBound(strItems) - 1 Step 4

            '   X position, Y position and width of record No.
            GetPosition(IniReadStr("JO_TeamRanking", "No_Position"), intX, intY)
            GetSize(IniReadStr("JO_TeamRanking", "No_Size"), intW, intH)
            '   Font
            intTmp = Val(IniReadStr("JO_TeamRanking", "No_FontSize")) * gdblScreenForceFactor
            ' The rank field is printed exactly as received. Codes such as 99 or 103 are not
            ' turned into DQ or WD here.
            colFore = Color.FromName(IniReadStr("JO_TeamRanking", "No_ForeColor"))
            '   Print No.
            f = New Font(FontAlfa, intTmp)
            '   PrintText does not recognize a number but a comma
            PrintTextRight(g, strItems(ii + 1), f, colFore, intX + intW, intRowY, intW)
            f.Dispose()

            '   Split name, flag and club name
            strSubItem = Split(strItems(ii + 2), ";")
            '   X position and width of name
            GetPosition(IniReadStr("JO_TeamRanking", "ResultName_Position"), intX, intY)
            If gstrLang = "E" Then
                f = New Font(FontAlfa, intTmp)
                GetSize(IniReadStr("JO_TeamRanking", "ResultName_Size"), intW, intH)
            Else
                f = New Font(FontKanji, intTmp)
                If gstrCategory <> "P" And gstrCategory <> "D" Then
                    GetSize(IniReadStr("JO_TeamRanking", "ResultName_Size"), intW, intH)
                Else
                    GetSize(IniReadStr("JO_TeamRanking", "ResultName_Size_Couple"), intW, intH)
                End If
            End If
            intWidthJSize = intW

            ' No flag is drawn on this screen, so names always start at ResultName_Position's X.
            intFlagWidth = 0

            '   Print name of records
            colFore = Color.FromName(IniReadStr("JO_TeamRanking", "ResultName_ForeColor"))
            ' The name is printed with the font chosen above by gstrLang.
            PrintTextCho(g, strSubItem(0), f, colFore, intX + intFlagWidth, intRowY, intW)
            f.Dispose()

            '   X position and width of mark
            GetPosition(IniReadStr("JO_TeamRanking", "Mark_Position"), intX, intY)
            GetSize(IniReadStr("JO_TeamRanking", "Mark_Size"), intW, intH)
            '   Print record
            colFore = Color.FromName(IniReadStr("JO_TeamRanking", "Mark_ForeColor"))
            f = New Font(FontAlfa, intTmp)
            PrintTextRight(g, strItems(ii + 3), f, colFore, intX, intRowY, intW)
            f.Dispose()

            '   Shift to next line
            intRowY = intRowY + intClearance

            '   Height of grid line is fixed 
            g.DrawLine(Pens.Black, intLineStartX, intRowY - intListGap, intLineEndX, intRowY - intListGap)
            ' With Line_StartX 100 and Line_EndX 700 at factor 1, each row gets a two-pixel rule
            ' from X 100 to X 700.
            g.DrawLine(Pens.Black, intLineStartX, intRowY - intListGap + 1, intLineEndX, intRowY - intListGap + 1)

        Next ii

        ' Only a Graphics created in this method is released here.
        If bolOwnGraphics Then g.Dispose()
    End Sub


    '---------------------------------------------------
    '   Displaying medallist 
    '---------------------------------------------------
    Private Sub DispMedallist(ByVal g As Graphics, ByVal strData As String, ByVal strTitle As String)
        ' Lists only the records whose rank falls in the range chosen by the medal code in the
        ' data's last field. Each listed record shows a flag or club and a name but no mark or
        ' grid rule. Rows advance only for records that pass, so non-medallists leave no gaps.
        Dim bolOwnGraphics As Boolean
        Dim strTitleRecord As String
        Dim strItems() As String
        Dim strSubItem() As String
        Dim intX As Integer
        Dim intY As Integer
        Dim intW As Integer
        Dim intH As Integer
        Dim ii As Integer
        Dim intFlagWidth As Integer
        Dim f As Font
        Dim colFore As Color
        Dim strFlagPath As String
        Dim intTmp As Integer
        Dim ee As Exception
        Dim intRowY As Integer
        Dim strFlagFile As String
        Dim intClearance As Integer
        Dim intWidthJSize As Integer
        Dim strTitle2Show As String = ""
        ' Only indexes 1 to 3 are filled, one label per medal rank.
        Dim strTitleMedallist(4) As String
        Dim intMedalCode As Integer
        Dim intMedalFirst, intMedalLast As Integer

        pstrPrevDisplay = "DispMedallist"

        Dim strDispClub As String
        Dim intListGap As Integer
        Dim intFlagTopGap As Integer
        Dim intFlagRightGap As Integer
        Dim intFlagZoom As Integer

        strDispClub = LCase(IniReadStr("List", "DispClub"))
        intListGap = Val(IniReadStr("List", "Line_Gap")) * gdblScreenForceFactor
        intFlagTopGap = Val(IniReadStr("List", "Flag_Top_Gap")) * gdblScreenForceFactor
        intFlagRightGap = Val(IniReadStr("List", "Flag_Right_Gap")) * gdblScreenForceFactor
        intFlagZoom = Val(IniReadStr("List", "Flag_Zoom")) * gdblScreenForceFactor

        ' The main heading and the three medal labels come from the MedallistTitle section, not
        ' from strData or strTitle.
        strTitleRecord = IniReadStr("MedallistTitle", "MainTitle")
        strTitleMedallist(1) = IniReadStr("MedallistTitle", "Gold")
        strTitleMedallist(2) = IniReadStr("MedallistTitle", "Silver")
        strTitleMedallist(3) = IniReadStr("MedallistTitle", "Bronze")

        With PicScreen
            ' This follows the same bitmap and Graphics replacement as the other two screens, with
            ' the same effect on the caller's Graphics.
            If (Not .Image Is Nothing) Then
                .Image.Dispose()
                .Image = Nothing    ' ;-) (2005.7.4)
                .Image = New System.Drawing.Bitmap(.Width, .Height)
                Try
                    g.Dispose()
                    g = Graphics.FromImage(PicScreen.Image)
                    bolOwnGraphics = True
                Catch ee
                End Try
                .BackColor = Color.FromName(IniReadStr("Basic", "BackColor"))
            End If
        End With

        '   Draw background for result screen
        Try
            If gstrMainGraphic.Trim <> "none" Then
                Dim bmpFx As New Bitmap(gstrSubGraphic)
                g.DrawImage(bmpFx, -1, -1)
                bmpFx.Dispose()
            End If
        Catch ee
        End Try

        '   Clearance between lines
        intClearance = Val(IniReadStr("List", "Clearance"))

        strItems = Split(strData, ":")

        ' The last field is read as a number. "314" gives 314, and text that does not start with
        ' digits gives 0.
        intMedalCode = Val(strItems(strItems.Length - 1))
        '   Y position of title
        '   X position and height of title
        GetPosition(IniReadStr("List", "Title_Position"), intX, intY)
        GetSize(IniReadStr("List", "Title_Size"), intW, intH)
        '   Font
        intTmp = Val(IniReadStr("List", "Title_FontSize")) * gdblScreenForceFactor
        ' Title_FontSize is the only font size this method reads. The sub-heading, names and clubs
        ' all use it as well.
        colFore = Color.FromName(IniReadStr("List", "Title_ForeColor"))

        '   Print Record name in the title
        If gstrLang = "E" Then
            f = New Font(FontAlfa, intTmp)
        Else
            f = New Font(FontKanji, intTmp)
        End If
        PrintTextCho(g, strTitleRecord, f, colFore, intX, intY, intW)
        f.Dispose()

        ' Skip title 
        '   Y position
        GetPosition(IniReadStr("List", "No_Position"), intX, intY)

        '   X position and height of title
        intRowY = intY
        ' The sub-heading and the medallist names share ResultName_Position's X and
        ' ResultName_Size's width. The couple width is never used on this screen.
        GetPosition(IniReadStr("List", "ResultName_Position"), intX, intY)
        GetSize(IniReadStr("List", "ResultName_Size"), intW, intH)
        intWidthJSize = intW


        ' The sub-heading sits one Clearance below No_Position's Y, and the first medallist sits
        ' one Clearance below that.
        intRowY = intRowY + intClearance
        ' Codes 311–313 select a single rank with its ini label, and 314 selects ranks 1 to 3
        ' under "Medallists". For any other code the label stays empty and both bounds stay 0, so
        ' only records whose rank reads as 0 pass.
        Select Case intMedalCode
            Case 311
                strTitle2Show = strTitleMedallist(1)
                intMedalFirst = 1
                intMedalLast = 1
            Case 312
                strTitle2Show = strTitleMedallist(2)
                intMedalFirst = 2
                intMedalLast = 2
            Case 313
                strTitle2Show = strTitleMedallist(3)
                intMedalFirst = 3
                intMedalLast = 3
            Case 314 '   Medallists
                strTitle2Show = "Medallists"
                intMedalFirst = 1
                intMedalLast = 3
        End Select
        colFore = Color.FromName(IniReadStr("List", "ResultName_ForeColor"))
        If gstrLang = "E" Then
            f = New Font(FontAlfa, intTmp)
        Else
            f = New Font(FontKanji, intTmp)
        End If
        ' The sub-heading uses the name colour, not the title colour.
        PrintTextCho(g, strTitle2Show, f, colFore, intX, intRowY, intW)
        f.Dispose()
        '   Shift to next line
        intRowY = intRowY + intClearance

        '   Display loop
        For ii = 1 To UBound(strItems) - 1 Step 4
            '   Check Medalist
            If intMedalFirst <= Val(strItems(ii + 1)) And Val(strItems(ii + 1)) <= intMedalLast Then
                '   Split name, flag and club name
                strSubItem = Split(strItems(ii + 2), ";")
                '   X position and width of name
                GetPosition(IniReadStr("List", "ResultName_Position"), intX, intY)
                ' Only records that passed the rank test reach here. Under code 314, ranks "1",
                ' "2" and "2" all print in data order, while "4" or "103" is skipped. Tied ranks
                ' each get a row.
                GetSize(IniReadStr("List", "ResultName_Size"), intW, intH)
                intWidthJSize = intW
                '   X position of flag
                If gstrUsingNationalFlag = "yes" Then
                    ' As in DispResults, this line is outside the Try and needs a second name part
                    ' of at least three characters.
                    strFlagFile = strSubItem(1).Substring(0, 3) & "." & pstrFlagsExtension
                    strFlagPath = gstrFlagsFolder & "/" & strFlagFile
                    Try
                        '   Show flag
                        Dim bmpBack As New Bitmap(strFlagPath)
                        ' The flag is scaled by the zoom percentage. On failure, intFlagWidth
                        ' keeps the previous listed row's value, or zero if no flag was drawn yet.
                        g.DrawImage(bmpBack, intX, intRowY + intFlagTopGap, CInt(bmpBack.Width * (intFlagZoom / 100.0F)), CInt(bmpBack.Height * (intFlagZoom / 100.0F)))
                        '   Shift position of No to right
                        intFlagWidth = CInt(bmpBack.Width * (intFlagZoom / 100.0F)) + intFlagRightGap
                        bmpBack.Dispose()
                    Catch ex As Exception
                        '   Ignore error
                    End Try
                Else
                    '   Correct position to prev. level
                    intFlagWidth = 0
                End If


                '   Print name of records
                colFore = Color.FromName(IniReadStr("List", "ResultName_ForeColor"))
                ' Non-English names are widened with Conv2Wide. English names are printed as
                ' received.
                If gstrLang = "E" Then
                    f = New Font(FontAlfa, intTmp)
                    PrintTextCho(g, strSubItem(0), f, colFore, intX + intFlagWidth, intRowY, intW)
                Else
                    f = New Font(FontKanji, intTmp)
                    PrintTextCho(g, Conv2Wide(strSubItem(0)), f, colFore, intX + intFlagWidth, intRowY, intW)
                End If
                f.Dispose()


                ' The club needs flags off, DispClub "yes", a category other than "P" or "D", and
                ' a second name part. It prints at the fixed ResultClub X.
                If gstrUsingNationalFlag = "no" Then
                    If strDispClub = "yes" _
                    And gstrCategory <> "P" And gstrCategory <> "D" _
                    And strSubItem.Length > 1 Then

                        '   X position and width of club name for margin
                        GetPosition(IniReadStr("List", "ResultClub_Position"), intX, intY)
                        GetSize(IniReadStr("List", "ResultClub_Size"), intW, intH)
                        colFore = Color.FromName(IniReadStr("List", "ResultClub_ForeColor"))
                        '   Print name of clubs for margin
                        If gstrLang = "E" Then
                            f = New Font(FontAlfa, intTmp)
                        Else
                            f = New Font(FontKanji, intTmp)
                        End If
                        PrintTextCho(g, Conv2Wide(strSubItem(1)), f, colFore, intX, intRowY, intW)
                        f.Dispose()
                    End If
                End If


                '   Shift to next line
                intRowY = intRowY + intClearance

            End If

        Next ii

        ' Only a Graphics created inside this method is disposed.
        If bolOwnGraphics Then g.Dispose()
    End Sub

End Class
