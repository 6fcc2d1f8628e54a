''' <summary>
''' 列挙体の値に表示名を関連付けるための属性を表すクラス
''' </summary>
<AttributeUsage(AttributeTargets.Field)>
Public Class EnumDisplayNameAttribute
    Inherits System.Attribute

    Public Property Name As String

    ''' <summary>
    ''' Stores the display name given in the attribute declaration on an enum member.
    ''' </summary>
    Public Sub New(name As String)
        Me.Name = name
    End Sub

    ''' <summary>
    ''' This is an ordinary method, not a constructor; calling it on an existing instance replaces
    ''' Name.
    ''' </summary>
    Public Sub EnumDisplayNameAttribute(name As String)
        Me.Name = name
    End Sub

End Class
