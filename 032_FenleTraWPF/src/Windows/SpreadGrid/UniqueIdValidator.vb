' Rejects an empty cell value, or one already held by another row in the same column, and sets the
' matching error message.
Imports GrapeCity.Windows.SpreadGrid

Namespace Windows.SpreadGrid

Public Class UniqueIdValidator
    Inherits CellValidator

    Private _message As String
    Private _spread As GcSpreadGrid
    Private _columnIndex As Integer

    Public Sub New(ByVal spread As GcSpreadGrid, ByVal message As String)
        _spread = spread
        _message = message
        ' Lets empty cells reach IsValid so they fail as required instead of passing.
        MyBase.IgnoreBlank = False
    End Sub

    Public Overrides Function IsValid(ByVal evaluator As ICalcEvaluator, ByVal rowIndex As Integer, ByVal columnIndex As Integer, ByVal actualValue As IActualValue) As Boolean
        Dim value = actualValue.GetValue()

        If value Is Nothing OrElse "".Equals(value) Then
            MyBase.ErrorMessage = "必須項目です。"
            Return False
        End If

        For i = 0 To _spread.RowCount - 1

            ' Skips the edited row so its value is not matched against itself.
            If i = rowIndex Then
                Continue For
            End If

            ' Object.Equals also compares types, so Integer 5 and String "5" differ.
            If Object.Equals(_spread.GetCellValue(i, columnIndex), value) Then
                MyBase.ErrorMessage = _message
                Return False
            End If

        Next

        Return True
    End Function

End Class
End Namespace
