' Extension methods that turn an enum value into display text by reading an attribute on its enum
' field through reflection: a DescriptionAttribute, an EnumDisplayNameAttribute or an
' EnumDisplayTitleAttribute. All three use the same lookup, and each falls back to the value's own
' ToString text when the field has no such attribute.
Imports System.Reflection
Imports System.ComponentModel
Imports System.Runtime.CompilerServices

Public Module EnumExtensions
    <Extension()> _
    Public Function GetEnumDescription(EnumConstant As [Enum]) As String
        ' GetField finds the declared member by the name that ToString returns, so this works only
        ' when the value matches one named member.
        Dim fi As FieldInfo = EnumConstant.GetType().GetField(EnumConstant.ToString())

        Dim aattr() As DescriptionAttribute = _
          DirectCast(fi.GetCustomAttributes( _
            GetType(DescriptionAttribute), False), DescriptionAttribute())

        ' Only the first matching attribute is used, even if there are several.
        If aattr.Length > 0 Then
            Return aattr(0).Description
        Else
            Return EnumConstant.ToString()
        End If
    End Function
    <Extension()> _
    Public Function GetEnumDisplayName(EnumConstant As [Enum]) As String
        Dim fi As FieldInfo = EnumConstant.GetType().GetField(EnumConstant.ToString())

        Dim aattr() As EnumDisplayNameAttribute = _
          DirectCast(fi.GetCustomAttributes( _
            GetType(EnumDisplayNameAttribute), False), EnumDisplayNameAttribute())

        ' Works the same way as GetEnumDescription, but returns the attribute's Name instead of
        ' its Description.
        If aattr.Length > 0 Then
            Return aattr(0).Name
        Else
            Return EnumConstant.ToString()
        End If
    End Function
    <Extension()> _
    Public Function GetEnumDisplayTitle(EnumConstant As [Enum]) As String
        Dim fi As FieldInfo = EnumConstant.GetType().GetField(EnumConstant.ToString())

        Dim aattr() As EnumDisplayTitleAttribute = _
          DirectCast(fi.GetCustomAttributes( _
            GetType(EnumDisplayTitleAttribute), False), EnumDisplayTitleAttribute())

        If aattr.Length > 0 Then
            Return aattr(0).Title
        Else
            Return EnumConstant.ToString()
        End If
    End Function

End Module
