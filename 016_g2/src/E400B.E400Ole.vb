' Loads a stored spreadsheet for the current grid row of an E410F form, sizes it with Excel
' automation, and shows it in the form's embedded OLE control. It also saves and reloads one of
' two grid datasets, and deletes all rows of one record key from three tables. Which grid is used
' depends on the parity of intInd: even uses FpSpread1, odd uses FpSpread2. Column 4 of a grid row
' holds the page number. Every query is keyed on frm.intTool plus an ID byte, frm.lngUID, bytKub
' and lngRec, and E400Ole also adds the page number. Temporary files share one folder built from
' the temp path, Manufacturer and the product name.
Imports g2.ModuE400
Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports g2.ADODB_Processing
Imports ADODB
Imports System.Reflection
Imports Microsoft
Imports Scripting
Imports System.IO
Imports System.Runtime.InteropServices ' für OLE

Partial Module E400B
    ''' <summary>
    ''' Returns True on every path; failures are logged and shown to the user by making _Label_5
    ''' visible instead of displaying a sheet.
    ''' </summary>
    Public Function E400Ole(ByVal frm As E410F, ByRef intInd As Short, ByRef bytID As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngRowIndex As Integer) As Boolean
        Dim strFile As String

        Dim rs As ADODB_Processing.Recordset
        Dim intHeight As Integer
        Dim intWidth As Integer
        Dim stream As ADODB.Stream
        Dim myrs() As ADODB.Recordset
        Dim tempfile As String
        Dim strSQL As String

        Dim lngPageIndex As Integer
        Dim lngPage As Integer
        Dim objDocument As Object = Nothing
        Dim objSelection As Object = Nothing
        Dim xlsbook As Object = Nothing
        Dim xlsobj As Object
        Dim wrk_sheets As Object

        xlsobj = Nothing
        xlsbook = Nothing
        wrk_sheets = Nothing
        rs = New ADODB_Processing.Recordset
        ReDim myrs(0)
        ' Fallback size used when the workbook has no worksheets or no shapes, or when Excel
        ' automation fails before the measurement.
        intHeight = 2000
        intWidth = 2000
        With frm
            ' When OLE_Set returns False nothing else happens, and the function still returns
            ' True.
            If OLE_Set(.frm, intInd, frm) Then
                Dim c As Integer = 4
                ' For example, intInd 3 gives 3 Mod 2 = 1 and selects FpSpread2. A negative intInd
                ' gives a negative remainder and matches neither case, so lngPageIndex and lngPage
                ' stay 0 and the query runs for page 0.
                Select Case intInd Mod 2
                    Case 0
                        If lngRowIndex < .FpSpread1.Sheets(0).RowCount Then
                            lngPageIndex = lngRowIndex
                            ' An empty page cell and a row index at or past RowCount both set the
                            ' sentinel -1, which means there is no page to show.
                            If .FpSpread1.Sheets(0).Cells(lngPageIndex, c).Value = Nothing Then
                                lngPageIndex = -1
                            Else
                                lngPage = .FpSpread1.Sheets(0).Cells(lngPageIndex, c).Value
                            End If
                        Else
                            lngPageIndex = -1
                        End If
                    Case 1
                        If lngRowIndex < .FpSpread2.Sheets(0).RowCount Then
                            lngPageIndex = lngRowIndex
                            If .FpSpread2.Sheets(0).Cells(lngPageIndex, c).Value = Nothing Then
                                lngPageIndex = -1
                            Else
                                lngPage = .FpSpread2.Sheets(0).Cells(lngPageIndex, c).Value
                            End If
                        Else
                            lngPageIndex = -1
                        End If
                End Select
                If lngPageIndex = -1 Then
                    ._Label_5.Visible = True
                Else
                    ' The table number is rounded down to its tens and 5 is added. For example,
                    ' lngTbl 50 or 51 gives 5*10+5 = 55 and the table "t_0055". Because + binds
                    ' tighter than &, intTool + bytID is summed before being appended to the SQL
                    ' text.
                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format((lngTbl \ 10) * 10 + 5, "0000")) _
                        & " WHERE tin000 = " & frm.intTool + bytID _
                        & " AND int000 = " & frm.lngUID _
                        & " AND tin001 = " & bytKub _
                        & " AND int001 = " & lngRec _
                        & " AND int002 = " & lngPage.ToString
                    ' On success rs.Open fills myrs(0). On failure the Else branch logs
                    ' rs.Exception and removes any temp file for this key.
                    If rs.Open(My.Settings.ADODB_ConnectionClass, myrs(0), strSQL) Then
                        Try
                            With myrs(0)
                                If Not .BOF And Not .EOF Then
                                    ' The file name comes from the record's key fields. For
                                    ' example, tin001 2, int001 17 and int002 3 give "2-17-3.xls".
                                    ' The not-found branches rebuild the same pattern from bytKub,
                                    ' lngRec and lngPage, so they target the same file.
                                    tempfile = .Fields("tin001").Value.ToString + "-" + .Fields("int001").Value.ToString + "-" + .Fields("int002").Value.ToString + ".xls"
                                    ' The blob in field ima010 is written to a binary stream and
                                    ' saved over any existing file. The stream is closed in
                                    ' Finally even when the write or save fails.
                                    stream = New ADODB.Stream
                                    stream.Type = ADODB.StreamTypeEnum.adTypeBinary ' binary
                                    stream.Open()
                                    Try
                                        stream.Write(.Fields("ima010").Value)
                                        stream.SaveToFile(System.IO.Path.GetTempPath() + Manufacturer + "\" + My.Application.Info.ProductName + "\" + tempfile, ADODB.SaveOptionsEnum.adSaveCreateOverWrite)
                                    Finally
                                        stream.Close()
                                        stream = Nothing
                                    End Try
                                    Try
                                        ' Excel is started late-bound only to measure the first
                                        ' sheet's shapes. The file itself is displayed by the OLE
                                        ' control afterwards.
                                        xlsobj = CreateObject("Excel.Application")
                                        wrk_sheets = xlsobj.Workbooks
                                        xlsbook = wrk_sheets.Open(System.IO.Path.GetTempPath() + Manufacturer + "\" + My.Application.Info.ProductName + "\" + tempfile)
                                        If xlsbook.Worksheets.Count > 0 Then
                                            objDocument = xlsbook.Worksheets(1)
                                            If objDocument.Shapes.Count > 0 Then
                                                ' Selecting all shapes lets the size be read from
                                                ' the selection's bounding box rather than from each
                                                ' shape.
                                                objDocument.Shapes.SelectAll()
                                                objSelection = xlsobj.Selection
                                                ' The extent is the bottom and right edges scaled by
                                                ' 4/3. For example, Top 30 and Height 150 give 40 +
                                                ' 200 = 240. Assigning to Integer rounds the result.
                                                intHeight = (objSelection.Top * (4 / 3) +
                                                    objSelection.Height * (4 / 3))
                                                intWidth = (objSelection.Left * (4 / 3) +
                                                    objSelection.Width * (4 / 3))
                                            End If
                                        End If
                                    Catch ex As Exception
                                        ' After a failure the 2000 defaults or any already
                                        ' computed sizes remain, and the sheet is still displayed.
                                        Log(1, ex.Message, EventLogEntryType.Error)
                                    Finally
                                        ' Objects are released from innermost to outermost:
                                        ' selection, sheet, workbook closed without saving,
                                        ' Workbooks collection, then the application after Quit.
                                        ' Each Close and Quit has its own Try, so one failure does
                                        ' not skip the later releases.
                                        If Not objSelection Is Nothing Then MRComObject(objSelection)
                                        If Not objDocument Is Nothing Then MRComObject(objDocument)
                                        If Not xlsbook Is Nothing Then
                                            Try
                                                xlsbook.Close(False)
                                            Catch ex As Exception
                                                Log(2, ex.Message, EventLogEntryType.Error)
                                            Finally
                                                MRComObject(xlsbook)
                                            End Try
                                        End If
                                        If Not wrk_sheets Is Nothing Then
                                            Try
                                                wrk_sheets.Close()
                                            Catch ex As Exception
                                                Log(3, ex.Message, EventLogEntryType.Error)
                                            Finally
                                                MRComObject(wrk_sheets)
                                            End Try
                                        End If
                                        If Not xlsobj Is Nothing Then
                                            Try
                                                xlsobj.Quit()
                                            Catch ex As Exception
                                                Log(4, ex.Message, EventLogEntryType.Error)
                                            Finally
                                                MRComObject(xlsobj)
                                            End Try
                                        End If
                                    End Try

                                    ' The OLE control is made 20 taller than the viewport, while
                                    ' both get the same width.
                                    frm._OLE_5.Height = intHeight + 20
                                    frm._OLE_5.Width = intWidth
                                    frm._OLE_5.Open(System.IO.Path.GetTempPath() + Manufacturer + "\" + My.Application.Info.ProductName + "\" + tempfile, True, "Excel.Sheet")
                                    frm._VSViewPort_5.Height = intHeight
                                    frm._VSViewPort_5.Width = intWidth
                                    frm._Label_5.Visible = False
                                Else
                                    ' No record exists for this key, so any file left from an
                                    ' earlier display of the same key is deleted before the label
                                    ' is shown.
                                    tempfile = bytKub.ToString & "-" & lngRec.ToString & "-" + lngPage.ToString & ".xls"
                                    strFile = System.IO.Path.GetTempPath() + Manufacturer + "\" + My.Application.Info.ProductName + "\" + tempfile
                                    If FileExist(strFile) Then
                                        System.IO.File.Delete(System.IO.Path.GetTempPath() + Manufacturer + "\" + My.Application.Info.ProductName + "\" + tempfile)
                                    End If
                                    frm._Label_5.Visible = True
                                End If
                            End With
                        Catch ex As Exception
                            ' Any exception while reading the record or writing the file is logged
                            ' with code 5. The recordset is closed in Finally on every path.
                            Log(5, ex.Message, EventLogEntryType.Error)
                            ._Label_5.Visible = True
                        Finally
                            rs.Close(myrs(0))
                        End Try
                    Else
                        Log(6, rs.Exception, EventLogEntryType.Warning)
                        tempfile = bytKub.ToString & "-" & lngRec.ToString & "-" + lngPage.ToString & ".xls"
                        strFile = System.IO.Path.GetTempPath() + Manufacturer + "\" + My.Application.Info.ProductName + "\" + tempfile
                        If FileExist(strFile) Then
                            System.IO.File.Delete(System.IO.Path.GetTempPath() + Manufacturer + "\" + My.Application.Info.ProductName + "\" + tempfile)
                        End If
                        ._Label_5.Visible = True
                    End If
                End If
            End If
        End With
        Return True
    End Function

    ''' <summary>
    ''' Commits pending edits of the chosen grid's dataset, reloads it for the same key, re-adds a
    ''' "*"-labelled unbound row when the form's flag asks for one, and restores the active cell.
    ''' There is no Return statement, so the function yields False, the default for Boolean.
    ''' </summary>
    Public Function E400Mei(ByVal frm As E410F, ByRef intInd As Short, ByRef bytID As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngRowIndex As Integer) As Boolean
        Dim intColumnIndex As Integer
        Dim intRowIndex As Integer

        With frm
            Select Case intInd Mod 2
                Case 0
                    ' The active cell is captured before the save and reload so the cursor can be
                    ' put back afterwards.
                    intColumnIndex = .FpSpread1.Sheets(0).ActiveColumnIndex
                    intRowIndex = .FpSpread1.Sheets(0).ActiveRowIndex
                    .T_0050_TableAdapter.Update(.T_0050_DataSet.t_0050)
                    .T_0050_DataSet.t_0050.AcceptChanges()
                    ' The reload uses the same key as E400Ole, without a page number, for the even
                    ' grid.
                    .T_0050_TableAdapter.FillBy(.T_0050_DataSet.t_0050, .intTool + bytID, .lngUID, bytKub, lngRec)
                    If .t_0050_AddUnboundRows Then
                        .FpSpread1.Sheets(0).AddUnboundRows(.FpSpread1.Sheets(0).RowCount, 1)
                        .FpSpread1.Sheets(0).SetRowLabel(.FpSpread1.Sheets(0).RowCount - 1, 0, "*")
                    End If
                    ' The old row is restored only if it still exists, because the reload may
                    ' return fewer rows.
                    If intRowIndex < .FpSpread1.Sheets(0).RowCount Then
                        .FpSpread1.Sheets(0).SetActiveCell(intRowIndex, intColumnIndex)
                    End If
                Case 1
                    intColumnIndex = .FpSpread2.Sheets(0).ActiveColumnIndex
                    intRowIndex = .FpSpread2.Sheets(0).ActiveRowIndex
                    .T_0051_TableAdapter.Update(.T_0051_DataSet.t_0051)
                    .T_0051_DataSet.t_0051.AcceptChanges()
                    Dim c As Integer = 4
                    Dim lngPageIndex As Integer
                    ' In the odd case the page number is read from FpSpread1, at row lngRowIndex
                    ' and column 4, not from FpSpread2.
                    If lngRowIndex < .FpSpread1.Sheets(0).RowCount Then
                        lngPageIndex = lngRowIndex
                    Else
                        lngPageIndex = -1
                    End If
                    If lngPageIndex = -1 Then
                        ' -1 is passed as the page both when the row is out of range and when its
                        ' page cell is empty. The unbound row is added only when a real page was
                        ' found.
                        .T_0051_TableAdapter.FillBy(.T_0051_DataSet.t_0051, .intTool + bytID, .lngUID, bytKub, lngRec, -1)
                    ElseIf .FpSpread1.Sheets(0).Cells(lngPageIndex, c).Value = Nothing Then
                        .T_0051_TableAdapter.FillBy(.T_0051_DataSet.t_0051, .intTool + bytID, .lngUID, bytKub, lngRec, -1)
                    Else
                        .T_0051_TableAdapter.FillBy(.T_0051_DataSet.t_0051, .intTool + bytID, .lngUID, bytKub, lngRec, .FpSpread1.Sheets(0).Cells(lngPageIndex, c).Value)
                        If .t_0051_AddUnboundRows Then
                            .FpSpread2.Sheets(0).AddUnboundRows(.FpSpread2.Sheets(0).RowCount, 1)
                            .FpSpread2.Sheets(0).SetRowLabel(.FpSpread2.Sheets(0).RowCount - 1, 0, "*")
                        End If
                    End If
                    If intRowIndex < .FpSpread2.Sheets(0).RowCount Then
                        .FpSpread2.Sheets(0).SetActiveCell(intRowIndex, intColumnIndex)
                    End If
            End Select
        End With
    End Function
    ''' <summary>
    ''' Deletes one record key's rows from three tables in a fixed order. It stops at the first
    ''' failing table and returns False, leaving the remaining tables untouched.
    ''' </summary>
    Public Function E400DelDat(ByVal frm As Object, ByRef bytToID As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer) As Boolean
        Dim rs As New ADODB_Processing.Command
        Dim i As Integer
        Dim bytTbl As Integer
        For i = 1 To 3
            ' Choose maps 1, 2 and 3 to 50, 51 and 55. Formatting with "0000" then gives the table
            ' names t_0050, t_0051 and t_0055.
            bytTbl = Choose(i, 50, 51, 55)
            rs.CommandType = ADODB.CommandTypeEnum.adCmdText
            ' frm is typed Object, so intTool and lngUID are resolved late-bound at run time. The
            ' same Command object is reused for all three statements.
            rs.CommandText = "DELETE FROM t_" & VB6.Format(bytTbl, "0000") & " WHERE tin000 = " & frm.intTool + bytToID & " AND int000 = " & frm.lngUID & " AND tin001 = " & bytKub & " AND int001 = " & lngRec
            If Not rs.Execute(My.Settings.ADODB_ConnectionClass) Then
                Log(1, rs.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next
        Return True
    End Function

End Module
