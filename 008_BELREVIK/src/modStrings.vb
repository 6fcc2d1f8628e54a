' Provides string helpers: clamped Left, Right and Mid cuts, a byte-limit trim for TextBox input
' in code page 932 (Shift-JIS), and a name formatter. The formatter spreads short full-width names
' over four fixed slots. The cut helpers count UTF-16 characters, not bytes. GenerateName also
' depends on the global gstrLang.
Option Strict Off
Option Explicit On

Module modStrings

    '/*================================================================*/
    ' 関数名  ： strLeft
    ' 処理内容：文字列を左から指定の桁数をカット。
    '           SJIS形式を前提としています。
    ' 備考    ：なし
    '/*================================================================*/
    Function strLeft(ByVal stTarget As String, ByVal iLength As Integer) As String
        ' A length past the end returns the whole string instead of throwing.
        If (iLength <= stTarget.Length) Then
            '指定された長さが元の文字列の長さを超えない場合
            strLeft = stTarget.Substring(0, iLength)
        Else
            '指定された長さが元の文字列の長さを超える場合
            strLeft = stTarget
        End If
    End Function


    '/*================================================================*/
    ' 関数名  ： strRight
    ' 処理内容：文字列を右から指定の桁数をカット。
    '           SJIS形式を前提としています。
    ' 備考    ：なし
    '/*================================================================*/
    Function strRight(ByVal strTarget As String, ByVal intLength As Integer) As String
        ' The cut starts at Length minus n: ("ABCDE", 2) starts at 3 and gives "DE".
        If (intLength <= strTarget.Length) Then
            '指定された長さが元の文字列の長さを超えない場合
            strRight = strTarget.Substring(strTarget.Length - intLength)
        Else
            '指定された長さが元の文字列の長さを超える場合
            strRight = strTarget
        End If
    End Function

    '/*================================================================*/
    ' 関数名  ： strMid
    ' 処理内容：文字列を指定された位置から指定された文字数を取り出す
    '           SJIS形式を前提としています。
    ' 備考    ：なし
    '/*================================================================*/
    Function strMid(ByVal strTarget As String, ByVal intStart As Integer, ByVal intLength As Integer) As String
        ' intStart is 1-based like VB Mid: ("ABCDE", 2, 3) takes Substring(1, 3), which is "BCD".
        ' ("ABCDE", 4, 5) needs 8 > 5, so it returns the rest, "DE".
        If (intStart <= strTarget.Length) Then
            '指定された開始位置が元の文字列の長さを超えない場合
            If (intStart + intLength - 1 <= strTarget.Length) Then
                '取り出し長さが元の文字列の文字数を超えない場合
                strMid = strTarget.Substring(intStart - 1, intLength)
            Else
                '取り出し長さが元の文字列の文字数を超える場合
                strMid = strTarget.Substring(intStart - 1)
            End If
        Else
            '指定された開始位置が元の文字列の長さを超える場合、空文字列を返す。
            strMid = String.Empty
        End If
    End Function

    '/*================================================================*/
    ' 関数名  ： MaxByteControl
    ' 処理内容：バイト数で最大長を定義する。
    ' 備考    ：ShiftJIS形式のバイトを想定
    '/*================================================================*/
    Sub MaxByteControl(ByVal txtObject As System.Windows.Forms.TextBox, ByVal intMaxLen As Integer)
        Dim ilen As Integer
        '入力値を取得
        ilen = System.Text.Encoding.GetEncoding(932).GetByteCount(txtObject.Text)

        If intMaxLen < ilen Then
            Dim arrByte() As Byte
            arrByte = System.Text.Encoding.GetEncoding(932).GetBytes(txtObject.Text)
            Dim intChars As Integer = 0
            Dim intBytes As Integer = 0
            ' The loop adds each character's byte count and stops before one would pass the limit.
            ' With limit 5 and three full-width characters, it stops at 4 bytes after two
            ' characters, dropping the third instead of splitting it.
            Do While intChars < txtObject.Text.Length
                Dim intNext As Integer = System.Text.Encoding.GetEncoding(932).GetByteCount(txtObject.Text.Substring(intChars, 1))
                If intBytes + intNext > intMaxLen Then Exit Do
                intBytes += intNext
                intChars += 1
            Loop
            ' The text is cut to at most intMaxLen bytes, ending on a whole character, and decoded
            ' back, then the caret is placed at intMaxLen.
            txtObject.Text = New String(System.Text.Encoding.GetEncoding(932).GetChars(arrByte, 0, intBytes))
            txtObject.SelectionStart = intMaxLen
        End If
    End Sub


    ' 片仮名を全角か半角空白を入れる
    Public Function GenerateName(ByVal strName As String, ByVal intPos As Integer) As String

        Dim i As Integer
        Dim m As Integer
        Dim l As Integer
        Dim wkC As String
        Dim strTmp(20) As String
        Dim midPos As String
        Dim cnt As Integer
        Dim w(5) As String


        ' A runtime error resumes at the next statement; every exit path turns this off with On
        ' Error GoTo 0.
        On Error Resume Next

        ' If converting to full width changes the name, it has half-width characters and is
        ' returned unchanged, with a trailing space when intPos is 1.
        If strName <> StrConv(strName, vbWide) Then
            GenerateName = strName
            If intPos = 1 Then GenerateName = GenerateName & " "
            On Error GoTo 0
            Exit Function

        End If

        ' With language "E", only the trailing space for intPos 1 is applied.
        If gstrLang = "E" Then
            If intPos = 1 Then
                GenerateName = strName & " "
            Else
                GenerateName = strName
            End If
            On Error GoTo 0
            Exit Function
        End If

        ' w(n) is the layout for n characters: each "1" takes the next collected character and
        ' each "0" inserts two spaces.
        If intPos = 1 Then
            w(1) = "1000"
            w(2) = "1010"
            w(3) = "1110"
        Else
            w(1) = "0010"
            w(2) = "1010"
            w(3) = "1110"
        End If

        cnt = 0
        ' Only names under four characters are laid out. Asc outside 0 to 255 marks a double-byte
        ' character, and only those are collected.
        If Len(strName) < 4 Then
            For i = 1 To Len(strName)
                wkC = Mid(strName, i, 1)
                If Asc(wkC) < 0 Or Asc(wkC) > 255 Then
                    cnt = cnt + 1
                    strTmp(cnt) = wkC
                End If
            Next

            ' A name with no double-byte characters comes back trimmed.
            If cnt < 1 Or cnt > 3 Then
                GenerateName = Trim(strName)
                On Error GoTo 0
                Exit Function
            End If

            ' For example, two characters "アイ" with intPos 1 use "1010" and give "ア  イ  ". One
            ' character with intPos 2 uses "0010": four spaces, the character, then two spaces.
            l = 1
            midPos = ""
            For i = 1 To 4
                If Mid(w(cnt), i, 1) = "1" Then
                    midPos = midPos & strTmp(l)
                    l = l + 1
                Else
                    midPos = midPos & "  "
                End If
            Next i
        ElseIf intPos = 1 Then
            midPos = strName & " "
        Else
            midPos = strName
        End If

        On Error GoTo 0
        GenerateName = midPos

    End Function
End Module
