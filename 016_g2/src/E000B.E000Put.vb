' Copies the rows that one ID holds for the form's UID into the same UID under a second ID,
' working through a fixed list of database tables. For each table, the whole table is opened as an
' updatable target and the rows with tin000 = intTool + bytFromID and int000 = lngUID are read as
' the source. Each source row is then added back with all columns copied and tin000 set to intTool
' + bytToID. Tables are visited in a set order: t_0030 to t_0038 with per-table value filters,
' then a branch on frm.intMode, then six filing tables, then t_0100 to t_0105. One Recordset
' helper and one Command helper serve every step, and the first failure logs a numbered entry and
' returns False.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module E000B

    ''' <summary>
    ''' Returns True only when every table step below finishes without a failed open, add, update,
    ''' delete or exception; any of those returns False at once. The two ID arguments are offsets
    ''' added to frm.intTool. With intTool 100, bytFromID 1 and bytToID 3, rows with tin000 = 101
    ''' are copied as rows with tin000 = 103. frm also supplies lngUID for the int000 filter and
    ''' intMode for the branch. The method issues no rollback of its own for rows added before a
    ''' failure.
    ''' </summary>
    Public Function E000Put(ByRef frm As E000F, ByRef bytFromID As Byte, ByRef bytToID As Byte) As Boolean
        'Lee todos los datos de un ID y los agrega al mismo UID en el activo ID
        Dim rs As New ADODB_Processing.Recordset
        ' Used only in the modes 1 and 3 branch, where it runs the DELETE statements that clear
        ' destination rows in t_0011, t_0012 and t_0013 before they are copied again. Execute
        ' returns False on failure, and the error text is read from its Exception.
        Dim cms As New ADODB_Processing.Command
        ' Both strings are scratch space whose roles change between sections. In the first loop,
        ' tinTo holds the unfiltered target query. In later sections, tinTo holds the table name
        ' and tinFrom the query text.
        Dim tinFrom, tinTo As String
        ' Shared counter for every loop in the method, including the inner For over 12 and 13 in
        ' the t_0011 section, which overwrites it. Each later loop sets it again before use.
        Dim Active As Short
        Dim tblFiling As Short
        ' Holds the value column name in the first loop, then DELETE text and table names in the
        ' t_0011 section.
        Dim sqlOP As String
        Dim field As ADODB.Field
        ' Four slots, 0 to 3, which start as Nothing and are passed to rs.Open before any use.
        ' Slot 0 is the updatable target and slot 1 the filtered read-only source of the current
        ' table. Slots 2 and 3 are the same pair for nested child tables, so a child copy can run
        ' while slots 0 and 1 stay open on the parent.
        Dim Tbl(3) As ADODB.Recordset
        ' Keeps int001 of the current flagged t_0010 row, so the nested t_0012 query selects only
        ' that row's children.
        Dim Estudy08int As Integer

        ' Nine value tables, t_0030 through t_0038, are copied first, each with its own rule for
        ' which rows to skip.
        Active = 30
        Do While Active <= 38
            ' Choose is 1-based, so Active - 30 + 1 maps 30 to the first name and 38 to the ninth.
            ' For Active 34 the index is 5, giving "int" and the column name "int010", whose value
            ' decides below whether a row is copied.
            sqlOP = Choose(Active - 30 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & "010"

            ' Format with "0000" zero-pads to four digits, so Active 30 gives "t_0030". The target
            ' query has no WHERE, so this recordset covers the whole table and only receives new
            ' rows.
            tinFrom = "t_" & VB6.Format(Active, "0000")
            tinTo = SQL_SELECT_FROM(tinFrom)

            ' A dynamic cursor with optimistic locking is opened so that AddNew and Update can be
            ' called on the target; a False result ends the method with code 10.
            If rs.Open(My.Settings.ADODB_ConnectionClass, Tbl(0), tinTo, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                Try
                    'sentencia SQL
                    '=============
                    tinFrom = "t_" & VB6.Format(Active, "0000")
                    ' Because + binds tighter than &, the two numbers are summed before being
                    ' joined to the text. For example, intTool 100 and bytFromID 1 produce "WHERE
                    ' tin000 = 101 AND int000 = " followed by lngUID. This source is opened
                    ' forward-only and read-only, which suffices because it is read front to back
                    ' once.
                    tinFrom = SQL_SELECT_FROM(tinFrom) & _
                        " WHERE tin000 = " & frm.intTool + bytFromID & _
                        " AND int000 = " & frm.lngUID
                    'Utilizo open para filtrar el SQL
                    '================================
                    If rs.Open(My.Settings.ADODB_ConnectionClass, Tbl(1), tinFrom, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            'Recorro los registros del rs
                            '============================
                            If rs.MoveFirst(Tbl(1)) Then
                                Do While Not Tbl(1).EOF
                                    ' Active still holds the current table number, so it selects
                                    ' the filter applied to each source row.
                                    Select Case Active
                                        Case 30, 31, 33, 34, 38
                                            ' For tables 30, 31, 33, 34 and 38, a row is copied
                                            ' only when its value column is neither Null nor 0.
                                            ' The nested If keeps the <> 0 comparison off Null
                                            ' values.
                                            If Not IsDBNull(Tbl(1).Fields(sqlOP).Value) Then
                                                If Tbl(1).Fields(sqlOP).Value <> 0 Then
                                                    ' AddNew starts a pending row on the target. Its
                                                    ' failure logs code 2 rather than the 1 used for a
                                                    ' failed save, so the log tells the two apart.
                                                    If rs.AddNew(Tbl(0)) Then
                                                        For Each field In Tbl(1).Fields
                                                            ' Copies every column by name, which lines up
                                                            ' because source and target come from the same
                                                            ' table. A name missing from the target recordset
                                                            ' would raise, and the Catch below would turn that
                                                            ' into a logged False.
                                                            Tbl(0).Fields(field.Name).Value = Tbl(1).Fields(field.Name).Value
                                                        Next

                                                        ' Overwrites the copied tin000, the one column
                                                        ' changed from the source row. int000 keeps lngUID,
                                                        ' so the new row belongs to the same UID under the
                                                        ' destination ID; for example, with intTool 100 and
                                                        ' bytToID 3, tin000 101 becomes 103.
                                                        Tbl(0).Fields("tin000").Value = frm.intTool + bytToID

                                                        'Update failed
                                                        '=============
                                                        If Not rs.Update(Tbl(0)) Then
                                                            ' CancelUpdate discards the pending new row before
                                                            ' returning, so the Finally blocks do not close the
                                                            ' target with a half-built row still pending.
                                                            Log(1, rs.Exception, EventLogEntryType.Warning)
                                                            rs.CancelUpdate(Tbl(0))
                                                            Return False
                                                        End If
                                                    Else
                                                        Log(2, rs.Exception, EventLogEntryType.Warning)
                                                        Return False
                                                    End If
                                                End If
                                            End If
                                        ' Tables 32 and 35 have no value test, so every one of
                                        ' their source rows is copied.
                                        Case 32, 35
                                            If rs.AddNew(Tbl(0)) Then
                                                For Each field In Tbl(1).Fields
                                                    Tbl(0).Fields(field.Name).Value = Tbl(1).Fields(field.Name).Value
                                                Next

                                                Tbl(0).Fields("tin000").Value = frm.intTool + bytToID

                                                'Update failed
                                                '=============
                                                If Not rs.Update(Tbl(0)) Then
                                                    Log(3, rs.Exception, EventLogEntryType.Warning)
                                                    rs.CancelUpdate(Tbl(0))
                                                    Return False
                                                End If
                                            Else
                                                Log(4, rs.Exception, EventLogEntryType.Warning)
                                                Return False
                                            End If
                                        Case 36, 37
                                            If Not IsDBNull(Tbl(1).Fields(sqlOP).Value) Then
                                                ' For tables 36 and 37, Len is the test: a zero
                                                ' length reads as False and skips the row. Null and
                                                ' empty values are therefore both left out, and any
                                                ' non-empty value is copied.
                                                If Len(Tbl(1).Fields(sqlOP).Value) Then
                                                    If rs.AddNew(Tbl(0)) Then
                                                        For Each field In Tbl(1).Fields
                                                            Tbl(0).Fields(field.Name).Value = Tbl(1).Fields(field.Name).Value
                                                        Next

                                                        Tbl(0).Fields("tin000").Value = frm.intTool + bytToID

                                                        'Update failed
                                                        '=============
                                                        If Not rs.Update(Tbl(0)) Then
                                                            Log(5, rs.Exception, EventLogEntryType.Warning)
                                                            rs.CancelUpdate(Tbl(0))
                                                            Return False
                                                        End If
                                                    Else
                                                        Log(6, rs.Exception, EventLogEntryType.Warning)
                                                        Return False
                                                    End If
                                                End If
                                            End If
                                    End Select

                                    ' MoveNext sits outside the Select, so every source row
                                    ' advances the cursor, including rows a filter skipped;
                                    ' without it the loop would never reach EOF.
                                    Tbl(1).MoveNext()
                                Loop
                            End If
                        Catch ex As Exception
                            ' Exceptions are logged as errors with their message, while helper
                            ' calls that return False are logged as warnings with the helper's
                            ' Exception text. The same split holds in every section below.
                            Log(7, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            ' Finally also runs on the Return False paths above, so the source
                            ' recordset is closed before the function exits. The outer Finally
                            ' then closes the target, giving the inner-then-outer close order used
                            ' throughout.
                            rs.Close(Tbl(1))
                        End Try
                    Else
                        Log(8, rs.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                Catch ex As Exception
                    Log(9, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    rs.Close(Tbl(0))
                End Try
            Else
                Log(10, rs.Exception, EventLogEntryType.Warning)
                Return False
            End If
            ' Reaching this line means the current table was either fully copied or skipped by
            ' MoveFirst, because every failure path returns.
            Active = Active + 1
        Loop

        ' Only intMode values 0 to 3 have a branch; any other value goes straight to the filing
        ' tables.
        Select Case frm.intMode
            Case 0, 2      'Journal, sales, purchases
                ' Modes 0 and 2 copy t_0010 to t_0013 as flat tables, with no row filter and no
                ' prior delete.
                For Active = 10 To 13
                    tinTo = "t_" & VB6.Format(Active, "0000")
                    tinFrom = SQL_SELECT_FROM(tinTo)

                    ' Uses the same two-slot pattern as above, with the whole table as target in
                    ' slot 0 and the source ID's rows for this UID in slot 1; failures here log
                    ' codes 11 to 16.
                    If rs.Open(My.Settings.ADODB_ConnectionClass, Tbl(0), tinFrom, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                        Try
                            'sentencia SQL
                            '=============
                            tinTo = "t_" & VB6.Format(Active, "0000")
                            tinFrom = SQL_SELECT_FROM(tinTo) & _
                                " WHERE tin000 = " & frm.intTool + bytFromID & _
                                " AND int000 = " & frm.lngUID
                            'Utilizo open para filtrar el SQL
                            '================================
                            If rs.Open(My.Settings.ADODB_ConnectionClass, Tbl(1), tinFrom, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                Try
                                    'Recorro los registros del rs
                                    '============================
                                    If rs.MoveFirst(Tbl(1)) Then
                                        Do While Not Tbl(1).EOF
                                            'Inserto los datos en la tabla t0000
                                            '===================================
                                            If rs.AddNew(Tbl(0)) Then
                                                For Each field In Tbl(1).Fields
                                                    Tbl(0).Fields(field.Name).Value = Tbl(1).Fields(field.Name).Value
                                                Next

                                                Tbl(0).Fields("tin000").Value = frm.intTool + bytToID

                                                'Update failed
                                                '=============
                                                If Not rs.Update(Tbl(0)) Then
                                                    Log(11, rs.Exception, EventLogEntryType.Warning)
                                                    rs.CancelUpdate(Tbl(0))
                                                    Return False
                                                End If
                                            Else
                                                Log(12, rs.Exception, EventLogEntryType.Warning)
                                                Return False
                                            End If

                                            ' Advances the source. At EOF the For moves on to the
                                            ' next table number.
                                            Tbl(1).MoveNext()
                                        Loop
                                    End If
                                Catch ex As Exception
                                    Log(13, ex.Message, EventLogEntryType.Error)
                                    Return False
                                Finally
                                    rs.Close(Tbl(1))
                                End Try
                            Else
                                Log(14, rs.Exception, EventLogEntryType.Warning)
                                Return False
                            End If
                        Catch ex As Exception
                            Log(15, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            rs.Close(Tbl(0))
                        End Try
                    Else
                        Log(16, rs.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                Next
                Exit Select
            ' Modes 1 and 3 copy t_0010 first, and each flagged row also copies its t_0012
            ' children. Then t_0011 is copied, and its children in t_0012 and t_0013 are deleted
            ' on the destination and copied again.
            Case 1, 3           'Studies
                'Se agrega la tabla t_0010
                '=========================
                tinTo = "t_0010"
                tinFrom = SQL_SELECT_FROM(tinTo)

                If rs.Open(My.Settings.ADODB_ConnectionClass, Tbl(0), tinFrom, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                    Try
                        'sentencia SQL
                        '=============
                        tinTo = "t_0010"
                        tinFrom = SQL_SELECT_FROM(tinTo) & _
                            " WHERE tin000 = " & frm.intTool + bytFromID & _
                            " AND int000 = " & frm.lngUID
                        'Utilizo open para filtrar el SQL
                        '================================
                        If rs.Open(My.Settings.ADODB_ConnectionClass, Tbl(1), tinFrom, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                            Try
                                'Recorro los registros del rs
                                '============================
                                If rs.MoveFirst(Tbl(1)) Then
                                    Do While Not Tbl(1).EOF
                                        'Inserto los datos en la tabla t0000
                                        '===================================
                                        If rs.AddNew(Tbl(0)) Then
                                            For Each field In Tbl(1).Fields
                                                Tbl(0).Fields(field.Name).Value = Tbl(1).Fields(field.Name).Value
                                            Next

                                            ' The parent row is saved before its children are
                                            ' copied, so a failure in the child copy happens after
                                            ' this parent was already added under the destination
                                            ' ID.
                                            Tbl(0).Fields("tin000").Value = frm.intTool + bytToID

                                            'Update failed
                                            '=============
                                            If Not rs.Update(Tbl(0)) Then
                                                Log(17, rs.Exception, EventLogEntryType.Warning)
                                                rs.CancelUpdate(Tbl(0))
                                                Return False
                                            End If
                                        Else
                                            Log(18, rs.Exception, EventLogEntryType.Warning)
                                            Return False
                                        End If

                                        ' Only source rows whose sin002 equals -1 have children
                                        ' copied; other rows are copied alone. The value is read
                                        ' from slot 1, which still points at the row just copied.
                                        If Tbl(1).Fields("sin002").Value = -1 Then
                                            ' Captured before slots 2 and 3 are opened, so the
                                            ' child query below uses this parent's int001.
                                            Estudy08int = Tbl(1).Fields("int001").Value

                                            'Se agrega la tabla t_0012
                                            '=========================
                                            tinTo = "t_0012"
                                            tinFrom = SQL_SELECT_FROM(tinTo)

                                            ' The child target is opened and closed again for each
                                            ' flagged parent row, while the parent pair stays open
                                            ' in slots 0 and 1.
                                            If rs.Open(My.Settings.ADODB_ConnectionClass, Tbl(2), tinFrom, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                                                Try
                                                    'sentencia SQL
                                                    '=============
                                                    tinTo = "t_0012"
                                                    ' Children are matched on the same source ID and UID
                                                    ' plus the parent's int001, and ORDER BY int002
                                                    ' makes them be added in int002 order. With int001
                                                    ' 7, the query ends "AND int001 = 7 ORDER BY
                                                    ' int002".
                                                    tinFrom = SQL_SELECT_FROM(tinTo) & _
                                                        " WHERE tin000 = " & frm.intTool + bytFromID & _
                                                        " AND int000 = " & frm.lngUID & _
                                                        " AND int001 = " & Estudy08int & _
                                                        " ORDER BY int002"
                                                    'Utilizo open para filtrar el SQL
                                                    '================================
                                                    If rs.Open(My.Settings.ADODB_ConnectionClass, Tbl(3), tinFrom, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                        Try
                                                            'Recorro los registros del rs
                                                            '============================
                                                            If rs.MoveFirst(Tbl(3)) Then
                                                                Do While Not Tbl(3).EOF
                                                                    'Inserto los datos en la tabla t0000
                                                                    '===================================
                                                                    If rs.AddNew(Tbl(2)) Then
                                                                        For Each field In Tbl(3).Fields
                                                                            Tbl(2).Fields(field.Name).Value = Tbl(3).Fields(field.Name).Value
                                                                        Next

                                                                        ' int000 and int001 are copied unchanged, so the
                                                                        ' children keep the keys that matched them to their
                                                                        ' parent and only tin000 moves to the destination
                                                                        ' ID.
                                                                        Tbl(2).Fields("tin000").Value = frm.intTool + bytToID

                                                                        'Update failed
                                                                        '=============
                                                                        If Not rs.Update(Tbl(2)) Then
                                                                            Log(19, rs.Exception, EventLogEntryType.Warning)
                                                                            rs.CancelUpdate(Tbl(2))
                                                                            Return False
                                                                        End If
                                                                    Else
                                                                        Log(20, rs.Exception, EventLogEntryType.Warning)
                                                                        Return False
                                                                    End If
                                                                    Tbl(3).MoveNext()
                                                                Loop
                                                            End If
                                                        Catch ex As Exception
                                                            Log(21, ex.Message, EventLogEntryType.Error)
                                                            Return False
                                                        Finally
                                                            ' Slot 3 is closed before slot 2, and both before
                                                            ' the parent cursor moves on, so the next flagged
                                                            ' parent opens fresh child recordsets.
                                                            rs.Close(Tbl(3))
                                                        End Try
                                                    Else
                                                        Log(22, rs.Exception, EventLogEntryType.Warning)
                                                        Return False
                                                    End If
                                                Catch ex As Exception
                                                    Log(23, ex.Message, EventLogEntryType.Error)
                                                    Return False
                                                Finally
                                                    rs.Close(Tbl(2))
                                                End Try
                                            Else
                                                Log(24, rs.Exception, EventLogEntryType.Warning)
                                                Return False
                                            End If
                                        End If

                                        ' Advances the t_0010 source only after the row and any
                                        ' children are done.
                                        Tbl(1).MoveNext()
                                    Loop
                                End If
                            Catch ex As Exception
                                Log(25, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                rs.Close(Tbl(1))
                            End Try
                        Else
                            Log(26, rs.Exception, EventLogEntryType.Warning)
                            Return False
                        End If
                    Catch ex As Exception
                        Log(27, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        ' Once slot 0 closes here, slots 0 and 1 can be reopened for the t_0011
                        ' section below.
                        rs.Close(Tbl(0))
                    End Try
                Else
                    Log(28, rs.Exception, EventLogEntryType.Warning)
                    Return False
                End If

                'Se agrega la tabla t_0011
                '=========================
                tinTo = "t_0011"
                ' t_0011 follows the same parent and child shape. For each source row, the
                ' destination copies are deleted first, its children in t_0012 and t_0013 are then
                ' recopied, and the parent row is added last.
                tinFrom = SQL_SELECT_FROM(tinTo)

                If rs.Open(My.Settings.ADODB_ConnectionClass, Tbl(0), tinFrom, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                    Try
                        'sentencia SQL
                        '=============
                        tinTo = "t_0011"
                        tinFrom = SQL_SELECT_FROM(tinTo) & _
                            " WHERE tin000 = " & frm.intTool + bytFromID & _
                            " AND int000 = " & frm.lngUID
                        'Utilizo open para filtrar el SQL
                        '================================
                        If rs.Open(My.Settings.ADODB_ConnectionClass, Tbl(1), tinFrom, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                            Try
                                'Recorro los registros del rs
                                '============================
                                If rs.MoveFirst(Tbl(1)) Then
                                    ' Each t_0011 source row is handled as one unit keyed by its
                                    ' int001. The DELETE text is built from that value with the
                                    ' destination ID, not the source ID.
                                    Do While Not Tbl(1).EOF
                                        'Se borra todo para que se generen nuevamente al guardar
                                        '=======================================================
                                        sqlOP = "DELETE FROM t_0011 WHERE tin000 = " & frm.intTool + bytToID & _
                                            " AND int000 = " & frm.lngUID & _
                                            " AND int001 = " & Tbl(1).Fields("int001").Value
                                        ' cms is reused for each DELETE; only the text CommandType
                                        ' and the new CommandText are set between calls.
                                        With cms
                                            .CommandType = ADODB.CommandTypeEnum.adCmdText
                                            .CommandText = sqlOP
                                        End With

                                        ' The Then branch is empty, so only a False result acts:
                                        ' it logs code 29 with the command's Exception and ends
                                        ' the method.
                                        If cms.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                        Else
                                            Log(29, cms.Exception, EventLogEntryType.Warning)
                                            Return False
                                        End If

                                        'Se borran de las tablas Gantt
                                        '=============================
                                        For Active = 12 To 13
                                            ' Active is reused as the child table number, 12 then
                                            ' 13. The DELETE removes destination rows with this
                                            ' int001 and UID, including any t_0012 rows with a
                                            ' matching int001 that the t_0010 pass added, before
                                            ' the source children are copied again.
                                            sqlOP = "DELETE FROM t_" & VB6.Format(Active, "0000") & " WHERE tin000 = " & frm.intTool + bytToID & _
                                                " AND int000 = " & frm.lngUID & _
                                                " AND int001 = " & Tbl(1).Fields("int001").Value
                                            With cms
                                                .CommandType = ADODB.CommandTypeEnum.adCmdText
                                                .CommandText = sqlOP
                                            End With

                                            If cms.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                            Else
                                                Log(30, cms.Exception, EventLogEntryType.Warning)
                                                Return False
                                            End If

                                            ' sqlOP now holds the child table name, such as
                                            ' "t_0012" when Active is 12, because its DELETE has
                                            ' already run.
                                            sqlOP = "t_" & VB6.Format(Active, "0000")
                                            tinFrom = SQL_SELECT_FROM(sqlOP)

                                            ' The t_0010 section closed slots 2 and 3, so the
                                            ' child pair is opened in them again while the t_0011
                                            ' pair stays in slots 0 and 1.
                                            If rs.Open(My.Settings.ADODB_ConnectionClass, Tbl(2), tinFrom, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                                                Try
                                                    'sentencia SQL
                                                    '=============
                                                    sqlOP = "t_" & VB6.Format(Active, "0000")
                                                    ' Reads the source ID's child rows with the same UID
                                                    ' and int001 as the current t_0011 row. Unlike the
                                                    ' t_0012 query in the t_0010 pass, no ORDER BY is
                                                    ' given.
                                                    tinFrom = SQL_SELECT_FROM(sqlOP) & _
                                                        " WHERE tin000 = " & frm.intTool + bytFromID & _
                                                        " AND int000 = " & frm.lngUID & _
                                                        " AND int001 = " & Tbl(1).Fields("int001").Value
                                                    'Utilizo open para filtrar el SQL
                                                    '================================
                                                    If rs.Open(My.Settings.ADODB_ConnectionClass, Tbl(3), tinFrom, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                                        Try
                                                            'Recorro los registros del rs
                                                            '============================
                                                            If rs.MoveFirst(Tbl(3)) Then
                                                                Do While Not Tbl(3).EOF
                                                                    'Inserto los datos en la tabla t0000
                                                                    '===================================
                                                                    If rs.AddNew(Tbl(2)) Then
                                                                        For Each field In Tbl(3).Fields
                                                                            Tbl(2).Fields(field.Name).Value = Tbl(3).Fields(field.Name).Value
                                                                        Next

                                                                        Tbl(2).Fields("tin000").Value = frm.intTool + bytToID

                                                                        'Update failed
                                                                        '=============
                                                                        If Not rs.Update(Tbl(2)) Then
                                                                            Log(31, rs.Exception, EventLogEntryType.Warning)
                                                                            rs.CancelUpdate(Tbl(2))
                                                                            Return False
                                                                        End If
                                                                    Else
                                                                        Log(32, rs.Exception, EventLogEntryType.Warning)
                                                                        Return False
                                                                    End If
                                                                    Tbl(3).MoveNext()
                                                                Loop
                                                            End If
                                                        Catch ex As Exception
                                                            Log(33, ex.Message, EventLogEntryType.Error)
                                                            Return False
                                                        Finally
                                                            rs.Close(Tbl(3))
                                                        End Try
                                                    Else
                                                        Log(34, rs.Exception, EventLogEntryType.Warning)
                                                        Return False
                                                    End If
                                                Catch ex As Exception
                                                    Log(35, ex.Message, EventLogEntryType.Error)
                                                    Return False
                                                Finally
                                                    ' Closing slot 2 here means each of the two child
                                                    ' tables is opened and closed once per t_0011 source
                                                    ' row.
                                                    rs.Close(Tbl(2))
                                                End Try
                                            Else
                                                Log(36, rs.Exception, EventLogEntryType.Warning)
                                                Return False
                                            End If
                                        Next

                                        ' The parent t_0011 row is added only after both child
                                        ' tables have been cleared and recopied. The DELETE above
                                        ' already removed any destination row with this int001, so
                                        ' the add does not sit beside an earlier copy.
                                        If rs.AddNew(Tbl(0)) Then
                                            For Each field In Tbl(1).Fields
                                                Tbl(0).Fields(field.Name).Value = Tbl(1).Fields(field.Name).Value
                                            Next

                                            Tbl(0).Fields("tin000").Value = frm.intTool + bytToID

                                            'Update failed
                                            '=============
                                            If Not rs.Update(Tbl(0)) Then
                                                Log(37, rs.Exception, EventLogEntryType.Warning)
                                                rs.CancelUpdate(Tbl(0))
                                                Return False
                                            End If
                                        Else
                                            Log(38, rs.Exception, EventLogEntryType.Warning)
                                            Return False
                                        End If

                                        ' Moves to the next t_0011 source row, which repeats the
                                        ' delete, child copy and add for its own int001.
                                        Tbl(1).MoveNext()
                                    Loop
                                End If
                            Catch ex As Exception
                                Log(39, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                rs.Close(Tbl(1))
                            End Try
                        Else
                            Log(40, rs.Exception, EventLogEntryType.Warning)
                            Return False
                        End If
                    Catch ex As Exception
                        Log(41, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        rs.Close(Tbl(0))
                    End Try
                Else
                    Log(42, rs.Exception, EventLogEntryType.Warning)
                    Return False
                End If

        End Select

        'Filing
        '======
        For Active = 1 To 6
            ' Choose picks the filing table numbers in order: Active 1 gives 40 and Active 4 gives
            ' 51, which Format turns into "t_0051". tblFiling holds the number while Active stays
            ' the loop index.
            tblFiling = Choose(Active, 40, 45, 50, 51, 55, 60)

            tinTo = "t_" & VB6.Format(tblFiling, "0000")
            tinFrom = SQL_SELECT_FROM(tinTo)

            ' Filing tables run in every mode, with the same whole-table target, filtered source
            ' and tin000 retag; failures log codes 43 to 48.
            If rs.Open(My.Settings.ADODB_ConnectionClass, Tbl(0), tinFrom, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                Try
                    'sentencia SQL
                    '=============
                    tinTo = "t_" & VB6.Format(tblFiling, "0000")
                    tinFrom = SQL_SELECT_FROM(tinTo) & _
                        " WHERE tin000 = " & frm.intTool + bytFromID & _
                        " AND int000 = " & frm.lngUID
                    'Utilizo open para filtrar el SQL
                    '================================
                    If rs.Open(My.Settings.ADODB_ConnectionClass, Tbl(1), tinFrom, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            'Recorro los registros del rs
                            '============================
                            If rs.MoveFirst(Tbl(1)) Then
                                Do While Not Tbl(1).EOF
                                    'Inserto los datos en la tabla t0000
                                    '===================================
                                    If rs.AddNew(Tbl(0)) Then
                                        For Each field In Tbl(1).Fields
                                            Tbl(0).Fields(field.Name).Value = Tbl(1).Fields(field.Name).Value
                                        Next

                                        Tbl(0).Fields("tin000").Value = frm.intTool + bytToID

                                        'Update failed
                                        '=============
                                        If Not rs.Update(Tbl(0)) Then
                                            Log(43, rs.Exception, EventLogEntryType.Warning)
                                            rs.CancelUpdate(Tbl(0))
                                            Return False
                                        End If
                                    Else
                                        Log(44, rs.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If

                                    Tbl(1).MoveNext()
                                Loop
                            End If
                        Catch ex As Exception
                            Log(45, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            rs.Close(Tbl(1))
                        End Try
                    Else
                        Log(46, rs.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                Catch ex As Exception
                    Log(47, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    rs.Close(Tbl(0))
                End Try
            Else
                Log(48, rs.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next

        ' Six more tables, t_0100 through t_0105, are copied last. Format pads 100 to "0100",
        ' keeping the t_ plus four-digit form.
        For Active = 100 To 105
            tinTo = "t_" & VB6.Format(Active, "0000")
            tinFrom = SQL_SELECT_FROM(tinTo)

            ' Same two-slot pattern, with failure codes 49 to 54, the highest numbers used in the
            ' method.
            If rs.Open(My.Settings.ADODB_ConnectionClass, Tbl(0), tinFrom, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                Try
                    'sentencia SQL
                    '=============
                    tinTo = "t_" & VB6.Format(Active, "0000")
                    tinFrom = SQL_SELECT_FROM(tinTo) & _
                        " WHERE tin000 = " & frm.intTool + bytFromID & _
                        " AND int000 = " & frm.lngUID
                    'Utilizo open para filtrar el SQL
                    '================================
                    If rs.Open(My.Settings.ADODB_ConnectionClass, Tbl(1), tinFrom, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                        Try
                            'Recorro los registros del rs
                            '============================
                            If rs.MoveFirst(Tbl(1)) Then
                                Do While Not Tbl(1).EOF
                                    'Inserto los datos en la tabla t0000
                                    '===================================
                                    If rs.AddNew(Tbl(0)) Then
                                        For Each field In Tbl(1).Fields
                                            Tbl(0).Fields(field.Name).Value = Tbl(1).Fields(field.Name).Value
                                        Next

                                        Tbl(0).Fields("tin000").Value = frm.intTool + bytToID

                                        'Update failed
                                        '=============
                                        If Not rs.Update(Tbl(0)) Then
                                            Log(49, rs.Exception, EventLogEntryType.Warning)
                                            rs.CancelUpdate(Tbl(0))
                                            Return False
                                        End If
                                    Else
                                        Log(50, rs.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If

                                    Tbl(1).MoveNext()
                                Loop
                            End If
                        Catch ex As Exception
                            Log(51, ex.Message, EventLogEntryType.Error)
                            Return False
                        Finally
                            rs.Close(Tbl(1))
                        End Try
                    Else
                        Log(52, rs.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                Catch ex As Exception
                    Log(53, ex.Message, EventLogEntryType.Error)
                    Return False
                Finally
                    rs.Close(Tbl(0))
                End Try
            Else
                Log(54, rs.Exception, EventLogEntryType.Warning)
                Return False
            End If
        Next

        ' Reached only when no step returned False: every table in the chosen sequence was opened
        ' and read, and each source row that passed its filter was copied.
        Return True
    End Function

End Module
