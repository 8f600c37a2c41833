' Pulls a stored spreadsheet template out of the database into a local .xls file, and copies
' worksheets from one Excel workbook into another. E000OutGet tries up to three lookups in turn:
' t_0011 with the form's tool code plus 10, then t_0011 with the plain tool code, then t_1011
' keyed by byt010 and lng010. The first row found has its ima010 bytes saved under the temp
' folder, and the file name is written back to the form's strFile. Each failure logs an entry,
' puts a message in strException and returns False. E000OutOut appends each sheet of cBookExcel
' into tBookExcel and applies page settings to it, stopping early when the Q000F_CyuShi setting is
' True.
Partial Friend Module E000B
    Public Function E000OutGet( _
            ByRef frm As Object, _
            ByRef intTab As Short, _
            ByRef byt010 As Byte, _
            ByRef lng010 As Integer, _
            ByRef lng011 As Integer, _
            ByRef strCap As String, _
            ByRef strException As String) As Boolean
        ' adoL opens and closes every recordset here; when its Open returns False, its Exception
        ' text is what gets logged in the Else branches.
        Dim adoL As New ADODB_Processing.Recordset
        ' Each of the three lookup stages has its own recordset, so each stage's Finally closes
        ' only the one that stage opened.
        Dim adoRs(2) As ADODB.Recordset
        Dim adoSt As ADODB.Stream

        Dim intTool010 As Short
        Dim lngUID As Integer
        Dim lngMID As Integer
        Dim strFileName As String
        Dim strSQL As String

        ' These members are late-bound on an Object, so a form without intTool, lngUID or lngMID
        ' fails at run time, and this happens before any Try.
        intTool010 = frm.intTool
        lngUID = frm.lngUID
        lngMID = frm.lngMID
        With adoL
            ' The + binds tighter than &, so the offset is added numerically. For example, intTool
            ' 3 gives "WHERE tin000 = 13". The values are numeric and are concatenated straight
            ' into the SQL.
            strSQL = SQL_SELECT_FROM("t_0011") & _
                     " WHERE tin000 = " & intTool010 + 10 & _
                     " AND int000 = " & lngUID & _
                     " AND int001 = " & lngMID
            If .Open( _
                My.Settings.ADODB_ConnectionClass, _
                adoRs(0), _
                strSQL, _
                ADODB.CursorTypeEnum.adOpenForwardOnly, _
                ADODB.LockTypeEnum.adLockReadOnly, _
                -1) Then
                Try
                    ' A row is present only when the recordset is at neither BOF nor EOF; only the
                    ' first row is used.
                    If Not adoRs(0).BOF And Not adoRs(0).EOF Then
                        ' The name is the cleaned caption plus the row's two keys, so caption
                        ' "Report" with 5 and 7 gives "Report-5-7.xls".
                        strFileName = ValidFileName(strCap) & _
                                "-" & adoRs(0).Fields("int000").Value.ToString & _
                                "-" & adoRs(0).Fields("int001").Value.ToString & ".xls"
                        adoSt = New ADODB.Stream
                        With adoSt
                            .Type = ADODB.StreamTypeEnum.adTypeBinary
                            .Open()
                            ' ima010 holds the template bytes, and the binary stream writes them
                            ' unchanged.
                            .Write(adoRs(0).Fields("ima010").Value)
                            ' The folder is temp path\Manufacturer\ProductName and nothing here
                            ' creates it. The overwrite option replaces an earlier export that has
                            ' the same name.
                            .SaveToFile(System.IO.Path.GetTempPath & _
                                            GlobB.Manufacturer & "\" & _
                                            My.Application.Info.ProductName & "\" & strFileName, _
                                        ADODB.SaveOptionsEnum.adSaveCreateOverWrite)
                            .Close()
                        End With
                        adoSt = Nothing
                        ' Only the bare file name goes back to the form, not the full path.
                        frm.strFile = strFileName
                        Return True
                    Else
                        ' Fallback used when the offset tool code has no row: the same table and
                        ' IDs with the plain tool code.
                        strSQL = SQL_SELECT_FROM("t_0011") & _
                                 " WHERE tin000 = " & intTool010 & _
                                 " AND int000 = " & lngUID & _
                                 " AND int001 = " & lngMID
                        If .Open( _
                                My.Settings.ADODB_ConnectionClass, _
                                adoRs(1), _
                                strSQL, _
                                ADODB.CursorTypeEnum.adOpenForwardOnly, _
                                ADODB.LockTypeEnum.adLockReadOnly, _
                                -1) Then
                            Try
                                If Not adoRs(1).BOF And Not adoRs(1).EOF Then
                                    strFileName = ValidFileName(strCap) & _
                                            "-" & adoRs(1).Fields("int000").Value.ToString & _
                                            "-" & adoRs(1).Fields("int001").Value.ToString & ".xls"
                                    adoSt = New ADODB.Stream
                                    With adoSt
                                        .Type = ADODB.StreamTypeEnum.adTypeBinary
                                        .Open()
                                        .Write(adoRs(1).Fields("ima010").Value)
                                        .SaveToFile(System.IO.Path.GetTempPath & _
                                                        GlobB.Manufacturer & "\" & _
                                                        My.Application.Info.ProductName & "\" & strFileName, _
                                                    ADODB.SaveOptionsEnum.adSaveCreateOverWrite)
                                        .Close()
                                    End With
                                    adoSt = Nothing
                                    frm.strFile = strFileName
                                    Return True
                                Else
                                    ' Last fallback reads a different table, keyed by byt010 and
                                    ' lng010 instead of the form's IDs.
                                    strSQL = SQL_SELECT_FROM("t_1011") & _
                                             " WHERE tin000 = " & byt010 & _
                                             " AND int000 = " & lng010
                                    If .Open( _
                                            My.Settings.ADODB_ConnectionClass, _
                                            adoRs(2), _
                                            strSQL, _
                                            ADODB.CursorTypeEnum.adOpenForwardOnly, _
                                            ADODB.LockTypeEnum.adLockReadOnly, _
                                            -1) Then
                                        Try
                                            If Not adoRs(2).BOF And Not adoRs(2).EOF Then
                                                ' This name is built from the form's lngUID and
                                                ' lngMID rather than from the row's fields.
                                                strFileName = ValidFileName(strCap) & _
                                                                "-" & lngUID.ToString & _
                                                                "-" & lngMID.ToString & ".xls"
                                                adoSt = New ADODB.Stream
                                                With adoSt
                                                    .Type = ADODB.StreamTypeEnum.adTypeBinary
                                                    .Open()
                                                    .Write(adoRs(2).Fields("ima010").Value)
                                                    .SaveToFile(System.IO.Path.GetTempPath & _
                                                                    GlobB.Manufacturer & "\" & _
                                                                    My.Application.Info.ProductName & "\" & strFileName, _
                                                                ADODB.SaveOptionsEnum.adSaveCreateOverWrite)
                                                    .Close()
                                                End With
                                                adoSt = Nothing
                                                frm.strFile = strFileName
                                                Return True
                                            Else
                                                ' The message says there is no template.
                                                strException = "テンプレートがありません。"
                                                Return False
                                            End If
                                        Catch ex As Exception
                                            ' Log codes 1 to 6 tell apart which stage and which
                                            ' kind of failure was hit.
                                            Log(5, ex.Message, EventLogEntryType.Error)
                                            strException = ex.Message
                                            Return False
                                        Finally
                                            ' Finally runs even after the Return above, so this
                                            ' stage's recordset is closed on every path.
                                            .Close(adoRs(2))
                                        End Try
                                    Else
                                        ' When the third query fails to open, adoL's own error
                                        ' text goes back to the caller.
                                        Log(6, .Exception, EventLogEntryType.Warning)
                                        strException = .Exception
                                        Return False
                                    End If
                                End If
                            Catch ex As Exception
                                Log(1, ex.Message, EventLogEntryType.Error)
                                strException = ex.Message
                                Return False
                            Finally
                                .Close(adoRs(1))
                            End Try
                        Else
                            ' When the second query fails to open, the real error is only logged;
                            ' the caller gets the no-template message.
                            Log(2, .Exception, EventLogEntryType.Warning)
                            strException = "テンプレートがありません。"
                            Return False
                        End If
                    End If
                Catch ex As Exception
                    Log(3, ex.Message, EventLogEntryType.Error)
                    strException = ex.Message
                    Return False
                Finally
                    ' This outer Finally also runs after the inner stages return. A stream left
                    ' open by an exception in any of the three stages is closed here; after a
                    ' success adoSt is already Nothing.
                    If adoSt IsNot Nothing AndAlso adoSt.State = ADODB.ObjectStateEnum.adStateOpen Then adoSt.Close()
                    .Close(adoRs(0))
                End Try
            Else
                ' When the first query fails to open, it is reported to the caller as an invalid
                ' file.
                Log(4, .Exception, EventLogEntryType.Warning)
                strException = "ファイルが不正です。"
                Return False
            End If
        End With
    End Function

    ''' <summary>
    ''' Returns True whenever no exception occurs, including when copying was stopped by the
    ''' setting.
    ''' </summary>
    Public Function E000OutOut( _
                ByRef Q000F As Q000F, _
                ByRef frm As Object, _
                ByRef cBookExcel As Object, _
                ByRef tBookExcel As Object, _
                ByRef intMode As Short, _
                ByRef byt010 As Byte, _
                ByRef strException As String) As Boolean
        Dim i As Short
        Dim intTSheet As Short
        Dim intCSheet As Short
        Dim cSheet As Object
        Dim tSheet As Object

        Try
            ' The target count is read once and then advanced by hand, so it always points at the
            ' workbook's original last sheet.
            intTSheet = tBookExcel.Worksheets.Count
            intCSheet = cBookExcel.Worksheets.Count
            If intCSheet > 0 Then
                ' i starts at 0 and is incremented before use, which matches Excel's 1-based sheet
                ' index. The setting is re-read on each pass, so switching it on stops at the next
                ' sheet.
                Do While i < intCSheet And My.Settings.Q000F_CyuShi = False
                    i += 1
                    cSheet = cBookExcel.Worksheets(i)
                    ' Copy with one argument inserts before that sheet. For a one-sheet target,
                    ' the first copy lands at 1 and the original moves to 2; the next copy goes
                    ' before index 2. Copies keep their source order ahead of the original last
                    ' sheet.
                    cSheet.Copy(tBookExcel.Worksheets(intTSheet))
                    ' After the insert, index intTSheet is the sheet just copied, so tSheet refers
                    ' to the new sheet.
                    tSheet = tBookExcel.Worksheets(intTSheet)
                    ' These display settings go to the target's first window and are reapplied on
                    ' each pass.
                    tBookExcel.Windows(1).DisplayGridlines = True
                    tBookExcel.Windows(1).DisplayHeadings = True
                    ' byt010 selects the page layout that Page_Set applies to the new sheet.
                    Page_Set(byt010, tSheet)
                    intTSheet = intTSheet + 1
                Loop
            End If
        Catch ex As Exception
            ' Sheets already copied stay in tBookExcel when a later copy fails.
            Log(1, ex.Message, EventLogEntryType.Error)
            strException = ex.Message
            Return False
        Finally
        End Try

        Return True
    End Function
End Module
