' Turns an enum value into display text: the extension finds the enum's field by its name and
' passes it to the shared helper, which returns the first DescriptionAttribute's text or falls
' back to the member's name.
Imports System.ComponentModel
Imports System.Reflection
Public Module EnumExtensions
    Public Function GetDescription(value As [Enum]) As String
        Dim type As Type = value.[GetType]()
        Dim memInfo = type.GetField(value.ToString())
        Return AttributeHelper.GetDescription(memInfo)
    End Function
End Module
Public Class AttributeHelper
    Public Shared Function GetDescription(member As MemberInfo) As String
        ' Inherited attributes are ignored because of the False argument.
        Dim attributes = CType(member.GetCustomAttributes(GetType(DescriptionAttribute), False), DescriptionAttribute())
        If attributes IsNot Nothing AndAlso attributes.Length > 0 Then
            Return attributes(0).Description
        Else
            Return member.Name
        End If
    End Function

End Class
