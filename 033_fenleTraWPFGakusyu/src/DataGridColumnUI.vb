''' <summary>
''' Attached property ColumnName for DataGrid columns: the name under which a column's layout is
''' learned. Columns without it are skipped.
''' </summary>
Public Class DataGridColumnUI
    Public Shared ReadOnly ColumnNameProperty As DependencyProperty =
        DependencyProperty.RegisterAttached("ColumnName", GetType(String), GetType(DataGridColumnUI))

    Public Shared Function GetColumnName(ByVal obj As DependencyObject) As String
        Return CStr(obj.GetValue(ColumnNameProperty))
    End Function
End Class
