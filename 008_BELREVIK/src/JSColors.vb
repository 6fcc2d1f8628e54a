''' <summary>
''' Holds colours for forms as per-instance fields with read-only properties: form backgrounds for
''' several modes, and four category colours parsed from hex strings when the instance is created.
''' The authorized and second-half fore/back colours can also be read and written as HTML colour
''' strings. Each getter returns ColorTranslator.ToHtml of the stored colour, and each setter parses
''' the value with ColorTranslator.FromHtml. For example, setting AuthorizedBackColorHtml to
''' "#FF0000" makes AuthorizedBackColor red. If FromHtml throws, the exception is swallowed and the
''' previous colour stays, so a bad string changes nothing and raises no error.
''' </summary>
Public Class JSColors
    Private _PrimaryFormBackColor As Color = Color.MediumBlue

    Public ReadOnly Property PrimaryFormBackColor() As Color
        Get
            Return _PrimaryFormBackColor
        End Get
    End Property

    Private _BackupFormBackColor As Color = Color.DarkBlue

    Public ReadOnly Property BackupFormBackColor() As Color
        Get
            Return _BackupFormBackColor
        End Get
    End Property

    Private _SaverFormBackColor As Color = Color.MediumBlue

    Public ReadOnly Property SaverFormBackColor() As Color
        Get
            Return _SaverFormBackColor
        End Get
    End Property

    Private _AutoTestHighFormBackColor As Color = Color.Red

    Public ReadOnly Property AutoTestHighFormBackColor() As Color
        Get
            Return _AutoTestHighFormBackColor
        End Get
    End Property

    Private _AutoTestLowFormBackColor As Color = Color.DarkRed

    Public ReadOnly Property AutoTestLowFormBackColor() As Color
        Get
            Return _AutoTestLowFormBackColor
        End Get
    End Property

    Private Property _AuthorizedForeColor As Color = Color.Black
    Public ReadOnly Property AuthorizedForeColor() As Color
        Get
            Return _AuthorizedForeColor
        End Get
    End Property
    Public Property AuthorizedForeColorHtml As String
        Get
            Return ColorTranslator.ToHtml(_AuthorizedForeColor)
        End Get
        Set(value As String)
            Try
                _AuthorizedForeColor = ColorTranslator.FromHtml(value)
            Catch ex As Exception

            End Try
        End Set
    End Property

    Private Property _AuthorizedBackColor As Color = Color.SpringGreen
    Public ReadOnly Property AuthorizedBackColor() As Color
        Get
            Return _AuthorizedBackColor
        End Get
    End Property
    Public Property AuthorizedBackColorHtml As String
        Get
            Return ColorTranslator.ToHtml(_AuthorizedBackColor)
        End Get
        Set(value As String)
            Try
                _AuthorizedBackColor = ColorTranslator.FromHtml(value)
            Catch ex As Exception

            End Try
        End Set
    End Property

    Private Property _SecondHalfForeColor As Color = Color.Black
    Public ReadOnly Property SecondHalfForeColor() As Color
        Get
            Return _SecondHalfForeColor
        End Get
    End Property
    Public Property SecondHalfForeColorHtml As String
        Get
            Return ColorTranslator.ToHtml(_SecondHalfForeColor)
        End Get
        Set(value As String)
            Try
                _SecondHalfForeColor = ColorTranslator.FromHtml(value)
            Catch ex As Exception

            End Try
        End Set
    End Property

    Private Property _SecondHalfBackColor As Color = Color.SpringGreen
    Public ReadOnly Property SecondHalfBackColor() As Color
        Get
            Return _SecondHalfBackColor
        End Get
    End Property
    Public Property SecondHalfBackColorHtml As String
        Get
            Return ColorTranslator.ToHtml(_SecondHalfBackColor)
        End Get
        Set(value As String)
            Try
                _SecondHalfBackColor = ColorTranslator.FromHtml(value)
            Catch ex As Exception

            End Try
        End Set
    End Property

    Private _CategoryMenColor As Color = ColorTranslator.FromHtml("#cacfff")
    Public ReadOnly Property CategoryMenColor() As Color
        Get
            Return _CategoryMenColor
        End Get
    End Property

    Private _CategoryLadiesColor As Color = ColorTranslator.FromHtml("#f8c3ed")
    Public ReadOnly Property CategoryLadiesColor() As Color
        Get
            Return _CategoryLadiesColor
        End Get
    End Property

    Private _CategoryPirsColor As Color = ColorTranslator.FromHtml("#cfffc6")
    Public ReadOnly Property CategoryPirsColor() As Color
        Get
            Return _CategoryPirsColor
        End Get
    End Property

    Private _CategoryIceDanceColor As Color = ColorTranslator.FromHtml("#feffc4")
    Public ReadOnly Property CategoryIceDanceColor() As Color
        Get
            Return _CategoryIceDanceColor
        End Get
    End Property

End Class
