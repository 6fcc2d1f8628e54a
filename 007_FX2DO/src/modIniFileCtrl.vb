''' <summary>
''' Reads and writes string settings in two INI files through the Win32 profile-string API, using
''' the paths in the two public fields. The three functions without "Deductions" in their names
''' target gstrIniFileName, and the two with it target gstrIniFileNameDeductions. Every routine
''' first checks that gstrIniFileName is not empty. If it is empty, the routine shows an error box
''' and returns "" or does nothing. Reads use a 256-character buffer, and a value that is blank
''' after trimming becomes the caller's default. Writes overwrite an existing key or create it,
''' along with its section and file if needed. Passing Nothing as both key and value deletes a whole
''' section.
''' </summary>
Module modIniFileCtrl
    Public gstrIniFileName As String = "c:/FX2DO/FX2Do.ini"
    Public gstrIniFileNameDeductions As String = "c:/FX2DO/FX2DoDeductions.ini"

    ''' <summary>
    ''' INI ファイルから文字列を取得する関数です。
    ''' </summary>
    ''' <param name="strSection"></param>
    ''' <param name="strKey"></param>
    ''' <param name="strDefault">既定値</param>
    ''' <returns>取得した文字列。取得できない場合には、既定値が返されます。</returns>
    ''' <remarks></remarks>
    Public Function FXIniFileReadStr(ByVal strSection As String, ByVal strKey As String, ByVal strDefault As String) As String
        Dim lngRet As Long
        Dim strYTemp As New System.Text.StringBuilder()
        Dim strReturn As String

        If gstrIniFileName = "" Then
            MessageBox.Show("INIファイル関数を使用する前にINIファイル名をセットする必要があります。" & vbLf & "現時点でセットされていないので FXIniFileReadStr()関数の処理はスキップされました。", _
                         "初期化エラー", MessageBoxButtons.OK, MessageBoxIcon.ERROR)
            Return ""
        End If

        strYTemp.Capacity = 256
        lngRet = GetPrivateProfileString(strSection, strKey, strDefault, strYTemp, strYTemp.Capacity, gstrIniFileName)

        strReturn = Trim(strYTemp.ToString)
        If strReturn = "" Then
            strReturn = strDefault
        End If

Exit_Proc:
        Return strReturn
    End Function

    ''' <summary>
    ''' INI ファイルに文字列を書き込む関数です。
    ''' </summary>
    ''' <param name="strSection"></param>
    ''' <param name="strKey"></param>
    ''' <param name="strValue">
    ''' セクション名、キー名、設定する値を指定します。
    ''' 値が既に存在する場合、現在の値を上書きします。
    ''' </param>
    ''' <remarks></remarks>
    Public Sub FXIniFileWrite(ByVal strSection As String, ByVal strKey As String, ByVal strValue As String)

        If gstrIniFileName = "" Then
            MessageBox.Show("INIファイル関数を使用する前にINIファイル名をセットする必要があります。" & vbLf & "現時点でセットされていないので FXIniFileWrite()関数の処理はスキップされました。", _
                         "初期化エラー", MessageBoxButtons.OK, MessageBoxIcon.ERROR)
            Exit Sub
        End If

        WritePrivateProfileString(strSection, strKey, strValue, gstrIniFileName)

    End Sub

    ''' <summary>
    ''' INI ファイルからセクションを削除する関数です。
    ''' </summary>
    ''' <param name="strSection">
    ''' セクション名
    ''' </param>
    ''' <remarks></remarks>
    Public Sub FXIniFileDeleteSection(ByVal strSection As String)

        If gstrIniFileName = "" Then
            MessageBox.Show("INIファイル関数を使用する前にINIファイル名をセットする必要があります。" & vbLf & "現時点でセットされていないので FXIniFileWrite()関数の処理はスキップされました。", _
                         "初期化エラー", MessageBoxButtons.OK, MessageBoxIcon.ERROR)
            Exit Sub
        End If
        Dim objDBNull As Object = DBNull.Value

        WritePrivateProfileString(strSection, Nothing, Nothing, gstrIniFileName)

    End Sub

    ''' <summary>
    ''' INI ファイルから文字列を取得する関数(Deductions用）です。
    ''' </summary>
    ''' <param name="strSection"></param>
    ''' <param name="strKey"></param>
    ''' <param name="strDefault">既定値</param>
    ''' <returns>取得した文字列。取得できない場合には、既定値が返されます。</returns>
    ''' <remarks></remarks>
    Public Function FXIniFileReadStrDeductions(ByVal strSection As String, ByVal strKey As String, ByVal strDefault As String) As String
        Dim lngRet As Long
        Dim strYTemp As New System.Text.StringBuilder()
        Dim strReturn As String

        If gstrIniFileName = "" Then
            MessageBox.Show("INIファイル関数を使用する前にINIファイル名をセットする必要があります。" & vbLf & "現時点でセットされていないので FXIniFileReadStr()関数の処理はスキップされました。", _
                         "初期化エラー", MessageBoxButtons.OK, MessageBoxIcon.ERROR)
            Return ""
        End If

        strYTemp.Capacity = 256
        lngRet = GetPrivateProfileString(strSection, strKey, strDefault, strYTemp, strYTemp.Capacity, gstrIniFileNameDeductions)

        strReturn = Trim(strYTemp.ToString)
        If strReturn = "" Then
            strReturn = strDefault
        End If

Exit_Proc:
        Return strReturn
    End Function

    ''' <summary>
    ''' INI ファイルに文字列を書き込む関数 (Deductions用)です。
    ''' </summary>
    ''' <param name="strSection"></param>
    ''' <param name="strKey"></param>
    ''' <param name="strValue">
    ''' </param>
    Public Sub FXIniFileWriteDeductions(ByVal strSection As String, ByVal strKey As String, ByVal strValue As String)

        If gstrIniFileName = "" Then
            MessageBox.Show("INIファイル関数を使用する前にINIファイル名をセットする必要があります。" & vbLf & "現時点でセットされていないので FXIniFileWrite()関数の処理はスキップされました。", _
                         "初期化エラー", MessageBoxButtons.OK, MessageBoxIcon.ERROR)
            Exit Sub
        End If

        WritePrivateProfileString(strSection, strKey, strValue, gstrIniFileNameDeductions)

    End Sub

End Module
