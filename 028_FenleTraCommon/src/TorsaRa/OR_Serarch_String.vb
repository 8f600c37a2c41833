' Builds a LINQ expression predicate that is true when the string property of T named by Letu
' contains at least one of the given keywords, joining one Contains call per keyword with
' short-circuit OR.
Namespace TorsaRa

    Public Class OR_Serarch_String(Of T)
        Private Shared ReadOnly Contains As Reflection.MethodInfo =
            GetType(String).GetMethod("Contains")

        ''' <summary>
        ''' This one shared parameter is used in every Contains call and in the final lambda, so all
        ''' terms test the same input.
        ''' </summary>
        Private Shared ReadOnly parameter As Expressions.ParameterExpression =
            Expressions.Expression.Parameter(GetType(T), "t")

        Public Shared Function GetExp(Letu As String, keywords As String()) _
            As Expressions.Expression(Of Func(Of T, Boolean))
            'multiple keyword
            Dim match_text As Expressions.Expression = Nothing
            For Each keyword In keywords
                Dim where_text = Expressions.Expression.Call(
                                    Expressions.Expression.Property(parameter, Letu), Contains,
                                    Expressions.Expression.Constant(keyword))

                ' For keywords {"a","b"} the body becomes t.Letu.Contains("a") OrElse
                ' t.Letu.Contains("b").
                If match_text Is Nothing Then
                    match_text = where_text
                Else
                    match_text = Expressions.Expression.OrElse(match_text, where_text)
                End If
            Next
            Return _
                Expressions.Expression.Lambda(Of Func(Of T, Boolean))(match_text, New Expressions.ParameterExpression() {parameter})
        End Function

    End Class

End Namespace
