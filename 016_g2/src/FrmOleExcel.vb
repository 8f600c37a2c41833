''' <summary>
''' The wait dialog while Excel edits an item's workbook (OLE_Edit): C000F in its edit mode (0),
''' which saves the workbook when Excel closes it and then closes itself.
''' </summary>
Friend Class FrmOleExcel
    Inherits C000F
End Class
