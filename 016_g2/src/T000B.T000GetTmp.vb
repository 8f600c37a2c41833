' Copies the template rows selected by a category (byt000) and a number (lng001) from the source
' tables t_0010 to t_0013 into the working tables t_1010 to t_1013. Every copied row is tagged
' with tin000 = 0 and a key lng10 built from both arguments. T000GetTmp runs four stages in a
' fixed order; each one deletes the existing working rows for that key, opens the working table
' for adding, reads the matching source rows forward-only and copies columns across. The first two
' stages copy at most one row, and the last two copy every matching row in int002 order. Any
' failure is logged with its own code and ends the call with False.
Option Strict Off
Option Explicit On
Partial Module T000B

    ''' <summary>
    ''' Returns True when all four stages finish, including stages whose source query found no rows.
    ''' It returns False at the first failed delete, open, add or update, or on any exception.
    ''' byt000 and lng001 are only read, although both are declared ByRef.
    ''' </summary>
    Public Function T000GetTmp(ByRef frm As T000F, ByRef byt000 As Byte, ByRef lng001 As Integer) As Boolean
        Dim cmm As ADODB_Processing.Command = New ADODB_Processing.Command
        Dim rst As ADODB_Processing.Recordset = New ADODB_Processing.Recordset
        ' Slot 0 holds the working-table recordset opened through rst for adding, and slot 1 holds
        ' the read-only source recordset. rst is reused for both opens in every stage, and each
        ' slot is closed in its own Finally.
        Dim rstSource(1) As ADODB.Recordset
        Dim str400 As String
        Dim str002 As String = ""
        Dim lng10 As Integer
        ' Only byt000 of 0 or 1 combined with lng001 of 1 or 2 selects a caption. Any other pair
        ' leaves str002 empty, so the caption passed below starts directly with 項目設定.
        Select Case byt000
            Case 0
                Select Case lng001
                    Case 1
                        str002 = "入札書類の基本入力"
                    Case 2
                        str002 = "入札パターンのテンプレート絞り込み選択"
                End Select
            Case 1
                Select Case lng001
                    Case 1
                        str002 = "工事書類の基本入力"
                    Case 2
                        str002 = "発注者書類パターンのテンプレート絞り込み選択"
                End Select
        End Select

        ' Builds the key for the working rows. For example, byt000 = 1 with lng001 = 2 gives (1 +
        ' 1) * 10 + 2 = 22, and byt000 = 0 with lng001 = 1 gives 11. Keys stay distinct per pair
        ' only while lng001 is 0 to 9; lng001 = 10 with byt000 = 0 gives 20, the same as byt000 =
        ' 1 with lng001 = 0.
        lng10 = (byt000 + 1) * 10 + lng001

        ' Called once before the Try with the caption built above; the 4, 0 call that follows is
        ' repeated after each stage and again in the final Finally.
        T000PBar(frm, -1, 5, str002 & "項目設定 読込中")

        T000PBar(frm, 4, 0, "")

        ' All four stages share this outer handler, which logs under code 29. Its Finally makes
        ' the closing T000PBar calls on every exit, including each Return False.
        Try
            '削除
            With cmm
                .CommandType = ADODB.CommandTypeEnum.adCmdText
                ' Clears earlier working rows for this key, so a rerun replaces rows instead of
                ' duplicating them. Only int001 = 1 is removed, matching the single row this stage
                ' inserts. The delete is not undone if a later step returns False.
                .CommandText = "DELETE FROM t_1010 WHERE tin000 = 0 AND int000 = " & lng10.ToString & " AND int001 = 1"
                ' A False result logs the command's Exception under code 1 and stops the method
                ' before any later stage runs.
                If .Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0L, Nothing, -1) = False Then
                    Call Log(1, .Exception, EventLogEntryType.Warning)
                    Return False
                End If
            End With
            '検索
            str400 = SQL_SELECT_FROM("t_1010")
            With rst
                ' The working table is opened dynamic and optimistic because rows are added
                ' through it. The query is whatever SQL_SELECT_FROM builds for t_1010; no filter
                ' is added here.
                If .Open(My.Settings.ADODB_ConnectionClass, rstSource(0), str400, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                    Try
                        Dim str003(4) As String
                        str003(0) = SQL_SELECT_FROM("t_0010")
                        str003(1) = " WHERE tin000 = "
                        str003(2) = byt000.ToString
                        str003(3) = " AND int000 = 0 AND int001 = "
                        str003(4) = lng001.ToString
                        ' For byt000 = 1 and lng001 = 2 this yields the t_0010 select followed by
                        ' " WHERE tin000 = 1 AND int000 = 0 AND int001 = 2". In all four stages
                        ' the source templates are the int000 = 0 rows.
                        str400 = String.Concat(str003)

                        ' The source is read once from front to back, so a forward-only, read-only
                        ' cursor is used for it.
                        If Not .Open(My.Settings.ADODB_ConnectionClass, rstSource(1), str400, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                            Call Log(5, .Exception, EventLogEntryType.Warning)
                            Return False
                        Else
                            Try
                                ' Both flags False means the cursor is on a row, and only that
                                ' first row is copied. An empty source leaves this stage without a
                                ' working row, and the method carries on.
                                If rstSource(1).BOF = False And rstSource(1).EOF = False Then
                                    If rst.AddNew(rstSource(0)) Then
                                        ' The keys of the new working row are rewritten to tin000
                                        ' = 0, int000 = lng10 and int001 = 1, which matches the
                                        ' delete above. Source int011 goes into int010, and source
                                        ' vch010 fills both vch010 and vch011.
                                        rstSource(0).Fields("tin000").Value = 0
                                        rstSource(0).Fields("int000").Value = lng10
                                        rstSource(0).Fields("int001").Value = 1
                                        rstSource(0).Fields("sin000").Value = rstSource(1).Fields("sin000").Value
                                        rstSource(0).Fields("sin001").Value = rstSource(1).Fields("sin001").Value
                                        rstSource(0).Fields("int010").Value = rstSource(1).Fields("int011").Value
                                        rstSource(0).Fields("sin010").Value = 0
                                        rstSource(0).Fields("vch010").Value = rstSource(1).Fields("vch010").Value
                                        rstSource(0).Fields("vch011").Value = rstSource(1).Fields("vch010").Value
                                        rstSource(0).Fields("sin010").Value = 0
                                        rstSource(0).Fields("tex010").Value = rstSource(1).Fields("tex010").Value
                                        rstSource(0).Fields("dat010").Value = rstSource(1).Fields("dat010").Value

                                        ' A failed Update is logged under code 2, and the pending
                                        ' add is cancelled before returning, so the recordset
                                        ' closed by the Finally below is not left in the middle of
                                        ' an add.
                                        If .Update(rstSource(0)) = False Then
                                            Call Log(2, rst.Exception, EventLogEntryType.Warning)
                                            .CancelUpdate(rstSource(0))
                                            Return False
                                        End If
                                    Else
                                        Call Log(3, rst.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                End If

                            Catch ex As Exception
                                Call Log(4, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                ' Closes the source on every path, including the Return False
                                ' branches above; the outer Finally then closes the working table
                                ' in slot 0.
                                .Close(rstSource(1))
                            End Try
                        End If

                    Catch ex As Exception
                        Call Log(6, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        .Close(rstSource(0))
                    End Try

                Else
                    Call Log(7, rst.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            End With


            ' Called between stages; the same call follows the second and third stages.
            T000PBar(frm, 4, 0, "")

            '削除
            With cmm
                .CommandType = ADODB.CommandTypeEnum.adCmdText
                ' Unlike the t_1010 delete, this one has no int001 filter, so every working row
                ' for this key is removed.
                .CommandText = "DELETE FROM t_1011 WHERE tin000 = 0 AND int000 = " & lng10.ToString

                If .Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0L, Nothing, -1) = False Then
                    Call Log(8, .Exception, EventLogEntryType.Warning)
                    Return False
                End If
            End With
            '検索
            str400 = SQL_SELECT_FROM("t_1011")
            With rst
                If .Open(My.Settings.ADODB_ConnectionClass, rstSource(0), str400, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                    Try
                        Dim str003(4) As String
                        str003(0) = SQL_SELECT_FROM("t_0011")
                        str003(1) = " WHERE tin000 = "
                        str003(2) = byt000.ToString
                        str003(3) = " AND int000 = 0 AND int001 = "
                        str003(4) = lng001.ToString
                        str400 = String.Concat(str003)

                        If Not .Open(My.Settings.ADODB_ConnectionClass, rstSource(1), str400, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                            Call Log(12, .Exception, EventLogEntryType.Warning)
                            Return False
                        Else
                            Try
                                If rstSource(1).BOF = False And rstSource(1).EOF = False Then
                                    ' Follows the same single-row rule as the first stage. Besides
                                    ' the rewritten keys and sin010 = 0, only ima010 is copied.
                                    If rst.AddNew(rstSource(0)) Then
                                        rstSource(0).Fields("tin000").Value = 0
                                        rstSource(0).Fields("int000").Value = lng10
                                        rstSource(0).Fields("sin010").Value = 0
                                        rstSource(0).Fields("ima010").Value = rstSource(1).Fields("ima010").Value

                                        If .Update(rstSource(0)) = False Then
                                            Call Log(9, rst.Exception, EventLogEntryType.Warning)
                                            .CancelUpdate(rstSource(0))
                                            Return False
                                        End If
                                    Else
                                        Call Log(10, rst.Exception, EventLogEntryType.Warning)
                                        Return False
                                    End If
                                End If

                            Catch ex As Exception
                                Call Log(11, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                .Close(rstSource(1))
                            End Try
                        End If

                    Catch ex As Exception
                        Call Log(13, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        .Close(rstSource(0))
                    End Try

                Else
                    Call Log(14, rst.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            End With

            T000PBar(frm, 4, 0, "")

            '削除
            With cmm
                .CommandType = ADODB.CommandTypeEnum.adCmdText
                .CommandText = "DELETE FROM t_1012 WHERE tin000 = 0 AND int000 = " & lng10.ToString

                If .Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0L, Nothing, -1) = False Then
                    Call Log(15, .Exception, EventLogEntryType.Warning)
                    Return False
                End If
            End With
            '検索
            str400 = SQL_SELECT_FROM("t_1012")
            With rst
                If .Open(My.Settings.ADODB_ConnectionClass, rstSource(0), str400, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                    Try
                        ' In this stage and the last, the source query adds ORDER BY int002, so
                        ' working rows are inserted in that order.
                        Dim str003(5) As String
                        str003(0) = SQL_SELECT_FROM("t_0012")
                        str003(1) = " WHERE tin000 = "
                        str003(2) = byt000.ToString
                        str003(3) = " AND int000 = 0 AND int001 = "
                        str003(4) = lng001.ToString
                        str003(5) = " ORDER BY int002"
                        str400 = String.Concat(str003)

                        If Not .Open(My.Settings.ADODB_ConnectionClass, rstSource(1), str400, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                            Call Log(19, .Exception, EventLogEntryType.Warning)
                            Return False
                        Else
                            Try
                                ' When MoveFirst returns False the loop is skipped, and the stage
                                ' ends without error and without new rows.
                                If .MoveFirst(rstSource(1)) Then
                                    ' Adds one working row per source row. A failure inside the
                                    ' loop returns at once, and rows added in earlier passes are
                                    ' not removed.
                                    Do Until rstSource(1).EOF = True
                                        If rst.AddNew(rstSource(0)) Then
                                            rstSource(0).Fields("tin000").Value = 0
                                            rstSource(0).Fields("int000").Value = lng10
                                            ' The source's sort column int002 becomes the working
                                            ' row's int001; for example, source rows with int002
                                            ' of 1, 2 and 3 become working rows with int001 of 1,
                                            ' 2 and 3. The remaining columns are copied under the
                                            ' same names.
                                            rstSource(0).Fields("int001").Value = rstSource(1).Fields("int002").Value
                                            rstSource(0).Fields("int005").Value = rstSource(1).Fields("int005").Value
                                            rstSource(0).Fields("sin000").Value = rstSource(1).Fields("sin000").Value
                                            rstSource(0).Fields("tin010").Value = rstSource(1).Fields("tin010").Value
                                            rstSource(0).Fields("int010").Value = rstSource(1).Fields("int010").Value
                                            rstSource(0).Fields("int011").Value = rstSource(1).Fields("int011").Value
                                            rstSource(0).Fields("int012").Value = rstSource(1).Fields("int012").Value
                                            rstSource(0).Fields("int013").Value = rstSource(1).Fields("int013").Value
                                            rstSource(0).Fields("vch010").Value = rstSource(1).Fields("vch010").Value
                                            rstSource(0).Fields("sin010").Value = rstSource(1).Fields("sin010").Value
                                            rstSource(0).Fields("sin011").Value = rstSource(1).Fields("sin011").Value
                                            rstSource(0).Fields("tin020").Value = rstSource(1).Fields("tin020").Value
                                            rstSource(0).Fields("int020").Value = rstSource(1).Fields("int020").Value
                                            rstSource(0).Fields("int021").Value = rstSource(1).Fields("int021").Value
                                            rstSource(0).Fields("int022").Value = rstSource(1).Fields("int022").Value
                                            rstSource(0).Fields("int023").Value = rstSource(1).Fields("int023").Value
                                            rstSource(0).Fields("sin020").Value = rstSource(1).Fields("sin020").Value
                                            rstSource(0).Fields("sin021").Value = rstSource(1).Fields("sin021").Value
                                            rstSource(0).Fields("vch022").Value = rstSource(1).Fields("vch022").Value
                                            rstSource(0).Fields("sin023").Value = rstSource(1).Fields("sin023").Value

                                            If .Update(rstSource(0)) = False Then
                                                Call Log(16, rst.Exception, EventLogEntryType.Warning)
                                                .CancelUpdate(rstSource(0))
                                                Return False
                                            End If
                                        Else
                                            Call Log(17, rst.Exception, EventLogEntryType.Warning)
                                            Return False
                                        End If

                                        ' The cursor must advance after each Update; without this
                                        ' call, Do Until would never reach EOF and would keep
                                        ' adding the same source row.
                                        rstSource(1).MoveNext()
                                    Loop
                                End If

                            Catch ex As Exception
                                Call Log(18, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                .Close(rstSource(1))
                            End Try
                        End If

                    Catch ex As Exception
                        Call Log(20, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        .Close(rstSource(0))
                    End Try

                Else
                    Call Log(21, rst.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            End With

            T000PBar(frm, 4, 0, "")

            '削除
            With cmm
                .CommandType = ADODB.CommandTypeEnum.adCmdText
                ' lng10 is concatenated here without ToString; with Option Strict Off, & converts
                ' the Integer to the same digits the other deletes produce.
                .CommandText = "DELETE FROM t_1013 WHERE tin000 = 0 AND int000 = " & lng10

                If .Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0L, Nothing, -1) = False Then
                    Call Log(22, .Exception, EventLogEntryType.Warning)
                    Return False
                End If
            End With
            '検索
            str400 = SQL_SELECT_FROM("t_1013")
            With rst
                If .Open(My.Settings.ADODB_ConnectionClass, rstSource(0), str400, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) Then
                    Try
                        Dim str003(5) As String
                        str003(0) = SQL_SELECT_FROM("t_0013")
                        str003(1) = " WHERE tin000 = "
                        str003(2) = byt000.ToString
                        str003(3) = " AND int000 = 0 AND int001 = "
                        str003(4) = lng001.ToString
                        str003(5) = " ORDER BY int002"
                        str400 = String.Concat(str003)

                        ' Failure to open the t_0013 source is logged under code 26. The Finally
                        ' below still closes the working table.
                        If Not .Open(My.Settings.ADODB_ConnectionClass, rstSource(1), str400, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) Then
                            Call Log(26, .Exception, EventLogEntryType.Warning)
                            Return False
                        Else
                            Try
                                If .MoveFirst(rstSource(1)) Then
                                    Do Until rstSource(1).EOF = True
                                        If rst.AddNew(rstSource(0)) Then
                                            rstSource(0).Fields("tin000").Value = 0
                                            rstSource(0).Fields("int000").Value = lng10
                                            ' Shifts the keys by one position: working int001 and
                                            ' int002 take source int002 and int003, while int010
                                            ' keeps its name.
                                            rstSource(0).Fields("int001").Value = rstSource(1).Fields("int002").Value
                                            rstSource(0).Fields("int002").Value = rstSource(1).Fields("int003").Value
                                            rstSource(0).Fields("int010").Value = rstSource(1).Fields("int010").Value

                                            If .Update(rstSource(0)) = False Then
                                                Call Log(23, rst.Exception, EventLogEntryType.Warning)
                                                .CancelUpdate(rstSource(0))
                                                Return False
                                            End If
                                        Else
                                            Call Log(24, rst.Exception, EventLogEntryType.Warning)
                                            Return False
                                        End If

                                        rstSource(1).MoveNext()
                                    Loop
                                End If

                            Catch ex As Exception
                                Call Log(25, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                .Close(rstSource(1))
                            End Try
                        End If

                    Catch ex As Exception
                        Call Log(27, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        .Close(rstSource(0))
                    End Try

                Else
                    Call Log(28, rst.Exception, EventLogEntryType.Warning)
                    Return False
                End If
            End With

        Catch ex As Exception
            ' Catches anything not handled inside a stage, such as an exception from an Execute or
            ' from the T000PBar calls between stages.
            Call Log(29, ex.Message, EventLogEntryType.Error)
            Return False
        Finally
            ' Runs on success and on every Return False, making the 4 call and then the 1 call in
            ' that order.
            T000PBar(frm, 4, 0, "")
            T000PBar(frm, 1, 0, "")
        End Try

        ' Reached only after all four stages finish; stages whose source query found no rows still
        ' lead here.
        Return True
    End Function

End Module
