' Reads and writes Windows .ini values through the profile API, using either the file named by
' gstrIniFile or a fixed FX2Spg.ini path. It also converts "x,y" strings from those files into
' scaled screen coordinates. gstrIniFile must be assigned before IniReadStr or IniWriteStr is
' called. GetPosition and GetSize multiply by the scale factors in Module1, so those factors must
' be set before layout values are converted.
Option Explicit On
Module Module2

    ' .ini ﾌｧｲﾙ用

    ' .ini ﾌｧｲﾙ名
    Public gstrIniFile As String

    '********************************************************
    ' .ini ﾌｧｲﾙから読み込み、読み取り
    '   ﾊﾟﾗﾒｰﾀ strKey にｾｯﾄされたﾃﾞｰﾀを返す。
    '********************************************************
    Public Function IniReadStr(ByVal strSection As String, ByVal strKey As String) As String

        Dim lngWork As Long
        Dim objStr As New System.Text.StringBuilder
        Dim strDefault As String

        ' The buffer holds 256 characters, and GetPrivateProfileString truncates longer values to
        ' fit. The length it returns in lngWork is not used.
        objStr.Capacity = 256
        ' A missing section or key yields "none" rather than an empty string, and the result is
        ' trimmed of surrounding spaces.
        strDefault = "none"

        lngWork = GetPrivateProfileString( _
                  strSection, _
                  strKey, _
                  strDefault, _
                  objStr, _
                  objStr.Capacity, _
                  gstrIniFile)

        IniReadStr = Trim(objStr.ToString())

    End Function

    '********************************************************
    ' .ini ﾌｧｲﾙを書き込み
    '   ﾊﾟﾗﾒｰﾀ strData をｾｯﾄする。
    '********************************************************
    Public Sub IniWriteStr(ByVal strSection As String, ByVal strKey As String, _
                                                       ByVal strData As String)
        Dim lngWork As Long

        ' WritePrivateProfileString adds the section and key if they do not exist. Its success
        ' result in lngWork is not checked.
        lngWork = WritePrivateProfileString( _
                  strSection, _
                  strKey, _
                  strData, _
                  gstrIniFile)

    End Sub


    '=====================================================================================
    '.ini ﾌｧｲﾙから読み込み、読み取り
    '   ﾊﾟﾗﾒｰﾀ strKey にｾｯﾄされたﾃﾞｰﾀを返す。
    Public Function IniReadStr2(ByVal strSection As String, ByVal strKey As String) As String

        Dim lngWork As Long
        Dim objStr As New System.Text.StringBuilder
        Dim strDefault As String

        objStr.Capacity = 256
        strDefault = "none"

        ' Same lookup as IniReadStr, but always against the fixed FX2Spg.ini path, regardless of
        ' gstrIniFile.
        lngWork = GetPrivateProfileString( _
                  strSection, _
                  strKey, _
                  strDefault, _
                  objStr, _
                  objStr.Capacity, _
                  "c:/FX2Spg/Exe/FX2Spg.ini")

        IniReadStr2 = Trim(objStr.ToString())

    End Function

    ' .ini ﾌｧｲﾙを書き込み
    '   ﾊﾟﾗﾒｰﾀ strData をｾｯﾄする。
    Public Sub IniWriteStr2(ByVal strSection As String, _
                            ByVal strKey As String, _
                            ByVal strData As String)
        Dim lngWork As Long

        ' Writes to the same fixed file that IniReadStr2 reads, regardless of gstrIniFile.
        lngWork = WritePrivateProfileString( _
                  strSection, _
                  strKey, _
                  strData, _
                  "c:/FX2Spg/Exe/FX2Spg.ini")

    End Sub

    ' 座標の読み込みと変換
    Public Sub GetPosition(ByVal strPos As String, ByRef gx As Integer, ByRef gy As Integer)
        ' Parses "x,y" with Val and scales by the X and Y factors, so with a factor of 1.5,
        ' "100,50" gives gx 150 and gy 75. A value without a comma, such as "none", sets gx to 0
        ' and then throws on strs(1). The Catch swallows that error, leaving gy unchanged.
        Try
            Dim strs As String()
            strs = Split(strPos, ",")
            ' The Double product is rounded to an Integer on assignment.
            gx = Val(strs(0)) * Module1.gdblScreenForceFactorX
            gy = Val(strs(1)) * Module1.gdblScreenForceFactorY
        Catch ex As Exception
        End Try
    End Sub

    ' ｻｲｽﾞの読み込みと変換
    Public Sub GetSize(ByVal strSize As String, ByRef lx As Integer, ByRef ly As Integer)
        ' Works like GetPosition on a "width,height" string, so a value without a comma likewise
        ' sets lx and leaves ly at its prior value.
        Try
            Dim strs As String()
            strs = Split(strSize, ",")
            lx = Val(strs(0)) * Module1.gdblScreenForceFactorX
            ly = Val(strs(1)) * Module1.gdblScreenForceFactorY
        Catch ex As Exception
        End Try
    End Sub


End Module
