''' <summary>
''' Holds one serializable record: a title, two integers and two strings for the integer and decimal
''' digits of a value. The class does not derive IntegerPart or DecimalPart from Value; each
''' property only stores and returns its own private field. Whoever sets Value must set both string
''' parts too, or the three will disagree.
''' </summary>
<System.Serializable()> _
Public Class ProgramComponent

    Private _Title As String

    Private _Number As Integer  '10用数値

    Private _Value As Integer  '内容実数値

    Private _IntegerPart As String  'Value->Double->Stringに変換後の整数部

    Private _DecimalPart As String  'DO- 同上小・・


#Region "Property"
    Public Property Title() As String
        Get
            Return Me._Title
        End Get
        Set(ByVal Value As String)
            Me._Title = Value
        End Set
    End Property

    Public Property Number() As Integer
        Get
            Return Me._Number
        End Get
        Set(ByVal Value As Integer)
            Me._Number = Value
        End Set
    End Property

    ''' <summary>
    ''' Inside this setter, Value means the parameter, not the property, so the assignment below
    ''' stores the incoming number.
    ''' </summary>
    Public Property Value() As Integer
        Get
            Return Me._Value
        End Get
        Set(ByVal Value As Integer)
            Me._Value = Value
        End Set
    End Property

    Public Property IntegerPart() As String
        Get
            Return Me._IntegerPart
        End Get
        Set(ByVal Value As String)
            Me._IntegerPart = Value
        End Set
    End Property

    Public Property DecimalPart() As String
        Get
            Return Me._DecimalPart
        End Get
        Set(ByVal Value As String)
            Me._DecimalPart = Value
        End Set
    End Property
#End Region

End Class
