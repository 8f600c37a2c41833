Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module E000B

    ''' <summary>
    ''' Copies every row of document frm.lngUID stored under tin000 = frm.intTool + bytFromID into
    ''' the same tables under a new key. The passes run in order: t_0030 to t_0038, then the t_0010
    ''' to t_0013 group chosen by frm.intMode, then six billing tables, then t_0100 to t_0105. With
    ''' int000 left at -1 the copy stays in the same document, only tin000 changes to frm.intTool +
    ''' bytToID, and the tin000 argument is ignored. With int000 given, the target is tin000 +
    ''' bytToID in document int000. The first failure is logged with its own code and returns False.
    ''' Rows written by earlier passes stay, since nothing here removes them.
    ''' </summary>
    Public Function E000Upd(ByRef frm As E000F, _
                            ByRef bytFromID As Byte, ByRef bytToID As Byte, _
                            Optional ByRef tin000 As Byte = 0, _
                            Optional ByRef int000 As Integer = -1 _
                            ) As Boolean


        'Variables
        Dim bln001 As Boolean
        ' Holds the int001 of the current t_0010 or t_0011 source line, and only for the existence
        ' query of modes 1 and 3. It is read again from each row, so no value carries over from
        ' one line to the next.
        Dim int001 As Integer
        ' Declared Integer despite its prefix. It keeps the int001 of the t_0010 line whose t_0012
        ' children are being copied. Both the child SELECT and the per-child DELETE use it, so the
        ' two always refer to the same parent line.
        Dim lng001 As Integer
        ' Shared text buffer for every SELECT and DELETE in the function. Each statement
        ' overwrites the one before, so a statement must reach Open or Execute before the next one
        ' is built. For example, the unfiltered SELECT is used by the first Open before the
        ' filtered SELECT replaces it.
        Dim str001 As String
        ' Has two uses. In the t_0030 to t_0038 pass it names the value column to test, such as
        ' "sin010". In the mode 0 and 2 pass it holds the last cleared int001 as text. That pass
        ' sets bln001 to False for each table, so a column name left over from the first pass
        ' never stops the first delete.
        Dim str002 As String
        ' Loop counter shared by several passes. It runs over table numbers 30 to 38, 10 to 13, 12
        ' to 13 and 100 to 105. In the billing pass it runs from 1 to 6 and is an index into
        ' Choose, not a table number.
        Dim intTbl As Short
        ' Table number picked by Choose in the billing pass. It is kept apart from intTbl because
        ' intTbl still drives that pass's For loop.
        Dim intTblNo As Short

        ' On a False result from rsF or cmm, their Exception text is what gets logged. cmm runs
        ' only the DELETE statements.
        Dim rsF As New ADODB_Processing.Recordset
        ' One Command object carries every delete. CommandType and CommandText are set again
        ' before each Execute, so the text sent is always the statement just built.
        Dim cmm As New ADODB_Processing.Command
        ' rs(0) receives new rows and rs(1) holds source rows. rs(2) and rs(3) play the same roles
        ' one level down for child tables, and rs(2) also serves for the one-off existence tests.
        Dim rs(3) As ADODB.Recordset
        ' Loop variable for the field-by-field copies. Source and target recordsets are always
        ' opened on the same table, so every fld.Name taken from the source also exists on the
        ' target.
        Dim fld As ADODB.Field

        'Fields ID's
        Const intFirst_Fld As Short = 30
        ' Tables t_0030 to t_0038, each with one value column named in the Choose below.
        Const intLast_Fld As Short = 38

        'Tables ID's
        Const intLast_Tbl As Short = 6
        ' Lower bound of the final pass. Each number is formatted into a table name the same way
        ' as in the first pass, so 100 gives "t_0100".
        Const intFirst_Sbr As Short = 100
        ' Tables t_0100 to t_0105.
        Const intLast_Sbr As Short = 105

        ' First pass. For each table, rs(0) and rs(1) are opened, qualifying source rows are
        ' appended to rs(0), and both are closed before the next table. Any failure returns False
        ' at once and leaves rows from earlier tables in place.
        For intTbl = intFirst_Fld To intLast_Fld
            ' Choose is 1-based, so intTbl - 30 + 1 maps the tables in order to their value
            ' columns. For example, intTbl 32 gives index 3 and str002 "dat010", and 38 gives
            ' "rea010". A table added past t_0038 needs a name here and a Case below.
            str002 = Choose(intTbl - intFirst_Fld + 1, _
                            "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & "010"
            ' VB6.Format pads to four digits; for example, 30 gives "t_0030".
            str001 = SQL_SELECT_FROM("t_" & VB6.Format(intTbl, "0000"))

            ' rs(0) is opened unfiltered and updatable only to receive new rows. The filtered
            ' source goes to rs(1), which is read-only and forward-only.
            If rsF.Open(My.Settings.ADODB_ConnectionClass, rs(0), str001, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                ' The Finally of this Try closes rs(0) for the current table, so the same array
                ' slot can be reopened for the next table.
                Try
                    ' Source rows are those under the from-ID offset on frm.intTool within
                    ' document frm.lngUID.
                    str001 = SQL_SELECT_FROM("t_" & VB6.Format(intTbl, "0000")) & _
                             " WHERE tin000 = " & CShort(frm.intTool + bytFromID) & _
                             " AND int000 = " & frm.lngUID

                    ' If this Open fails, rs(0) is still open. Log code 9 and Exit Function then
                    ' pass through the outer Finally, which closes it.
                    If rsF.Open(My.Settings.ADODB_ConnectionClass, rs(1), str001, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        ' This inner Try owns rs(1). Its Finally closes rs(1) before control
                        ' reaches the outer Finally that closes rs(0).
                        Try
                            ' A False from MoveFirst is not treated as a failure; the table is
                            ' skipped and the pass goes on.
                            If rsF.MoveFirst(rs(1)) Then
                                ' Rows are read forward only. The MoveNext at the bottom runs for
                                ' every row, including rows the value filters skip, and that is
                                ' what lets the loop reach EOF.
                                Do Until rs(1).EOF
                                    ' Only a copy from ID 10 into another document (int000 given)
                                    ' clears the target first, one row at a time. The target row
                                    ' with the same int001 as the source row is deleted, so the
                                    ' insert below does not leave two rows under that int001. With
                                    ' int000 = -1 nothing is deleted in this pass.
                                    If bytFromID = 10 And int000 <> -1 Then
                                        ' The target key here is built from the caller's tin000,
                                        ' not from frm.intTool; for example, tin000 3 with bytToID
                                        ' 10 gives 13. int001 is taken from the source row as
                                        ' text, so each statement names a single line.
                                        str001 = "DELETE FROM " & "t_" & VB6.Format(intTbl, "0000") & _
                                                 " WHERE tin000 = " & CByte(tin000 + bytToID) & _
                                                 " AND int000 = " & int000 & _
                                                 " AND int001 = " & rs(1).Fields("int001").Value

                                        ' The command is set back to plain SQL text before each
                                        ' delete, because the same object carries every statement
                                        ' in the function.
                                        cmm.CommandType = ADODB.CommandTypeEnum.adCmdText
                                        cmm.CommandText = str001
                                        ' Only a False result matters here. The empty Then branch
                                        ' lets the row go on to the insert below.
                                        If cmm.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                        Else
                                            ' Code 1 marks a failed delete in the first pass. Rows
                                            ' already copied from earlier tables are not removed.
                                            Log(1, cmm.Exception, EventLogEntryType.Warning)
                                            E000Upd = False
                                            Exit Function
                                        End If
                                    End If

                                    ' The delete above has already run for this source row. A row
                                    ' skipped below for a null, zero or empty value still removes
                                    ' the target's row with that int001, and no new row replaces
                                    ' it.
                                    Select Case intTbl
                                        ' Rows whose value column (tin010, mon010, sin010, int010,
                                        ' rea010) is null or 0 are not copied.
                                        Case 30, 31, 33, 34, 38
                                            ' The null test comes first, so the numeric comparison
                                            ' below only ever sees a real value.
                                            If Not IsDBNull(rs(1).Fields(str002).Value) Then
                                                ' A zero counts as empty; for example, a t_0031 row
                                                ' whose mon010 is 0 is not copied.
                                                If rs(1).Fields(str002).Value <> 0 Then
                                                    ' AddNew opens a pending row on rs(0). From here the
                                                    ' row must end in Update or CancelUpdate, which is
                                                    ' why the failure branch below cancels before it
                                                    ' exits.
                                                    If rsF.AddNew(rs(0)) Then
                                                        ' Every column is copied by name, keys included.
                                                        ' tin000, and int000 when a target document is
                                                        ' given, are overwritten next. int001 and all other
                                                        ' columns keep their source values, which is why the
                                                        ' deletes match on int001.
                                                        For Each fld In rs(1).Fields
                                                            ' Values are assigned by field name, so the column
                                                            ' order of the two recordsets does not matter.
                                                            rs(0).Fields(fld.Name).Value = rs(1).Fields(fld.Name).Value
                                                        Next

                                                        ' CByte limits tin000 + bytToID to 0 to 255; for
                                                        ' example 200 + 60 = 260 does not fit. When int000
                                                        ' is -1, int000 is left as copied from the source,
                                                        ' which is frm.lngUID.
                                                        If int000 <> -1 Then
                                                            ' A sum over 255 raises an overflow here. The
                                                            ' exception is logged with code 8 by the Catch
                                                            ' around the rs(1) loop, and the new row is not
                                                            ' saved.
                                                            rs(0).Fields("tin000").Value = CByte(tin000 + bytToID)
                                                            ' Setting int000 moves the copy into the caller's
                                                            ' document. Together with tin000 this is the whole
                                                            ' key change, because int001 keeps its source value.
                                                            rs(0).Fields("int000").Value = int000
                                                        Else
                                                            ' Without a target document, only the tool ID
                                                            ' changes: frm.intTool plus bytToID, for example 2 +
                                                            ' 10 = 12. The document stays frm.lngUID.
                                                            rs(0).Fields("tin000").Value = CShort(frm.intTool + bytToID)
                                                        End If

                                                        ' On a failed Update the pending new row is
                                                        ' cancelled before rs(0) is closed in the Finally.
                                                        If rsF.Update(rs(0)) Then
                                                        Else
                                                            ' Codes 2 and 3 belong to the value-filtered tables
                                                            ' 30, 31, 33, 34 and 38. Codes 4 to 7 below cover
                                                            ' the other two cases, so the log code tells which
                                                            ' branch failed.
                                                            Log(2, rsF.Exception, EventLogEntryType.Warning)
                                                            rsF.CancelUpdate(rs(0))
                                                            E000Upd = False
                                                            Exit Function
                                                        End If
                                                    Else
                                                        ' Here AddNew itself failed, so there is no pending
                                                        ' row to cancel. Only the log entry and the False
                                                        ' result follow.
                                                        Log(3, rsF.Exception, EventLogEntryType.Warning)
                                                        E000Upd = False
                                                        Exit Function
                                                    End If
                                                End If
                                            End If
                                        ' dat010 and ima010 rows are copied whatever their value.
                                        Case 32, 35
                                            ' No value test applies here, so a row whose dat010 or
                                            ' ima010 is null is copied as well.
                                            If rsF.AddNew(rs(0)) Then
                                                For Each fld In rs(1).Fields
                                                    rs(0).Fields(fld.Name).Value = rs(1).Fields(fld.Name).Value
                                                Next

                                                ' Same key change as in the filtered case: the
                                                ' caller's tin000 plus bytToID in the caller's
                                                ' document, or frm.intTool plus bytToID in the same
                                                ' document.
                                                If int000 <> -1 Then
                                                    rs(0).Fields("tin000").Value = CByte(tin000 + bytToID)
                                                    rs(0).Fields("int000").Value = int000
                                                Else
                                                    rs(0).Fields("tin000").Value = CShort(frm.intTool + bytToID)
                                                End If

                                                ' Update saves this one new row. Rows added for
                                                ' earlier source rows are already saved and are not
                                                ' undone if this one fails.
                                                If rsF.Update(rs(0)) Then
                                                Else
                                                    Log(4, rsF.Exception, EventLogEntryType.Warning)
                                                    rsF.CancelUpdate(rs(0))
                                                    E000Upd = False
                                                    Exit Function
                                                End If
                                            Else
                                                ' Code 5 means AddNew failed on t_0032 or t_0035.
                                                Log(5, rsF.Exception, EventLogEntryType.Warning)
                                                E000Upd = False
                                                Exit Function
                                            End If
                                        ' vch010 and tex010 rows are copied only when the value is
                                        ' not null and has nonzero length.
                                        Case 36, 37
                                            ' The text tables need a test of their own, because a
                                            ' comparison with zero does not fit string values.
                                            If Not IsDBNull(rs(1).Fields(str002).Value) Then
                                                ' Len is 0 for an empty string, so a row whose
                                                ' vch010 is "" is skipped. A single space has length
                                                ' 1 and is copied.
                                                If Len(rs(1).Fields(str002).Value) <> 0 Then
                                                    If rsF.AddNew(rs(0)) Then
                                                        For Each fld In rs(1).Fields
                                                            rs(0).Fields(fld.Name).Value = rs(1).Fields(fld.Name).Value
                                                        Next

                                                        If int000 <> -1 Then
                                                            rs(0).Fields("tin000").Value = CByte(tin000 + bytToID)
                                                            rs(0).Fields("int000").Value = int000
                                                        Else
                                                            rs(0).Fields("tin000").Value = CShort(frm.intTool + bytToID)
                                                        End If

                                                        ' Codes 6 and 7 cover the two text tables, t_0036
                                                        ' and t_0037.
                                                        If rsF.Update(rs(0)) Then
                                                        Else
                                                            Log(6, rsF.Exception, EventLogEntryType.Warning)
                                                            rsF.CancelUpdate(rs(0))
                                                            E000Upd = False
                                                            Exit Function
                                                        End If
                                                    Else
                                                        Log(7, rsF.Exception, EventLogEntryType.Warning)
                                                        E000Upd = False
                                                        Exit Function
                                                    End If
                                                End If
                                            End If
                                    End Select

                                    ' Advancing only after the Select Case means every source row,
                                    ' copied or skipped, is stepped past exactly once.
                                    rs(1).MoveNext()
                                Loop
                            End If
                        Catch exc As System.Exception
                            ' Exceptions from field access or key conversion land here. Exit
                            ' Function inside a Try still runs the Finally, so rs(1) and then
                            ' rs(0) are closed on every exit path.
                            Log(8, exc.Message, EventLogEntryType.Error)
                            ' The result is set before Exit Function, so the caller gets False
                            ' even though the Finally blocks still run on the way out.
                            E000Upd = False
                            Exit Function
                        Finally
                            ' rs(1) closes here and rs(0) closes in the outer Finally, so the two
                            ' recordsets close in the reverse of their opening order.
                            rsF.Close(rs(1))
                        End Try
                    Else
                        ' The filtered source could not be opened. rs(0) is closed by the
                        ' enclosing Finally as the function exits.
                        Log(9, rsF.Exception, EventLogEntryType.Warning)
                        E000Upd = False
                        Exit Function
                    End If
                Catch exc As System.Exception
                    ' This Catch receives errors raised outside the inner Try, such as an overflow
                    ' in CShort while the filtered SELECT is being built.
                    Log(10, exc.Message, EventLogEntryType.Error)
                    E000Upd = False
                    Exit Function
                Finally
                    ' rs(0) is closed on every path out of this table, including normal
                    ' completion, so the next table opens a fresh recordset.
                    rsF.Close(rs(0))
                End Try
            Else
                ' Code 11 means the unfiltered target table could not be opened, so nothing has
                ' been written for this table.
                Log(11, rsF.Exception, EventLogEntryType.Warning)
                E000Upd = False
                Exit Function
            End If
        Next

        ' Modes 0 and 2 copy t_0010 to t_0013 table by table with no filter. Modes 1 and 3 copy
        ' t_0010 with its t_0012 children, then t_0011 with its t_0012 and t_0013 children. Any
        ' other mode skips these tables entirely.
        Select Case frm.intMode
            ' Modes 0 and 2 treat all four tables alike, so lines and their child rows are copied
            ' without the parent checks used in modes 1 and 3.
            Case 0, 2
                '0: Let's do the Constr's tables.
                For intTbl = 10 To 13
                    ' Every row of these four tables is copied with no value filter. The target is
                    ' cleared only under the same condition as in the first pass.
                    str001 = SQL_SELECT_FROM("t_" & VB6.Format(intTbl, "0000"))

                    ' As in the first pass, rs(0) is the unfiltered, updatable target and only
                    ' receives appended rows.
                    If rsF.Open(My.Settings.ADODB_ConnectionClass, rs(0), str001, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                        Try
                            ' Without ORDER BY int001, rows of one line could come back apart. The
                            ' second group of that line would then clear the rows just copied for
                            ' the first group.
                            str001 = SQL_SELECT_FROM("t_" & VB6.Format(intTbl, "0000")) & _
                                     " WHERE tin000 = " & CShort(frm.intTool + bytFromID) & _
                                     " AND int000 = " & frm.lngUID & _
                                     " ORDER BY int001"

                            If rsF.Open(My.Settings.ADODB_ConnectionClass, rs(1), str001, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                Try
                                    If rsF.MoveFirst(rs(1)) Then
                                        ' Rows come grouped by int001, so each target line is
                                        ' cleared once, before its first row is added.
                                        bln001 = False
                                        Do Until rs(1).EOF
                                            ' Trace with bytFromID 10 and int000 given, over rows
                                            ' whose int001 is 5, 5 and 7. The first 5 deletes; the
                                            ' second 5 skips, since bln001 is True and str002 is
                                            ' "5"; 7 deletes again. VB's And does not
                                            ' short-circuit, so int001 is read for every row even
                                            ' when the earlier terms are False.
                                            If bytFromID = 10 And int000 <> -1 And Not (bln001 And str002 = rs(1).Fields("int001").Value.ToString) Then
                                                str001 = "DELETE FROM " & "t_" & VB6.Format(intTbl, "0000") & _
                                                         " WHERE tin000 = " & CByte(tin000 + bytToID) & _
                                                         " AND int000 = " & int000 & _
                                                         " AND int001 = " & rs(1).Fields("int001").Value

                                                cmm.CommandType = ADODB.CommandTypeEnum.adCmdText
                                                cmm.CommandText = str001
                                                If cmm.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                                Else
                                                    Log(12, cmm.Exception, EventLogEntryType.Warning)
                                                    E000Upd = False
                                                    Exit Function
                                                End If
                                                ' The cleared line is recorded only after its delete
                                                ' succeeds. That is what lets later rows with the
                                                ' same int001 skip the delete.
                                                bln001 = True
                                                str002 = rs(1).Fields("int001").Value.ToString
                                            End If

                                            ' Every source row is appended whether or not a delete
                                            ' ran above, so a cleared line is refilled with all of
                                            ' the source's rows for that int001.
                                            If rsF.AddNew(rs(0)) Then
                                                For Each fld In rs(1).Fields
                                                    rs(0).Fields(fld.Name).Value = rs(1).Fields(fld.Name).Value
                                                Next

                                                If int000 <> -1 Then
                                                    rs(0).Fields("tin000").Value = CByte(tin000 + bytToID)
                                                    rs(0).Fields("int000").Value = int000
                                                Else
                                                    rs(0).Fields("tin000").Value = CShort(frm.intTool + bytToID)
                                                End If

                                                ' Codes 13 and 14 are the insert failures of the
                                                ' mode 0 and 2 pass; code 12 is its delete failure.
                                                If rsF.Update(rs(0)) Then
                                                Else
                                                    Log(13, rsF.Exception, EventLogEntryType.Warning)
                                                    rsF.CancelUpdate(rs(0))
                                                    E000Upd = False
                                                    Exit Function
                                                End If
                                            Else
                                                Log(14, rsF.Exception, EventLogEntryType.Warning)
                                                E000Upd = False
                                                Exit Function
                                            End If

                                            ' The loop advances after the insert, so the next
                                            ' row's int001 can be compared with str002 above.
                                            rs(1).MoveNext()
                                        Loop
                                    End If
                                Catch exc As System.Exception
                                    Log(15, exc.Message, EventLogEntryType.Error)
                                    E000Upd = False
                                    Exit Function
                                Finally
                                    ' rs(1) is closed for each table, and the next table reopens
                                    ' it with its own ordered query.
                                    rsF.Close(rs(1))
                                End Try
                            Else
                                Log(16, rsF.Exception, EventLogEntryType.Warning)
                                E000Upd = False
                                Exit Function
                            End If
                        Catch exc As System.Exception
                            ' Errors raised outside the inner Try, for example while the filtered
                            ' SELECT is built, are logged here with code 17.
                            Log(17, exc.Message, EventLogEntryType.Error)
                            E000Upd = False
                            Exit Function
                        Finally
                            rsF.Close(rs(0))
                        End Try
                    Else
                        ' Code 18 means the target table for the current intTbl could not be
                        ' opened. Earlier tables in the 10 to 13 range stay copied.
                        Log(18, rsF.Exception, EventLogEntryType.Warning)
                        E000Upd = False
                        Exit Function
                    End If
                Next


            ' rs(0) and rs(1) serve both halves of this case. Each half opens and closes them on
            ' its own, so the t_0011 half starts with both slots closed.
            Case 1, 3
                '0010 & 0011 & 0012 table...
                str001 = SQL_SELECT_FROM("t_0010")

                ' Target for the t_0010 lines. It stays open while each line's children are copied
                ' through rs(2) and rs(3).
                If rsF.Open(My.Settings.ADODB_ConnectionClass, rs(0), str001, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                    Try
                        str001 = SQL_SELECT_FROM("t_0010") & _
                                 " WHERE tin000 = " & CShort(frm.intTool + bytFromID) & _
                                 " AND int000 = " & frm.lngUID

                        ' No ORDER BY is needed here, because each line is cleared and copied on
                        ' its own row rather than in groups.
                        If rsF.Open(My.Settings.ADODB_ConnectionClass, rs(1), str001, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                            Try
                                If rsF.MoveFirst(rs(1)) Then
                                    Do Until rs(1).EOF
                                        ' Clears the target line before the insert. With int000 =
                                        ' -1 nothing is removed, and the copy is added next to any
                                        ' rows already stored under frm.intTool + bytToID.
                                        If bytFromID = 10 And int000 <> -1 Then
                                            str001 = "DELETE FROM " & "t_0010" & _
                                                     " WHERE tin000 = " & CByte(tin000 + bytToID) & _
                                                     " AND int000 = " & int000 & _
                                                     " AND int001 = " & rs(1).Fields("int001").Value

                                            cmm.CommandType = ADODB.CommandTypeEnum.adCmdText
                                            cmm.CommandText = str001
                                            If cmm.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                            Else
                                                Log(19, cmm.Exception, EventLogEntryType.Warning)
                                                E000Upd = False
                                                Exit Function
                                            End If
                                        End If

                                        ' When copying from ID 0 into another document, only lines
                                        ' whose int001 also exists in t_0010 for this document
                                        ' under tin000 = frm.intTool + 10 are copied. The check
                                        ' uses frm.intTool + 10 whatever bytToID is. In every
                                        ' other case each line qualifies.
                                        If bytFromID = 0 And int000 <> -1 Then
                                            ' Reset for each row, because bln001 otherwise keeps
                                            ' the previous row's result.
                                            bln001 = False
                                            ' CInt throws on a null int001. The Catch of this
                                            ' rs(1) block then logs the error with code 29.
                                            int001 = CInt(rs(1).Fields("int001").Value)
                                            str001 = SQL_SELECT_FROM("t_0010") & _
                                                     " WHERE tin000 = " & CStr(frm.intTool + 10) & _
                                                     " AND int000 = " & frm.lngUID & _
                                                     " AND int001 = " & int001.ToString

                                            ' rs(2) serves only as an existence test here. It is
                                            ' closed in the Finally before the t_0012 block below
                                            ' reopens it.
                                            If rsF.Open(My.Settings.ADODB_ConnectionClass, rs(2), str001, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                Try
                                                    ' A row found means the line exists under the tool
                                                    ' ID plus 10. An empty result leaves bln001 False,
                                                    ' and the line is skipped.
                                                    If Not rs(2).BOF And Not rs(2).EOF Then
                                                        bln001 = True
                                                    End If
                                                Catch exc As System.Exception
                                                    ' Code 60 is reached only if reading BOF or EOF
                                                    ' throws. rs(2) is still closed by the Finally.
                                                    Log(60, exc.Message, EventLogEntryType.Error)
                                                    E000Upd = False
                                                    Exit Function
                                                Finally
                                                    rsF.Close(rs(2))
                                                End Try
                                            Else
                                                Log(61, rsF.Exception, EventLogEntryType.Warning)
                                                E000Upd = False
                                                Exit Function
                                            End If
                                        Else
                                            ' No check applies in this case, so the line is
                                            ' copied.
                                            bln001 = True
                                        End If

                                        ' A skipped line is neither copied nor given children
                                        ' below, because the child block also requires bln001.
                                        If bln001 Then
                                            ' The line is appended before its children, so its
                                            ' parent row is already in the target when the t_0012
                                            ' rows are added.
                                            If rsF.AddNew(rs(0)) Then
                                                For Each fld In rs(1).Fields
                                                    rs(0).Fields(fld.Name).Value = rs(1).Fields(fld.Name).Value
                                                Next

                                                If int000 <> -1 Then
                                                    rs(0).Fields("tin000").Value = CByte(tin000 + bytToID)
                                                    rs(0).Fields("int000").Value = int000
                                                Else
                                                    rs(0).Fields("tin000").Value = CShort(frm.intTool + bytToID)
                                                End If

                                                If rsF.Update(rs(0)) Then
                                                Else
                                                    Log(20, rsF.Exception, EventLogEntryType.Warning)
                                                    rsF.CancelUpdate(rs(0))
                                                    E000Upd = False
                                                    Exit Function
                                                End If
                                            Else
                                                Log(21, rsF.Exception, EventLogEntryType.Warning)
                                                E000Upd = False
                                                Exit Function
                                            End If
                                        End If

                                        ' This runs for every source line with sin002 = -1
                                        ' that passed the check above and was copied.
                                        If bln001 And rs(1).Fields("sin002").Value = -1 Then
                                            ' CInt fails on a null int001; the Catch below then
                                            ' logs it and returns False.
                                            lng001 = CInt(rs(1).Fields("int001").Value)
                                            ' rs(2) is free again here, because the existence
                                            ' test, when it ran, closed it in its Finally.
                                            str001 = SQL_SELECT_FROM("t_0012")

                                            ' A second open-copy-close cycle runs inside the
                                            ' t_0010 loop: rs(2) is the t_0012 target and rs(3) is
                                            ' its filtered source.
                                            If rsF.Open(My.Settings.ADODB_ConnectionClass, rs(2), str001, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                                                Try
                                                    ' Children of line lng001, appended in int002 order.
                                                    str001 = SQL_SELECT_FROM("t_0012") & _
                                                             " WHERE tin000 = " & CShort(frm.intTool + bytFromID) & _
                                                             " AND int000 = " & frm.lngUID & _
                                                             " AND int001 = " & lng001 & _
                                                             " ORDER BY int002"

                                                    If rsF.Open(My.Settings.ADODB_ConnectionClass, rs(3), str001, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                        Try
                                                            ' When MoveFirst returns False, no children are
                                                            ' copied for this line, and the outer loop goes on
                                                            ' with only the parent row saved.
                                                            If rsF.MoveFirst(rs(3)) Then
                                                                Do Until rs(3).EOF
                                                                    ' The delete is narrowed by int002 as well, so only
                                                                    ' the one child row being replaced is removed.
                                                                    If bytFromID = 10 And int000 <> -1 Then
                                                                        str001 = "DELETE FROM " & "t_0012" & _
                                                                                 " WHERE tin000 = " & CByte(tin000 + bytToID) & _
                                                                                 " AND int000 = " & int000 & _
                                                                                 " AND int001 = " & lng001 & _
                                                                                 " AND int002 = " & rs(3).Fields("int002").Value

                                                                        cmm.CommandType = ADODB.CommandTypeEnum.adCmdText
                                                                        cmm.CommandText = str001
                                                                        If cmm.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                                                        Else
                                                                            Log(22, cmm.Exception, EventLogEntryType.Warning)
                                                                            E000Upd = False
                                                                            Exit Function
                                                                        End If
                                                                    End If

                                                                    ' The child's pending row is on rs(2), so a failure
                                                                    ' cancels on rs(2) and leaves rs(0) untouched.
                                                                    If rsF.AddNew(rs(2)) Then
                                                                        For Each fld In rs(3).Fields
                                                                            rs(2).Fields(fld.Name).Value = rs(3).Fields(fld.Name).Value
                                                                        Next

                                                                        ' Child keys change exactly as the parent's did, so
                                                                        ' a line and its children end up under the same
                                                                        ' tin000 and int000.
                                                                        If int000 <> -1 Then
                                                                            rs(2).Fields("tin000").Value = CByte(tin000 + bytToID)
                                                                            rs(2).Fields("int000").Value = int000
                                                                        Else
                                                                            rs(2).Fields("tin000").Value = CShort(frm.intTool + bytToID)
                                                                        End If

                                                                        If rsF.Update(rs(2)) Then
                                                                        Else
                                                                            ' Codes 22 to 28 cover the t_0012 child copy inside
                                                                            ' the t_0010 pass.
                                                                            Log(23, rsF.Exception, EventLogEntryType.Warning)
                                                                            rsF.CancelUpdate(rs(2))
                                                                            E000Upd = False
                                                                            Exit Function
                                                                        End If
                                                                    Else
                                                                        Log(24, rsF.Exception, EventLogEntryType.Warning)
                                                                        E000Upd = False
                                                                        Exit Function
                                                                    End If

                                                                    ' Only rs(3) advances here. rs(1) advances after the
                                                                    ' whole child block has finished.
                                                                    rs(3).MoveNext()
                                                                Loop
                                                            End If
                                                        Catch exc As System.Exception
                                                            Log(25, exc.Message, EventLogEntryType.Error)
                                                            E000Upd = False
                                                            Exit Function
                                                        Finally
                                                            ' rs(3) closes before rs(2), and both are closed
                                                            ' before the next t_0010 line opens them again.
                                                            rsF.Close(rs(3))
                                                        End Try
                                                    Else
                                                        Log(26, rsF.Exception, EventLogEntryType.Warning)
                                                        E000Upd = False
                                                        Exit Function
                                                    End If
                                                Catch exc As System.Exception
                                                    Log(27, exc.Message, EventLogEntryType.Error)
                                                    E000Upd = False
                                                    Exit Function
                                                Finally
                                                    rsF.Close(rs(2))
                                                End Try
                                            Else
                                                ' Code 28 means the t_0012 target could not be
                                                ' opened for this line. The t_0010 line itself is
                                                ' already saved.
                                                Log(28, rsF.Exception, EventLogEntryType.Warning)
                                                E000Upd = False
                                                Exit Function
                                            End If
                                        End If

                                        ' Moves to the next t_0010 line; the children of the
                                        ' current line are complete at this point.
                                        rs(1).MoveNext()
                                    Loop
                                End If
                            Catch exc As System.Exception
                                Log(29, exc.Message, EventLogEntryType.Error)
                                E000Upd = False
                                Exit Function
                            Finally
                                rsF.Close(rs(1))
                            End Try
                        Else
                            Log(30, rsF.Exception, EventLogEntryType.Warning)
                            E000Upd = False
                            Exit Function
                        End If
                    Catch exc As System.Exception
                        Log(31, exc.Message, EventLogEntryType.Error)
                        E000Upd = False
                        Exit Function
                    Finally
                        ' rs(0) is closed here, before the t_0011 half reopens it on a different
                        ' table.
                        rsF.Close(rs(0))
                    End Try
                Else
                    Log(32, rsF.Exception, EventLogEntryType.Warning)
                    E000Upd = False
                    Exit Function
                End If


                ' Second half of modes 1 and 3: each qualifying t_0011 line is copied together
                ' with its t_0012 and t_0013 rows.
                str001 = SQL_SELECT_FROM("t_0011")

                If rsF.Open(My.Settings.ADODB_ConnectionClass, rs(0), str001, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                    Try
                        str001 = SQL_SELECT_FROM("t_0011") & _
                                 " WHERE tin000 = " & CShort(frm.intTool + bytFromID) & _
                                 " AND int000 = " & frm.lngUID

                        ' Source lines for t_0011 are filtered by the same tool offset and
                        ' document as the t_0010 half.
                        If rsF.Open(My.Settings.ADODB_ConnectionClass, rs(1), str001, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                            Try
                                If rsF.MoveFirst(rs(1)) Then
                                    Do Until rs(1).EOF
                                        ' Same existence test as in the t_0010 pass, with the same
                                        ' log codes 60 and 61, so those codes do not tell the two
                                        ' passes apart.
                                        If bytFromID = 0 And int000 <> -1 Then
                                            bln001 = False
                                            ' A null int001 makes CInt throw. The exception is
                                            ' logged with code 43 by the Catch of this rs(1)
                                            ' block.
                                            int001 = CInt(rs(1).Fields("int001").Value)
                                            str001 = SQL_SELECT_FROM("t_0010") & _
                                                     " WHERE tin000 = " & CStr(frm.intTool + 10) & _
                                                     " AND int000 = " & frm.lngUID & _
                                                     " AND int001 = " & int001.ToString

                                            If rsF.Open(My.Settings.ADODB_ConnectionClass, rs(2), str001, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                Try
                                                    If Not rs(2).BOF And Not rs(2).EOF Then
                                                        bln001 = True
                                                    End If
                                                Catch exc As System.Exception
                                                    Log(60, exc.Message, EventLogEntryType.Error)
                                                    E000Upd = False
                                                    Exit Function
                                                Finally
                                                    rsF.Close(rs(2))
                                                End Try
                                            Else
                                                Log(61, rsF.Exception, EventLogEntryType.Warning)
                                                E000Upd = False
                                                Exit Function
                                            End If
                                        Else
                                            ' No check applies, so the line goes on to the delete
                                            ' and copy below.
                                            bln001 = True
                                        End If

                                        ' Unlike the other passes, t_0011 clears the target for
                                        ' every qualifying line, for any bytFromID. It also does
                                        ' so when int000 = -1, deleting from this same document
                                        ' under tin000 = frm.intTool + bytToID.
                                        If bln001 Then
                                            ' With a target document, the delete uses the caller's
                                            ' tin000 plus bytToID, as the other passes do.
                                            If int000 <> -1 Then
                                                str001 = "DELETE FROM " & "t_0011" & _
                                                         " WHERE tin000 = " & CByte(tin000 + bytToID) & _
                                                         " AND int000 = " & int000 & _
                                                         " AND int001 = " & rs(1).Fields("int001").Value
                                            Else
                                                ' With int000 = -1, the delete key is frm.intTool +
                                                ' bytToID in document frm.lngUID, the same key the
                                                ' copy below is written under.
                                                str001 = "DELETE FROM " & "t_0011" & _
                                                         " WHERE tin000 = " & CShort(frm.intTool + bytToID) & _
                                                         " AND int000 = " & frm.lngUID & _
                                                         " AND int001 = " & rs(1).Fields("int001").Value
                                            End If

                                            cmm.CommandType = ADODB.CommandTypeEnum.adCmdText
                                            cmm.CommandText = str001
                                            If cmm.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                            Else
                                                Log(33, cmm.Exception, EventLogEntryType.Warning)
                                                E000Upd = False
                                                Exit Function
                                            End If

                                            ' For each t_0011 line, its t_0012 and t_0013 rows at
                                            ' the target are deleted and the source's rows with
                                            ' the same int001 are copied. This replaces any t_0012
                                            ' rows the t_0010 pass has just copied under that
                                            ' int001. The loop reuses intTbl, which works only
                                            ' because this pass is not inside an intTbl loop.
                                            For intTbl = 12 To 13
                                                ' For each child table the delete comes before the
                                                ' copy, so t_0012 is cleared and refilled first,
                                                ' then t_0013.
                                                If int000 <> -1 Then
                                                    str001 = "DELETE FROM " & "t_" & VB6.Format(intTbl, "0000") & _
                                                             " WHERE tin000 = " & CByte(tin000 + bytToID) & _
                                                             " AND int000 = " & int000 & _
                                                             " AND int001 = " & rs(1).Fields("int001").Value
                                                Else
                                                    str001 = "DELETE FROM " & "t_" & VB6.Format(intTbl, "0000") & _
                                                             " WHERE tin000 = " & CShort(frm.intTool + bytToID) & _
                                                             " AND int000 = " & frm.lngUID & _
                                                             " AND int001 = " & rs(1).Fields("int001").Value
                                                End If

                                                cmm.CommandType = ADODB.CommandTypeEnum.adCmdText
                                                cmm.CommandText = str001
                                                If cmm.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                                Else
                                                    ' Code 34 covers a failed child delete in either
                                                    ' t_0012 or t_0013; the log does not say which table
                                                    ' it was.
                                                    Log(34, cmm.Exception, EventLogEntryType.Warning)
                                                    E000Upd = False
                                                    Exit Function
                                                End If

                                                ' Unfiltered target for the current child table. It
                                                ' is reopened for every line and for each of the two
                                                ' child tables.
                                                str001 = SQL_SELECT_FROM("t_" & VB6.Format(intTbl, "0000"))

                                                If rsF.Open(My.Settings.ADODB_ConnectionClass, rs(2), str001, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                                                    Try
                                                        ' Children are matched on int001 alone, with no
                                                        ' ORDER BY, so they are appended in the order the
                                                        ' query returns them.
                                                        str001 = SQL_SELECT_FROM("t_" & VB6.Format(intTbl, "0000")) & _
                                                                 " WHERE tin000 = " & CShort(frm.intTool + bytFromID) & _
                                                                 " AND int000 = " & frm.lngUID & _
                                                                 " AND int001 = " & rs(1).Fields("int001").Value

                                                        If rsF.Open(My.Settings.ADODB_ConnectionClass, rs(3), str001, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                            Try
                                                                If rsF.MoveFirst(rs(3)) Then
                                                                    Do Until rs(3).EOF
                                                                        ' Each child row gets the same key change as its
                                                                        ' t_0011 line.
                                                                        If rsF.AddNew(rs(2)) Then
                                                                            For Each fld In rs(3).Fields
                                                                                rs(2).Fields(fld.Name).Value = rs(3).Fields(fld.Name).Value
                                                                            Next

                                                                            If int000 <> -1 Then
                                                                                rs(2).Fields("tin000").Value = CByte(tin000 + bytToID)
                                                                                rs(2).Fields("int000").Value = int000
                                                                            Else
                                                                                rs(2).Fields("tin000").Value = CShort(frm.intTool + bytToID)
                                                                            End If

                                                                            If rsF.Update(rs(2)) Then
                                                                            Else
                                                                                ' Codes 35 to 40 come from the child copy in the
                                                                                ' t_0011 pass.
                                                                                Log(35, rsF.Exception, EventLogEntryType.Warning)
                                                                                rsF.CancelUpdate(rs(2))
                                                                                E000Upd = False
                                                                                Exit Function
                                                                            End If
                                                                        Else
                                                                            Log(36, rsF.Exception, EventLogEntryType.Warning)
                                                                            E000Upd = False
                                                                            Exit Function
                                                                        End If

                                                                        rs(3).MoveNext()
                                                                    Loop
                                                                End If
                                                            Catch exc As System.Exception
                                                                Log(37, exc.Message, EventLogEntryType.Error)
                                                                E000Upd = False
                                                                Exit Function
                                                            Finally
                                                                ' rs(3) is closed before rs(2) for every child
                                                                ' table, so the next iteration of the 12 to 13 loop
                                                                ' can open both again.
                                                                rsF.Close(rs(3))
                                                            End Try
                                                        Else
                                                            Log(38, rsF.Exception, EventLogEntryType.Warning)
                                                            E000Upd = False
                                                            Exit Function
                                                        End If
                                                    Catch exc As System.Exception
                                                        Log(39, exc.Message, EventLogEntryType.Error)
                                                        E000Upd = False
                                                        Exit Function
                                                    Finally
                                                        rsF.Close(rs(2))
                                                    End Try
                                                Else
                                                    Log(40, rsF.Exception, EventLogEntryType.Warning)
                                                    E000Upd = False
                                                    Exit Function
                                                End If
                                            Next

                                            ' The t_0011 line itself is appended only after its
                                            ' t_0012 and t_0013 rows have been replaced.
                                            If rsF.AddNew(rs(0)) Then
                                                ' rs(1) is still on the same line at this point,
                                                ' because only rs(3) moved during the child loop.
                                                For Each fld In rs(1).Fields
                                                    rs(0).Fields(fld.Name).Value = rs(1).Fields(fld.Name).Value
                                                Next

                                                If int000 <> -1 Then
                                                    rs(0).Fields("tin000").Value = CByte(tin000 + bytToID)
                                                    rs(0).Fields("int000").Value = int000
                                                Else
                                                    rs(0).Fields("tin000").Value = CShort(frm.intTool + bytToID)
                                                End If

                                                ' Codes 41 and 42 are failures of the t_0011 line's
                                                ' own save and AddNew. Its children are already
                                                ' saved by then.
                                                If rsF.Update(rs(0)) Then
                                                Else
                                                    Log(41, rsF.Exception, EventLogEntryType.Warning)
                                                    rsF.CancelUpdate(rs(0))
                                                    E000Upd = False
                                                    Exit Function
                                                End If
                                            Else
                                                Log(42, rsF.Exception, EventLogEntryType.Warning)
                                                E000Upd = False
                                                Exit Function
                                            End If

                                        End If

                                        ' Lines skipped by the existence test also reach this
                                        ' point, with no delete and no copy.
                                        rs(1).MoveNext()
                                    Loop
                                End If
                            Catch exc As System.Exception
                                Log(43, exc.Message, EventLogEntryType.Error)
                                E000Upd = False
                                Exit Function
                            Finally
                                rsF.Close(rs(1))
                            End Try
                        Else
                            Log(44, rsF.Exception, EventLogEntryType.Warning)
                            E000Upd = False
                            Exit Function
                        End If
                    Catch exc As System.Exception
                        Log(45, exc.Message, EventLogEntryType.Error)
                        E000Upd = False
                        Exit Function
                    Finally
                        ' Closing rs(0) ends the mode 1 and 3 work; the billing pass reopens it
                        ' for its own tables.
                        rsF.Close(rs(0))
                    End Try
                Else
                    Log(46, rsF.Exception, EventLogEntryType.Warning)
                    E000Upd = False
                    Exit Function
                End If


        End Select

        '<:) Los tables de Fact's + MRP
        'Presup., Fact's Contado C/TAX., Fact's Credito C/TAX., Fact's de Deposito C/TAX., NC/ND de Contado, MRP.
        For intTbl = 1 To intLast_Tbl
            ' Choose is 1-based over six table numbers; for example, intTbl 3 gives 50 and
            ' "t_0050". intLast_Tbl must equal the number of entries listed here.
            intTblNo = CShort(Choose(intTbl, 40, 45, 50, 51, 55, 60))

            ' The chosen number is formatted the same way as the other table numbers, so 45 gives
            ' "t_0045".
            str001 = SQL_SELECT_FROM("t_" & VB6.Format(intTblNo, "0000"))

            If rsF.Open(My.Settings.ADODB_ConnectionClass, rs(0), str001, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                Try
                    str001 = SQL_SELECT_FROM("t_" & VB6.Format(intTblNo, "0000")) & _
                             " WHERE tin000 = " & CShort(frm.intTool + bytFromID) & _
                             " AND int000 = " & frm.lngUID

                    ' Source rows use the same tool offset and document as every other pass.
                    If rsF.Open(My.Settings.ADODB_ConnectionClass, rs(1), str001, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            If rsF.MoveFirst(rs(1)) Then
                                Do Until rs(1).EOF

                                    ' The billing tables follow the first pass's rule: one delete
                                    ' per source row, and only when copying from ID 10 into
                                    ' another document.
                                    If bytFromID = 10 And int000 <> -1 Then
                                        str001 = "DELETE FROM " & "t_" & VB6.Format(intTblNo, "0000") & _
                                                 " WHERE tin000 = " & CByte(tin000 + bytToID) & _
                                                 " AND int000 = " & int000 & _
                                                 " AND int001 = " & rs(1).Fields("int001").Value

                                        cmm.CommandType = ADODB.CommandTypeEnum.adCmdText
                                        cmm.CommandText = str001
                                        If cmm.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                        Else
                                            Log(47, cmm.Exception, EventLogEntryType.Warning)
                                            E000Upd = False
                                            Exit Function
                                        End If
                                    End If

                                    ' Every source row is copied here, with no value filter.
                                    If rsF.AddNew(rs(0)) Then
                                        For Each fld In rs(1).Fields
                                            rs(0).Fields(fld.Name).Value = rs(1).Fields(fld.Name).Value
                                        Next

                                        If int000 <> -1 Then
                                            rs(0).Fields("tin000").Value = CByte(tin000 + bytToID)
                                            rs(0).Fields("int000").Value = int000
                                        Else
                                            rs(0).Fields("tin000").Value = CShort(frm.intTool + bytToID)
                                        End If

                                        If rsF.Update(rs(0)) Then
                                        Else
                                            ' Codes 47 to 53 belong to the billing pass; the log
                                            ' does not record which of the six tables was current.
                                            Log(48, rsF.Exception, EventLogEntryType.Warning)
                                            rsF.CancelUpdate(rs(0))
                                            E000Upd = False
                                            Exit Function
                                        End If
                                    Else
                                        Log(49, rsF.Exception, EventLogEntryType.Warning)
                                        E000Upd = False
                                        Exit Function
                                    End If

                                    ' One step per source row, after its delete and insert, so
                                    ' each row is handled exactly once.
                                    rs(1).MoveNext()
                                Loop
                            End If
                        Catch exc As System.Exception
                            Log(50, exc.Message, EventLogEntryType.Error)
                            E000Upd = False
                            Exit Function
                        Finally
                            rsF.Close(rs(1))
                        End Try
                    Else
                        Log(51, rsF.Exception, EventLogEntryType.Warning)
                        E000Upd = False
                        Exit Function
                    End If
                Catch exc As System.Exception
                    Log(52, exc.Message, EventLogEntryType.Error)
                    E000Upd = False
                    Exit Function
                Finally
                    ' rs(0) is closed before the loop picks the next billing table from Choose.
                    rsF.Close(rs(0))
                End Try
            Else
                Log(53, rsF.Exception, EventLogEntryType.Warning)
                E000Upd = False
                Exit Function
            End If
        Next

        '<:( Los SUBRENTALES tables ;)
        For intTbl = intFirst_Sbr To intLast_Sbr
            ' This pass never deletes at the target, even when bytFromID is 10, so rows already
            ' there are not cleared before the copy.
            str001 = SQL_SELECT_FROM("t_" & VB6.Format(intTbl, "0000"))

            ' Same open-copy-close cycle as the billing pass, but without the delete step.
            If rsF.Open(My.Settings.ADODB_ConnectionClass, rs(0), str001, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                Try
                    str001 = SQL_SELECT_FROM("t_" & VB6.Format(intTbl, "0000")) & _
                             " WHERE tin000 = " & CShort(frm.intTool + bytFromID) & _
                             " AND int000 = " & frm.lngUID

                    If rsF.Open(My.Settings.ADODB_ConnectionClass, rs(1), str001, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            If rsF.MoveFirst(rs(1)) Then
                                Do Until rs(1).EOF
                                    ' Rows are appended in the order they are read, with no filter
                                    ' on their values.
                                    If rsF.AddNew(rs(0)) Then
                                        For Each fld In rs(1).Fields
                                            rs(0).Fields(fld.Name).Value = rs(1).Fields(fld.Name).Value
                                        Next

                                        If int000 <> -1 Then
                                            rs(0).Fields("tin000").Value = CByte(tin000 + bytToID)
                                            rs(0).Fields("int000").Value = int000
                                        Else
                                            rs(0).Fields("tin000").Value = CShort(frm.intTool + bytToID)
                                        End If

                                        If rsF.Update(rs(0)) Then
                                        Else
                                            ' Codes 54 to 59 belong to this last pass.
                                            Log(54, rsF.Exception, EventLogEntryType.Warning)
                                            rsF.CancelUpdate(rs(0))
                                            E000Upd = False
                                            Exit Function
                                        End If
                                    Else
                                        Log(55, rsF.Exception, EventLogEntryType.Warning)
                                        E000Upd = False
                                        Exit Function
                                    End If

                                    rs(1).MoveNext()
                                Loop
                            End If
                        Catch exc As System.Exception
                            ' An overflow in CByte or CShort while the key is rewritten is logged
                            ' here with code 56.
                            Log(56, exc.Message, EventLogEntryType.Error)
                            E000Upd = False
                            Exit Function
                        Finally
                            rsF.Close(rs(1))
                        End Try
                    Else
                        Log(57, rsF.Exception, EventLogEntryType.Warning)
                        E000Upd = False
                        Exit Function
                    End If
                Catch exc As System.Exception
                    Log(58, exc.Message, EventLogEntryType.Error)
                    E000Upd = False
                    Exit Function
                Finally
                    rsF.Close(rs(0))
                End Try
            Else
                ' A failure here leaves in place every row written by the earlier passes.
                Log(59, rsF.Exception, EventLogEntryType.Warning)
                E000Upd = False
                Exit Function
            End If
        Next

        ' Reached only when every pass has finished; every failure path above has already returned
        ' False.
        E000Upd = True
    End Function

End Module
