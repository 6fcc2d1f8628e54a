' Stores string settings in the current user's registry under RegRoot plus a section name, and
' uses that store to save and restore a form's position and size. The save calls write "left,top"
' or "width,height" under the Positions or Size section, keyed by the form's name. The restore
' calls read these back and fall back to "0,0" when nothing is stored. The form object is accessed
' late bound, so it needs name, left, top, width and height members.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.Win32
Imports System.Net.Sockets
Imports System.IO.Ports
Imports FX2SPG.clsShellApi
Imports System.Globalization.CultureInfo
Imports Microsoft.VisualBasic
Imports System.Object



Module modRegistry

    Public Const RegRoot As String = "Software\Example Systems\FxSpgExHD"

    Public Sub WriteRegistry(ByVal strSection As String, ByVal strKey As String, ByVal strData As String)

		Dim aSubKey1 As RegistryKey
		' CreateSubKey opens the section key, or creates it along with any missing parents, so a
		' write succeeds on first use.
		aSubKey1 = Registry.CurrentUser.CreateSubKey(RegRoot & "\" & strSection)
		aSubKey1.SetValue(strKey, strData)
		aSubKey1.Close()
	End Sub

    Public Function ReadRegistry(ByVal strSection As String, ByVal strKey As String, ByVal strDefault As String) As Object
        Dim aSubKey1 As RegistryKey
        Dim strValue As String
        ' The key is opened read-only. A missing section or a missing value returns strDefault
        ' instead of failing.
        aSubKey1 = Registry.CurrentUser.OpenSubKey(RegRoot & "\" & strSection, False)
        If aSubKey1 Is Nothing Then
            ReadRegistry = strDefault
        Else
            strValue = aSubKey1.GetValue(strKey)
            If strValue Is Nothing Then
                ReadRegistry = strDefault
            Else
                ReadRegistry = strValue
            End If
            aSubKey1.Close()
        End If
    End Function

    Public Sub RestoreFormPosition(ByVal obj As Object)
        Dim strKey As String
        Dim vals() As String
        Dim ctr As rectangle = screen.PrimaryScreen.Bounds

        ' Restore Form's last screen position from registry.
        strKey = CStr(ReadRegistry("Positions", obj.name.ToString, "0,0"))
        vals = Split(strKey, ",")
        ' Val reads leading digits and gives 0 for text it cannot parse.
        obj.left = Val(vals(0))
        obj.top = Val(vals(1))

        ' If off the screen, set to 0,0.
        If obj.left > ctr.Width - 100 Then obj.left = 0
        If obj.top > ctr.Height - 100 Then obj.top = 0
        If obj.left < 0 Then obj.left = 0
        If obj.top < 0 Then obj.top = 0

    End Sub

    Public Sub RestoreFormSize(ByVal obj As Object)
        Dim strKey As String
        Dim vals() As String
        Dim nWidth, nHeight As Integer
        Dim ctr As rectangle = screen.PrimaryScreen.Bounds

        ' Restore Form's last size from registry.
        strKey = CStr(ReadRegistry("Size", obj.name.ToString, "0,0"))
        vals = Split(strKey, ",")
        nWidth = Val(vals(0))
        nHeight = Val(vals(1))

        ' A zero value, the default "0,0" or an unparsable value keeps the form's current size.
        If nWidth > 0 Then obj.width = nWidth
        If nHeight > 0 Then obj.height = nHeight

    End Sub

    Public Sub SaveFormPosition(ByVal obj As Object)
        Dim strData As String
        strData = obj.left.ToString & "," & obj.top.ToString
        WriteRegistry("Positions", obj.name.ToString, strData)
    End Sub

    Public Sub SaveFormSize(ByVal obj As Object)
        Dim strData As String
        strData = obj.width.ToString & "," & obj.height.ToString
        WriteRegistry("Size", obj.name.ToString, strData)
    End Sub

End Module
