' Produces an Excel output for one template by reading its output settings from table t_0010 and
' sending the work to the matching family of Get, Set and Out routines. The settings row supplies
' a sheet mode, a byte option and book and sheet numbers. intMode chooses one of three paths: a
' full Get, open, Set, Out sequence, an ordered path that reads t_0011 and opens a named file
' directly, or a list path using E000OutGet and E000OutOut. Each opened workbook is closed without
' saving and passed to MRComObject. Both recordsets are closed in Finally blocks, so they close
' even when the function leaves early.
Partial Module E000B
    ''' <summary>
    ''' Returns True when output finished or when no case applies, and False on any failure. On
    ''' failure, strException holds the message, set either here or by the called routine through
    ''' its ByRef parameter. frm and the Excel objects are late-bound, so a missing member fails
    ''' only at run time.
    ''' </summary>
    Public Function E000OutSub(ByRef Q000F As Q000F, _
                               ByRef frm As Object, _
                               ByRef tBooksExcel As Object, _
                               ByRef tBookExcel As Object, _
                               ByRef intMode As Short, _
                               ByRef intTab As Short, _
                               ByRef intGrid As Short, _
                               ByRef strText As String, _
                               ByRef strException As String) As Boolean

        ' One recordset wrapper serves both queries. Slot 0 holds the t_0010 settings row and slot
        ' 1 holds the t_0011 row, which is only used when intMode is 1.
        Dim clsADODB As New ADODB_Processing.Recordset
        Dim rsADODB(1) As ADODB.Recordset
        Dim strWhere As String = ""
        ' These defaults are only replaced when the settings row exists. When it does not, none of
        ' the dispatch below runs.
        Dim shtMode As Short = 0
        Dim bytBunsyo As Byte = 0
        Dim intBook As Integer = 0
        Dim intSheet As Integer = 0
        Dim strSheet As String = ""

        ' strFile is only assigned and used in the intMode 1 path. The other paths open the file
        ' named by frm.strFile.
        Dim strFile As String
        Dim objBook As Object = Nothing

        '出力設定のチェック
        strWhere = ModuB.SQL_SELECT_FROM("t_0010") & " WHERE " & _
                   "tin000 = " & CStr(frm.intTool + 10) & " AND " & _
                   "int000 = " & frm.lngUID.ToString & " AND " & _
                   "int001 = " & frm.lngMID.ToString
        ' The key is built from frm before this Try, so a late-binding error while building it
        ' reaches the caller without being logged. For example, intTool 3, lngUID 5 and lngMID 7
        ' give tin000 = 13 AND int000 = 5 AND int001 = 7.
        If clsADODB.Open(My.Settings.ADODB_ConnectionClass, rsADODB(0), strWhere, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
            Try
                'データがある時
                If (Not rsADODB(0).BOF And Not rsADODB(0).EOF) Then
                    ' Field values are converted implicitly to Short, Byte, Integer and String. A
                    ' DBNull value, or a tin010 value above 255 for the Byte, throws and is
                    ' handled by the outer Catch, which logs 17 and returns False.
                    shtMode = rsADODB(0).Fields("sin001").Value

                    ' bytBunsyo, intBook, intSheet and strSheet are passed unchanged to whichever
                    ' Get routine runs. bytBunsyo also goes to every Out routine.
                    bytBunsyo = rsADODB(0).Fields("tin010").Value
                    intBook = rsADODB(0).Fields("int010").Value
                    intSheet = rsADODB(0).Fields("int011").Value
                    strSheet = rsADODB(0).Fields("vch010").Value

                    ' Only intMode 0, 1, 2, 3 and 4 have branches. Any other value skips all
                    ' output, and the function returns True.
                    Select Case intMode
                        Case 0, 2, 4
                            '文書一覧
                            Select Case shtMode

                                ' A sheet mode of -1 cannot be output in these modes. The message
                                ' names the template using strText, and the function returns
                                ' False.
                                Case -1
                                    '整理番号のみ
                                    strException = "テンプレート [" & strText & "]　は、書類一覧です。出力できません。"
                                    E000OutSub = False
                                    Exit Function

                                ' The order here is Get first, then open the workbook, then Set,
                                ' then Out. frm.strFile is read only after Get succeeds, and Out
                                ' receives the book that was just opened. Sheet mode -2 takes this
                                ' same path.
                                Case 0, -2
                                    ' When Get fails, the function returns False and adds nothing
                                    ' of its own. Any message comes from the Get routine through
                                    ' strException.
                                    If E200Get(frm, intTab, bytBunsyo, intBook, intSheet, strSheet, strException) Then
                                        ' The open happens before the inner Try. If it throws, the
                                        ' outer Catch handles it, and there is nothing to close
                                        ' because objBook is still Nothing.
                                        objBook = tBooksExcel.Open(IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)
                                        Try
                                            ' A False result from Set is reported with a generic
                                            ' message that the template items are invalid. An Out
                                            ' failure keeps whatever message the Out routine
                                            ' wrote.
                                            If E200Set(frm, 0, 0, 0) Then
                                                If E200Out(Q000F, frm, objBook, tBookExcel, intMode, bytBunsyo, strException) Then
                                                Else
                                                    E000OutSub = False
                                                    Exit Function
                                                End If
                                            Else
                                                strException = "テンプレートの項目が不正です。"
                                                E000OutSub = False
                                                Exit Function
                                            End If
                                        Catch ex As Exception
                                            ' Each Log call in this method passes a different
                                            ' first number, so the log entry shows which step
                                            ' failed.
                                            Log(1, ex.Message, EventLogEntryType.Error)
                                            strException = ex.Message
                                            E000OutSub = False
                                            Exit Function
                                        Finally
                                            ' This Finally also runs when Exit Function is reached
                                            ' inside the Try. The workbook is therefore closed on
                                            ' success, on failure and on exception alike.
                                            If Not objBook Is Nothing Then
                                                Try
                                                    objBook.Close(False)
                                                Catch ex As Exception
                                                    Log(2, ex.Message, EventLogEntryType.Error)
                                                Finally
                                                    ' MRComObject sits in a nested Finally, so it still
                                                    ' runs when Close throws.
                                                    MRComObject(objBook)
                                                End Try
                                            End If
                                        End Try
                                    Else
                                        E000OutSub = False
                                        Exit Function
                                    End If

                                ' Sheet mode 1, or any value from 10 to 19 such as 12, goes to the
                                ' E300 routines. This Set call, unlike E200Set, also receives
                                ' intGrid.
                                Case 1, 10 To 19
                                    If E300Get(frm, intTab, bytBunsyo, intBook, intSheet, strSheet, strException) Then
                                        objBook = tBooksExcel.Open(IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)
                                        Try
                                            If E300Set(frm, 0, 0, 0, intGrid) Then
                                                If E300Out(Q000F, frm, objBook, tBookExcel, intMode, bytBunsyo, strException) Then
                                                Else
                                                    E000OutSub = False
                                                    Exit Function
                                                End If
                                            Else
                                                strException = "テンプレートの項目が不正です。"
                                                E000OutSub = False
                                                Exit Function
                                            End If
                                        Catch ex As Exception
                                            Log(3, ex.Message, EventLogEntryType.Error)
                                            strException = ex.Message
                                            E000OutSub = False
                                            Exit Function
                                        Finally
                                            If Not objBook Is Nothing Then
                                                Try
                                                    objBook.Close(False)
                                                Catch ex As Exception
                                                    Log(4, ex.Message, EventLogEntryType.Error)
                                                Finally
                                                    MRComObject(objBook)
                                                End Try
                                            End If
                                        End Try
                                    Else
                                        E000OutSub = False
                                        Exit Function
                                    End If

                                ' Sheet mode 2 uses the E400 routines, with intGrid passed to Set.
                                Case 2
                                    If E400Get(frm, intTab, bytBunsyo, intBook, intSheet, strSheet, strException) Then
                                        objBook = tBooksExcel.Open(IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)
                                        Try
                                            If E400Set(frm, 0, 0, 0, intGrid) Then
                                                If E400Out(Q000F, frm, objBook, tBookExcel, intMode, bytBunsyo, strException) Then
                                                Else
                                                    E000OutSub = False
                                                    Exit Function
                                                End If
                                            Else
                                                strException = "テンプレートの項目が不正です。"
                                                E000OutSub = False
                                                Exit Function
                                            End If
                                        Catch ex As Exception
                                            Log(5, ex.Message, EventLogEntryType.Error)
                                            strException = ex.Message
                                            E000OutSub = False
                                            Exit Function
                                        Finally
                                            If Not objBook Is Nothing Then
                                                Try
                                                    objBook.Close(False)
                                                Catch ex As Exception
                                                    Log(6, ex.Message, EventLogEntryType.Error)
                                                Finally
                                                    MRComObject(objBook)
                                                End Try
                                            End If
                                        End Try
                                    Else
                                        E000OutSub = False
                                        Exit Function
                                    End If

                                ' Sheet mode 3 uses the E500 routines. Its Set call takes no grid
                                ' argument.
                                Case 3
                                    If E500Get(frm, intTab, bytBunsyo, intBook, intSheet, strSheet, strException) Then
                                        objBook = tBooksExcel.Open(IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)
                                        Try
                                            If E500Set(frm, 0, 0, 0) Then
                                                If E500Out(Q000F, frm, objBook, tBookExcel, intMode, bytBunsyo, strException) Then
                                                Else
                                                    E000OutSub = False
                                                    Exit Function
                                                End If
                                            Else
                                                strException = "テンプレートの項目が不正です。"
                                                E000OutSub = False
                                                Exit Function
                                            End If
                                        Catch ex As Exception
                                            Log(7, ex.Message, EventLogEntryType.Error)
                                            strException = ex.Message
                                            E000OutSub = False
                                            Exit Function
                                        Finally
                                            If Not objBook Is Nothing Then
                                                Try
                                                    objBook.Close(False)
                                                Catch ex As Exception
                                                    Log(8, ex.Message, EventLogEntryType.Error)
                                                Finally
                                                    MRComObject(objBook)
                                                End Try
                                            End If
                                        End Try
                                    Else
                                        E000OutSub = False
                                        Exit Function
                                    End If

                                ' Sheet mode 100 uses the F100 routines, with intGrid passed to
                                ' Set.
                                Case 100
                                    If F100Get(frm, intTab, bytBunsyo, intBook, intSheet, strSheet, strException) Then
                                        objBook = tBooksExcel.Open(IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)
                                        Try
                                            If F100Set(frm, 0, 0, 0, intGrid) Then
                                                If F100Out(Q000F, frm, objBook, tBookExcel, intMode, bytBunsyo, strException) Then
                                                Else
                                                    E000OutSub = False
                                                    Exit Function
                                                End If
                                            Else
                                                strException = "テンプレートの項目が不正です。"
                                                E000OutSub = False
                                                Exit Function
                                            End If
                                        Catch ex As Exception
                                            Log(9, ex.Message, EventLogEntryType.Error)
                                            strException = ex.Message
                                            E000OutSub = False
                                            Exit Function
                                        Finally
                                            If Not objBook Is Nothing Then
                                                Try
                                                    objBook.Close(False)
                                                Catch ex As Exception
                                                    Log(10, ex.Message, EventLogEntryType.Error)
                                                Finally
                                                    MRComObject(objBook)
                                                End Try
                                            End If
                                        End Try
                                    Else
                                        E000OutSub = False
                                        Exit Function
                                    End If

                                ' Sheet mode 200 has no code here, so nothing is produced. Any
                                ' sheet mode that matches no case, such as 4, also falls through,
                                ' and the function returns True.
                                Case 200

                            End Select

                        ' The second lookup adds 20 to intTool instead of 10. For example, intTool
                        ' 3 gives tin000 = 23 in t_0011, with the same user and member keys as
                        ' before.
                        Case 1
                            '原紙順序
                            strWhere = ModuB.SQL_SELECT_FROM("t_0011") & " WHERE " & _
                                       "tin000 = " & CStr(frm.intTool + 20) & " AND " & _
                                       "int000 = " & frm.lngUID.ToString & " AND " & _
                                       "int001 = " & frm.lngMID.ToString
                            ' This lookup uses a forward-only, read-only cursor because the row is
                            ' only read. The settings lookup above uses a dynamic, optimistic
                            ' cursor.
                            If clsADODB.Open(My.Settings.ADODB_ConnectionClass, rsADODB(1), strWhere, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                Try
                                    ' When t_0011 has no matching row, nothing is opened or
                                    ' written, and the function returns True.
                                    If (Not rsADODB(1).BOF And Not rsADODB(1).EOF) Then

                                        ' The file name is built from the cleaned sheet name and
                                        ' the row's two keys. For example, if ValidFileName
                                        ' returns "Sales" unchanged and the keys are 5 and 7, the
                                        ' file is "Sales-5-7.xls". An error here or on the next
                                        ' line lands in the Catch that logs 15.
                                        strFile = ValidFileName(strSheet) & "-" & rsADODB(1).Fields("int000").Value.ToString & "-" & rsADODB(1).Fields("int001").Value.ToString & ".xls"
                                        ' intChk is read from the frm held by Q000F, not from the
                                        ' frm parameter. Any nonzero value forces sheet mode -2,
                                        ' which overrides every stored mode, including -1, and
                                        ' sends output to E200Out.
                                        If Q000F.frm.intChk <> False Then
                                            shtMode = -2
                                        End If

                                        Try
                                            ' Unlike the other paths, the open happens inside the
                                            ' Try, and no Get or Set routine runs first. The Out
                                            ' routine works directly on the workbook named by
                                            ' strFile.
                                            objBook = tBooksExcel.Open(IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile)

                                            Select Case shtMode
                                                ' In this path, sheet mode -1 sets the message and
                                                ' turns on the Q000F_CyuShi setting, but it does not
                                                ' return False. The workbook is still closed, and
                                                ' the function returns True with strException filled
                                                ' in.
                                                Case -1
                                                    '整理番号のみ
                                                    strException = "テンプレート [" & strText & "]　は、書類一覧です。出力できません。"
                                                    My.Settings.Q000F_CyuShi = True
                                                Case 0, -2
                                                    ' The Out calls below mirror the sheet-mode mapping
                                                    ' used for modes 0, 2 and 4. On failure, the message
                                                    ' comes from the Out routine.
                                                    If E200Out(Q000F, frm, objBook, tBookExcel, intMode, bytBunsyo, strException) Then
                                                    Else
                                                        E000OutSub = False
                                                        Exit Function
                                                    End If
                                                Case 1, 10 To 19
                                                    If E300Out(Q000F, frm, objBook, tBookExcel, intMode, bytBunsyo, strException) Then
                                                    Else
                                                        E000OutSub = False
                                                        Exit Function
                                                    End If
                                                Case 2
                                                    If E400Out(Q000F, frm, objBook, tBookExcel, intMode, bytBunsyo, strException) Then
                                                    Else
                                                        E000OutSub = False
                                                        Exit Function
                                                    End If
                                                Case 3
                                                    If E500Out(Q000F, frm, objBook, tBookExcel, intMode, bytBunsyo, strException) Then
                                                    Else
                                                        E000OutSub = False
                                                        Exit Function
                                                    End If
                                                Case 100
                                                    If F100Out(Q000F, frm, objBook, tBookExcel, intMode, bytBunsyo, strException) Then
                                                    Else
                                                        E000OutSub = False
                                                        Exit Function
                                                    End If
                                                ' Sheet mode 200, and any unmatched sheet mode,
                                                ' writes nothing here. The opened workbook is still
                                                ' closed in the Finally.
                                                Case 200

                                            End Select
                                        Catch ex As Exception
                                            ' Errors raised while opening the file or inside an
                                            ' Out routine are caught here. After logging, the
                                            ' workbook Finally and then the recordset Finally both
                                            ' run.
                                            Log(13, ex.Message, EventLogEntryType.Error)
                                            strException = ex.Message
                                            E000OutSub = False
                                            Exit Function
                                        Finally
                                            If Not objBook Is Nothing Then
                                                Try
                                                    objBook.Close(False)
                                                Catch ex As Exception
                                                    Log(14, ex.Message, EventLogEntryType.Error)
                                                Finally
                                                    MRComObject(objBook)
                                                End Try
                                            End If
                                        End Try
                                    End If
                                Catch ex As Exception
                                    ' This Catch covers failures while reading the t_0011 row,
                                    ' such as building the file name or checking intChk.
                                    Log(15, ex.Message, EventLogEntryType.Error)
                                    strException = ex.Message
                                    E000OutSub = False
                                    Exit Function
                                Finally
                                    ' The second recordset is closed on every exit from this
                                    ' block, including Exit Function and exceptions.
                                    clsADODB.Close(rsADODB(1))
                                End Try
                            Else
                                ' When the second query cannot be opened, the wrapper's Exception
                                ' text is logged as a warning and returned to the caller.
                                Log(16, clsADODB.Exception, EventLogEntryType.Warning)
                                strException = clsADODB.Exception
                                E000OutSub = False
                                Exit Function
                            End If

                        ' Only sheet mode -1 is refused here. The check is the same as in modes 0,
                        ' 2 and 4.
                        Case 3
                            '書類一覧
                            Select Case shtMode
                                Case -1
                                    '整理番号のみ
                                    strException = "テンプレート [" & strText & "]　は、書類一覧です。出力できません。"
                                    E000OutSub = False
                                    Exit Function
                                ' Every other sheet mode, including 200 and values that have no
                                ' case elsewhere, goes through E000OutGet and E000OutOut.
                                Case Else
                                    '書類一覧
                                    If E000OutGet(frm, intTab, bytBunsyo, intBook, intSheet, strSheet, strException) Then
                                        ' This path has no Set step. The workbook opened from
                                        ' frm.strFile goes straight to E000OutOut after Get
                                        ' succeeds.
                                        objBook = tBooksExcel.Open(IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)
                                        Try
                                            If E000OutOut(Q000F, frm, objBook, tBookExcel, intMode, bytBunsyo, strException) Then
                                            Else
                                                E000OutSub = False
                                                Exit Function
                                            End If
                                        Catch ex As Exception
                                            ' The handling matches the other paths: log, copy the
                                            ' exception message and return False, with the Finally
                                            ' below still closing the book.
                                            Log(19, ex.Message, EventLogEntryType.Error)
                                            strException = ex.Message
                                            E000OutSub = False
                                            Exit Function
                                        Finally
                                            ' Cleanup in this mode closes and releases
                                            ' objBook without saving.
                                            If Not objBook Is Nothing Then
                                                Try
                                                    objBook.Close(False)
                                                Catch ex As Exception
                                                    Log(20, ex.Message, EventLogEntryType.Error)
                                                Finally
                                                    MRComObject(objBook)
                                                End Try
                                            End If
                                        End Try
                                    Else
                                        E000OutSub = False
                                        Exit Function
                                    End If
                            End Select
                    End Select
                End If

            Catch ex As Exception
                ' The outer Catch receives field conversion errors, workbook opens that sit
                ' outside an inner Try, and any other exception not handled deeper down.
                Log(17, ex.Message, EventLogEntryType.Error)
                strException = ex.Message
                Return (False)
            Finally
                ' This runs last on every exit after the first query opened. Any inner Finally
                ' blocks, for workbooks or the second recordset, have already run by then.
                clsADODB.Close(rsADODB(0))
            End Try
        Else
            ' When the settings query cannot be opened, no output is attempted. The wrapper's
            ' message is logged as a warning and returned.
            Log(18, clsADODB.Exception, EventLogEntryType.Warning)
            strException = clsADODB.Exception
            Return (False)
        End If

        ' True is returned after successful output, and also when no settings row exists, when
        ' intMode or the sheet mode has no branch, and in the intMode 1 case where sheet mode -1
        ' only sets a message.
        Return (True)

    End Function

End Module
