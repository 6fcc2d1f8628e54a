''' <summary>
''' 列挙体の値に表示名を関連付けるための属性を表すクラス
''' </summary>
<AttributeUsage(AttributeTargets.Field)>
Public Class EnumDisplayTitleAttribute
    Inherits System.Attribute

    Public Property Title As String

    ''' <summary>
    ''' Stores the title given in the attribute declaration on an enum member.
    ''' </summary>
    Public Sub New(title As String)
        Me.Title = title
    End Sub

    ''' <summary>
    ''' This is an ordinary method despite its name, not a constructor; calling it on an existing
    ''' instance replaces Title.
    ''' </summary>
    Public Sub EnumDisplayNameAttribute(title As String)
        Me.Title = title
    End Sub

End Class
