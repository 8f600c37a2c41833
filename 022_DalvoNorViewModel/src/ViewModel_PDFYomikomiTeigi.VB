Public Class ViewModel_PDFYomikomiTeigi
    Public Sub New()
        MyBase.New()
    End Sub
End Class
