''' <summary>Test mode log: c:/FX2VC/Logs/TestModeLog/&lt;date&gt;/VC_TestModeLog_&lt;date&gt;.txt.</summary>
Module modTestLog

    ''' <summary>
    ''' Both the folder and the file name come from today's date, so each day gets a new folder,
    ''' which CreateDirectory leaves as it is if it already exists. Lines look like
    ''' "HH:mm:ss.fff,text". Any failure is swallowed, so logging never interrupts the caller.
    ''' </summary>
    Public Sub WriteTestModeLog(ByVal strLog As String)
        Try
            Dim strFolderName As String = gstrLogsFolder & "/TestModeLog/" & Now.ToString("yyyy-MM-dd")
            System.IO.Directory.CreateDirectory(strFolderName)
            System.IO.File.AppendAllText(strFolderName & "/VC_TestModeLog_" & Now.ToString("yyyy-MM-dd") & ".txt",
                                         Now.ToString("HH:mm:ss.fff") & "," & strLog & vbCrLf)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Writes the process's memory use to the test mode log.</summary>
    Public Sub SaveMemoryLog()
        ' Using disposes the Process handle. GetTotalMemory(False) does not force a collection,
        ' and integer division by 1024 truncates each size to whole KB.
        Using p As Process = Process.GetCurrentProcess()
            WriteTestModeLog("GC_TOTAL_MEMORY:" & (GC.GetTotalMemory(False) \ 1024) & " KB, WORKING_SET:" & (p.WorkingSet64 \ 1024) & " KB, PRIVATE_MEMORY:" & (p.PrivateMemorySize64 \ 1024) & " KB")
        End Using
    End Sub

End Module
