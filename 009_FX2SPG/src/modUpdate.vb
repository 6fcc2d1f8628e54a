Option Explicit On

Imports System.Diagnostics
Module modUpdate

    ''' <summary>
    ''' Returns the version stored in the file's version resource as "major.minor.build.private".
    ''' </summary>
    Public Function GetFileVersion(ByVal strTargetFile As String) As String
        Dim vi As FileVersionInfo
        Dim strVersion As String
        ' GetVersionInfo throws FileNotFoundException if the file does not exist.
        vi = FileVersionInfo.GetVersionInfo(strTargetFile)
        strVersion = vi.FileMajorPart & "." & _
                     vi.FileMinorPart & "." & _
                     vi.FileBuildPart & "." & _
                     vi.FilePrivatePart
        GetFileVersion = strVersion
    End Function

    '------------------------------------------------------------
    ' 指定された実行ファイルを実行する
    '------------------------------------------------------------
    ' Return: 実行した時のﾌﾟﾛｾｽID
    '------------------------------------------------------------
    ' 使用例:   Dim iPID As Integer
    '           iPID = RunApplication("NotePad.exe test.txt")
    '------------------------------------------------------------
    Function RunApplication( _
            ByVal strApp As String _
        ) As Integer

        ' Shell starts this command line with a normal, focused window and returns the new process
        ' ID. The relative path is resolved from the current working directory.
        RunApplication = Shell("NotePad.exe ..\..\test.txt", AppWinStyle.NormalFocus)

    End Function

End Module
