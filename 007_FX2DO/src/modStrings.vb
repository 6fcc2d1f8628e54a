' Provides string helpers for a Windows Forms program: 1-based substring extraction that tolerates
' out-of-range lengths, trimming a TextBox to a byte budget under code page 932, and laying short
' wide-character names out in fixed four-slot patterns. The routines do not call one another, and
' GenerateName alone reads the shared gstrLang setting.
Option Strict Off
Option Explicit On
Module modStrings
	'**********************************************************
	' 機能      : 右からの部分文字列を返す
	' 引数      : strTarget -> 対象文字列
	'           : intLength -> 右から返す文字数
	' 戻り値    : 部分文字列
	'**********************************************************
	Public Function strRight(ByVal strTarget As String, ByVal intLength As Integer) As String
		
		' Asking for more characters than exist returns the whole string, so Substring never gets
		' a negative start; strRight("ABC", 5) gives "ABC".
		If intLength > strTarget.Length Then
			strRight = strTarget
		Else
			strRight = strTarget.Substring(strTarget.Length - intLength)
		End If
		
	End Function
	
	'**********************************************************
	' 機能      : 部分文字列を返す
	' 引数      : strTarget -> 対象文字列
	'           : intStart  -> 開始位置
	'           : intLength -> 返す文字数
	' 戻り値    : 部分文字列
	'**********************************************************
	Public Function strMid(ByVal strTarget As String, ByVal intStart As Integer, ByVal intLength As Integer) As String
		
		' intStart is 1-based like Mid, and a start past the end yields an empty string. When the
		' span runs past the end, only the rest from intStart is returned, so strMid("ABCDE", 4,
		' 5) gives "DE".
		If intStart <= strTarget.Length Then
			If (intStart + intLength - 1) <= strTarget.Length Then
				strMid = strTarget.Substring(intStart - 1, intLength)
			Else
				strMid = strTarget.Substring(intStart - 1)
			End If
		Else
			strMid = ""
		End If
		
	End Function
	
	'**********************************************************
	' 機能      : バイト単位でコントロールの文字長を制限する
	' 引数      : txtObject -> 対象オブジェクト
	'           : intMaxLen -> 最大バイト数
	'**********************************************************
	Public Sub MaxByteControl(ByVal txtObject As System.Windows.Forms.TextBox, ByVal intMaxLen As Integer)
		Dim intLen As Integer
		
		' コントロールの中のバイト単位の文字列長を取得
		intLen = System.Text.Encoding.GetEncoding(932).GetByteCount(txtObject.Text)
		
		' 文字列長が最大文字数を超えている時の処理
		If intMaxLen < intLen Then
			' Grows the kept prefix one character at a time while its byte count stays within
			' intMaxLen, so a two-byte character is never split; with a limit of 3 and three
			' two-byte characters, the loop stops at 1.
			Dim intChars As Integer = 0
			Do While intChars < txtObject.Text.Length AndAlso System.Text.Encoding.GetEncoding(932).GetByteCount(txtObject.Text.Substring(0, intChars + 1)) <= intMaxLen
				intChars = intChars + 1
			Loop
			txtObject.Text = txtObject.Text.Substring(0, intChars)
			txtObject.SelectionStart = intMaxLen
		End If
		
	End Sub
	
	'機能：名称の半角文字を全角文字に変換する
	'引数：ByVal strName As String：対象文字列
	'戻値：Function GenerateName(String):変換後文字列
	Public Function GenerateName(ByVal strName As String, ByVal intPos As Integer) As String
		Dim intNameCnt As Integer
		Dim intBufCnt As Integer
		Dim strChar As String
		Dim strHankakuName(20) As String
		Dim intHankakuCnt As Integer
		Dim strBitFlag(5) As String
		
		On Error Resume Next
		
		' If widening would change any character, the name is not all wide and is returned
		' unchanged, with a trailing half-width space when intPos is 1.
		If strName <> StrConv(strName, VbStrConv.Wide) Then
			GenerateName = strName
			If intPos = 1 Then
				GenerateName = GenerateName & " "
			End If
			On Error GoTo 0
			Exit Function
		End If
		
		If gstrLang = "E" Then
			If intPos = 1 Then
				GenerateName = strName & " "
			Else
				GenerateName = strName
			End If
			On Error GoTo 0
			Exit Function
		End If
		
		
		' Each pattern has four slots for one, two or three collected characters: a 1 takes the
		' next character and a 0 becomes a full-width space.
		If intPos = 1 Then
			strBitFlag(1) = "1000"
			strBitFlag(2) = "1010"
			strBitFlag(3) = "1110"
		Else
			strBitFlag(1) = "0010"
			strBitFlag(2) = "1010"
			strBitFlag(3) = "1110"
		End If
		
		'半角名を全角に変換
		intHankakuCnt = 0
		If Len(strName) < 4 Then
			For intNameCnt = 1 To Len(strName)
				strChar = Mid(strName, intNameCnt, 1)
				
				' Only characters whose Asc code falls outside 0 to 255 are collected.
				If (Asc(strChar) < 0) Or (Asc(strChar) > 255) Then
					intHankakuCnt = intHankakuCnt + 1
					strHankakuName(intHankakuCnt) = strChar
				End If
			Next 
			' A name yielding no such characters, or more than three, is returned trimmed.
			If (intHankakuCnt < 1) Or (intHankakuCnt > 3) Then
				GenerateName = Trim(strName)
				On Error GoTo 0
				Exit Function
			End If
			
			intBufCnt = 1
			GenerateName = ""
			' Two characters X and Y with pattern 1010 give X, full-width space, Y, full-width
			' space; one character with intPos other than 1 uses 0010 and lands in the third slot.
			For intNameCnt = 1 To 4
				If Mid(strBitFlag(intHankakuCnt), intNameCnt, 1) = "1" Then
					GenerateName = GenerateName & strHankakuName(intBufCnt)
					intBufCnt = intBufCnt + 1
				Else
					GenerateName = GenerateName & "　"
				End If
			Next 
		Else
			' Names of four or more characters are not padded into slots.
			If intPos = 1 Then
				GenerateName = strName & " "
			Else
				GenerateName = strName
			End If
		End If
		On Error GoTo 0
		
	End Function
End Module
