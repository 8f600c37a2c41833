''' <summary>
''' Concrete subclass that relies on the base constructor for shared state; both overrides have
''' empty bodies, so each returns the Boolean default False and leaves dicProperty untouched.
''' </summary>
Public Class ViewModel_PropertyData_表
    Inherits ViewModel_PropertyData_Base

    Public Sub New()
    End Sub

    Public Overrides Function GetPropertyData(dicPrm As Dictionary(Of String, Object), ByRef dicProperty As Dictionary(Of String, Object)) As Boolean

    End Function

    Public Overrides Function UpdatePropertyData(dicPrm As Dictionary(Of String, Object), dicProperty As Dictionary(Of String, Object)) As Boolean

    End Function
End Class
