' Defines a combo-box row pairing an application date's display text with its integer form, equal
' when both match.
Namespace Kihon_Model
    Public Class row_単価適用日_ComboBox
        Implements IEquatable(Of row_単価適用日_ComboBox)

        Sub New(ByVal str単価適用日 As String, ByVal int単価適用日 As Integer)
            Me.str単価適用日 = str単価適用日
            Me.int単価適用日 = int単価適用日
        End Sub

        Public Property str単価適用日() As String
        Public Property int単価適用日() As Integer

        ''' <summary>
        ''' Both fields are compared, and And evaluates both sides; VB string equality treats
        ''' Nothing and "" as equal. A non-null argument is required, because its fields are read
        ''' directly.
        ''' </summary>
        Public Overloads Function Equals(other As row_単価適用日_ComboBox) As Boolean Implements IEquatable(Of row_単価適用日_ComboBox).Equals
            If Me.str単価適用日 = other.str単価適用日 And Me.int単価適用日 = other.int単価適用日 Then
                Return True
            Else
                Return False
            End If
        End Function
    End Class
End Namespace
