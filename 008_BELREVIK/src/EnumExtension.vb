' Reads text attached to enum members through reflection: each extension finds the field named by
' the value's ToString and returns the Name or Title from that member's display attribute, or an
' empty string when the member carries none.
Imports System.Reflection
Imports System.Runtime.CompilerServices

Module EnumExtension
    <Extension()> Public Function GetDispalyName(Of T)(ByVal enumValue As T) As String
        ' The value must print as one declared member name for this lookup to find its field.
        Dim f As FieldInfo = GetType(T).GetField(enumValue.ToString())
        Dim attr As EnumDisplayNameAttribute = CType(Attribute.GetCustomAttribute(f, GetType(EnumDisplayNameAttribute)), EnumDisplayNameAttribute)
        If attr Is Nothing Then
            Return ""
        Else
            Return attr.Name
        End If
    End Function
    <Extension()> Public Function GetDispalyTitle(Of T)(ByVal enumValue As T) As String
        Dim f As FieldInfo = GetType(T).GetField(enumValue.ToString())
        Dim attr As EnumDisplayTitleAttribute = CType(Attribute.GetCustomAttribute(f, GetType(EnumDisplayTitleAttribute)), EnumDisplayTitleAttribute)
        If attr Is Nothing Then
            Return ""
        Else
            Return attr.Title
        End If
    End Function
End Module
