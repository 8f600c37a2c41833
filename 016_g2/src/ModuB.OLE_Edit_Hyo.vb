' Lets the user edit a spreadsheet in Excel, then shows it in the form's OLE control and stores
' the file as a binary field in the database. OLE_Edit_Hyo works on one file in the temp folder,
' under Manufacturer and product-name subfolders, and creates it with OLE_NewFile if it is
' missing. After the C000F dialog returns OK, a second, hidden Excel instance hides gridlines and
' headings, saves the file and measures its shapes to size the form's controls. The saved file is
' then read through an ADODB stream into a row keyed by tool, UID, column kind, record and lng002.
' That row is updated if it exists and added if not.
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports g2.GlobB

Partial Module ModuB
    ''' <summary>
    ''' frm is late-bound, so it must expose frm.GridArray_Get, intTool, lngUID, _OLE_5,
    ''' _VSViewPort_5 and _Label_5. lng002 becomes the int002 key value of the stored row. The
    ''' function returns False when opening, adding or updating the database row fails.
    ''' </summary>
    Public Function OLE_Edit_Hyo(ByRef frm As Object, ByRef intInd As Short, ByRef strFile As String, ByRef lng002 As Integer) As Boolean
        Dim cls_Rs As New ADODB_Processing.Recordset
        Dim rstxxx(0) As ADODB.Recordset
        Dim strSQL As String
        Dim Ms As ADODB.Stream
        Dim varCol As GridColumn_Parameter
        ' These 2000 defaults size the controls when no worksheet has any shapes or when measuring
        ' throws.
        Dim intHeightL As Integer = 2000
        Dim intWidthl As Integer = 2000

        Dim bwA As Object = Nothing
        Dim bbA As Object = Nothing
        Dim sheet As Object = Nothing
        Dim ShA As Object = Nothing


        Dim f As C000F

        ' varCol comes from column 0 of grid intInd and supplies the table number, bytKub and
        ' lngRec used in the key below.
        frm.frm.GridArray_Get(intInd, 0, varCol)

        ' When OLE_Set returns False, nothing is edited and the function still ends by returning
        ' True.
        If OLE_Set(frm.frm, intInd, frm) Then

            If Not FileExist(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile) Then
                OLE_NewFile(frm, strFile)
            End If

            f = New C000F
            f.intChange = -1
            ' Excel is started visible so that the user can edit the workbook while the C000F
            ' dialog is shown.
            If f.cAppExcel Is Nothing Then
                f.cAppExcel = CreateObject("Excel.Application")
                f.cAppExcel.Visible = True
            End If
            f.cAppExcel.DisplayFormulaBar = True : f.cBooksExcel = f.cAppExcel.Workbooks : f.cBookExcel = f.cBooksExcel.Open(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile)
            f.cBookExcel.Windows(1).DisplayGridlines = True : f.cBookExcel.Windows(1).DisplayHeadings = True

            ' Brings the Excel window to the front before the dialog takes focus.
            AppActivate(f.cAppExcel.Caption)

            If f.ShowDialog() = DialogResult.OK Then

                Try
                    ' A separate Excel instance opens the file the user just saved, so that its
                    ' display settings can be changed without touching the user's session.
                    bwA = CreateObject("Excel.Application")
                    bbA = bwA.Workbooks
                    sheet = bbA.Open(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile)

                    ' Turning off alerts lets Save and Close run without prompts.
                    sheet.Application.DisplayAlerts = False

                    sheet.Windows(1).DisplayGridlines = False : sheet.Windows(1).DisplayHeadings = False

                    ' The file is saved with gridlines and headings hidden, so that the OLE
                    ' control and the database blob both hold that clean view.
                    sheet.Save()
                    For Each ShA In sheet.Worksheets
                        If ShA.Shapes.Count > 0 Then
                            ShA.Shapes.SelectAll()
                            ' Selection positions are in points, and multiplying by 4/3 turns them
                            ' into pixels at 96 DPI. For example, Top 30 and Height 120 give 40 +
                            ' 160 = 200. Only the first sheet that has shapes is measured.
                            intHeightL = (bwA.Selection.Top * 1.3333333333333333) + (bwA.Selection.Height * 1.3333333333333333)
                            intWidthl = (bwA.Selection.Left * 1.3333333333333333) + (bwA.Selection.Width * 1.3333333333333333)
                            Exit For
                        End If
                    Next
                Catch ex As Exception
                    LOG(1, ex.Message, EventLogEntryType.Error)
                Finally
                    ' Cleanup runs from workbook to workbooks to application. Each step logs its
                    ' own failure and releases the COM object, so one failed Close does not leave
                    ' Excel running.
                    If Not sheet Is Nothing Then
                        Try
                            sheet.Close(False)
                        Catch ex As Exception
                            LOG(2, ex.Message, EventLogEntryType.Error)
                        Finally
                            MRComObject(sheet)
                        End Try
                    End If
                    If Not bbA Is Nothing Then
                        Try
                            bbA.Close()
                        Catch ex As Exception
                            LOG(3, ex.Message, EventLogEntryType.Error)
                        Finally
                            MRComObject(bbA)
                        End Try
                    End If
                    If Not bwA Is Nothing Then
                        Try
                            bwA.Quit()
                        Catch ex As Exception
                            LOG(4, ex.Message, EventLogEntryType.Error)
                        Finally
                            MRComObject(bwA)
                        End Try
                    End If
                End Try

                ' The extra 20 gives the OLE control a margin over the viewport, which is set to
                ' the exact measured height.
                frm._OLE_5.Height = intHeightL + 20
                frm._OLE_5.Width = intWidthl

                frm._OLE_5.Open(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile, True, "Excel.Sheet", "", "")

                frm._VSViewPort_5.Height = intHeightL
                frm._VSViewPort_5.Width = intWidthl

                frm._Label_5.Visible = False

                ' The table number is rounded down to a multiple of ten plus 5. For example,
                ' lngTbl 123 gives 120 + 5 = 125 and table t_0125. The tin000 key is intTool
                ' offset by 20.
                strSQL = SQL_SELECT_FROM("t_" & VB6.Format((varCol.lngTbl \ 10) * 10 + 5, "0000")) & " WHERE tin000 = " & frm.intTool + 20 & " AND int000 = " & frm.lngUID & " AND tin001 = " & varCol.bytKub & " AND int001 = " & varCol.lngRec & " AND int002 = " & lng002.ToString

                If cls_Rs.Open(My.Settings.ADODB_ConnectionClass, rstxxx(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                    Try
                        With rstxxx(0)
                            ' If a matching row exists, only its timestamp and blob are replaced.
                            ' Otherwise the branch below adds a new row with all key fields set.
                            If Not .BOF And Not .EOF Then
                                .Fields("dat010").Value = Now
                                Ms = New ADODB.Stream
                                Ms.Type = ADODB.StreamTypeEnum.adTypeBinary
                                Ms.Open()
                                Ms.LoadFromFile(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile)
                                ' Read(-1) reads the whole stream, so the entire file becomes the
                                ' ima010 value.
                                .Fields("ima010").Value = Ms.Read(-1)
                                Ms.Close()
                                Ms = Nothing

                                ' A failed update is cancelled so that the recordset is not left
                                ' in edit mode before it is closed.
                                If Not cls_Rs.Update(rstxxx(0)) Then
                                    LOG(5, cls_Rs.Exception, EventLogEntryType.Warning)
                                    cls_Rs.CancelUpdate(rstxxx(0))
                                    OLE_Edit_Hyo = False
                                    Exit Function
                                End If
                            Else
                                If cls_Rs.AddNew(rstxxx(0)) Then
                                    .Fields("tin000").Value = frm.intTool + 20 : .Fields("int000").Value = frm.lngUID : .Fields("tin001").Value = varCol.bytKub : .Fields("int001").Value = varCol.lngRec : .Fields("int002").Value = lng002 : .Fields("dat010").Value = Now
                                    Ms = New ADODB.Stream
                                    Ms.Type = ADODB.StreamTypeEnum.adTypeBinary
                                    Ms.Open()
                                    Ms.LoadFromFile(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile)
                                    .Fields("ima010").Value = Ms.Read(-1)
                                    Ms.Close()
                                    Ms = Nothing

                                    If Not cls_Rs.Update(rstxxx(0)) Then
                                        LOG(6, cls_Rs.Exception, EventLogEntryType.Warning)
                                        cls_Rs.CancelUpdate(rstxxx(0))
                                        OLE_Edit_Hyo = False
                                        Exit Function
                                    End If
                                Else
                                    LOG(7, cls_Rs.Exception, EventLogEntryType.Warning)
                                    OLE_Edit_Hyo = False
                                    Exit Function
                                End If
                            End If
                        End With
                    Catch ex As Exception
                        ' Any exception while writing ends the function with False. The Finally
                        ' block still closes the recordset.
                        LOG(8, ex.Message, EventLogEntryType.Error)
                        OLE_Edit_Hyo = False
                        Exit Function
                    Finally
                        cls_Rs.Close(rstxxx(0))
                    End Try
                Else
                    LOG(9, cls_Rs.Exception, EventLogEntryType.Warning)
                    OLE_Edit_Hyo = False
                    Exit Function
                End If
            End If
            ' The dialog is disposed only on paths that reach this point.
            f.Dispose()
            f = Nothing
        End If

        OLE_Edit_Hyo = True

    End Function
End Module
