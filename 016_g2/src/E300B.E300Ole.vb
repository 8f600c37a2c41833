' Moves attached Excel content between a tool's rows and the form's OLE display, using ADODB
' recordsets on a table whose name is derived from a table number. E300PstOle duplicates a
' matching row into the same table under the form's own tool and UID. E300Ole writes the ima010
' binary of a matching row to a temp .xls file, measures its drawing shapes through Excel
' automation and opens it in the form's OLE control. E300Mei saves and reloads the t_0040 grid
' data. The first two act only when OLE_Set accepts the form and index, and temp files sit under
' the temp folder's Manufacturer\ProductName subfolder, named tin001-int001-int002.xls.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module E300B
    ''' <summary>
    ''' Returns False when a recordset cannot be opened, the insert fails or an exception is caught,
    ''' and True otherwise, including when no source row matches or OLE_Set declines.
    ''' </summary>
    Public Function E300PstOle(ByRef frm As Object, ByRef intInd As Short, ByRef lng000 As Integer, ByRef lng002 As Integer) As Boolean
        Dim rs As New ADODB_Processing.Recordset
        Dim str As String

        Dim GridColumn_Parameter As GridColumn_Parameter
        ' Only slots 4 and 5 are used: 4 is the writable target, 5 the filtered source.
        Dim objRs(5) As ADODB.Recordset
        GridColumn_Parameter = New GridColumn_Parameter

        If OLE_Set(frm.frm, intInd, frm) Then
            frm.Frm.GridArray_Get(intInd, 0, GridColumn_Parameter)

            ' The table number rounds lngTbl down to a multiple of ten and adds 5, so lngTbl 42 or
            ' 40 both give t_0045. AddNew and Update act on this unfiltered open with a dynamic,
            ' optimistic cursor.
            str = SQL_SELECT_FROM("t_" & VB6.Format((GridColumn_Parameter.lngTbl \ 10) * 10 + 5, "0000"))
            If Not rs.Open(My.Settings.ADODB_ConnectionClass, objRs(4), str, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) Then
                Log(6, rs.Exception, EventLogEntryType.Warning)
                GoTo Err_
            End If
            Try
                ' The source filter uses the form's tool plus Work_ID, the caller's lng000 and
                ' lng002, and the grid column's bytKub and lngRec.
                str = SQL_SELECT_FROM("t_" & VB6.Format((GridColumn_Parameter.lngTbl \ 10) * 10 + 5, "0000")) & " WHERE " & _
                     "tin000 = " & frm.intTool + My.Settings.Work_ID & " AND int000 = " & lng000 & " AND " & _
                     "tin001 = " & GridColumn_Parameter.bytKub & " AND int001 = " & GridColumn_Parameter.lngRec & " AND " & _
                     "int002 = " & lng002.ToString
                If Not rs.Open(My.Settings.ADODB_ConnectionClass, objRs(5), str, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) Then
                    Log(4, rs.Exception, EventLogEntryType.Warning)
                    GoTo Err_
                End If
                Try
                    ' Only the current, first record of the source is copied; an empty result
                    ' inserts nothing and the function still returns True.
                    If Not objRs(5).BOF And Not objRs(5).EOF Then
                        If rs.AddNew(objRs(4)) Then
                            ' Copying by field name works because source and target are the same
                            ' table; the key fields are overwritten right after.
                            For Each objFieldCopyFrom As ADODB.Field In objRs(5).Fields
                                objRs(4).Fields(objFieldCopyFrom.Name).Value = objRs(5).Fields(objFieldCopyFrom.Name).Value
                            Next
                            objRs(4).Fields("tin000").Value = frm.intTool + 20 ' Tool + Tabelle
                            objRs(4).Fields("int000").Value = frm.lngUID
                            ' For E310F an even intInd takes int002 from t_0040_int002_Count and
                            ' an odd one keeps the copied int002; E410F picks the t_0050 or t_0051
                            ' count by parity, e.g. intInd 3 gives 1 and t_0051. Other forms keep
                            ' the copied value.
                            Select Case frm.Name
                                Case "E310F"
                                    Select Case (intInd Mod 2)
                                        Case 0 ' links : Anlagen 
                                            objRs(4).Fields("int002").Value = frm.t_0040_int002_Count
                                        Case 1 ' rechts : Änderungskoordinaten 
                                    End Select
                                Case "E410F"
                                    Select Case (intInd Mod 2)
                                        Case 0 ' links :  Änderungskommentar
                                            objRs(4).Fields("int002").Value = frm.t_0050_int002_Count
                                        Case 1 ' rechts : Änderungsdarstellung 
                                            objRs(4).Fields("int002").Value = frm.t_0051_int002_Count
                                    End Select
                            End Select

                            If rs.Update(objRs(4)) Then
                                ' OK
                            Else
                                Log(1, rs.Exception, EventLogEntryType.Warning)
                                ' The pending new row is cancelled before leaving through Err_.
                                rs.CancelUpdate(objRs(4))
                                GoTo Err_
                            End If
                        Else
                            Log(2, rs.Exception, EventLogEntryType.Warning)
                            GoTo Err_
                        End If
                    End If
                Catch ex As Exception
                    Log(3, ex.Message, EventLogEntryType.Error)
                    GoTo Err_
                Finally
                    ' The Finally blocks still run on GoTo Err_, closing the source here before
                    ' the enclosing Finally closes the target.
                    rs.Close(objRs(5))
                End Try
            Catch ex As Exception
                Log(5, ex.Message, EventLogEntryType.Error)
                GoTo Err_
            Finally
                rs.Close(objRs(4))
            End Try
        End If
        Return True
