' Sets up the scoreboard window at load time and gives the text and background helpers used to
' draw onto its picture box. Load reads layout and font settings, first writing default settings
' for any feature block whose key reads back as "none", then sizes the form and the picture box,
' creates the shared bitmap with its Graphics `g` and starts the update and TCP timers. The
' InfoClear family replaces that bitmap and hands the caller a new Graphics through ByRef. The
' print helpers shrink or squeeze text to fit a given width, measuring it on off-screen bitmaps.
Imports System.Drawing.Text

Partial Public Class frmScreen
  Inherits System.Windows.Forms.Form

  Private Sub frmScreen_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    ' The value read from Settings/LayoutFile replaces the fixed path held in gstrIniFile, and
    ' pstrLayoutFile below reports the replaced value.
    gstrIniFile = "c:/FX2Spg/Exe/FX2Spg.ini"
    gstrIniFile = IniReadStr("Settings", "LayoutFile")

    ' A key that reads back as "none" marks a layout without that feature block, so its defaults
    ' are written once and later starts skip this.
    If "none" = IniReadStr("List", "OrderName_Position").ToLower() Then
      'バージョンアップ処理 2011/12
      VersionAdjust201112()
    End If
    If "none" = IniReadStr("VictoryCeremony", "MainTitle").ToLower() Then
      'バージョンアップ処理 2023/08
      VersionAdjust202308()
    End If


    pstrSystem = "Figure Skating Scoreboard Picture Generator(FX2SPG)"
    pstrVenue = "Venue Info: " & IniReadStr("Basic", "Venue")
    pstrDate = "Date Info: " & IniReadStr("Basic", "Date")

    pstrVersion = "System Version: " & My.Application.Info.Version.ToString
    pstrLayoutFile = "Layout File: " & gstrIniFile
    pstrNote = "Note: " & IniReadStr("Basic", "Note")

    ' The flag image extension defaults to png and is written back, so the next start finds a real
    ' value.
    If gbolComnetMode = True Then  'A site Flags
      pstrFlagsExtension = IniReadStr2("Settings", "FlagsExtension").ToLower()

      If pstrFlagsExtension = "none" Then
        pstrFlagsExtension = "png"
        IniWriteStr2("Settings", "FlagsExtension", pstrFlagsExtension)
      End If
    End If


    FontAlfa = IniReadStr("Font", "Alfanumeric")
    FontKanji = IniReadStr("Font", "Alfanumeric")
    FontKanji = IniReadStr("Font", "Japanese")

    ' Val returns 0 for non-numeric text, so missing or bad entries give a zero position or size.
    Me.Left = Val(IniReadStr("Basic", "ScreenLeft"))
    Me.Top = Val(IniReadStr("Basic", "ScreenTop"))
    Me.Width = Val(IniReadStr("Basic", "BaseWidth"))
    Me.Height = Val(IniReadStr("Basic", "BaseHeight"))

    With PicScreen
      .Top = Val(IniReadStr("Basic", "TopMargin"))
      ' A nonzero TopMargin leaves a strip above the picture, so the Quit button is shown only
      ' then.
      If .Top <> 0 Then
        btnQuit.Visible = True
      Else
        btnQuit.Visible = False
      End If

      .Left = 0

      ' Both forced sizes must be set to use them. Each scale factor compares the forced size with
      ' the layout base, and the smaller one is kept so drawing fits both ways: forced 1280x540
      ' against base 1920x1080 gives X 0.667 and Y 0.5, so the factor is 0.5.
      If gstrScreenForceWidth <> "none" And gstrScreenForceHeight <> "none" Then

        .Width = Val(gstrScreenForceWidth)
        .Height = Val(gstrScreenForceHeight)

        'フォームの大きさを変更
        Me.Width = .Width
        Me.Height = .Height

        Dim dblBaseWidth As Double = Val(IniReadStr("Basic", "BaseWidth"))
        ' The vertical base is ScreenHeight, not BaseHeight, matching the picture height used in
        ' the unforced branch.
        Dim dblBaseHeight As Double = Val(IniReadStr("Basic", "ScreenHeight"))

        gdblScreenForceFactorX = .Width / dblBaseWidth
        gdblScreenForceFactorY = .Height / dblBaseHeight

        gdblScreenForceFactor = gdblScreenForceFactorX
        If gdblScreenForceFactor > gdblScreenForceFactorY Then
          gdblScreenForceFactor = gdblScreenForceFactorY
        End If
      Else
        ' Without forcing, the picture takes the form width and the ScreenHeight value, and all
        ' factors are 1.
        .Width = Me.Width
        .Height = Val(IniReadStr("Basic", "ScreenHeight"))
        gdblScreenForceFactor = 1
        gdblScreenForceFactorX = 1
        gdblScreenForceFactorY = 1
      End If
    End With

    With PicScreen
      ' This bitmap and `g` are the shared drawing surface; the InfoClear helpers later replace
      ' both together.
      .Image = New Bitmap(.Width, .Height)
      g = Graphics.FromImage(PicScreen.Image)
    End With

    ' With no main graphic set, a file named by form size is tried, e.g.
    ' C:/FX2Spg/Graphics/1920x1080.jpg, and the setting reverts to "none" if that file does not
    ' exist.
    If gstrMainGraphic.Trim() = "none" Then
      gstrMainGraphic = "C:/FX2Spg/Graphics/" & Me.Width & "x" & Me.Height & ".jpg"

      If System.IO.File.Exists(gstrMainGraphic) = False Then
        gstrMainGraphic = "none"
      End If
    End If


    ' Double buffering with all painting in WM_PAINT keeps the large picture from flickering on
    ' redraw.
    SetStyle(ControlStyles.ResizeRedraw, True)
    SetStyle(ControlStyles.DoubleBuffer, True)
    SetStyle(ControlStyles.UserPaint, True)
    SetStyle(ControlStyles.AllPaintingInWmPaint, True)

    DispNetworkStatus("Network Connecting.....", Color.Green)

    timUpdate.Enabled = True
    timUpdate.Interval = 50

    timTcpConnect.Interval = 1000
    timTcpConnect.Enabled = True


    timCheckAlive.Interval = 1000

    If gstrIP2 = "0.0.0.0" Or gstrIP2 = "" Or gstrIP2 = "none" Then
      timTcpConnect2.Enabled = False
    Else
      timTcpConnect2.Interval = 500
      timTcpConnect2.Enabled = True
      timAlive2.Interval = 1000
      timAlive2.Enabled = True
    End If


    ' EventCue is used as a ring of 200 slots written from 1 to 200; after 200 the index wraps to
    ' 1. Queuing "systeminfo" requests the startup info screen.
    EventWriteCt = EventWriteCt + 1
    If EventWriteCt > 200 Then
      EventWriteCt = 1
    End If
    EventCue(EventWriteCt) = "systeminfo"
  End Sub

  ''' <summary>
  ''' Writes the default list and skater-info layout keys, including the OrderName_Position key
  ''' whose absence triggers this call.
  ''' </summary>
  Private Sub VersionAdjust201112()
    IniWriteStr("SkaterInfo", "Name_Clearance", "100")

    IniWriteStr("SkaterInfo", "Club_CouplePosition", "120,400")
    IniWriteStr("SkaterInfo", "Club_Clearance", "110")

    IniWriteStr("List", "OrderName_Position", "90,100")
    IniWriteStr("List", "OrderName_Size", "400,100")
    IniWriteStr("List", "OrderName_Size_Couple", "800,100")
    IniWriteStr("List", "OrderName_ForeColor", "white")

    IniWriteStr("List", "OrderClub_Position", "500,100")
    IniWriteStr("List", "OrderClub_Size", "500,100")
    IniWriteStr("List", "OrderClub_ForeColor", "cyan")

    IniWriteStr("List", "ResultName_Position", "90,0")
    IniWriteStr("List", "ResultName_Size", "390,0")
    IniWriteStr("List", "ResultName_Size_Couple", "670,0")
    IniWriteStr("List", "ResultName_ForeColor", "white")

    IniWriteStr("List", "ResultClub_Position", "450,0")
    IniWriteStr("List", "ResultClub_Size", "320,0")
    IniWriteStr("List", "ResultClub_ForeColor", "lightgray")

    IniWriteStr("List", "Mark_Position", "950,0")
    IniWriteStr("List", "PB_Position", "930,0")

  End Sub

  Private Sub VersionAdjust202301()
    IniWriteStr("OfficialInfo", "BackImageGraphicPath", "C:\FX2SPG\Graphics\OfficialInfoBackImage.jpg")
    IniWriteStr("OfficialInfo", "GreenImageGraphicPath", "C:\FX2SPG\Graphics\OfficialInfoGreenImage.jpg")
    IniWriteStr("OfficialInfo", "Flag_Position", "300,700")
    IniWriteStr("OfficialInfo", "Flag_Zoom", "120")
    IniWriteStr("OfficialInfo", "Flag_Top_Gap", "使わない")
    IniWriteStr("OfficialInfo", "Flag_Right_Gap", "使わない")
  End Sub

  ''' <summary>
  ''' Writes the default victory-ceremony layout, including the MainTitle key whose absence triggers
  ''' this call.
  ''' </summary>
  Private Sub VersionAdjust202308()
    IniWriteStr("VictoryCeremony", "MainTitle", "Victory Ceremony")
    IniWriteStr("VictoryCeremony", "MainTitle_Position", "100,100")
    IniWriteStr("VictoryCeremony", "MainTitle_Size", "1700,100")
    IniWriteStr("VictoryCeremony", "MainTitle_ForeColor", "white")
    IniWriteStr("VictoryCeremony", "MainTitle_FontSize", "70")

    IniWriteStr("VictoryCeremony", "Category_Position", "100,250")
    IniWriteStr("VictoryCeremony", "Category_Size", "1700,100")
    IniWriteStr("VictoryCeremony", "Category_ForeColor", "white")
    IniWriteStr("VictoryCeremony", "Category_FontSize", "70")

    IniWriteStr("VictoryCeremony", "Rank_Position", "100,400")
    IniWriteStr("VictoryCeremony", "Rank_Size", "1700,100")
    IniWriteStr("VictoryCeremony", "Rank_ForeColor", "white")
    IniWriteStr("VictoryCeremony", "Rank_FontSize", "70")
    IniWriteStr("VictoryCeremony", "Rank_Title1", "1st")
    IniWriteStr("VictoryCeremony", "Rank_Title2", "2nd")
    IniWriteStr("VictoryCeremony", "Rank_Title3", "3rd")

    IniWriteStr("VictoryCeremony", "FlagNation_Position", "150,550")
    IniWriteStr("VictoryCeremony", "FlagNation_Size", "300,50")
    IniWriteStr("VictoryCeremony", "FlagNation_ForeColor", "white")
    IniWriteStr("VictoryCeremony", "FlagNation_FontSize", "70")
    IniWriteStr("VictoryCeremony", "FlagNation_FlagImageZoom", "150")

    IniWriteStr("VictoryCeremony", "Competitor_Position", "380,535")
    IniWriteStr("VictoryCeremony", "Competitor_Size", "1400,100")
    IniWriteStr("VictoryCeremony", "Competitor_ForeColor", "white")
    IniWriteStr("VictoryCeremony", "Competitor_FontSize", "70")

  End Sub

  ''' <summary>
  ''' Keeps the form and picture box the same size; the shared bitmap is not recreated here.
  ''' </summary>
  Public Sub AdjustSize(intWidth As Integer, intHeight As Integer)
    Me.Width = intWidth
    Me.Height = intHeight
    PicScreen.Width = intWidth
    PicScreen.Height = intHeight
  End Sub

  Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
    MyBase.OnPaint(e)

  End Sub

  Private Sub Timer1_Tick(sender As Object, e As System.EventArgs)

  End Sub

  ''' <summary>
  ''' The old bitmap is disposed and replaced at the picture size, and `g` is rebuilt ByRef so the
  ''' caller keeps drawing on the new bitmap. Nothing changes if the picture has no image.
  ''' </summary>
  Private Sub InfoClear(ByRef g As Graphics)
    With PicScreen
      If .Image IsNot Nothing Then
        .Image.Dispose()
        .Image = Nothing
        .Image = New Bitmap(.Width, .Height)
        Try
          g.Dispose()
          g = Graphics.FromImage(PicScreen.Image)
        Catch ex As Exception
          Debug.Print(ex.ToString)
        End Try

        .BackColor = Drawing.Color.Black
      End If
    End With

    ' When a main graphic is configured, the sub graphic is drawn at (-1,-1) as the backdrop; any
    ' load or draw error is swallowed so the cleared screen still stands.
    Try
      If gstrMainGraphic.Trim() <> "none" Then

        Dim bmp2 As New Bitmap(gstrSubGraphic)
        g.DrawImage(bmp2, -1, -1)
        bmp2.Dispose()
      End If
    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Same reset as InfoClear, but on pure green for keying, with the official green image drawn
  ''' only when that file exists.
  ''' </summary>
  Private Sub InfoClearGreen(ByRef g As Graphics)
    With PicScreen
      If .Image IsNot Nothing Then
        .Image.Dispose()
        .Image = Nothing
        .Image = New Bitmap(.Width, .Height)
        Try
          g.Dispose()
          g = Graphics.FromImage(PicScreen.Image)
        Catch ex As Exception
          Debug.Print(ex.ToString)
        End Try

        .BackColor = Drawing.Color.FromArgb(0, 255, 0)
      End If
    End With

    If System.IO.File.Exists(pstrOfficialGreenImageGraphicPath) Then

      Try
        Dim bmp2 As New Bitmap(pstrOfficialGreenImageGraphicPath)
        g.DrawImage(bmp2, -1, -1)
        bmp2.Dispose()
      Catch ex As Exception

      End Try
    End If
  End Sub


  ''' <summary>
  ''' Same reset with a plain black background and no image.
  ''' </summary>
  Private Sub InfoBlack(ByRef g As Graphics)
    With PicScreen
      If .Image IsNot Nothing Then
        .Image.Dispose()
        .Image = Nothing
        .Image = New Bitmap(.Width, .Height)
        Try
          g.Dispose()
          g = Graphics.FromImage(PicScreen.Image)
        Catch ex As Exception
          Debug.Print(ex.ToString)
        End Try

        .BackColor = Drawing.Color.Black
      End If
    End With
  End Sub

  ''' <summary>
  ''' Returns the TextRenderer width in pixels; the transparent draws leave no visible mark, and
  ''' intSize does not affect the result.
  ''' </summary>
  Function MeasureString(ByVal g As Graphics, ByVal s As String, ByVal fnt As Font, intSize As Integer)
    Dim sf As New StringFormat
    g.DrawString(s, fnt, Brushes.Transparent, 0, 0, sf)
    TextRenderer.DrawText(g, s, fnt, New Point(0, 0), System.Drawing.Color.Transparent)
    Dim w As Integer = TextRenderer.MeasureText(g, s, fnt).Width
    Debug.WriteLine(w)

    Return w
  End Function

  ''' <summary>
  ''' Squeezes text horizontally instead of shrinking the font. Text wider than intWidth gets ratio
  ''' intWidth/measured - 0.02, e.g. 500/1000 gives 0.48; narrower text is drawn unscaled. A black
  ''' copy offset by 2 pixels forms a shadow, and the 1920x300 bitmap is pasted at (x, y), clipping
  ''' anything beyond it.
  ''' </summary>
  Public Sub PrintTextCho(g As Graphics, s As String, fnt As Font, cl As System.Drawing.Color, x As Integer, y As Integer, intWidth As Integer)
    Dim intSize As Integer = fnt.Size
    Dim strFontName As String = fnt.Name
    Dim fnt2 As Font
    Dim intOrgSize As Integer
    Dim intWidth2 As Integer

    Dim b As Brush
    Dim dblWidthRatio As Double
    b = New SolidBrush(cl)
    fnt2 = New Font(strFontName, intSize)
    intOrgSize = intSize
    Using fnt2
      Using bm As New Bitmap(1920, 300)
        Try
          Using g2 As Graphics = Graphics.FromImage(bm)
          g2.TextRenderingHint = TextRenderingHint.AntiAliasGridFit

          intWidth2 = MeasureString(g2, s, fnt2, 1000)

          If intWidth > intWidth2 Then
            dblWidthRatio = 1
          Else
            dblWidthRatio = intWidth / intWidth2 - 0.02
          End If
          g2.ScaleTransform(dblWidthRatio, 1)

          g2.DrawString(s, fnt2,
                       Brushes.Black, 2, 2)

          g2.DrawString(s, fnt2,
                       b, 0, 0)

          g.DrawImage(bm, x, y)
          End Using
        Catch ex As Exception
        End Try
      End Using
    End Using

    fnt2.Dispose()

    b.Dispose()
  End Sub

  ''' <summary>
  ''' Lowers the font one point at a time until the text is narrower than intWidth, stopping at size
  ''' 5 at the latest. The right edge is anchored at x, and the text drops one pixel per point
  ''' removed: 40 shrunk to 36 lands 4 pixels lower.
  ''' </summary>
  Public Sub PrintTextRight(g As Graphics, s As String, fnt As Font, cl As System.Drawing.Color, x As Integer, y As Integer, intWidth As Integer)
    Dim intSize As Integer = fnt.Size
    Dim strFontName As String = fnt.Name
    Dim fnt2 As Font = New Font(strFontName, intSize)

    Dim intWidth2 As Integer
    Dim intOrgSize As Integer = intSize
    Do
      intWidth2 = GetTextWidth(fnt2, s)

      If intWidth > intWidth2 Then
        Exit Do
      End If
      intSize = intSize - 1
      fnt2.Dispose()
      fnt2 = New Font(strFontName, intSize)
      If intSize <= 5 Then Exit Do
    Loop

    TextRenderer.DrawText(g, s, fnt2, New Point(x - intWidth2, y + (intOrgSize - intSize) / 1), cl)

    fnt2.Dispose()
  End Sub

  ''' <summary>
  ''' Same shrinking as PrintTextRight, but the text is centred on x by subtracting half the
  ''' measured width.
  ''' </summary>
  Public Sub PrintTextCenter(g As Graphics, s As String, fnt As Font, cl As System.Drawing.Color, x As Integer, y As Integer, intWidth As Integer)
    Dim intSize As Integer = fnt.Size
    Dim strFontName As String = fnt.Name
    Dim fnt2 As Font = New Font(strFontName, intSize)
    Dim intWidth2 As Integer
    Dim intOrgSize As Integer = intSize
    Do
      intWidth2 = GetTextWidth(fnt2, s)

      If intWidth > intWidth2 Then
        Exit Do
      End If
      intSize = intSize - 1
      fnt2.Dispose()
      fnt2 = New Font(strFontName, intSize)
      If intSize <= 5 Then Exit Do
    Loop

    TextRenderer.DrawText(g, s, fnt2, New Point(x - intWidth2 / 2, y + (intOrgSize - intSize) / 1), cl)

    fnt2.Dispose()
  End Sub


  ''' <summary>
  ''' Measures on a fresh bitmap of picDummy's size, replacing the previous image each call, so
  ''' picDummy needs a nonzero size before use.
  ''' </summary>
  Private Function GetTextWidth(fnt As Font, s As String) As Long
    ' 文字列の幅を取得
    Dim w As Long
    Dim g2 As Graphics

    ' フォームにかわる、ダミーピクチャーボックス
    With picDummy
      If .Image IsNot Nothing Then .Image.Dispose()
      .Image = New Bitmap(.Width, .Height)
      g2 = Graphics.FromImage(picDummy.Image)

      ' 描画
      TextRenderer.DrawText(g2, s, fnt, New Point(10, 10), System.Drawing.Color.White)
      ' 幅を取得
      w = TextRenderer.MeasureText(g2, s, fnt).Width
    End With

    ' リソースの解放
    g2.Dispose()

    ' 幅を返す
    Return w
  End Function
End Class
