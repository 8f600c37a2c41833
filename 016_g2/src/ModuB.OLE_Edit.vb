' Lets the user edit a spreadsheet tied to one indexed control on a form in Excel, then refreshes
' that control's picture. A workbook for the index is made in the temp folder if it is missing. It
' is opened in a visible Excel window while a modal dialog waits. On OK the matching image is
' reloaded or cleared, then Change is called.
Imports ADODB
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel

Partial Module ModuB
    Public Function OLE_Edit(ByRef frm As Object, ByRef intInd As Short) As Boolean
        Dim c As Control_Parameter
        c = New Control_Parameter
        frm.ControlArray_Get(intInd, c)
        ' A slot whose lngUID is zero or negative is skipped, but the function still returns True.
        If c.lngUID > 0 Then
            ' The path is TempPath\Manufacturer\ProductName\temp<intInd>.xls, so index 3 uses
            ' temp3.xls.
            If Not FileExist(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\temp" & intInd & ".xls") Then
                OLE_NewFile(frm, "temp" & intInd & ".xls")
            End If
            Dim xBook As FrmOleExcel
            xBook = New FrmOleExcel
            xBook.intChange = -1
            If xBook.cAppExcel Is Nothing Then
                xBook.cAppExcel = CreateObject("Excel.Application")
                xBook.cAppExcel.Visible = True
            End If
            xBook.cAppExcel.DisplayFormulaBar = True
            xBook.cBooksExcel = xBook.cAppExcel.Workbooks()
            xBook.cBookExcel = xBook.cBooksExcel.Open(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\temp" & intInd & ".xls")
            xBook.cBookExcel.Windows(1).DisplayGridlines = True
            xBook.cBookExcel.Windows(1).DisplayHeadings = True
            ' Brings Excel to the front by its window caption so the user can edit while the
            ' dialog stays open.
            AppActivate(xBook.cAppExcel.Caption)
            ' Only OK alters the picture; any other result leaves it as it was.
            If xBook.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                If ExcelToShape("temp" & intInd) Then
                    With CType(frm.TabControl2.TabPages(c.intTab).Controls("ole_panel" & intInd), System.Windows.Forms.Panel)
                        CType(.Controls(c.strCon & intInd), System.Windows.Forms.PictureBox).Load(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\temp" & intInd & ".jpg")
                    End With
                    Change(frm, intInd)
                Else
                    ' When ExcelToShape returns False, the old image is disposed and removed so no
                    ' stale picture remains.
                    With CType(frm.TabControl2.TabPages(c.intTab).Controls("ole_panel" & intInd), System.Windows.Forms.Panel)
                        With CType(.Controls(c.strCon & intInd), System.Windows.Forms.PictureBox)
                            If Not .Image Is Nothing Then
                                .Image.Dispose()
                                .Image = Nothing
                            End If
                        End With
                    End With
                    Change(frm, intInd)
                End If
            End If
            ' Runs whatever the dialog result was.
            xBook.Dispose()
        End If
        Return True
    End Function

End Module