Err_:
        Return False
    End Function
    ''' <summary>
    ''' Shows either the OLE view or _Label_5; failures are logged and end with the label visible,
    ''' and every path returns True.
    ''' </summary>
    Public Function E300Ole(ByVal frm As E310F, ByRef intInd As Short, ByRef bytID As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngRowIndex As Integer) As Boolean
        Dim intId As Integer
        Dim intCol As Integer
        Dim str As String
        Dim rs As New ADODB_Processing.Recordset
        Dim objRsCopyInto(0) As ADODB.Recordset
        Dim objStm As ADODB.Stream
        Dim strFilename As String
        Dim _ExcelApplication As Object = Nothing
        Dim _ExcelWorkbook As Object
        Dim _ExcelWorkbooks As Object = Nothing
        _ExcelWorkbook = Nothing
        Dim _ExcelWorksheet As Object = Nothing
        Dim _ExcelSelection As Object = Nothing
        ' 2000 is the fallback size used when the workbook has no worksheet or shapes, or Excel
        ' automation fails.
        Dim lngHeight As Integer = 2000
        Dim lngWidth As Integer = 2000

        If OLE_Set(frm.frm, intInd, frm) Then
            ' Column 4 of the grid's first sheet holds the int002 key of the row to display.
            intCol = 4
            Dim r As Integer
            ' A row index past the last row or an empty key cell sets r to -1, which shows the
            ' label instead.
            If lngRowIndex < frm.FpSpread1.Sheets(0).RowCount Then
                r = lngRowIndex
                If frm.FpSpread1.Sheets(0).Cells(r, intCol).Value = Nothing Then
                    r = -1
                Else
                    intId = frm.FpSpread1.Sheets(0).Cells(r, intCol).Value
                End If
            Else
                r = -1
            End If
            If r = -1 Then
                frm._Label_5.Visible = True
            Else
                str = SQL_SELECT_FROM("t_" & VB6.Format((lngTbl \ 10) * 10 + 5, "0000")) & " WHERE " & _
                      "tin000 = " & frm.intTool + bytID & " AND int000 = " & frm.lngUID & " AND " & _
                      "tin001 = " & bytKub & " AND int001 = " & lngRec & " AND " & _
                      "int002 = " & intId.ToString
                ' On a failed open the temp file for this key, e.g. 3-17-2.xls for bytKub 3,
                ' lngRec 17 and intId 2, is deleted and the label shown.
                If Not rs.Open(My.Settings.ADODB_ConnectionClass, objRsCopyInto(0), str, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) Then
                    Log(6, rs.Exception, EventLogEntryType.Warning)
                    strFilename = bytKub.ToString & "-" & lngRec.ToString & "-" & intId.ToString & ".xls"
                    If FileExist(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFilename) Then
                        IO.File.Delete(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFilename)
                    End If
                    frm._Label_5.Visible = True
                    GoTo Exit_
                End If
                Try
                    If Not objRsCopyInto(0).BOF And Not objRsCopyInto(0).EOF Then
                        ' The name comes from the row's own fields, which equal the query values,
                        ' so it matches the name the not-found branches delete.
                        strFilename = objRsCopyInto(0).Fields("tin001").Value.ToString & "-" & objRsCopyInto(0).Fields("int001").Value.ToString & "-" & objRsCopyInto(0).Fields("int002").Value.ToString & ".xls"
                        objStm = New ADODB.Stream
                        With objStm
                            .Type = ADODB.StreamTypeEnum.adTypeBinary
                            .Open()
                            Try
                                ' The stream is closed in Finally even if writing fails; the
                                ' exception then reaches the outer Catch, which logs it and shows
                                ' the label. adSaveCreateOverWrite replaces an earlier file of the
                                ' same name.
                                .Write(objRsCopyInto(0).Fields("ima010").Value)
                                .SaveToFile(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFilename, ADODB.SaveOptionsEnum.adSaveCreateOverWrite)
                            Finally
                                .Close()
                            End Try
                        End With
                        objStm = Nothing
                        Try
                            _ExcelApplication = CreateObject("Excel.Application")
                            _ExcelWorkbooks = _ExcelApplication.Workbooks
                            _ExcelWorkbook = _ExcelWorkbooks.Open(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFilename)
                            If _ExcelWorkbook.Worksheets.Count > 0 Then
                                _ExcelWorksheet = _ExcelWorkbook.Worksheets(1)
                                ' Selecting all shapes lets one Selection object report their
                                ' combined bounding box.
                                If _ExcelWorksheet.Shapes.Count > 0 Then
                                    _ExcelWorksheet.Shapes.SelectAll()
                                    _ExcelSelection = _ExcelApplication.Selection
                                    ' Excel reports positions in points and the 4/3 factor scales
                                    ' them, so Top 30 and Height 120 give (30 + 120) * 4 / 3 =
                                    ' 200. Using the bottom and right edges makes the size include
                                    ' the offset from the sheet's top-left corner.
                                    lngHeight = _ExcelSelection.Top * (4 / 3) + _ExcelSelection.Height * (4 / 3)
                                    lngWidth = _ExcelSelection.Left * (4 / 3) + _ExcelSelection.Width * (4 / 3)
                                End If
                            End If
                        Catch ex As Exception
                            Log(1, ex.Message, EventLogEntryType.Error)
                        Finally
                            ' COM objects are released innermost first; the workbook is closed
                            ' without saving and Excel is quit, and each object is still passed to
                            ' MRComObject if its Close or Quit throws.
                            If _ExcelSelection IsNot Nothing Then MRComObject(_ExcelSelection)
                            If _ExcelWorksheet IsNot Nothing Then MRComObject(_ExcelWorksheet)
                            If _ExcelWorkbook IsNot Nothing Then
                                Try
                                    _ExcelWorkbook.Close(False)
                                Catch ex As Exception
                                    Log(2, ex.Message, EventLogEntryType.Error)
                                Finally
                                    MRComObject(_ExcelWorkbook)
                                End Try
                            End If
                            If _ExcelWorkbooks IsNot Nothing Then
                                Try
                                    _ExcelWorkbooks.Close()
                                Catch ex As Exception
                                    Log(3, ex.Message, EventLogEntryType.Error)
                                Finally
                                    MRComObject(_ExcelWorkbooks)
                                End Try
                            End If
                            If _ExcelApplication IsNot Nothing Then
                                Try
                                    _ExcelApplication.Quit()
                                Catch ex As Exception
                                    Log(4, ex.Message, EventLogEntryType.Error)
                                Finally
                                    MRComObject(_ExcelApplication)
                                End Try
                            End If
                        End Try
                        ' The OLE control gets 20 more in height than the viewport; the file is
                        ' opened only after Excel has quit and its objects are released.
                        frm._OLE_5.Height = lngHeight + 20
                        frm._OLE_5.Width = lngWidth
                        frm._OLE_5.Open(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFilename, True, "Excel.Sheet", "", "")
                        frm._VSViewPort_5.Height = lngHeight
                        frm._VSViewPort_5.Width = lngWidth
                        frm._Label_5.Visible = False
                    Else
                        ' No matching row: delete any temp file with this key and show the label.
                        strFilename = bytKub.ToString & "-" & lngRec.ToString & "-" & intId.ToString & ".xls"
                        If FileExist(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFilename) Then
                            IO.File.Delete(System.IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFilename)
                        End If
                        frm._Label_5.Visible = True
                    End If
                Catch ex As Exception
                    Log(5, ex.Message, EventLogEntryType.Error)
                    frm._Label_5.Visible = True
                Finally
                    ' Closed here whether the display succeeded or an exception was logged.
                    rs.Close(objRsCopyInto(0))
                End Try
            End If
        End If
