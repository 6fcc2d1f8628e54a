' Stores string settings under the current user's registry key RegRoot\section. Reads fall back to
' a default when the section or value is missing. The form helpers save "left,top" under Positions
' and "width,height" under Size, keyed by the object's name, and the restore helpers split that
' same comma format. With Option Strict Off these calls are late-bound, so any object exposing
' name, left, top, width and height will work.
Option Explicit On
Option Strict Off

Imports Microsoft.Win32

Module modRegistry

    ' レジストリ保存のルート名
    Public Const RegRoot As String = "Software\EVDEREX Corp\FX JS"


    ' レジストリ操作
    Public Sub WriteRegistry(ByVal strSection As String, ByVal strKey As String, ByVal strData As String)
        ' レジストリ保存用
        Dim key As RegistryKey

        ' CreateSubKey opens the section or creates it, so a write never needs the section to
        ' exist beforehand.
        key = Registry.CurrentUser.CreateSubKey(RegRoot + "\" + strSection)
        key.SetValue(strKey, strData)
        key.Close()
    End Sub


    ' レジストリ操作
    Public Function ReadRegistry(ByVal strSection As String, ByVal strKey As String, ByVal strDefault As String) As Object
        ' レジストリ保存用
        Dim key As RegistryKey
        Dim work As String

        ' The section is opened read-only; Nothing here means it was never written.
        key = Registry.CurrentUser.OpenSubKey(RegRoot + "\" + strSection, False)
        If key Is Nothing Then
            Return strDefault
        End If
        Try
            ' A missing value converts to Nothing and falls through to the default below.
            work = CStr(key.GetValue(strKey))
        Finally
            ' The key is closed even if the conversion throws.
            key.Close()
        End Try
        If work Is Nothing Then
            Return strDefault
        End If
        Return work
    End Function


    ' レジストリ削除
    Public Sub DeleteRegistry(ByVal strSection As String, ByVal strKey As String)
        ' A missing section raises inside the Try and is ignored, and a missing value is skipped,
        ' so deleting something absent does nothing.
        Try
            Dim key As RegistryKey

            key = Registry.CurrentUser.OpenSubKey(RegRoot + "\" + strSection, True)
            key.DeleteValue(strKey, False)
            key.Close()
        Catch ex As Exception

        End Try
    End Sub


    ' フォームの位置を復元
    Public Sub RestoreFormPosition(ByVal obj As Object)
        Dim rctDisplay As Rectangle
        Dim strPos() As String

        ' レジストリから復元
        rctDisplay = Screen.PrimaryScreen.Bounds
        ' The "0,0" default puts a never-saved form at the origin; Val reads each part's leading
        ' number, so "120,45" gives left 120 and top 45.
        strPos = Split(ReadRegistry("Positions", obj.name.ToString, "0,0"), ",")
        obj.left = Val(strPos(0))
        obj.top = Val(strPos(1))
        ' A form whose left or top lies within 100 pixels of the primary screen's far edge is
        ' moved back to 0; on a 1920-wide screen, a left of 1850 exceeds 1820 and resets.
        If obj.left > (rctDisplay.Width - 100) Then obj.left = 0
        If obj.top > (rctDisplay.Height - 100) Then obj.top = 0
        If obj.left < 0 Then obj.left = 0
        If obj.top < 0 Then obj.top = 0
    End Sub


    ' フォームの大きさを復元
    Public Sub RestoreFormSize(ByVal obj As Object)
        Dim rctDisplay As Rectangle
        Dim strSize() As String
        Dim intWid As Integer
        Dim intHeight As Integer

        ' レジストリから復元
        rctDisplay = Screen.PrimaryScreen.Bounds

        ' The "0,0" default yields zero sizes, and the checks below keep the form's current size
        ' in that case.
        strSize = Split(ReadRegistry("Size", obj.name.ToString, "0,0"), ",")

        intWid = CInt(Val(strSize(0)))
        intHeight = CInt(Val(strSize(1)))
        If intWid > 0 Then obj.width = intWid
        If intHeight > 0 Then obj.height = intHeight
    End Sub


    ' フォームの位置を保存
    Public Sub SaveFormPosition(ByVal obj As Object)
        Dim PosStr As String

        PosStr = obj.left.ToString & "," & obj.top.ToString
        WriteRegistry("Positions", obj.name.ToString, PosStr)
    End Sub


    ' フォームの大きさを保存
    Public Sub SaveFormSize(ByVal obj As Object)
        Dim PosStr As String

        PosStr = obj.width.ToString & "," & obj.height.ToString
        WriteRegistry("Size", obj.name.ToString, PosStr)
    End Sub
End Module
