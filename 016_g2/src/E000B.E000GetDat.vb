' Reads a list of load requests from t_0012 for the tool, user and mode held by the form object,
' and turns each request into one or more E000GetDatSub calls, chosen by the request's table
' group. The module-level LoadArray records every (bytKub, lngTbl, lngRec, lngFie) key already
' handled, so a key is skipped while its entry remains there. Pass and step requests either load
' one rounded record or expand into each matching child record listed in s_0001. Work-data
' requests load two fixed table-32 records, then make sure t_0100 to t_0105 hold rows for the
' target tool slot, copying them from the source slot, the base tool or the user-0 root rows, or
' adding one blank t_0100 row. Each failure is logged through GlobB.Log with its own number and
' makes the function return False at once, while nested Finally blocks close each open recordset
' on the way out.
Option Strict Off
Option Explicit On

Imports ADODB
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Module E000B
    ''' <summary>
    ''' Returns True only after every request row has been handled without a failure; an empty
    ''' request list also gives True. frm is late bound under Option Strict Off and must expose
    ''' lngMID, intTool and lngUID. bytFromID and bytToID are offsets added to frm.intTool to pick
    ''' the source and target tin000 values. They are also passed on to every E000GetDatSub call.
    ''' </summary>
    Public Function E000GetDat(ByVal frm As Object, ByRef bytFromID As Byte, ByRef bytToID As Byte) As Boolean
        ' One wrapper instance does every Open, MoveFirst, AddNew, Update, CancelUpdate and Close
        ' below, each on the recordset passed to it. It reports failure through its Boolean
        ' results and exposes the error text through rsV.Exception, which is what the warning log
        ' lines record.
        Dim rsV As New ADODB_Processing.Recordset

        ' bytKub, lngTbl, lngRec and lngFie are reloaded from each request row at the top of the
        ' loop. The branches below can therefore overwrite them freely, for example with rounded
        ' record numbers or child record numbers, without affecting the next row.
        Dim bytKub As Byte
        Dim lngTbl As Integer
        Dim lngRec As Integer
        Dim lngFie As Integer
        ' Search key for LoadArray. Every field is set before each Array.IndexOf lookup, so no
        ' value is left over from an earlier key.
        Dim ParameterToLoad As Load_Parameter

        ' Five recordset slots, each used at one nesting depth: 0 holds the request list, 1 the
        ' writable target t_0100, 2 the t_0100 source, 3 either the s_0001 children or a writable
        ' target child table, and 4 the child-table source. The pass/step branches and the
        ' work-data branch are separate Case arms, so slot 3 never serves both roles at once.
        Dim recTmp(4) As Recordset
        ' Rebuilt before every query. The outer request query has already been executed by then,
        ' so reusing the variable does not disturb the running loop.
        Dim mySQL As String
        ' First three letters of a field name. When a blank t_0100 row is built, this prefix
        ' decides the default value written to the field.
        Dim strSepTbls As String
        Dim objField As Field

        ' Becomes True as soon as one tier of the t_0100 copy finds source rows. Each later tier
        ' runs only while it is still False, so at most one tier supplies the rows.
        Dim Ins1A1Present As Boolean

        ' Chooses the request filter. For lngMID -1 or -2 the rows belong to the base tool with
        ' int000 = 0 and int001 equal to 1 or 2; for example, -2 gives tin000 = intTool, int000 =
        ' 0, int001 = 2. Any other lngMID selects the target slot's own rows for this user and
        ' mode.
        Select Case frm.lngMID
            Case -1
                mySQL = SQL_SELECT_FROM("t_0012") & " WHERE tin000 = " & CStr(frm.intTool) & " AND int000 = 0 AND int001 = 1"
            Case -2
                mySQL = SQL_SELECT_FROM("t_0012") & " WHERE tin000 = " & CStr(frm.intTool) & " AND int000 = 0 AND int001 = 2"
            Case Else
                ' Example: intTool 10, bytToID 2, lngUID 7 and lngMID 5 give WHERE tin000 = 12 AND
                ' int000 = 7 AND int001 = 5.
                mySQL = SQL_SELECT_FROM("t_0012") & " WHERE tin000 = " & CStr(frm.intTool + bytToID) & " AND int000 = " & CStr(frm.lngUID) & " AND int001 = " & CStr(frm.lngMID)
        End Select
        ' The request list is only read, so a forward-only, read-only cursor is enough. If it
        ' cannot be opened, the function logs code 40 and returns False without loading anything.
        If rsV.Open(My.Settings.ADODB_ConnectionClass, recTmp(0), mySQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
            Try
                ' The Finally at the end of this Try closes recTmp(0) on every exit, including the
                ' early Exit Function paths inside the branches.
                If rsV.MoveFirst(recTmp(0)) Then
                    Do While Not recTmp(0).EOF
                        ' tin010, int010, int011 and int012 supply the key parts of the request:
                        ' kind, table, record and field.
                        bytKub = recTmp(0).Fields("tin010").Value
                        lngTbl = recTmp(0).Fields("int010").Value
                        lngRec = recTmp(0).Fields("int011").Value
                        lngFie = recTmp(0).Fields("int012").Value

                        ' Dispatch on the requested table. Rows whose int010 matches none of the
                        ' listed values are skipped without any effect.
                        Select Case lngTbl
                            Case 10, 30 To 38, 60 'parameters, constants, system parameters, menus
                                ' Direct request: the key uses the row's own four values. lngFie
                                ' takes part in the key, but E000GetDatSub receives only kub,
                                ' table and record, so two fields of the same record lead to two
                                ' calls.
                                ParameterToLoad.bytKub = bytKub
                                ParameterToLoad.lngTbl = lngTbl
                                ParameterToLoad.lngRec = lngRec
                                ParameterToLoad.lngFie = lngFie
                                ' Array.IndexOf returns -1 only when no equal entry exists yet.
                                ' LoadArray must already be allocated, because Array.IndexOf and
                                ' UBound both fail on Nothing.
                                If Array.IndexOf(LoadArray, ParameterToLoad) = -1 Then
                                    ' LoadArray grows by exactly one slot per new key, and the new
                                    ' key is written into that last slot.
                                    ReDim Preserve LoadArray(UBound(LoadArray) + 1)
                                    LoadArray(UBound(LoadArray)).bytKub = bytKub
                                    LoadArray(UBound(LoadArray)).lngTbl = lngTbl
                                    LoadArray(UBound(LoadArray)).lngRec = lngRec
                                    LoadArray(UBound(LoadArray)).lngFie = lngFie

                                    ' The key is recorded before the load is attempted. A key
                                    ' whose load fails therefore stays marked in LoadArray, and
                                    ' later requests for it are skipped. A False from
                                    ' E000GetDatSub ends the whole function at once.
                                    If Not E000GetDatSub(frm, bytFromID, bytToID, bytKub, lngTbl, lngRec) Then
                                        E000GetDat = False
                                        Exit Function
                                    End If
                                End If

                            Case 40, 45 'work and test passes
                                ' A record number that is not a whole multiple of 100000 is
                                ' treated as a single pass. Multiples of 100000 fall to the Else
                                ' branch, which expands them into their child records.
                                If lngRec Mod 100000 <> 0 Then
                                    'must be autopass
                                    If lngRec Mod 1000 > 0 Then
                                        ' Rounds down to the enclosing block of 1000. Example:
                                        ' 123456 Mod 100000 = 23456, which is not 0, and 123456
                                        ' Mod 1000 = 456, which is greater than 0, so the result
                                        ' is (123456 \ 1000) * 1000 = 123000. A negative number
                                        ' has a negative Mod and is left unrounded.
                                        lngRec = CInt(lngRec \ 1000) * 1000
                                    End If
                                    ParameterToLoad.bytKub = bytKub
                                    ' Tables 40 and 45 share one key under table 40 with field 0.
                                    ' A request for either table therefore loads both tables once
                                    ' for the rounded record.
                                    ParameterToLoad.lngTbl = 40
                                    ParameterToLoad.lngRec = lngRec
                                    ParameterToLoad.lngFie = 0
                                    If Array.IndexOf(LoadArray, ParameterToLoad) = -1 Then
                                        ReDim Preserve LoadArray(UBound(LoadArray) + 1)
                                        LoadArray(UBound(LoadArray)).bytKub = bytKub
                                        LoadArray(UBound(LoadArray)).lngTbl = 40
                                        LoadArray(UBound(LoadArray)).lngRec = lngRec
                                        LoadArray(UBound(LoadArray)).lngFie = 0

                                        ' Both tables are loaded with the same rounded record
                                        ' number, table 40 first and then 45. Either failure
                                        ' aborts.
                                        lngTbl = 40
                                        If Not E000GetDatSub(frm, bytFromID, bytToID, bytKub, lngTbl, lngRec) Then
                                            E000GetDat = False
                                            Exit Function
                                        End If
                                        ' lngTbl is reassigned instead of looped because only 40
                                        ' and 45 are wanted, not the values between them.
                                        lngTbl = 45
                                        If Not E000GetDatSub(frm, bytFromID, bytToID, bytKub, lngTbl, lngRec) Then
                                            E000GetDat = False
                                            Exit Function
                                        End If

                                    End If
                                Else
                                    'must be pass
                                    mySQL = SQL_SELECT_FROM("s_0001") & " WHERE tin000 = " & CStr(bytKub) & " AND int000 = " & CStr(lngTbl) & " AND int001 >= " & CStr(lngRec + 1000) & " AND int001 <= " & CStr(lngRec + 99000) & " AND int002 = -1"
                                    ' The query, built just above, lists the children of the block
                                    ' in s_0001. It uses the row's original lngTbl (40 or 45) and
                                    ' records from lngRec + 1000 to lngRec + 99000 with int002 =
                                    ' -1. Example: 200000 searches 201000 to 299000, so the block
                                    ' record itself is never included. A failed open logs code 2.
                                    If Not rsV.Open(My.Settings.ADODB_ConnectionClass, recTmp(3), mySQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
                                        GlobB.Log(2, rsV.Exception, EventLogEntryType.Warning)
                                        E000GetDat = False
                                        Exit Function
                                    Else
                                        Try
                                            If rsV.MoveFirst(recTmp(3)) Then
                                                Do While Not recTmp(3).EOF
                                                    ' Each child record number is used as stored,
                                                    ' without the rounding applied on the single-pass
                                                    ' path. Each new child key then loads tables 40 and
                                                    ' 45.
                                                    lngRec = recTmp(3).Fields("int001").Value
                                                    ParameterToLoad.bytKub = bytKub
                                                    ParameterToLoad.lngTbl = 40
                                                    ParameterToLoad.lngRec = lngRec
                                                    ParameterToLoad.lngFie = 0
                                                    ' A child that is already in LoadArray, for example
                                                    ' because an earlier single-pass request produced
                                                    ' it, is skipped, so children are deduplicated
                                                    ' across the whole request list.
                                                    If Array.IndexOf(LoadArray, ParameterToLoad) = -1 Then
                                                        ReDim Preserve LoadArray(UBound(LoadArray) + 1)
                                                        LoadArray(UBound(LoadArray)).bytKub = bytKub
                                                        LoadArray(UBound(LoadArray)).lngTbl = 40
                                                        LoadArray(UBound(LoadArray)).lngRec = lngRec
                                                        LoadArray(UBound(LoadArray)).lngFie = 0

                                                        lngTbl = 40
                                                        ' Inside the child loop lngTbl is safe to overwrite
                                                        ' because the s_0001 query has already been sent.
                                                        If Not E000GetDatSub(frm, bytFromID, bytToID, bytKub, lngTbl, lngRec) Then
                                                            E000GetDat = False
                                                            Exit Function
                                                        End If
                                                        lngTbl = 45
                                                        If Not E000GetDatSub(frm, bytFromID, bytToID, bytKub, lngTbl, lngRec) Then
                                                            E000GetDat = False
                                                            Exit Function
                                                        End If
                                                    End If
                                                    ' Advances the child cursor; the loop ends when
                                                    ' recTmp(3) reaches EOF.
                                                    recTmp(3).MoveNext()
                                                Loop
                                            End If
                                        Catch ex As Exception
                                            ' Exceptions while reading children or loading them,
                                            ' including ones raised in E000GetDatSub, are logged
                                            ' as code 1 here instead of reaching the outer
                                            ' handler.
                                            GlobB.Log(1, ex.Message, EventLogEntryType.Error)
                                            E000GetDat = False
                                            Exit Function
                                        Finally
                                            ' Closes the child list on both normal and early
                                            ' exits, so recTmp(3) is free again for the next
                                            ' request row.
                                            rsV.Close(recTmp(3))
                                        End Try
                                    End If
                                End If

                            Case 50, 51, 55 'test steps
                                ' Same rule as for passes: a record number that is not a multiple
                                ' of 100000 is one step, and a multiple of 100000 expands into
                                ' children.
                                If lngRec Mod 100000 <> 0 Then
                                    'must be autostep
                                    If lngRec Mod 1000 > 0 Then
                                        ' Example: 350120 rounds down to 350000, while 350000
                                        ' itself would have taken the Else branch.
                                        lngRec = CInt(lngRec \ 1000) * 1000
                                    End If
                                    ParameterToLoad.bytKub = bytKub
                                    ' Tables 50, 51 and 55 share one key under table 50 with field
                                    ' 0, so the three tables are loaded together once per record.
                                    ParameterToLoad.lngTbl = 50
                                    ParameterToLoad.lngRec = lngRec
                                    ParameterToLoad.lngFie = 0
                                    If Array.IndexOf(LoadArray, ParameterToLoad) = -1 Then
                                        ReDim Preserve LoadArray(UBound(LoadArray) + 1)
                                        LoadArray(UBound(LoadArray)).bytKub = bytKub
                                        LoadArray(UBound(LoadArray)).lngTbl = 50
                                        LoadArray(UBound(LoadArray)).lngRec = lngRec
                                        LoadArray(UBound(LoadArray)).lngFie = 0

                                        ' Loads tables 50 and 51. When the For loop ends lngTbl
                                        ' holds 52, so it is set explicitly to 55 for the last
                                        ' load.
                                        For lngTbl = 50 To 51
                                            If Not E000GetDatSub(frm, bytFromID, bytToID, bytKub, lngTbl, lngRec) Then
                                                E000GetDat = False
                                                Exit Function
                                            End If
                                        Next lngTbl

                                        lngTbl = 55
                                        If Not E000GetDatSub(frm, bytFromID, bytToID, bytKub, lngTbl, lngRec) Then
                                            E000GetDat = False
                                            Exit Function
                                        End If

                                    End If
                                Else
                                    'must be step
                                    mySQL = SQL_SELECT_FROM("s_0001") & " WHERE tin000 = " & CStr(bytKub) & " AND int000 = " & CStr(lngTbl) & " AND int001 >= " & CStr(lngRec + 1000) & " AND int001 <= " & CStr(lngRec + 99000) & " AND int002 = -1"
                                    ' Child lookup for steps, built just above with the same 1000
                                    ' to 99000 window as for passes and the row's own table (50,
                                    ' 51 or 55). Here success is tested first and a failed open
                                    ' logs code 4.
                                    If rsV.Open(My.Settings.ADODB_ConnectionClass, recTmp(3), mySQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then

                                        Try
                                            If rsV.MoveFirst(recTmp(3)) Then
                                                Do While Not recTmp(3).EOF
                                                    lngRec = recTmp(3).Fields("int001").Value
                                                    ParameterToLoad.bytKub = bytKub
                                                    ' Children are keyed under table 50 whatever the
                                                    ' requesting table was, so one child is never loaded
                                                    ' twice through 51 or 55.
                                                    ParameterToLoad.lngTbl = 50
                                                    ParameterToLoad.lngRec = lngRec
                                                    ParameterToLoad.lngFie = 0
                                                    If Array.IndexOf(LoadArray, ParameterToLoad) = -1 Then
                                                        ReDim Preserve LoadArray(UBound(LoadArray) + 1)
                                                        LoadArray(UBound(LoadArray)).bytKub = bytKub
                                                        LoadArray(UBound(LoadArray)).lngTbl = 50
                                                        LoadArray(UBound(LoadArray)).lngRec = lngRec
                                                        LoadArray(UBound(LoadArray)).lngFie = 0

                                                        ' Each new child gets the same 50, 51, 55 sequence
                                                        ' as the single-step path.
                                                        For lngTbl = 50 To 51
                                                            If Not E000GetDatSub(frm, bytFromID, bytToID, bytKub, lngTbl, lngRec) Then
                                                                E000GetDat = False
                                                                Exit Function
                                                            End If
                                                        Next lngTbl

                                                        lngTbl = 55
                                                        If Not E000GetDatSub(frm, bytFromID, bytToID, bytKub, lngTbl, lngRec) Then
                                                            E000GetDat = False
                                                            Exit Function
                                                        End If

                                                    End If
                                                    ' Moves to the next child step; the loop stops at
                                                    ' EOF of recTmp(3).
                                                    recTmp(3).MoveNext()
                                                Loop
                                            End If
                                        Catch ex As Exception
                                            ' Exceptions in the step-child loop, including those
                                            ' thrown by E000GetDatSub, are logged as code 3 and
                                            ' end the function.
                                            GlobB.Log(3, ex.Message, EventLogEntryType.Error)
                                            E000GetDat = False
                                            Exit Function
                                        Finally
                                            rsV.Close(recTmp(3))
                                        End Try
                                    Else
                                        ' The s_0001 step query could not be opened, so the
                                        ' function logs code 4 and returns False.
                                        GlobB.Log(4, rsV.Exception, EventLogEntryType.Warning)
                                        E000GetDat = False
                                        Exit Function
                                    End If
                                End If

                            ' Any request for tables 100 to 105 triggers the same one-time
                            ' work-data preparation, whatever its kub, record or field.
                            Case 100 To 105    'work data
                                'ev1814
                                ParameterToLoad.bytKub = 0
                                ' The key is always (0, 100, 0, 0), so the preparation below runs
                                ' at most once while this entry stays in LoadArray, even for many
                                ' work-data requests.
                                ParameterToLoad.lngTbl = 100
                                ParameterToLoad.lngRec = 0
                                ParameterToLoad.lngFie = 0
                                If Array.IndexOf(LoadArray, ParameterToLoad) = -1 Then
                                    ReDim Preserve LoadArray(UBound(LoadArray) + 1)
                                    LoadArray(UBound(LoadArray)).bytKub = 0
                                    LoadArray(UBound(LoadArray)).lngTbl = 100
                                    LoadArray(UBound(LoadArray)).lngRec = 0
                                    LoadArray(UBound(LoadArray)).lngFie = 0

                                    'load all 1814
                                    bytKub = 0
                                    ' Loads records 2 and 3 of table 32 with field 2010 before the
                                    ' work-data tables are checked. Each of these keys is skipped
                                    ' if a direct table-32 request, or an earlier pass through
                                    ' here, has already recorded it.
                                    lngTbl = 32
                                    lngFie = 2010
                                    ' lngRec is only a loop counter here; the row's own value is
                                    ' reread on the next iteration, so losing it is harmless.
                                    For lngRec = 2 To 3
                                        ParameterToLoad.bytKub = bytKub
                                        ParameterToLoad.lngTbl = lngTbl
                                        ParameterToLoad.lngRec = lngRec
                                        ParameterToLoad.lngFie = lngFie
                                        If Array.IndexOf(LoadArray, ParameterToLoad) = -1 Then
                                            ReDim Preserve LoadArray(UBound(LoadArray) + 1)
                                            LoadArray(UBound(LoadArray)).bytKub = bytKub
                                            LoadArray(UBound(LoadArray)).lngTbl = lngTbl
                                            LoadArray(UBound(LoadArray)).lngRec = lngRec
                                            LoadArray(UBound(LoadArray)).lngFie = lngFie
                                            'load k1814
                                            If Not E000GetDatSub(frm, bytFromID, bytToID, bytKub, lngTbl, lngRec) Then
                                                E000GetDat = False
                                                Exit Function
                                            End If
                                        End If
                                    Next lngRec

                                    'build work data
                                    lngTbl = 100
                                    ' VB6.Format pads the table number to four digits, so 100
                                    ' gives t_0100 and 101 gives t_0101. This query reads the
                                    ' target slot's existing t_0100 rows for this user.
                                    mySQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & " WHERE tin000 = " & CStr(frm.intTool + bytToID) & " AND int000 = " & CStr(frm.lngUID)
                                    ' A dynamic, optimistic cursor is used because new rows may be
                                    ' appended through recTmp(1). A failed open logs code 38.
                                    If rsV.Open(My.Settings.ADODB_ConnectionClass, recTmp(1), mySQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
                                        Try
                                            ' When the target already has any t_0100 row, nothing
                                            ' is copied or created, and tables 101 to 105 are not
                                            ' checked either. Only an empty target enters the Else
                                            ' branch.
                                            If Not recTmp(1).BOF And Not recTmp(1).EOF Then
                                            Else
                                                'source table
                                                lngTbl = 100
                                                ' First source tier: the same user's rows under the
                                                ' source slot, intTool + bytFromID. If bytFromID is
                                                ' 0, this filter equals the second tier's, so the
                                                ' second tier cannot find rows that this one missed.
                                                mySQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & " WHERE tin000 = " & CStr(frm.intTool + bytFromID) & " AND int000 = " & CStr(frm.lngUID)
                                                If rsV.Open(My.Settings.ADODB_ConnectionClass, recTmp(2), mySQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
                                                    Try
                                                        If rsV.MoveFirst(recTmp(2)) Then
                                                            ' The flag is set as soon as any source row exists,
                                                            ' before the copy is known to succeed. A failed copy
                                                            ' exits the function anyway, so the later tiers
                                                            ' never run after it.
                                                            Ins1A1Present = True
                                                            Do While Not recTmp(2).EOF
                                                                ' Each source row becomes a new target row: every
                                                                ' field is copied by name, so the target must
                                                                ' contain each source column. Only tin000 is then
                                                                ' switched to the target slot; int000 already equals
                                                                ' lngUID because of the filter.
                                                                If rsV.AddNew(recTmp(1)) Then
                                                                    For Each objField In recTmp(2).Fields
                                                                        recTmp(1).Fields(objField.Name).Value = recTmp(2).Fields(objField.Name).Value
                                                                    Next
                                                                    recTmp(1).Fields("tin000").Value = frm.intTool + bytToID
                                                                    ' A failed Update is logged as code 5 and the
                                                                    ' pending row is cancelled, but rows saved earlier
                                                                    ' in this loop stay in the table.
                                                                    If Not rsV.Update(recTmp(1)) Then
                                                                        GlobB.Log(5, rsV.Exception, EventLogEntryType.Warning)
                                                                        rsV.CancelUpdate(recTmp(1))
                                                                        E000GetDat = False
                                                                        Exit Function
                                                                    End If
                                                                Else
                                                                    GlobB.Log(6, rsV.Exception, EventLogEntryType.Warning)
                                                                    E000GetDat = False
                                                                    Exit Function
                                                                End If
                                                                recTmp(2).MoveNext()
                                                            Loop

                                                            ' The child tables t_0101 to t_0105 are copied only
                                                            ' by the tier that found t_0100 rows. When the
                                                            ' blank-row path is used, no child rows are written.
                                                            For lngTbl = 101 To 105
                                                                ' The target child table is opened without a filter.
                                                                ' The open recordset is used only to append rows,
                                                                ' never to read them.
                                                                mySQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000"))
                                                                If rsV.Open(My.Settings.ADODB_ConnectionClass, recTmp(3), mySQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
                                                                    Try
                                                                        'source table
                                                                        mySQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & " WHERE tin000 = " & CStr(frm.intTool + bytFromID) & " AND int000 = " & CStr(frm.lngUID)
                                                                        ' Source child rows are taken from the same slot and
                                                                        ' user as this tier's t_0100 rows. An empty source
                                                                        ' table simply adds nothing and the loop moves on.
                                                                        If rsV.Open(My.Settings.ADODB_ConnectionClass, recTmp(4), mySQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
                                                                            Try
                                                                                If rsV.MoveFirst(recTmp(4)) Then
                                                                                    Do While Not recTmp(4).EOF
                                                                                        If rsV.AddNew(recTmp(3)) Then
                                                                                            For Each objField In recTmp(4).Fields
                                                                                                recTmp(3).Fields(objField.Name).Value = recTmp(4).Fields(objField.Name).Value
                                                                                            Next
                                                                                            ' As for t_0100, only tin000 is moved to the target
                                                                                            ' slot; the other columns keep the source values.
                                                                                            recTmp(3).Fields("tin000").Value = frm.intTool + bytToID
                                                                                            If Not rsV.Update(recTmp(3)) Then
                                                                                                GlobB.Log(7, rsV.Exception, EventLogEntryType.Warning)
                                                                                                rsV.CancelUpdate(recTmp(3))
                                                                                                E000GetDat = False
                                                                                                Exit Function
                                                                                            End If
                                                                                        Else
                                                                                            GlobB.Log(8, rsV.Exception, EventLogEntryType.Warning)
                                                                                            E000GetDat = False
                                                                                            Exit Function
                                                                                        End If
                                                                                        recTmp(4).MoveNext()
                                                                                    Loop
                                                                                End If
                                                                            Catch ex As Exception
                                                                                GlobB.Log(9, ex.Message, EventLogEntryType.Error)
                                                                                E000GetDat = False
                                                                                Exit Function
                                                                            Finally
                                                                                ' The inner Finally closes the child source before
                                                                                ' the outer one closes the child target, so both are
                                                                                ' released each time through the 101 to 105 loop.
                                                                                rsV.Close(recTmp(4))
                                                                            End Try
                                                                        Else
                                                                            GlobB.Log(10, rsV.Exception, EventLogEntryType.Warning)
                                                                            E000GetDat = False
                                                                            Exit Function
                                                                        End If
                                                                    Catch ex As Exception
                                                                        GlobB.Log(11, ex.Message, EventLogEntryType.Error)
                                                                        E000GetDat = False
                                                                        Exit Function
                                                                    Finally
                                                                        ' Closes the writable child table, including after
                                                                        ' Exit Function from an inner failure.
                                                                        rsV.Close(recTmp(3))
                                                                    End Try
                                                                Else
                                                                    GlobB.Log(12, rsV.Exception, EventLogEntryType.Warning)
                                                                    E000GetDat = False
                                                                    Exit Function
                                                                End If
                                                            Next lngTbl
                                                        End If
                                                    Catch ex As Exception
                                                        GlobB.Log(13, ex.Message, EventLogEntryType.Error)
                                                        E000GetDat = False
                                                        Exit Function
                                                    Finally
                                                        ' Releases the first-tier t_0100 source. recTmp(2)
                                                        ' is reused by the next tiers, so it has to be
                                                        ' closed before they open it again.
                                                        rsV.Close(recTmp(2))
                                                    End Try
                                                Else
                                                    GlobB.Log(14, rsV.Exception, EventLogEntryType.Warning)
                                                    E000GetDat = False
                                                    Exit Function
                                                End If
                                                ' Second tier: runs only when the source slot had no
                                                ' t_0100 rows for this user, and copies from the
                                                ' base tool (tin000 = intTool) for the same user
                                                ' instead.
                                                If Not Ins1A1Present Then
                                                    'create new table
                                                    lngTbl = 100
                                                    ' Same user, no slot offset. Example: intTool 10
                                                    ' reads tin000 = 10, while the copies are written
                                                    ' with tin000 = 10 + bytToID.
                                                    mySQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & " WHERE tin000 = " & CStr(frm.intTool) & " AND int000 = " & CStr(frm.lngUID)
                                                    If rsV.Open(My.Settings.ADODB_ConnectionClass, recTmp(2), mySQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
                                                        Try
                                                            If rsV.MoveFirst(recTmp(2)) Then
                                                                Ins1A1Present = True
                                                                Do While Not recTmp(2).EOF
                                                                    If rsV.AddNew(recTmp(1)) Then
                                                                        For Each objField In recTmp(2).Fields
                                                                            recTmp(1).Fields(objField.Name).Value = recTmp(2).Fields(objField.Name).Value
                                                                        Next
                                                                        ' Only the slot changes; int000 already matches
                                                                        ' lngUID through the filter.
                                                                        recTmp(1).Fields("tin000").Value = frm.intTool + bytToID
                                                                        If rsV.Update(recTmp(1)) Then
                                                                        Else
                                                                            GlobB.Log(15, rsV.Exception, EventLogEntryType.Warning)
                                                                            rsV.CancelUpdate(recTmp(1))
                                                                            E000GetDat = False
                                                                            Exit Function
                                                                        End If
                                                                    Else
                                                                        GlobB.Log(16, rsV.Exception, EventLogEntryType.Warning)
                                                                        E000GetDat = False
                                                                        Exit Function
                                                                    End If
                                                                    recTmp(2).MoveNext()
                                                                Loop

                                                                ' Copies child tables 101 to 105 for the same
                                                                ' base-tool source, appending each row with tin000
                                                                ' rewritten to the target slot.
                                                                For lngTbl = 101 To 105
                                                                    mySQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000"))
                                                                    If rsV.Open(My.Settings.ADODB_ConnectionClass, recTmp(3), mySQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
                                                                        Try
                                                                            'source table
                                                                            mySQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & " WHERE tin000 = " & CStr(frm.intTool) & " AND int000 = " & CStr(frm.lngUID)
                                                                            If rsV.Open(My.Settings.ADODB_ConnectionClass, recTmp(4), mySQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
                                                                                Try
                                                                                    If rsV.MoveFirst(recTmp(4)) Then
                                                                                        Do While Not recTmp(4).EOF
                                                                                            If rsV.AddNew(recTmp(3)) Then
                                                                                                For Each objField In recTmp(4).Fields
                                                                                                    recTmp(3).Fields(objField.Name).Value = recTmp(4).Fields(objField.Name).Value
                                                                                                Next
                                                                                                ' Same rewrite as for t_0100: each appended child
                                                                                                ' row gets the target tin000, while its other fields
                                                                                                ' keep the source values.
                                                                                                recTmp(3).Fields("tin000").Value = frm.intTool + bytToID
                                                                                                If rsV.Update(recTmp(3)) Then
                                                                                                Else
                                                                                                    GlobB.Log(17, rsV.Exception, EventLogEntryType.Warning)
                                                                                                    rsV.CancelUpdate(recTmp(3))
                                                                                                    E000GetDat = False
                                                                                                    Exit Function
                                                                                                End If
                                                                                            Else
                                                                                                GlobB.Log(18, rsV.Exception, EventLogEntryType.Warning)
                                                                                                E000GetDat = False
                                                                                                Exit Function
                                                                                            End If
                                                                                            recTmp(4).MoveNext()
                                                                                        Loop
                                                                                    End If
                                                                                Catch ex As Exception
                                                                                    GlobB.Log(19, ex.Message, EventLogEntryType.Error)
                                                                                    E000GetDat = False
                                                                                    Exit Function
                                                                                Finally
                                                                                    rsV.Close(recTmp(4))
                                                                                End Try
                                                                            Else
                                                                                GlobB.Log(20, rsV.Exception, EventLogEntryType.Warning)
                                                                                E000GetDat = False
                                                                                Exit Function
                                                                            End If
                                                                        Catch ex As Exception
                                                                            GlobB.Log(21, ex.Message, EventLogEntryType.Error)
                                                                            E000GetDat = False
                                                                            Exit Function
                                                                        Finally
                                                                            rsV.Close(recTmp(3))
                                                                        End Try
                                                                    Else
                                                                        GlobB.Log(22, rsV.Exception, EventLogEntryType.Warning)
                                                                        E000GetDat = False
                                                                        Exit Function
                                                                    End If
                                                                Next lngTbl
                                                            End If
                                                        Catch ex As Exception
                                                            ' Any exception in the second tier, including in its
                                                            ' child copies, is logged as code 23 and ends the
                                                            ' function.
                                                            GlobB.Log(23, ex.Message, EventLogEntryType.Error)
                                                            E000GetDat = False
                                                            Exit Function
                                                        Finally
                                                            rsV.Close(recTmp(2))
                                                        End Try
                                                    Else
                                                        GlobB.Log(24, rsV.Exception, EventLogEntryType.Warning)
                                                        E000GetDat = False
                                                        Exit Function
                                                    End If

                                                    ' Third tier: used only when the user has no rows
                                                    ' under the base tool either. It falls back to the
                                                    ' base tool's root rows stored under int000 = 0.
                                                    If Not Ins1A1Present Then
                                                        'create new Root table
                                                        lngTbl = 100
                                                        ' Root rows belong to user 0, so each copy below
                                                        ' must have its user column rewritten as well as its
                                                        ' slot.
                                                        mySQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & " WHERE tin000 = " & CStr(frm.intTool) & " AND int000 = 0"
                                                        If rsV.Open(My.Settings.ADODB_ConnectionClass, recTmp(2), mySQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
                                                            Try
                                                                If rsV.MoveFirst(recTmp(2)) Then
                                                                    Ins1A1Present = True
                                                                    Do While Not recTmp(2).EOF
                                                                        If rsV.AddNew(recTmp(1)) Then
                                                                            For Each objField In recTmp(2).Fields
                                                                                recTmp(1).Fields(objField.Name).Value = recTmp(2).Fields(objField.Name).Value
                                                                            Next
                                                                            recTmp(1).Fields("tin000").Value = frm.intTool + bytToID
                                                                            ' Unlike the first two tiers, int000 is overwritten
                                                                            ' here. Without this, the copied rows would keep
                                                                            ' user 0 and the target check at the top of this
                                                                            ' branch would still find nothing for lngUID.
                                                                            recTmp(1).Fields("int000").Value = frm.lngUID
                                                                            If rsV.Update(recTmp(1)) Then
                                                                            Else
                                                                                GlobB.Log(25, rsV.Exception, EventLogEntryType.Warning)
                                                                                rsV.CancelUpdate(recTmp(1))
                                                                                E000GetDat = False
                                                                                Exit Function
                                                                            End If
                                                                        Else
                                                                            GlobB.Log(26, rsV.Exception, EventLogEntryType.Warning)
                                                                            E000GetDat = False
                                                                            Exit Function
                                                                        End If
                                                                        recTmp(2).MoveNext()
                                                                    Loop

                                                                    For lngTbl = 101 To 105
                                                                        mySQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000"))
                                                                        If rsV.Open(My.Settings.ADODB_ConnectionClass, recTmp(3), mySQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
                                                                            Try
                                                                                'source table
                                                                                mySQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & " WHERE tin000 = " & CStr(frm.intTool) & " AND int000 = 0"
                                                                                If rsV.Open(My.Settings.ADODB_ConnectionClass, recTmp(4), mySQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
                                                                                    Try
                                                                                        If rsV.MoveFirst(recTmp(4)) Then
                                                                                            Do While Not recTmp(4).EOF
                                                                                                If rsV.AddNew(recTmp(3)) Then
                                                                                                    For Each objField In recTmp(4).Fields
                                                                                                        recTmp(3).Fields(objField.Name).Value = recTmp(4).Fields(objField.Name).Value
                                                                                                    Next
                                                                                                    recTmp(3).Fields("tin000").Value = frm.intTool + bytToID
                                                                                                    ' Child rows copied from the root also get the
                                                                                                    ' user's id in int000 besides the target slot in
                                                                                                    ' tin000.
                                                                                                    recTmp(3).Fields("int000").Value = frm.lngUID
                                                                                                    If rsV.Update(recTmp(3)) Then
                                                                                                    Else
                                                                                                        GlobB.Log(27, rsV.Exception, EventLogEntryType.Warning)
                                                                                                        rsV.CancelUpdate(recTmp(3))
                                                                                                        E000GetDat = False
                                                                                                        Exit Function
                                                                                                    End If
                                                                                                Else
                                                                                                    GlobB.Log(28, rsV.Exception, EventLogEntryType.Warning)
                                                                                                    E000GetDat = False
                                                                                                    Exit Function
                                                                                                End If
                                                                                                recTmp(4).MoveNext()
                                                                                            Loop
                                                                                        End If
                                                                                    Catch ex As Exception
                                                                                        GlobB.Log(29, ex.Message, EventLogEntryType.Error)
                                                                                        E000GetDat = False
                                                                                        Exit Function
                                                                                    Finally
                                                                                        rsV.Close(recTmp(4))
                                                                                    End Try
                                                                                Else
                                                                                    GlobB.Log(30, rsV.Exception, EventLogEntryType.Warning)
                                                                                    E000GetDat = False
                                                                                    Exit Function
                                                                                End If
                                                                            Catch ex As Exception
                                                                                GlobB.Log(31, ex.Message, EventLogEntryType.Error)
                                                                                E000GetDat = False
                                                                                Exit Function
                                                                            Finally
                                                                                rsV.Close(recTmp(3))
                                                                            End Try
                                                                        Else
                                                                            GlobB.Log(32, rsV.Exception, EventLogEntryType.Warning)
                                                                            E000GetDat = False
                                                                            Exit Function
                                                                        End If
                                                                    Next lngTbl
                                                                End If
                                                            Catch ex As Exception
                                                                ' Failures anywhere in the root-tier copy, outside
                                                                ' its inner handlers, are logged as code 33.
                                                                GlobB.Log(33, ex.Message, EventLogEntryType.Error)
                                                                E000GetDat = False
                                                                Exit Function
                                                            Finally
                                                                rsV.Close(recTmp(2))
                                                            End Try
                                                        Else
                                                            GlobB.Log(34, rsV.Exception, EventLogEntryType.Warning)
                                                            E000GetDat = False
                                                            Exit Function
                                                        End If

                                                        ' Last resort: no tier had rows, so one t_0100 row
                                                        ' is built from scratch. No child-table rows are
                                                        ' created in this case.
                                                        If Not Ins1A1Present Then
                                                            If rsV.AddNew(recTmp(1)) Then
                                                                For Each objField In recTmp(1).Fields
                                                                    ' Defaults are chosen by the three-letter name
                                                                    ' prefix: tin, mon, sin, int and rea fields get 0,
                                                                    ' dat gets DBNull, vch and tex get an empty string.
                                                                    ' ima fields and any other prefix keep whatever
                                                                    ' AddNew gave them.
                                                                    strSepTbls = Left(objField.Name, 3)
                                                                    If strSepTbls = "tin" Or strSepTbls = "mon" Or strSepTbls = "sin" Or strSepTbls = "int" Or strSepTbls = "rea" Then
                                                                        recTmp(1).Fields(objField.Name).Value = 0
                                                                    ElseIf strSepTbls = "dat" Then
                                                                        recTmp(1).Fields(objField.Name).Value = System.DBNull.Value
                                                                    ElseIf strSepTbls = "ima" Then
                                                                    ElseIf strSepTbls = "vch" Then
                                                                        recTmp(1).Fields(objField.Name).Value = ""
                                                                    ElseIf strSepTbls = "tex" Then
                                                                        recTmp(1).Fields(objField.Name).Value = ""
                                                                    End If
                                                                Next
                                                                ' These assignments come after the defaults loop, so
                                                                ' they overwrite the 0 values written there for
                                                                ' tin000, int000, int001 and int002.
                                                                recTmp(1).Fields("tin000").Value = frm.intTool + bytToID
                                                                recTmp(1).Fields("int000").Value = frm.lngUID
                                                                ' int001 and int002 are given the Boolean True,
                                                                ' which Option Strict Off lets the field conversion
                                                                ' handle.
                                                                recTmp(1).Fields("int001").Value = True
                                                                recTmp(1).Fields("int002").Value = True
                                                                ' A failed Update of the blank row is logged as code
                                                                ' 35 and cancelled, leaving no partial row pending
                                                                ' in recTmp(1).
                                                                If rsV.Update(recTmp(1)) Then
                                                                Else
                                                                    GlobB.Log(35, rsV.Exception, EventLogEntryType.Warning)
                                                                    rsV.CancelUpdate(recTmp(1))
                                                                    E000GetDat = False
                                                                    Exit Function
                                                                End If
                                                            Else
                                                                GlobB.Log(36, rsV.Exception, EventLogEntryType.Warning)
                                                                E000GetDat = False
                                                                Exit Function
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        Catch ex As Exception
                                            ' Exceptions anywhere in the work-data preparation
                                            ' that are not caught by a deeper handler end up here
                                            ' as code 37.
                                            GlobB.Log(37, ex.Message, EventLogEntryType.Error)
                                            E000GetDat = False
                                            Exit Function
                                        Finally
                                            ' The writable t_0100 target stays open across all
                                            ' tiers and is closed only here, once every tier has
                                            ' finished or exited.
                                            rsV.Close(recTmp(1))
                                        End Try
                                    Else
                                        GlobB.Log(38, rsV.Exception, EventLogEntryType.Warning)
                                        E000GetDat = False
                                        Exit Function
                                    End If
                                End If
                        End Select
                        ' Advances to the next request. Branches that changed lngRec or lngTbl do
                        ' not matter here, because those values are reread from the row.
                        recTmp(0).MoveNext()
                    Loop
                End If
            Catch ex As Exception
                ' Catches exceptions from the direct and single pass/step paths, such as a missing
                ' column or an error thrown by E000GetDatSub, and logs them as code 39.
                GlobB.Log(39, ex.Message, EventLogEntryType.Error)
                E000GetDat = False
                Exit Function
            Finally
                ' Closes the request list on every path out of the loop, normal or early.
                rsV.Close(recTmp(0))
            End Try
        Else
            ' The t_0012 request query itself could not be opened.
            GlobB.Log(40, rsV.Exception, EventLogEntryType.Warning)
            E000GetDat = False
            Exit Function
        End If

        ' Reached only when every request row has been processed without an early exit.
        E000GetDat = True
    End Function

End Module
