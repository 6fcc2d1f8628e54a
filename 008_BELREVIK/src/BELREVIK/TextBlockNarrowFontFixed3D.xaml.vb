' Backs a XAML text block with a view model that the constructor builds and sets as its
' DataContext, starting with a transparent background and white text. The view model keeps its
' state as strings: colors as HTML color codes and padding as a comma-separated margin string. The
' Color and Padding properties are rebuilt from those strings on every read. Their setters write
' the string, which raises its own notification, and then raise their own.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.ColorTranslator
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms

Namespace BELREVIK
    Public Class TextBlockNarrowFontFixed3D
        Sub New()

            ' デザイナーで必要です。
            InitializeComponent()

            ' InitializeComponent() 呼び出しの後で初期化を追加します。
            CustomProperty = New TextBlockNarrowFontFixed3DViewModel With {.BackColor = Drawing.Color.Transparent, .FontColor = Drawing.Color.White}
            ' Binding happens only once the view model exists, and its initializer has already run
            ' both color setters, so BackColorCode starts as "Transparent" and FontColorCode as
            ' "White".
            Me.DataContext = CustomProperty
        End Sub

        Public Property CustomProperty As TextBlockNarrowFontFixed3DViewModel
    End Class

    Public Class TextBlockNarrowFontFixed3DViewModel
        Implements INotifyPropertyChanged


        Dim _Text As String
        Property Text As String
            Set(value As String)
                _Text = value
                NotifyPropertyChanged("Text")
            End Set
            Get
                Return _Text
            End Get
        End Property


        Dim _Fontcolorcode As String
        Public Property FontColorCode As String
            Set(value As String)
                _Fontcolorcode = value
                NotifyPropertyChanged("FontColorCode")
            End Set
            Get
                Return _Fontcolorcode
            End Get
        End Property


        ''' <summary>
        ''' DBには_FontColorCodeをSaveしてください。
        ''' </summary>
        ''' <remarks></remarks>
        Dim _Fontcolor As Color
        Public Property FontColor As Color
            Get
                ' The color is parsed from FontColorCode on each read, so _Fontcolor never affects
                ' the result, and assigning FontColorCode directly raises only the FontColorCode
                ' notification.
                Return Drawing.ColorTranslator.FromHtml(FontColorCode)
            End Get
            Set(ByVal Value As Color)
                _Fontcolor = Value
                ' ToHtml gives the name for named colors and "#RRGGBB" for others without alpha,
                ' so FromArgb(128, 255, 0, 0) is stored as "#FF0000" and reads back opaque.
                FontColorCode = ToHtml(Value)
                NotifyPropertyChanged("FontColor")
            End Set
        End Property


        Dim _Backcolorcode As String
        Public Property BackColorCode As String
            Set(value As String)
                _Backcolorcode = value
                NotifyPropertyChanged("BackColorCode")
            End Set
            Get
                Return _Backcolorcode
            End Get
        End Property


        Dim _Backcolor As Color
        Public Property BackColor As Color
            Get
                Return Drawing.ColorTranslator.FromHtml(BackColorCode)
            End Get
            Set(ByVal Value As Color)
                _Backcolor = Value
                BackColorCode = ToHtml(Value)
                NotifyPropertyChanged("BackColor")
            End Set
        End Property


        Dim _MarginString As String
        Property MarginString As String
            Set(value As String)
                _MarginString = value
                NotifyPropertyChanged("MarginString")
            End Set
            Get
                Return _MarginString
            End Get
        End Property

        Dim _Padding As Padding
        Public Property Padding() As Padding
            Get
                Dim str As String()
                ' A null MarginString is treated as empty before splitting; "1,2,3,4" gives left
                ' 1, top 2, right 3, bottom 4.
                str = If(MarginString, "").Split(","c)
                If str.Length = 4 Then
                    Return New Padding(CInt(str(0)), CInt(str(1)), CInt(str(2)), CInt(str(3)))
                End If
                ' Any other part count is read as one number for all four sides, so "5" gives 5 on
                ' each side.
                Return New Padding(CInt(MarginString))
            End Get
            Set(ByVal Value As Padding)
                _Padding = Value

                MarginString = Value.Left.ToString + "," + Value.Top.ToString + "," + Value.Right.ToString + "," + Value.Bottom.ToString
                NotifyPropertyChanged("Padding")
            End Set
        End Property

#Region "Status"
        Public Event PropertyChanged(sender As Object, e As PropertyChangedEventArgs) Implements INotifyPropertyChanged.PropertyChanged


        ''' <summary>
        ''' The name passed must match the property name exactly for bindings on that property to
        ''' refresh.
        ''' </summary>
        Private Sub NotifyPropertyChanged(ByVal info As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(info))
        End Sub
#End Region
    End Class
End Namespace
