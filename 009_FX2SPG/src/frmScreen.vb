Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Threading
Imports ComnetSocket

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmScreen
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base class dispose still runs when disposing the container
        ' throws.
        Try
            ' The container also owns the timers created with Me.components, so they are disposed
            ' here as well.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.btnQuit = New System.Windows.Forms.Button
        Me.PicTimer = New System.Windows.Forms.PictureBox
        Me.PicScreen = New System.Windows.Forms.PictureBox
        Me.picDummy = New System.Windows.Forms.PictureBox
        Me.timAlive = New System.Windows.Forms.Timer(Me.components)
        Me.timUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.ComnetSocket = New ComnetSocket.ComnetSocket
        Me.timTcpConnect = New System.Windows.Forms.Timer(Me.components)
        Me.optDispWttTeamRanking = New System.Windows.Forms.RadioButton
        Me.optDispClear = New System.Windows.Forms.RadioButton
        Me.optDispBlack = New System.Windows.Forms.RadioButton
        Me.timCheckAlive = New System.Windows.Forms.Timer(Me.components)
        Me.ComnetSocket2 = New ComnetSocket.ComnetSocket
        Me.timAlive2 = New System.Windows.Forms.Timer(Me.components)
        Me.timTcpConnect2 = New System.Windows.Forms.Timer(Me.components)
        Me.optScreenCapture = New System.Windows.Forms.RadioButton
        CType(Me.PicTimer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicScreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDummy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnQuit
        '
        Me.btnQuit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuit.Location = New System.Drawing.Point(0, 0)
        Me.btnQuit.Name = "btnQuit"
        Me.btnQuit.Size = New System.Drawing.Size(144, 28)
        Me.btnQuit.TabIndex = 9
        Me.btnQuit.Text = "Quit(&Q)"
        Me.btnQuit.UseVisualStyleBackColor = True
        '
        'PicTimer
        '
        Me.PicTimer.BackColor = System.Drawing.Color.Transparent
        Me.PicTimer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PicTimer.Location = New System.Drawing.Point(420, 4)
        Me.PicTimer.Name = "PicTimer"
        Me.PicTimer.Size = New System.Drawing.Size(180, 60)
        Me.PicTimer.TabIndex = 8
        Me.PicTimer.TabStop = False
        Me.PicTimer.Visible = False
        '
        'PicScreen
        '
        Me.PicScreen.BackColor = System.Drawing.Color.Blue
        Me.PicScreen.ErrorImage = Nothing
        Me.PicScreen.Location = New System.Drawing.Point(0, 64)
        Me.PicScreen.Name = "PicScreen"
        Me.PicScreen.Size = New System.Drawing.Size(632, 280)
        Me.PicScreen.TabIndex = 6
        Me.PicScreen.TabStop = False
        '
        'picDummy
        '
        Me.picDummy.Location = New System.Drawing.Point(392, 320)
        Me.picDummy.Name = "picDummy"
        Me.picDummy.Size = New System.Drawing.Size(148, 108)
        Me.picDummy.TabIndex = 7
        Me.picDummy.TabStop = False
        '
        'timAlive
        '
        '
        'timUpdate
        '
        '
        'ComnetSocket
        '
        Me.ComnetSocket.BindIP = Nothing
        Me.ComnetSocket.LocalPort = 0
        Me.ComnetSocket.Location = New System.Drawing.Point(212, 16)
        Me.ComnetSocket.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComnetSocket.Name = "ComnetSocket"
        Me.ComnetSocket.RecvBuffSize = 8192
        Me.ComnetSocket.RemoteIP = Nothing
        Me.ComnetSocket.RemotePort = 0
        Me.ComnetSocket.SendBuffSize = 8192
        Me.ComnetSocket.Size = New System.Drawing.Size(56, 22)
        Me.ComnetSocket.TabIndex = 279
        Me.ComnetSocket.Visible = False
        '
        'timTcpConnect
        '
        '
        'optDispWttTeamRanking
        '
        Me.optDispWttTeamRanking.AutoSize = True
        Me.optDispWttTeamRanking.Location = New System.Drawing.Point(116, 408)
        Me.optDispWttTeamRanking.Name = "optDispWttTeamRanking"
        Me.optDispWttTeamRanking.Size = New System.Drawing.Size(132, 16)
        Me.optDispWttTeamRanking.TabIndex = 280
        Me.optDispWttTeamRanking.TabStop = True
        Me.optDispWttTeamRanking.Text = "DispWttTeamRanking"
        Me.optDispWttTeamRanking.UseVisualStyleBackColor = True
        Me.optDispWttTeamRanking.Visible = False
        '
        'optDispClear
        '
        Me.optDispClear.AutoSize = True
        Me.optDispClear.Location = New System.Drawing.Point(116, 428)
        Me.optDispClear.Name = "optDispClear"
        Me.optDispClear.Size = New System.Drawing.Size(73, 16)
        Me.optDispClear.TabIndex = 281
        Me.optDispClear.TabStop = True
        Me.optDispClear.Text = "DispClear"
        Me.optDispClear.UseVisualStyleBackColor = True
        Me.optDispClear.Visible = False
        '
        'optDispBlack
        '
        Me.optDispBlack.AutoSize = True
        Me.optDispBlack.Location = New System.Drawing.Point(116, 448)
        Me.optDispBlack.Name = "optDispBlack"
        Me.optDispBlack.Size = New System.Drawing.Size(75, 16)
        Me.optDispBlack.TabIndex = 282
        Me.optDispBlack.TabStop = True
        Me.optDispBlack.Text = "DispBlack"
        Me.optDispBlack.UseVisualStyleBackColor = True
        Me.optDispBlack.Visible = False
        '
        'timCheckAlive
        '
        Me.timCheckAlive.Interval = 1000
        '
        'ComnetSocket2
        '
        Me.ComnetSocket2.BindIP = Nothing
        Me.ComnetSocket2.LocalPort = 0
        Me.ComnetSocket2.Location = New System.Drawing.Point(280, 16)
        Me.ComnetSocket2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComnetSocket2.Name = "ComnetSocket2"
        Me.ComnetSocket2.RecvBuffSize = 8192
        Me.ComnetSocket2.RemoteIP = Nothing
        Me.ComnetSocket2.RemotePort = 0
        Me.ComnetSocket2.SendBuffSize = 8192
        Me.ComnetSocket2.Size = New System.Drawing.Size(56, 22)
        Me.ComnetSocket2.TabIndex = 283
        Me.ComnetSocket2.Visible = False
        '
        'timAlive2
        '
        '
        'timTcpConnect2
        '
        '
        'optScreenCapture
        '
        Me.optScreenCapture.AutoSize = True
        Me.optScreenCapture.Location = New System.Drawing.Point(284, 432)
        Me.optScreenCapture.Name = "optScreenCapture"
        Me.optScreenCapture.Size = New System.Drawing.Size(98, 16)
        Me.optScreenCapture.TabIndex = 284
        Me.optScreenCapture.TabStop = True
        Me.optScreenCapture.Text = "ScreenCapture"
        Me.optScreenCapture.UseVisualStyleBackColor = True
        Me.optScreenCapture.Visible = False
        '
        'frmScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(639, 472)
        Me.Controls.Add(Me.optScreenCapture)
        Me.Controls.Add(Me.ComnetSocket2)
        Me.Controls.Add(Me.optDispBlack)
        Me.Controls.Add(Me.optDispClear)
        Me.Controls.Add(Me.optDispWttTeamRanking)
        Me.Controls.Add(Me.ComnetSocket)
        Me.Controls.Add(Me.btnQuit)
        Me.Controls.Add(Me.PicTimer)
        Me.Controls.Add(Me.PicScreen)
        Me.Controls.Add(Me.picDummy)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmScreen"
        Me.Text = "frmScreen"
        CType(Me.PicTimer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicScreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDummy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnQuit As System.Windows.Forms.Button
    Friend WithEvents PicTimer As System.Windows.Forms.PictureBox
    Friend WithEvents PicScreen As System.Windows.Forms.PictureBox
    Friend WithEvents picDummy As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The timers are built with Me.components, so the container disposes them in Dispose; only
    ''' timCheckAlive gets an interval here, 1000 ms, so while it is enabled it ticks about once a
    ''' second.
    ''' </summary>
    Friend WithEvents timAlive As System.Windows.Forms.Timer
    Friend WithEvents timUpdate As System.Windows.Forms.Timer
    ''' <summary>
    ''' Both socket controls are set up alike apart from position and tab index: 8192-byte send and
    ''' receive buffers, with RemoteIP, RemotePort, LocalPort and BindIP left at Nothing or 0, so
    ''' the designer fixes no endpoint.
    ''' </summary>
    Friend WithEvents ComnetSocket As ComnetSocket.ComnetSocket
    Friend WithEvents timTcpConnect As System.Windows.Forms.Timer
    ''' <summary>
    ''' The four radio buttons are created hidden, so a user cannot click them; their checked state
    ''' can change only through code.
    ''' </summary>
    Friend WithEvents optDispWttTeamRanking As System.Windows.Forms.RadioButton
    Friend WithEvents optDispClear As System.Windows.Forms.RadioButton
    Friend WithEvents optDispBlack As System.Windows.Forms.RadioButton
    Friend WithEvents timCheckAlive As System.Windows.Forms.Timer
    Friend WithEvents ComnetSocket2 As ComnetSocket.ComnetSocket
    Friend WithEvents timAlive2 As System.Windows.Forms.Timer
    Friend WithEvents timTcpConnect2 As System.Windows.Forms.Timer
    Friend WithEvents optScreenCapture As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Each field ending in 2 has a counterpart without the suffix, matching the two socket
    ''' controls ComnetSocket and ComnetSocket2 and the timers timAlive2 and timTcpConnect2.
    ''' </summary>
    Dim pbolConnect, pbolConnect2 As Boolean
    Dim pbolChangeSubToMain As Boolean = False

    ''' <summary>
    ''' An upper bound of 0 makes a one-element array, not an empty one.
    ''' </summary>
    Dim bytesMain(0) As Byte

    ''' <summary>
    ''' These start as Nothing; VB string concatenation and comparison with "" treat Nothing as an
    ''' empty string.
    ''' </summary>
    Dim pstrRecvRemain, pstrRecvRemain2 As String

    Dim pstrHabita As String
    Dim pintAliveCount As Integer = 0
    Dim pintAliveCount2 As Integer = 0

    Dim pstrSystem As String       '試合区分（1:競泳、2:競技）
    Dim pstrVenue As String       '会場名
    Dim pstrDate As String       '日付
    Dim pstrVersion As String       'データバージョン
    Dim pstrLayoutFile As String       'レイアウト定義ファイル
    Dim pstrNote As String = ""       'データ備考
    ''' <summary>
    ''' The extension is stored without a leading dot.
    ''' </summary>
    Dim pstrFlagsExtension As String = "png"       '国旗画像の拡張子
    Dim pstrWttTeamData As String = ""
    Dim pstrOfficialBackImageGraphicPath As String       'オフィシャル用バックグラウンドグラフィック
    Dim pstrOfficialGreenImageGraphicPath As String       'オフィシャル用スタートリスト
    Dim pstrPrevDisplay As String = ""
    Dim pstrCommand As String = ""

    '描画用変数
    Dim Buffer() As Byte
    Dim bitmap As Image
    ''' <summary>
    ''' It is disposed in frmScreen_FormClosed after both sockets are closed.
    ''' </summary>
    Dim g As Graphics

    ''' <summary>
    ''' This flag relies on the Boolean default of False, while pbolConnected below is set to False
    ''' explicitly; it, pbolConnected and pbolConnect are three separate flags.
    ''' </summary>
    Dim bolSocketConnected As Boolean

    ''' <summary>
    ''' Only InitializeComponent runs here, so every control and timer exists once the form is
    ''' built, and the timers stay disabled by default.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The timers are switched off before the sockets are closed, so no later timer tick can act on
    ''' a link that is already closed. Both links are closed here on every exit.
    ''' </summary>
    Private Sub frmScreen_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        timUpdate.Enabled = False
        timAlive.Enabled = False
        timAlive2.Enabled = False
        ComnetSocket.Close()
        ComnetSocket2.Close()
        g.Dispose()
    End Sub


    Private Sub frmScreen_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        'F1キーでのヘルプ呼び出しを抑止する
    End Sub

    ''' <summary>
    ''' It starts at 0, one above intAliveCountOld, so the two counts differ until one is assigned
    ''' to the other.
    ''' </summary>
    Private intAliveCount As Integer = 0
    ''' <summary>
    ''' It starts at -1 so that it differs from the starting count of 0.
    ''' </summary>
    Private intAliveCountOld As Integer = -1

    Dim strRead As String
    Dim pbolConnected As Boolean = False

End Class
