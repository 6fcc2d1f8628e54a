''' <summary>
''' Test mode panel (setting TestMode=ON): START runs the scenario of the ini through
''' frmMain.TestProgress until STOP sets gbolTestQuit.
''' </summary>
Public Class frmTestMode
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblStatus As New Label With {.Name = "lblStatus", .Location = New Point(10, 10), .Size = New Size(360, 24), .Text = "Test Scenario is ready.", .ForeColor = Color.Blue}
    Friend WithEvents lblScenarioCountTitle As New Label With {.Name = "lblScenarioCountTitle", .Location = New Point(10, 40), .Size = New Size(120, 24), .Text = "Count:"}
    Friend WithEvents lblScenarioCount As New Label With {.Name = "lblScenarioCount", .Location = New Point(130, 40), .Size = New Size(240, 24), .Text = "0"}
    Friend WithEvents lblPreScenarioTitle As New Label With {.Name = "lblPreScenarioTitle", .Location = New Point(10, 70), .Size = New Size(120, 24), .Text = "Step:"}
    Friend WithEvents lblPreScenario As New Label With {.Name = "lblPreScenario", .Location = New Point(130, 70), .Size = New Size(240, 24)}
    Friend WithEvents btnStart As New Button With {.Name = "btnStart", .Location = New Point(10, 105), .Size = New Size(170, 36), .Text = "START"}
    Friend WithEvents btnStop As New Button With {.Name = "btnStop", .Location = New Point(200, 105), .Size = New Size(170, 36), .Text = "STOP"}

    ''' <summary>
    ''' The constructor builds the whole layout in code: it adds the seven controls declared above
    ''' in one call and sets a fixed 380x150 tool window that stays above other windows.
    ''' </summary>
    Public Sub New()
        Controls.AddRange(New Control() {lblStatus, lblScenarioCountTitle, lblScenarioCount, lblPreScenarioTitle, lblPreScenario, btnStart, btnStop})
        ClientSize = New Size(380, 150)
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        TopMost = True
        Text = "Test Mode"
    End Sub

    ''' <summary>
    ''' gbolTestQuit is cleared first, so a STOP pressed during an earlier run does not carry over.
    ''' START is disabled while frmMain.TestProgress runs and is enabled again when that call
    ''' returns.
    ''' </summary>
    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
        gbolTestQuit = False
        btnStart.Enabled = False
        frmMain.TestProgress()
        btnStart.Enabled = True
    End Sub

    ''' <summary>
    ''' STOP changes nothing but the shared gbolTestQuit flag. Ending the run is left to
    ''' frmMain.TestProgress.
    ''' </summary>
    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        gbolTestQuit = True
    End Sub
End Class
