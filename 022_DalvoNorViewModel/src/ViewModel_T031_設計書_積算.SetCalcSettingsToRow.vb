Imports DalvoNor.Model

Partial Public Class ViewModel_T031_設計書_積算

    ''' <summary>
    ''' Copies the calculation settings of activeRow onto a stored T031/U031 row: every property
    ''' T031_X whose name X is a column of the row. M035_M_予備7 and M900_M_予備8 have their own
    ''' handlers. An absent value becomes "" in a text column and DBNull in any other.
    ''' </summary>
    Protected Shared Sub Set計算設定データToRow(activeRow As Row_T031_設計書_積算, dr As System.Data.DataRow)
        If dr Is Nothing Then Return
        For Each p In GetType(Row_T031_設計書_積算).GetProperties()
            If Not p.Name.StartsWith("T031_") OrElse Not p.CanRead OrElse p.GetIndexParameters().Length > 0 Then Continue For
            Dim col = dr.Table.Columns(p.Name.Substring(5))
            If col Is Nothing OrElse col.ColumnName = "M035_M_予備7" OrElse col.ColumnName = "M900_M_予備8" Then Continue For
            Dim value = p.GetValue(activeRow, Nothing)
            If value IsNot Nothing Then
                dr(col) = value
            ElseIf col.DataType Is GetType(String) Then
                dr(col) = ""
            Else
                dr(col) = DBNull.Value
            End If
        Next
    End Sub

End Class
