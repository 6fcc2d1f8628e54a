' Stand-in for the kernel32 private-profile (INI file) functions GetPrivateProfileString and
' WritePrivateProfileString, in managed code (Mono's marshalling of a Declare string breaks on
' Japanese text). Parts link this file in place of their Declare lines.
' Sections and keys match case-insensitively; a rewrite keeps every other line (comments too).
' A file is read as UTF-8 when its bytes are valid UTF-8, else as Shift_JIS (code page 932, the
' Japanese system code page), and written back in the encoding it was read in; new files are UTF-8.
Imports System.IO
Imports System.Text

Friend Module PrivateProfile

    Private ReadOnly Utf8Strict As New UTF8Encoding(False, True)

    Private Function ReadLines(path As String, ByRef enc As Encoding) As List(Of String)
        enc = New UTF8Encoding(False)
        Dim lines As New List(Of String)
        If String.IsNullOrEmpty(path) OrElse Not File.Exists(path) Then Return lines
        Dim bytes() As Byte = File.ReadAllBytes(path)
        Dim text As String
        Try
            text = Utf8Strict.GetString(bytes)
            If bytes.Length >= 3 AndAlso bytes(0) = &HEF AndAlso bytes(1) = &HBB AndAlso bytes(2) = &HBF Then
                enc = New UTF8Encoding(True)
                text = text.Substring(1)
            End If
        Catch ex As DecoderFallbackException
            enc = Encoding.GetEncoding(932)
            text = enc.GetString(bytes)
        End Try
        lines.AddRange(text.Replace(vbCrLf, vbLf).Split(ChrW(10)))
        If lines.Count > 0 AndAlso lines(lines.Count - 1) = "" Then lines.RemoveAt(lines.Count - 1)
        Return lines
    End Function

    Private Function SectionOf(line As String) As String
        Dim t As String = line.Trim()
        If t.StartsWith("[") AndAlso t.Contains("]") Then Return t.Substring(1, t.IndexOf("]"c) - 1).Trim()
        Return Nothing
    End Function

    Private Function KeyOf(line As String) As String
        Dim t As String = line.Trim()
        If t.StartsWith(";") OrElse Not t.Contains("=") Then Return Nothing
        Return t.Substring(0, t.IndexOf("="c)).Trim()
    End Function

    Private Function Same(a As String, b As String) As Boolean
        Return String.Equals(a, b, StringComparison.OrdinalIgnoreCase)
    End Function

    ' Index range of a section's lines (header excluded): first, last+1. -1 when missing.
    Private Function FindSection(lines As List(Of String), section As String, ByRef last As Integer) As Integer
        For i As Integer = 0 To lines.Count - 1
            If Same(SectionOf(lines(i)), section) Then
                last = i + 1
                While last < lines.Count AndAlso SectionOf(lines(last)) Is Nothing
                    last += 1
                End While
                Return i + 1
            End If
        Next
        Return -1
    End Function

    Private Function Lookup(section As String, key As String, path As String) As String
        Dim enc As Encoding = Nothing
        Dim lines As List(Of String) = ReadLines(path, enc)
        Dim last As Integer
        Dim first As Integer = FindSection(lines, section, last)
        If first < 0 Then Return Nothing
        For i As Integer = first To last - 1
            If Same(KeyOf(lines(i)), key) Then
                Dim v As String = lines(i).Substring(lines(i).IndexOf("="c) + 1).Trim()
                If v.Length >= 2 AndAlso (v(0) = """"c OrElse v(0) = "'"c) AndAlso v(v.Length - 1) = v(0) Then v = v.Substring(1, v.Length - 2)
                Return v
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>Copies the key's value (or lpDefault) into lpReturnedString, at most nSize - 1
    ''' characters, and returns the count.</summary>
    Public Function GetPrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String,
                                            ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Dim result As String = Lookup(lpAppName, lpKeyName, lpFileName)
        If result Is Nothing Then result = If(lpDefault, "").TrimEnd()
        If nSize <= 0 Then Return 0
        If result.Length > nSize - 1 Then result = result.Substring(0, nSize - 1)
        lpReturnedString.Length = 0
        lpReturnedString.Append(result)
        Return result.Length
    End Function

    ''' <summary>Writes key=value into the section, creating file, section and key as needed. A null
    ''' value deletes the key, a null key the whole section. Returns 0 when the file can't be written.</summary>
    Public Function WritePrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String,
                                              ByVal lpFileName As String) As Integer
        If lpAppName Is Nothing OrElse String.IsNullOrEmpty(lpFileName) Then Return 0
        Dim enc As Encoding = Nothing
        Dim lines As List(Of String) = ReadLines(lpFileName, enc)
        Dim last As Integer
        Dim first As Integer = FindSection(lines, lpAppName, last)
        If lpKeyName Is Nothing Then
            If first >= 0 Then lines.RemoveRange(first - 1, last - first + 1)
        Else
            Dim found As Integer = -1
            If first >= 0 Then
                For i As Integer = first To last - 1
                    If Same(KeyOf(lines(i)), lpKeyName) Then found = i : Exit For
                Next
            End If
            If lpString Is Nothing Then
                If found >= 0 Then lines.RemoveAt(found)
            ElseIf found >= 0 Then
                lines(found) = lpKeyName & "=" & lpString
            Else
                If first < 0 Then
                    lines.Add("[" & lpAppName & "]")
                    first = lines.Count
                    last = first
                End If
                ' After the section's last non-blank line.
                While last > first AndAlso lines(last - 1).Trim() = ""
                    last -= 1
                End While
                lines.Insert(last, lpKeyName & "=" & lpString)
            End If
        End If
        Try
            File.WriteAllText(lpFileName, String.Join(vbCrLf, lines) & vbCrLf, enc)
        Catch ex As Exception
            Return 0
        End Try
        Return 1
    End Function

End Module
