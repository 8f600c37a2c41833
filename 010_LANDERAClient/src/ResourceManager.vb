' Wraps the imported design library's ResourceManager to turn a resource name into an ImageSource,
' and returns Nothing whenever creation throws.
Imports System.Windows.Media
Imports DalvoNor.WPF.Design

Public Class ResourceManager
    Public Function CreateBitmapSource(ByVal strResourceName As String) As ImageSource
        Try

            Dim strName As String = strResourceName.ToLower

            Dim rsm As New DalvoNor.WPF.Design.ResourceManager
            Return rsm.CreateBitmapSource(strResourceName)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

End Class
