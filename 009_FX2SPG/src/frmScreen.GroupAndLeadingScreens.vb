' Draws two list screens onto the PicScreen image. DispGroup draws a group title and one row per
' competitor, parsed from colon-separated data. DispLeading draws an "Intermediate Ranking" table
' of at most seven rows, built from the shared gstrResults array. Both methods first store their
' name in pstrPrevDisplay. They then replace PicScreen's bitmap with a blank one and draw the sub
' graphic. Finally they place each text item using positions, sizes, colors and font sizes read
' from the "List" ini section through IniReadStr, GetPosition and GetSize, with most of them
' scaled by gdblScreenForceFactor. When a fresh bitmap is made, the passed Graphics is disposed
' and replaced by one over that bitmap, which the method disposes at the end; otherwise the
' caller's Graphics is drawn on and left open.
Partial Public Class frmScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strData is split on ":"; part 1 is the group label, and from index 3 each record takes four
    ''' parts: number text, name, country and one more that is not read. So "a:B:c:12:Smith:JPN:d"
    ''' gives the title "Group:B" and one row with number 12, name Smith and country JPN. Part 1
    ''' must exist, and every record must reach its country part.
    ''' </summary>
    Private Sub DispGroup(g As Graphics, strData As String)
        pstrPrevDisplay = "DispGroup"

        Dim mintNoX As Integer
        Dim mintNoY As Integer
        Dim mintWidtnNo As Integer
        Dim mintHeightNo As Integer
        Dim mstrClubList As String
        Dim mlngFontSize As Integer
        Dim mcolColor As Color
        Dim mfntList As Font
        Dim mintNo As Integer
        Dim mstrParameters() As String
        Dim mstrName As String
        Dim mstrCountry As String
        Dim mstrInvited As String
        Dim mintClearance As Integer

        Dim mintCurrentPositionY As Integer
        Dim mintFlagMove As Integer

        Dim mintFlag_Top_Gap As Integer
        Dim mintFlag_Right_Gap As Integer
        Dim mintFlag_Zoom As Integer

        Dim mstrFlagName As String
        Dim mstrFilePicture As String
        Dim mblnOwnGraphics As Boolean

        ' Lowercased so that "Yes" or "YES" in the ini still matches the "yes" test on the club
        ' column below.
        mstrClubList = LCase(IniReadStr("List", "DispClub"))

        ' Val turns missing or non-numeric values into 0, so a missing key gives zero gaps and a
        ' zero-sized flag. Flag_Zoom is a percentage after scaling: at 80 with a factor of 1.0, a
        ' 40 pixel wide flag is drawn 32 pixels wide.
        mintFlag_Top_Gap = CInt(Val(IniReadStr("List", "Flag_Top_Gap")) * gdblScreenForceFactor)
        mintFlag_Right_Gap = CInt(Val(IniReadStr("List", "Flag_Right_Gap")) * gdblScreenForceFactor)
        mintFlag_Zoom = CInt(Val(IniReadStr("List", "Flag_Zoom")) * gdblScreenForceFactor)

        ' Only when PicScreen already holds an image is it swapped for a blank bitmap of the
        ' control's current size, so nothing from the previous screen remains.
        With PicScreen
            If .Image Is Nothing = False Then
                .Image.Dispose()
                .Image = Nothing
                .Image = New Bitmap(.Width, .Height)

                ' The caller's Graphics is disposed, and g is pointed at the new bitmap;
                ' mblnOwnGraphics records that this method must dispose it at the end.
                Try
                    g.Dispose()
                    g = Graphics.FromImage(PicScreen.Image)
                    mblnOwnGraphics = True
                Catch ex As Exception

                End Try

                .BackColor = Color.FromName(IniReadStr("Basic", "BackColor"))
            End If
        End With
        Try
            ' When gstrMainGraphic is not "none", the file in gstrSubGraphic is drawn at native
            ' size from (-1,-1). Any load failure, such as a missing file, is swallowed, so the
            ' list still draws without a background.
            If gstrMainGraphic.Trim <> "none" Then
                Dim mimgBackGround As New Bitmap(gstrSubGraphic)
                g.DrawImage(mimgBackGround, -1, -1)
                mimgBackGround.Dispose()
            End If
        Catch ex As Exception

        End Try
        mstrParameters = Split(strData, ":")

        GetPosition(IniReadStr("List", "Title_Position"), mintNoX, mintNoY)
        GetSize(IniReadStr("List", "Title_Size"), mintWidtnNo, mintHeightNo)
        mlngFontSize = CInt(Val(IniReadStr("List", "Title_FontSize")) * gdblScreenForceFactor)
        mcolColor = Color.FromName(IniReadStr("List", "Title_ForeColor"))
        mfntList = New Font(FontKanji, mlngFontSize)
        PrintTextCho(g, "Group:" & mstrParameters(1), mfntList, mcolColor, mintNoX, mintNoY,
            mintWidtnNo)
        mfntList.Dispose()

        ' Clearance is the vertical step between rows in pixels and, unlike the font sizes, is not
        ' scaled by gdblScreenForceFactor. With No_Position Y at 100 and Clearance 40, rows start
        ' at 100, 140 and 180.
        mintClearance = CInt(Val(IniReadStr("List", "Clearance")))
        GetPosition(IniReadStr("List", "No_Position"), mintNoX, mintNoY)
        mintCurrentPositionY = mintNoY
        ' The loop steps 4 from index 3, so records start at 3, 7, 11 and so on; the upper bound
        ' stops only the start index, not the name and country reads after it.
        For mintNo = 3 To UBound(mstrParameters) Step 4
            ' Position and size are read again each row because the name and club lookups below
            ' overwrite mintNoX, mintNoY and mintWidtnNo.
            GetPosition(IniReadStr("List", "No_Position"), mintNoX, mintNoY)
            GetSize(IniReadStr("List", "No_Size"), mintWidtnNo, mintHeightNo)
            mlngFontSize = CInt(Val(IniReadStr("List", "No_FontSize")) * gdblScreenForceFactor)
            mcolColor = Color.FromName(IniReadStr("List", "No_ForeColor"))
            mfntList = New Font(FontAlfa, mlngFontSize)

            ' InStr gives a nonzero position when found, so any number text containing "WD"
            ' anywhere, such as "12WD", is shown as just "WD".
            If InStr(mstrParameters(mintNo), "WD") Then
                mstrParameters(mintNo) = "WD"
            Else
                mstrParameters(mintNo) = Replace(mstrParameters(mintNo), "WD", "")
            End If
            ' The number is drawn with X moved right by the box width and Y moved 10 pixels below
            ' the row's top.
            PrintTextRight(g, mstrParameters(mintNo), mfntList, mcolColor, mintNoX + mintWidtnNo,
                mintCurrentPositionY + 10, mintWidtnNo)

            mfntList.Dispose()


            mstrName = mstrParameters(mintNo + 1)
            mstrCountry = mstrParameters(mintNo + 2)


            'Check if the name has the extra flag
            GetPosition(IniReadStr("List", "OrderName_Position"), mintNoX, mintNoY)
            ' mlngFontSize still holds the No_FontSize value, so the name uses the number's size.
            ' Only the non-English branch switches to OrderName_Size_Couple, and only for
            ' categories P and D.
            If gstrLang = "E" Then
                mfntList = New Font(FontAlfa, mlngFontSize)
                GetSize(IniReadStr("List", "OrderName_Size"), mintWidtnNo, mintHeightNo)
            Else
                mfntList = New Font(FontKanji, mlngFontSize)
                If gstrCategory <> "P" And gstrCategory <> "D" Then
                    GetSize(IniReadStr("List", "OrderName_Size"), mintWidtnNo, mintHeightNo)
                Else
                    GetSize(IniReadStr("List", "OrderName_Size_Couple"), mintWidtnNo, mintHeightNo)
                End If
            End If

            mcolColor = Color.FromName(IniReadStr("List", "OrderName_ForeColor"))

            ' The flag file is gstrFlagsFolder & "/lf_" & country & "." & extension, for example
            ' folder/lf_JPN.png for country JPN and extension png. The name is then shifted right
            ' by the scaled flag width plus Flag_Right_Gap. If loading fails, mintFlagMove keeps
            ' the value from the previous row, which is 0 on the first row.
            If gstrUsingNationalFlag = "yes" Then
                mstrFlagName = mstrCountry & "." & pstrFlagsExtension
                mstrFilePicture = gstrFlagsFolder & "/" & "lf_" & mstrFlagName
                Try
                    Dim mimgBackGround As New Bitmap(mstrFilePicture)
                    g.DrawImage(mimgBackGround, mintNoX, mintCurrentPositionY + mintFlag_Top_Gap,
                    CInt(mimgBackGround.Width * (mintFlag_Zoom / 100.0F)),
                    CInt(mimgBackGround.Height * (mintFlag_Zoom / 100.0F)))

                    mintFlagMove = CInt(mimgBackGround.Width * (mintFlag_Zoom / 100.0F)) + mintFlag_Right_Gap
                    mimgBackGround.Dispose()
                Catch ex As Exception

                End Try
            Else
                mintFlagMove = 0
            End If

            ' In Japanese mode the trimmed name passes through Conv2Wide before drawing; other
            ' languages draw it as is.
            If gstrLang = "J" Then
                PrintTextCho(g, Conv2Wide(mstrName.Trim), mfntList, mcolColor, mintNoX + mintFlagMove,
                mintCurrentPositionY, mintWidtnNo)
            Else
                PrintTextCho(g, mstrName.Trim, mfntList, mcolColor, mintNoX + mintFlagMove,
                mintCurrentPositionY, mintWidtnNo)
            End If

            ' The country part is shown in the OrderClub slot only when flags are off, DispClub is
            ' yes and the category is neither P nor D.
            If gstrUsingNationalFlag <> "yes" Then
                If mstrClubList = "yes" And gstrCategory <> "P" And gstrCategory <> "D" Then
                    GetPosition(IniReadStr("List", "OrderClub_Position"), mintNoX, mintNoY)
                    GetSize(IniReadStr("List", "OrderClub_Size"), mintWidtnNo, mintHeightNo)
                    mcolColor = Color.FromName(IniReadStr("List", "OrderClub_ForeColor"))
                    mfntList.Dispose()
                    If gstrLang = "E" Then
                        mfntList = New Font(FontAlfa, mlngFontSize)
                    Else
                        mfntList = New Font(FontKanji, mlngFontSize)
                    End If

                    If gstrLang = "E" Then
                        PrintTextCho(g, mstrCountry, mfntList, mcolColor, mintNoX, mintCurrentPositionY, mintWidtnNo)
                    Else
                        PrintTextCho(g, Conv2Wide(mstrCountry), mfntList, mcolColor, mintNoX, mintCurrentPositionY, mintWidtnNo)
                    End If
                End If
            End If
            ' Each row moves down by Clearance, whatever was drawn in it.
            mintCurrentPositionY = mintCurrentPositionY + mintClearance
            mfntList.Dispose()
        Next
        ' Only a Graphics created here is disposed; a caller's Graphics used directly is left for
        ' the caller.
        If mblnOwnGraphics Then g.Dispose()
    End Sub

    ''' <summary>
    ''' The display is built in strResults: rows from 1, column 0 holding the rank as text, and
    ''' columns 1 to 6 copied from gstrResults. Nothing from strData is drawn; the title is fixed
    ''' text.
    ''' </summary>
    Private Sub DispLeading(g As Graphics, strData As String)
        pstrPrevDisplay = "DispLeading"

        Dim mintNoX As Integer
        Dim mintNoY As Integer
        Dim mintWidtnNo As Integer
        Dim mintHeightNo As Integer
        Dim mstrClubList As String
        Dim mlngFontSize As Integer
        Dim mcolColor As Color
        Dim mfntList As Font
        Dim mintNo As Integer
        Dim mstrParameters() As String
        Dim mstrName As String
        Dim mstrCountry As String
        Dim mstrInvited As String
        Dim mintClearance As Integer

        Dim mintCurrentPositionY As Integer
        Dim mintFlagMove As Integer
        Dim mintQ As Integer

        Dim mintFlag_Top_Gap As Integer
        Dim mintFlag_Right_Gap As Integer
        Dim mintFlag_Zoom As Integer

        Dim mstrFlagName As String
        Dim mstrFilePicture As String

        Dim mintLine_Gap As Integer
        Dim strResults(100, 7) As String

        Dim mintEven As Integer
        Dim mintRow As Integer
        Dim mintFrom As Integer
        Dim mintTo As Integer
        Dim mstrCurrentColor As String
        Dim mstrCurrentMark As String

        Dim mstrFlagPath As String
        Dim mstrFlagFile As String

        Dim mbrushColor As SolidBrush
        Dim mblnOwnGraphics As Boolean

        mstrClubList = LCase(IniReadStr("List", "DispClub"))


        mintLine_Gap = CInt(Val(IniReadStr("List", "Line_Gap")) * gdblScreenForceFactor)

        mstrCurrentColor = IniReadStr("List", "CurrentColor")
        If mstrCurrentColor = "none" Then mstrCurrentColor = "Cyan"
        mstrCurrentMark = IniReadStr("List", "CurrentMark")
        If mstrCurrentMark = "none" Then mstrCurrentMark = ""

        ' These are the same flag settings and scaling as in DispGroup.
        mintFlag_Top_Gap = CInt(Val(IniReadStr("List", "Flag_Top_Gap")) * gdblScreenForceFactor)
        mintFlag_Right_Gap = CInt(Val(IniReadStr("List", "Flag_Right_Gap")) * gdblScreenForceFactor)
        mintFlag_Zoom = CInt(Val(IniReadStr("List", "Flag_Zoom")) * gdblScreenForceFactor)


        ' With seven or fewer results, or a current position of 6 or less, rows are copied
        ' straight from row 1. The copy runs to gintCurrentMax, which can pass 7 when the position
        ' is low. The drawing loop below still shows only seven rows.
        If gintCurrentMax <= 7 Or gintCurrentPos <= 6 Then
            mintFrom = 1
            For mintRow = 1 To gintCurrentMax
                strResults(mintRow, 0) = CStr(mintRow)
                For mintEven = 1 To 6 Step 1
                    strResults(mintRow, mintEven) = gstrResults(mintRow, mintEven)
                Next
            Next
        Else
            ' Otherwise the top three rows are kept, row 4 becomes a dotted separator with no
            ' rank, and rows 5 to 7 hold a three-row window starting one above the current
            ' position. With 20 results and position 10 this gives ranks 9, 10 and 11. With
            ' position 20 the start of 19 would end at 21, so it is clamped to 18, giving 18, 19
            ' and 20.
            For mintRow = 1 To 3
                strResults(mintRow, 0) = CStr(mintRow)
                For mintEven = 1 To 6 Step 1
                    strResults(mintRow, mintEven) = gstrResults(mintRow, mintEven)
                Next
            Next
            strResults(4, 2) = "･･･････"
            strResults(4, 3) = ""
            mintFrom = gintCurrentPos - 1
            If mintFrom + 2 > gintCurrentMax Then
                mintFrom = gintCurrentMax - 2
            End If
            mintRow = 5
            For mintEven = mintFrom To mintFrom + 2
                strResults(mintRow, 0) = CStr(mintEven)
                For mintTo = 1 To 6
                    strResults(mintRow, mintTo) = gstrResults(mintEven, mintTo)
                Next
                mintRow += 1
            Next
        End If

        ' This is the same bitmap reset and Graphics handover as in DispGroup.
        With PicScreen
            If .Image Is Nothing = False Then
                .Image.Dispose()
                .Image = Nothing
                .Image = New Bitmap(.Width, .Height)

                Try
                    g.Dispose()
                    g = Graphics.FromImage(PicScreen.Image)
                    mblnOwnGraphics = True
                Catch ex As Exception

                End Try

                .BackColor = Color.FromName(IniReadStr("Basic", "BackColor"))
            End If
        End With

        Try
            If gstrMainGraphic.Trim <> "none" Then
                Dim mimgBackGround As New Bitmap(gstrSubGraphic)
                g.DrawImage(mimgBackGround, -1, -1)
                mimgBackGround.Dispose()
            End If
        Catch ex As Exception

        End Try

        ' The highlight brush takes its alpha and RGB from the ini, and a value of "none" is
        ' replaced by a default that is also written back to the ini. An RGB value that does not
        ' split into three comma parts falls back to 255, 165, 0 with the configured alpha.
        ' Color.FromArgb throws for values outside 0 to 255; the catch then leaves mbrushColor as
        ' Nothing, so no highlight is drawn.
        Try
            Dim mstrAlfa As String
            Dim mstrRGB As String
            Dim mstrParameters1() As String
            mstrAlfa = IniReadStr("List", "ResultCurrentAlfa")
            If mstrAlfa = "none" Then
                mstrAlfa = CStr(100)
                IniWriteStr("List", "ResultCurrentAlfa", mstrAlfa)
            End If
            mstrRGB = IniReadStr("List", "ResultCurrentRGB")
            If mstrRGB = "none" Then
                mstrRGB = "255, 165, 0"
                IniWriteStr("List", "ResultCurrentRGB", mstrRGB)
            End If
            mstrParameters1 = Split(mstrRGB, ",")
            If mstrParameters1.Length <> 3 Then
                mbrushColor = New SolidBrush(Color.FromArgb(CInt(Val(mstrAlfa)), 255, 165, 0))
            Else
                mbrushColor = New SolidBrush(Color.FromArgb(CInt(Val(mstrAlfa)), CInt(Val(mstrParameters1(0))),
                        CInt(Val(mstrParameters1(1))), CInt(Val(mstrParameters1(2)))))
            End If

        Catch ex As Exception

        End Try


        mstrParameters = Split(strData, ":")

        'Draw Title "Intermediate Ranking"
        GetPosition(IniReadStr("List", "Title_Position"), mintNoX, mintNoY)
        GetSize(IniReadStr("List", "Title_Size"), mintWidtnNo, mintHeightNo)
        mlngFontSize = CInt(Val(IniReadStr("List", "Title_FontSize")) * gdblScreenForceFactor)
        mcolColor = Color.FromName(IniReadStr("List", "Title_ForeColor"))
        mfntList = New Font(FontAlfa, mlngFontSize)
        PrintTextCho(g, "Intermediate Ranking", mfntList, mcolColor, mintNoX, mintNoY, mintWidtnNo)
        mfntList.Dispose()


        mintClearance = CInt(Val(IniReadStr("List", "Clearance")))

        GetPosition(IniReadStr("List", "No_Position"), mintNoX, mintNoY)

        mintCurrentPositionY = mintNoY

        ' Drawing stops at the first display index whose gstrResults column 1 is empty. This tests
        ' the shared array by display index, not the copied row.
        For mintNo = 1 To 7
            If gstrResults(mintNo, 1) = "" Then Exit For

            Dim mstrQ1 As String
            ' A "Q" anywhere in the rank text sets the Qualify column text. The "Q" is then
            ' removed from the number before it is drawn, so "3Q" shows as 3 with Q beside it.
            If InStr(strResults(mintNo, 1), "Q") Then
                mstrQ1 = "Q"
            Else
                mstrQ1 = ""
            End If

            GetPosition(IniReadStr("List", "No_Position"), mintNoX, mintNoY)
            GetSize(IniReadStr("List", "No_Size"), mintWidtnNo, mintHeightNo)
            mlngFontSize = CInt(Val(IniReadStr("List", "No_FontSize")) * gdblScreenForceFactor)
            mcolColor = Color.FromName(IniReadStr("List", "No_ForeColor"))
            If gstrLang = "E" Then
                mfntList = New Font(FontAlfa, mlngFontSize)
            Else
                mfntList = New Font(FontKanji, mlngFontSize)
            End If

            ' The row whose rank equals gintCurrentPos gets a band across the full picture width,
            ' Clearance tall and starting 3 pixels below the row top. The band is drawn before the
            ' text, so the text sits on top.
            If gintCurrentPos = Val(strResults(mintNo, 0)) AndAlso mbrushColor IsNot Nothing Then
                g.FillRectangle(mbrushColor, 0, mintCurrentPositionY + 3, PicScreen.Width, mintClearance)
                mbrushColor.Dispose()
            End If

            strResults(mintNo, 1) = Replace(strResults(mintNo, 1), "Q", "")
            PrintTextRight(g, strResults(mintNo, 1), mfntList, mcolColor, mintNoX + mintWidtnNo,
             mintCurrentPositionY, mintWidtnNo)

            mfntList.Dispose()

            'Check if the name has the extra flag
            GetPosition(IniReadStr("List", "ResultName_Position"), mintNoX, mintNoY)
            If gstrLang = "E" Then
                mfntList = New Font(FontAlfa, mlngFontSize)
                GetSize(IniReadStr("List", "ResultName_Size"), mintWidtnNo, mintHeightNo)
            Else
                mfntList = New Font(FontKanji, mlngFontSize)
                If gstrCategory <> "P" And gstrCategory <> "D" Then
                    GetSize(IniReadStr("List", "ResultName_Size"), mintWidtnNo, mintHeightNo)
                Else
                    GetSize(IniReadStr("List", "ResultName_Size_Couple"), mintWidtnNo, mintHeightNo)
                End If
            End If

            mintQ = mintWidtnNo


            mcolColor = Color.FromName(IniReadStr("List", "ResultName_ForeColor"))

            ' The flag name comes from column 4 of the row; it is drawn and shifted as in
            ' DispGroup.
            If gstrUsingNationalFlag = "yes" Then
                mstrFlagName = "lf_" & strResults(mintNo, 4) & "." & pstrFlagsExtension
                mstrFilePicture = gstrFlagsFolder & "/" & mstrFlagName
                Try
                    Dim mimgBackGround As New Bitmap(mstrFilePicture)
                    g.DrawImage(mimgBackGround, mintNoX, mintCurrentPositionY + mintFlag_Top_Gap,
                     CInt(mimgBackGround.Width * (mintFlag_Zoom / 100.0F)),
                     CInt(mimgBackGround.Height * (mintFlag_Zoom / 100.0F)))

                    mintFlagMove = CInt(mimgBackGround.Width * (mintFlag_Zoom / 100.0F)) + mintFlag_Right_Gap
                    mimgBackGround.Dispose()
                Catch ex As Exception

                End Try
            Else
                mintFlagMove = 0
            End If

            ' Column 2 is the name. For P and D, column 3 is added after " / " when it is not
            ' empty. Categories other than M, W, L, S, P and D draw no name at all.
            If gstrLang = "J" Then
                Select Case gstrCategory
                    Case "M", "W", "L", "S"
                        PrintTextCho(g, Conv2Wide(strResults(mintNo, 2)), mfntList, mcolColor, mintNoX + mintFlagMove,
                            mintCurrentPositionY, mintWidtnNo)
                    Case "P", "D"
                        If strResults(mintNo, 3) = "" Then
                            PrintTextCho(g, Conv2Wide(strResults(mintNo, 2)), mfntList, mcolColor, mintNoX + mintFlagMove,
                            mintCurrentPositionY, mintWidtnNo)
                        Else
                            PrintTextCho(g, Conv2Wide(strResults(mintNo, 2)) & " / " & Conv2Wide(strResults(mintNo, 3)), mfntList, mcolColor,
                                mintNoX + mintFlagMove,
                            mintCurrentPositionY, mintWidtnNo)
                        End If
                End Select
            Else
                Select Case gstrCategory
                    Case "M", "W", "L", "S"
                        PrintTextCho(g, strResults(mintNo, 2), mfntList, mcolColor, mintNoX + mintFlagMove, mintCurrentPositionY, mintWidtnNo)
                    Case "P", "D"
                        If strResults(mintNo, 3) = "" Then
                            PrintTextCho(g, strResults(mintNo, 2), mfntList, mcolColor, mintNoX + mintFlagMove, mintCurrentPositionY, mintWidtnNo)
                        Else
                            PrintTextCho(g, strResults(mintNo, 2) & " / " & strResults(mintNo, 3), mfntList, mcolColor,
                                mintNoX + mintFlagMove,
                            mintCurrentPositionY, mintWidtnNo)
                        End If
                End Select
            End If

            ' The club column needs gstrUsingNationalFlag to be exactly "no", not just something
            ' other than "yes". It shows column 4 through Conv2Wide in the Kanji font, whatever
            ' the language.
            If mstrClubList = "yes" And gstrCategory <> "P" And gstrCategory <> "D" And gstrUsingNationalFlag = "no" Then
                GetPosition(IniReadStr("List", "ResultClub_Position"), mintNoX, mintNoY)
                GetSize(IniReadStr("List", "ResultClub_Size"), mintWidtnNo, mintHeightNo)
                mcolColor = Color.FromName(IniReadStr("List", "ResultClub_ForeColor"))
                mfntList.Dispose()
                mfntList = New Font(FontKanji, mlngFontSize)
                PrintTextCho(g, Conv2Wide(strResults(mintNo, 4)), mfntList, mcolColor, mintNoX, mintCurrentPositionY,
                        mintWidtnNo)
            End If

            mfntList.Dispose()

            ' Column 6 of the row is drawn in the Mark box.
            GetPosition(IniReadStr("List", "Mark_Position"), mintNoX, mintNoY)
            GetSize(IniReadStr("List", "Mark_Size"), mintWidtnNo, mintHeightNo)
            mcolColor = Color.FromName(IniReadStr("List", "Mark_ForeColor"))
            If gstrLang = "E" Then
                mfntList = New Font(FontAlfa, mlngFontSize)
            Else
                mfntList = New Font(FontKanji, mlngFontSize)
            End If

            PrintTextRight(g, strResults(mintNo, 6), mfntList, mcolColor, mintNoX, mintCurrentPositionY,
                    mintWidtnNo)
            mfntList.Dispose()

            GetPosition(IniReadStr("List", "Qualify_Position"), mintNoX, mintNoY)
            GetSize(IniReadStr("List", "Qualify_Size"), mintWidtnNo, mintHeightNo)
            mcolColor = Color.FromName(IniReadStr("List", "Qualify_ForeColor"))
            If gstrLang = "E" Then
                mfntList = New Font(FontAlfa, mlngFontSize)
            Else
                mfntList = New Font(FontKanji, mlngFontSize)
            End If
            ' When Qualify_Debug is yes, a literal "Q" is drawn on every row, whatever the data.
            If "yes" = IniReadStr("List", "Qualify_Debug") Then
                PrintTextCho(g, "Q", mfntList, mcolColor, mintNoX, mintCurrentPositionY, mintWidtnNo)
            Else
                PrintTextCho(g, mstrQ1, mfntList, mcolColor, mintNoX, mintCurrentPositionY, mintWidtnNo)
            End If

            mfntList.Dispose()

            ' Only the current row shows gstrSeasonBest(2), and only when that value is not "-".
            ' PB_Debug set to yes shows the literal "PB" there instead.
            If Val(strResults(mintNo, 0)) = gintCurrentPos And gstrSeasonBest(2) <> "-" Then
                GetPosition(IniReadStr("List", "PB_Position"), mintNoX, mintNoY)
                GetSize(IniReadStr("List", "PB_Size"), mintWidtnNo, mintHeightNo)
                mcolColor = Color.FromName(IniReadStr("List", "PB_ForeColor"))
                If gstrLang = "E" Then
                    mfntList = New Font(FontAlfa, mlngFontSize)
                Else
                    mfntList = New Font(FontKanji, mlngFontSize)
                End If
                If "yes" = IniReadStr("List", "PB_Debug") Then
                    PrintTextCho(g, "PB", mfntList, mcolColor, mintNoX, mintCurrentPositionY, mintWidtnNo)
                Else
                    PrintTextCho(g, gstrSeasonBest(2), mfntList, mcolColor, mintNoX, mintCurrentPositionY,
                              mintWidtnNo)
                End If

                mfntList.Dispose()
            End If

            ' The row step is Clearance, as in DispGroup, and the highlight band height matches
            ' it.
            mintCurrentPositionY = mintCurrentPositionY + mintClearance
        Next

        ' Only the Graphics made over the new bitmap is disposed here; a caller's Graphics used
        ' directly stays open.
        If mblnOwnGraphics Then g.Dispose()

    End Sub

End Class
