' Updates the program from a shared folder. ExeUpdater compares the file version of the running
' executable with the copy under <shared>\NewExe. When they differ, it starts an updater
' executable from the startup folder and ends this process. DownloadNewComponents copies component
' files from the shared folder into the startup folder after the user confirms. GetFileVersion
' yields "" when a version cannot be read. Progress and failures of the update go to gLogger.
Imports System.IO
Module modAutoUpdaterProc
    Public Const gstrNewExeFolder As String = "NewExe"

    Public Sub ExeUpdater(strExeName As String, strNewExeFolder As String)
        gLogger.WriteAppLog("Start to update.")
        ' For example, the shared folder S:\Shared with JS.exe gives S:\Shared\NewExe\JS.exe.
        Dim newpath As String = strNewExeFolder & "\" & gstrNewExeFolder & "\" & strExeName

        If File.Exists(newpath) = False Then
            gLogger.WriteWarnLog("Not exist Shared folder (" & newpath & ").")
            Exit Sub
        End If
        Dim strCurrentVersion As String = GetFileVersion(Application.StartupPath & "\" & strExeName)
        Dim strNewVersion As String = GetFileVersion(newpath)
        gLogger.WriteAppLog("Shared folder : " & newpath & " , Current exe version : " &
                                strCurrentVersion & " , New exe version" & strNewVersion)

        ' This is plain string inequality, not a newer-than test. An older shared copy also
        ' triggers the update, and so does a current version that reads as "".
        If strCurrentVersion <> strNewVersion Then
            Dim pSelfUpdate As Process = New Process
            ' The first updater is preferred. The fallback is used without checking that it
            ' exists, and a failed Start is caught and logged below.
            If File.Exists(Application.StartupPath + "\FX2SelfUpdater.exe") Then
                pSelfUpdate.StartInfo.FileName = Application.StartupPath + "\FX2SelfUpdater.exe"
            Else
                pSelfUpdate.StartInfo.FileName = Application.StartupPath + "\FxSelfUpdater.exe"
            End If
            ' The result has the form "JS.exe" "S:\Shared" followed by a fixed third token. The
            ' quotes keep paths with spaces as one argument.
            pSelfUpdate.StartInfo.Arguments = """" & strExeName & """ """ & strNewExeFolder & """ FigureExtremeEX2_JS"
            Try
                ' After a successful start, End terminates the process at once, which frees the
                ' running executable for replacement. It does not dispose gLogger.
                pSelfUpdate.Start()

                End
            Catch ex As Exception
                gLogger.WriteWarnLog("An exception occurring when " + pSelfUpdate.StartInfo.FileName + " is run ." & vbCrLf +
                    Replace(ex.Message, vbCr, "") + vbCrLf + String.Join(vbCrLf, ex.StackTrace), gclsInitRS.IdentificationCode)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' After the user confirms, every file under &lt;shared&gt;\NewExe\BELREVIK\ is copied into the
    ''' startup folder, overwriting existing files. Files from subfolders are copied flat by file
    ''' name. Returns False on cancel, missing folder or the first failed copy.
    ''' </summary>
    Public Function DownloadNewComponents(strSharedFolder As String) As Boolean
        Dim strComponentsDir As String = strSharedFolder & "\" & gstrNewExeFolder & "\BELREVIK\"

        ' The DialogResult is compared with vbOK; both have the value 1.
        If MessageBox.Show("最新プログラムコンポーネントをダウンロードします。" & vbNewLine &
                           strComponentsDir & "に更新するコンポーネンツをセットしてください。", "ダウンロード",
                           MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = vbOK Then
            If Directory.Exists(strComponentsDir) = False Then
                If MessageBox.Show(
                "共有フォルダにアクセスできませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) = vbOK Then
                    Return False
                End If
            End If
            Try
                ' An exception from the enumeration itself, such as the folder becoming
                ' unreachable, goes to the outer Catch. Files with the same name in different
                ' subfolders overwrite each other in enumeration order.
                For Each entryPath In Directory.EnumerateFiles(strComponentsDir, "*.*", System.IO.SearchOption.AllDirectories)
                    Try
                        File.Copy(entryPath, Path.Combine(Application.StartupPath, Path.GetFileName(entryPath)), True)
                    Catch ex As Exception
                        If MessageBox.Show("最新コンポーネンツのダウンロードに失敗しました。" & vbNewLine &
                                           ex.Message.ToString & vbNewLine & String.Join(vbNewLine, ex.StackTrace),
                                           "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) = vbOK Then
                            Return False
                        End If
                    End Try
                Next
            Catch ex As Exception
                If MessageBox.Show("最新コンポーネンツのダウンロードに失敗しました。" & vbNewLine & ex.Message.ToString &
                                   vbNewLine & String.Join(vbNewLine, ex.StackTrace), "エラー",
                                   MessageBoxButtons.OK, MessageBoxIcon.Error) = vbOK Then
                    Return False
                End If
            End Try
            ' Returns True even when the folder held no files.
            Return True
        Else
            Return False
        End If
    End Function

    Private Function GetFileVersion(strFullFilePath As String) As String
        Try
            ' A missing file makes GetVersionInfo throw, which gives "". A file without version
            ' data gives Nothing, which VB compares as equal to "".
            Return FileVersionInfo.GetVersionInfo(strFullFilePath).FileVersion
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Returns only the file name of the file that holds the assembly defining obj's type. obj must
    ''' not be Nothing.
    ''' </summary>
    Public Function GetMyExeName(obj As Object) As String
        Return Path.GetFileName(
            obj.GetType().Assembly.Location)
    End Function
End Module
