' Sets up a file dialog that filters for ini files, then disposes it, and setINI returns True.
Imports VideoGrabberNET 'キャプチャ用のライブラリ'
Imports System.Runtime.InteropServices 'dllの読み込み'
Imports System.Threading 'スレッドを扱う'
Module setGcBand


    Function setINI() As Boolean

        Dim ofd As New OpenFileDialog()

        ofd.Filter = "iniファイル|*.ini|すべてのファイル(*.*)|*.*"
        ' FilterIndex counts from 1, so the ini filter is preselected.
        ofd.FilterIndex = 1
        ofd.Title = "iniファイルを選択してください"

        ofd.RestoreDirectory = True

        ofd.Dispose()

        Return True

    End Function


End Module
