''' <summary>
''' A record written as one CSV line. Each derived class writes its own line.
''' </summary>
Public MustInherit Class SkCsvData
    Public MustOverride Function GenerateRecord() As String

    ''' <summary>
    ''' カンマ、ダブルクォート、改行を含む値をダブルクォートで囲む
    ''' </summary>
    Protected Function EscapeValue(ByVal value As String) As String
        Return New SkFile.SkFile().EncloseDoubleQuotesIfNeed(value, ",")
    End Function
End Class

''' <summary>
''' The column position of a CSV property.
''' </summary>
<AttributeUsage(AttributeTargets.Property)>
Public Class OrderAttribute
    Inherits Attribute
    Public ReadOnly Property Order As Integer

    Public Sub New(ByVal order As Integer)
        Me.Order = order
    End Sub
End Class
