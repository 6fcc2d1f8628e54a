''' <summary>
''' Stores strings in subkeys below a fixed path under HKEY_CURRENT_USER, one subkey per section. It
''' uses these to save and restore a form's position and size as "a,b" text keyed by the form's
''' Name. The Save procedures write exactly the format the Restore procedures split on the comma.
''' Late binding lets any object with name, left, top, width and height members be passed.
''' </summary>
Module modRegistry

    Public Const RegRoot As String = "Software\EVDEREX Corp\FigureExtremeEx2"

    ''' <summary>
    ''' レジストリへの書込
    ''' </summary>
    Public Sub WriteRegistry(ByVal strSection As String, ByVal strKey As String, ByVal strData As String)

        ' CreateSubKey opens the subkey if it exists and creates it otherwise, so a write never
        ' requires the section to exist beforehand.
        Dim rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(RegRoot & "\" & strSection)
        rk.SetValue(strKey, strData)
        rk.Close()

    End Sub

    ''' <summary>
    ''' レジストリの読込
    ''' </summary>
    Public Function ReadRegistry(ByVal strSection As String, ByVal strKey As String, ByVal strDefault As String) As Object


        Dim rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RegRoot & "\" & strSection, False)

        Dim strData As String

        If rk Is Nothing Then
            'キー（セクション)が無い場合は既定値を返す
            Return strDefault
        End If

        ' GetValue returns Nothing for a value that is not present, and that case falls back to
        ' strDefault below.
        strData = rk.GetValue(strKey)
        rk.Close()
        If strData Is Nothing Then
            'キーが無いので既定値を返す
            Return strDefault
        End If

        Return strData

    End Function

    Public Sub RestoreFormPosition(ByVal obj As Object)

        Dim rec As Rectangle = Screen.PrimaryScreen.Bounds
        ' With nothing saved, the default "0,0" places the form at the top-left corner.
        Dim str As String = ReadRegistry("Positions", obj.name.ToString, "0,0")

        Dim ar() As String = Split(str, ",")

        obj.left = Val(ar(0))
        obj.top = Val(ar(1))

        ' This keeps at least 100 pixels of the form on the primary screen. For example, on a
        ' 1920-wide screen a saved left of 1850 exceeds 1820 and resets to 0.
        If obj.left > rec.Width - 100 Then obj.left = 0
        If obj.top > rec.Height - 100 Then obj.top = 0

        ' Negative coordinates also reset to 0, so a form saved on a monitor left of or above the
        ' primary screen returns to the primary screen.
        If obj.left < 0 Then obj.left = 0
        If obj.top < 0 Then obj.top = 0

    End Sub

    Public Sub RestoreFormSize(ByVal obj As Object)

        Dim rec As Rectangle = Screen.PrimaryScreen.Bounds
        Dim str As String = ReadRegistry("Size", obj.name.ToString, "0,0")

        Dim ar() As String = Split(str, ",")
        Dim width As Integer
        Dim height As Integer

        width = Val(ar(0))
        height = Val(ar(1))

        ' The default "0,0" gives zero sizes, which leaves the form's current width and height
        ' unchanged.
        If width > 0 Then obj.width = width
        If height > 0 Then obj.height = height

    End Sub

    Public Sub SaveFormPosition(ByVal obj As Object)

        Dim str As String = obj.left.ToString & "," & obj.top.ToString

        WriteRegistry("Positions", obj.name.ToString, str)

    End Sub

    Public Sub SaveFormSize(ByVal obj As Object)

        Dim str As String = obj.width.ToString & "," & obj.height.ToString

        WriteRegistry("Size", obj.name.ToString, str)

    End Sub

End Module
