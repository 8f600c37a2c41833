' Builds an Excel workbook for the list items of the current tab through late-bound COM
' automation, in three passes chosen by intMode. A preparation pass looks up each key's t_0010
' row, checks it with ModuB.Check_Temp and calls E000DelDat. A creation pass hands each key to
' E000OutSub, and a closing pass calls E000DelDat again or, for mode 4, rewrites rows through
' E000PutSub. Keys come from the selected ListView entries in modes 0, 1 and 3 and from frm.lngMID
' alone in modes 2 and 4. Unless the Q000F_CyuShi setting is set, the book is saved as temp.xls
' and Q000F's DialogResult becomes OK, and the outer Finally block closes and releases the Excel
' objects, including on each early Return False.
Imports Microsoft.VisualBasic.Compatibility

Partial Module E000B

    ''' <summary>
    ''' Returns True on completion and False on any failure, with strException set to the reason.
    ''' frm is an Object whose members are reached late-bound, so it must expose VSIT, TabControl1,
    ''' lngUID, lngMID, intTool, PrintOut, PrintMode and GridArray_Dim. Mode 0 prepares, creates and
    ''' finishes per item; 1 only creates; 2 and 4 work once on frm.lngMID; 3 checks template
    ''' permission and then creates.
    ''' </summary>
    Public Function E000Out(ByRef Q000F As Q000F, ByRef frm As Object,
                                             ByRef intMode As Short,
                                             ByRef strException As String) As Boolean

        ' rs wraps the query: rs.Open fills cn(0) and returns False with rs.Exception set on
        ' failure, and each successful Open is paired with rs.Close(cn(0)) in a Finally. cmd runs
        ' the mode 4 DELETE statements.
        Dim rs As New ADODB_Processing.Recordset
        Dim cmd As New ADODB_Processing.Command
        Dim cn() As ADODB.Recordset = New ADODB.Recordset(1) {}
        ' xlBOOK1 holds the Excel Application, xlBOOKS its Workbooks collection and xlOUTBOOK the
        ' new output workbook; they start as Nothing so the Finally block can tell which ones were
        ' created.
        Dim xlBOOK1 As Object = Nothing
        Dim xlOUTBOOK As Object
        Dim xlBOOKS As Object = Nothing
        xlOUTBOOK = Nothing
        Dim xlOUTSHEET As Object = Nothing

        Dim BookN As Short
        Dim intCount As Short
        Dim intDisplayAlerts As Short
        Dim bytTIN10 As Byte

        Dim lngUID As Integer
        Dim lngMID As Integer

        Dim sinL001 As Short

        Dim intT010 As Integer
        Dim intT011 As Integer

        Dim SplitContainer1FromObject As Windows.Forms.SplitContainer
        Dim ListView1 As Windows.Forms.ListView
        Dim Item As Object, strSQL As String
        Dim intDelR As Integer

        ' The selected index of frm.VSIT(0) picks the tab page and also serves as the suffix of
        ' the control names below, e.g. index 2 looks up SplitContainer2 on TabPages(2) and
        ' ListView2 in its Panel2.
        BookN = frm.VSIT(0).SelectedIndex

        SplitContainer1FromObject = frm.TabControl1.TabPages(BookN).Controls("SplitContainer" & BookN.ToString)
        ListView1 = CType(SplitContainer1FromObject.Panel2.Controls("ListView" & BookN.ToString), Windows.Forms.ListView)

        ' lngUID is read once and used as int000 in every t_0010 lookup, while the item key lngMID
        ' changes per item.
        lngUID = frm.lngUID

        ' Starts a new Excel instance and adds a fresh workbook for the output; this runs before
        ' the Try, so an exception from CreateObject or Workbooks.Add reaches the caller directly.
        xlBOOK1 = CreateObject("Excel.Application")
        xlBOOKS = xlBOOK1.Workbooks
        xlOUTBOOK = xlBOOKS.Add

        ' Alerts are turned off so the sheet deletions and the SaveAs below do not stop on Excel
        ' confirmation prompts; the previous value is kept in intDisplayAlerts.
        intDisplayAlerts = xlOUTBOOK.Application.DisplayAlerts
        xlOUTBOOK.Application.DisplayAlerts = False

        If xlOUTBOOK IsNot Nothing Then
            ' Deletes the first sheet repeatedly until one remains, so the new book starts with
            ' exactly one worksheet whatever number of default sheets Excel adds; each deleted
            ' sheet's COM reference is released right away.
            While xlOUTBOOK.Worksheets.Count > 1
                xlOUTSHEET = xlOUTBOOK.Worksheets(1)
                xlOUTSHEET.Delete()
                ModuB.MRComObject(xlOUTSHEET)
            End While
        End If

        ' Print options are copied from the form into application settings, and PrintPage and
        ' PrintTitle are reset to 0 at the start of every call, before any mode-specific work.
        My.Settings.PrintOut = frm.PrintOut
        My.Settings.PrintMode = frm.PrintMode
        My.Settings.PrintPage = 0
        My.Settings.PrintTitle = 0

        '----
        Try
            ' First pass, preparation. Each key runs the same t_0010 query: tin000 is frm.intTool
            ' plus 10, int000 the user id and int001 the item key, e.g. intTool 2, lngUID 5 and
            ' lngMID 42 select tin000 = 12 AND int000 = 5 AND int001 = 42. Mode 1 has no
            ' preparation.
            Select Case intMode
                Case 0
                    ReDim LoadArray(0)
                    ' Walks every list item but works only on selected ones; the Q000F_CyuShi
                    ' check after each item, selected or not, ends the walk early.
                    For Each Item In ListView1.Items
                        If Item.Selected = True Then
                            ' Tag holds the status text and Text is set from it, so both show the
                            ' item name followed by the stage word.
                            Q000F.VSE(0).Tag = Item.Text & " 準備中"
                            Q000F.VSE(0).Text = Q000F.VSE(0).Tag
                            ' The item key is the item's Name from its second character on,
                            ' converted implicitly to Integer, e.g. a Name of "M42" gives 42; a
                            ' non-numeric remainder throws and is caught by the outer handler. The
                            ' key is also stored on frm.lngMID for the code called later.
                            lngMID = Mid(Item.Name, 2)
                            frm.lngMID = lngMID
                            '----------------------------------------
                            '-------------------ADODB.Recordset Parameter-----------
                            strSQL = SQL_SELECT_FROM("t_0010") &
                                " WHERE tin000 = " & CStr(frm.intTool + 10) &
                                " AND int000 = " & lngUID.ToString &
                                " AND int001 = " & lngMID.ToString
                            '-----SQL 抽出-----
                            If rs.Open(My.Settings.ADODB_ConnectionClass, cn(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                ' The inner Try makes its Finally close cn(0) on every path,
                                ' including the Return False exits inside it.
                                Try
                                    ' When no row matches, the permission check and E000DelDat are
                                    ' both skipped and the item goes on as if accepted; only an
                                    ' existing row can reject an item.
                                    If Not cn(0).BOF And Not cn(0).EOF Then
                                        sinL001 = cn(0).Fields("sin001").Value
                                        bytTIN10 = cn(0).Fields("tin010").Value
                                        intT010 = cn(0).Fields("int010").Value
                                        intT011 = cn(0).Fields("int011").Value

                                        ' The row's tin010, int010 and int011 values decide the
                                        ' check; a False result aborts the whole call with a fixed
                                        ' message, even if earlier items passed.
                                        If ModuB.Check_Temp(bytTIN10, intT010, intT011) Then
                                        Else
                                            strException = "このテンプレートの使用権限がありません。"
                                            Return False
                                        End If

                                        ' E000DelDat(frm, 10, 20) runs once for each accepted item
                                        ' before creation; a False result aborts the call with a
                                        ' fixed message.
                                        If E000DelDat(frm, 10, 20) Then
                                        Else
                                            strException = "作業領域を確保できませんでした。"
                                            Return False
                                        End If
                                    End If

                                Catch ex As Exception
                                    ' Any exception while reading the row, e.g. a Null field that
                                    ' cannot convert to the numeric variables, is logged and
                                    ' returned through strException.
                                    Log(1, ex.Message, EventLogEntryType.Error)
                                    strException = ex.Message
                                    Return False
                                Finally
                                    rs.Close(cn(0))
                                End Try
                            Else
                                ' A False from rs.Open means the query could not run; the
                                ' wrapper's own message is logged as a warning and returned.
                                Log(2, rs.Exception, EventLogEntryType.Warning)
                                strException = rs.Exception
                                Return False
                            End If '-----SQL 抽出-----
                            '---------------------------------------------------
                        End If
                        If My.Settings.Q000F_CyuShi Then
                            Exit For
                        End If
                    Next

                    '真の計算式が始まるところ
                    ReDim LoadArray(0)
                    ' After preparation the module arrays LoadArray and ItemArray are cut back to
                    ' one element and the form's grid array is reset with GridArray_Dim(0, 0), so
                    ' creation starts from the same state regardless of earlier calls.
                    ReDim ItemArray(0)
                    frm.GridArray_Dim(0, 0)
                    '--------
                Case 1
                    '---------------------------------------------------
                Case 2, 4
                    ReDim LoadArray(0)
                    Q000F.VSE(0).Tag = " 準備中"
                    Q000F.VSE(0).Text = Q000F.VSE(0).Tag
                    ' Modes 2 and 4 do not read the list; they use the key already on frm.lngMID,
                    ' so the caller must set it beforehand.
                    lngMID = frm.lngMID

                    '----------------------------------------
                    '-------------------ADODB.Recordset Parameter-----------
                    strSQL = SQL_SELECT_FROM("t_0010") &
                        " WHERE tin000 = " & CStr(frm.intTool + 10) &
                        " AND int000 = " & lngUID.ToString &
                        " AND int001 = " & lngMID.ToString
                    '-----SQL 抽出-----
                    If rs.Open(My.Settings.ADODB_ConnectionClass, cn(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            If Not cn(0).BOF And Not cn(0).EOF Then
                                sinL001 = cn(0).Fields("sin001").Value
                                bytTIN10 = cn(0).Fields("tin010").Value
                                intT010 = cn(0).Fields("int010").Value
                                intT011 = cn(0).Fields("int011").Value

                                ' Same permission and E000DelDat steps as mode 0, done once for
                                ' the single key.
                                If ModuB.Check_Temp(bytTIN10, intT010, intT011) Then
                                Else
                                    strException = "このテンプレートの使用権限がありません。"
                                    Return False
                                End If

                                If E000DelDat(frm, 10, 20) Then
                                Else
                                    strException = "作業領域を確保できませんでした。"
                                    Return False
                                End If
                            End If

                        Catch ex As Exception
                            Log(3, ex.Message, EventLogEntryType.Error)
                            strException = ex.Message
                            Return False
                        Finally
                            rs.Close(cn(0))
                        End Try
                    Else
                        Log(4, rs.Exception, EventLogEntryType.Warning)
                        strException = rs.Exception
                        Return False
                    End If '-----SQL 抽出-----
                    '---------------------------------------------------
                    '真の計算式が始まるところ
                    ReDim LoadArray(0)
                    ReDim ItemArray(0)
                    frm.GridArray_Dim(0, 0)
                    '--------
                Case 3
                    ' Mode 3 only checks template permission; it calls no E000DelDat here or in
                    ' the closing pass.
                    For Each Item In ListView1.Items
                        If Item.Selected = True Then
                            Q000F.VSE(0).Tag = Item.Text & " 準備中"
                            Q000F.VSE(0).Text = Q000F.VSE(0).Tag
                            lngMID = Mid(Item.Name, 2)
                            frm.lngMID = lngMID
                            '----------------------------------------
                            '-------------------ADODB.Recordset Parameter-----------
                            strSQL = SQL_SELECT_FROM("t_0010") &
                                " WHERE tin000 = " & CStr(frm.intTool + 10) &
                                " AND int000 = " & lngUID.ToString &
                                " AND int001 = " & lngMID.ToString
                            '-----SQL 抽出-----
                            If rs.Open(My.Settings.ADODB_ConnectionClass, cn(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                Try
                                    If Not cn(0).BOF And Not cn(0).EOF Then

                                        sinL001 = cn(0).Fields("sin001").Value
                                        bytTIN10 = cn(0).Fields("tin010").Value
                                        intT010 = cn(0).Fields("int010").Value
                                        intT011 = cn(0).Fields("int011").Value

                                        If ModuB.Check_Temp(bytTIN10, intT010, intT011) Then
                                        Else
                                            strException = "このテンプレートの使用権限がありません。"
                                            Return False
                                        End If

                                    End If
                                Catch ex As Exception
                                    Log(13, ex.Message, EventLogEntryType.Error)
                                    strException = ex.Message
                                    Return False
                                Finally
                                    rs.Close(cn(0))
                                End Try
                            Else
                                Log(14, rs.Exception, EventLogEntryType.Warning)
                                strException = rs.Exception
                                Return False
                            End If '-----SQL 抽出-----
                            '---------------------------------------------------
                        End If
                        If My.Settings.Q000F_CyuShi Then
                            Exit For
                        End If
                    Next
            End Select
            '-------------------------------------------------------------------------------------------------------------
            Select Case intMode
                ' Second pass, creation. Modes 0, 1 and 3 call E000OutSub once per selected item
                ' with its text, passing the same xlBOOKS, xlOUTBOOK and intCount variables each
                ' time, so every item writes into the one output workbook.
                Case 0, 1, 3
                    '真の計算式が始まるところ
                    For Each Item In ListView1.Items
                        If Item.Selected = True Then
                            ' Status moves to the creation stage, and frm.lngMID is set again
                            ' because the preparation pass left it at the last selected item.
                            Q000F.VSE(0).Tag = Item.Text & " 作成中"
                            Q000F.VSE(0).Text = Q000F.VSE(0).Tag
                            lngMID = Mid(Item.Name, 2)

                            frm.lngMID = lngMID

                            If E000OutSub(Q000F, frm,
                                                          xlBOOKS, xlOUTBOOK,
                                                          intMode, BookN, intCount,
                                                          Item.Text, strException) Then
                            Else
                                ' strException is handed to E000OutSub and not overwritten here,
                                ' so whatever it holds is returned as is.
                                Return False
                            End If
                        End If
                        If My.Settings.Q000F_CyuShi Then
                            Exit For
                        End If
                    Next

                Case 2, 4
                    ' Modes 2 and 4 make a single call with empty item text, keyed by frm.lngMID.
                    If E000OutSub(Q000F, frm,
                                                          xlBOOKS, xlOUTBOOK,
                                                          intMode, BookN, intCount,
                                                          "", strException) Then
                    Else
                        Return False
                    End If

            End Select
            '-------------------------------------------------------------------------------------------------------------
            Select Case intMode
                ' Third pass, closing. Mode 0 repeats the t_0010 lookup per selected item and
                ' calls E000DelDat(frm, 20, 20); unlike the other item loops, it walks all items
                ' regardless of Q000F_CyuShi.
                Case 0
                    ReDim LoadArray(0)
                    For Each Item In ListView1.Items
                        If Item.Selected = True Then
                            Q000F.VSE(0).Tag = Item.Text & " 終了中"
                            Q000F.VSE(0).Text = Q000F.VSE(0).Tag
                            lngMID = Mid(Item.Name, 2)
                            frm.lngMID = lngMID
                            '----------------------------------------
                            '-------------------ADODB.Recordset Parameter-----------
                            strSQL = SQL_SELECT_FROM("t_0010") &
                                " WHERE tin000 = " & CStr(frm.intTool + 10) &
                                " AND int000 = " & lngUID.ToString &
                                " AND int001 = " & lngMID.ToString
                            '-----SQL 抽出-----
                            If rs.Open(My.Settings.ADODB_ConnectionClass, cn(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                Try
                                    If Not cn(0).BOF And Not cn(0).EOF Then

                                        sinL001 = cn(0).Fields("sin001").Value
                                        bytTIN10 = cn(0).Fields("tin010").Value
                                        intT010 = cn(0).Fields("int010").Value
                                        intT011 = cn(0).Fields("int011").Value

                                        If E000DelDat(frm, 20, 20) Then
                                        Else
                                            strException = "作業領域を削除できませんでした。"
                                            Return False
                                        End If
                                    End If
                                Catch ex As Exception
                                    Log(5, ex.Message, EventLogEntryType.Error)
                                    strException = ex.Message
                                    Return False
                                Finally
                                    rs.Close(cn(0))
                                End Try
                            Else
                                Log(6, rs.Exception, EventLogEntryType.Warning)
                                strException = rs.Exception
                                Return False
                            End If '-----SQL 抽出-----
                            '---------------------------------------------------
                        End If
                    Next
                ' Modes 1 and 3 have no closing work.
                Case 1
                    '---------------------------------------------------
                Case 2
                    ' Mode 2 closes its single key with E000DelDat(frm, 20, 20), the same call
                    ' mode 0 makes per item.
                    Q000F.VSE(0).Tag = " 終了中"
                    Q000F.VSE(0).Text = Q000F.VSE(0).Tag
                    lngMID = frm.lngMID
                    '真の計算式が始まるところ
                    '----------------------------------------
                    '-------------------ADODB.Recordset Parameter-----------
                    strSQL = SQL_SELECT_FROM("t_0010") &
                        " WHERE tin000 = " & CStr(frm.intTool + 10) &
                        " AND int000 = " & lngUID.ToString &
                        " AND int001 = " & lngMID.ToString
                    '-----SQL 抽出-----
                    If rs.Open(My.Settings.ADODB_ConnectionClass, cn(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            If Not cn(0).BOF And Not cn(0).EOF Then

                                sinL001 = cn(0).Fields("sin001").Value
                                bytTIN10 = cn(0).Fields("tin010").Value
                                intT010 = cn(0).Fields("int010").Value
                                intT011 = cn(0).Fields("int011").Value

                                If E000DelDat(frm, 20, 20) Then
                                Else
                                    strException = "作業領域を削除できませんでした。"
                                    Return False
                                End If
                            End If

                        Catch ex As Exception
                            Log(7, ex.Message, EventLogEntryType.Error)
                            strException = ex.Message
                            Return False
                        Finally
                            rs.Close(cn(0))
                        End Try
                    Else
                        Log(8, rs.Exception, EventLogEntryType.Warning)
                        strException = rs.Exception
                        Return False
                    End If '-----SQL 抽出-----
                    '---------------------------------------------------
                Case 3
                ' Mode 4 clears the key's rows in t_0010 through t_0013, then calls
                ' E000PutSub(frm, 20, 10), and only after that E000DelDat(frm, 20, 20).
                Case 4

                    Q000F.VSE(0).Tag = " 終了中"
                    Q000F.VSE(0).Text = Q000F.VSE(0).Tag
                    lngMID = frm.lngMID
                    '真の計算式が始まるところ
                    '----------------------------------------
                    '-------------------ADODB.Recordset Parameter-----------
                    strSQL = SQL_SELECT_FROM("t_0010") &
                        " WHERE tin000 = " & CStr(frm.intTool + 10) &
                        " AND int000 = " & lngUID.ToString &
                        " AND int001 = " & lngMID.ToString
                    '-----SQL 抽出-----
                    If rs.Open(My.Settings.ADODB_ConnectionClass, cn(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            If Not cn(0).BOF And Not cn(0).EOF Then

                                sinL001 = cn(0).Fields("sin001").Value
                                bytTIN10 = cn(0).Fields("tin010").Value
                                intT010 = cn(0).Fields("int010").Value
                                intT011 = cn(0).Fields("int011").Value

                                ' Format with "0000" pads the loop number, so the statements
                                ' target t_0010, t_0011, t_0012 and t_0013 in that order; each
                                ' DELETE takes its key from frm.lngUID and frm.lngMID rather than
                                ' the local variables.
                                For intDelR = 10 To 13
                                    strSQL = "DELETE FROM t_" & VB6.Format(intDelR, "0000") &
                                        " WHERE tin000 = " & CStr(frm.intTool + 10) &
                                        " AND int000 = " & CStr(frm.lngUID) &
                                        " AND int001 = " & CStr(frm.lngMID)

                                    ' CommandType 1 runs CommandText as a literal SQL statement; a
                                    ' failed Execute ends the call with cmd.Exception as the
                                    ' message, and tables already cleared earlier in the loop stay
                                    ' cleared.
                                    cmd.CommandType = 1 'adCmdText
                                    cmd.CommandText = strSQL
                                    If cmd.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                    Else
                                        Log(13, cmd.Exception, EventLogEntryType.Warning)
                                        strException = cmd.Exception
                                        Return False
                                    End If
                                Next

                                ' Reached only after all four DELETE statements succeed; a False
                                ' result returns a fixed message.
                                If E000PutSub(frm, 20, 10) Then
                                Else
                                    strException = "作業領域へ保存できませんでした。"
                                    Return False
                                End If

                                If E000DelDat(frm, 20, 20) Then
                                Else
                                    strException = "作業領域を削除できませんでした。"
                                    Return False
                                End If
                            End If

                        Catch ex As Exception
                            Log(14, ex.Message, EventLogEntryType.Error)
                            strException = ex.Message
                            Return False
                        Finally
                            rs.Close(cn(0))
                        End Try
                    Else
                        Log(15, rs.Exception, EventLogEntryType.Warning)
                        strException = rs.Exception
                        Return False
                    End If '-----SQL 抽出-----
                    '---------------------------------------------------
            End Select
            '-------------------------------------------------------------------------------------------------------------

            '後処理
            If Not My.Settings.Q000F_CyuShi Then
                ' Post-processing runs only when Q000F_CyuShi is not set; otherwise nothing is
                ' saved, DialogResult stays unchanged and the function still returns True.
                If xlOUTBOOK.Worksheets.Count > 1 Then
                    ' With more than one sheet the last one is removed; a book with a single sheet
                    ' keeps it, since Excel cannot delete a workbook's only worksheet.
                    xlOUTSHEET = xlOUTBOOK.Worksheets(xlOUTBOOK.Worksheets.Count)
                    xlOUTSHEET.Delete()
                    ModuB.MRComObject(xlOUTSHEET)
                End If
                ' Excel 12 and later get file format 56 (xlExcel8), the 97-2003 format that
                ' matches the .xls extension; older versions get -4143 (xlWorkbookNormal). The
                ' target is temp.xls under the Manufacturer and ProductName subfolders of the temp
                ' folder, which this code does not create, and with alerts off an existing file is
                ' replaced without a prompt.
                If ModuB.Excel_Version >= 12 Then
                    xlOUTBOOK.SaveAs(IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" + "temp.xls", 56)
                Else
                    xlOUTBOOK.SaveAs(IO.Path.GetTempPath & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & "\" + "temp.xls", -4143)
                End If
                ' Setting DialogResult closes Q000F with OK when it is shown modally.
                Q000F.DialogResult = System.Windows.Forms.DialogResult.OK
            End If

        Catch ex As Exception
            ' Any exception not handled by an inner Catch, including COM errors from the Excel
            ' calls and failed conversions, is logged here and returned as False.
            Log(9, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            Return False
        Finally
            ' Cleanup goes from workbook to Workbooks collection to Application, each in its own
            ' Try, so a failing step is logged and the remaining objects are still released.
            If xlOUTBOOK IsNot Nothing Then
                Try
                    ' Close(False) discards unsaved changes without prompting; a file already
                    ' written by SaveAs is not affected.
                    xlOUTBOOK.Close(False)
                Catch ex As Exception
                    Log(10, ex.Message, EventLogEntryType.Error)
                Finally
                    ModuB.MRComObject(xlOUTBOOK)
                End Try
            End If
            If xlBOOKS IsNot Nothing Then
                Try
                    xlBOOKS.Close()
                Catch ex As Exception
                    Log(11, ex.Message, EventLogEntryType.Error)
                Finally
                    ModuB.MRComObject(xlBOOKS)
                End Try
            End If
            If xlBOOK1 IsNot Nothing Then
                Try
                    ' Quit ends the Excel instance started by CreateObject, and MRComObject then
                    ' releases the last reference held here.
                    xlBOOK1.Quit()
                Catch ex As Exception
                    Log(12, ex.Message, EventLogEntryType.Error)
                Finally
                    ModuB.MRComObject(xlBOOK1)
                End Try
            End If
        End Try

        ' Reached when no step failed, including when Q000F_CyuShi cut the item loops short and
        ' nothing was saved.
        Return True

    End Function

End Module
