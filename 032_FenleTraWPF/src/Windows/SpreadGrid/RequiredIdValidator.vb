' A spread cell validator that rejects a cell whose value is Nothing or an empty string, accepts
' any other value and reports the message passed to the constructor.
Imports GrapeCity.Windows.SpreadGrid

Namespace Windows.SpreadGrid
Public Class RequiredIdValidator
    Inherits CellValidator

    Private _columnIndex As Integer
    Private _spread As GcSpreadGrid

    Public Sub New(ByVal spread As GcSpreadGrid, ByVal message As String)
        _spread = spread
        Me.ErrorMessage = message

        ' Turning IgnoreBlank off keeps blank cells from being skipped, so they reach IsValid and
        ' fail.
        Me.IgnoreBlank = False
    End Sub

    Public Overrides Function IsValid(ByVal evaluator As ICalcEvaluator, ByVal rowIndex As Integer, ByVal columnIndex As Integer, ByVal actualValue As IActualValue) As Boolean
        Dim val = actualValue.GetValue()
        ' Only Nothing and an exactly empty string fail; a string of spaces or a numeric zero
        ' passes.
        If val Is Nothing OrElse (TypeOf val Is String AndAlso DirectCast(val, String) = "") Then
            Return False
        End If
        Return True

    End Function

End Class
End Namespace
