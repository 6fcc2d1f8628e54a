' Parameter enums whose members carry EnumDisplayName and EnumDisplayTitle attribute strings
' beside explicit numeric values.
#Region "パラメータ定義"
Public Enum VideoType
    Recorder
    Player
End Enum

''' <summary>
''' Only 10 and 20 are named, so any other integer cast here has no member.
''' </summary>
Public Enum AdditionalInfoEnum
    <EnumDisplayName("x"), _
       EnumDisplayTitle("x")> SecondHalf = 10
    <EnumDisplayName("F"), _
       EnumDisplayTitle("F")> Fall = 20
End Enum
#End Region

#Region "<<<<<<<<<使用頻度が少ないEnum"
Public Enum VideoCtrlNameEnum
    <EnumDisplayName(""), _
       EnumDisplayTitle("")> Undefinde = 0
    <EnumDisplayName("BELREVIK.ctrlVideoVg"), _
       EnumDisplayTitle("VideoGrabber")> VideoGrabber = 1
    <EnumDisplayName("BELREVIK.ctrlVideoVlc"), _
       EnumDisplayTitle("VLC")> VLC = 2
End Enum
#End Region
