''' <summary>
''' Holds the settings for one video: two lists of cut times kept as strings, the program start and
''' end times as Doubles, the file path and a playing flag. Every property is a plain get/set over
''' its own field, with no validation. The constructor gives both lists an empty starting value, so
''' callers can add to them without first checking for Nothing.
''' </summary>
Public Class VideoLoad
    ' Member Variables
    Private _CutTime As List(Of String)
    Private _CutDefaultTime As List(Of String)
    Private _ProgramStartTime As Double
    Private _ProgramEndTime As Double
    Private _VideoFilePath As String
    Private _IsVideoPlay As Boolean


    Public Sub New()
        ' Both lists are set through their properties, so they start empty and not Nothing.
        CutTime = New List(Of String)
        CutDefaultTime = New List(Of String)
    End Sub

    Public Property CutTime As List(Of String)
        Get
            Return Me._CutTime
        End Get
        Set(value As List(Of String))
            ' The list reference is stored as given, so the caller and this object share one list,
            ' and a change made through either one shows in the other.
            Me._CutTime = value
        End Set
    End Property
    Public Property CutDefaultTime As List(Of String)
        Get
            Return Me._CutDefaultTime
        End Get
        Set(value As List(Of String))
            Me._CutDefaultTime = value
        End Set
    End Property
    Public Property ProgramStartTime As Double
        Get
            Return Me._ProgramStartTime
        End Get
        Set(value As Double)
            ' Nothing here ties the start time to ProgramEndTime, so the end time can be set lower
            ' than the start time.
            Me._ProgramStartTime = value
        End Set
    End Property
    Public Property ProgramEndTime As Double
        Get
            Return Me._ProgramEndTime
        End Get
        Set(value As Double)
            Me._ProgramEndTime = value
        End Set
    End Property
    Public Property VideoFilePath As String
        Get
            Return Me._VideoFilePath
        End Get
        Set(value As String)
            Me._VideoFilePath = value
        End Set
    End Property
    Public Property IsVideoPlay As Boolean
        Get
            Return Me._IsVideoPlay
        End Get
        Set(value As Boolean)
            Me._IsVideoPlay = value
        End Set
    End Property

End Class
