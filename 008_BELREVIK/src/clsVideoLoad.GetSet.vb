' Plain data classes forming the tree that clsVideoConfig builds from the XML: a role holds five
' skating categories, and each category holds eight operation switches.
Imports System.Xml.Serialization

Public Class VideoConfigFunction
    Public Property Referee As VideoConfigCategory
    Public Property Judge As VideoConfigCategory
End Class

Public Class VideoConfigCategory
    Public Property Men As VideoConfigOperation
    Public Property Ladies As VideoConfigOperation
    Public Property Pairs As VideoConfigOperation
    Public Property IceDance As VideoConfigOperation
    Public Property SynchronizedSkating As VideoConfigOperation
End Class

''' <summary>
''' Title holds the Category key as read from the file, such as Pair or Pairs, and saving matches on
''' it. The details are created up front so parsing can set their fields directly.
''' </summary>
Public Class VideoConfigOperation
    Public Property Title As String
    Public Property VideoController As New VideoConfigOperationDetail
    Public Property PlayAndPause As New VideoConfigOperationDetail
    Public Property FastForward As New VideoConfigOperationDetail
    Public Property TimeMeasuring As New VideoConfigOperationDetail
    Public Property TimeShift As New VideoConfigOperationDetail
    Public Property SeekBar As New VideoConfigOperationDetail
    Public Property TouchOperation As New VideoConfigOperationDetail
    Public Property VideoThumbnail As New VideoConfigOperationDetail
End Class

Public Class VideoConfigOperationDetail
    Public Property Title As String
    Public Property IsUsed As Boolean
End Class
