' Walks a chain of numbered tables t_NNNN, one per level, where a row's int001 is its key and its
' int002 holds the int001 of its parent row one level up, with tin000 and int000 narrowing every
' query. T200SetMasSetDel recurses depth-first from level intKai to intMax: in DEL mode it removes
' a row's whole subtree from the bottom up, and in ADD mode it records the highest existing int001
' per level into lngKey. T200SetMasSetSub copies a subtree from the ADODBF connection to the
' ADODBT connection, moving tin000 from bytKub+bytFrom to bytKub+bytTo and, in ADD mode, giving
' new keys by incrementing lngKey, so that array needs each level's starting value first. Both
' methods also handle the table numbered lngTbl+5 in the call whose intKai is intIma+1. intKai is
' shared ByRef through every recursive call, raised before and lowered after each successful one.
Option Strict Off
Option Explicit On
Imports ADODB
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Module T200B
    ''' <summary>
    ''' Returns False as soon as any step fails, after logging a distinct ErrorParam code, and True
    ''' otherwise. lngTbl+intKai picks the table for the current level, for example lngTbl 2060 and
    ''' intKai 2 give t_2062. lngKey must have an element for every level up to intMax.
    ''' </summary>
    Public Function T200SetMasSetDel(ByRef Q000F As Q000F, ByRef ADODBF_ConnectionClass As ADODB.Connection, ByRef ADODBT_ConnectionClass As ADODB.Connection, _
                                     ByRef bytWork As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, _
                                     ByRef lng002 As Integer, ByRef lng04W As Integer, ByRef intKai As Short, ByRef intMax As Short, ByRef intIma As Short, ByRef lngKey() As Integer, ByRef strDisp As String) As Boolean

        Dim cmdCommand As New ADODB_Processing.Command
        Dim clsRecordset As New ADODB_Processing.Recordset
        ' Holds the int001 of the row being visited, which becomes the parent filter (lng002) for
        ' the next level down.
        Dim lngOld As Integer

        'ADODB2のRecordsetオブジェクトの配列の宣言・・・・・・・・・・・・・・・・・・・
        Dim rstADODB(1) As ADODB.Recordset

        Dim strSQL As String
        Dim ErrorParam As Integer
        Dim ErrorSystemMessage As String = ""
        Dim ErrorLogLevel As EventLogEntryType

        ' Recursion stops once intKai passes intMax; the deepest call skips this block and only
        ' reaches the lngTbl+5 handling below.
        If intMax >= intKai Then
            Select Case My.Settings.Q000F_Action
                Case Q000F_Action.DEL
                    ' tin000 is compared with bytKub+bytWork; both are Byte, so the sum is
                    ' evaluated as a Byte before being concatenated and must stay within 0 to 255.
                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format$(lngTbl + intKai, "0000")) & _
                             " WHERE tin000 = " & bytKub + bytWork & _
                             " AND int000 = " & lngRec & _
                             " AND int002 = " & lng002
                    ' A forward-only, read-only cursor is enough because the rows are only read
                    ' here and deleted afterwards by a separate command.
                    If Not clsRecordset.Open(ADODBT_ConnectionClass, rstADODB(1), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
                        ErrorParam = 2
                        ErrorSystemMessage = clsRecordset.Exception
                        ErrorLogLevel = EventLogEntryType.Warning
                        Call Log(ErrorParam, ErrorSystemMessage, ErrorLogLevel)
                        Return False
                    End If
                    Try
                        ' MoveFirst returning False means no child rows for this parent, so the
                        ' loop is skipped and the DELETE below affects no rows.
                        If clsRecordset.MoveFirst(rstADODB(1)) Then
                            Do Until rstADODB(1).EOF
                                lngOld = rstADODB(1).Fields("int001").Value
                                intKai = intKai + 1
                                ' The child's int001 becomes the next level's parent key; lng04W
                                ' is passed as -1, so deeper calls never see the caller's lng04W.
                                If Not T200SetMasSetDel(Q000F, ADODBF_ConnectionClass, ADODBT_ConnectionClass, bytWork, bytKub, lngTbl, lngRec, lngOld, -1, intKai, intMax, intIma, lngKey, strDisp) Then
                                    Return False
                                Else
                                    ' Lowering intKai back restores this call's level, because the
                                    ' recursive call shares the same variable through ByRef.
                                    intKai = intKai - 1
                                End If
                                rstADODB(1).MoveNext()
                            Loop
                        End If
                    Catch Exp As Exception
                        ErrorParam = 1
                        ErrorSystemMessage = Exp.Message
                        ErrorLogLevel = EventLogEntryType.Error
                        Call Log(ErrorParam, ErrorSystemMessage, ErrorLogLevel)
                        Return False
                    Finally
                        ' Runs on the Return paths too, so the recordset is closed before the
                        ' DELETE or before leaving with False.
                        clsRecordset.Close(rstADODB(1))
                    End Try

                    cmdCommand.CommandType = CommandTypeEnum.adCmdText
                    ' The DELETE for this level runs only after every child subtree has been
                    ' removed, so rows are always removed from the deepest level upward.
                    cmdCommand.CommandText = "DELETE FROM t_" & VB6.Format$(lngTbl + intKai, "0000") & _
                                              " WHERE tin000 = " & bytKub + bytWork & _
                                              " AND int000 = " & lngRec & _
                                              " AND int002 = " & lng002
                    If Not cmdCommand.Execute(ADODBT_ConnectionClass, Nothing, 0, Nothing, -1) Then
                        ErrorParam = 3
                        ErrorSystemMessage = cmdCommand.Exception
                        ErrorLogLevel = EventLogEntryType.Warning
                        Call Log(ErrorParam, ErrorSystemMessage, ErrorLogLevel)
                        Return False
                    End If

                Case Q000F_Action.ADD
                    ' int001 > 0 with ORDER BY int001 puts the largest key last; rows with key 0
                    ' or below never count toward the maximum.
                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format$(lngTbl + intKai, "0000")) & _
                             " WHERE tin000 = " & bytKub + bytWork & _
                             " AND int000 = " & lngRec & _
                             " AND int001 > 0 ORDER BY int001"
                    If Not clsRecordset.Open(ADODBT_ConnectionClass, rstADODB(1), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockReadOnly, -1) Then
                        ErrorParam = 5
                        ErrorSystemMessage = clsRecordset.Exception
                        ErrorLogLevel = EventLogEntryType.Warning
                        Call Log(ErrorParam, ErrorSystemMessage, ErrorLogLevel)
                        Return False
                    End If

                    Try
                        ' If no row matches, lngKey(intKai) keeps whatever value the caller placed
                        ' there. For example, stored keys 3, 7 and 12 leave lngKey(intKai) = 12.
                        If clsRecordset.MoveLast(rstADODB(1)) Then
                            lngKey(intKai) = rstADODB(1).Fields("int001").Value
                        End If
                        ' ADD mode does not follow individual rows; it steps to the next level
                        ' once with lng002 = -1 so that every level up to intMax gets its maximum
                        ' recorded.
                        intKai = intKai + 1
                        If Not T200SetMasSetDel(Q000F, ADODBF_ConnectionClass, ADODBT_ConnectionClass, bytWork, bytKub, lngTbl, lngRec, -1, -1, intKai, intMax, intIma, lngKey, strDisp) Then
                            Return False
                        Else
                            intKai = intKai - 1
                        End If
                    Catch Exp As Exception
                        ErrorParam = 4
                        ErrorSystemMessage = Exp.Message
                        ErrorLogLevel = EventLogEntryType.Error
                        Call Log(ErrorParam, ErrorSystemMessage, ErrorLogLevel)
                        Return False
                    Finally
                        clsRecordset.Close(rstADODB(1))
                    End Try
            End Select
        End If

        Select Case My.Settings.Q000F_Action
            Case Q000F_Action.DEL
                ' True only in the call one level below intIma, which in DEL mode is the call made
                ' for a single row at level intIma with that row's int001 as lng002.
                If intIma = intKai - 1 Then
                    cmdCommand.CommandType = CommandTypeEnum.adCmdText
                    ' For table 2060 the link row is matched by lng04W instead of the parent key;
                    ' recursive calls from this method pass -1 there, so a real value arrives only
                    ' from the outer caller.
                    If lngTbl = 2060 Then
                        cmdCommand.CommandText = "DELETE FROM t_" & VB6.Format$(lngTbl + 5, "0000") & _
                                                  " WHERE tin000 = " & bytKub + bytWork & _
                                                  " AND int000 = " & lngRec & _
                                                  " AND int001 = " & lng04W
                    Else
                        cmdCommand.CommandText = "DELETE FROM t_" & VB6.Format$(lngTbl + 5, "0000") & _
                                                  " WHERE tin000 = " & bytKub + bytWork & _
                                                  " AND int000 = " & lngRec & _
                                                  " AND int001 = " & lng002
                    End If
                    ' A failure here comes after the level tables were already cleaned, and
                    ' nothing in this method restores them.
                    If Not cmdCommand.Execute(ADODBT_ConnectionClass, Nothing, 0, Nothing, -1) Then
                        ErrorParam = 6
                        ErrorSystemMessage = cmdCommand.Exception
                        ErrorLogLevel = EventLogEntryType.Warning
                        Call Log(ErrorParam, ErrorSystemMessage, ErrorLogLevel)
                        Return False
                    End If
                End If

        End Select

        ' Also reached when the action is neither DEL nor ADD, in which case no table is touched.
        Return True
    End Function

    ''' <summary>
    ''' Copies the rows under parent key lng002 at level intKai, then recurses into each copied
    ''' row's children. strDisp is a prefix for progress text shown on Q000F, and LinkTable records,
    ''' for table 2060, which lng04W values have already been copied to the lngTbl+5 table.
    ''' </summary>
    Public Function T200SetMasSetSub(ByRef Q000F As Q000F, ByRef ADODBF_ConnectionClass As ADODB.Connection, ByRef ADODBT_ConnectionClass As ADODB.Connection, _
                                     ByRef bytFrom As Byte, ByRef bytTo As Byte, ByRef bytKub As Byte, ByRef lngTbl As Integer, ByRef lngRec As Integer, ByRef lng002 As Integer, ByRef lng04W As Integer, _
                                     ByRef intKai As Short, ByRef intMax As Short, ByRef intIma As Short, ByRef lngKey() As Integer, ByRef strDisp As String, ByRef LinkTable As DataTable) As Boolean
        Dim cmdCommand As New ADODB_Processing.Command
        Dim clsRecordset As New ADODB_Processing.Recordset

        Dim blnAdd As Boolean

        Dim drwLink As DataRow
        Dim avntKey(0) As Object
        Dim lngWk As Integer

        'ADODB2のRecordsetオブジェクトの配列の宣言・・・・・・・・・・・・・・・・・・・
        Dim rstADODB(1) As ADODB.Recordset

        'ADODB2でRecordset2を定義・・・・・・・・・・・・・・・・・・・・・・・・・・・・・
        Dim fldADODB As ADODB.Field

        Dim strSQL As String
        Dim ErrorParam As Integer
        Dim ErrorSystemMessage As String = ""
        Dim ErrorLogLevel As EventLogEntryType

        ' Same level bound as in T200SetMasSetDel: levels above intMax are not copied.
        If intMax >= intKai Then
            strSQL = SQL_SELECT_FROM("t_" & VB6.Format$(lngTbl + intKai, "0000"))
            ' The destination table is opened whole with an optimistic, dynamic cursor only so
            ' that AddNew and Update can append rows to it.
            If Not clsRecordset.Open(ADODBT_ConnectionClass, rstADODB(1), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
                ErrorParam = 6
                ErrorSystemMessage = clsRecordset.Exception
                ErrorLogLevel = EventLogEntryType.Warning
                Call Log(ErrorParam, ErrorSystemMessage, ErrorLogLevel)
                Return False
            End If

            Try
                strSQL = SQL_SELECT_FROM("t_" & VB6.Format$(lngTbl + intKai, "0000")) & _
                         " WHERE tin000 = " & bytKub + bytFrom & _
                         " AND int000 = " & lngRec & _
                         " AND int002 = " & lng002 & _
                         " ORDER BY int001"
                ' Source rows are read from the ADODBF connection in int001 order, so in ADD mode
                ' new keys are handed out in the same order as the old ones.
                If Not clsRecordset.Open(ADODBF_ConnectionClass, rstADODB(0), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
                    ErrorParam = 4
                    ErrorSystemMessage = clsRecordset.Exception
                    ErrorLogLevel = EventLogEntryType.Warning
                    Call Log(ErrorParam, ErrorSystemMessage, ErrorLogLevel)
                    Return False
                End If

                Try
                    If clsRecordset.MoveFirst(rstADODB(0)) Then
                        Do Until rstADODB(0).EOF
                            ' Shows the source key being copied, prefixed by strDisp, on the first
                            ' VSE element of Q000F.
                            Q000F.VSE(0).Text = strDisp & CStr(rstADODB(0).Fields("int001").Value)
                            If clsRecordset.AddNew(rstADODB(1)) Then
                                For Each fldADODB In rstADODB(0).Fields
                                    ' Copies every column by name, so the destination table must
                                    ' have each source column.
                                    rstADODB(1).Fields(fldADODB.Name).Value = rstADODB(0).Fields(fldADODB.Name).Value
                                Next
                                ' Overrides the copied tin000 so the new row belongs to
                                ' bytKub+bytTo rather than the source value.
                                rstADODB(1).Fields("tin000").Value = bytKub + bytTo

                                Select Case My.Settings.Q000F_Action
                                    Case Q000F_Action.DEL
                                    '項目の初期化条件を明確化（登録処理のみではなく、更新処理を含める。⇒ DELETEでなく、ADDの場合の条件とする。）
                                    Case Q000F_Action.ADD
                                        ' Takes the next free key for this level. For example, a
                                        ' stored maximum of 12 gives the first copied row 13, the
                                        ' next 14.
                                        lngKey(intKai) = lngKey(intKai) + 1
                                        rstADODB(1).Fields("int001").Value = lngKey(intKai)
                                        ' lngKey(intKai-1) is the key just given to the parent row
                                        ' at the level above, or the caller's value at the top
                                        ' level, so intKai must be at least 1 here.
                                        rstADODB(1).Fields("int002").Value = lngKey(intKai - 1)
                                End Select

                                ' On failure the pending AddNew is cancelled before returning, so
                                ' no half-filled row stays in the edit buffer.
                                If Not clsRecordset.Update(rstADODB(1)) Then
                                    ErrorParam = 1
                                    ErrorSystemMessage = clsRecordset.Exception
                                    ErrorLogLevel = EventLogEntryType.Warning
                                    Call Log(ErrorParam, ErrorSystemMessage, ErrorLogLevel)
                                    clsRecordset.CancelUpdate(rstADODB(1))
                                    Return False
                                End If

                                ' The old source key, not the new one, is passed down because
                                ' children are looked up in the source by their original int002.
                                lngWk = rstADODB(0).Fields("int001").Value
                                intKai = intKai + 1
                                If Not T200SetMasSetSub(Q000F, ADODBF_ConnectionClass, ADODBT_ConnectionClass, bytFrom, bytTo, bytKub, lngTbl, lngRec, lngWk, -1, intKai, intMax, intIma, lngKey, strDisp, LinkTable) Then
                                    Return False
                                Else
                                    ' Restores the level for the next source row, since the
                                    ' recursive call raised and lowered intKai through the same
                                    ' ByRef variable.
                                    intKai = intKai - 1
                                End If
                            Else
                                ErrorParam = 2
                                ErrorSystemMessage = clsRecordset.Exception
                                ErrorLogLevel = EventLogEntryType.Warning
                                Call Log(ErrorParam, ErrorSystemMessage, ErrorLogLevel)
                                Return False
                            End If
                            rstADODB(0).MoveNext()
                        Loop
                    End If
                Catch Exp As Exception
                    ErrorParam = 3
                    ErrorSystemMessage = Exp.Message
                    ErrorLogLevel = EventLogEntryType.Error
                    Call Log(ErrorParam, ErrorSystemMessage, ErrorLogLevel)
                    Return False
                Finally
                    ' Closes the source recordset even on Return, before the outer Finally closes
                    ' the destination one.
                    clsRecordset.Close(rstADODB(0))
                End Try
            Catch Exp As Exception
                ErrorParam = 5
                ErrorSystemMessage = Exp.Message
                ErrorLogLevel = EventLogEntryType.Error
                Call Log(ErrorParam, ErrorSystemMessage, ErrorLogLevel)
                Return False
            Finally
                clsRecordset.Close(rstADODB(1))
            End Try
        End If

        ' Reached in the call made for one copied row at level intIma, so lngKey(intIma) holds the
        ' key that row just received in ADD mode.
        If intIma = intKai - 1 Then
            ' The whole lngTbl+5 table is opened on the destination connection only to append the
            ' copied link row.
            strSQL = SQL_SELECT_FROM("t_" & VB6.Format$(lngTbl + 5, "0000"))
            If Not clsRecordset.Open(ADODBT_ConnectionClass, rstADODB(1), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
                ErrorParam = 14
                ErrorSystemMessage = clsRecordset.Exception
                ErrorLogLevel = EventLogEntryType.Warning
                Call Log(ErrorParam, ErrorSystemMessage, ErrorLogLevel)
                Return False
            End If

            Try
                ' Table 2060 links through lng04W, other tables through the parent key lng002,
                ' matching the DELETE filter in T200SetMasSetDel.
                If lngTbl = 2060 Then
                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format$(lngTbl + 5, "0000")) & _
                             " WHERE tin000 = " & bytKub + bytFrom & _
                             " AND int000 = " & lngRec & _
                             " AND int001 = " & lng04W
                Else
                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format$(lngTbl + 5, "0000")) & _
                             " WHERE tin000 = " & bytKub + bytFrom & _
                             " AND int000 = " & lngRec & _
                             " AND int001 = " & lng002

                End If
                If Not clsRecordset.Open(ADODBF_ConnectionClass, rstADODB(0), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
                    ErrorParam = 12
                    ErrorSystemMessage = clsRecordset.Exception
                    ErrorLogLevel = EventLogEntryType.Warning
                    Call Log(ErrorParam, ErrorSystemMessage, ErrorLogLevel)
                    Return False
                End If

                Try
                    ' With no matching source row nothing is copied and the method still returns
                    ' True.
                    If rstADODB(0).BOF Or rstADODB(0).EOF Then
                        '何もしない！
                    Else
                        If lngTbl = 2060 Then
                            avntKey(0) = lng04W
                            ' Rows.Find needs LinkTable to have a primary key; avntKey holds
                            ' lng04W as its single value.
                            drwLink = LinkTable.Rows.Find(avntKey)
                            If drwLink Is Nothing Then
                                ' A new lng04W is recorded with lngTo set to the level-intIma key,
                                ' and the row is copied.
                                blnAdd = True
                                drwLink = LinkTable.NewRow
                                drwLink.Item("lngFrom") = lng04W
                                drwLink.Item("lngTo") = lngKey(intIma)
                                drwLink.Item("blnAdd") = True
                                LinkTable.Rows.Add(drwLink)
                            Else
                                ' A known lng04W whose blnAdd is False gets the flag set and is
                                ' copied; one already flagged True is skipped, so each lng04W is
                                ' copied once while the flag stays set.
                                If drwLink.Item("blnAdd") = False Then
                                    blnAdd = True
                                    drwLink.BeginEdit()
                                    drwLink.Item("blnAdd") = True
                                    drwLink.EndEdit()
                                Else
                                    blnAdd = False
                                End If
                            End If
                            If blnAdd Then
                                ' Only the record under the cursor, the first match, is copied;
                                ' any further matches are not read.
                                If clsRecordset.AddNew(rstADODB(1)) Then
                                    For Each fldADODB In rstADODB(0).Fields
                                        rstADODB(1).Fields(fldADODB.Name).Value = rstADODB(0).Fields(fldADODB.Name).Value
                                    Next
                                    rstADODB(1).Fields("tin000").Value = bytKub + bytTo
                                    Select Case My.Settings.Q000F_Action
                                        Case Q000F_Action.DEL
                                        '項目の初期化条件を明確化（登録処理のみではなく、更新処理を含める。⇒ DELETEでなく、ADDの場合の条件とする。）
                                        Case Q000F_Action.ADD
                                            ' In ADD mode the link row's int001 takes the new key
                                            ' of its level-intIma row; in DEL mode it keeps the
                                            ' source value.
                                            rstADODB(1).Fields("int001").Value = lngKey(intIma)
                                    End Select
                                    If Not clsRecordset.Update(rstADODB(1)) Then
                                        ErrorParam = 7
                                        ErrorSystemMessage = clsRecordset.Exception
                                        ErrorLogLevel = EventLogEntryType.Warning
                                        Call Log(ErrorParam, ErrorSystemMessage, ErrorLogLevel)
                                        clsRecordset.CancelUpdate(rstADODB(1))
                                        Return False
                                    End If
                                Else
                                    ErrorParam = 8
                                    ErrorSystemMessage = clsRecordset.Exception
                                    ErrorLogLevel = EventLogEntryType.Warning
                                    Call Log(ErrorParam, ErrorSystemMessage, ErrorLogLevel)
                                    Return False
                                End If
                            End If
                        Else
                            ' Tables other than 2060 skip the LinkTable check and always copy the
                            ' first matching row.
                            If clsRecordset.AddNew(rstADODB(1)) Then
                                For Each fldADODB In rstADODB(0).Fields
                                    rstADODB(1).Fields(fldADODB.Name).Value = rstADODB(0).Fields(fldADODB.Name).Value
                                Next
                                rstADODB(1).Fields("tin000").Value = bytKub + bytTo

                                Select Case My.Settings.Q000F_Action
                                    Case Q000F_Action.DEL
                                    '項目の初期化条件を明確化（登録処理のみではなく、更新処理を含める。⇒ DELETEでなく、ADDの場合の条件とする。）
                                    Case Q000F_Action.ADD
                                        rstADODB(1).Fields("int001").Value = lngKey(intIma)

                                End Select
                                If Not clsRecordset.Update(rstADODB(1)) Then
                                    ErrorParam = 9
                                    ErrorSystemMessage = clsRecordset.Exception
                                    ErrorLogLevel = EventLogEntryType.Warning
                                    Call Log(ErrorParam, ErrorSystemMessage, ErrorLogLevel)
                                    clsRecordset.CancelUpdate(rstADODB(1))
                                    Return False
                                End If
                            Else
                                ErrorParam = 10
                                ErrorSystemMessage = clsRecordset.Exception
                                ErrorLogLevel = EventLogEntryType.Warning
                                Call Log(ErrorParam, ErrorSystemMessage, ErrorLogLevel)
                                Return False
                            End If
                        End If
                    End If

                Catch Exp As Exception
                    ErrorParam = 11
                    ErrorSystemMessage = Exp.Message
                    ErrorLogLevel = EventLogEntryType.Error
                    Call Log(ErrorParam, ErrorSystemMessage, ErrorLogLevel)
                    Return False
                Finally
                    clsRecordset.Close(rstADODB(0))
                End Try
            Catch Exp As Exception
                ErrorParam = 13
                ErrorSystemMessage = Exp.Message
                ErrorLogLevel = EventLogEntryType.Error
                Call Log(ErrorParam, ErrorSystemMessage, ErrorLogLevel)
                Return False
            Finally
                clsRecordset.Close(rstADODB(1))
            End Try
        End If

        ' Also reached when intKai is past intMax and intIma does not equal intKai-1, so a call
        ' may copy nothing and still succeed.
        Return True
    End Function
End Module
