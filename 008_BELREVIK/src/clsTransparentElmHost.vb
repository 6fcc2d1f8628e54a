' Makes a WinForms ElementHost see-through so that whatever lies beneath it shows around its
' hosted content. The transparent window style and the opaque control style stop the usual
' background fill, and OnPaint can instead lay a BackColor wash at the BackAlpha opacity. Changing
' BackAlpha calls Redraw, which repaints the area under the control so the new transparency shows.
Imports System.Windows
Imports System.Windows.Forms.Integration

Public Class clsTransparentElmHost
    Inherits ElementHost

    Private _BackAlpha As Integer = 0
    <ComponentModel.DefaultValue(GetType(Integer), "0")>
    <ComponentModel.Description("背景のα値を取得または設定します。(0～255)")>
    Public Property BackAlpha As Integer
        Get
            Return _BackAlpha
        End Get
        Set(ByVal value As Integer)
            ' Out-of-range values are clamped, so 300 becomes 255 and -5 becomes 0.
            If (value < 0) Then
                value = 0
            ElseIf (value > 255) Then
                value = 255
            End If
            _BackAlpha = value
            Redraw()
        End Set
    End Property

    Public Sub Redraw()
        If (_BackAlpha = 255) Then
            Me.Invalidate()
        Else
            ' When the control is partly transparent, the parent repaints the rectangle under it,
            ' children included, so the backdrop is current before this control draws.
            If (Not IsNothing(Parent)) Then
                Parent.Invalidate(New Rectangle(Me.Left, Me.Top, Me.Width, Me.Height), True)
            End If
        End If
    End Sub

    Public Sub New()
        SetStyle(Windows.Forms.ControlStyles.UserPaint, True)
        SetStyle(Windows.Forms.ControlStyles.SupportsTransparentBackColor, True)
        SetStyle(Windows.Forms.ControlStyles.Opaque, True)
        SetStyle(Windows.Forms.ControlStyles.OptimizedDoubleBuffer, False)
    End Sub

    Protected Overrides ReadOnly Property CreateParams As System.Windows.Forms.CreateParams
        Get
            ' クライアント領域の透過を行う。(WS_EX_TRANSPARENT)
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ExStyle = cp.ExStyle Or &H20
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' 背景のアルファ値が指定されている場合は、背景の描画を行う。
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        If (0 < _BackAlpha) Then
            ' Keeps BackColor's RGB and puts BackAlpha in the top byte: white with alpha 128 gives
            ' &H80FFFFFF.
            Dim colorBack As Integer = (Me.BackColor.ToArgb() And &HFFFFFF) Or (_BackAlpha << 24)
            Using br As New Drawing.SolidBrush(Drawing.Color.FromArgb(colorBack))
                Dim g As Graphics = e.Graphics
                g.FillRectangle(br, g.VisibleClipBounds)
            End Using
        End If

        MyBase.OnPaint(e)
    End Sub
End Class
