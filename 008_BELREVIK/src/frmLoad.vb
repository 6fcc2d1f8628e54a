''' <summary>
''' Loading overlay that covers frmMain and starts timClosed as soon as it loads, so it closes
''' itself when that timer fires. A single click and a double click both feed the shared
''' gclsMultiClick gate, and the form closes only when DoClick reports True. Callers set the label
''' text through the write-only Message property.
''' </summary>
Public Class frmLoad

    Private Sub frmLoad_Load(sender As Object, e As EventArgs) Handles Me.Load
        gLogger.WriteAppLog("Loading screan is loading.", gclsInitRS.IdentificationCode)
        Me.Width = frmMain.Width
        Me.Height = frmMain.Height
        Me.Location = New Point(frmMain.Location.X, frmMain.Location.Y)
        timClosed.Enabled = True
    End Sub

    Private Sub frmLoad_Click(sender As Object, e As EventArgs) Handles Me.Click
        gLogger.WriteOpeLog("Click Screan on Loading screan.", gclsInitRS.IdentificationCode)

        ' The shared clicker is created lazily, so whichever handler runs first creates it.
        If gclsMultiClick Is Nothing Then
            gclsMultiClick = New clsMultiClick
        End If

        If gclsMultiClick.DoClick(EMultiClickCtrl.frmLoad, False) Then
            Me.Close()
        End If
    End Sub

    Private Sub frmLoad_DoubleClick(sender As Object, e As EventArgs) Handles Me.DoubleClick
        gLogger.WriteOpeLog("DoubleClick Screan on Loading screan.", gclsInitRS.IdentificationCode)

        If gclsMultiClick Is Nothing Then
            gclsMultiClick = New clsMultiClick
        End If

        ' A double click raises Click as well, so each double click passes through this gate
        ' twice.
        If gclsMultiClick.DoClick(EMultiClickCtrl.frmLoad, False) Then
            Me.Close()
        End If
    End Sub

    Private Sub timClosed_Tick(sender As Object, e As EventArgs) Handles timClosed.Tick
        gLogger.WriteWarnLog("Over the time limit of Loading.", gclsInitRS.IdentificationCode)
        ' Disabling the timer stops a repeated tick from logging the timeout again.
        timClosed.Enabled = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Callers can only write the text, and nothing reads it back.
    ''' </summary>
    Public WriteOnly Property Message As String
        Set(value As String)
            lblLoadMsg.Text = value
        End Set
    End Property

End Class
