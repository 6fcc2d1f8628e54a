''' <summary>
''' Hands the application off to an external self-updater when a different build of its own
''' executable waits in a NewExe subfolder. ExeUpdater compares file-version strings of the running
''' copy and the new copy using GetFileVersion. If they differ, it starts the updater process and
''' ends this application. GetMyExeName supplies the executable file name a caller can pass in.
''' </summary>
Module modAutoUpdaterProc
    ''' <summary>
    ''' if updie.exe can use , copy exe file. 
    ''' </summary>
    ''' <param name="strExeName">exe file name</param>
    ''' <param name="strNewExeFolder">New exe file path</param>
    Sub ExeUpdater(strExeName As String, strNewExeFolder As String)

        '''新しいフォルダにexeが無い場合終了　
        If System.IO.File.Exists(strNewExeFolder & "\NewExe\" & strExeName) = False Then
            Exit Sub
        End If

        Dim strOldexeFullPath As String = Application.StartupPath
        Dim strOldExeVer As String = GetFileVersion(strOldexeFullPath & "\" & strExeName)
        Dim strNewExeVer As String = GetFileVersion(strNewExeFolder & "\NewExe\" & strExeName)

        ' Versions are compared as plain strings, so any difference, including an older build,
        ' triggers the update; if both versions are unreadable, both are empty and nothing
        ' happens.
        If strOldExeVer = strNewExeVer Then Exit Sub


        '    //if Old version Exe file and New version Exe file, updater copy.

        Dim processBat As New System.Diagnostics.Process()

        ''dotnet 3.5 exeにするなら下をコメントアウトする
        If System.IO.File.Exists(Application.StartupPath & "\FX2SelfUpdater.exe") Then
            processBat.StartInfo.FileName = Application.StartupPath & "\FX2SelfUpdater.exe"      'Updieの実行ファイル名
        Else
            ' This fallback is launched without checking that the file exists.
            processBat.StartInfo.FileName = Application.StartupPath & "\FxSelfUpdater.exe"      'Updieの実行ファイル名
        End If


        ' With strExeName "A.exe" and folder C:\U, the arguments are A.exe "C:\U" plus the fixed
        ' third token; the quotes keep a folder path with spaces as one argument.
        processBat.StartInfo.Arguments = strExeName & " """ & strNewExeFolder & """ FigureExtremeEX2_VC" 'Updieに渡す引数

        Try
            ' If Start throws, the exception is swallowed, End is skipped and the application
            ' keeps running.
            processBat.Start()

            End    'End Appにしないと、ファイルロックが解除されない。Closeだと解錠されない
        Catch ex As Exception
        End Try


    End Sub

    Private Function GetFileVersion(strFullFilePath As String) As String
        Dim strFileVer As String = ""

        '''Exeファイルのバージョン評価
        Try
            Dim ver = FileVersionInfo.GetVersionInfo(strFullFilePath)
            strFileVer = ver.FileVersion
        Catch ex As Exception
            ' The empty string tells ExeUpdater that the file is missing or its version is
            ' unreadable.
            strFileVer = ""
        End Try


        Return strFileVer
    End Function

    Function GetMyExeName(obj As Object) As String
        Dim strExeName As String

        ' The name comes from the assembly that defines obj's type, so an object from a library
        ' yields that library's file name.
        Dim FilePath As String = obj.GetType().Assembly.Location

        strExeName = System.IO.Path.GetFileName(FilePath)

        Return strExeName
    End Function
End Module
