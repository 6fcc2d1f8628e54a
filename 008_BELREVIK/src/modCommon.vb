' Shared helpers and process-wide settings for code that exchanges framed byte messages and keeps
' voice files. CompleteSendData fills in the length and checksum of an outgoing frame. Raw bytes
' and event text both go to one hourly log file in the logs folder. The other helpers build voice
' folder paths, delete files and folders even when they are read-only, create folders, and
' deep-copy serializable objects.
Option Strict On
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Module modCommon
    Public Const ACK1 = "10,02,00,05,0b,00,00,??,??,03"
    Public Const Info_Initial = "10,02,00,10,0b,80,30,00,00,01,02,01,01,01,01,01,01,01,00,2B,03"
    Public Const Req_Param = "10,02,00,10,0b,80,30,00,00,01,02,01,01,01,01,01,01,01,00,2B,03"

    Public gclsMessage As New clsMessage
    Public gstrDirect As String = ""
    Public gclsColors As New JSColors
    Public gstrSetEnvironment As String
    Public gstrComPort As String
    Public gstrRootFolder As String
    Public gstrSoundDevice As String
    Public gstrSoundMixer As String
    Public gstrSoundFormat As String
    Public gstrSoundQuality As String
    Public gstrVoiceFolder As String
    Public gstrLogsFolder As String
    Public gstrHistoryMax As String
    Public gstrDatabase As String
    Public gstrUserDb As String
    Public gstrUserID As String
    Public gstrStartTime As String
    Public gstrVoice As String
    Public gstrFinishTime As String
    Public gbolLimit As Boolean
    ''' <summary>
    ''' Writes one line: the time, the direction tag, then the first intLen bytes as two-digit
    ''' uppercase hex, so 11 prints as 0B. The file name changes every hour, so lines are split
    ''' across files by the hour they were written in.
    ''' </summary>
    Public Sub WriteSerialLog(ByVal strDir As String, ByVal bytData() As Byte, intLen As Integer)
        Dim d As Date = Date.Now
        Dim strFileName As String = "Serial " & d.ToString("yyyy-MM-dd_HH") + ".log"
        Dim strFullPath = gstrLogsFolder & "\" & strFileName
        Dim w = New StreamWriter(New FileStream(strFullPath, FileMode.Append))
        w.Write(d.ToString("HH:mm:ss") & " " & strDir & ":")
        For lpData = 0 To intLen - 1
            w.Write(" " & Right("00" & Hex(bytData(lpData)), 2))
        Next
        w.WriteLine()
        w.Close()
    End Sub
    ''' <summary>
    ''' Uses the same hourly file as WriteSerialLog and tags the line EV, so events sit among the
    ''' byte traffic in time order.
    ''' </summary>
    Public Sub WriteLog(ByVal strMessage As String)
        Dim d As Date = Date.Now
        Dim strFileName As String = "Serial " & d.ToString("yyyy-MM-dd_HH") + ".log"
        Dim strFullPath = gstrLogsFolder & "\" & strFileName
        Dim w = New StreamWriter(New FileStream(strFullPath, FileMode.Append))
        w.Write(d.ToString("HH:mm:ss") & " EV: ")
        w.WriteLine(strMessage)
        w.Close()
    End Sub
    ''' <summary>
    ''' Fills a frame's length field and checksum in place; an intLen below 5 makes CByte throw
    ''' OverflowException. Bytes 2 and 3 get intLen - 5, high byte first. The checksum covers bytes
    ''' 2 through intLen - 3, so it includes the length just written, and goes into byte intLen - 2.
    ''' Example: intLen 10 gives bytes 2-3 = 00 05. If the covered bytes sum to 0x120, the low byte
    ''' 0x20 becomes 0xDF + 1 = 0xE0, so the covered bytes plus the checksum total 0 modulo 256.
    ''' </summary>
    Public Sub CompleteSendData(ByRef bytBin() As Byte, intLen As Integer)
        Dim lngSum As Long
        Dim lngHigh As Integer
        Dim lngLow As Integer
        lngSum = 0
        lngHigh = (intLen - 5) \ 256
        lngLow = (intLen - 5) Mod 256
        bytBin(2) = CByte(lngHigh)
        bytBin(3) = CByte(lngLow)
        For i = 2 To intLen - 3
            lngSum = lngSum + bytBin(i)
        Next
        lngSum = lngSum And &HFF
        lngSum = (Not lngSum And &HFF) + 1
        ' The mask turns 256, which results when the summed low byte is 0, into a checksum of 0.
        bytBin(intLen - 2) = CByte(lngSum And &HFF)
    End Sub
    Public Function GetVoiceFolderFromVoceFile(strFile As String) As String
        Dim strFolder As String = ""
        ' Characters 5-8 and 10-11 of the name become two folder levels, so "V_xx_1234_56.wav"
        ' maps to Root\Voice\1234\56. A name shorter than 12 characters makes Substring throw.
        strFolder = gstrRootFolder & "\Voice\" & strFile.Substring(5, 4) & "\" & strFile.Substring(10, 2)
        Return strFolder
    End Function
    Public Function GetAppPath() As String
        Return Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
    End Function
    Public Sub DeleteFile(ByVal stFilePath As String)
        Dim fiSource As New System.IO.FileInfo(stFilePath)

        If fiSource.Exists Then
            If (fiSource.Attributes And System.IO.FileAttributes.ReadOnly) = System.IO.FileAttributes.ReadOnly Then
                ' 読み取り専用属性があればなくす
                fiSource.Attributes = System.IO.FileAttributes.Normal
            End If

            ' ファイルを削除する
            fiSource.Delete()
        End If
    End Sub
    ''' <summary>
    ''' Deletes the files in stFolder that match stPattern (for example "*.avi"); a missing folder
    ''' is ignored.
    ''' </summary>
    Public Sub DeleteFile(ByVal stFolder As String, ByVal stPattern As String)
        If Directory.Exists(stFolder) Then
            For Each stFile As String In Directory.GetFiles(stFolder, stPattern)
                DeleteFile(stFile)
            Next
        End If
    End Sub
    Public Sub DeleteDirectory(ByVal path As String)
        Dim di As New System.IO.DirectoryInfo(path)

        If di.Exists Then
            'ルートディレクトリ以下のすべてのファイルとディレクトリに
            '読み取り属性を与える
            Dim thisDir As System.IO.FileSystemInfo
            For Each thisDir In di.GetFileSystemInfos("*", _
                System.IO.SearchOption.AllDirectories)
                If (thisDir.Attributes And System.IO.FileAttributes.Directory) = _
                    System.IO.FileAttributes.Directory Then
                    'ディレクトリの時
                    thisDir.Attributes = System.IO.FileAttributes.Directory
                Else
                    'ファイルの時
                    thisDir.Attributes = System.IO.FileAttributes.Normal
                End If
            Next

            '読み取り専用属性を外したルートディレクトリの削除
            di.Delete(True)
        End If
    End Sub
    Public Sub CreateFolder(ByVal strFolderPath As String)
        If Not Directory.Exists(strFolderPath) Then
            Directory.CreateDirectory(strFolderPath)
        End If
    End Sub
    ''' <summary>
    ''' Copies by serializing into memory and deserializing, so T and everything it references must
    ''' be serializable. Any exception is caught, and the function then returns Nothing, or the
    ''' default for a value type.
    ''' </summary>
    Public Function DeepCopy(Of T)(ByVal objSrc As T) As T
        Dim f = New BinaryFormatter()
        Dim stream As MemoryStream
        ' MemoryStreamオブジェクトの作成 
        stream = New MemoryStream()

        Try
            ' シリアル化
            f.Serialize(stream, objSrc)
            ' Rewinds so that deserialization reads from the start of what was just written.
            stream.Position = 0

            ' デシリアル化
            Return CType(f.Deserialize(stream), T)

        Catch ex As Exception
        Finally
            stream.Close()
        End Try
    End Function
End Module
