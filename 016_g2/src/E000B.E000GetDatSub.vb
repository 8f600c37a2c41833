' Makes sure rows exist for a destination key in a numbered table "t_NNNN" and, if not, fills them
' from a chain of fallback sources. E000GetDatSub tries the source ID, then the base tool key,
' then a user-independent key. If none of these has rows, it inserts a zero-filled row for some
' tables. Both functions build SQL text by concatenation and read intTool and lngUID late-bound
' from the passed form object. Each failure is logged with its own numeric code before returning
' False. E000DelKey deletes the key's rows from t_0020.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports ADODB
Imports DSOFramer
Imports FarPoint.Excel

Partial Module E000B

    ''' <summary>
    ''' The destination key is tin000 = frm.intTool + bytToID, int000 = frm.lngUID, tin001 = bytKub,
    ''' int001 = lngRec. The function returns True when rows already exist, when a fallback tier
    ''' copied rows, or when lngTbl is a table for which no empty row is made. It returns False on
    ''' any failed open, add, update or exception. The ByRef arguments are only read.
    ''' </summary>
    Public Function E000GetDatSub( _
            ByVal frm As Object, _
            ByRef bytFromID As Byte, _
            ByRef bytToID As Byte, _
            ByRef bytKub As Byte, _
            ByRef lngTbl As Integer, _
            ByRef lngRec As Integer) _
            As Boolean

        ' Starts False and is set only when a source tier reaches its copy loop, so an empty tier
        ' lets the next fallback run.
        Dim bolFound As Boolean
        Dim clsADODB As New ADODB_Processing.Recordset
        ' Index 1 is the destination recordset, kept open for inserts across all tiers. Index 2 is
        ' reopened for each read-only source query.
        Dim rslADODB(3) As Recordset
        Dim strSQL As String
        ' Declared as Object, so i.Name on each Field is resolved late-bound.
        Dim i As Object

        'Search data
        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & _
                " WHERE tin000 = " & _
                frm.intTool + bytToID & _
                " AND int000 = " & _
                frm.lngUID & _
                " AND tin001 = " & _
                bytKub & _
                " AND int001 = " & _
                lngRec

        ' A dynamic cursor with optimistic locking is needed because new rows are appended through
        ' this recordset later. It stays open until the outer Finally closes it.
        If clsADODB.Open( _
                My.Settings.ADODB_ConnectionClass, _
                rslADODB(1), _
                strSQL, _
                CursorTypeEnum.adOpenDynamic, _
                LockTypeEnum.adLockOptimistic, _
                -1) Then

            Try
                ' If the destination already has at least one row, nothing is copied and control
                ' falls through to return True.
                If Not rslADODB(1).BOF And Not rslADODB(1).EOF Then
                Else

                    'Search object
                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & _
                            " WHERE tin000 = " & _
                            frm.intTool + bytFromID & _
                            " AND int000 = " & _
                            frm.lngUID & _
                            " AND tin001 = " & _
                            bytKub & _
                            " AND int001 = " & _
                            lngRec

                    ' This source is read once, front to back, so a forward-only, read-only cursor
                    ' is enough.
                    If clsADODB.Open( _
                            My.Settings.ADODB_ConnectionClass, _
                            rslADODB(2), _
                            strSQL, _
                            CursorTypeEnum.adOpenForwardOnly, _
                            LockTypeEnum.adLockReadOnly, _
                            -1) Then

                        Try
                            ' Only when MoveFirst reports success is the tier counted as found and
                            ' its rows copied.
                            If clsADODB.MoveFirst(rslADODB(2)) Then

                                bolFound = True

                                Do While Not rslADODB(2).EOF

                                    If clsADODB.AddNew(rslADODB(1)) Then

                                        ' Fields are copied by name, so source and destination
                                        ' must share the same column set; both come from the same
                                        ' table.
                                        For Each i In rslADODB(2).Fields
                                            rslADODB(1).Fields(i.Name).Value = rslADODB(2).Fields(i.Name).Value
                                        Next

                                        ' Only tin000 is rewritten here. The other key columns
                                        ' already equal the destination values because the source
                                        ' query filtered on them.
                                        rslADODB(1).Fields("tin000").Value = frm.intTool + bytToID

                                        If clsADODB.Update(rslADODB(1)) Then
                                        Else
                                            ' Each failure point logs a distinct code (1 to 16),
                                            ' which tells which step failed.
                                            Log( _
                                                    1, _
                                                    clsADODB.Exception, _
                                                    EventLogEntryType.Warning)

                                            ' The pending new row is cancelled so the destination
                                            ' is not left with an unsaved addition when it is
                                            ' closed.
                                            clsADODB.CancelUpdate(rslADODB(1))
                                            Return False
                                        End If
                                    Else
                                        Log( _
                                                2, _
                                                clsADODB.Exception, _
                                                EventLogEntryType.Warning)

                                        Return False
                                    End If

                                    rslADODB(2).MoveNext()
                                Loop
                            End If

                        Catch exc As Exception

                            Log( _
                                    3, _
                                    exc.Message, _
                                    EventLogEntryType.Error)

                            Return False
                        Finally
                            ' Runs on every exit from the Try, including the Return False paths,
                            ' so rslADODB(2) is free to be reopened by the next tier.
                            clsADODB.Close(rslADODB(2))
                        End Try
                    Else
                        Log( _
                                4, _
                                clsADODB.Exception, _
                                EventLogEntryType.Warning)

                        Return False
                    End If

                    'Search data from defaults
                    If bolFound = False Then

                        ' Second tier: the base record for the tool itself, with no ID offset. For
                        ' example, intTool 10 searches tin000 = 10 for the same user.
                        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & _
                                " WHERE tin000 = " & _
                                frm.intTool & _
                                " AND int000 = " & _
                                frm.lngUID & _
                                " AND tin001 = " & _
                                bytKub & _
                                " AND int001 = " & _
                                lngRec

                        If clsADODB.Open( _
                                My.Settings.ADODB_ConnectionClass, _
                                rslADODB(2), _
                                strSQL, _
                                CursorTypeEnum.adOpenForwardOnly, _
                                LockTypeEnum.adLockReadOnly, _
                                -1) Then

                            Try
                                If clsADODB.MoveFirst(rslADODB(2)) Then

                                    bolFound = True

                                    Do While Not rslADODB(2).EOF

                                        If clsADODB.AddNew(rslADODB(1)) Then

                                            For Each i In rslADODB(2).Fields
                                                rslADODB(1).Fields(i.Name).Value = rslADODB(2).Fields(i.Name).Value
                                            Next

                                            ' Rows copied from the base key are relabelled with
                                            ' the destination ID offset.
                                            rslADODB(1).Fields("tin000").Value = frm.intTool + bytToID

                                            If clsADODB.Update(rslADODB(1)) Then
                                            Else
                                                Log( _
                                                        5, _
                                                        clsADODB.Exception, _
                                                        EventLogEntryType.Warning)

                                                clsADODB.CancelUpdate(rslADODB(1))
                                                Return False
                                            End If
                                        Else
                                            Log( _
                                                    6, _
                                                    clsADODB.Exception, _
                                                    EventLogEntryType.Warning)

                                            Return False
                                        End If

                                        rslADODB(2).MoveNext()
                                    Loop
                                End If

                            Catch exc As Exception

                                Log( _
                                        7, _
                                        exc.Message, _
                                        EventLogEntryType.Error)

                                Return False
                            Finally
                                clsADODB.Close(rslADODB(2))
                            End Try
                        Else
                            Log( _
                                    8, _
                                    clsADODB.Exception, _
                                    EventLogEntryType.Warning)

                            Return False
                        End If

                        'Unknown data type
                        If bolFound = False Then
                            ' Third tier: rows stored under int000 = 0, which are not tied to any
                            ' user.
                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & _
                                    " WHERE tin000 = " & _
                                    frm.intTool & _
                                    " AND int000 = 0" & _
                                    " AND tin001 = " & _
                                    bytKub & _
                                    " AND int001 = " & _
                                    lngRec

                            If clsADODB.Open( _
                                    My.Settings.ADODB_ConnectionClass, _
                                    rslADODB(2), _
                                    strSQL, _
                                    CursorTypeEnum.adOpenForwardOnly, _
                                    LockTypeEnum.adLockReadOnly, _
                                    -1) Then

                                Try
                                    If clsADODB.MoveFirst(rslADODB(2)) Then

                                        bolFound = True

                                        Do While Not rslADODB(2).EOF

                                            If clsADODB.AddNew(rslADODB(1)) Then

                                                For Each i In rslADODB(2).Fields
                                                    rslADODB(1).Fields(i.Name).Value = rslADODB(2).Fields(i.Name).Value
                                                Next

                                                ' Both tin000 and int000 are overwritten here,
                                                ' because the source rows carry int000 = 0 and must
                                                ' become the current user's.
                                                rslADODB(1).Fields("tin000").Value = frm.intTool + bytToID
                                                rslADODB(1).Fields("int000").Value = frm.lngUID

                                                If clsADODB.Update(rslADODB(1)) Then
                                                Else
                                                    Log( _
                                                            9, _
                                                            clsADODB.Exception, _
                                                            EventLogEntryType.Warning)

                                                    clsADODB.CancelUpdate(rslADODB(1))
                                                    Return False
                                                End If
                                            Else
                                                Log( _
                                                        10, _
                                                        clsADODB.Exception, _
                                                        EventLogEntryType.Warning)

                                                Return False
                                            End If

                                            rslADODB(2).MoveNext()
                                        Loop
                                    End If

                                Catch exc As Exception

                                    Log( _
                                            11, _
                                            exc.Message, _
                                            EventLogEntryType.Error)

                                    Return False
                                Finally
                                    clsADODB.Close(rslADODB(2))
                                End Try

                            Else
                                Log( _
                                        12, _
                                        clsADODB.Exception, _
                                        EventLogEntryType.Warning)

                                Return False
                            End If

                            'Create empty line

                            If bolFound = False Then

                                ' The last tier creates a row only for the listed tables. For 45,
                                ' 55 or any other table number, nothing is inserted and the
                                ' function still returns True.
                                Select Case lngTbl
                                    Case 30, 31, 32, 33, 34, 35, 36, 37, 38, 40, 50, 51, 60

                                        If clsADODB.AddNew(rslADODB(1)) Then

                                            ' Each column is initialised by its three-letter name
                                            ' prefix. Columns whose prefix is not listed keep
                                            ' whatever AddNew gives them.
                                            For Each i In rslADODB(1).Fields

                                                ' Numeric prefixes get 0, "dat" and "ima" columns
                                                ' get DBNull, and "vch" and "tex" columns get an
                                                ' empty string.
                                                Select Case Left(i.Name, 3)

                                                    Case "tin", "mon", "sin", "int", "rea"

                                                        rslADODB(1).Fields(i.Name).Value = 0

                                                    Case "dat"

                                                        rslADODB(1).Fields(i.Name).Value = System.DBNull.Value

                                                    Case "ima"

                                                        rslADODB(1).Fields(i.Name).Value = System.DBNull.Value

                                                    Case "vch", "tex"

                                                        rslADODB(1).Fields(i.Name).Value = ""

                                                End Select
                                            Next

                                            ' The key columns are set after the loop, replacing
                                            ' the zeros the loop gave them through their "tin" and
                                            ' "int" prefixes.
                                            rslADODB(1).Fields("tin000").Value = frm.intTool + bytToID
                                            rslADODB(1).Fields("int000").Value = frm.lngUID
                                            rslADODB(1).Fields("tin001").Value = bytKub
                                            rslADODB(1).Fields("int001").Value = lngRec

                                            Select Case lngTbl
                                                Case 36

                                                    Select Case lngRec
                                                        Case 4
                                                            ' For table 36, record 4, vch010 gets User_Name
                                                            ' passed through Lenstr with the column's
                                                            ' DefinedSize as the length argument.
                                                            rslADODB(1).Fields("vch010").Value = Lenstr(User_Name, CShort(rslADODB(1).Fields("vch010").DefinedSize))
                                                    End Select

                                                Case 40, 50, 60

                                                    ' For tables 40, 50 and 60, int002 starts at -1
                                                    ' instead of the 0 the prefix loop assigned.
                                                    rslADODB(1).Fields("int002").Value = -1

                                            End Select

                                            If clsADODB.Update(rslADODB(1)) Then
                                            Else
                                                Log( _
                                                        13, _
                                                        clsADODB.Exception, _
                                                        EventLogEntryType.Warning)

                                                clsADODB.CancelUpdate(rslADODB(1))
                                                Return False
                                            End If
                                        Else
                                            Log( _
                                                    14, _
                                                    clsADODB.Exception, _
                                                    EventLogEntryType.Warning)

                                            Return False
                                        End If

                                    Case 45

                                    Case 55

                                End Select

                            End If
                        End If
                    End If
                End If

            Catch exc As Exception

                ' Catches exceptions from anywhere in the fallback chain, including late-bound
                ' access to frm members, and reports them as errors rather than warnings.
                Log( _
                        15, _
                        exc.Message, _
                        EventLogEntryType.Error)
                Return False
            Finally
                ' Closes the destination recordset on every path that follows its successful open.
                clsADODB.Close(rslADODB(1))
            End Try
        Else
            Log( _
                    16, _
                    clsADODB.Exception, _
                    EventLogEntryType.Warning)

            Return False
        End If

        ' Reached when the destination already had rows, when a tier copied rows, when an empty
        ' row was saved, or when the table got no row.
        Return True

    End Function

    ''' <summary>
    ''' The optional int000 value of -1 marks "not given". When it is omitted, the key comes from
    ''' the form; otherwise it comes from the tin000 and int000 arguments.
    ''' </summary>
    Public Function E000DelKey( _
            ByRef frm As Object, _
            ByRef bytToID As Byte, _
    Optional ByRef tin000 As Byte = 0, _
    Optional ByRef int000 As Integer = -1) As Boolean

        Dim clsADODB As New ADODB_Processing.Command

        clsADODB.CommandType = CommandTypeEnum.adCmdText

        ' Example: tin000 5, bytToID 3 and int000 7 give "DELETE FROM t_0020 WHERE tin000 = 8 AND
        ' int000 = 7". Both operands are Byte, so their sum is a Byte and a total above 255
        ' overflows.
        If int000 <> -1 Then
            clsADODB.CommandText = "DELETE FROM t_0020 WHERE tin000 = " & tin000 + bytToID & " AND int000 = " & int000
        Else
            ' Without an explicit int000, the tin000 argument is ignored and the form's intTool
            ' plus bytToID with its lngUID are used instead.
            clsADODB.CommandText = "DELETE FROM t_0020 WHERE tin000 = " & _
                    frm.intTool + bytToID & _
                    " AND int000 = " & _
                    frm.lngUID
        End If

        ' The result follows Execute's return value alone. The number of deleted rows is not
        ' examined, so deleting nothing still returns True.
        If clsADODB.Execute( _
                    My.Settings.ADODB_ConnectionClass, _
                    Nothing, _
                    0, _
                    Nothing, _
                    -1) Then

            Return True
        Else
            Log( _
                    1, _
                    clsADODB.Exception, _
                    EventLogEntryType.Warning)

            Return False
        End If

    End Function

End Module
