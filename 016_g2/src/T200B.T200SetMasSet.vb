Partial Module T200B
    '******************************************************************************
    '　機能：マスタコピー
    '　返値：True=正常終了,False=異常終了
    '******************************************************************************
    Public Function T200SetMasPatSub(ByRef strDisp As String, _
                                     ByRef ADODBF_ConnectionClass As ADODB.Connection, _
                                     ByRef ADODBT_ConnectionClass As ADODB.Connection, _
                                     ByRef byt001 As Byte, _
                                     ByRef lngTbl As Integer, _
                                     ByRef intTool As Short, _
                                     ByRef lng000 As Integer, _
                                     ByRef lngKey() As Integer, _
                                     ByRef intKai As Short, _
                                     ByRef lngCou As Integer) As Boolean
        ' Record's methods return False on failure, and its Exception text is what gets logged.
        ' Rs(0) is the source cursor and Rs(1) the target cursor.
        Dim Record As New ADODB_Processing.Recordset
        Dim Rs(1) As ADODB.Recordset
        Dim strSQL As String
        Dim objFld As ADODB.Field

        ' The result stays False on every early exit and becomes True only at the end.
        T200SetMasPatSub = False

        ' The target table is the number after lngTbl, so lngTbl 2060 gives t_2061. It is opened
        ' on the whole table with an optimistic dynamic cursor so that AddNew can append to it.
        strSQL = SQL_SELECT_FROM("t_" & Format(lngTbl + 1, "0000"))
        If Record.Open(ADODBT_ConnectionClass, Rs(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = False Then
            Call Log(6, Record.Exception, EventLogEntryType.Warning)
            Exit Function
        End If
        Try
            ' Source rows are those with tin000 equal to intTool plus 20 (intTool 3 gives tin000 =
            ' 23) and int000 = lng000. They are read in int001 order, so appended rows keep that
            ' order.
            strSQL = SQL_SELECT_FROM("t_" & Format(lngTbl + 1, "0000")) & " WHERE tin000 = " & intTool + 20 & " AND int000 = " & lng000.ToString & " ORDER BY int001"
            If Record.Open(ADODBF_ConnectionClass, Rs(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = False Then
                Call Log(4, Record.Exception, EventLogEntryType.Warning)
                Exit Function
            End If
            Try
                If (Record.MoveFirst(Rs(0))) Then
                    While (Not Rs(0).EOF)
                        ' byt001 does not change inside the loop, so in mode 7 with byt001 = 2
                        ' every row is passed over. Nothing is written, and the function still
                        ' returns True.
                        If My.Settings.Q000F_Action = 7 And byt001 = 2 Then
                            '第２範囲で(7)のとき、無視
                        Else
                            If (Record.AddNew(Rs(1))) Then
                                ' Fields are matched by name, so every source column must exist in
                                ' the target table. tin000 is copied unchanged here.
                                For Each objFld In Rs(0).Fields
                                    Rs(1).Fields.Item(objFld.Name).Value = Rs(0).Fields.Item(objFld.Name).Value
                                Next
                                ' In mode 6, and in any mode other than 7, the copied values are
                                ' written as they are.
                                Select Case My.Settings.Q000F_Action
                                    Case 6
                                        '置き換え
                                    Case 7
                                        ' Mode 7 moves the row under key lngKey(intKai) and
                                        ' numbers it from the caller's counter. For example,
                                        ' lngCou 4 makes this row int001 5, and because lngCou is
                                        ' ByRef the caller sees 5 and the next call continues from
                                        ' there.
                                        Rs(1).Fields.Item("int000").Value = lngKey(intKai)
                                        lngCou = lngCou + 1
                                        Rs(1).Fields.Item("int001").Value = lngCou
                                        Rs(1).Fields.Item("tin001").Value = 0
                                End Select
                                ' A failed Update is cancelled so the target cursor is not left in
                                ' edit mode when Finally closes it.
                                If (Record.Update(Rs(1))) = False Then
                                    Call Log(1, Record.Exception, EventLogEntryType.Warning)
                                    Record.CancelUpdate(Rs(1))
                                    Exit Function
                                End If
                            Else
                                Call Log(2, Record.Exception, EventLogEntryType.Warning)
                                Exit Function
                            End If
                        End If
                        Rs(0).MoveNext()
                    End While
                End If
            Catch ex As Exception
                Call Log(3, ex.Message, EventLogEntryType.Error)
                Exit Function
            Finally
                ' Runs on every exit, including Exit Function, so the source closes before the
                ' outer Finally closes the target.
                Record.Close(Rs(0))
            End Try
        Catch ex As Exception
            Call Log(5, ex.Message, EventLogEntryType.Error)
            Exit Function
        Finally
            Record.Close(Rs(1))
        End Try

        ' Reached only when every source row was written or skipped.
        T200SetMasPatSub = True

    End Function
    '******************************************************************************
    '　機能：マスタコピー
    '　返値：True=正常終了,False=異常終了
    '******************************************************************************
    Public Function T200SetMasSetTo(ByRef ADODBT_ConnectionClass As ADODB.Connection, _
                                    ByRef bytWork As Byte, _
                                    ByRef bytKub As Byte, _
                                    ByRef lngTbl As Integer, _
                                    ByRef lngRec As Integer) As Boolean
        Dim Record As New ADODB_Processing.Recordset
        Dim Rs(3) As ADODB.Recordset
        Dim strSQL As String

        T200SetMasSetTo = False

        ' + binds tighter than &, so bytKub + bytWork is summed before it is joined; bytKub 10 and
        ' bytWork 1 give "tin000 = 11". Rows with tin001 = 2 are not counted as existing data.
        strSQL = SQL_SELECT_FROM("t_" & Format(lngTbl, "0000")) & " WHERE tin000 = " & bytKub + bytWork & " AND int000 = " & lngRec & " AND (tin001 Is Null OR tin001 <> 2)"
        If Record.Open(ADODBT_ConnectionClass, Rs(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = False Then
            Call Log(2, Record.Exception, EventLogEntryType.Warning)
            Exit Function
        End If
        Try
            '移動先にデータがある場合
            If Rs(0).BOF = False And Rs(0).EOF = False Then
                'ここでモードをきめる
                Beep()
                ' The DialogResult value becomes the copy mode: Yes is 6 (replace), No is 7
                ' (append), Cancel is 2. When no rows match, the mode keeps whatever value it
                ' already had.
                My.Settings.Q000F_Action = MessageBox.Show("既にデータが存在します。上書きしますか。いいえの場合、追加されます。", "確認", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            End If
        Catch ex As Exception
            Call Log(1, ex.Message, EventLogEntryType.Error)
            Exit Function
        Finally
            Record.Close(Rs(0))
        End Try

        T200SetMasSetTo = True

    End Function
    '******************************************************************************
    '　機能：マスタコピー
    '　返値：True=正常終了,False=異常終了
    '　機能：コピー元のデータがない場合
    '******************************************************************************
    Public Function T200SetMasSetFrom(ByRef intMode As Short, _
                                      ByRef ADODBF_ConnectionClass As ADODB.Connection, _
                                      ByRef bytWork As Byte, _
                                      ByRef bytKub As Byte, _
                                      ByRef lngTbl As Integer, _
                                      ByRef lngRec As Integer) As Boolean
        Dim Record As New ADODB_Processing.Recordset
        Dim Rs(3) As ADODB.Recordset
        Dim strSQL As String

        T200SetMasSetFrom = False

        ' Unlike T200SetMasSetTo, rows with tin001 = 2 count as data here.
        strSQL = SQL_SELECT_FROM("t_" & Format(lngTbl, "0000")) & " WHERE tin000 = " & bytKub + bytWork & " AND int000 = " & lngRec
        If Record.Open(ADODBF_ConnectionClass, Rs(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = False Then
            Call Log(2, Record.Exception, EventLogEntryType.Warning)
            Exit Function
        End If
        Try
            ' When source rows exist, nothing changes and the mode stays as it was.
            If Rs(0).BOF = False And Rs(0).EOF = False Then
            Else
                ' Mode 2 sets the mode without a beep or message.
                If intMode = 2 Then
                    'パターンテーブルがある時はその更新は行わない
                    My.Settings.Q000F_Action = 2
                Else
                    Beep()
                    '退避データがない
                    Select Case intMode
                        Case 0, 1
                            MessageBox.Show("エクスポートするデータがありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Case 10, 11 '一括入力してないときは問題は起きない
                            MessageBox.Show("インポートするデータがありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Select
                    ' 2 is the same value as DialogResult.Cancel. In this module it matches
                    ' neither Case 6 nor Case 7, so the copy functions pass copied values through
                    ' unchanged.
                    My.Settings.Q000F_Action = 2
                End If
            End If
        Catch ex As Exception
            Call Log(1, ex.Message, EventLogEntryType.Error)
            Exit Function
        Finally
            Record.Close(Rs(0))
        End Try

        ' True means the check ran without error, not that data exists; the mode tells the two
        ' apart.
        T200SetMasSetFrom = True

    End Function
    '******************************************************************************
    '　機能：マスタコピー
    '　返値：True=正常終了,False=異常終了
    '　機能：データを上書きする時は旧データがあればそれを削除する
    '******************************************************************************
    Public Function T200SetMasSet(ByRef Q000F As Q000F, _
                                  ByRef strDisp As String, _
                                  ByRef ADODBF_ConnectionClass As ADODB.Connection, _
                                  ByRef ADODBT_ConnectionClass As ADODB.Connection, _
                                  ByRef bytFrom As Byte, _
                                  ByRef bytTo As Byte, _
                                  ByRef bytKub As Byte, _
                                  ByRef lngTbl As Integer, _
                                  ByRef lngRec As Integer, _
                                  ByRef intMax As Short, _
                                  ByRef intIma As Short, _
                                  ByRef LinkTable As DataTable) As Boolean
        Dim Cmd As New ADODB_Processing.Command
        Dim Record As New ADODB_Processing.Recordset
        Dim Rs(3) As ADODB.Recordset
        Dim strSQL As String
        Dim lngEda As Integer
        Dim lngSec As Integer
        Dim I As Short
        Dim Ret(intMax) As Integer
        Dim byt003 As Byte
        Dim objFld As Object

        T200SetMasSet = False

        ' Mode 6 visits and then deletes the target rows under this key. Mode 7 keeps them and
        ' only finds their highest int001. Any other mode goes straight to copying.
        Select Case My.Settings.Q000F_Action
            Case 6
                '置き換え
                '削除先を調べる
                strSQL = SQL_SELECT_FROM("t_" & Format(lngTbl, "0000")) & " WHERE tin000 = " & bytKub + bytTo & " AND int000 = " & lngRec & " ORDER BY int001"
                If Record.Open(ADODBT_ConnectionClass, Rs(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = False Then
                    Call Log(2, Record.Exception, EventLogEntryType.Warning)
                    Exit Function
                End If
                Try
                    If (Record.MoveFirst(Rs(1))) Then
                        While (Not Rs(1).EOF)
                            ' The progress label shows the row's int001 with the delete marker.
                            Q000F.VSE.Item(0).Text = strDisp & Rs(1).Fields.Item("int001").Value & " 削除"
                            lngEda = Rs(1).Fields.Item("int001").Value
                            ' lngSec is read only for table 2060. Other tables pass its earlier
                            ' value, which is 0 unless set before in this call.
                            If lngTbl = 2060 Then
                                lngSec = Rs(1).Fields.Item("int004").Value
                            End If
                            I += 1
                            ' Called at level 1 with each target row's int001, while the rows
                            ' still exist; the DELETE below runs afterwards.
                            If T200SetMasSetDel(Q000F, ADODBF_ConnectionClass, ADODBT_ConnectionClass, bytTo, bytKub, lngTbl, lngRec, lngEda, lngSec, I, intMax, intIma, Ret, strDisp) = False Then
                                Exit Function
                            End If
                            I -= 1
                            Rs(1).MoveNext()
                        End While
                    End If
                Catch ex As Exception
                    Call Log(1, ex.Message, EventLogEntryType.Error)
                    Exit Function
                Finally
                    Record.Close(Rs(1))
                End Try
                Cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
                ' The DELETE runs only after the cursor over these rows is closed. It removes
                ' every row under the key, including those with tin001 = 2 or int001 of 0.
                Cmd.CommandText = "DELETE FROM t_" & Format(lngTbl, "0000") & " WHERE tin000 = " & bytKub + bytTo & " AND int000 = " & lngRec
                If Cmd.Execute(ADODBT_ConnectionClass, Nothing, 0, Nothing, -1) = False Then
                    Call Log(3, Cmd.Exception, EventLogEntryType.Warning)
                    Exit Function
                End If
            Case 7
                ' int001 > 0 leaves out zero and negative numbers, so the last row in int001 order
                ' holds the highest positive number.
                strSQL = SQL_SELECT_FROM("t_" & Format(lngTbl, "0000")) & " WHERE tin000 = " & bytKub + bytTo & " AND int000 = " & lngRec & " AND int001 > 0 ORDER BY int001"
                If Record.Open(ADODBT_ConnectionClass, Rs(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly, -1) = False Then
                    Call Log(5, Record.Exception, EventLogEntryType.Warning)
                    Exit Function
                End If
                Try
                    If (Record.MoveLast(Rs(1))) Then
                        Ret(I) = Rs(1).Fields.Item("int001").Value
                    End If
                    I += 1
                    ' Passes -1 for both the branch and section numbers, at level 1.
                    If T200SetMasSetDel(Q000F, ADODBF_ConnectionClass, ADODBT_ConnectionClass, bytTo, bytKub, lngTbl, lngRec, -1, -1, I, intMax, intIma, Ret, strDisp) = False Then
                        Exit Function
                    End If
                    I -= 1
                Catch ex As Exception
                    Call Log(4, ex.Message, EventLogEntryType.Error)
                    Exit Function
                Finally
                    Record.Close(Rs(1))
                End Try
        End Select

        ' The whole target table is opened only so that AddNew can append to it.
        strSQL = SQL_SELECT_FROM("t_" & Format(lngTbl, "0000"))
        If Record.Open(ADODBT_ConnectionClass, Rs(1), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = False Then
            Call Log(11, Record.Exception, EventLogEntryType.Warning)
            Exit Function
        End If
        Try
            '移動元の全データを一行づつ更新していく
            strSQL = SQL_SELECT_FROM("t_" & Format(lngTbl, "0000")) & " WHERE tin000 = " & bytKub + bytFrom & " AND int000 = " & lngRec & " ORDER BY int001"
            If Record.Open(ADODBF_ConnectionClass, Rs(0), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = False Then
                Call Log(9, Record.Exception, EventLogEntryType.Warning)
                Exit Function
            End If
            Try
                If (Record.MoveFirst(Rs(0))) Then
                    While (Not Rs(0).EOF)
                        Q000F.VSE.Item(0).Text = strDisp & Rs(0).Fields.Item("int001").Value
                        ' A null tin001 is treated as 0, so such rows are still copied in mode 7.
                        If IsDBNull(Rs(0).Fields.Item("tin001").Value) Then
                            byt003 = 0
                        Else
                            byt003 = Rs(0).Fields.Item("tin001").Value
                        End If
                        ' Because of ElseIf, AddNew is not called for skipped rows, and no empty
                        ' row is started.
                        If My.Settings.Q000F_Action = 7 And byt003 = 2 Then
                            '第２範囲で(7)のとき、無視
                        ElseIf Record.AddNew(Rs(1)) Then
                            For Each objFld In Rs(0).Fields
                                Rs(1).Fields.Item(objFld.Name).Value = Rs(0).Fields.Item(objFld.Name).Value
                            Next
                            ' tin000 is overwritten with the destination key, moving the row from
                            ' bytFrom's range to bytTo's while int000 keeps lngRec.
                            Rs(1).Fields.Item("tin000").Value = bytKub + bytTo
                            Select Case My.Settings.Q000F_Action
                                Case 6
                                    '置き換え
                                Case 7
                                    ' With Ret(0) at 5 and three source rows, the new rows get
                                    ' int001 6, 7 and 8, each with tin001 0.
                                    Ret(I) = Ret(I) + 1
                                    Rs(1).Fields.Item("int001").Value = Ret(I)
                                    Rs(1).Fields.Item("tin001").Value = 0
                            End Select
                            If (Record.Update(Rs(1))) = False Then
                                Call Log(6, Record.Exception, EventLogEntryType.Warning)
                                Record.CancelUpdate(Rs(1))
                                Exit Function
                            End If
                            ' lngEda takes the source row's original int001, not the renumbered
                            ' value, so T200SetMasSetSub looks up the source by its own key.
                            lngEda = Rs(0).Fields.Item("int001").Value
                            If lngTbl = 2060 Then
                                lngSec = Rs(0).Fields.Item("int004").Value
                            End If
                            ' Level 1 again; Ret(1) belongs to T200SetMasSetSub's own numbering.
                            I += 1
                            If T200SetMasSetSub(Q000F, ADODBF_ConnectionClass, ADODBT_ConnectionClass, bytFrom, bytTo, bytKub, lngTbl, lngRec, lngEda, lngSec, I, intMax, intIma, Ret, strDisp, LinkTable) = False Then
                                Exit Function
                            End If
                            I -= 1
                        Else
                            Call Log(7, Record.Exception, EventLogEntryType.Warning)
                            Exit Function
                        End If
                        Rs(0).MoveNext()
                    End While
                End If
            Catch ex As Exception
                Call Log(8, ex.Message, EventLogEntryType.Error)
                Exit Function
            Finally
                Record.Close(Rs(0))
            End Try
        Catch ex As Exception
            Call Log(10, ex.Message, EventLogEntryType.Error)
            Exit Function
        Finally
            Record.Close(Rs(1))
        End Try

        ' Reached only after every source row was copied, or skipped in mode 7.
        T200SetMasSet = True

    End Function

End Module
