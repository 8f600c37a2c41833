' Copies per-tool rows from tin000 = frm.intTool + bytFromID to tin000 = frm.intTool + bytToID,
' driven by a list of table, record and field entries read from t_0012. Most table groups are
' handed to E000PutDatSub with both ids. The t_0100 to t_0105 group is copied here row by row,
' through a chain of fallback sources. Before any group is dispatched, a key for it is appended to
' the shared ModuB.LoadArray, so a group already present is skipped, both later in the same call
' and in later calls that keep the array. All database work goes through one
' ADODB_Processing.Recordset wrapper whose Boolean results decide the outcome, and most failures
' log a numbered message and make the function return False.
Imports ADODB
Imports Microsoft.VisualBasic.Compatibility

Partial Module E000B

    ''' <summary>
    ''' Returns True when every t_0012 entry has been handled, or when none match, and False at the
    ''' first failing step; work done before that step is kept. frm is late bound and must expose
    ''' lngMID, intTool and lngUID. strText is written only when a table-36 entry is newly
    ''' dispatched and its t_0036 row exists; otherwise it keeps the caller's value. bytFromID and
    ''' bytToID are ByRef but are only read here.
    ''' </summary>
    Function E000PutDat(ByVal frm As Object, ByRef bytFromID As Byte, ByRef bytToID As Byte, Optional ByRef strText As String = Nothing) As Boolean

        ' One wrapper instance serves every Open, MoveFirst, AddNew, Update, CancelUpdate and
        ' Close below. Its Exception value is logged right after a call that returned False, so it
        ' describes the most recent failure.
        Dim Rs As New ADODB_Processing.Recordset
        ' Holds the raw values of the current t_0012 row; the grouped cases overwrite lngTbl and
        ' lngRec before each sub call.
        Dim bytKub As Byte
        Dim lngTbl As Integer
        Dim lngRec As Integer
        Dim lngFie As Integer
        ' Lookup key compared against ModuB.LoadArray. It is refilled before every search and, for
        ' grouped tables, holds the shared table number (40, 50 or 100) rather than the one read
        ' from the row.
        Dim p As ModuB.Load_Parameter
        ' Receives the registry text used only in the table-36 lookup.
        Dim strTxt As String
        ' List number parsed from the registry text and used as int001 in the t_0036 filter.
        Dim lngList As Long
        ' Five slots, one per nesting level. Slot 0 walks the t_0012 entries. Slot 1 is the
        ' table-36 lookup or the t_0100 destination, and slot 2 the t_0100 source. Slot 3 is the
        ' s_0001 scan or a t_0101 to t_0105 destination, and slot 4 the matching source. Each slot
        ' is filled by Rs.Open and closed in a Finally, so an Exit Function from deep inside still
        ' closes every open level.
        Dim Rs22(4) As ADODB.Recordset
        Dim strSQL As String
        ' Loop variable for the by-name copy of all columns of a source row.
        Dim objFLD2 As ADODB.Field
        ' Set once any t_0100 source yields a row, and it stops the later fallbacks. The table-100
        ' branch runs at most once per LoadArray, so one flag serves the whole call.
        Dim bFound As Boolean

        ' This Select runs outside any Try, so an exception from a late-bound member of frm
        ' reaches the caller instead of turning into False. Negative lngMID values select entries
        ' of the base tool under int000 = 0, with int001 = 1 for -1 and 2 for -2. Any other value
        ' selects entries of tool frm.intTool + bytFromID for the form's user and that lngMID.
        Select Case frm.lngMID
            Case -1
                strSQL = SQL_SELECT_FROM("t_0012") & " WHERE tin000 = " & frm.intTool & " AND int000 = 0 AND int001 = 1"
            Case -2
                strSQL = SQL_SELECT_FROM("t_0012") & " WHERE tin000 = " & frm.intTool & " AND int000 = 0 AND int001 = 2"
            Case Else
                ' Because + binds tighter than &, the tool id is summed before concatenation:
                ' intTool 10 and bytFromID 2 give "tin000 = 12".
                strSQL = SQL_SELECT_FROM("t_0012") & " WHERE tin000 = " & frm.intTool + bytFromID & " AND int000 = " & frm.lngUID & " AND int001 = " & frm.lngMID
        End Select

        ' Open assigns Rs22(0). If it fails, nothing has been dispatched yet, and the function
        ' logs code 42 and returns False.
        If Rs.Open(My.Settings.ADODB_ConnectionClass, Rs22(0), strSQL) Then
            Try
                ' When no entry matches, the loop body never runs and the function still returns
                ' True.
                If Rs.MoveFirst(Rs22(0)) Then
                    Do Until Rs22(0).EOF
                        ' Each t_0012 row supplies one entry: tin010 as the key value, int010 as
                        ' the table number, int011 as the record number and int012 as the field
                        ' number.
                        bytKub = Rs22(0).Fields("tin010").Value
                        lngTbl = Rs22(0).Fields("int010").Value
                        lngRec = Rs22(0).Fields("int011").Value
                        lngFie = Rs22(0).Fields("int012").Value

                        ' The table number picks the dispatch strategy. Numbers outside the listed
                        ' ranges reach Case Else and are ignored without being recorded.
                        Select Case lngTbl
                            ' These tables are keyed on all four values, so two entries that
                            ' differ only in field number are each dispatched.
                            Case 10, 30 To 38, 60
                                p.bytKub = bytKub
                                p.lngTbl = lngTbl
                                p.lngRec = lngRec
                                p.lngFie = lngFie
                                ' Array.IndexOf on a structure array compares by value, so a match
                                ' needs all four fields equal, and -1 means the group is new.
                                ' ModuB.LoadArray must already be allocated, because UBound is
                                ' taken on it.
                                If Array.IndexOf(ModuB.LoadArray, p) = -1 Then
                                    ' Grows the shared array by one and fills the new last slot.
                                    ' The key is appended before E000PutDatSub runs, so a group
                                    ' stays marked even if that call fails and is not retried
                                    ' while the array is kept.
                                    ReDim Preserve ModuB.LoadArray(UBound(ModuB.LoadArray) + 1)
                                    ModuB.LoadArray(UBound(ModuB.LoadArray)).bytKub = bytKub
                                    ModuB.LoadArray(UBound(ModuB.LoadArray)).lngTbl = lngTbl
                                    ModuB.LoadArray(UBound(ModuB.LoadArray)).lngRec = lngRec
                                    ModuB.LoadArray(UBound(ModuB.LoadArray)).lngFie = lngFie
                                    ' A False result from the sub aborts the whole function with
                                    ' False; copies made for earlier entries stay in place.
                                    If E000PutDatSub(frm, bytFromID, bytToID, bytKub, lngTbl, lngRec) Then
                                        ' Table 36 also looks up text for strText, but only after
                                        ' E000PutDatSub has returned True for it.
                                        If lngTbl = 36 Then
                                            ' Reads the value vch010 under the list subkey of the
                                            ' product's HKLM key, built from GlobB.Manufacturer,
                                            ' the product name and GlobB.System_Id. GetValue gives
                                            ' Nothing when the value is absent.
                                            strTxt = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\" & GlobB.Manufacturer & "\" & My.Application.Info.ProductName & GlobB.System_Id & "\list", "vch010", Nothing)
                                            ' A single dash is treated the same as having no
                                            ' value.
                                            If strTxt = "-" Then strTxt = ""
                                            ' Len of Nothing is 0, so a missing value, an empty
                                            ' string or non-numeric text all skip the lookup
                                            ' without raising.
                                            If Len(strTxt) <> 0 AndAlso Long.TryParse(strTxt, lngList) Then
                                                ' Filters on the destination tool. For example, tool
                                                ' 10, bytToID 3, user 7, key 1 and list 5 give
                                                ' tin000 = 13, int000 = 7, tin001 = 1 and int001 =
                                                ' 5.
                                                strSQL = SQL_SELECT_FROM("t_0036") _
                                                       & " WHERE tin000 = " & frm.intTool + bytToID _
                                                       & " AND int000 = " & frm.lngUID _
                                                       & " AND tin001 = " & bytKub _
                                                       & " AND int001 = " & lngList
                                                ' A failed Open here is only logged as warning 2 and
                                                ' processing continues. Most other Opens in this
                                                ' function make it return False instead.
                                                If Rs.Open(My.Settings.ADODB_ConnectionClass, Rs22(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) Then
                                                    Try
                                                        ' Only a non-empty result sets strText. With several
                                                        ' matching rows, the first row's vch010 is taken,
                                                        ' since nothing moves the cursor.
                                                        If Not Rs22(1).EOF And Not Rs22(1).BOF Then
                                                            strText = Rs22(1).Fields("vch010").Value
                                                        End If
                                                    Catch ex As Exception
                                                        ' Exception messages are logged as errors, and
                                                        ' wrapper failures as warnings; each call site
                                                        ' passes its own number from 1 to 42.
                                                        GlobB.Log(1, ex.Message, EventLogEntryType.Error)
                                                        E000PutDat = False
                                                        Exit Function
                                                    Finally
                                                        ' Also runs on the Exit Function in the Catch above,
                                                        ' so the lookup recordset is always closed.
                                                        Rs.Close(Rs22(1))
                                                    End Try
                                                Else
                                                    GlobB.Log(2, Rs.Exception, EventLogEntryType.Warning)
                                                End If
                                            End If
                                        End If
                                    Else
                                        ' The sub's failure has already been handled inside it;
                                        ' this level only propagates False.
                                        E000PutDat = False
                                        Exit Function
                                    End If
                                End If
                            ' Tables 40 and 45 share one key, stored as table 40 with field 0, so
                            ' an entry for either table dispatches both.
                            Case 40, 45
                                ' A record number that is not a multiple of 100000 is treated as
                                ' one block of 1000. A multiple of 100000 is expanded through
                                ' s_0001 into the flagged record numbers above it.
                                If lngRec Mod 100000 <> 0 Then
                                    ' Rounds down to the block start, so 12345 becomes 12000 and
                                    ' 12000 stays unchanged. The rounded value is both stored in
                                    ' the key and passed to the sub.
                                    If lngRec Mod 1000 > 0 Then lngRec = (lngRec \ 1000) * 1000
                                    p.bytKub = bytKub
                                    p.lngTbl = 40
                                    p.lngRec = lngRec
                                    p.lngFie = 0
                                    ' Duplicates are detected after rounding, so 12001 and 12999
                                    ' both match an existing 12000 key.
                                    If Array.IndexOf(ModuB.LoadArray, p) = -1 Then
                                        ReDim Preserve ModuB.LoadArray(UBound(ModuB.LoadArray) + 1)
                                        ModuB.LoadArray(UBound(ModuB.LoadArray)).bytKub = bytKub
                                        ModuB.LoadArray(UBound(ModuB.LoadArray)).lngTbl = 40
                                        ModuB.LoadArray(UBound(ModuB.LoadArray)).lngRec = lngRec
                                        ModuB.LoadArray(UBound(ModuB.LoadArray)).lngFie = 0
                                        ' lngTbl is overwritten with the concrete table before
                                        ' each sub call, and table 40 is always handled before
                                        ' table 45.
                                        lngTbl = 40
                                        ' The empty Then branch lets success fall through to the
                                        ' table-45 call.
                                        If E000PutDatSub(frm, bytFromID, bytToID, bytKub, lngTbl, lngRec) Then
                                        Else
                                            E000PutDat = False
                                            Exit Function
                                        End If
                                        lngTbl = 45
                                        ' Same record and key as the table-40 call; only the table
                                        ' differs.
                                        If E000PutDatSub(frm, bytFromID, bytToID, bytKub, lngTbl, lngRec) Then
                                        Else
                                            E000PutDat = False
                                            Exit Function
                                        End If
                                    End If
                                Else
                                    ' For a multiple of 100000, s_0001 supplies the records. The
                                    ' filter uses the same key, the table number as read (40 or
                                    ' 45), int001 from lngRec + 1000 to lngRec + 99000, and int002
                                    ' = -1. For 200000 that range is 201000 through 299000.
                                    strSQL = SQL_SELECT_FROM("s_0001") _
                                           & " WHERE tin000 = " & bytKub _
                                           & " AND int000 = " & lngTbl _
                                           & " AND int001 >= " & lngRec + 1000 _
                                           & " AND int001 <= " & lngRec + 99000 _
                                           & " AND int002 = -1"
                                    ' Unlike the table-36 lookup, a failed Open here aborts with
                                    ' False.
                                    If Rs.Open(My.Settings.ADODB_ConnectionClass, Rs22(3), strSQL) Then
                                        Try
                                            ' An empty s_0001 result dispatches nothing, and the
                                            ' t_0012 entry is left unrecorded.
                                            If Rs.MoveFirst(Rs22(3)) Then
                                                Do Until Rs22(3).EOF
                                                    ' Each record number from s_0001 is used as read,
                                                    ' without the rounding above, and gets its own
                                                    ' table-40 key.
                                                    lngRec = Rs22(3).Fields("int001").Value
                                                    p.bytKub = bytKub
                                                    p.lngTbl = 40
                                                    p.lngRec = lngRec
                                                    p.lngFie = 0
                                                    ' Records already dispatched, for example through a
                                                    ' direct entry earlier in the t_0012 loop, are
                                                    ' skipped here.
                                                    If Array.IndexOf(ModuB.LoadArray, p) = -1 Then
                                                        ReDim Preserve ModuB.LoadArray(UBound(ModuB.LoadArray) + 1)
                                                        ModuB.LoadArray(UBound(ModuB.LoadArray)).bytKub = bytKub
                                                        ModuB.LoadArray(UBound(ModuB.LoadArray)).lngTbl = 40
                                                        ModuB.LoadArray(UBound(ModuB.LoadArray)).lngRec = lngRec
                                                        ModuB.LoadArray(UBound(ModuB.LoadArray)).lngFie = 0
                                                        lngTbl = 40
                                                        ' Both tables are called for each found record, 40
                                                        ' first and then 45, and the first failure stops
                                                        ' everything.
                                                        If E000PutDatSub(frm, bytFromID, bytToID, bytKub, lngTbl, lngRec) Then
                                                        Else
                                                            E000PutDat = False
                                                            Exit Function
                                                        End If
                                                        lngTbl = 45
                                                        If E000PutDatSub(frm, bytFromID, bytToID, bytKub, lngTbl, lngRec) Then
                                                        Else
                                                            E000PutDat = False
                                                            Exit Function
                                                        End If
                                                    End If
                                                    ' Runs for skipped and dispatched records alike, so
                                                    ' the scan always advances.
                                                    Rs22(3).MoveNext()
                                                Loop
                                            End If
                                            ' Exit Try leaves the block normally; the Finally
                                            ' still closes Rs22(3).
                                            Exit Try
                                        Catch ex As Exception
                                            ' An exception while scanning, for example from a sub
                                            ' call, is logged with code 3 and returns False after
                                            ' the Finally closes the scan.
                                            GlobB.Log(3, ex.Message, EventLogEntryType.Error)
                                            E000PutDat = False
                                            Exit Function
                                        Finally
                                            Rs.Close(Rs22(3))
                                        End Try
                                    Else
                                        GlobB.Log(4, Rs.Exception, EventLogEntryType.Warning)
                                        E000PutDat = False
                                        Exit Function
                                    End If
                                End If
                            ' Tables 50, 51 and 55 mirror the 40/45 handling. They share one key
                            ' stored as table 50, and the sub is called for 50, 51 and 55 in that
                            ' order.
                            Case 50, 51, 55
                                ' Same split as for table 40: 34567 rounds to 34000, while 300000
                                ' expands through s_0001 to records 301000 to 399000.
                                If lngRec Mod 100000 <> 0 Then
                                    If lngRec Mod 1000 > 0 Then lngRec = (lngRec \ 1000) * 1000
                                    p.bytKub = bytKub
                                    p.lngTbl = 50
                                    p.lngRec = lngRec
                                    p.lngFie = 0
                                    If Array.IndexOf(ModuB.LoadArray, p) = -1 Then
                                        ReDim Preserve ModuB.LoadArray(UBound(ModuB.LoadArray) + 1)
                                        ModuB.LoadArray(UBound(ModuB.LoadArray)).bytKub = bytKub
                                        ModuB.LoadArray(UBound(ModuB.LoadArray)).lngTbl = 50
                                        ModuB.LoadArray(UBound(ModuB.LoadArray)).lngRec = lngRec
                                        ModuB.LoadArray(UBound(ModuB.LoadArray)).lngFie = 0
                                        ' The For loop reuses lngTbl as its counter, so it ends at
                                        ' 52 and is then set to 55 explicitly.
                                        For lngTbl = 50 To 51
                                            If E000PutDatSub(frm, bytFromID, bytToID, bytKub, lngTbl, lngRec) Then
                                            Else
                                                E000PutDat = False
                                                Exit Function
                                            End If
                                        Next lngTbl
                                        lngTbl = 55
                                        ' Table 55 is called last, with the same rounded record.
                                        If E000PutDatSub(frm, bytFromID, bytToID, bytKub, lngTbl, lngRec) Then
                                        Else
                                            E000PutDat = False
                                            Exit Function
                                        End If
                                    End If
                                Else
                                    ' The filter uses the table number as read from t_0012 (50, 51
                                    ' or 55). Entries for different tables in this group can
                                    ' therefore match different s_0001 rows, yet all end in
                                    ' table-50 keys.
                                    strSQL = SQL_SELECT_FROM("s_0001") _
                                           & " WHERE tin000 = " & bytKub _
                                           & " AND int000 = " & lngTbl _
                                           & " AND int001 >= " & lngRec + 1000 _
                                           & " AND int001 <= " & lngRec + 99000 _
                                           & " AND int002 = -1"
                                    ' A failed Open here also aborts with False, logged as warning
                                    ' 6.
                                    If Rs.Open(My.Settings.ADODB_ConnectionClass, Rs22(3), strSQL) Then
                                        Try
                                            If Rs.MoveFirst(Rs22(3)) Then
                                                Do Until Rs22(3).EOF
                                                    ' Record numbers come straight from s_0001,
                                                    ' unrounded, and each is dispatched once per
                                                    ' LoadArray.
                                                    lngRec = Rs22(3).Fields("int001").Value
                                                    p.bytKub = bytKub
                                                    p.lngTbl = 50
                                                    p.lngRec = lngRec
                                                    p.lngFie = 0
                                                    If Array.IndexOf(ModuB.LoadArray, p) = -1 Then
                                                        ReDim Preserve ModuB.LoadArray(UBound(ModuB.LoadArray) + 1)
                                                        ModuB.LoadArray(UBound(ModuB.LoadArray)).bytKub = bytKub
                                                        ModuB.LoadArray(UBound(ModuB.LoadArray)).lngTbl = 50
                                                        ModuB.LoadArray(UBound(ModuB.LoadArray)).lngRec = lngRec
                                                        ModuB.LoadArray(UBound(ModuB.LoadArray)).lngFie = 0
                                                        ' For each new record the sub is called for 50, then
                                                        ' 51, then 55, exactly as in the single-block path.
                                                        For lngTbl = 50 To 51
                                                            If E000PutDatSub(frm, bytFromID, bytToID, bytKub, lngTbl, lngRec) Then
                                                            Else
                                                                E000PutDat = False
                                                                Exit Function
                                                            End If
                                                        Next lngTbl
                                                        lngTbl = 55
                                                        If E000PutDatSub(frm, bytFromID, bytToID, bytKub, lngTbl, lngRec) Then
                                                        Else
                                                            E000PutDat = False
                                                            Exit Function
                                                        End If
                                                    End If
                                                    ' Advances the scan whether or not the record was
                                                    ' new.
                                                    Rs22(3).MoveNext()
                                                Loop
                                            End If
                                            Exit Try
                                        Catch ex As Exception
                                            ' Exceptions inside the scan, including any raised
                                            ' through a sub call, end here with code 5.
                                            GlobB.Log(5, ex.Message, EventLogEntryType.Error)
                                            E000PutDat = False
                                            Exit Function
                                        Finally
                                            Rs.Close(Rs22(3))
                                        End Try
                                    Else
                                        GlobB.Log(6, Rs.Exception, EventLogEntryType.Warning)
                                        E000PutDat = False
                                        Exit Function
                                    End If
                                End If
                            ' The t_0100 to t_0105 group has a single key (0, 100, 0, 0), so it is
                            ' handled at most once per LoadArray, whatever its record or field.
                            Case 100 To 105
                                p.bytKub = 0
                                p.lngTbl = 100
                                p.lngRec = 0
                                p.lngFie = 0
                                If Array.IndexOf(ModuB.LoadArray, p) = -1 Then
                                    ReDim Preserve ModuB.LoadArray(UBound(ModuB.LoadArray) + 1)
                                    ModuB.LoadArray(UBound(ModuB.LoadArray)).bytKub = 0
                                    ModuB.LoadArray(UBound(ModuB.LoadArray)).lngTbl = 100
                                    ModuB.LoadArray(UBound(ModuB.LoadArray)).lngRec = 0
                                    ModuB.LoadArray(UBound(ModuB.LoadArray)).lngFie = 0

                                    ' Before copying, two fixed table-32 entries (key 0, records 2
                                    ' and 3, field 2010) are dispatched through E000PutDatSub.
                                    ' Each has its own key, so an earlier direct entry for either
                                    ' one prevents a second call.
                                    bytKub = 0
                                    lngTbl = 32
                                    lngFie = 2010
                                    For lngRec = 2 To 3
                                        p.bytKub = bytKub
                                        p.lngTbl = lngTbl
                                        p.lngRec = lngRec
                                        p.lngFie = lngFie
                                        ' Each fixed entry is checked separately, so one already
                                        ' present does not stop the other.
                                        If Array.IndexOf(ModuB.LoadArray, p) = -1 Then
                                            ReDim Preserve ModuB.LoadArray(UBound(ModuB.LoadArray) + 1)
                                            ModuB.LoadArray(UBound(ModuB.LoadArray)).bytKub = bytKub
                                            ModuB.LoadArray(UBound(ModuB.LoadArray)).lngTbl = lngTbl
                                            ModuB.LoadArray(UBound(ModuB.LoadArray)).lngRec = lngRec
                                            ModuB.LoadArray(UBound(ModuB.LoadArray)).lngFie = lngFie
                                            ' A failed sub call here aborts before any t_0100 row
                                            ' is examined.
                                            If E000PutDatSub(frm, bytFromID, bytToID, bytKub, lngTbl, lngRec) Then
                                            Else
                                                E000PutDat = False
                                                Exit Function
                                            End If
                                        End If
                                    Next lngRec

                                    ' VB6.Format pads to four digits, so 100 gives "t_0100". The
                                    ' query checks whether the destination tool already has rows
                                    ' for this user.
                                    lngTbl = 100
                                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) _
                                           & " WHERE tin000 = " & frm.intTool + bytToID _
                                           & " AND int000 = " & frm.lngUID
                                    ' Opened with a dynamic cursor and optimistic locking, because
                                    ' new rows are added to this same recordset if it turns out
                                    ' empty.
                                    If Rs.Open(My.Settings.ADODB_ConnectionClass, Rs22(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) Then
                                        Try
                                            ' Existing destination rows mean nothing in tables 100
                                            ' to 105 is copied or overwritten.
                                            If Rs22(1).BOF = False And Rs22(1).EOF = False Then
                                            Else
                                                ' First source in the fallback chain: the origin
                                                ' tool, frm.intTool + bytFromID, with the same user.
                                                lngTbl = 100
                                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) _
                                                       & " WHERE tin000 = " & frm.intTool + bytFromID _
                                                       & " AND int000 = " & frm.lngUID
                                                ' A failed Open of this source aborts with False
                                                ' rather than moving on to the next fallback.
                                                If Rs.Open(My.Settings.ADODB_ConnectionClass, Rs22(2), strSQL) Then
                                                    Try
                                                        If Rs.MoveFirst(Rs22(2)) Then
                                                            ' Finding any source row skips the later fallbacks.
                                                            bFound = True
                                                            Do Until Rs22(2).EOF
                                                                If Rs.AddNew(Rs22(1)) Then
                                                                    ' Copies every column by name, which needs the
                                                                    ' destination to have every source column. Both
                                                                    ' sides are t_0100 here, so the layouts match.
                                                                    For Each objFLD2 In Rs22(2).Fields
                                                                        Rs22(1).Fields(objFLD2.Name).Value = Rs22(2).Fields(objFLD2.Name).Value
                                                                    Next

                                                                    ' Only the tool column is rewritten; int000 keeps
                                                                    ' the source value, which the filter already fixed
                                                                    ' to frm.lngUID.
                                                                    Rs22(1).Fields("tin000").Value = frm.intTool + bytToID
                                                                    ' A failed Update is logged, the pending row is
                                                                    ' cancelled and the function returns False. Rows
                                                                    ' already written stay.
                                                                    If Rs.Update(Rs22(1)) Then
                                                                    Else
                                                                        GlobB.Log(7, Rs.Exception, EventLogEntryType.Warning)
                                                                        Rs.CancelUpdate(Rs22(1))
                                                                        E000PutDat = False
                                                                        Exit Function
                                                                    End If
                                                                Else
                                                                    GlobB.Log(8, Rs.Exception, EventLogEntryType.Warning)
                                                                    E000PutDat = False
                                                                    Exit Function
                                                                End If
                                                                ' Moves to the next source row only after the
                                                                ' previous copy was stored.
                                                                Rs22(2).MoveNext()
                                                            Loop
                                                            ' Child tables follow the parent copy. Each is
                                                            ' copied from the same tool and user, and 101 to 105
                                                            ' are done in ascending order.
                                                            For lngTbl = 101 To 105
                                                                ' The destination is opened without a filter, so it
                                                                ' can take AddNew. The filtered query is built only
                                                                ' for the source.
                                                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000"))
                                                                If Rs.Open(My.Settings.ADODB_ConnectionClass, Rs22(3), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) Then
                                                                    Try
                                                                        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) _
                                                                               & " WHERE tin000 = " & frm.intTool + bytFromID _
                                                                               & " AND int000 = " & frm.lngUID
                                                                        ' The source is opened without cursor or lock
                                                                        ' arguments, since rows are only read from it.
                                                                        If Rs.Open(My.Settings.ADODB_ConnectionClass, Rs22(4), strSQL) Then
                                                                            Try
                                                                                ' An empty child source simply adds nothing for that
                                                                                ' table and moves on to the next one.
                                                                                If Rs.MoveFirst(Rs22(4)) Then
                                                                                    Do Until Rs22(4).EOF
                                                                                        If Rs.AddNew(Rs22(3)) Then
                                                                                            For Each objFLD2 In Rs22(4).Fields
                                                                                                Rs22(3).Fields(objFLD2.Name).Value = Rs22(4).Fields(objFLD2.Name).Value
                                                                                            Next
                                                                                            ' As with the parent rows, only tin000 changes;
                                                                                            ' int000 already equals frm.lngUID.
                                                                                            Rs22(3).Fields("tin000").Value = frm.intTool + bytToID
                                                                                            If Rs.Update(Rs22(3)) Then
                                                                                            Else
                                                                                                GlobB.Log(9, Rs.Exception, EventLogEntryType.Warning)
                                                                                                Rs.CancelUpdate(Rs22(3))
                                                                                                E000PutDat = False
                                                                                                Exit Function
                                                                                            End If
                                                                                        Else
                                                                                            GlobB.Log(10, Rs.Exception, EventLogEntryType.Warning)
                                                                                            E000PutDat = False
                                                                                            Exit Function
                                                                                        End If
                                                                                        Rs22(4).MoveNext()
                                                                                    Loop
                                                                                End If
                                                                                ' Leaves normally so the Finally closes Rs22(4)
                                                                                ' before the destination is closed.
                                                                                Exit Try
                                                                            Catch ex As Exception
                                                                                GlobB.Log(11, ex.Message, EventLogEntryType.Error)
                                                                                E000PutDat = False
                                                                                Exit Function
                                                                            Finally
                                                                                Rs.Close(Rs22(4))
                                                                            End Try
                                                                        Else
                                                                            GlobB.Log(12, Rs.Exception, EventLogEntryType.Warning)
                                                                            E000PutDat = False
                                                                            Exit Function
                                                                        End If
                                                                        Exit Try
                                                                    Catch ex As Exception
                                                                        GlobB.Log(13, ex.Message, EventLogEntryType.Error)
                                                                        E000PutDat = False
                                                                        Exit Function
                                                                    Finally
                                                                        ' Closes the child destination at the end of each
                                                                        ' table iteration, so the next table can reopen the
                                                                        ' slot.
                                                                        Rs.Close(Rs22(3))
                                                                    End Try
                                                                Else
                                                                    GlobB.Log(14, Rs.Exception, EventLogEntryType.Warning)
                                                                    E000PutDat = False
                                                                    Exit Function
                                                                End If
                                                            Next lngTbl
                                                        End If
                                                        ' With no source row, bFound stays False and the
                                                        ' next fallback runs after this block closes
                                                        ' Rs22(2).
                                                        Exit Try
                                                    Catch ex As Exception
                                                        GlobB.Log(15, ex.Message, EventLogEntryType.Error)
                                                        E000PutDat = False
                                                        Exit Function
                                                    Finally
                                                        ' Closed before the fallbacks below reopen Rs22(2)
                                                        ' with a different query; the destination in Rs22(1)
                                                        ' stays open for them.
                                                        Rs.Close(Rs22(2))
                                                    End Try
                                                Else
                                                    GlobB.Log(16, Rs.Exception, EventLogEntryType.Warning)
                                                    E000PutDat = False
                                                    Exit Function
                                                End If

                                                ' Second fallback: rows of the base tool frm.intTool
                                                ' for the same user. lngTbl is still 100 here,
                                                ' because the 101 to 105 loop runs only when a
                                                ' source row was found.
                                                If bFound = False Then
                                                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) _
                                                           & " WHERE tin000 = " & frm.intTool _
                                                           & " AND int000 = " & frm.lngUID
                                                    ' Any failure while opening this source ends the
                                                    ' function; the third fallback is not tried.
                                                    If Rs.Open(My.Settings.ADODB_ConnectionClass, Rs22(2), strSQL) Then
                                                        Try
                                                            If Rs.MoveFirst(Rs22(2)) Then
                                                                bFound = True

                                                                Do Until Rs22(2).EOF
                                                                    If Rs.AddNew(Rs22(1)) Then
                                                                        For Each objFLD2 In Rs22(2).Fields
                                                                            Rs22(1).Fields(objFLD2.Name).Value = Rs22(2).Fields(objFLD2.Name).Value
                                                                        Next

                                                                        ' Rows come from the base tool but are written under
                                                                        ' the destination tool. With intTool 10 and bytToID
                                                                        ' 3, tin000 becomes 13.
                                                                        Rs22(1).Fields("tin000").Value = frm.intTool + bytToID
                                                                        If Rs.Update(Rs22(1)) Then
                                                                        Else
                                                                            GlobB.Log(17, Rs.Exception, EventLogEntryType.Warning)
                                                                            Rs.CancelUpdate(Rs22(1))
                                                                            E000PutDat = False
                                                                            Exit Function
                                                                        End If
                                                                    Else
                                                                        GlobB.Log(18, Rs.Exception, EventLogEntryType.Warning)
                                                                        E000PutDat = False
                                                                        Exit Function
                                                                    End If
                                                                    Rs22(2).MoveNext()
                                                                Loop

                                                                ' Child tables are taken from the same base-tool
                                                                ' rows for the same user.
                                                                For lngTbl = 101 To 105
                                                                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000"))
                                                                    If Rs.Open(My.Settings.ADODB_ConnectionClass, Rs22(3), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) Then
                                                                        Try
                                                                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) _
                                                                                   & " WHERE tin000 = " & frm.intTool _
                                                                                   & " AND int000 = " & frm.lngUID
                                                                            If Rs.Open(My.Settings.ADODB_ConnectionClass, Rs22(4), strSQL) Then
                                                                                Try
                                                                                    If Rs.MoveFirst(Rs22(4)) Then
                                                                                        Do Until Rs22(4).EOF
                                                                                            If Rs.AddNew(Rs22(3)) Then
                                                                                                For Each objFLD2 In Rs22(4).Fields
                                                                                                    Rs22(3).Fields(objFLD2.Name).Value = Rs22(4).Fields(objFLD2.Name).Value
                                                                                                Next
                                                                                                ' Keeps int000 from the source, which the filter
                                                                                                ' already fixed to frm.lngUID.
                                                                                                Rs22(3).Fields("tin000").Value = frm.intTool + bytToID
                                                                                                If Rs.Update(Rs22(3)) Then
                                                                                                Else
                                                                                                    GlobB.Log(19, Rs.Exception, EventLogEntryType.Warning)
                                                                                                    Rs.CancelUpdate(Rs22(3))
                                                                                                    E000PutDat = False
                                                                                                    Exit Function
                                                                                                End If
                                                                                            Else
                                                                                                GlobB.Log(20, Rs.Exception, EventLogEntryType.Warning)
                                                                                                E000PutDat = False
                                                                                                Exit Function
                                                                                            End If
                                                                                            Rs22(4).MoveNext()
                                                                                        Loop
                                                                                    End If
                                                                                    Exit Try
                                                                                Catch ex As Exception
                                                                                    GlobB.Log(21, ex.Message, EventLogEntryType.Error)
                                                                                    E000PutDat = False
                                                                                    Exit Function
                                                                                Finally
                                                                                    Rs.Close(Rs22(4))
                                                                                End Try
                                                                            Else
                                                                                GlobB.Log(22, Rs.Exception, EventLogEntryType.Warning)
                                                                                E000PutDat = False
                                                                                Exit Function
                                                                            End If
                                                                            Exit Try
                                                                        Catch ex As Exception
                                                                            GlobB.Log(23, ex.Message, EventLogEntryType.Error)
                                                                            E000PutDat = False
                                                                            Exit Function
                                                                        Finally
                                                                            Rs.Close(Rs22(3))
                                                                        End Try
                                                                    Else
                                                                        GlobB.Log(24, Rs.Exception, EventLogEntryType.Warning)
                                                                        E000PutDat = False
                                                                        Exit Function
                                                                    End If
                                                                Next lngTbl
                                                            End If
                                                            Exit Try
                                                        Catch ex As Exception
                                                            GlobB.Log(25, ex.Message, EventLogEntryType.Error)
                                                            E000PutDat = False
                                                            Exit Function
                                                        Finally
                                                            Rs.Close(Rs22(2))
                                                        End Try
                                                    Else
                                                        GlobB.Log(26, Rs.Exception, EventLogEntryType.Warning)
                                                        E000PutDat = False
                                                        Exit Function
                                                    End If
                                                End If

                                                ' Third fallback: rows of the base tool stored under
                                                ' int000 = 0.
                                                If bFound = False Then
                                                    lngTbl = 100
                                                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) _
                                                           & " WHERE tin000 = " & frm.intTool _
                                                           & " AND int000 = 0"
                                                    If Rs.Open(My.Settings.ADODB_ConnectionClass, Rs22(2), strSQL) Then
                                                        Try
                                                            ' Only this source's MoveFirst success sets bFound;
                                                            ' otherwise the blank-row step below runs.
                                                            If Rs.MoveFirst(Rs22(2)) Then
                                                                bFound = True
                                                                Do Until Rs22(2).EOF
                                                                    If Rs.AddNew(Rs22(1)) Then
                                                                        For Each objFLD2 In Rs22(2).Fields
                                                                            Rs22(1).Fields(objFLD2.Name).Value = Rs22(2).Fields(objFLD2.Name).Value
                                                                        Next

                                                                        Rs22(1).Fields("tin000").Value = frm.intTool + bytToID
                                                                        ' These rows carry int000 = 0, so both the tool and
                                                                        ' the user column are rewritten. For tool 10,
                                                                        ' bytToID 3 and user 7, each copy gets tin000 = 13
                                                                        ' and int000 = 7.
                                                                        Rs22(1).Fields("int000").Value = frm.lngUID
                                                                        If Rs.Update(Rs22(1)) Then
                                                                        Else
                                                                            GlobB.Log(27, Rs.Exception, EventLogEntryType.Warning)
                                                                            Rs.CancelUpdate(Rs22(1))
                                                                            E000PutDat = False
                                                                            Exit Function
                                                                        End If
                                                                    Else
                                                                        GlobB.Log(28, Rs.Exception, EventLogEntryType.Warning)
                                                                        E000PutDat = False
                                                                        Exit Function
                                                                    End If
                                                                    Rs22(2).MoveNext()
                                                                Loop

                                                                ' Child tables come from the same base-tool, user-0
                                                                ' rows and are rewritten the same way.
                                                                For lngTbl = 101 To 105
                                                                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000"))
                                                                    If Rs.Open(My.Settings.ADODB_ConnectionClass, Rs22(3), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) Then
                                                                        Try
                                                                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) _
                                                                                   & " WHERE tin000 = " & frm.intTool _
                                                                                   & " AND int000 = 0"
                                                                            If Rs.Open(My.Settings.ADODB_ConnectionClass, Rs22(4), strSQL) Then
                                                                                Try
                                                                                    If Rs.MoveFirst(Rs22(4)) Then
                                                                                        Do Until Rs22(4).EOF
                                                                                            If Rs.AddNew(Rs22(3)) Then
                                                                                                For Each objFLD2 In Rs22(4).Fields
                                                                                                    Rs22(3).Fields(objFLD2.Name).Value = Rs22(4).Fields(objFLD2.Name).Value
                                                                                                Next
                                                                                                Rs22(3).Fields("tin000").Value = frm.intTool + bytToID
                                                                                                ' Without this, child rows would stay under user 0
                                                                                                ' and would not match the destination's parent rows.
                                                                                                Rs22(3).Fields("int000").Value = frm.lngUID
                                                                                                If Rs.Update(Rs22(3)) Then
                                                                                                Else
                                                                                                    GlobB.Log(29, Rs.Exception, EventLogEntryType.Warning)
                                                                                                    Rs.CancelUpdate(Rs22(3))
                                                                                                    E000PutDat = False
                                                                                                    Exit Function
                                                                                                End If
                                                                                            Else
                                                                                                GlobB.Log(30, Rs.Exception, EventLogEntryType.Warning)
                                                                                                E000PutDat = False
                                                                                                Exit Function
                                                                                            End If
                                                                                            Rs22(4).MoveNext()
                                                                                        Loop
                                                                                    End If
                                                                                    Exit Try
                                                                                Catch ex As Exception
                                                                                    GlobB.Log(31, ex.Message, EventLogEntryType.Error)
                                                                                    E000PutDat = False
                                                                                    Exit Function
                                                                                Finally
                                                                                    Rs.Close(Rs22(4))
                                                                                End Try
                                                                            Else
                                                                                GlobB.Log(32, Rs.Exception, EventLogEntryType.Warning)
                                                                                E000PutDat = False
                                                                                Exit Function
                                                                            End If
                                                                            Exit Try
                                                                        Catch ex As Exception
                                                                            GlobB.Log(33, ex.Message, EventLogEntryType.Error)
                                                                            E000PutDat = False
                                                                            Exit Function
                                                                        Finally
                                                                            Rs.Close(Rs22(3))
                                                                        End Try
                                                                    Else
                                                                        GlobB.Log(34, Rs.Exception, EventLogEntryType.Warning)
                                                                        E000PutDat = False
                                                                        Exit Function
                                                                    End If
                                                                Next lngTbl
                                                            End If
                                                            Exit Try
                                                        Catch ex As Exception
                                                            GlobB.Log(35, ex.Message, EventLogEntryType.Error)
                                                            E000PutDat = False
                                                            Exit Function
                                                        Finally
                                                            ' Closes the third source. Rs22(1) stays open for
                                                            ' the blank-row step.
                                                            Rs.Close(Rs22(2))
                                                        End Try
                                                    Else
                                                        GlobB.Log(36, Rs.Exception, EventLogEntryType.Warning)
                                                        E000PutDat = False
                                                        Exit Function
                                                    End If
                                                End If

                                                ' Last resort: with no source at all, one blank
                                                ' t_0100 row is added to the still-open, empty
                                                ' destination recordset. Nothing is added to tables
                                                ' 101 to 105 in this case.
                                                If bFound = False Then
                                                    If Rs.AddNew(Rs22(1)) Then
                                                        For Each objFLD2 In Rs22(1).Fields
                                                            ' Defaults are chosen by the first three letters of
                                                            ' each column name. The tin, mon, sin, int and rea
                                                            ' prefixes get 0, dat gets a database null, vch and
                                                            ' tex get an empty string, and ima or any other
                                                            ' prefix is left untouched.
                                                            Select Case Left(objFLD2.Name, 3)
                                                                Case "tin", "mon", "sin", "int", "rea"
                                                                    Rs22(1).Fields(objFLD2.Name).Value = 0
                                                                Case "dat"
                                                                    Rs22(1).Fields(objFLD2.Name).Value = DBNull.Value
                                                                Case "ima"
                                                                Case "vch", "tex"
                                                                    Rs22(1).Fields(objFLD2.Name).Value = ""
                                                            End Select
                                                        Next
                                                        ' Key columns are set after the defaults, so the
                                                        ' prefix rule does not overwrite them.
                                                        Rs22(1).Fields("tin000").Value = frm.intTool + bytToID
                                                        Rs22(1).Fields("int000").Value = frm.lngUID
                                                        ' Unlike the other numeric columns, int001 and
                                                        ' int002 receive a Boolean value instead of 0.
                                                        Rs22(1).Fields("int001").Value = True
                                                        Rs22(1).Fields("int002").Value = True
                                                        ' A failed Update is logged as warning 37, the row
                                                        ' is cancelled, and the function returns False.
                                                        If Rs.Update(Rs22(1)) Then
                                                        Else
                                                            GlobB.Log(37, Rs.Exception, EventLogEntryType.Warning)
                                                            Rs.CancelUpdate(Rs22(1))
                                                            E000PutDat = False
                                                            Exit Function
                                                        End If
                                                    Else
                                                        GlobB.Log(38, Rs.Exception, EventLogEntryType.Warning)
                                                        E000PutDat = False
                                                        Exit Function
                                                    End If
                                                End If
                                            End If
                                            ' Leaves normally, so the Finally closes the
                                            ' destination recordset.
                                            Exit Try

                                        Catch ex As Exception
                                            ' Exceptions anywhere in the table-100 branch that no
                                            ' inner Catch handled are logged with code 39.
                                            GlobB.Log(39, ex.Message, EventLogEntryType.Error)
                                            E000PutDat = False
                                            Exit Function
                                        Finally
                                            ' Also runs on every Exit Function from the nested
                                            ' fallback blocks, so the destination is never left
                                            ' open.
                                            Rs.Close(Rs22(1))
                                        End Try
                                    Else
                                        GlobB.Log(40, Rs.Exception, EventLogEntryType.Warning)
                                        E000PutDat = False
                                        Exit Function
                                    End If
                                End If
                            ' Any other table number is ignored without being recorded or
                            ' dispatched.
                            Case Else
                        End Select
                        ' Advances the entry list once all dispatches for the current entry have
                        ' finished.
                        Rs22(0).MoveNext()
                    Loop
                End If
                Exit Try
            Catch ex As Exception
                ' Any exception from the outer loop that no inner Catch handled, for example from
                ' a late-bound frm member or a ReDim on an unallocated LoadArray, is logged with
                ' code 41 and turns into False.
                GlobB.Log(41, ex.Message, EventLogEntryType.Error)
                E000PutDat = False
                Exit Function
            Finally
                ' Closes the entry list on every path, including each Exit Function taken inside
                ' the loop.
                Rs.Close(Rs22(0))
            End Try
        Else
            ' Reached only when the t_0012 query itself cannot be opened.
            GlobB.Log(42, Rs.Exception, EventLogEntryType.Warning)
            E000PutDat = False
            Exit Function
        End If
        ' Reached only when every entry has been processed without a failing step. Entries skipped
        ' as duplicates or by Case Else also count as success.
        E000PutDat = True
    End Function

End Module
