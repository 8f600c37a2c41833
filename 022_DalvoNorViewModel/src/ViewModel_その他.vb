' Takes the shared DataSet_Sonota from application properties on construction, and getlst単位
' returns each T410 row's A010_単位 value in row order.
Imports DalvoNor.Model

Public Class ViewModel_その他
    Private _dsSonota As DataSet_Sonota
    Public Sub New()
        _dsSonota = TryCast(System.Windows.Application.Current.Properties("dataset_sonota"), DataSet_Sonota)
    End Sub
    Public Function getlst単位() As List(Of String)
        Dim lst単位 As New List(Of String)


        For Each tmpRow As DataSet_Sonota.T410Row In _dsSonota.T410.Rows
            lst単位.Add(tmpRow.A010_単位)
        Next
        Return lst単位
    End Function

End Class
