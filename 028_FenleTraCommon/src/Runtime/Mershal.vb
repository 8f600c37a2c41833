Imports System.Runtime.InteropServices

Namespace Runtime
Public Class Mershal
    ''' <summary>
    ''' COM オブジェクトを解放して Nothing にする。COM オブジェクトでない物は参照を外すだけ
    ''' </summary>
    Public Sub ReleaseComObject(ByRef comObject As Object)
        ' FinalReleaseComObject drops every reference count the wrapper holds at once, and the
        ' ByRef parameter clears the caller's own variable.
        If comObject IsNot Nothing AndAlso Marshal.IsComObject(comObject) Then Marshal.FinalReleaseComObject(comObject)
        comObject = Nothing
    End Sub
End Class
End Namespace
