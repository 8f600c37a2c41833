' Lets the user edit an Excel workbook kept as a file in a per-product temp folder, then shows it
' in the form's OLE control and stores its bytes in the database. The file is opened in a visible
' Excel instance while the C000F dialog runs modally. Only on OK does a second Excel instance
' reopen it, switch off gridlines and headings, save it and measure its shapes to size the OLE
' control and viewport. The saved file is then read as binary into field ima010 of the matching
' row, updating that row or adding one, and frm.intChange is set after a successful write.
Imports Microsoft.VisualBasic.Compatibility

Partial Module ModuB
    ''' <summary>
    ''' Does nothing unless the option value is 1 and OLE_Set succeeds; every file step uses the
    ''' path temp folder\Manufacturer\ProductName\strFile.
    ''' </summary>
    Public Function OLE_Edit_Mas(ByRef frm As Object, ByRef intInd As Short, ByRef strFile As String, ByRef lng001 As Integer) As Boolean
        Dim objOle_Excel As Object = Nothing
        Dim objOle_Books As Object = Nothing
        Dim objOle_Book As Object = Nothing
        Dim objOle_Sheet As Object = Nothing
        Dim rcdList As New ADODB_Processing.Recordset
        Dim rcdMas(0) As ADODB.Recordset
        Dim strSql As String
        ' Fallback sizes, kept when no worksheet has shapes or the measuring step throws.
        Dim lngHigh As Integer = 1000
        Dim lngWidth As Integer = 1000
        Dim obj_Form4 As C000F
        If Option_Value_Get(frm.Option_Renamed) = 1 Then
            If OLE_Set(frm, intInd, Nothing) Then
                ' The control is closed before Excel edits the file and is reopened on the saved
                ' file only after the OK path.
                frm._OLE_5.Close()
                ' A missing file is created first so that Workbooks.Open below has something to
                ' open.
                If Not FileExist((IO.Path.GetTempPath() & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile)) Then
                    OLE_NewFile(frm, strFile)
                End If
                obj_Form4 = New C000F
                obj_Form4.intChange = -1
                If obj_Form4.cAppExcel Is Nothing Then
                    obj_Form4.cAppExcel = CreateObject("Excel.Application")
                    obj_Form4.cAppExcel.Visible = True
                End If
                obj_Form4.cAppExcel.DisplayFormulaBar = True
                obj_Form4.cBooksExcel = obj_Form4.cAppExcel.Workbooks
                obj_Form4.cBookExcel = obj_Form4.cBooksExcel.Open((IO.Path.GetTempPath() & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile))
                obj_Form4.cBookExcel.Windows(1).DisplayGridlines = True
                obj_Form4.cBookExcel.Windows(1).DisplayHeadings = True
                ' Brings the Excel window to the front by its caption before the modal dialog
                ' blocks this thread.
                AppActivate(obj_Form4.cAppExcel.Caption)
                ' Any result other than OK skips the reload, resize and database write; only the
                ' dialog is disposed.
                If obj_Form4.ShowDialog() = DialogResult.OK Then
                    Try
                        objOle_Excel = CreateObject("Excel.Application")
                        objOle_Books = objOle_Excel.Workbooks
                        objOle_Book = objOle_Books.Open((IO.Path.GetTempPath() & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile))
                        ' Alerts are off so Save and the later Close(False) raise no prompts.
                        objOle_Book.Application.DisplayAlerts = False
                        ' Gridlines and headings were on for editing; turning them off and saving
                        ' stores that look in the file, so the embedded view shows the sheet
                        ' without them.
                        objOle_Book.Windows(1).DisplayGridlines = False
                        objOle_Book.Windows(1).DisplayHeadings = False
                        objOle_Book.Save()
                        For Each objOle_Sheet In objOle_Book.Worksheets
                            If objOle_Sheet.Shapes.Count > 0 Then
                                ' Selecting all shapes gives one bounding box; only the first
                                ' sheet that has shapes is measured. Example: Top 30 and Height
                                ' 150 points give 40 + 200 = 240 for lngHigh.
                                objOle_Sheet.Shapes.SelectAll()
                                lngHigh = objOle_Excel.Selection.Top * 1.3333333333333333 + objOle_Excel.Selection.Height * 1.3333333333333333
                                lngWidth = objOle_Excel.Selection.Left * 1.3333333333333333 + objOle_Excel.Selection.Width * 1.3333333333333333
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                        GlobB.Log(1, ex.Message, EventLogEntryType.Error)
                    Finally
                        ' COM objects are released workbook first, then the Workbooks collection,
                        ' then the application; each close has its own try, so a failure is logged
                        ' with its own code and MRComObject still runs.
                        If Not objOle_Book Is Nothing Then
                            Try
                                objOle_Book.Close(False)
                            Catch ex As Exception
                                GlobB.Log(2, ex.Message, EventLogEntryType.Error)
                            Finally
                                MRComObject(objOle_Book)
                            End Try
                        End If
                        If Not objOle_Books Is Nothing Then
                            Try
                                objOle_Books.Close()
                            Catch ex As Exception
                                GlobB.Log(3, ex.Message, EventLogEntryType.Error)
                            Finally
                                MRComObject(objOle_Books)
                            End Try
                        End If
                        If Not objOle_Excel Is Nothing Then
                            Try
                                objOle_Excel.Quit()
                            Catch ex As Exception
                                GlobB.Log(4, ex.Message, EventLogEntryType.Error)
                            Finally
                                MRComObject(objOle_Excel)
                            End Try
                        End If
                    End Try
                    ' Runs whether or not measuring succeeded; the OLE control gets 20 more height
                    ' than the viewport.
                    frm._OLE_5.Height = lngHigh + 20
                    frm._OLE_5.Width = lngWidth
                    frm._OLE_5.Open((IO.Path.GetTempPath() & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile), True, "Excel.Sheet", "", "")
                    frm._VSViewPort_5.Height = lngHigh
                    frm._VSViewPort_5.Width = lngWidth
                    frm._Label_5.Visible = False
                    ' Table name keeps the tens of lngTbl and sets the last digit to 5: lngTbl 123
                    ' gives 125, formatted "t_0125". tin000 is bytKub + 20, so bytKub 3 matches
                    ' 23.
                    strSql = SQL_SELECT_FROM("t_" & VB6.Format((frm.lngTbl \ 10) * 10 + 5, "0000")) & " WHERE tin000 = " & CStr(frm.bytKub + 20) & " AND int000 = " & CStr(frm.lngRec) & " AND int001 = " & lng001.ToString()
                    If rcdList.Open(My.Settings.ADODB_ConnectionClass, rcdMas(0), strSql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                        Try
                            ' A non-empty result means the row exists and is updated in place; an
                            ' empty one leads to AddNew with the three key fields set.
                            If Not rcdMas(0).BOF And Not rcdMas(0).EOF Then
                                ' tin001 is set only on this update path and only when lng001 is
                                ' below frm.lngUser.
                                If lng001 < frm.lngUser Then
                                    rcdMas(0).Fields("tin001").Value = 1
                                End If
                                rcdMas(0).Fields("dat010").Value = Now()
                                Dim BinStream As New ADODB.Stream
                                BinStream.Type = ADODB.StreamTypeEnum.adTypeBinary
                                BinStream.Open()
                                BinStream.LoadFromFile(IO.Path.GetTempPath() & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile)
                                ' Read with no count returns the whole stream, so the entire saved
                                ' workbook goes into ima010.
                                rcdMas(0).Fields("ima010").Value = BinStream.Read
                                BinStream.Close()
                                BinStream = Nothing
                                ' A failed update is logged and cancelled so the pending field
                                ' edits are discarded before the recordset is closed.
                                If rcdList.Update(rcdMas(0)) Then
                                    frm.intChange = True
                                Else
                                    GlobB.Log(5, rcdList.Exception(), EventLogEntryType.Warning)
                                    rcdList.CancelUpdate(rcdMas(0))
                                End If
                            ElseIf rcdList.AddNew(rcdMas(0)) Then
                                rcdMas(0).Fields("tin000").Value = frm.bytKub + 20
                                rcdMas(0).Fields("int000").Value = frm.lngRec
                                rcdMas(0).Fields("int001").Value = lng001
                                rcdMas(0).Fields("dat010").Value = Now()
                                Dim BinStream As New ADODB.Stream
                                BinStream.Type = ADODB.StreamTypeEnum.adTypeBinary
                                BinStream.Open()
                                BinStream.LoadFromFile(IO.Path.GetTempPath() & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile)
                                rcdMas(0).Fields("ima010").Value = BinStream.Read
                                BinStream.Close()
                                BinStream = Nothing
                                If rcdList.Update(rcdMas(0)) Then
                                    frm.intChange = True
                                Else
                                    GlobB.Log(6, rcdList.Exception(), EventLogEntryType.Warning)
                                    rcdList.CancelUpdate(rcdMas(0))
                                End If
                            Else
                                ' Reached when AddNew itself fails; nothing is written.
                                GlobB.Log(7, rcdList.Exception(), EventLogEntryType.Warning)
                            End If
                        Catch ex As Exception
                            GlobB.Log(8, ex.Message, EventLogEntryType.Error)
                        Finally
                            ' Closes the recordset on every path, including after an exception.
                            rcdList.Close(rcdMas(0))
                        End Try
                    Else
                        GlobB.Log(9, rcdList.Exception(), EventLogEntryType.Warning)
                    End If
                End If
                ' Disposed on both the OK and the non-OK path once OLE_Set has succeeded.
                obj_Form4.Dispose()
            End If
        End If
    End Function

End Module
