' Renumbers the int013 order column within one group of rows so that the row keyed by strFrom
' moves next to the row keyed by strTo. The calling form's name picks the table and key: J000F
' works on t_0012 rows keyed by int002 within one lngMID, and O000F works on t_1012 rows keyed by
' int001. Two read-only lookups first fetch the current int013 of the From and To rows into i1 and
' i2. One of three branches then reopens the whole group with an updatable cursor, ordered by
' int013 and key, and rewrites int013 row by row. In the unequal branches a second pass gives the
' From row the slot j2 reserved during the first pass, and at the end the form's intChange flag is
' set.
#Region "Import"
Imports ADODB
Imports ADODB.DataTypeEnum
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports System.Data.SqlClient
Imports System.Diagnostics.EventLog
Imports System.Drawing
Imports System.Math
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.Xml.XPath
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Reflection
Imports System.Reflection.Emit
#End Region

Partial Module O000B
    '處理－修改處次前、後號
    Public Sub O000Cha(ByRef frm As Object, ByRef strFrom As String, ByRef strTo As String)
        ' One helper object opens, updates and closes every recordset here, and aryrstReader(0) is
        ' the single recordset slot reused by every query. Each Open is paired with the Close in
        ' its Finally, which empties the slot before the next query uses it.
        Dim RecordsetReader As New ADODB_Processing.Recordset
        Dim aryrstReader(0) As ADODB.Recordset
        Dim strSQL As String = ""
        ' i1 and i2 hold the int013 of the From and To rows. Each stays 0 when its lookup finds no
        ' row, reads a null, or fails, so two failed lookups lead into the equal branch below.
        Dim i1 As Integer
        Dim i2 As Integer
        ' j is the running number written into int013 as rows are visited, and j2 is the number
        ' reserved for the From row, which is written only in the second pass.
        Dim j As Integer
        Dim j2 As Integer
        ' In the i1 > i2 branch, j3 remembers the int013 of the previous non-null row, and j4
        ' records whether the current row repeats it (-1) or starts a new value (0). Because j3
        ' starts at 0, a first row whose int013 is 0 counts as a repeat.
        Dim j3 As Integer
        Dim j4 As Int16

        '取現在處次前號
        Select Case frm.Name
            ' For J000F the group is the t_0012 rows matching intTool+30, lngUID and lngMID, and
            ' int002 is the row key. strFrom goes through Val here, so non-numeric text becomes 0
            ' instead of raising an error.
            Case "J000F"
                strSQL = SQL_SELECT_FROM("t_0012") _
                       & " WHERE tin000 = " & CStr(frm.intTool + 30) _
                       & " AND int000 = " & CStr(frm.lngUID) _
                       & " AND int001 = " & CStr(frm.lngMID) _
                       & " AND int002 = " & CStr(Val(strFrom))
            Case "O000F"
                strSQL = SQL_SELECT_FROM("t_1012") _
                       & " WHERE tin000 = " & CStr(frm.intTool + 30) _
                       & " AND int000 = " & CStr(frm.lngUID) _
                       & " AND int001 = " & CStr(Val(strFrom))
        End Select

        ' A forward-only, read-only cursor is enough because only the first returned row is read.
        ' If several rows share the key, whichever one comes first supplies i1.
        If RecordsetReader.Open(My.Settings.ADODB_ConnectionClass _
                                , aryrstReader(0) _
                                , strSQL _
                                , CursorTypeEnum.adOpenForwardOnly _
                                , LockTypeEnum.adLockReadOnly _
                                , -1) = True Then
            Try
                With aryrstReader(0)
                    ' The query returned at least one row only when both BOF and EOF are False.
                    ' With no row, i1 keeps 0.
                    If .BOF = False And .EOF = False Then
                        If IsDBNull(.Fields("int013").Value) = False Then i1 = .Fields("int013").Value
                    End If
                End With
            Catch ex As Exception
                ' Each Log call in this routine passes its own number, so a logged code points to
                ' the exact step that failed. After an error here i1 keeps whatever value it had,
                ' and Finally still closes the recordset.
                Log(1, ex.Message, EventLogEntryType.Error)
            Finally
                RecordsetReader.Close(aryrstReader(0))
            End Try
        Else
            ' When Open returns False, the helper's Exception text is logged as a warning and i1
            ' stays 0.
            Log(2, RecordsetReader.Exception, EventLogEntryType.Warning)
        End If

        '取現在處次後號
        Select Case frm.Name
            ' Same lookup as above, this time for the To row, filling i2.
            Case "J000F"
                strSQL = SQL_SELECT_FROM("t_0012") _
                       & " WHERE tin000 = " & CStr(frm.intTool + 30) _
                       & " AND int000 = " & CStr(frm.lngUID) _
                       & " AND int001 = " & CStr(frm.lngMID) _
                       & " AND int002 = " & CStr(Val(strTo))
            Case "O000F"
                strSQL = SQL_SELECT_FROM("t_1012") _
                       & " WHERE tin000 = " & CStr(frm.intTool + 30) _
                       & " AND int000 = " & CStr(frm.lngUID) _
                       & " AND int001 = " & CStr(Val(strTo))
        End Select

        If RecordsetReader.Open(My.Settings.ADODB_ConnectionClass _
                                , aryrstReader(0) _
                                , strSQL _
                                , CursorTypeEnum.adOpenForwardOnly _
                                , LockTypeEnum.adLockReadOnly _
                                , -1) = True Then
            Try
                With aryrstReader(0)
                    If .BOF = False And .EOF = False Then
                        If IsDBNull(.Fields("int013").Value) = False Then i2 = .Fields("int013").Value
                    End If
                End With
            Catch ex As Exception
                Log(3, ex.Message, EventLogEntryType.Error)
            Finally
                RecordsetReader.Close(aryrstReader(0))
            End Try
        Else
            Log(4, RecordsetReader.Exception, EventLogEntryType.Warning)
        End If

        ' When From and To share one int013 value (including both 0 after failed lookups), the
        ' From row keeps i1. Rows after it are pushed onto consecutive numbers starting at i1+1.
        If i1 = i2 Then '處次順號相同
            j = i2
            '將所有處次順號+1
            Select Case frm.Name
                Case "J000F"
                    ' The whole group is read in int013 order, then key order, so rows tied on a
                    ' number are visited by key. The tie handling in every branch depends on this
                    ' order.
                    strSQL = SQL_SELECT_FROM("t_0012") _
                           & " WHERE tin000 = " & CStr(frm.intTool + 30) _
                           & " AND int000 = " & CStr(frm.lngUID) _
                           & " AND int001 = " & CStr(frm.lngMID) _
                           & " ORDER BY int013, int002"
                Case "O000F"
                    strSQL = SQL_SELECT_FROM("t_1012") _
                           & " WHERE tin000 = " & CStr(frm.intTool + 30) _
                           & " AND int000 = " & CStr(frm.lngUID) _
                           & " ORDER BY int013, int001"
            End Select

            ' A dynamic cursor with optimistic locking lets field values be assigned and saved row
            ' by row through the helper's Update.
            If RecordsetReader.Open(My.Settings.ADODB_ConnectionClass _
                                    , aryrstReader(0) _
                                    , strSQL _
                                    , CursorTypeEnum.adOpenDynamic _
                                    , LockTypeEnum.adLockOptimistic _
                                    , -1) = True Then
                Try
                    ' When MoveFirst returns False the loop is skipped and no row is renumbered.
                    If RecordsetReader.MoveFirst(aryrstReader(0)) = True Then
                        While aryrstReader(0).EOF = False
                            ' Rows with a null int013 are never renumbered in any branch and never
                            ' advance j.
                            If IsDBNull(aryrstReader(0).Fields("int013").Value) = False Then
                                ' Rows numbered below i1 lie ahead of the moved row and keep their
                                ' numbers.
                                If aryrstReader(0).Fields("int013").Value < i1 Then
                                    '不需要處理
                                Else
                                    If aryrstReader(0).Fields("int013").Value = i1 Then
                                        Select Case frm.Name
                                            Case "J000F"
                                                ' Among rows tied at i1, only those whose key is at
                                                ' least the smaller of From and To move. For
                                                ' example, with keys 1, 2 and 3 all at 5 and key 4
                                                ' at 6, From 2 and To 3: keys 1 and 2 stay 5, key 3
                                                ' becomes 6 and key 4 becomes 7. CInt raises on
                                                ' non-numeric text, and that exception ends the loop
                                                ' and is logged as code 8.
                                                If aryrstReader(0).Fields("int002").Value >= CInt(strFrom) _
                                                    Or aryrstReader(0).Fields("int002").Value >= CInt(strTo) Then
                                                    If aryrstReader(0).Fields("int002").Value = CInt(strFrom) Then
                                                        '原處次
                                                    Else
                                                        ' j is incremented before it is assigned, so the
                                                        ' first renumbered row gets i1+1, directly after the
                                                        ' From row.
                                                        j = j + 1
                                                        aryrstReader(0).Fields("int013").Value = j

                                                        ' A failed Update is logged and the pending edit is
                                                        ' cancelled, so the row keeps its stored value
                                                        ' before the cursor moves on. j has already
                                                        ' advanced, so that number is skipped for the
                                                        ' remaining rows.
                                                        If RecordsetReader.Update(aryrstReader(0)) = True Then
                                                        Else
                                                            Log(5, RecordsetReader.Exception, EventLogEntryType.Warning)
                                                            RecordsetReader.CancelUpdate(aryrstReader(0))
                                                        End If
                                                    End If
                                                End If
                                            Case "O000F"
                                                If aryrstReader(0).Fields("int001").Value >= CInt(strFrom) _
                                                    Or aryrstReader(0).Fields("int001").Value >= CInt(strTo) Then
                                                    If aryrstReader(0).Fields("int001").Value = CInt(strFrom) Then
                                                        '原處次
                                                    Else
                                                        j = j + 1
                                                        aryrstReader(0).Fields("int013").Value = j

                                                        If RecordsetReader.Update(aryrstReader(0)) = True Then
                                                        Else
                                                            Log(6, RecordsetReader.Exception, EventLogEntryType.Warning)
                                                            RecordsetReader.CancelUpdate(aryrstReader(0))
                                                        End If
                                                    End If
                                                End If
                                        End Select
                                    Else
                                        '將所有大於原處次順號的+1
                                        If aryrstReader(0).Fields("int013").Value > i1 Then
                                            ' Each row above i1 takes the next number in turn, so
                                            ' numbers after i1 become consecutive even where gaps
                                            ' existed before.
                                            j = j + 1
                                            aryrstReader(0).Fields("int013").Value = j

                                            If RecordsetReader.Update(aryrstReader(0)) = True Then
                                            Else
                                                Log(7, RecordsetReader.Exception, EventLogEntryType.Warning)
                                                RecordsetReader.CancelUpdate(aryrstReader(0))
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                            ' MoveNext runs for every row, including skipped and null ones, so the
                            ' loop ends only at EOF or on an exception.
                            aryrstReader(0).MoveNext()
                        End While
                    End If
                Catch ex As Exception
                    Log(8, ex.Message, EventLogEntryType.Error)
                Finally
                    RecordsetReader.Close(aryrstReader(0))
                End Try
            Else
                Log(9, RecordsetReader.Exception, EventLogEntryType.Warning)
            End If
        ElseIf i1 < i2 Then '現在處次前號 < 現在處次後號
            ' From moves down past To here. Numbering restarts at i1 and every row from there on,
            ' except From, gets the next number, with one number held back as j2 right after the
            ' To row. For example, with keys 1–4 numbered 1–4, From 1 and To 3: key 2 gets 1, key
            ' 3 gets 2, j2 becomes 3 and key 4 gets 4. The second pass then gives key 1 the number
            ' 3.
            j = i1
            '將所有i1-i2間+1
            Select Case frm.Name
                Case "J000F"
                    strSQL = SQL_SELECT_FROM("t_0012") _
                           & " WHERE tin000 = " & CStr(frm.intTool + 30) _
                           & " AND int000 = " & CStr(frm.lngUID) _
                           & " AND int001 = " & CStr(frm.lngMID) _
                           & " ORDER BY int013, int002"
                Case "O000F"
                    strSQL = SQL_SELECT_FROM("t_1012") _
                           & " WHERE tin000 = " & CStr(frm.intTool + 30) _
                           & " AND int000 = " & CStr(frm.lngUID) _
                           & " ORDER BY int013, int001"
            End Select

            If RecordsetReader.Open(My.Settings.ADODB_ConnectionClass _
                                    , aryrstReader(0) _
                                    , strSQL _
                                    , CursorTypeEnum.adOpenDynamic _
                                    , LockTypeEnum.adLockOptimistic _
                                    , -1) = True Then
                Try
                    If RecordsetReader.MoveFirst(aryrstReader(0)) = True Then
                        While aryrstReader(0).EOF = False
                            If IsDBNull(aryrstReader(0).Fields("int013").Value) = False Then
                                ' Rows below i1 keep their numbers, and the >= test that follows
                                ' is true for every other non-null row.
                                If aryrstReader(0).Fields("int013").Value < i1 Then
                                    '不需要處理
                                Else
                                    If aryrstReader(0).Fields("int013").Value >= i1 Then
                                        Select Case frm.Name
                                            Case "J000F"
                                                ' The From row is left untouched here and is placed
                                                ' in the second pass.
                                                If aryrstReader(0).Fields("int002").Value = CInt(strFrom) Then
                                                    '原處次
                                                Else
                                                    ' The row takes j before the To check, so the To row
                                                    ' is numbered first and the reserved slot falls
                                                    ' immediately after it.
                                                    aryrstReader(0).Fields("int013").Value = j
                                                    ' Only a row whose key equals To reserves a slot. If
                                                    ' no row matches, j2 stays 0 and the second pass
                                                    ' writes 0 into the From row.
                                                    If aryrstReader(0).Fields("int002").Value = CInt(strTo) Then
                                                        j = j + 1
                                                        j2 = j
                                                    End If
                                                    j = j + 1

                                                    If RecordsetReader.Update(aryrstReader(0)) = True Then
                                                    Else
                                                        Log(10, RecordsetReader.Exception, EventLogEntryType.Warning)
                                                        RecordsetReader.CancelUpdate(aryrstReader(0))
                                                    End If
                                                End If
                                            Case "O000F"
                                                If aryrstReader(0).Fields("int001").Value = CInt(strFrom) Then
                                                    '原處次
                                                Else
                                                    aryrstReader(0).Fields("int013").Value = j
                                                    If aryrstReader(0).Fields("int001").Value = CInt(strTo) Then
                                                        j = j + 1
                                                        j2 = j
                                                    End If
                                                    j = j + 1

                                                    If RecordsetReader.Update(aryrstReader(0)) = True Then
                                                    Else
                                                        Log(11, RecordsetReader.Exception, EventLogEntryType.Warning)
                                                        RecordsetReader.CancelUpdate(aryrstReader(0))
                                                    End If
                                                End If
                                        End Select
                                    End If
                                End If
                            End If
                            aryrstReader(0).MoveNext()
                        End While
                    End If

                    ' The second pass rescans the same open recordset from the start, writes j2
                    ' into the first row whose key equals From, and stops there. Only one row with
                    ' that key is changed.
                    If RecordsetReader.MoveFirst(aryrstReader(0)) = True Then
                        While aryrstReader(0).EOF = False
                            If IsDBNull(aryrstReader(0).Fields("int013").Value) = False Then
                                Select Case frm.Name
                                    Case "J000F"
                                        If aryrstReader(0).Fields("int002").Value = CInt(strFrom) Then
                                            '原處次
                                            aryrstReader(0).Fields("int013").Value = j2

                                            If RecordsetReader.Update(aryrstReader(0)) = True Then
                                            Else
                                                Log(12, RecordsetReader.Exception, EventLogEntryType.Warning)
                                                RecordsetReader.CancelUpdate(aryrstReader(0))
                                            End If

                                            Exit While
                                        End If
                                    Case "O000F"
                                        If aryrstReader(0).Fields("int001").Value = CInt(strFrom) Then
                                            '原處次
                                            aryrstReader(0).Fields("int013").Value = j2

                                            If RecordsetReader.Update(aryrstReader(0)) = True Then
                                            Else
                                                Log(13, RecordsetReader.Exception, EventLogEntryType.Warning)
                                                RecordsetReader.CancelUpdate(aryrstReader(0))
                                            End If

                                            Exit While
                                        End If
                                End Select
                            End If
                            aryrstReader(0).MoveNext()
                        End While
                    End If
                Catch ex As Exception
                    ' Any exception in either pass, such as CInt failing on non-numeric From or To
                    ' text, is logged and ends both passes. Rows already saved through Update keep
                    ' their new numbers.
                    Log(14, ex.Message, EventLogEntryType.Error)
                Finally
                    RecordsetReader.Close(aryrstReader(0))
                End Try
            Else
                Log(15, RecordsetReader.Exception, EventLogEntryType.Warning)
            End If
        ElseIf i1 > i2 Then '現處次前號 > 現處次後號
            ' From moves up before To here. Numbering restarts at i2, and the To row is bumped one
            ' extra so that the number before it is kept as j2 for From. For example, with keys
            ' 1–4 numbered 1–4, From 4 and To 2: key 1 stays 1, j2 becomes 2, key 2 gets 3 and key
            ' 3 gets 4. The second pass then gives key 4 the number 2.
            j = i2
            '將所有i2-i1間+1
            Select Case frm.Name
                Case "J000F"
                    strSQL = SQL_SELECT_FROM("t_0012") _
                           & " WHERE tin000 = " & CStr(frm.intTool + 30) _
                           & " AND int000 = " & CStr(frm.lngUID) _
                           & " AND int001 = " & CStr(frm.lngMID) _
                           & " ORDER BY int013, int002"
                Case "O000F"
                    strSQL = SQL_SELECT_FROM("t_1012") _
                           & " WHERE tin000 = " & CStr(frm.intTool + 30) _
                           & " AND int000 = " & CStr(frm.lngUID) _
                           & " ORDER BY int013, int001"
            End Select

            If RecordsetReader.Open(My.Settings.ADODB_ConnectionClass _
                                    , aryrstReader(0) _
                                    , strSQL _
                                    , CursorTypeEnum.adOpenDynamic _
                                    , LockTypeEnum.adLockOptimistic _
                                    , -1) = True Then
                Try
                    If RecordsetReader.MoveFirst(aryrstReader(0)) = True Then
                        While aryrstReader(0).EOF = False
                            If IsDBNull(aryrstReader(0).Fields("int013").Value) = False Then
                                ' j3 and j4 are updated for every non-null row, even rows below i2
                                ' that are otherwise skipped. The repeat test therefore always
                                ' compares with the preceding non-null row's original int013.
                                If j3 = aryrstReader(0).Fields("int013").Value Then
                                    j4 = -1
                                Else
                                    j4 = 0
                                    j3 = aryrstReader(0).Fields("int013").Value
                                End If

                                ' Rows below i2 lie ahead of the target position and keep their
                                ' numbers.
                                If aryrstReader(0).Fields("int013").Value < i2 Then
                                    '不需要處理
                                Else
                                    If aryrstReader(0).Fields("int013").Value >= i2 Then
                                        Select Case frm.Name
                                            Case "J000F"
                                                ' The From row is skipped here and is placed by the
                                                ' second pass.
                                                If aryrstReader(0).Fields("int002").Value = CInt(strFrom) Then
                                                    '原處次
                                                ElseIf aryrstReader(0).Fields("int002").Value = CInt(strTo) Then
                                                    ' j2 takes the current j before both increments, so
                                                    ' the To row gets j+1 and j itself is left free for
                                                    ' the From row. The next row continues at j+2.
                                                    j2 = j
                                                    j = j + 1
                                                    aryrstReader(0).Fields("int013").Value = j
                                                    j = j + 1

                                                    If RecordsetReader.Update(aryrstReader(0)) = True Then
                                                    Else
                                                        Log(16, RecordsetReader.Exception, EventLogEntryType.Warning)
                                                        RecordsetReader.CancelUpdate(aryrstReader(0))
                                                    End If
                                                Else
                                                    ' A row that starts a new int013 value is always
                                                    ' renumbered. A row repeating the previous value is
                                                    ' renumbered only if its key is above To, so tied
                                                    ' rows with a key at or below To keep their old
                                                    ' number.
                                                    Select Case j4
                                                        Case -1
                                                            If aryrstReader(0).Fields("int002").Value > CInt(strTo) Then
                                                                aryrstReader(0).Fields("int013").Value = j
                                                                j = j + 1

                                                                If RecordsetReader.Update(aryrstReader(0)) = True Then
                                                                Else
                                                                    Log(17, RecordsetReader.Exception, EventLogEntryType.Warning)
                                                                    RecordsetReader.CancelUpdate(aryrstReader(0))
                                                                End If
                                                            End If
                                                        ' A row starting a new int013 value takes j and
                                                        ' advances it, closing any gaps in the numbering.
                                                        Case 0
                                                            aryrstReader(0).Fields("int013").Value = j
                                                            j = j + 1

                                                            If RecordsetReader.Update(aryrstReader(0)) = True Then
                                                            Else
                                                                Log(18, RecordsetReader.Exception, EventLogEntryType.Warning)
                                                                RecordsetReader.CancelUpdate(aryrstReader(0))
                                                            End If
                                                    End Select
                                                End If
                                            Case "O000F"
                                                ' Same handling for O000F, with int001 as the row
                                                ' key.
                                                If aryrstReader(0).Fields("int001").Value = CInt(strFrom) Then
                                                    '原處次
                                                ElseIf aryrstReader(0).Fields("int001").Value = CInt(strTo) Then
                                                    j2 = j
                                                    j = j + 1
                                                    aryrstReader(0).Fields("int013").Value = j
                                                    j = j + 1

                                                    If RecordsetReader.Update(aryrstReader(0)) = True Then
                                                    Else
                                                        Log(19, RecordsetReader.Exception, EventLogEntryType.Warning)
                                                        RecordsetReader.CancelUpdate(aryrstReader(0))
                                                    End If
                                                Else
                                                    Select Case j4
                                                        Case -1
                                                            If aryrstReader(0).Fields("int001").Value > CInt(strTo) Then
                                                                aryrstReader(0).Fields("int013").Value = j
                                                                j = j + 1

                                                                If RecordsetReader.Update(aryrstReader(0)) = True Then
                                                                Else
                                                                    Log(20, RecordsetReader.Exception, EventLogEntryType.Warning)
                                                                    RecordsetReader.CancelUpdate(aryrstReader(0))
                                                                End If
                                                            End If
                                                        Case 0
                                                            aryrstReader(0).Fields("int013").Value = j
                                                            j = j + 1

                                                            If RecordsetReader.Update(aryrstReader(0)) = True Then
                                                            Else
                                                                Log(21, RecordsetReader.Exception, EventLogEntryType.Warning)
                                                                RecordsetReader.CancelUpdate(aryrstReader(0))
                                                            End If
                                                    End Select
                                                End If
                                        End Select
                                    End If
                                End If
                            End If
                            aryrstReader(0).MoveNext()
                        End While
                    End If

                    ' As in the other branch, this pass gives the first From row the reserved j2
                    ' and stops. j2 stays 0 when no row matched To.
                    If RecordsetReader.MoveFirst(aryrstReader(0)) = True Then
                        While aryrstReader(0).EOF = False
                            If IsDBNull(aryrstReader(0).Fields("int013").Value) = False Then
                                Select Case frm.Name
                                    Case "J000F"
                                        If aryrstReader(0).Fields("int002").Value = CInt(strFrom) Then
                                            '原處次
                                            aryrstReader(0).Fields("int013").Value = j2

                                            If RecordsetReader.Update(aryrstReader(0)) = True Then
                                            Else
                                                Log(22, RecordsetReader.Exception, EventLogEntryType.Warning)
                                                RecordsetReader.CancelUpdate(aryrstReader(0))
                                            End If

                                            Exit While
                                        End If
                                    Case "O000F"
                                        If aryrstReader(0).Fields("int001").Value = CInt(strFrom) Then
                                            '原處次
                                            aryrstReader(0).Fields("int013").Value = j2

                                            If RecordsetReader.Update(aryrstReader(0)) = True Then
                                            Else
                                                Log(23, RecordsetReader.Exception, EventLogEntryType.Warning)
                                                RecordsetReader.CancelUpdate(aryrstReader(0))
                                            End If

                                            Exit While
                                        End If
                                End Select
                            End If
                            aryrstReader(0).MoveNext()
                        End While
                    End If
                Catch ex As Exception
                    ' Logging here ends the renumbering. Any rows already saved through Update are
                    ' not rolled back.
                    Log(24, ex.Message, EventLogEntryType.Error)
                Finally
                    RecordsetReader.Close(aryrstReader(0))
                End Try
            Else
                Log(25, RecordsetReader.Exception, EventLogEntryType.Warning)
            End If
        End If

        ' intChange is set on the late-bound form whichever branch ran, even when a lookup or
        ' update failed and was only logged.
        frm.intChange = True
    End Sub
End Module
