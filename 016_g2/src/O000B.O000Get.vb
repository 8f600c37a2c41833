' Copies one user's stored records from one tool slot to another: O000Get copies the t_1011 row
' and the matching t_1012 and t_1013 rows, and O000GetKey copies the t_1010 row. A row's slot is
' held in tin000 and computed as frm.intTool plus a byte offset. The user is frm.lngUID, so the
' form object supplies both ids. Each copy opens the whole table as an updatable recordset to
' insert into and a filtered, forward-only, read-only recordset as the source, copies every field,
' then overwrites the slot column. O000Get also writes the template workbook stored in ima010 to a
' file in the temp folder and records its name in frm.strFile. Both return False at the first
' failed open, insert or update, mostly after logging a numbered code.
Option Strict Off
Option Explicit On
Imports ADODB
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Module O000B
    ''' <summary>
    ''' Returns True once the t_1011 row and the t_1012 and t_1013 rows for frm.lngUID are copied
    ''' from slot intTool+bytFromID to slot intTool+bytToID. For example, intTool 10, bytFromID 1
    ''' and bytToID 2 read rows with tin000 11 and insert new rows with tin000 12. The source rows
    ''' are left unchanged.
    ''' </summary>
    Public Function O000Get(ByRef frm As O000F, ByRef bytFromID As Byte, ByRef bytToID As Byte) As Boolean
        '***********************************************************************
        'To ID  　               O000F
        'From　 　               マスター検索で指定する取引先等ID
        'To 　　 　             マスター検索で指定する取引先等ID
        'Origin 　　             1.00
        '***********************************************************************
        Dim rs As New ADODB_Processing.Recordset
        Dim i As Short
        Dim stm As Stream
        ' rsSrc(0) is the writable target over the whole table and rsSrc(1) is the filtered
        ' source; both slots are reused for each table in turn.
        Dim rsSrc(1) As ADODB.Recordset, objField As Field
        Dim strFile As String, strSQL As String
        'テーブルt_1011 IDエリアからテンプレートの修復要求
        strSQL = SQL_SELECT_FROM("t_1011")
        ' The unfiltered table is opened with a dynamic, optimistic cursor so that AddNew can
        ' insert into it. Its Finally closes it only after the inner source recordset has been
        ' closed.
        If rs.Open(My.Settings.ADODB_ConnectionClass, rsSrc(0), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
            Try
                ' The source is filtered to the from-slot and the current user, with the numbers
                ' written straight into the SQL text.
                strSQL = SQL_SELECT_FROM("t_1011") & _
                " WHERE tin000 = " & CStr(CShort(frm.intTool + bytFromID)) & _
                    " AND int000 = " & CStr((frm.lngUID))
                If rs.Open(My.Settings.ADODB_ConnectionClass, rsSrc(1), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        ' BOF and EOF both False means at least one source row exists; for t_1011
                        ' only that first row is copied.
                        If rsSrc(1).BOF = False And rsSrc(1).EOF = False Then
                            If rs.AddNew(rsSrc(0)) Then
                                '更新日時は入れない
                                For Each objField In rsSrc(1).Fields
                                    'UPGRADE_WARNING: オブジェクト rsSrc()() の既定プロパティは解決できませんでした。詳細については次を参照してください... 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                                    rsSrc(0).Fields(objField.Name).Value = rsSrc(1).Fields(objField.Name).Value
                                Next
                                ' Set after the field copy so the new row carries the target slot
                                ' instead of the copied source slot; int000 keeps the copied user
                                ' id.
                                rsSrc(0).Fields("tin000").Value = CShort(frm.intTool + bytToID)
                                ' The temp file is rewritten only after the database insert
                                ' succeeds, so a failed insert leaves any existing file and
                                ' frm.strFile untouched.
                                If rs.Update(rsSrc(0)) Then
                                    '元のテンプレートをファイルから削除及び保存
                                    '削除とセーブ
                                    strFile = rsSrc(1).Fields("int000").Value.ToString & "-0.xls"
                                    ' The file sits in the temp path under Manufacturer and the
                                    ' product name, named from the source int000 plus "-0.xls", so
                                    ' user 25 gives 25-0.xls.
                                    If FileExist(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile) Then
                                        System.IO.File.Delete(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile)
                                    End If
                                    stm = New ADODB.Stream
                                    stm.Type = StreamTypeEnum.adTypeBinary
                                    stm.Open()
                                    'UPGRADE_WARNING: オブジェクト rsSrc()() の既定プロパティは解決できませんでした。詳細については次を参照してください... 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                                    stm.Write(rsSrc(1).Fields("ima010").Value)
                                    ' The ima010 bytes are written through a binary ADODB stream;
                                    ' adSaveCreateOverWrite replaces a file even if the delete
                                    ' above found nothing.
                                    stm.SaveToFile(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & strFile, SaveOptionsEnum.adSaveCreateOverWrite)
                                    stm.Close()
                                    stm = Nothing
                                    ' frm.strFile records which workbook file in the temp folder
                                    ' belongs to this copy.
                                    frm.strFile = strFile
                                Else
                                    ' A failed Update is logged, and CancelUpdate drops the
                                    ' pending new row so rsSrc(0) is not left in add mode before
                                    ' it is closed.
                                    Call Log(1, rs.Exception, EventLogEntryType.Warning)
                                    rs.CancelUpdate(rsSrc(0))
                                    Return False
                                End If
                            Else
                                Call Log(2, rs.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                        Else
                            '見つからなければ空のものを作成してIDだけ挿入
                            frm.strFile = frm.lngUID.ToString & "-0.xls"
                            ' With no source row, a new template is built: the file name comes
                            ' from frm.lngUID, and any old file is removed before O000New runs.
                            If FileExist(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile) Then
                                System.IO.File.Delete(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)
                            End If
                            ' LoadFromFile below reads frm.strFile from the temp folder. If that
                            ' file is missing after this call, the exception is logged as code 5
                            ' and False is returned.
                            Call O000New(frm)
                            ' The new row gets only the target slot, the user id and the template
                            ' bytes; all other columns keep whatever AddNew gives them.
                            If rs.AddNew(rsSrc(0)) Then
                                rsSrc(0).Fields("tin000").Value = CShort(frm.intTool + bytToID)
                                rsSrc(0).Fields("int000").Value = frm.lngUID
                                stm = New ADODB.Stream
                                stm.Type = StreamTypeEnum.adTypeBinary
                                stm.Open()
                                stm.LoadFromFile(System.IO.Path.GetTempPath & Manufacturer & "\" & My.Application.Info.ProductName & "\" & frm.strFile)
                                rsSrc(0).Fields("ima010").Value = stm.Read
                                stm.Close()
                                stm = Nothing
                                ' On success nothing more is needed here; only the failure branch
                                ' acts.
                                If rs.Update(rsSrc(0)) Then
                                Else
                                    Call Log(3, rs.Exception, EventLogEntryType.Warning)
                                    rs.CancelUpdate(rsSrc(0))
                                    Return False
                                End If
                            Else
                                Call Log(4, rs.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                            'テンプレートの修復要請
                            Beep()
                            ' The user is asked to run template repair even though a new row was
                            ' inserted, and the method still goes on to copy t_1012 and t_1013.
                            MessageBox.Show("テンプレートデータがありません、テンプレートの修復を実行してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Catch ex As Exception
                        Call Log(5, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        ' Closes a stream left open when an exception stops the write or load part
                        ' way. A Return inside the Try also runs this Finally, so rsSrc(1) is
                        ' always closed here.
                        If stm IsNot Nothing AndAlso stm.State = ObjectStateEnum.adStateOpen Then stm.Close()
                        rs.Close(rsSrc(1))
                    End Try
                Else
                    Call Log(6, rs.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            Catch ex As Exception
                Call Log(7, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                rs.Close(rsSrc(0))
            End Try
        Else
            Call Log(8, rs.Exception, EventLogEntryType.Warning)
            Return False
        End If
        ' These tables are reached only after the t_1011 step returned no failure; i is formatted
        ' to four digits to build the names t_1012 and t_1013.
        For i = 1012 To 1013
            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(i, "0000"))
            If rs.Open(My.Settings.ADODB_ConnectionClass, rsSrc(0), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
                Try
                    ' Ordering by int001 ascending means the last row read holds the highest
                    ' int001, which the counter logic below relies on.
                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(i, "0000")) & _
                     " WHERE tin000 = " & CStr(CShort(frm.intTool + bytFromID)) & _
                           " AND int000 = " & CStr((frm.lngUID)) & _
                            " ORDER BY int001"
                    If rs.Open(My.Settings.ADODB_ConnectionClass, rsSrc(1), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            Dim intLastID As Integer, lngMaxNo As Integer
                            ' Rows are copied only when rs.MoveFirst reports success; each source
                            ' row becomes one new target row with the same fields except tin000.
                            If rs.MoveFirst(rsSrc(1)) = True Then
                                While rsSrc(1).EOF = False
                                    If rs.AddNew(rsSrc(0)) Then
                                        For Each objField In rsSrc(1).Fields
                                            'UPGRADE_WARNING: オブジェクト rsSrc()() の既定プロパティは解決できませんでした。詳細については次を参照してください... 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                                            rsSrc(0).Fields(objField.Name).Value = rsSrc(1).Fields(objField.Name).Value
                                        Next
                                        rsSrc(0).Fields("tin000").Value = CShort(frm.intTool + bytToID)
                                        '帳票毎に行ITEM以外は無視
                                        Select Case i
                                            ' For t_1012 the largest int013 is kept in lngMaxNo.
                                            ' For example, rows with int001 3, 5, 8 and int013 2,
                                            ' 7, 4 end with intLastID 8 and lngMaxNo 7.
                                            Case 1012
                                                intLastID = CInt(rsSrc(1).Fields("int001").Value)
                                                If lngMaxNo < rsSrc(1).Fields("int013").Value Then lngMaxNo = CInt(rsSrc(1).Fields("int013").Value)
                                            Case Else
                                        End Select
                                        ' Overwritten on every row, so after the loop it holds the
                                        ' int001 of the last row copied.
                                        intLastID = CInt(rsSrc(1).Fields("int001").Value)
                                        ' A failure on one row returns False, but rows inserted
                                        ' before it in this or earlier tables stay written.
                                        If rs.Update(rsSrc(0)) Then
                                        Else
                                            Call Log(9, rs.Exception, EventLogEntryType.Warning)
                                            rs.CancelUpdate(rsSrc(0))
                                            Return False
                                        End If
                                    Else
                                        Call Log(10, rs.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                    ' Moves the source cursor on; without it the While loop would
                                    ' insert the same row forever.
                                    rsSrc(1).MoveNext()
                                End While
                            End If
                            Select Case i
                                Case 1012
                                    ' The form's counters are set only from positive values, so a
                                    ' table with no copied rows keeps the form's existing counts.
                                    If intLastID > 0 Then frm.t_1012_int001_Count = intLastID
                                    If lngMaxNo > 0 Then frm.t_1012_int013_Count = lngMaxNo
                                Case 1013
                            End Select
                        Catch ex As Exception
                            Call Log(11, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            ' Closes the source before the Finally below closes the target, in the
                            ' reverse order of opening.
                            rs.Close(rsSrc(1))
                        End Try
                    Else
                        Call Log(12, rs.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                Catch ex As Exception
                    Call Log(13, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    rs.Close(rsSrc(0))
                End Try
            Else
                Call Log(14, rs.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next
        ' Reached only when t_1011 and both loop tables completed without an early return.
        Return True
    End Function
    ''' <summary>
    ''' Copies the first t_1010 row for frm.lngUID from slot intTool+bytFromID into a new row with
    ''' slot intTool+bytToID. Unlike O000Get, a missing source row is not created here.
    ''' </summary>
    Public Function O000GetKey(ByRef frm As O000F, ByRef bytFromID As Byte, ByRef bytToID As Byte) As Boolean
        '***********************************************************************
        'To ID  　               O000F
        'From　 　               マスター検索で指定する取引先等ID
        'To 　　 　             マスター検索で指定する取引先等ID
        'Origin 　　             1.00
        '***********************************************************************
        Dim rs As New ADODB_Processing.Recordset
        Dim rsSrc(1) As ADODB.Recordset, objField As Field
        Dim strSQL As String
        strSQL = SQL_SELECT_FROM("t_1010")
        If rs.Open(My.Settings.ADODB_ConnectionClass, rsSrc(0), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
            Try
                strSQL = SQL_SELECT_FROM("t_1010") & _
                " WHERE tin000 = " & CStr(CShort(frm.intTool + bytFromID)) & _
               " AND int000 = " & CStr((frm.lngUID))
                If rs.Open(My.Settings.ADODB_ConnectionClass, rsSrc(1), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        If rsSrc(1).BOF = False And rsSrc(1).EOF = False Then
                            If rs.AddNew(rsSrc(0)) Then
                                '更新日時は入れない
                                For Each objField In rsSrc(1).Fields
                                    'UPGRADE_WARNING: オブジェクト rsSrc()() の既定プロパティは解決できませんでした。詳細については次を参照してください... 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                                    rsSrc(0).Fields(objField.Name).Value = rsSrc(1).Fields(objField.Name).Value
                                Next
                                rsSrc(0).Fields("tin000").Value = CShort(frm.intTool + bytToID)
                                ' int000 is set to frm.lngUID again, which is the same value the
                                ' source filter already required.
                                rsSrc(0).Fields("int000").Value = frm.lngUID
                                If rs.Update(rsSrc(0)) Then
                                Else
                                    Call Log(1, rs.Exception, EventLogEntryType.Warning)
                                    rs.CancelUpdate(rsSrc(0))
                                    Return False
                                End If
                            Else
                                Call Log(2, rs.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                        Else
                            ' No source row returns False without a log entry, so the return value
                            ' alone does not separate this case from a failure.
                            Return False
                        End If
                    Catch ex As Exception
                        Call Log(3, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        rs.Close(rsSrc(1))
                    End Try
                Else
                    Call Log(4, rs.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            Catch ex As Exception
                Call Log(5, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                ' Closes the target recordset on every path, including the early returns inside
                ' the Try.
                rs.Close(rsSrc(0))
            End Try
        Else
            Call Log(6, rs.Exception, EventLogEntryType.Warning)
            Return False
        End If
        Return True
    End Function
End Module
