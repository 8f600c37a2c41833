' Currency cell type for FarPoint Spread that shows four decimal places and no currency symbol.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Namespace FPSpreadADO

Public Class CustomCurrencyCellType
    Inherits CurrencyCellType
    Public Sub New()
        MyBase.New()
        DecimalPlaces = 4
        ShowCurrencySymbol = False
    End Sub

End Class
End Namespace
