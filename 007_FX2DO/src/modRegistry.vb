' Stores strings under HKEY_CURRENT_USER at RegRoot\<section>. On top of that it saves and
' restores window positions and sizes as "a,b" strings keyed by the object's Name. The objects are
' late-bound, so any passed object must expose Name, Left, Top, Width and Height. A restore before
' any save reads the default "0,0".
Imports Microsoft.Win32

Module modRegistry

    Public Const RegRoot = "Software\ExampleVendor\FX2DO"

    Sub WriteRegistry(strSection As String, strKey As String, strData As String)
        ' Opens the subkey if it exists, or creates the whole path.
        Dim key As RegistryKey = Registry.CurrentUser.CreateSubKey(RegRoot + "\" + strSection)
        key.SetValue(strKey, strData)
        key.Close()
    End Sub

    Function ReadRegistry(strSection As String, strKey As String, strDefault As String) As Object
        'nullだがnullじゃない時がある
        Dim retValue As String
        ' Opened read-only. A missing section returns the default.
        Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey(RegRoot + "\" + strSection, False)
        If (key Is Nothing) Then
            Return strDefault
        Else
            ' GetValue returns Nothing for a missing value, which falls back to the default below.
            retValue = key.GetValue(strKey)
            key.Close()

            If retValue Is Nothing Then
                Return strDefault
            End If

            Return retValue

        End If
    End Function

    Sub RestoreFormPosition(obj As Object)
        Dim bounds As Rectangle = Screen.PrimaryScreen.Bounds

        Dim strPosition As String
        ' Val reads the leading number of each part. For example, "120,80" sets Left 120 and Top
        ' 80. The stored text needs a comma, or layer(1) does not exist.
        strPosition = ReadRegistry("Positions", obj.name.ToString, "0,0")
        Dim layer() As String
        layer = Split(strPosition, ",")

        obj.Left = Val(layer(0))
        obj.Top = Val(layer(1))

        'オブジェクトの左、または上の位置がプライマリ画面の幅(高さ)-100を超えるなら、0をセット
        If obj.Left > bounds.Width - 100 Then
            obj.Left = 0
        End If
        If obj.Top > bounds.Height - 100 Then
            obj.Top = 0
        End If

        'オブジェクトの左、または上の位置がマイナスなら、0をセット
        If obj.Left < 0 Then
            obj.Left = 0
        End If
        If obj.Top < 0 Then
            obj.Top = 0
        End If

    End Sub

    Sub RestoreFormSize(obj As Object)
        Dim bounds As Rectangle = Screen.PrimaryScreen.Bounds

        Dim strSize As String
        strSize = ReadRegistry("Size", obj.name.ToString, "0,0")
        Dim layer() As String
        layer = Split(strSize, ",")

        Dim w As Integer = Val(layer(0))
        Dim h As Integer = Val(layer(1))

        ' Zero or negative sizes are skipped, so the default "0,0" leaves the current size
        ' unchanged.
        If w > 0 Then
            obj.width = w
        End If
        If h > 0 Then
            obj.height = h
        End If

    End Sub

    Sub SaveFormPosition(obj As Object)
        Dim layer As String
        ' Saved as "left,top", the format RestoreFormPosition splits.
        layer = obj.left.ToString + "," + obj.top.ToString
        WriteRegistry("Positions", obj.name.ToString, layer)
    End Sub

    Sub SaveFormSize(obj As Object)
        Dim size As String
        size = obj.width.ToString + "," + obj.height.ToString
        WriteRegistry("Size", obj.name.ToString, size)
    End Sub

End Module
