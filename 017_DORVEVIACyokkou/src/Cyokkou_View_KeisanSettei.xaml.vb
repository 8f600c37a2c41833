''' <summary>
''' Code-behind class for a view that declares no members of its own.
''' </summary>
Public Class Cyokkou_View_KeisanSettei

    End Class
