' Stand-in for the print module H2.Innsatu (the report printer of the suite), which is not in the
' repository: a renderer that drives the printer. kaishi (start) draws and prints nothing; the print
' settings it would read are prepared by DalvoNor.ViewModel.ViewModel_Innsatu.
Namespace Global.H2.Innsatu
    Public Class H2_Insatu
        ''' <summary>Starts a print run; with no print module here, nothing is printed.</summary>
        Public Sub kaishi()
        End Sub
    End Class
End Namespace
