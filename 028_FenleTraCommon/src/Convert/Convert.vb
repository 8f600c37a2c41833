Namespace Convert
Public Class Convert
    ''' <summary>
    ''' Nothing 又は DBNull の時は ""、それ以外は値そのもの
    ''' </summary>
    Public Function NullValue(ByVal value As Object) As Object
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return value
    End Function
End Class
End Namespace
