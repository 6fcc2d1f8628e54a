' Lays out and paints the skater information screen, and holds the string helpers that prepare
' Japanese names and photo file names for it. DispSkater splits a colon-separated record, stores
' order, names and clubs in shared globals, and then draws each block (order, name with optional
' flag, club, rank, music, coach, choreographer, photo and the club image). Each block reads its
' position, size, font size and colour from the SkaterInfo section of the ini file, scaled by
' gdblScreenForceFactor. Conv2Wide runs StrConvU and then abc123ToHankaku, which uses myReplacer,
' so kana end up full-width while Latin letters and digits end up narrow.
Option Strict Off
Option Explicit On
Imports System.IO
Partial Public Class frmScreen
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Draws one skater record onto g. If PicScreen already has an image, a fresh blank bitmap
    ''' replaces it and drawing goes to a Graphics made from that bitmap instead of the one passed
    ''' in.
    ''' </summary>
    Private Sub DispSkater(g As Graphics, strData As String)
        '
        pstrPrevDisplay = "DispSkater"
        '
        Dim pintH, pintV, pintX, pintY, pintFont, pintLength As Integer
        Dim strP() As String
        Dim gthFont As Font
        Dim gthColor As Color
        Dim pintCount As Integer
        Dim pstrPhotoPath As String
        Dim pintLeft As Integer
        Dim pintTop As Integer
        Dim psngZoom As Single
        Dim pintFlag_Top_Gap As Integer
        Dim pintFlag_Right_Gap As Integer
        Dim pintFlag_Zoom As Integer
        ' True only when g was created here from the new bitmap, so the final Dispose releases
        ' only that object.
        Dim pblnOwnG As Boolean = False
        '
        pintFlag_Top_Gap = Val(IniReadStr("SkaterInfo", "Flag_Top_Gap")) * gdblScreenForceFactor
        pintFlag_Right_Gap = Val(IniReadStr("SkaterInfo", "Flag_Right_Gap")) * gdblScreenForceFactor
        pintFlag_Zoom = Val(IniReadStr("SkaterInfo", "Flag_Zoom")) * gdblScreenForceFactor
        '
        With PicScreen
            ' Disposing the old bitmap before replacing it releases its GDI memory; the new bitmap
            ' matches the control's current size.
            If Not (.Image Is Nothing) Then
                .Image.Dispose()
                .Image = Nothing
                .Image = New Bitmap(.Width, .Height)
                '
                Try
                    ' g is passed ByVal, so giving it a new value changes only this method's copy;
                    ' the caller's object is disposed here.
                    g.Dispose()
                    g = Graphics.FromImage(PicScreen.Image)
                    pblnOwnG = True
                Catch ex As Exception
                End Try
                '
                .BackColor = Color.FromName(IniReadStr("Basic", "BackColor"))
            End If
        End With
        '
        '
        'Background picture
        Try
            ' Any failure to load or draw the background is swallowed, and the rest of the screen
            ' is still drawn.
            If gstrMainGraphic.Trim <> "none" Then
                Dim MyImage As New Bitmap(gstrSubGraphic)
                g.DrawImage(MyImage, -1, -1)
                MyImage.Dispose()
            End If
        Catch ex As Exception
        End Try
        '----------------------------------------------
        strP = Split(strData, ":")
        ' Order No
        gstrOrder = strP(3).Trim
        ' Name & Club
        gstrCompName1 = strP(5).Trim
        ' strData must split into at least nine fields, or the indexing here throws. Field 1 is
        ' the rank, 3 the order, 5 and 7 the two names, 6 and 8 the two clubs.
        gstrClubName1 = strP(6).Trim
        gstrCompName2 = strP(7).Trim
        gstrClubName2 = strP(8).Trim
        ' Changes the stored globals themselves, so later use of these names (photo and club-image
        ' paths) sees the converted text.
        If gstrLang = "J" Then
            gstrCompName1 = Conv2Wide(gstrCompName1)
            gstrCompName2 = Conv2Wide(gstrCompName2)
            gstrClubName1 = Conv2Wide(gstrClubName1)
            gstrClubName2 = Conv2Wide(gstrClubName2)
        End If
        '----------------------------------------------
        'SkateOrder
        '----------------------------------------------
        GetPosition(IniReadStr("SkaterInfo", "Order_Position"), pintH, pintV)
        ' pintX becomes the width given to PrintTextCho; GetPosition and GetSize fill their
        ' arguments by reference.
        GetSize(IniReadStr("SkaterInfo", "Order_Size"), pintX, pintY)
        pintFont = Val(IniReadStr("SkaterInfo", "Order_FontSize")) * gdblScreenForceFactor
        gthColor = Color.FromName(IniReadStr("SkaterInfo", "Order_ForeColor"))
        gthFont = New Font(FontAlfa, pintFont)
        'Print
        PrintTextCho(g, "Order: " & gstrOrder, gthFont, gthColor, pintH, pintV, pintX)
        gthFont.Dispose()
        '----------------------------------------------
        'Name(s)
        '----------------------------------------------
        GetPosition(IniReadStr("SkaterInfo", "Name_Position"), pintH, pintV)
        GetSize(IniReadStr("SkaterInfo", "Name_Size"), pintX, pintY)
        pintFont = Val(IniReadStr("SkaterInfo", "Name_FontSize")) * gdblScreenForceFactor
        gthColor = Color.FromName(IniReadStr("SkaterInfo", "Name_ForeColor"))
        'Print
        If gstrLang = "E" Then
            ' English uses the Latin font; every other language setting uses the kanji font.
            gthFont = New Font(FontAlfa, pintFont)
        Else
            gthFont = New Font(FontKanji, pintFont)
        End If
        '
        If gstrUsingNationalFlag = "yes" Then
            ' The flag file name is built from the first club field, so that field must hold
            ' whatever code the flag files are named by.
            Dim pstrFlag As String = "lf_" & gstrClubName1 & "." & pstrFlagsExtension
            Dim pstrFlagPath As String = gstrFlagsFolder & "/" & pstrFlag
            Try
                Dim MyImage As New Bitmap(pstrFlagPath)
                ' The zoom is a percentage. Example: a 60 px wide flag at zoom 50 is drawn 30 px
                ' wide; with a right gap of 10, pintLength is 40, so the name starts 40 px right
                ' of the flag.
                g.DrawImage(MyImage, pintH, pintV + pintFlag_Top_Gap, CInt(MyImage.Width * (pintFlag_Zoom / 100.0F)), CInt(MyImage.Height * (pintFlag_Zoom / 100.0F)))
                pintLength = CInt(MyImage.Width * (pintFlag_Zoom / 100.0F)) + pintFlag_Right_Gap
                MyImage.Dispose()
            Catch ex As Exception
            End Try
        Else
            ' If the flag fails to load, pintLength also stays 0, because it is first assigned in
            ' this block and never set before it.
            pintLength = 0
        End If

        ' Singles categories print one name, pair categories print "name1 / name2", and any other
        ' category prints no name.
        Select Case gstrCategory
            Case "M", "W", "L", "S"
                PrintTextCho(g, gstrCompName1, gthFont, gthColor, pintH + pintLength, pintV, pintX)
            Case "P", "D"
                PrintTextCho(g, gstrCompName1 & " / " & gstrCompName2, gthFont, gthColor, pintH + pintLength, pintV, pintX)
        End Select
        '
        gthFont.Dispose()
        ' Category S never gets a club line.
        If gstrCategory <> "S" Then
            '----------------------------------------------
            'Club
            '----------------------------------------------
            If gstrLang = "E" Then
                ' In English the club is printed only when no flag is shown; with flags on, it is
                ' skipped.
                If gstrUsingNationalFlag = "no" Then
                    ' Unlike the other offsets, this clearance is not multiplied by
                    ' gdblScreenForceFactor.
                    pintCount = Val(IniReadStr("SkaterInfo", "Club_Clearance"))
                    GetPosition(IniReadStr("SkaterInfo", "Club_Position_Couple"), pintH, pintV)
                    GetSize(IniReadStr("SkaterInfo", "Club_Size"), pintX, pintY)
                    pintFont = Val(IniReadStr("SkaterInfo", "Club_FontSize")) * gdblScreenForceFactor
                    gthColor = Color.FromName(IniReadStr("SkaterInfo", "Club_ForeColor"))
                    'Print
                    gthFont = New Font(FontAlfa, pintFont)
                    PrintTextCho(g, gstrClubName1, gthFont, gthColor, pintH, pintV + pintCount, pintX)
                    gthFont.Dispose()
                End If
            ElseIf gstrLang = "J" Then
                '
                GetPosition(IniReadStr("SkaterInfo", "Club_Position_Couple"), pintH, pintV)
                ' The Japanese club line reuses pintLength from the name block, so it lines up
                ' with the name beside the flag.
                GetSize(IniReadStr("SkaterInfo", "Club_Size"), pintX, pintY)
                pintFont = Val(IniReadStr("SkaterInfo", "Club_FontSize")) * gdblScreenForceFactor
                gthColor = Color.FromName(IniReadStr("SkaterInfo", "Club_ForeColor"))
                gthFont = New Font(FontKanji, pintFont)
                'Print
                Select Case gstrCategory
                    Case "M", "W", "L", "S"
                        PrintTextCho(g, gstrClubName1, gthFont, gthColor, pintH + pintLength, pintV, pintX)
                    Case "P", "D"
                        ' The pair club line is skipped only when both clubs are empty; if just
                        ' one is empty, "club / " or " / club" is printed.
                        If gstrClubName1 <> "" Or gstrClubName2 <> "" Then
                            PrintTextCho(g, gstrClubName1 & " / " & gstrClubName2, gthFont, gthColor, pintH + pintLength, pintV, pintX)
                        End If
                End Select
                gthFont.Dispose()
            End If
        End If
        '----------------------------------------------
        ' Rank
        '----------------------------------------------
        If Val(strP(1)) > 0 And Val(strP(1)) <> 999 Then
            ' Reached only when field 1 is above zero and not 999. Non-numeric text gives 0
            ' through Val and also hides the rank.
            GetPosition(IniReadStr("SkaterInfo", "Rank_Position"), pintH, pintV)
            GetSize(IniReadStr("SkaterInfo", "Rank_Size"), pintX, pintY)
            pintFont = Val(IniReadStr("SkaterInfo", "Rank_FontSize")) * gdblScreenForceFactor
            gthColor = Color.FromName(IniReadStr("SkaterInfo", "Rank_ForeColor"))
            gthFont = New Font(FontAlfa, pintFont)
            'Print
            PrintTextCho(g, "Current Rank:" & strP(1), gthFont, gthColor, pintH, pintV, pintX)
            gthFont.Dispose()
        End If
        '----------------------------------------------
        'Music
        '----------------------------------------------
        GetPosition(IniReadStr("SkaterInfo", "Music_Position"), pintH, pintV)
        GetSize(IniReadStr("SkaterInfo", "Music_Size"), pintX, pintY)
        ' A configured width of 0 or less hides this block entirely; the coach and choreographer
        ' blocks use the same test.
        If pintX > 0 Then
            pintFont = Val(IniReadStr("SkaterInfo", "Music_FontSize")) * gdblScreenForceFactor
            gthColor = Color.FromName(IniReadStr("SkaterInfo", "Music_ForeColor"))
            gthFont = New Font(FontKanji, pintFont)
            'Print
            Select Case gintSegmentCode
                ' Only segment codes 3 and 5 have music text; any other code prints nothing,
                ' though the font is still created and disposed.
                Case 3
                    If Trim(gstrMusic3) <> "" Then
                        PrintTextCho(g, "♪: " & gstrMusic3, gthFont, gthColor, pintH, pintV, pintX)
                    End If
                Case 5
                    If Trim(gstrMusic5) <> "" Then
                        PrintTextCho(g, "♪: " & gstrMusic5, gthFont, gthColor, pintH, pintV, pintX)
                    End If
            End Select
            gthFont.Dispose()
        End If
        '----------------------------------------------
        'Coach
        '----------------------------------------------
        GetPosition(IniReadStr("SkaterInfo", "Coach_Position"), pintH, pintV)
        GetSize(IniReadStr("SkaterInfo", "Coach_Size"), pintX, pintY)
        ' The coach line is the same for every segment, unlike music and choreographer.
        If pintX > 0 Then
            pintFont = Val(IniReadStr("SkaterInfo", "Coach_FontSize")) * gdblScreenForceFactor
            gthColor = Color.FromName(IniReadStr("SkaterInfo", "Coach_ForeColor"))
            gthFont = New Font(FontKanji, pintFont)
            'Print
            If Trim(gstrCoach) <> "" Then PrintTextCho(g, gstrCoachTitle & ": " & gstrCoach, gthFont, gthColor, pintH, pintV, pintX)
            gthFont.Dispose()
        End If
        '----------------------------------------------
        'Choreographer
        '----------------------------------------------
        GetPosition(IniReadStr("SkaterInfo", "Chore_Position"), pintH, pintV)
        GetSize(IniReadStr("SkaterInfo", "Chore_Size"), pintX, pintY)
        If pintX > 0 Then
            pintFont = Val(IniReadStr("SkaterInfo", "Chore_FontSize")) * gdblScreenForceFactor
            gthColor = Color.FromName(IniReadStr("SkaterInfo", "Chore_ForeColor"))
            gthFont = New Font(FontKanji, pintFont)
            'Print
            Select Case gintSegmentCode
                Case 3
                    If Trim(gstrChoreographer3) <> "" Then
                        PrintTextCho(g, gstrChoreographerTitle & ": " & gstrChoreographer3, gthFont, gthColor, pintH, pintV, pintX)
                    End If
                Case 5
                    If Trim(gstrChoreographer5) <> "" Then
                        PrintTextCho(g, gstrChoreographerTitle & ": " & gstrChoreographer5, gthFont, gthColor, pintH, pintV, pintX)
                    End If
            End Select
            gthFont.Dispose()
        End If
        '
        '----------------------------------------------
        'Photo
        '----------------------------------------------
        If gstrUsingPhoto = "yes" Then
            ' Photo names drop all spaces and become full-width, so "A B" looks for "ＡＢ.jpg";
            ' pairs use "name1_name2.jpg".
            If gstrCategory <> "P" And gstrCategory <> "D" Then
                pstrPhotoPath = gstrPhotosFolder & "/" & ReplaceSpace(gstrCompName1) & ".jpg"
            Else
                pstrPhotoPath = gstrPhotosFolder & "/" & ReplaceSpace(gstrCompName1) & "_" & ReplaceSpace(gstrCompName2) & ".jpg"
            End If
            '
            If File.Exists(pstrPhotoPath) Then
                '
                If gstrCategory = "P" Or gstrCategory = "D" Then
                    pintLeft = Val(IniReadStr("SkaterInfo", "Photo2_Left")) * gdblScreenForceFactor
                    pintTop = Val(IniReadStr("SkaterInfo", "Photo2_Top")) * gdblScreenForceFactor
                Else
                    pintLeft = Val(IniReadStr("SkaterInfo", "Photo1_Left")) * gdblScreenForceFactor
                    pintTop = Val(IniReadStr("SkaterInfo", "Photo1_Top")) * gdblScreenForceFactor
                End If
                psngZoom = Val(IniReadStr("SkaterInfo", "PhotoZoom")) * gdblScreenForceFactor
                ' A missing or zero zoom setting, or any value under 10 after scaling, falls back
                ' to 100 percent.
                If psngZoom < 10 Then psngZoom = 100
                '
                Try
                    Dim MyImage As New Bitmap(pstrPhotoPath)
                    ' Example: zoom 50 with a scale factor of 1.5 gives 75, so a 200×300 photo is
                    ' drawn 150×225.
                    g.DrawImage(MyImage, pintLeft, pintTop, CInt(MyImage.Width * (psngZoom / 100)), CInt(MyImage.Height * (psngZoom / 100)))
                    MyImage.Dispose()
                Catch ex As Exception
                End Try
                '
            End If
        End If
        '----------------------------------------------
        'Kenki
        '----------------------------------------------
        If gstrUsingKenki = "yes" Then
            ' The club image uses the club text as stored, without ReplaceSpace, and is drawn at
            ' its natural size.
            pstrPhotoPath = gstrKenkiFolder & "/" & gstrClubName1 & ".jpg"
            If File.Exists(pstrPhotoPath) Then
                '
                If gstrCategory = "P" Or gstrCategory = "D" Then
                    pintLeft = Val(IniReadStr("SkaterInfo", "Kenki2_Left")) * gdblScreenForceFactor
                    pintTop = Val(IniReadStr("SkaterInfo", "Kenki2_Top")) * gdblScreenForceFactor
                Else
                    pintLeft = Val(IniReadStr("SkaterInfo", "Kenki1_Left")) * gdblScreenForceFactor
                    pintTop = Val(IniReadStr("SkaterInfo", "Kenki1_Top")) * gdblScreenForceFactor
                End If
                '
                Try
                    Dim MyImage As New Bitmap(pstrPhotoPath)
                    g.DrawImage(MyImage, pintLeft, pintTop)
                    MyImage.Dispose()
                Catch ex As Exception
                End Try
                '
            End If
        End If
        ' The caller's Graphics is left for the caller to release; only the one made from the new
        ' bitmap is disposed.
        If pblnOwnG Then g.Dispose()
    End Sub
    '
    Private Function ReplaceSpace(strTgt As String) As String
        ' Removes both ASCII spaces and ideographic (full-width) spaces before widening.
        ReplaceSpace = Replace(strTgt, " ", "")
        ReplaceSpace = Replace(ReplaceSpace, "　", "")
        ' &H411 is the Japanese locale ID, so vbWide also widens Latin letters and digits, for
        ' example "ab1" to "ａｂ１".
        ReplaceSpace = StrConv(ReplaceSpace, vbWide, &H411)
    End Function
    '
    Private Function Conv2Wide(strTgt As String) As String
        ' Widens half-width kana first; the later steps undo widening for spaces, the slash and
        ' alphanumerics, so "ﾀﾛｳ 12" ends as "タロウ 12".
        Conv2Wide = StrConvU(strTgt, vbWide)
        Conv2Wide = Replace(Conv2Wide, "　", " ")
        ' Pair names are joined with " / ", so the slash is turned back to ASCII.
        Conv2Wide = Replace(Conv2Wide, "／", "/")
        Conv2Wide = abc123ToHankaku(Conv2Wide)
    End Function
    ''' <summary>
    ''' Narrows runs of full-width digits, letters, colon, comma, minus and ideographic space,
    ''' leaving all other text, such as kana and kanji, as it is.
    ''' </summary>
    Private Function abc123ToHankaku(ByVal s As String) As String
        If s Is Nothing Then
            Return ""
        End If

        'Ａ-Ｚａ-ｚ０-９：
        Dim regex As New System.Text.RegularExpressions.Regex("[０-９Ａ-Ｚａ-ｚ：，－　]+")
        ' The regex finds whole runs, and each match is narrowed by myReplacer with StrConv under
        ' the Japanese locale.
        Return regex.Replace(s, AddressOf myReplacer)
    End Function
    '
    Private Function myReplacer(ByVal m As System.Text.RegularExpressions.Match) As String
        'VbStrConv.Narrowは半角、VbStrConv.Wideは全角へ変換
        Return StrConv(m.Value, VbStrConv.Narrow, &H411)
    End Function
    '
    Private Function StrConvU(strSource As String, conv As VbStrConv) As String
        'with Japanese support
        Dim Ct As Long
        ' strBuffer gathers characters that can be converted together; it is flushed through
        ' StrConv whenever a character has to be handled on its own.
        Dim strBuffer As String
        Dim strText As String
        Dim strResult As String
        Dim strLastText As String
        '
        strResult = ""
        ' strLastText holds the previous character so a following half-width sound mark can check
        ' what it would attach to.
        strBuffer = ""
        strLastText = ""
        '
        For Ct = 1 To Len(strSource)
            ' Mid is 1-based, so Ct runs from 1 through the length; an empty source skips the loop
            ' and returns "".
            strText = Mid(strSource, Ct, 1)
            '
            Dim s As String
            Select Case strText
                ' Standalone full-width sound marks never join a kana. They become half-width
                ' marks only when narrowing, after the pending buffer is flushed.
                Case "゜", "゛"
                    ' vbWide and vbNarrow are bit flags, so And tests whether that conversion was
                    ' requested.
                    If conv And vbNarrow Then
                        If strText = "゜" Then
                            s = "ﾟ"
                        Else
                            s = "ﾞ"
                        End If
                    Else
                        s = strText
                    End If
                    strResult = strResult & StrConv(strBuffer, conv) & s
                    strBuffer = ""

                Case "ﾟ"
                    Select Case strLastText
                        ' A half-semi-voiced mark after ﾊ through ﾎ stays in the buffer with its
                        ' kana, so both go to StrConv together; after anything else it becomes the
                        ' standalone full-width mark when widening.
                        Case "ﾊ" To "ﾎ"
                            strBuffer = strBuffer & strText
                        Case Else
                            If conv And vbWide Then
                                s = "゜"
                            Else
                                s = strText
                            End If
                            strResult = strResult & StrConv(strBuffer, conv) & s
                            strBuffer = ""
                    End Select

                Case "ﾞ"
                    Select Case strLastText
                        ' The voiced mark can follow only the ｶ, ｻ, ﾀ and ﾊ rows; these string
                        ' ranges use character-code order.
                        Case "ｶ" To "ｺ", "ｻ" To "ｿ", "ﾀ" To "ﾄ", "ﾊ" To "ﾎ"
                            strBuffer = strBuffer & strText
                        Case Else
                            If conv And vbWide Then
                                s = "゛"
                            Else
                                s = strText
                            End If
                            strResult = strResult & StrConv(strBuffer, conv) & s
                            strBuffer = ""
                    End Select

                Case Else
                    ' Asc returns 63, the code of "?", for a character the current code page
                    ' cannot map. Such characters are written out unchanged after flushing, so
                    ' StrConv never receives them.
                    If Asc(strText) = &H3F And strText <> "?" Then
                        strResult = strResult & StrConv(strBuffer, conv) & strText
                        strBuffer = ""
                    Else
                        strBuffer = strBuffer & strText
                    End If
            End Select
            ' Set after every character, including flushed ones, so a mark after a flushed
            ' character is checked against that character.
            strLastText = strText
        Next Ct
        '
        If strBuffer <> "" Then
            ' Text still in the buffer at the end has not been converted yet, so it is converted
            ' and appended here.
            strResult = strResult & StrConv(strBuffer, conv)
        End If
        StrConvU = strResult
    End Function
End Class
