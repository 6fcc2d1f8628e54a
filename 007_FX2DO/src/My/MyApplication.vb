Namespace My
    Partial Friend Class MyApplication

        ''' <summary>
        ''' Left empty, so network, shutdown, startup and next-instance events run no code here.
        ''' </summary>
        Private Sub MyApplication_NetworkAvailabilityChanged(sender As Object, e As Microsoft.VisualBasic.Devices.NetworkAvailableEventArgs) Handles Me.NetworkAvailabilityChanged

        End Sub

        Private Sub MyApplication_Shutdown(sender As Object, e As EventArgs) Handles Me.Shutdown

        End Sub

        Private Sub MyApplication_Startup(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

        End Sub

        Private Sub MyApplication_StartupNextInstance(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance

        End Sub

        Private Sub MyApplication_UnhandledException(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            ' The log is written before the dialog opens, so the record exists even if the message
            ' box fails.
            FX2DO.modLog.WriteAppLog("アプリケーション例外補足エラー アプリケーションは強制終了されました. [" & e.Exception.ToString() & "]")
            ' End in the Finally block stops the process at once, whether or not the message box
            ' throws.
            Try
                ' Tells the framework to end the application after this handler instead of
                ' resuming.
                e.ExitApplication = True
                ' Only the exception's Message is shown, while the full ToString text with the
                ' stack trace went to the log above.
                MsgBox(e.Exception.Message, MsgBoxStyle.Critical, "エラー")
            Finally
                End
            End Try
        End Sub

    End Class
End Namespace
