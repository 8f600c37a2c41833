''' <summary>
''' Holds one unit-price type entry as plain auto-properties: its number, name, index, display and
''' condition values, list flag, and file and table kinds. Each column constant holds its property's
''' name as a string, one for every property.
''' </summary>
Public Class Row_TankaSyurui
    Public Const columnTankaSyuruiNo As String = "TankaSyuruiNo"
    Public Const columnTankaSyuruiName As String = "TankaSyuruiName"
    Public Const columnIndex As String = "Index"
    Public Const columnDisplay As String = "Display"
    Public Const columnJyouken As String = "Jyouken"
    Public Const columnListDataFlg As String = "ListDataFlg"
    Public Const columnFileSyurui As String = "FileSyurui"
    Public Const columnTableSyurui As String = "TableSyurui"

    Public Property TankaSyuruiNo As Int32
    Public Property TankaSyuruiName As String
    Public Property Index As Int32
    Public Property Display As Int32
    Public Property Jyouken As Int32
    Public Property ListDataFlg As String
    Public Property FileSyurui As String
    Public Property TableSyurui As String
End Class
