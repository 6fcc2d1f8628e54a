''' <summary>
''' The power state that SPG reports in reply to the server's "time" keep-alive
''' (ReplyPowerStatus:SPG:&lt;summary&gt;).
''' </summary>
Module ModBatteryStatus

    ''' <summary>
    ''' One line without ":" or line breaks, for example "AC=Online Battery=85% Charge=High".
    ''' Where the platform does not report power (Mono throws NotImplementedException), every field
    ''' reads Unknown.
    ''' </summary>
    Public Function PowerSummary() As String
        Dim strLine As String = "Unknown"
        Dim strPercent As String = "Unknown"
        Dim strCharge As String = "Unknown"
        Try
            Dim ps As PowerStatus = SystemInformation.PowerStatus
            strLine = ps.PowerLineStatus.ToString()
            If ps.BatteryLifePercent <= 1 Then strPercent = CInt(ps.BatteryLifePercent * 100).ToString() & "%"
            strCharge = ps.BatteryChargeStatus.ToString().Replace(", ", "+")
        Catch ex As Exception
        End Try
        Return "AC=" & strLine & " Battery=" & strPercent & " Charge=" & strCharge
    End Function

End Module
