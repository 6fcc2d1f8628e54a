' Handles the application-level events of the Visual Basic application framework. The network,
' shutdown, startup and next-instance handlers are empty, so only an unhandled exception triggers
' any work.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_NetworkAvailabilityChanged(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.Devices.NetworkAvailableEventArgs) Handles Me.NetworkAvailabilityChanged
        End Sub

        Private Sub MyApplication_Shutdown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shutdown
        End Sub

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
        End Sub

        Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
        End Sub

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            ' Logging comes first, so the full exception text is recorded even if showing the
            ' message box fails.
            modLog.WriteAppLog("アプリケーション例外補足エラー アプリケーションは強制終了されました. [" & e.Exception.ToString() & "]")
            ' The Finally block's End stops the process in every case, including when the message
            ' box itself throws.
            Try
                ' Marks the exception as fatal to the framework before the user sees the message.
                e.ExitApplication = True
                MsgBox(e.Exception.Message, MsgBoxStyle.Critical, "エラー")
            Finally
                End
            End Try
        End Sub

    End Class

End Namespace
