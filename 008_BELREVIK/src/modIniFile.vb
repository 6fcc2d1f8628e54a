' Reads and writes string settings in the INI file whose path is held in pstrIniFileName, through
' the Win32 GetPrivateProfileString and WritePrivateProfileString calls. Both directions trim the
' data, so leading and trailing spaces never survive a round trip.
Option Explicit On
Option Strict On

Imports System.Text
Imports System.Runtime.InteropServices

Module modIniFile

    '*********** インポート宣言 ***********

    Public pstrIniFileName As String = "C:\drametra\01) 開発\035)  Fx(VB.net)\02) 本体\FxJs\FxJsHD\bin\Debug\BelreVik.ini"

    Public Function IniFileReadStr(ByVal strSession As String, ByVal strKey As String, ByVal strData As String, Optional ByVal strDefault As String = "") As String

        Dim strTemp As New StringBuilder

        ' The buffer capacity caps the value read; the API truncates longer values to fit.
        strTemp.Capacity = 256
        GetPrivateProfileString(strSession, strKey, strDefault, strTemp, strTemp.Capacity, pstrIniFileName)
        ' strData is passed ByVal, so this assignment never reaches the caller; the trimmed text
        ' comes back only as the return value.
        strData = strTemp.ToString.Trim

        IniFileReadStr = strData

    End Function

    Public Sub IniFileWrite(ByVal strSession As String, ByVal strKey As String, ByVal strData As String)

        WritePrivateProfileString(strSession, strKey, strData.Trim(), pstrIniFileName)

    End Sub
End Module
