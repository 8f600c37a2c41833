' Copies tree-shaped master records of one numbered table from one ADO connection to another, and
' starts three copy routines for the Q000F dialog. The three ...Mes functions read their
' parameters out of the dialog's strText with Get_Data and call the matching T200SetMas routine.
' On success they set the dialog result to OK; otherwise they raise the Q000F_CyuShi setting.
' T200SetMasKaiSub copies one level of rows whose int002 holds a parent's int001, calls
' T200SetMasSetSub one level deeper for each copied row, and then recurses into that row's
' children. The lngKey counters and LinkTable are passed by reference, so the whole recursion
' shares them.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module T200B
    Public Function T200SetMasKaiMes(ByRef Q000F As Q000F) As Boolean
        Dim ADODBF_ConnectionClass As ADODB.Connection = Q000F.ADODBF_ConnectionClass
        Dim ADODBT_ConnectionClass As ADODB.Connection = Q000F.ADODBT_ConnectionClass
        Dim strText As String = Q000F.strText
        ' Each value is read from strText by its key name through Get_Data and converted to Byte,
        ' Integer or Short on assignment, before any database work starts.
        Dim strDisp As String = Get_Data(strText, "strDisp")
        Dim bytFrom As Byte = Get_Data(strText, "bytFrom")
        Dim bytTo As Byte = Get_Data(strText, "bytTo")
        Dim bytKub As Byte = Get_Data(strText, "bytKub")
        Dim lngTbl As Integer = CLng(Get_Data(strText, "lngTbl"))
        Dim lngRec As Integer = CLng(Get_Data(strText, "lngRec"))
        Dim intMax As Short = CInt(Get_Data(strText, "intMax"))
        Dim intIma As Short = CInt(Get_Data(strText, "intIma"))
        Dim LinkTable As DataTable = Q000F.LinkTable

        If T200SetMasKai(Q000F, strDisp, ADODBF_ConnectionClass, ADODBT_ConnectionClass, _
                         bytFrom, bytTo, bytKub, _
                         lngTbl, lngRec, _
                         intMax, _
                         intIma, _
                         LinkTable) Then
            ' On success the dialog result becomes OK; on failure DialogResult is left alone and
            ' only the application setting is raised.
            Q000F.DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            My.Settings.Q000F_CyuShi = True
        End If
    End Function
    ''' <summary>
    ''' Reads the same parameters as T200SetMasKaiMes but hands them to T200SetMasSet.
    ''' </summary>
    Public Function T200SetMasSetMes(ByRef Q000F As Q000F) As Boolean
        Dim ADODBF_ConnectionClass As ADODB.Connection = Q000F.ADODBF_ConnectionClass
        Dim ADODBT_ConnectionClass As ADODB.Connection = Q000F.ADODBT_ConnectionClass
        Dim strText As String = Q000F.strText
        Dim strDisp As String = Get_Data(strText, "strDisp")
        Dim bytFrom As Byte = Get_Data(strText, "bytFrom")
        Dim bytTo As Byte = Get_Data(strText, "bytTo")
        Dim bytKub As Byte = Get_Data(strText, "bytKub")
        Dim lngTbl As Integer = CLng(Get_Data(strText, "lngTbl"))
        Dim lngRec As Integer = CLng(Get_Data(strText, "lngRec"))
        Dim intMax As Short = CInt(Get_Data(strText, "intMax"))
        Dim intIma As Short = CInt(Get_Data(strText, "intIma"))
        Dim LinkTable As DataTable = Q000F.LinkTable

        If T200SetMasSet(Q000F, strDisp, ADODBF_ConnectionClass, ADODBT_ConnectionClass, _
                        bytFrom, bytTo, bytKub, _
                        lngTbl, lngRec, _
                        intMax, _
                        intIma, _
                        LinkTable) Then
            Q000F.DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            My.Settings.Q000F_CyuShi = True
        End If
    End Function
    ''' <summary>
    ''' Reads only strDisp, lngTbl, intTool and intMax, and passes neither the byte values nor
    ''' LinkTable on.
    ''' </summary>
    Public Function T200SetMasPatMes(ByRef Q000F As Q000F) As Boolean
        Dim ADODBF_ConnectionClass As ADODB.Connection = Q000F.ADODBF_ConnectionClass
        Dim ADODBT_ConnectionClass As ADODB.Connection = Q000F.ADODBT_ConnectionClass
        Dim strText As String = Q000F.strText
        Dim strDisp As String = Get_Data(strText, "strDisp")
        Dim lngTbl As Integer = CLng(Get_Data(strText, "lngTbl"))
        Dim intTool As Short = CInt(Get_Data(strText, "intTool"))
        Dim intMax As Short = CInt(Get_Data(strText, "intMax"))
        If T200SetMasPat(Q000F, strDisp, ADODBF_ConnectionClass, ADODBT_ConnectionClass, _
                         lngTbl, intTool, intMax) Then
            Q000F.DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            My.Settings.Q000F_CyuShi = True
        End If
    End Function
    ''' <summary>
    ''' lng002 is the parent key to match in the source, and lngK02 is the new parent key written
    ''' under action 7. intKai indexes lngKey by depth. The function returns True when every
    ''' matching row and its subtree were copied or none matched. It returns False after logging the
    ''' first failure.
    ''' </summary>
    Public Function T200SetMasKaiSub(ByRef Q000F As Q000F, _
                                    ByRef ADODBF_ConnectionClass As ADODB.Connection, _
                                          ByRef ADODBT_ConnectionClass As ADODB.Connection, _
                                          ByRef bytFrom As Byte, _
                                          ByRef bytTo As Byte, _
                                          ByRef bytKub As Byte, _
                                          ByRef lngTbl As Integer, _
                                          ByRef lngRec As Integer, _
                               ByRef lng002 As Integer, _
                               ByRef lngK02 As Integer, _
                                ByRef intKai As Short, _
                                ByRef intMax As Short, _
                                ByRef intIma As Short, _
                                ByRef lngKey() As Integer, _
                                ByRef strDisp As String, _
                                ByRef LinkTable As DataTable) As Boolean
        Dim Recordset() As ADODB.Recordset
        ' Slot 0 holds the source reader and slot 1 holds the target writer; each recursive call
        ' has its own pair.
        ReDim Recordset(1)
        Dim rpRecordset As New ADODB_Processing.Recordset
        Dim rpCommand As New ADODB_Processing.Command
        Dim sql As String
        Dim lngTo As Integer
        ' For example, lngTbl 2060 gives "t_2060". This unfiltered query opens the whole target
        ' table only so rows can be added to it.
        sql = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000"))

        If rpRecordset.Open(ADODBT_ConnectionClass, Recordset(1), sql, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
            Try
                ' + binds tighter than &, so the sum is taken first. With bytKub 10, bytFrom 1,
                ' lngRec 3 and lng002 0 this reads "WHERE tin000 = 11 AND int000 = 3 AND int002 =
                ' 0 ORDER BY int001".
                sql = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & _
                    " WHERE tin000 = " & bytKub + bytFrom & _
                    " AND int000 = " & lngRec & _
                    " AND int002 = " & lng002 & _
                    " ORDER BY int001"
                ' The rows are read once in int001 order, so a forward-only, read-only cursor is
                ' enough.
                If rpRecordset.Open(ADODBF_ConnectionClass, Recordset(0), sql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        ' If MoveFirst reports False, the loop is skipped and the function still
                        ' returns True.
                        If rpRecordset.MoveFirst(Recordset(0)) Then
                            While Not Recordset(0).EOF
                                If rpRecordset.AddNew(Recordset(1)) Then
                                    Dim ADODB_Field As ADODB.Field
                                    ' Fields are matched by name, so the target table must have
                                    ' every source column; a missing one throws and is logged
                                    ' under code 3.
                                    For Each ADODB_Field In Recordset(0).Fields
                                        Recordset(1).Fields(ADODB_Field.Name).Value = Recordset(0).Fields(ADODB_Field.Name).Value
                                    Next
                                    ' Moves the copy from the source kind to the target kind, for
                                    ' example 10 + 2 gives tin000 = 12.
                                    Recordset(1).Fields("tin000").Value = bytKub + bytTo

                                    ' Action 6 keeps the copied int001 and int002 unchanged.
                                    ' Action 7 renumbers them. Any other value behaves like 6.
                                    Select Case My.Settings.Q000F_Action
                                        Case 6
                                        Case 7
                                            ' lngKey holds one running counter per depth and is
                                            ' shared across all calls. If lngKey(0) is 5, the
                                            ' first copied row gets int001 6 and its next sibling
                                            ' gets 7.
                                            lngKey(intKai) = lngKey(intKai) + 1
                                            Recordset(1).Fields("int001").Value = lngKey(intKai)
                                            ' Points the copy at its parent's new key, passed down
                                            ' by the caller.
                                            Recordset(1).Fields("int002").Value = lngK02
                                            lngTo = lngKey(intKai)
                                            ' In table 2060, int004 refers to another key.
                                            ' LinkTable maps each old value to one new value, so
                                            ' every row sharing it gets the same new value. If the
                                            ' first row with int004 40 receives key 6, 40 maps to
                                            ' 6 and later rows with int004 40 also get 6.
                                            If lngTbl = 2060 _
                                                AndAlso Recordset(0).Fields("int004").Value > 0 Then
                                                Dim key(0) As Object
                                                key(0) = Recordset(0).Fields("int004").Value
                                                ' Rows.Find needs a primary key defined on
                                                ' LinkTable; the lookup value is the source row's
                                                ' int004.
                                                Dim Row As DataRow = LinkTable.Rows.Find(key)
                                                If Row Is Nothing Then
                                                    Dim NewRow As DataRow = LinkTable.NewRow
                                                    NewRow("lngFrom") = Recordset(0).Fields("int004").Value
                                                    NewRow("lngTo") = lngTo
                                                    NewRow("blnAdd") = False
                                                    LinkTable.Rows.Add(NewRow)
                                                    Recordset(1).Fields("int004").Value = lngTo
                                                Else
                                                    Recordset(1).Fields("int004").Value = Row("lngTo")
                                                End If
                                            End If
                                    End Select
                                    ' If the write fails, the pending AddNew is cancelled so the
                                    ' target recordset is not left in edit mode when the Finally
                                    ' closes it.
                                    If rpRecordset.Update(Recordset(1)) Then
                                    Else
                                        Log(1, rpRecordset.Exception, EventLogEntryType.Warning)
                                        rpRecordset.CancelUpdate(Recordset(1))
                                        Return False
                                    End If
                                    Dim intTbl As Integer
                                    ' The old source key, not the renumbered one, is what the
                                    ' children's int002 refers to in the source.
                                    intTbl = Recordset(0).Fields("int001").Value
                                    Dim lngLink As Integer
                                    ' For other tables lngLink stays at its default of 0.
                                    If lngTbl = 2060 Then
                                        lngLink = Recordset(0).Fields("int004").Value
                                    End If
                                    ' intKai is passed by reference, so it is raised for the
                                    ' deeper level and lowered again afterwards, leaving this
                                    ' level's index unchanged for the next sibling.
                                    intKai = intKai + 1
                                    If T200SetMasSetSub(Q000F, ADODBF_ConnectionClass, ADODBT_ConnectionClass, _
                             bytFrom, bytTo, bytKub, _
                             lngTbl, lngRec, _
                             intTbl, lngLink, _
                            intKai, _
                            intMax, _
                            intIma, _
                            lngKey, _
                            strDisp, _
                            LinkTable) Then
                                    Else
                                        Return False
                                    End If
                                    intKai = intKai - 1
                                    ' Copies the children of this row: source rows whose int002
                                    ' equals the old int001, re-parented to lngTo. lngTo is only
                                    ' assigned under action 7, and lngK02 is only used there.
                                    If T200SetMasKaiSub(Q000F, ADODBF_ConnectionClass, ADODBT_ConnectionClass, _
                             bytFrom, bytTo, bytKub, _
                             lngTbl, lngRec, _
                             intTbl, lngTo, _
                             intKai, _
                             intMax, _
                             intIma, _
                             lngKey, _
                             strDisp, _
                             LinkTable) Then
                                    Else
                                        Return False
                                    End If
                                Else
                                    Log(2, rpRecordset.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                                ' The cursor advances only after the row's whole subtree is
                                ' copied, so copying is depth-first in int001 order.
                                Recordset(0).MoveNext()
                            End While
                        End If
                    Catch exError As Exception
                        ' Any exception while copying rows is logged as code 3 and ends this level
                        ' with False.
                        Log(3, exError.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        ' The Finally also runs on every Return False path, so the source reader
                        ' is closed before the target writer.
                        rpRecordset.Close(Recordset(0))
                    End Try
                Else
                    Log(4, rpRecordset.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            Catch exError As Exception
                Log(5, exError.Message, EventLogEntryType.Error)
                Return False
            Finally
                ' The target writer closes last, whether this level succeeded or not.
                rpRecordset.Close(Recordset(1))
            End Try
        Else
            Log(6, rpRecordset.Exception, EventLogEntryType.Warning)
            Return False
        End If
        ' This is reached only when every row at this level and every recursive call succeeded.
        Return True
    End Function
End Module
