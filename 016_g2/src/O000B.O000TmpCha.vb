' Two functions work on a workbook file kept in a folder under the temp path, built from
' Manufacturer, the product name and frm.strFile. O000TmpCha takes the sheet number and file name
' from the selected tab's parameters and opens the file in a late-bound Excel instance. It sets
' sheet visibility, gridlines, headings and the selection, saves the file, releases Excel and then
' loads the file into that tab's framer control. O000TmpUpd reads the same file as bytes and
' writes them into field ima010 of the matching t_1011 row, so it depends on frm.strFile already
' being set.
Imports System.Data.OleDb
Imports ADODB

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Imports FarPoint.CalcEngine

Partial Module O000B
    ''' <summary>
    ''' Returns True once the file has been reformatted and loaded into the framer. Any exception is
    ''' logged and the function returns False.
    ''' </summary>
    Function O000TmpCha(ByRef frm As O000F, ByRef blnDisplayHeadings As Boolean) As Boolean
        Dim intExcelStatus As Short
        Dim objExcel As Object = Nothing, objWorkBks As Object = Nothing
        Dim objWorkbook As Object = Nothing
        Dim intSheet As Short
        Dim TabPage_Parameter As TabPage_Parameter = Nothing
        Dim intWkrIdx As Integer
        Dim intArrayIdx As Short
        Try
            ' The selected tab index picks both the parameter entry and the control names, so
            ' index 2 looks up "Panel2" and "AxFramer2".
            intArrayIdx = frm.TabControl2.SelectedIndex

            frm.TabPageArray_Get(intArrayIdx, TabPage_Parameter)
            ' intSheet is zero-based while Excel's Sheets collection is one-based, hence the +1
            ' below. For example, intSheet 0 selects Sheets(1).
            intSheet = TabPage_Parameter.intSheet
            frm.strFile = TabPage_Parameter.strFile
            If objExcel Is Nothing Then
                objExcel = CreateObject("Excel.Application")
            End If
            objExcel.DisplayFormulaBar = False
            objWorkBks = objExcel.Workbooks
            objWorkbook = objWorkBks.Open(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)
            ' The current alert setting is stored and alerts are switched off so Save runs without
            ' a prompt. The setting is restored after the save.
            intExcelStatus = objWorkbook.Application.DisplayAlerts
            objWorkbook.Application.DisplayAlerts = False
            If Not objWorkbook Is Nothing Then
                objWorkbook.Windows(1).Visible = True
                If blnDisplayHeadings Then
                    ' Walks the sheets from last to first. With three sheets, intWkrIdx runs 2, 1,
                    ' 0, touching Sheets(3), Sheets(2) and Sheets(1). Each sheet is made visible
                    ' and selected so the window's gridline and heading settings land on it.
                    For intWkrIdx = objWorkbook.WorkSheets.Count - 1 To 0 Step -1
                        objWorkbook.Sheets(intWkrIdx + 1).Visible = True
                        objWorkbook.Sheets(intWkrIdx + 1).Select(True)
                        objWorkbook.Windows(1).DisplayGridlines = True
                        objWorkbook.Windows(1).DisplayHeadings = blnDisplayHeadings
                    Next
                    ' Reselects the target sheet so it is the active one when the file is saved.
                    objWorkbook.Sheets(intSheet + 1).Select(True)
                Else
                    ' Without headings, only the target sheet is made visible and formatted; the
                    ' other sheets keep their current state.
                    objWorkbook.Sheets(intSheet + 1).Visible = True
                    objWorkbook.Sheets(intSheet + 1).Select(True)
                    objWorkbook.Sheets(intSheet + 1).Range("A1").Select()
                    objWorkbook.Windows(1).DisplayGridlines = True
                    objWorkbook.Windows(1).DisplayHeadings = blnDisplayHeadings
                End If
                objWorkbook.Save()
            End If
            objWorkbook.Application.DisplayAlerts = intExcelStatus

            ' Objects are released in the order workbook, workbooks collection, application. Each
            ' has its own Try, so a failed Close or Quit still hands the reference to MRComObject.
            If Not objWorkbook Is Nothing Then
                Try
                    objWorkbook.Close(False)
                Catch exp As Exception
                    Log(1, exp.Message, EventLogEntryType.Error)
                Finally
                    MRComObject(objWorkbook)
                End Try
            End If
            If Not objWorkBks Is Nothing Then
                Try
                    objWorkBks.Close()
                Catch exp As Exception
                    Log(2, exp.Message, EventLogEntryType.Error)
                Finally
                    MRComObject(objWorkBks)
                End Try
            End If
            If Not objExcel Is Nothing Then
                Try
                    objExcel.Quit()
                Catch exp As Exception
                    Log(3, exp.Message, EventLogEntryType.Error)
                Finally
                    MRComObject(objExcel)
                End Try
            End If

            Dim pnlFramer As Panel = CType(frm.TabControl2.TabPages(intArrayIdx).Controls("Panel" & intArrayIdx), Panel)
            Dim axFramer As AxDSOFramer.AxFramerControl = CType(pnlFramer.Controls("AxFramer" & intArrayIdx), AxDSOFramer.AxFramerControl)
            ' Opens the saved file in the framer only after Excel has quit.
            axFramer.Open(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile, True, "Excel.Sheet", "", "")
            axFramer = Nothing
            pnlFramer = Nothing
            O000TmpCha = True
        Catch exp As Exception
            Log(4, exp.Message, EventLogEntryType.Error)
            O000TmpCha = False
        End Try
    End Function

    ''' <summary>
    ''' Also returns True when no row matches, and in that case nothing is written.
    ''' </summary>
    Function O000TmpUpd(ByRef frm As Object) As Boolean
        Dim objStm As Stream = Nothing
        Dim rsT_1011(1) As ADODB.Recordset
        Dim objT_1011 As New g2.ADODB_Processing.Recordset

        Dim strSQL As String
        ' Because + binds tighter than &, intTool 5 and lngUID 100 give WHERE tin000 = 35 AND
        ' int000 = 100.
        strSQL = SQL_SELECT_FROM("t_1011") & _
            " WHERE tin000 = " & frm.intTool + 30 & _
            " AND int000 = " & frm.lngUID

        If objT_1011.Open(My.Settings.ADODB_ConnectionClass, rsT_1011(1), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
            Try
                If Not rsT_1011(1).BOF And Not rsT_1011(1).EOF Then
                    objStm = New Stream
                    objStm.Type = StreamTypeEnum.adTypeBinary
                    objStm.Open()
                    objStm.LoadFromFile(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)
                    ' Read with no count returns the whole stream as a byte array.
                    rsT_1011(1).Fields("ima010").Value = objStm.Read
                    objStm.Close()
                    objStm = Nothing
                    ' A failed update logs the error, cancels the pending edit and returns False.
                    If Not objT_1011.Update(rsT_1011(1)) Then
                        Log(1, objT_1011.Exception, EventLogEntryType.Warning)
                        objT_1011.CancelUpdate(rsT_1011(1))
                        Return (False)
                    End If
                End If

            Catch exp As Exception
                Log(2, exp.Message, EventLogEntryType.Error)
                Return (False)
            Finally
                ' Runs on every return path and closes the recordset. The stream is closed here
                ' only if an exception left it open.
                objT_1011.Close(rsT_1011(1))
                If Not objStm Is Nothing AndAlso objStm.State = ObjectStateEnum.adStateOpen Then
                    objStm.Close()
                End If
            End Try
        Else
            Log(3, objT_1011.Exception, EventLogEntryType.Warning)
            Return (False)
        End If

        Return (True)
    End Function

End Module