Exit_:
        Return True
    End Function
    ''' <summary>
    ''' Saves the t_0040 grid's pending edits, reloads them with the same tool, UID, bytKub and
    ''' lngRec filter, and keeps the user's cell position.
    ''' </summary>
    Public Function E300Mei(ByVal frm As E310F, ByRef intInd As Short, ByRef bytID As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lngRowIndex As Integer) As Boolean
        ' The active cell is captured before the reload so the position can be restored
        ' afterwards.
        Dim intC As Integer = frm.FpSpread1.Sheets(0).ActiveColumnIndex
        Dim intR As Integer = frm.FpSpread1.Sheets(0).ActiveRowIndex


        frm.T_0040_TableAdapter.Update(frm.T_0040_DataSet.t_0040)
        ' AcceptChanges marks all rows unchanged once Update has written them.
        frm.T_0040_DataSet.t_0040.AcceptChanges()
        frm.T_0040_TableAdapter.FillBy(frm.T_0040_DataSet.t_0040, frm.intTool + bytID, frm.lngUID, bytKub, lngRec)
        ' When t_0040_AddUnboundRows is set, one unbound row is appended at the end and labelled
        ' *.
        If frm.t_0040_AddUnboundRows Then
            frm.FpSpread1.Sheets(0).AddUnboundRows(frm.FpSpread1.Sheets(0).RowCount, 1)
            frm.FpSpread1.Sheets(0).SetRowLabel(frm.FpSpread1.Sheets(0).RowCount - 1, 0, "*")
        End If
        ' The old cell is restored only if that row still exists, e.g. intR 5 is skipped when the
        ' reload leaves 4 rows.
        If intR < frm.FpSpread1.Sheets(0).RowCount Then
            frm.FpSpread1.Sheets(0).SetActiveCell(intR, intC)
        End If

    End Function
End Module
