Imports System.Runtime.InteropServices

''' <summary>
''' Start screen of the video cutter: RUN opens the main screen and comes back when it closes,
''' SETTINGS opens the settings (frmEnvironment for the service user, frmEnvironmentGuest for
''' everyone else), QUIT ends the program.
''' </summary>
Public Class frmStart
    <DllImport("user32.dll", SetLastError:=True)>
    Public Shared Function ExitWindowsEx(uFlags As ExitWindows, dwReason As Integer) As Boolean
    End Function
    ''' <summary>Win32 EWX flags, combined with Or (Reboot Or Force = 6).</summary>
    Public Enum ExitWindows
        Reboot = 2
        Force = 4
        PowerOff = 8
    End Enum
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Private Structure TOKEN_PRIVILEGES
        Public PrivilegeCount As Integer
        Public Luid As Long
        Public Attributes As Integer
    End Structure

    <DllImport("kernel32.dll", EntryPoint:="GetCurrentProcess", SetLastError:=True)>
    Private Shared Function GetCurrentProcess() As IntPtr
    End Function
    <DllImport("advapi32.dll", EntryPoint:="OpenProcessToken", SetLastError:=True)>
    Private Shared Function OpenProcessToken(ProcessHandle As IntPtr, DesiredAccess As Integer, ByRef TokenHandle As IntPtr) As Boolean
    End Function
    <DllImport("kernel32.dll", EntryPoint:="CloseHandle", SetLastError:=True)>
    Private Shared Function CloseHandle(hHandle As IntPtr) As Boolean
    End Function
    <DllImport("advapi32.dll", CharSet:=CharSet.Auto, EntryPoint:="LookupPrivilegeValue", SetLastError:=True)>
    Private Shared Function LookupPrivilegeValue(lpSystemName As String, lpName As String, ByRef lpLuid As Long) As Boolean
    End Function
    <DllImport("advapi32.dll", EntryPoint:="AdjustTokenPrivileges", SetLastError:=True)>
    Private Shared Function AdjustTokenPrivileges(TokenHandle As IntPtr, DisableAllPrivileges As Boolean, ByRef NewState As TOKEN_PRIVILEGES, BufferLength As Integer, PreviousState As IntPtr, ReturnLength As IntPtr) As Boolean
    End Function

    ''' <summary>Enables SeShutdownPrivilege on the process token (NT only), as ExitWindowsEx needs.</summary>
    Public Shared Sub AdjustToken()
        Dim hdlTokenHandle As IntPtr
        Dim tpPrivileges As TOKEN_PRIVILEGES
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            ' &H20 TOKEN_ADJUST_PRIVILEGES, &H8 TOKEN_QUERY, &H2 SE_PRIVILEGE_ENABLED
            OpenProcessToken(GetCurrentProcess, &H20 Or &H8, hdlTokenHandle)
            tpPrivileges.Attributes = &H2
            tpPrivileges.PrivilegeCount = 1
            LookupPrivilegeValue(vbNullString, "SeShutdownPrivilege", tpPrivileges.Luid)
            AdjustTokenPrivileges(hdlTokenHandle, False, tpPrivileges, 0, IntPtr.Zero, IntPtr.Zero)
            CloseHandle(hdlTokenHandle)
        End If
    End Sub

    Private Sub frmStart_Load(sender As Object, e As EventArgs) Handles Me.Load
        GetSettings()
        WriteAppLog("Figure Extreme EX2 - Video Cutter (V. " & My.Application.Info.Version.ToString & ") is started.")
        ExeUpdater(GetMyExeName(Me), "\\" & gstrIP & "\FigureExtremeEx2SQL")
        Me.Text = "Figure Extreme EX2 - Video Cutter (VC)  Version " & My.Application.Info.Version.ToString
    End Sub

    Private Sub btnRun_Click(sender As Object, e As EventArgs) Handles btnRun.Click
        WriteAppLog("Click Run on Startup screen.")
        ' The start screen comes back when the main screen closes.
        Me.Hide()
        AddHandler frmMain.FormClosed, Sub() Me.Show()
        frmMain.Show()
    End Sub

    Private Sub btnSettings_Click(sender As Object, e As EventArgs) Handles btnSettings.Click
        If gstrUser = "service@0000" Then
            frmEnvironment.ShowDialog()
        Else
            frmEnvironmentGuest.ShowDialog()
        End If
    End Sub

    Private Sub btnQuit_Click(sender As Object, e As EventArgs) Handles btnQuit.Click
        WriteAppLog("Click Quit on Startup screen.")
        Me.Close()
    End Sub
End Class
