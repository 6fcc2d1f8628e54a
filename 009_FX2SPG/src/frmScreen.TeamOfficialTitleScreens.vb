' Renders several full-screen displays (team ranking, official info, system info, category/segment
' title) and a timer overlay onto the form's picture boxes, driven by colon-separated message
' strings and layout values read from ini sections. Each full-screen routine follows the same
' order: record its name in pstrPrevDisplay, wipe PicScreen by replacing its bitmap and Graphics,
' draw a background image, then split the message on ":" and draw each field at the position,
' size, color and font size from its ini section. Element 0 of every split message is never read,
' so fields start at index 1. Many pixel and font-size values are multiplied by
' gdblScreenForceFactor before use. DispTeamRankingForChecking takes the same ranking format and
' fills a grid on frmTeamRanking instead of drawing.
Imports System.IO
Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports ComnetSocket.cSocket
Imports ComnetSocket.cSocket.SocketEventConstants
Imports System.Runtime.InteropServices

Partial Public Class frmScreen
    Inherits System.Windows.Forms.Form

    'Basic setting


    Private Sub DispTeamResults(g As Graphics, strData As String)
        ' Set only when the clear-screen step creates its own Graphics, so that the method
        ' disposes that object at the end and leaves a caller-supplied one alone.
        Dim bolOwnGraphics As Boolean

        ' Records in the shared pstrPrevDisplay field which screen was drawn last.
        pstrPrevDisplay = "DispTeamResults"

        Dim iLineGap As Integer = Val(IniReadStr("TeamRanking", "LineGap")) * gdblScreenForceFactor
        Dim iFlagDown As Integer
        Dim ilngCleaStep As Integer
        ' Ini values are scaled by gdblScreenForceFactor and rounded when stored as Integer; for
        ' example, a Flag_Top_Gap of 4 with a factor of 1.5 gives 6.
        Dim iFlagTopGap As Integer = Val(IniReadStr("TeamRanking", "Flag_Top_Gap")) * gdblScreenForceFactor
        Dim iFlagRightGap As Integer = Val(IniReadStr("TeamRanking", "Flag_Right_Gap")) * gdblScreenForceFactor
        Dim iFlagZoom As Integer = Val(IniReadStr("TeamRanking", "Flag_Zoom")) * gdblScreenForceFactor


        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        ' Clear screen
        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        With PicScreen
            ' The wipe runs only when PicScreen already holds an image: the old bitmap is
            ' disposed, a blank one of the box's size replaces it, and the caller's Graphics is
            ' disposed and swapped for one on the new bitmap. If Image is Nothing, drawing goes to
            ' the caller's g unchanged. Because g is passed ByVal, the new Graphics never reaches
            ' the caller, so this method must dispose it itself.
            If Not .Image Is Nothing Then
                .Image.Dispose()
                .Image = Nothing
                .Image = New Bitmap(.Width, .Height)
                Try
                    g.Dispose()
                    g = Graphics.FromImage(PicScreen.Image)
                    bolOwnGraphics = True
                Catch ex As Exception
                End Try
                .BackColor = Color.FromName(IniReadStr("Basic", "BackColor"))
            End If
        End With

        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        ' Put Main Background
        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        Try
            ' The background is loaded from gstrSubGraphic, but only when gstrMainGraphic is not
            ' "none". A missing or unreadable file makes the Bitmap constructor throw, the
            ' exception is ignored, and the screen stays blank. The -1,-1 offset places the image
            ' one pixel up and left.
            If gstrMainGraphic.Trim <> "none" Then
                Dim objBMP As Bitmap = New System.Drawing.Bitmap(gstrSubGraphic)
                g.DrawImage(objBMP, -1, -1)
                objBMP.Dispose()
            End If
        Catch ex As Exception

        End Try

        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        ' Start Position
        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        ilngCleaStep = Val(IniReadStr("TeamRanking", "Clearance"))

        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        ' Split the data
        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        Dim vntDataArray() As String = Split(strData, ":")
        Dim strTitle As String
        Dim strFontName As String
        Dim iFontSize As Integer
        Dim FtTitle As Font

        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        ' Get Position
        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_
        Dim ixPos As Integer
        Dim iyPos As Integer
        Dim iRowPos As Integer
        Dim iRankWidth As Integer
        Dim iTeamWidth As Integer
        Dim iPointWidth As Integer
        Dim iHeight As Integer
        Dim strColor As String
        Dim iTitleSize As Integer

        Dim iTitleWidth As Integer
        Dim iTitleHeight As Integer

        Dim iColor As Color

        Dim i As Integer
        Dim iRowCount As Integer
        Dim strRank As String
        Dim strTeamCd As String
        Dim strTeam As String
        Dim strPoint As String

        Dim iFlagMove As Integer
        Dim strFlagPath As String
        Dim strFlagFile As String

        ' The heading is drawn once from the Title_ keys before any rows.
        strTitle = IniReadStr("TeamRanking", "Title")
        GetPosition(IniReadStr("TeamRanking", "Title_Position"), ixPos, iyPos)
        GetSize(IniReadStr("TeamRanking", "Title_Size"), iTitleWidth, iTitleHeight)
        iTitleSize = Val(IniReadStr("TeamRanking", "Title_FontSize")) * gdblScreenForceFactor
        iColor = Color.FromName(IniReadStr("TeamRanking", "Title_ForeColor"))
        FtTitle = New Font(FontAlfa, iTitleSize)
        PrintTextCho(g, strTitle, FtTitle, iColor, ixPos, iyPos, iTitleWidth)
        FtTitle.Dispose()

        GetPosition(IniReadStr("TeamRanking", "Rank_Position"), ixPos, iyPos)
        ' iRowPos starts at the Rank_Position y and advances by the unscaled Clearance value after
        ' each row. The y values from later GetPosition calls are ignored, so all three columns
        ' share the row's y.
        iRowPos = iyPos

        ' The message is a header element followed by groups of four fields: rank, team name, team
        ' code and points. The row count is (Length - 1) / 4; for example, "H:1:A:X1:30:2:B:X2:25"
        ' splits into 9 parts, which gives 2 rows.
        iRowCount = (vntDataArray.Length - 1) / 4


        For i = 1 To iRowCount
            ' Row i's fields start at index (i - 1) * 4 + 1; for row 2 that puts rank at 5, name
            ' at 6, code at 7 and points at 8.
            strRank = vntDataArray((i - 1) * 4 + 1)
            strTeam = vntDataArray((i - 1) * 4 + 2)

            strTeamCd = vntDataArray((i - 1) * 4 + 3)
            strPoint = vntDataArray((i - 1) * 4 + 4)

            '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
            ' Rank
            '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/

            GetPosition(IniReadStr("TeamRanking", "Rank_Position"), ixPos, iyPos)
            GetSize(IniReadStr("TeamRanking", "Rank_Size"), iTitleWidth, iTitleHeight)
            ' Rank_FontSize sets iTitleSize, and the Team and Point fonts below reuse it; no
            ' separate size is read for those columns.
            iTitleSize = Val(IniReadStr("TeamRanking", "Rank_FontSize")) * gdblScreenForceFactor
            iColor = Color.FromName(IniReadStr("TeamRanking", "Rank_ForeColor"))
            FtTitle = New Font(FontAlfa, iTitleSize)
            ' The rank is right-aligned by passing the box's left x plus its width as the x
            ' coordinate.
            PrintTextRight(g, strRank, FtTitle, iColor, ixPos + iTitleWidth, iRowPos, iTitleWidth)
            FtTitle.Dispose()

            '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
            ' Team
            '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/

            GetPosition(IniReadStr("TeamRanking", "Team_Position"), ixPos, iyPos)
            FtTitle = New Font(FontAlfa, iTitleSize)
            GetSize(IniReadStr("TeamRanking", "Team_Size"), iTitleWidth, iTitleHeight)
            iRankWidth = iTitleWidth

            If gstrUsingNationalFlag = "yes" Then

                ' The flag file name is the team code plus pstrFlagsExtension, looked up inside
                ' gstrFlagsFolder.
                strFlagFile = strTeamCd & "." & pstrFlagsExtension
                strFlagPath = gstrFlagsFolder & "/" & strFlagFile

                Try
                    ' A missing flag file makes the Bitmap constructor throw; the exception is
                    ' swallowed so the row's text is still drawn.
                    Dim bmp As Bitmap = New Bitmap(strFlagPath)
                    ' The flag is drawn at the team column's x, lowered by Flag_Top_Gap and scaled
                    ' by Flag_Zoom percent. For example, a 60-pixel-wide flag at zoom 50 is drawn
                    ' 30 wide, and with a right gap of 5 the team name moves 35 pixels right.
                    g.DrawImage(bmp, ixPos, (iRowPos + iFlagTopGap), CSng(bmp.Width * (iFlagZoom / 100)), CSng(bmp.Height * (iFlagZoom / 100)))
                    iFlagMove = CInt(bmp.Width * (iFlagZoom / 100)) + iFlagRightGap
                    bmp.Dispose()
                Catch ex As Exception

                End Try

            Else
                iFlagMove = 0
            End If

            iColor = Color.FromName(IniReadStr("TeamRanking", "Team_ForeColor"))
            PrintTextCho(g, strTeam, FtTitle, iColor, ixPos + iFlagMove, iRowPos, iTitleWidth)
            FtTitle.Dispose()


            '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
            ' Point
            '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
            GetPosition(IniReadStr("TeamRanking", "Point_Position"), ixPos, iyPos)
            GetSize(IniReadStr("TeamRanking", "Point_Size"), iTitleWidth, iTitleHeight)

            iColor = Color.FromName(IniReadStr("TeamRanking", "Point_ForeColor"))
            FtTitle = New Font(FontAlfa, iTitleSize)

            ' Points go through PrintTextRight with the box's plain left x, unlike the rank
            ' column, which adds the width.
            PrintTextRight(g, strPoint, FtTitle, iColor, ixPos, iRowPos, iTitleWidth)
            FtTitle.Dispose()
            '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
            ' Cleanance
            '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/

            iRowPos = iRowPos + ilngCleaStep
        Next

        ' Only a Graphics created in the clear-screen step is disposed here.
        If bolOwnGraphics Then g.Dispose()
    End Sub


    ''' <summary>
    ''' Copies the team ranking held in pstrWttTeamData into the dgv grid on frmTeamRanking; nothing
    ''' is drawn. The method returns early when that form is hidden or the data string is empty.
    ''' </summary>
    Private Sub DispTeamRankingForChecking()

        pstrPrevDisplay = "DispTeamRankingForChecking"


        If Not frmTeamRanking.Visible Then
            Exit Sub
        End If

        Dim varData As Object
        Dim vntDataArray() As String

        If pstrWttTeamData = "" Then
            Exit Sub
        End If


        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        ' Split the data(pstrWttTeamData)
        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        vntDataArray = Split(pstrWttTeamData, ":")

        Dim strRank As String
        Dim strTeam As String
        Dim strPoint As String
        Dim strPointType As String

        Dim i As Integer
        Dim ii As Integer
        Dim iMax As Integer

        Dim strTextData As String

        ' Zero-based form of the row count; for example, 9 parts give (9 - 1) / 4 - 1 = 1, so rows
        ' 0 and 1 are filled. Rows(i) is indexed directly, so the grid must already have at least
        ' iMax + 1 rows.
        iMax = (vntDataArray.Length - 1) / 4 - 1

        For i = 0 To iMax
            strRank = vntDataArray(i * 4 + 1)
            strTeam = vntDataArray(i * 4 + 2)
            ' The team code at offset 3 is skipped; only rank, name and points reach the grid's
            ' first three cells.
            strPoint = vntDataArray(i * 4 + 4)
            With frmTeamRanking
                .dgv.Rows(i).Cells(0).Value = strRank
                .dgv.Rows(i).Cells(1).Value = strTeam
                .dgv.Rows(i).Cells(2).Value = strPoint
            End With
        Next

        ' The blink timer starts only in manual mode; the status label is set in either mode.
        If frmTeamRanking.optManual.Checked Then
            frmTeamRanking.timBlink.Enabled = True
        End If

        frmTeamRanking.lblDataStatus.Text = "DATA READY"

    End Sub

    Private Sub DispTimer(g As Graphics, strData As String)
        ' In VB a string compared with Nothing also matches "", so both a Nothing and an empty
        ' message return before PicTimer is touched.
        If strData = Nothing Then Exit Sub

        PicTimer.Visible = True

        Dim strTime As String
        Dim ixPos As Integer
        Dim iyPos As Integer
        Dim iXSize As Integer
        Dim iYSize As Integer
        Dim strFontName As String
        Dim iFontSize As Integer
        Dim strColor As String
        Dim fntText As Font
        Dim iYPosOffset As Integer

        Dim bmpTimer As Bitmap

        bmpTimer = New Bitmap(PicTimer.Width, PicTimer.Height)

        Dim g1 As Graphics
        g1 = Graphics.FromImage(bmpTimer)



        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        ' Split the data
        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        Dim vntDataArray() As String = Split(strData, ":")
        ' The time is the second field with dots turned into colons; for example, "T:02.30" yields
        ' "02:30".
        strTime = Replace(vntDataArray(1), ".", ":")

        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        ' Put Text
        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        GetPosition(IniReadStr("Timer", "Position"), ixPos, iyPos)
        GetSize(IniReadStr("Timer", "Size"), iXSize, iYSize)
        ' YPosOffset is used unscaled as the text's y inside the box.
        iYPosOffset = Val(IniReadStr("Timer", "YPosOffset"))

        ' PicTimer is moved and resized from the Timer ini position and size on every call.
        PicTimer.Left = ixPos
        PicTimer.Top = iyPos
        PicTimer.Width = iXSize
        PicTimer.Height = iYSize


        iFontSize = Val(IniReadStr("Timer", "FontSize")) * gdblScreenForceFactor
        strColor = IniReadStr("Timer", "ForeColor")
        PicTimer.BackColor = Color.FromName(IniReadStr("Timer", "backColor"))

        fntText = New Font(FontAlfa, iFontSize)
        ' The text is centered on half the configured width and drawn through the g passed in.
        PrintTextCenter(g, strTime, fntText, Color.FromName(strColor), iXSize / 2, iYPosOffset, iXSize)

        PicTimer.Visible = True
        PicTimer.Refresh()

        ' DoEvents lets pending paint messages run, so the refreshed timer box shows before the
        ' method returns.
        Application.DoEvents()

        fntText.Dispose()
        g1.Dispose()
        bmpTimer.Dispose()

        ' A blank time hides the timer box again after drawing.
        If Trim(strTime) = "" Then
            PicTimer.Visible = False
        End If
    End Sub

    Private Sub DispOfficial(g As Graphics, strData As String)
        Dim bolOwnGraphics As Boolean

        pstrPrevDisplay = "DispOfficial"

        ' Both paths are stored in shared fields for use beyond this method.
        pstrOfficialBackImageGraphicPath = IniReadStr("OfficialInfo", "BackImageGraphicPath")
        pstrOfficialGreenImageGraphicPath = IniReadStr("OfficialInfo", "GreenImageGraphicPath")

        ' A path of "none", in any letter case, triggers VersionAdjust202301. Both keys are then
        ' read again, so the method continues with whatever the ini holds after that call.
        If pstrOfficialBackImageGraphicPath.ToLower = "none" Then

            'Green BAck not ready version.
            VersionAdjust202301()
            pstrOfficialBackImageGraphicPath = IniReadStr("OfficialInfo", "BackImageGraphicPath")
            pstrOfficialGreenImageGraphicPath = IniReadStr("OfficialInfo", "GreenImageGraphicPath")

        End If


        Dim ixPos As Integer
        Dim iyPos As Integer
        Dim iXSize As Integer
        Dim iYSize As Integer
        Dim iFontSize As Integer
        Dim iColor As Color
        Dim FtFunction As Font

        Dim strNamePosition As String
        Dim iNamePositionX As Integer
        Dim iNamePositionY As Integer

        Dim strFlagPosition As String
        Dim iFlagPositionX As Integer
        Dim iFlagPositionY As Integer

        Dim strNationNamePos As String
        Dim strFunctionName As String
        Dim strOfficialName As String
        Dim strNationName As String

        Dim strPhotoFile As String
        Dim strPhotoPath As String

        Dim iFlagMove As Integer

        Dim strFlagFile As String
        Dim strFlagPath As String

        Dim iFlagDown As Integer
        Dim iFlagTopGap As Integer = Val(IniReadStr("OfficialInfo", "Flag_Top_Gap")) * gdblScreenForceFactor
        Dim iFlagRightGap As Integer = Val(IniReadStr("OfficialInfo", "Flag_Right_Gap")) * gdblScreenForceFactor
        Dim iFlagZoom As Integer = Val(IniReadStr("OfficialInfo", "Flag_Zoom")) * gdblScreenForceFactor
        Dim iPhotoLeft As Integer
        Dim iPhotoTop As Integer
        Dim iPhotoZoom As Single


        ' This Nothing-or-empty check comes after the ini reads, so the shared path fields are
        ' updated even when nothing is drawn.
        If strData = Nothing Then Exit Sub

        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        ' Clear screen
        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        With PicScreen
            ' This is the same wipe as in DispTeamResults: it replaces the bitmap and Graphics
            ' only when an image already exists.
            If Not .Image Is Nothing Then
                .Image.Dispose()
                .Image = Nothing
                .Image = New Bitmap(.Width, .Height)
                Try
                    g.Dispose()
                    g = Graphics.FromImage(PicScreen.Image)
                    bolOwnGraphics = True
                Catch ex As Exception
                End Try
                .BackColor = Color.FromName(IniReadStr("Basic", "BackColor"))
            End If
        End With


        ' The background prefers the official back image when that file exists and otherwise uses
        ' gstrSubGraphic. In both cases nothing is drawn when gstrMainGraphic is "none".
        If IO.File.Exists(pstrOfficialBackImageGraphicPath) Then
            '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
            ' Put Main Background
            '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
            Try
                If gstrMainGraphic.Trim <> "none" Then
                    Dim objBMP As Bitmap = New System.Drawing.Bitmap(pstrOfficialBackImageGraphicPath)
                    g.DrawImage(objBMP, -1, -1)
                    objBMP.Dispose()
                End If
            Catch ex As Exception

            End Try
        Else
            '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
            ' Put Main Background
            '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
            Try
                If gstrMainGraphic.Trim <> "none" Then
                    Dim objBMP As Bitmap = New System.Drawing.Bitmap(gstrSubGraphic)
                    g.DrawImage(objBMP, -1, -1)
                    objBMP.Dispose()
                End If
            Catch ex As Exception

            End Try

        End If
        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        ' Split the data
        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        Dim vntDataArray() As String = Split(strData, ":")


        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        ' Put function
        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/

        strFunctionName = vntDataArray(1)

        ' Message fields are: 1 the function, 2 the name, and an optional 3 that serves as the
        ' flag code or as extra text.
        GetPosition(IniReadStr("OfficialInfo", "Function_Position"), ixPos, iyPos)
        GetSize(IniReadStr("OfficialInfo", "Function_Size"), iXSize, iYSize)
        iFontSize = Val(IniReadStr("OfficialInfo", "Function_FontSize")) * gdblScreenForceFactor
        iColor = Color.FromName(IniReadStr("OfficialInfo", "Function_ForeColor"))
        FtFunction = New Font(FontAlfa, iFontSize)
        PrintTextCho(g, strFunctionName, FtFunction, iColor, ixPos, iyPos, iXSize)
        FtFunction.Dispose()

        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        ' Put name
        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/

        strOfficialName = Conv2Wide(vntDataArray(2))
        ' The displayed name passes through Conv2Wide, while the photo lookup below uses the raw
        ' field 2.
        strNamePosition = IniReadStr("OfficialInfo", "Name_Position")
        GetPosition(strNamePosition, ixPos, iyPos)
        GetSize(IniReadStr("OfficialInfo", "Name_Size"), iXSize, iYSize)
        iFontSize = Val(IniReadStr("OfficialInfo", "Name_FontSize")) * gdblScreenForceFactor
        iColor = Color.FromName(IniReadStr("OfficialInfo", "Name_ForeColor"))

        ' A gstrLang of "E" selects FontAlfa; any other value selects FontKanji.
        If gstrLang = "E" Then
            FtFunction = New Font(FontAlfa, iFontSize)
        Else
            FtFunction = New Font(FontKanji, iFontSize)
        End If

        Try

            If gstrUsingNationalFlag = "yes" Then
                GetPosition(IniReadStr("OfficialInfo", "Flag_Position"), iFlagPositionX, iFlagPositionY)
                strFlagFile = vntDataArray(3) & "." & pstrFlagsExtension
                ' The official's flag file is "lf_" plus field 3 plus the extension. If field 3 is
                ' absent, the index throws, the outer Try swallows it, and no flag is drawn.
                strFlagPath = gstrFlagsFolder & "/" & "lf_" & strFlagFile


                Try
                    Dim bmp As Bitmap = New Bitmap(strFlagPath)
                    ' Unlike in the team ranking, the flag here does not shift the name; it sits
                    ' at its own Flag_Position.
                    g.DrawImage(bmp, iFlagPositionX, iFlagPositionY, CSng(bmp.Width * (iFlagZoom / 100)), CSng(bmp.Height * (iFlagZoom / 100)))
                    bmp.Dispose()
                Catch ex As Exception

                End Try

            Else
                iFlagMove = 0
            End If

        Catch ex As Exception

        End Try

        If gstrUsingNationalFlag = "yes" Then
            PrintTextCho(g, strOfficialName, FtFunction, iColor, ixPos, iyPos, iXSize)
        Else
            ' Without flags, field 3 is appended after three spaces when present: "H:F:N:C" prints
            ' "N   C", while "H:F:N" prints only "N". With flags, field 3 only feeds the flag file
            ' name.
            If vntDataArray.Length = 3 Then
                PrintTextCho(g, strOfficialName, FtFunction, iColor, ixPos, iyPos, iXSize)
            Else
                PrintTextCho(g, strOfficialName & "   " & vntDataArray(3), FtFunction, iColor, ixPos, iyPos, iXSize)
            End If
        End If

        FtFunction.Dispose()

        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        ' Put Photo
        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        If gstrUsingPhoto = "yes" Then
            strPhotoFile = vntDataArray(2)
            strPhotoFile = Replace(strPhotoFile, " ", "")
            ' Both ASCII and full-width spaces are removed, so a name "A B" maps to judges/AB.jpg
            ' under gstrPhotosFolder.
            strPhotoFile = Replace(strPhotoFile, "　", "")

            strPhotoPath = gstrPhotosFolder & "/judges/" & strPhotoFile & ".jpg"

            ' Photo_Left and Photo_Top are read only when the file exists. Otherwise they stay 0,
            ' the Bitmap constructor below throws, the exception is ignored, and no photo is
            ' drawn.
            If IO.File.Exists(strPhotoPath) Then
                iPhotoLeft = Val(IniReadStr("OfficialInfo", "Photo_Left")) * gdblScreenForceFactor
                iPhotoTop = Val(IniReadStr("OfficialInfo", "Photo_Top")) * gdblScreenForceFactor
            End If

            iPhotoZoom = Val(IniReadStr("OfficialInfo", "PhotoZoom")) * gdblScreenForceFactor

            ' A zoom under 10, including a missing key that Val reads as 0, falls back to 100,
            ' which is native size.
            If iPhotoZoom < 10 Then
                iPhotoZoom = 100
            End If

            Try
                Dim bmp As Bitmap = New Bitmap(strPhotoPath)
                g.DrawImage(bmp, iPhotoLeft, iPhotoTop, (bmp.Width * (iPhotoZoom / 100)), (bmp.Height * (iPhotoZoom / 100)))
                bmp.Dispose()
            Catch ex As Exception

            End Try
        End If

        If bolOwnGraphics Then g.Dispose()
    End Sub

    ''' <summary>
    ''' Draws six fixed info strings from shared fields in white text over the main background, with
    ''' spacing chosen by screen width.
    ''' </summary>
    Private Sub DispSystemInfo(g As Graphics)
        Dim bolOwnGraphics As Boolean
        pstrPrevDisplay = "DispSystemInfo"

        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        ' Clear screen
        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        With PicScreen
            If Not .Image Is Nothing Then
                .Image.Dispose()
                .Image = Nothing
                .Image = New Bitmap(.Width, .Height)
                Try
                    g.Dispose()
                    g = Graphics.FromImage(PicScreen.Image)
                    bolOwnGraphics = True
                Catch ex As Exception
                End Try
                .BackColor = Color.FromName(IniReadStr("Basic", "BackColor"))
            End If
        End With


        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        ' Put Main Background
        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        Try
            If gstrMainGraphic.Trim <> "none" Then
                ' This screen, like DispTitle, uses gstrMainGraphic itself as the background file.
                Dim objBMP As Bitmap = New System.Drawing.Bitmap(gstrMainGraphic)
                g.DrawImage(objBMP, -1, -1)
                objBMP.Dispose()
            End If
        Catch ex As Exception

        End Try


        Dim ftFunction As Font
        Dim iColor As Color
        Dim iFontSize As Integer = 20
        Dim iY As Integer = 10
        Dim iDown As Integer = 40

        ' Screens wider than 1366 pixels use font size 20 with 40-pixel spacing; narrower ones use
        ' 12 with 20. The first line lands at iY + iDown: 50 on wide screens and 40 on narrow
        ' ones.
        If PicScreen.Width > 1366 Then
            iFontSize = 20
            iY = 10
            iDown = 40
        Else
            iFontSize = 12
            iY = 20
            iDown = 20
        End If


        iColor = Color.FromName("White")
        ftFunction = New Font(FontKanji, iFontSize)

        ' Each line moves down by iDown before it is drawn. On a wide screen the six lines sit at
        ' y = 50, 90, 130, 170, 210 and 250, all at x = 50 with width 1000.
        iY = iY + iDown
        PrintTextCho(g, pstrSystem, ftFunction, iColor, 50, iY, 1000)

        iY = iY + iDown
        PrintTextCho(g, pstrVenue, ftFunction, iColor, 50, iY, 1000)

        iY = iY + iDown
        PrintTextCho(g, pstrDate, ftFunction, iColor, 50, iY, 1000)

        iY = iY + iDown
        PrintTextCho(g, pstrVersion, ftFunction, iColor, 50, iY, 1000)

        iY = iY + iDown
        PrintTextCho(g, pstrLayoutFile, ftFunction, iColor, 50, iY, 1000)

        iY = iY + iDown
        PrintTextCho(g, pstrNote, ftFunction, iColor, 50, iY, 1000)

        ftFunction.Dispose()

        If bolOwnGraphics Then g.Dispose()
    End Sub

    ''' <summary>
    ''' Draws the category from field 1 and the segment from field 2 over the main background, using
    ''' the Title ini section.
    ''' </summary>
    Private Sub DispTitle(g As Graphics, strData As String)
        Dim bolOwnGraphics As Boolean
        pstrPrevDisplay = "DispTitle"
        Dim ixPos As Integer
        Dim iyPos As Integer
        Dim iXSize As Integer
        Dim iYSize As Integer
        Dim iFontSize As Integer

        Dim fntText As Font
        Dim iColor As Color

        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        ' Clear screen
        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        With PicScreen
            If Not .Image Is Nothing Then
                .Image.Dispose()
                .Image = Nothing
                .Image = New Bitmap(.Width, .Height)
                Try
                    g.Dispose()
                    g = Graphics.FromImage(PicScreen.Image)
                    bolOwnGraphics = True
                Catch ex As Exception
                End Try
                .BackColor = Color.FromName(IniReadStr("Basic", "BackColor"))
            End If
        End With


        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        ' Put Main Background
        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        Try
            If gstrMainGraphic.Trim <> "none" Then
                Dim objBMP As Bitmap = New System.Drawing.Bitmap(gstrMainGraphic)
                g.DrawImage(objBMP, -1, -1)
                objBMP.Dispose()
            End If
        Catch ex As Exception

        End Try

        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        ' Split the data
        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        Dim vntDataArray() As String = Split(strData, ":")


        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        ' Set name
        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/

        GetPosition(IniReadStr("Title", "Category_Position"), ixPos, iyPos)
        GetSize(IniReadStr("Title", "Category_Size"), iXSize, iYSize)
        iFontSize = Val(IniReadStr("Title", "Category_FontSize")) * gdblScreenForceFactor
        iColor = Color.FromName(IniReadStr("Title", "Category_ForeColor"))
        If gstrLang = "E" Then
            fntText = New Font(FontAlfa, iFontSize)
        Else
            fntText = New Font(FontKanji, iFontSize)
        End If

        ' Field 1, the category, uses the Category_ keys.
        PrintTextCho(g, vntDataArray(1), fntText, iColor, ixPos, iyPos, iXSize)
        fntText.Dispose()

        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        ' Set Segment
        '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
        Try
            ' The first six gstrSegmentReplace entries are scanned. An entry of the form
            ' "from->to" whose left part equals field 2 exactly replaces that field, and the first
            ' match ends the scan; for example, "A->B" turns segment "A" into "B". Entries without
            ' "->" are skipped. An exception, such as from a shorter array or a Nothing entry, is
            ' swallowed and leaves field 2 as it was.
            For ii = 0 To 5
                If gstrSegmentReplace(ii).IndexOf("->") < 0 Then

                Else
                    Dim vntDataArray_2() As String = Split(gstrSegmentReplace(ii), "->")

                    If vntDataArray_2(0) = vntDataArray(2) Then
                        vntDataArray(2) = vntDataArray_2(1)
                        Exit For
                    End If
                End If
            Next

        Catch ex As Exception

        End Try

        GetPosition(IniReadStr("Title", "Segment_Position"), ixPos, iyPos)
        GetSize(IniReadStr("Title", "Segment_Size"), iXSize, iYSize)
        iFontSize = Val(IniReadStr("Title", "Segment_FontSize")) * gdblScreenForceFactor
        iColor = Color.FromName(IniReadStr("Title", "Segment_ForeColor"))
        If gstrLang = "E" Then
            fntText = New Font(FontAlfa, iFontSize)
        Else
            fntText = New Font(FontKanji, iFontSize)
        End If
        ' The segment is drawn after any replacement, using the Segment_ keys and the same
        ' language-based font choice.
        PrintTextCho(g, vntDataArray(2), fntText, iColor, ixPos, iyPos, iXSize)
        fntText.Dispose()

        If bolOwnGraphics Then g.Dispose()
    End Sub

End Class
