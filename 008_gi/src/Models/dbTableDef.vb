Namespace Models
    ''' <summary>A table, or a field of a recordset, by name, as Database_TableDefs and Recordset_Fields list them.</summary>
    Public Class dbTableDef
        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public Property Name As String

        ''' <summary>The DAO data type of a field.</summary>
        Public Property Type As Short

        Public Property Size As Integer
    End Class
End Namespace
