' Copies an item record and its detail rows from the source connection into the target connection,
' and removes item and detail rows from the target. T200SetKai is the entry point. With intCmd 0
' it copies one source row under a new id, a name made unique within its group and the next sort
' position, then hands the detail copying to T200SetKaiMei and T200SetKaiSub. With intCmd 2 it
' deletes through T200SetKaiDel and, for each detail record found, through T200SetMeiDel. intData
' selects the table family, 0 for the t_00xx tables and 1 for the t_10xx tables. Every failure is
' logged through GlobB.Log with a code unique within its function and makes the function return
' False; no transaction is opened here, so statements already executed stay applied.
Imports Microsoft.VisualBasic.Compatibility

Partial Module T200B
    ''' <summary>
    ''' Deletes every row keyed by target tool intTTool and detail id lngMT00 from the fixed list of
    ''' detail tables for intData, stopping at the first failed DELETE and returning False with that
    ''' step's log code. On success frm.lngCou is reduced by one, even when intData is neither 0 nor
    ''' 1 and no DELETE ran.
    ''' </summary>
    Public Function T200SetMeiDel(ByRef frm As T200F, ByRef ADODBF_ConnectionClass As ADODB.Connection, ByRef ADODBT_ConnectionClass As ADODB.Connection, ByRef intFTool As Short, ByRef intTTool As Short, ByRef intData As Short, ByRef intMode As Short, ByRef lngMT00 As Integer) As Boolean
        Dim cmm As New ADODB_Processing.Command
        Dim f As Short
        Dim t As Short
        Dim strT As String

        Select Case intData
            Case 0
                ' t_0020 is cleared first, before the numbered table ranges below.
                strT = "t_0020"
                cmm.CommandType = ADODB.CommandTypeEnum.adCmdText
                cmm.CommandText = "DELETE FROM " & strT & " WHERE tin000 = " & intTTool & " AND int000 = " & lngMT00
                If cmm.Execute(ADODBT_ConnectionClass, Nothing, 0, Nothing, -1) Then
                    '0
                Else
                    Call GlobB.Log(1, cmm.Exception, EventLogEntryType.Warning)
                    Return False
                End If

                For f = 10 To 13
                    ' Format pads the number to four digits, so f = 10 gives the table name t_0010
                    ' and f = 38 gives t_0038.
                    strT = "t_" & VB6.Format(f, "0000")
                    cmm.CommandType = ADODB.CommandTypeEnum.adCmdText
                    cmm.CommandText = "DELETE FROM " & strT & " WHERE tin000 = " & intTTool & " AND int000 = " & lngMT00
                    If cmm.Execute(ADODBT_ConnectionClass, Nothing, 0, Nothing, -1) Then
                        '0
                    Else
                        Call GlobB.Log(2, cmm.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                Next

                For f = 30 To 38
                    strT = "t_" & VB6.Format(f, "0000")
                    cmm.CommandType = ADODB.CommandTypeEnum.adCmdText
                    cmm.CommandText = "DELETE FROM " & strT & " WHERE tin000 = " & intTTool & " AND int000 = " & lngMT00
                    If cmm.Execute(ADODBT_ConnectionClass, Nothing, 0, Nothing, -1) Then
                        '0
                    Else
                        Call GlobB.Log(3, cmm.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                Next

                For f = 1 To 6
                    ' Choose returns the f-th listed value, so f = 4 picks 51 and the table
                    ' t_0051; this lets one loop cover table numbers that are not consecutive.
                    t = Choose(f, 40, 45, 50, 51, 55, 60)
                    strT = "t_" & VB6.Format(t, "0000")
                    cmm.CommandType = ADODB.CommandTypeEnum.adCmdText
                    cmm.CommandText = "DELETE FROM " & strT & " WHERE tin000 = " & intTTool & " AND int000 = " & lngMT00
                    If cmm.Execute(ADODBT_ConnectionClass, Nothing, 0, Nothing, -1) Then
                        '0
                    Else
                        Call GlobB.Log(4, cmm.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                Next

                For f = 100 To 105
                    strT = "t_" & VB6.Format(f, "0000")
                    cmm.CommandType = ADODB.CommandTypeEnum.adCmdText
                    cmm.CommandText = "DELETE FROM " & strT & " WHERE tin000 = " & intTTool & " AND int000 = " & lngMT00
                    If cmm.Execute(ADODBT_ConnectionClass, Nothing, 0, Nothing, -1) Then
                        '0
                    Else
                        Call GlobB.Log(5, cmm.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                Next

                For f = 200 To 202
                    strT = "t_" & VB6.Format(f, "0000")
                    cmm.CommandType = ADODB.CommandTypeEnum.adCmdText
                    cmm.CommandText = "DELETE FROM " & strT & " WHERE tin000 = " & intTTool & " AND int000 = " & lngMT00
                    If cmm.Execute(ADODBT_ConnectionClass, Nothing, 0, Nothing, -1) Then
                        '0
                    Else
                        Call GlobB.Log(6, cmm.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                Next
                ' The single table t_0205 completes the intData 0 list.
                f = 205
                strT = "t_" & VB6.Format(f, "0000")
                cmm.CommandType = ADODB.CommandTypeEnum.adCmdText
                cmm.CommandText = "DELETE FROM " & strT & " WHERE tin000 = " & intTTool & " AND int000 = " & lngMT00
                If cmm.Execute(ADODBT_ConnectionClass, Nothing, 0, Nothing, -1) Then
                    '0
                Else
                    Call GlobB.Log(7, cmm.Exception, EventLogEntryType.Warning)
                    Return False
                End If

            Case 1
                ' intData 1 clears t_1010 and then t_1011 to t_1013.
                strT = "t_1010"
                cmm.CommandType = ADODB.CommandTypeEnum.adCmdText
                cmm.CommandText = "DELETE FROM " & strT & " WHERE tin000 = " & intTTool & " AND int000 = " & lngMT00
                If cmm.Execute(ADODBT_ConnectionClass, Nothing, 0, Nothing, -1) Then
                    '0
                Else
                    Call GlobB.Log(8, cmm.Exception, EventLogEntryType.Warning)
                    Return False
                End If

                For f = 1011 To 1013
                    strT = "t_" & VB6.Format(f, "0000")
                    cmm.CommandType = ADODB.CommandTypeEnum.adCmdText
                    cmm.CommandText = "DELETE FROM " & strT & " WHERE tin000 = " & intTTool & " AND int000 = " & lngMT00
                    If cmm.Execute(ADODBT_ConnectionClass, Nothing, 0, Nothing, -1) Then
                        '0
                    Else
                        Call GlobB.Log(9, cmm.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                Next
        End Select

        ' Reached only after every DELETE for the chosen intData succeeded; one call counts as one
        ' detail record removed.
        frm.lngCou -= 1

        Return True
    End Function
    ''' <summary>
    ''' Copies (intCmd 0) or deletes (intCmd 2) an item record in the target database for intData;
    ''' any other intCmd does nothing and returns True. lngKT00 is ByRef and comes back increased by
    ''' one after a copy, so the caller sees the id given to the new row.
    ''' </summary>
    Public Function T200SetKai(ByRef frm As T200F, ByRef intCmd As Short, ByRef ADODBF_ConnectionClass As ADODB.Connection, ByRef ADODBT_ConnectionClass As ADODB.Connection, ByRef intFTool As Short, ByRef intTTool As Short, ByRef intData As Short, ByRef intMode As Short, ByRef lngMT00 As Integer, ByRef lngKF00 As Integer, ByRef lngKT00 As Integer, ByRef lngKT01 As Integer, ByRef vch010 As String) As Boolean
        Dim intDup As Integer
        Dim intMax As Integer
        Dim cmm As New ADODB_Processing.Command
        Dim rs As New ADODB_Processing.Recordset
        Dim enableR As Short
        Dim strT As String = ""
        Dim strM As String
        Dim rsT(1) As ADODB.Recordset
        Dim itm As ADODB.Field
        Dim vchT As String

        ' The item table is t_0000 for intData 0 and t_1000 for intData 1.
        Select Case intData
            Case 0
                strT = "t_0000"
            Case 1
                strT = "t_1000"
        End Select

        Select Case intCmd
            Case 0
                ' vchT holds the candidate name; it starts as the requested name and gains a
                ' numeric suffix while it clashes with an existing row.
                vchT = vch010
                ' Reads the target rows in group lngKT01 ordered by int002, so the last row read
                ' holds the largest int002.
                strM = SQL_SELECT_FROM(strT) & " WHERE tin000 = " & intTTool & " AND int001 = " & lngKT01 & " ORDER BY int002"
                If rs.Open(ADODBT_ConnectionClass, rsT(1), strM, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        ' Rescans from the first row after each suffix change, because a new
                        ' candidate may clash with a row already passed; the loop ends only after
                        ' a full pass finds no equal vch010. Example: with "A" and "A(1)" present,
                        ' the first pass makes "A(1)", the second makes "A(2)", and the third
                        ' finds no match.
                        Do
                            enableR = 0
                            If rs.MoveFirst(rsT(1)) Then
                                Do Until rsT(1).EOF
                                    If rsT(1).Fields("vch010").Value = vchT Then
                                        intDup += 1
                                        ' The suffix is always added to the original vch010, not
                                        ' to the previous candidate, and intDup starts at 0, so
                                        ' the first suffix is (1).
                                        vchT = vch010 & "(" & intDup & ")"
                                        enableR = -1
                                        Exit Do
                                    Else
                                        rsT(1).MoveNext()
                                    End If
                                Loop
                            End If
                        Loop Until enableR = 0
                        ' If MoveLast reports no row, intMax stays 0 and the new row gets int002 =
                        ' 1.
                        If rs.MoveLast(rsT(1)) Then
                            intMax = rsT(1).Fields("int002").Value
                        End If
                    Catch exp As Exception
                        Call GlobB.Log(1, exp.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        ' Finally closes the recordset both on success and on the error return.
                        Call rs.Close(rsT(1))
                    End Try
                Else
                    Call GlobB.Log(2, rs.Exception, EventLogEntryType.Warning)
                    Return False
                End If

                '古い枝番を削除
                cmm.CommandType = ADODB.CommandTypeEnum.adCmdText
                ' Clears any row already holding the id lngKT00 + 1 that the new row is about to
                ' take, so the insert does not meet a leftover row with that id.
                cmm.CommandText = "DELETE FROM " & strT & " WHERE tin000 = " & intTTool & " AND int000 = " & lngKT00 + 1
                If cmm.Execute(ADODBT_ConnectionClass, Nothing, 0, Nothing, -1) Then
                    '0
                Else
                    Call GlobB.Log(3, cmm.Exception, EventLogEntryType.Warning)
                    Return False
                End If

                'ｔ品目
                strM = SQL_SELECT_FROM(strT)
                ' Opens the whole target item table with an optimistic lock so that AddNew and
                ' Update can be done on it.
                If rs.Open(ADODBT_ConnectionClass, rsT(0), strM, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                    Try
                        '行選択 ｆ品目
                        strM = SQL_SELECT_FROM(strT) & " WHERE tin000 = " & intFTool & " AND int000 = " & lngKF00
                        ' The source row is read through the source connection with the source
                        ' tool intFTool and source id lngKF00.
                        If rs.Open(ADODBF_ConnectionClass, rsT(1), strM, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                            Try
                                '行がある
                                If rsT(1).BOF = False And rsT(1).EOF = False Then
                                    If rs.AddNew(rsT(0)) Then
                                        '0
                                    Else
                                        Call GlobB.Log(5, rs.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                    'ｆの内容をｔにコピー
                                    For Each itm In rsT(1).Fields
                                        rsT(0).Fields(itm.Name).Value = rsT(1).Fields(itm.Name).Value
                                    Next
                                    rsT(0).Fields("tin000").Value = intTTool
                                    ' The new id is lngKT00 + 1, the same value cleared by the
                                    ' DELETE above.
                                    lngKT00 += 1
                                    rsT(0).Fields("int000").Value = lngKT00
                                    rsT(0).Fields("int001").Value = lngKT01
                                    ' intMax + 1 places the copy after every existing row of group
                                    ' lngKT01 in int002 order.
                                    intMax += 1
                                    rsT(0).Fields("int002").Value = intMax
                                    rsT(0).Fields("vch010").Value = vchT
                                    If rs.Update(rsT(0)) Then
                                        '0
                                    Else
                                        Call GlobB.Log(4, rs.Exception, EventLogEntryType.Warning)
                                        ' CancelUpdate discards the pending new row before
                                        ' returning, so the recordset is closed without it.
                                        rs.CancelUpdate(rsT(0))
                                        Return False
                                    End If

                                    'ｔ明細(器具～建具）
                                    If T200SetKaiMei(frm, ADODBF_ConnectionClass, ADODBT_ConnectionClass, intFTool, intTTool, intData, intMode, lngMT00, lngKT00, lngKF00) Then
                                        '0
                                    Else
                                        Return False
                                    End If
                                    'ｔ明細（下請）
                                    If T200SetKaiSub(frm, ADODBF_ConnectionClass, ADODBT_ConnectionClass, intFTool, intTTool, intData, intMode, lngMT00, lngKF00, lngKT00) Then
                                        '0
                                    Else
                                        Return False
                                    End If
                                Else
                                    Call GlobB.Log(6, "BOF or EOF", EventLogEntryType.Warning)
                                    Return False
                                End If
                            Catch exp As Exception
                                Call GlobB.Log(7, exp.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                Call rs.Close(rsT(1))
                            End Try
                        Else
                            Call GlobB.Log(8, rs.Exception, EventLogEntryType.Warning)
                            Return False
                        End If
                    Catch exp As Exception
                        Call GlobB.Log(9, exp.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        Call rs.Close(rsT(0))
                    End Try
                Else
                    Call GlobB.Log(10, rs.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            Case 2
                '行選択 ｆ品目
                strM = SQL_SELECT_FROM(strT) & " WHERE tin000 = " & intTTool & " AND int000 = " & lngKF00
                If rs.Open(ADODBT_ConnectionClass, rsT(1), strM, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        '行がある
                        If rsT(1).BOF = False And rsT(1).EOF = False Then
                            ' lngKT00 is overwritten with the found id and, being ByRef, the
                            ' caller receives it.
                            lngKT00 = rsT(1).Fields("int000").Value
                            ' Only ids above frm.lngKaiID are removed; a row at or below it, or no
                            ' row at all, leaves the data unchanged and returns True.
                            If lngKT00 > frm.lngKaiID Then
                                'マスター以降を削除
                                If T200SetKaiDel(frm, ADODBF_ConnectionClass, ADODBT_ConnectionClass, intFTool, intTTool, intData, intMode, lngKT00) Then
                                    '0
                                Else
                                    Return False
                                End If

                                '消した対象のｍID取得
                                Select Case intData
                                    Case 0
                                        strT = "t_0020"
                                    Case 1
                                        strT = "t_1010"
                                End Select
                                ' Lists the detail records whose int001 points at the item being
                                ' removed.
                                strM = "SELECT int000 FROM " & strT & " WHERE tin000 = " & intTTool & " AND int001 = " & lngKT00 & " ORDER BY int000"
                                If rs.Open(ADODBT_ConnectionClass, rsT(0), strM, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                                    Try
                                        If rs.MoveFirst(rsT(0)) Then
                                            Do Until rsT(0).EOF
                                                ' Each detail id is passed to T200SetMeiDel, which
                                                ' removes its rows from every detail table of the
                                                ' family and lowers frm.lngCou by one.
                                                lngMT00 = rsT(0).Fields("int000").Value
                                                'Ｔ明細の各タイプを全部削除
                                                If T200SetMeiDel(frm, ADODBF_ConnectionClass, ADODBT_ConnectionClass, intFTool, intTTool, intData, intMode, lngMT00) Then
                                                    '0
                                                Else
                                                    Return False
                                                End If

                                                rsT(0).MoveFirst()
                                            Loop
                                        End If
                                    Catch exp As Exception
                                        Call GlobB.Log(11, exp.Message, EventLogEntryType.Error)
                                        Return False
                                    Finally
                                        Call rs.Close(rsT(0))
                                    End Try
                                Else
                                    Call GlobB.Log(12, rs.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If

                                'ｍを削除
                                cmm.CommandType = ADODB.CommandTypeEnum.adCmdText
                                ' Runs against the t_0020 or t_1010 table picked above, with id
                                ' lngKF00.
                                cmm.CommandText = "DELETE FROM " & strT & " WHERE tin000 = " & intTTool & " AND int000 = " & lngKF00
                                If cmm.Execute(ADODBT_ConnectionClass, Nothing, 0, Nothing, -1) Then
                                    '0
                                Else
                                    Call GlobB.Log(13, cmm.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If
                            End If
                        End If
                    Catch exp As Exception
                        Call GlobB.Log(14, exp.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        Call rs.Close(rsT(1))
                    End Try
                Else
                    Call GlobB.Log(15, rs.Exception, EventLogEntryType.Warning)
                    Return False
                End If
        End Select


        ' Also reached for intCmd values other than 0 and 2, which do no database work.
        Return True
    End Function
End Module
