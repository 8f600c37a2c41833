Namespace SkDB
Public Class SkDB
    ''' <summary>
    ''' DBNull は ""、それ以外は文字列にする
    ''' </summary>
    Public Function DBStr(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value)
    End Function

    ''' <summary>
    ''' DBNull を列名の頭文字の型で置き換える：L, I, S は 0、B は False、D は Nothing、その他は ""
    ''' </summary>
    Public Shared Function SNull_Sub(ByVal value As Object, ByVal columnName As String) As Object
        If Not IsDBNull(value) Then Return value
        Select Case Left(columnName, 1).ToUpper
            Case "L", "I", "S"
                Return 0
            Case "B"
                Return False
            Case "D"
                Return Nothing
            Case Else
                Return ""
        End Select
    End Function
End Class
End Namespace
