' Ties the application's lifecycle events to the shared gLogger: Startup creates it, later events
' write through it, and Shutdown writes a last entry and disposes it.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_NetworkAvailabilityChanged(sender As Object, e As Microsoft.VisualBasic.Devices.NetworkAvailableEventArgs) Handles Me.NetworkAvailabilityChanged
            ' This handler has no Nothing check, unlike the others, so it relies on Startup having
            ' already set gLogger.
            gLogger.WriteAppLog("Network availability changed. Status = " & e.IsNetworkAvailable.ToString, "")
        End Sub

        Private Sub MyApplication_Shutdown(sender As Object, e As EventArgs) Handles Me.Shutdown
            If gLogger IsNot Nothing Then
                gLogger.WriteAppLog("System is shut down.", "")
                ' Dispose comes after the write so the shutdown message is recorded first.
                gLogger.Dispose()
            End If
        End Sub

        Private Sub MyApplication_Startup(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            gLogger = New Logger()
        End Sub

        Private Sub MyApplication_StartupNextInstance(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
        End Sub

        Private Sub MyApplication_UnhandledException(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            If gLogger IsNot Nothing Then
                ' The exception object is passed along so the fatal entry can record it.
                gLogger.WriteFatalLog("MyApplication_UnhandledExceptionイベント発生。", e.Exception, "")
            End If
        End Sub

    End Class
End Namespace
