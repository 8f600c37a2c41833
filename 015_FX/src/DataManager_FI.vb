''' <summary>
''' The FI program's counterpart of DataManager_FJ: DataSet_FI's Table_Photo and Table_Drawing are
''' filled by frmTreeviewCals from the picked photos and drawings.
''' </summary>
Public Class DataManager_FI
    Inherits DataManager_FJ

    Public Sub New()
        str_SystemID = "FI"
    End Sub

    Public Overrides Function DataRead(ByRef ds As DataSet, ByRef dic As Dictionary(Of String, Object)) As Boolean
        ds = New DataSet_FI
        Return True
    End Function
End Class
