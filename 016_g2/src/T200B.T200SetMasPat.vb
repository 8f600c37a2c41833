' Copies one tool's patch master rows from a source connection into a destination table, and runs
' a batch of per-table updates inside one transaction on the destination connection.
' T200SetMasPatFrom checks that the source has rows for the tool, and T200SetMasPatTo checks
' whether the destination already has them. Both leave their outcome in My.Settings.Q000F_Action,
' which T200SetMasPat reads to either delete and replace or append with renumbered keys.
' T200SetMasSubw opens the Q000F form modally with the connections and a parameter string.
' T200SetMasSub parses that string from a Q000F form, dispatches each LoadArray table to
' T200SetMasSet or T200SetMasKai, and uses My.Settings.Q000F_CyuShi as the shared stop flag.
Imports Microsoft.VisualBasic.Compatibility

Partial Module T200B
#Region "マスタパッチ更新の追加締め挿入"
    '************************************************************************************************
    '　処理概要：　　　マスタパッチ更新の追加締め挿入
    '　パラメータ説明：Q000F
    '　戻　り　値：　　True:正常終了
    '　処理説明：　　　(T200FindMax)
    '************************************************************************************************
    Public Function T200SetMasSub(ByRef Q000F As Q000F) As Boolean
        Dim ADODBF_ConnectionClass As ADODB.Connection = Q000F.ADODBF_ConnectionClass
        Dim ADODBT_ConnectionClass As ADODB.Connection = Q000F.ADODBT_ConnectionClass
        Dim bytFrom, bytTo, bytKub As Byte
        Dim lngTbl, lngRec As Integer
        Dim strDisp As String
        Dim intMax As Short
        Dim intMode As Short
        Dim intIma As Short
        Dim LinkTable As DataTable = Q000F.LinkTable
        Dim strText As String = Q000F.strText

        ' Every value is read by key from the form's strText through Get_Data, so the string
        ' passed as strWork to T200SetMasSubw must carry all nine keys; these conversions sit
        ' outside the Try below, so a value that does not convert propagates to the caller.
        intMode = CInt(Get_Data(strText, "intMode"))
        strDisp = Get_Data(strText, "strDisp")
        bytFrom = CByte(Get_Data(strText, "bytFrom"))
        bytTo = CByte(Get_Data(strText, "bytTo"))
        bytKub = CByte(Get_Data(strText, "bytKub"))
        lngTbl = CLng(Get_Data(strText, "lngTbl"))
        lngRec = CLng(Get_Data(strText, "lngRec"))
        intMax = CInt(Get_Data(strText, "intMax"))
        intIma = CInt(Get_Data(strText, "intIma"))

        Try
            ' One transaction on the destination connection spans every table in the loop, so a
            ' failure in any table also discards what earlier tables wrote through this
            ' connection.
            ADODBT_ConnectionClass.BeginTrans()
            For I = 0 To LoadArray.Count - 1
                ' Only LoadArray entries whose lngFie is -1 are handled; their lngTbl and lngRec
                ' replace the values parsed from strText.
                If LoadArray(I).lngFie = -1 Then
                    lngTbl = LoadArray(I).lngTbl
                    lngRec = LoadArray(I).lngRec
                    ' strText is reused to hold the caption passed down: the master_Caption text
                    ' for this table and record, with strDisp appended.
                    strText = master_Caption(bytKub, lngTbl, lngRec) + strDisp
                    ' Each table number fixes the intMax and intIma pair handed down; 2040 and
                    ' 2060 go through T200SetMasKai, the others through T200SetMasSet, and a
                    ' number with no statements under its Case, or not listed at all, is passed
                    ' over.
                    Select Case lngTbl
                        Case 2000
                            intMax = 0
                            intIma = -1
                            If Not T200SetMasSet(Q000F, strText, ADODBF_ConnectionClass, ADODBT_ConnectionClass, bytFrom, bytTo, bytKub, lngTbl, lngRec, intMax, intIma, LinkTable) Then
                                ' A False result raises the shared stop flag, which ends the loop
                                ' after the Select and triggers the rollback below.
                                My.Settings.Q000F_CyuShi = True
                            End If
                        Case 2010
                            intMax = 3
                            intIma = -1
                            If Not T200SetMasSet(Q000F, strText, ADODBF_ConnectionClass, ADODBT_ConnectionClass, bytFrom, bytTo, bytKub, lngTbl, lngRec, intMax, intIma, LinkTable) Then
                                My.Settings.Q000F_CyuShi = True
                            End If
                        Case 2020
                            intMax = 1
                            intIma = 0
                            If Not T200SetMasSet(Q000F, strText, ADODBF_ConnectionClass, ADODBT_ConnectionClass, bytFrom, bytTo, bytKub, lngTbl, lngRec, intMax, intIma, LinkTable) Then
                                My.Settings.Q000F_CyuShi = True
                            End If
                        Case 2030
                        Case 2040
                            intMax = 2
                            intIma = 1
                            If Not T200SetMasKai(Q000F, strText, ADODBF_ConnectionClass, ADODBT_ConnectionClass, bytFrom, bytTo, bytKub, lngTbl, lngRec, intMax, intIma, LinkTable) Then
                                My.Settings.Q000F_CyuShi = True
                            End If
                        Case 2050
                            intMax = 0
                            intIma = 0
                            If Not T200SetMasSet(Q000F, strText, ADODBF_ConnectionClass, ADODBT_ConnectionClass, bytFrom, bytTo, bytKub, lngTbl, lngRec, intMax, intIma, LinkTable) Then
                                My.Settings.Q000F_CyuShi = True
                            End If
                        Case 2060
                            ' For 2060 the link table is emptied first, so T200SetMasKai receives
                            ' a LinkTable with no rows.
                            If LinkTable.Rows.Count > 0 Then
                                LinkTable.Rows.Clear()
                            End If
                            intMax = 0
                            intIma = 0
                            If Not T200SetMasKai(Q000F, strText, ADODBF_ConnectionClass, ADODBT_ConnectionClass, bytFrom, bytTo, bytKub, lngTbl, lngRec, intMax, intIma, LinkTable) Then
                                My.Settings.Q000F_CyuShi = True
                            End If
                    End Select
                    ' Stopping at the first failed table leaves the later tables unprocessed.
                    If My.Settings.Q000F_CyuShi Then
                        Exit For
                    End If
                End If
            Next
            If My.Settings.Q000F_CyuShi Then
                ADODBT_ConnectionClass.RollbackTrans()
                Return False
            End If
            ADODBT_ConnectionClass.CommitTrans()
        Catch ex As Exception
            ' An exception from any called routine rolls back the whole transaction and is logged;
            ' each failure point in this file logs its own number.
            ADODBT_ConnectionClass.RollbackTrans()
            Log(1, ex.Message, EventLogEntryType.Error)
            Return False
        End Try
        ' Setting DialogResult on a modal form closes it. When the form was opened by
        ' T200SetMasSubw, OK is the result that makes that method report success; the failure
        ' paths return without setting it.
        Q000F.DialogResult = System.Windows.Forms.DialogResult.OK
        Return True
    End Function
    '*********************************************************************************
    '　処理概要：　　パラメータ受け渡し
    '　パラメータ説明：表示文字列
    '　　　　　　　：処理モード
    '　　　　　　　：ADODB.Connection:一時テーブル
    '　　　　　　　：ADODB.Connection:RDB
    '　　　　　　　：リンクテーブル
    '　　　　　　　：パラメータ文字列
    '　戻　り　値：　　True:パラメータ受け渡し完了
    '　処理説明：　　　(T200SetMas)
    '*********************************************************************************
    Public Function T200SetMasSubw(ByVal strDisp As String, ByVal strMode As String, ByRef ADODBF_ConnectionClass As ADODB.Connection, ByRef ADODBT_ConnectionClass As ADODB.Connection, ByRef LinkTable As DataTable, ByVal strWork As String) As Boolean
        ' Builds a new Q000F carrying the display text, mode, both connections, the link table and
        ' the parameter string, and shows it modally.
        Dim Q000F As New Q000F
        Q000F.Text = strDisp
        Q000F.strMode = strMode
        Q000F.ADODBF_ConnectionClass = ADODBF_ConnectionClass
        Q000F.ADODBT_ConnectionClass = ADODBT_ConnectionClass
        Q000F.LinkTable = LinkTable
        Q000F.strText = strWork

        ' Any result other than OK, such as the user closing the form, returns False; the form is
        ' disposed on both paths.
        If Q000F.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Q000F.Dispose()
            Q000F = Nothing
        Else
            Q000F.Dispose()
            Q000F = Nothing
            Return False
        End If
        Return True
    End Function
    '*********************************************************************************
    '　処理概要：　　マスタパッチ更新の追加締め挿入(抽出先パッチ処理)
    '　パラメータ説明：ADODB.Connection:RDB
    '　　　　　　　：テーブル番号
    '　　　　　　　：ツール区分
    '　戻　り　値：　　True:追加
    '　　　　　　　：False:無し
    '　処理説明：　　　(Start_Process)
    '*********************************************************************************
    Public Function T200SetMasPatTo(ByRef ADODBT_ConnectionClass As ADODB.Connection, ByRef lngTbl As Integer, ByRef intTool As Short) As Boolean
        Dim ADODB_Processing As New ADODB_Processing.Recordset
        Dim Recordset(3) As ADODB.Recordset
        Dim strSQLCommand As String
        Dim strTable As String
        ' Table names are t_ plus the number padded to four digits, e.g. 2010 gives t_2010 and 20
        ' gives t_0020.
        strTable = "t_" + VB6.Format(lngTbl, "0000")
        ' A tool's rows are keyed by tin000 = intTool + 20, so tool 3 matches 23. Rows with int000
        ' = 0 are excluded, and rows whose tin001 is 2 do not count as existing data here.
        strSQLCommand = SQL_SELECT_FROM(strTable) + " WHERE tin000 = " + CStr(intTool + 20) + " AND int000 <> 0 AND (tin001 Is Null OR tin001 <> 2)"
        If ADODB_Processing.Open(ADODBT_ConnectionClass, Recordset(0), strSQLCommand) Then
            Try
                'レコード0でない場合
                If Not Recordset(0).BOF And Not Recordset(0).EOF Then
                    Beep()
                    ' MessageBox.Show returns a DialogResult stored as its number: Yes is 6
                    ' (overwrite), No is 7 (append) and Cancel is 2, the values T200SetMasPat
                    ' branches on. With no matching rows the setting is left as it was.
                    My.Settings.Q000F_Action = MessageBox.Show("既にデータが存在します。上書きしますか。いいえの場合、追加されます。", "確認", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                End If
            Catch ex As Exception
                Log(1, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                ' Finally closes the recordset even when the Catch returns early.
                Call ADODB_Processing.Close(Recordset(0))
            End Try
        Else
            Log(2, ADODB_Processing.Exception, EventLogEntryType.Warning)
            Return False
        End If
        ' True means only that the check ran, whatever the user chose; False comes only from a
        ' failed open or an exception.
        Return True
    End Function
    '*********************************************************************************
    '　処理概要：　　マスタパッチ更新の追加締め挿入(抽出元パッチ処理)
    '　パラメータ説明：マスタパッチ処理モード
    '　　　　　　　：ADODB.Connection:RDB
    '　　　　　　　：テーブル番号
    '　　　　　　　：ツール区分
    '　戻　り　値：　　True:追加
    '　　　　　　　：False:無し
    '　処理説明：　　　(Start_Process)
    '*********************************************************************************
    Public Function T200SetMasPatFrom(ByRef intMode As Short, ByRef ADODBF_ConnectionClass As ADODB.Connection, ByRef lngTbl As Integer, ByRef intTool As Short) As Boolean
        Dim ADODB_Processing As New ADODB_Processing.Recordset
        Dim Recordset(3) As ADODB.Recordset
        Dim strSQLCommand As String
        Dim strTable As String
        strTable = "t_" + VB6.Format(lngTbl, "0000")
        ' Unlike the destination check, source rows with tin001 = 2 count as data here.
        strSQLCommand = SQL_SELECT_FROM(strTable) + " WHERE tin000 = " + CStr(intTool + 20) + " AND int000 <> 0"
        If ADODB_Processing.Open(ADODBF_ConnectionClass, Recordset(0), strSQLCommand) Then
            Try
                'レコード0でない場合
                If Not Recordset(0).BOF And Not Recordset(0).EOF Then
                Else
                    ' An empty source sets the action to 2, the same value a Cancel answer gives,
                    ' and still returns True. The message appears only for modes 0 and 1 (export)
                    ' or 10 and 11 (import); other modes get only the beep.
                    Beep()
                    Select Case intMode
                        Case 0, 1
                            MessageBox.Show("エクスポートするデータがありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Case 10, 11
                            MessageBox.Show("インポートするデータがありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Select
                    My.Settings.Q000F_Action = 2
                End If
            Catch ex As Exception
                Log(1, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                Call ADODB_Processing.Close(Recordset(0))
            End Try
        Else
            Log(2, ADODB_Processing.Exception, EventLogEntryType.Warning)
            Return False
        End If
        Return True
    End Function
    '*********************************************************************************
    '　処理概要：　　マスタパッチ更新の追加締め挿入
    '　パラメータ説明：Q000F
    '　　　　　　　：表示メッセージ
    '　　　　　　　：ADODB.Connection:一時テーブル
    '　　　　　　　：ADODB.Connection:RDB
    '　　　　　　　：テーブル番号
    '　　　　　　　：ツール区分
    '　　　　　　　：最大追加締め番号
    '　戻　り　値：　　True:追加
    '　　　　　　　：False:無し
    '　処理説明：　　　(Start_Process)
    '*********************************************************************************
    Public Function T200SetMasPat(ByRef Q000F As Q000F, ByRef strDisp As String, ByRef ADODBF_ConnectionClass As ADODB.Connection, ByRef ADODBT_ConnectionClass As ADODB.Connection, ByRef lngTbl As Integer, ByRef intTool As Short, ByRef intMax As Short) As Boolean
        ' intNum is never assigned in this method, so it stays 0 and only lngMaxSeq(0) is read or
        ' written here.
        Dim intNum As Short
        Dim ADODB_Command As New ADODB_Processing.Command
        Dim ADODB_Recordset As New ADODB_Processing.Recordset
        Dim Recordset(1) As ADODB.Recordset
        Dim strSQLCommand As String
        Dim strTable As String
        Dim bytTKC As Byte
        Dim intTKC As Integer
        Dim intKAI As Integer
        ' VB array bounds are inclusive, so intMax = 2 gives slots 0 to 2.
        Dim lngMaxSeq(intMax) As Integer
        Dim ADODB_Import As Object
        ' Action 6 deletes the tool's existing destination rows first. Action 7 finds the highest
        ' existing int000 so that copies can be numbered after it. Any other value goes straight
        ' to copying, with source keys kept.
        Select Case My.Settings.Q000F_Action
            Case 6
                'パッチ情報インポート時、tin000='ツール区分'の全レコード削除
                strTable = "t_" + VB6.Format(lngTbl, "0000")
                strSQLCommand = SQL_SELECT_FROM(strTable) + " WHERE tin000 = " + CStr(intTool + 20) + " AND int000 <> 0"
                If ADODB_Recordset.Open(ADODBT_ConnectionClass, Recordset(1), strSQLCommand) Then
                    Try
                        If ADODB_Recordset.MoveFirst(Recordset(1)) Then
                            Do Until Recordset(1).EOF
                                ' Child rows in the next table (t_2011 for t_2010) are deleted per
                                ' parent int000 before the parents, because the parent rows supply
                                ' the keys to delete by.
                                intKAI = Recordset(1).Fields("int000").Value
                                With ADODB_Command
                                    .CommandType = ADODB.CommandTypeEnum.adCmdText
                                    .CommandText = "DELETE FROM t_" + VB6.Format(lngTbl + 1, "0000") +
                                                " WHERE tin000 = " + CStr(intTool + 20) +
                                                " AND int000 = " + intKAI.ToString
                                    ' A failed command is logged and stops the method; deletes
                                    ' already executed are not undone here.
                                    If Not .Execute(ADODBT_ConnectionClass, Nothing, 0) Then
                                        Log(1, ADODB_Command.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                End With
                                Recordset(1).MoveNext()
                            Loop
                        End If
                    Catch ex As Exception
                        Log(2, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        Call ADODB_Recordset.Close(Recordset(1))
                    End Try
                Else
                    Log(3, ADODB_Recordset.Exception, EventLogEntryType.Warning)
                    Return False
                End If
                With ADODB_Command
                    .CommandType = ADODB.CommandTypeEnum.adCmdText
                    ' Parent rows are removed only after every child delete succeeds. Rows with
                    ' int000 = 0 are kept, matching the filter used to find the keys.
                    .CommandText = "DELETE FROM t_" + VB6.Format(lngTbl, "0000") +
                                                " WHERE tin000 = " + CStr(intTool + 20) +
                                                " AND int000 <> 0"
                    If Not .Execute(ADODBT_ConnectionClass, Nothing, 0) Then
                        Log(4, ADODB_Command.Exception, EventLogEntryType.Warning)
                        Return False
                    End If
                End With
            Case 7
                'パッチ情報エクスポート時、追加締め番号の最大値を求める
                strTable = "t_" + VB6.Format(lngTbl, "0000")
                ' Rows with tin001 = 2 still count toward the maximum here.
                strSQLCommand = SQL_SELECT_FROM(strTable) + " WHERE tin000 = " + CStr(intTool + 20) + " AND int000 > 0 ORDER BY int000"
                If ADODB_Recordset.Open(ADODBT_ConnectionClass, Recordset(1), strSQLCommand, ADODB.CursorTypeEnum.adOpenDynamic) Then
                    Try
                        ' Ordering by int000 and moving to the last row gives the highest number.
                        ' With no rows, lngMaxSeq(0) stays 0, so the first appended row becomes 1.
                        If ADODB_Recordset.MoveLast(Recordset(1)) Then
                            lngMaxSeq(intNum) = Recordset(1).Fields("int000").Value
                        End If
                    Catch ex As Exception
                        Log(5, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        Call ADODB_Recordset.Close(Recordset(1))
                    End Try
                Else
                    Log(6, ADODB_Recordset.Exception, EventLogEntryType.Warning)
                    Return False
                End If
        End Select
        strTable = "t_" + VB6.Format(lngTbl, "0000")
        strSQLCommand = SQL_SELECT_FROM(strTable)
        ' The whole destination table is opened with a dynamic cursor and optimistic locking as
        ' the target for AddNew; the filtered source is opened separately on the source
        ' connection, ordered by int000.
        If ADODB_Recordset.Open(ADODBT_ConnectionClass, Recordset(1), strSQLCommand, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) Then
            Try
                strTable = "t_" + VB6.Format(lngTbl, "0000")
                strSQLCommand = SQL_SELECT_FROM(strTable) + " WHERE tin000 = " + CStr(intTool + 20) + " AND int000 <> 0 ORDER BY int000"
                'ADODBF_ConnectionClassに対し抽出元のレコードセットを作る
                If ADODB_Recordset.Open(ADODBF_ConnectionClass, Recordset(0), strSQLCommand) Then
                    Try
                        '先頭レコードへ移動
                        If ADODB_Recordset.MoveFirst(Recordset(0)) Then
                            ' EOF(最後のレコード)までループ
                            Do Until Recordset(0).EOF()
                                ' intTKC keeps the source number even when the copy is renumbered,
                                ' and intKAI is reset to 0 for each row before T200SetMasPatSub
                                ' receives it.
                                intTKC = Recordset(0).Fields("int000").Value
                                intKAI = 0
                                ' The form's VSE(0) shows progress as strDisp followed by the
                                ' current source number.
                                Q000F.VSE(0).Text = strDisp + intTKC.ToString
                                ' A null tin001 is treated as 0.
                                If IsDBNull(Recordset(0).Fields("tin001").Value) Then
                                    bytTKC = 0
                                Else
                                    bytTKC = Recordset(0).Fields("tin001").Value
                                End If
                                ' In append mode, source rows with tin001 = 2 are skipped
                                ' entirely, including the sub-processing; in every other mode they
                                ' are copied.
                                If My.Settings.Q000F_Action = 7 And bytTKC = 2 Then
                                Else
                                    If ADODB_Recordset.AddNew(Recordset(1)) Then
                                        ' Fields are copied by name, so each source column must
                                        ' exist in the destination table, or the assignment throws
                                        ' and is caught below.
                                        For Each ADODB_Import In Recordset(0).Fields
                                            Recordset(1).Fields(ADODB_Import.Name).Value = Recordset(0).Fields(ADODB_Import.Name).Value
                                        Next
                                        Select Case My.Settings.Q000F_Action
                                            Case 6
                                            Case 7
                                                ' Append renumbering: with an existing maximum of 5,
                                                ' source rows 1 and 4 are written as 6 and 7, and
                                                ' tin001 is reset to 0. In other modes int000 and
                                                ' tin001 keep their source values.
                                                lngMaxSeq(intNum) = lngMaxSeq(intNum) + 1
                                                Recordset(1).Fields("int000").Value = lngMaxSeq(intNum)
                                                Recordset(1).Fields("tin001").Value = 0
                                        End Select
                                        ' A failed Update is cancelled so the pending new row is
                                        ' not left open on the recordset before returning.
                                        If Not ADODB_Recordset.Update(Recordset(1)) Then
                                            Log(7, ADODB_Recordset.Exception, EventLogEntryType.Warning)
                                            ADODB_Recordset.CancelUpdate(Recordset(1))
                                            Return False
                                        End If
                                    Else
                                        Log(8, ADODB_Recordset.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                    ' Runs once per copied row with the source number intTKC and
                                    ' lngMaxSeq, whose slot 0 holds the number just assigned in
                                    ' append mode and is 0 otherwise; a False result stops the
                                    ' copy.
                                    If Not T200SetMasPatSub(strDisp, ADODBF_ConnectionClass, ADODBT_ConnectionClass, bytTKC, lngTbl, intTool, intTKC, lngMaxSeq, intNum, intKAI) Then
                                        Return False
                                    End If
                                End If
                                Recordset(0).MoveNext()
                            Loop
                        End If
                    Catch ex As Exception
                        Log(9, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        ' The inner Finally closes the source recordset and the outer one the
                        ' destination, also on the early Return paths.
                        Call ADODB_Recordset.Close(Recordset(0))
                    End Try
                Else
                    Log(10, ADODB_Recordset.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            Catch ex As Exception
                Log(11, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                Call ADODB_Recordset.Close(Recordset(1))
            End Try
        Else
            Log(12, ADODB_Recordset.Exception, EventLogEntryType.Warning)
            Return False
        End If
        Return True
    End Function
#End Region
End Module
