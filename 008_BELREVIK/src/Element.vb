''' <summary>
''' Holds one performed element as a plain record: its number, element text, information marks, GOE,
''' and flags for the '+' on its left and the 'x' on its right. Each property only reads or writes
''' its backing field with no checks, so any value a caller assigns is kept exactly as given.
''' </summary>
Public Class Element
    Private _Number As Integer
    Private _Element As String
    Private _Info As String
    Private _GOE As Integer
    Private _Is2ndHalf As Boolean
    Private _IsBonus As Boolean
    Private _IsConfirmed As Boolean

    Public Sub New()
        ' Sets GOE through the property to -99 instead of the Integer default of 0. A new element
        ' therefore reports -99 until a caller assigns a GOE.
        GOE = -99
    End Sub

    Public Property Number As Integer
        Get
            Return _Number
        End Get
        Set(value As Integer)
            _Number = value
        End Set
    End Property

    Public Property Element As String
        Get
            Return _Element
        End Get
        Set(value As String)
            _Element = value
        End Set
    End Property
    ''' <summary>
    ''' 実行された技に与えられたインフォメーション記号 (例:q, !, !!, &lt;, &lt;&lt;, etc.)
    ''' </summary>
    Public Property Info As String
        Get
            Return _Info
        End Get
        Set(value As String)
            _Info = value
        End Set
    End Property
    Public Property GOE As Integer
        Get
            Return _GOE
        End Get
        Set(value As Integer)
            _GOE = value
        End Set
    End Property
    ''' <summary>
    ''' 技の左についた'+'
    ''' </summary>
    Public Property Is2ndHalf As Boolean
        Get
            Return _Is2ndHalf
        End Get
        Set(value As Boolean)
            _Is2ndHalf = value
        End Set
    End Property
    ''' <summary>
    ''' 技の右についた'x'
    ''' </summary>
    Public Property IsBonus As Boolean
        Get
            Return _IsBonus
        End Get
        Set(value As Boolean)
            _IsBonus = value
        End Set
    End Property

    Public Property IsConfirmed As Boolean
        Get
            Return _IsConfirmed
        End Get
        Set(value As Boolean)
            _IsConfirmed = value
        End Set
    End Property

End Class
