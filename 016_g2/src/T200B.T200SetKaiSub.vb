' Copies a tree of records for one tool from the source connection into the target connection,
' inside table t_0000 or t_1000 as chosen by intData. T200SetKaiSub first clears the target rows
' under one parent key. It then copies each child row of the source parent, gives it a fresh key,
' calls T200SetKaiMei for it, and recurses with that row as the new parent. The key counter
' lngKT00 is passed ByRef through every call, so all levels draw keys from one running sequence
' and the caller sees the last key used. A failure at any point is logged with its own code and
' makes every level return False.
Partial Module T200B

    ''' <summary>
    ''' intFTool and lngKF01 select the source parent rows, while intTTool and lngKT00 give the
    ''' target tool and parent key. Returns True when the whole subtree is copied, including when
    ''' the source has no rows.
    ''' </summary>
    Public Function T200SetKaiSub(ByRef frm As T200F, ByRef ADODBF_ConnectionClass As ADODB.Connection,
                                    ByRef ADODBT_ConnectionClass As ADODB.Connection,
                                    ByRef intFTool As Short, ByRef intTTool As Short, ByRef intData As Short,
                                    ByRef intMode As Short, ByRef lngMT00 As Integer, ByRef lngKF01 As Integer,
                                    ByRef lngKT00 As Integer) As Boolean


        'ADODB Class
        'ADODB.Command : ADODB_Processing
        Dim ADODBT_Command0 As ADODB_Processing.Command

        'ADODB Class
        'ADODB.Recordset : ADODB_Processing
        Dim ADODBR1_Recordset_0000 As ADODB_Processing.Recordset

        'マスタキ―保存
        Dim lngMF00 As Integer
        'キー情報保存
        Dim lngKT01 As Integer

        'ADODB Class
        Dim ADODBR1_Recordsets(1) As ADODB.Recordset
        Dim ADODBR1_Field_0001 As ADODB.Field

        Dim strSQL As String
        Dim strTableTitle As String

        'ADODB.Command : ADODB_Processing
        ADODBT_Command0 = New ADODB_Processing.Command
        'ADODB.Recordset : ADODB_Processing
        ADODBR1_Recordset_0000 = New ADODB_Processing.Recordset

        '区分名称
        strTableTitle = ""
        ' Keeps this level's parent key fixed, because lngKT00 is advanced below by this call and
        ' by the recursive calls.
        lngKT01 = lngKT00
        ' Only 0 and 1 select a table name.
        Select Case intData
            Case 0
                strTableTitle = "t_0000"
            Case 1
                strTableTitle = "t_1000"
        End Select

        'Commandの「CommandType」プロパティ
        ADODBT_Command0.CommandType = ADODB.CommandTypeEnum.adCmdText

        'Commandの「CommandText」プロパティ:Tableの削除
        ADODBT_Command0.CommandText = "DELETE FROM " & strTableTitle & " WHERE tin000 = " & CStr(intTTool) & " AND int001 = " & CStr(lngKT01)

        'Commandの「Execute」メソッド:Tableの削除
        If ADODBT_Command0.Execute(ADODBT_ConnectionClass, Nothing, 0, Nothing, -1) = True Then
        Else
            ' The delete of existing target children failed, so nothing has been read or copied at
            ' this level.
            Log(1, ADODBT_Command0.Exception, EventLogEntryType.Warning)
            Return False
        End If

        'SQL文（選択）
        strSQL = ModuB.SQL_SELECT_FROM(strTableTitle) & " WHERE tin000 = " & CStr(intTTool) & " AND int001 = " & CStr(lngKT01) & " ORDER BY int002"
        'Tableのオープン
        If ADODBR1_Recordset_0000.Open(ADODBT_ConnectionClass, ADODBR1_Recordsets(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1) = True Then

            ' The target recordset is opened dynamic and optimistic so that AddNew and Update can
            ' write to it. The Finally below closes it on every exit path, including each Return
            ' False.
            Try
                'SQL文（選択）
                strSQL = ModuB.SQL_SELECT_FROM(strTableTitle) & " WHERE tin000 = " & CStr(intFTool) & " AND int001 = " & CStr(lngKF01)
                'Tableのオープン
                If ADODBR1_Recordset_0000.Open(ADODBF_ConnectionClass, ADODBR1_Recordsets(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1) = True Then

                    Try
                        'Tableの最初に移動
                        If ADODBR1_Recordset_0000.MoveFirst(ADODBR1_Recordsets(1)) = True Then

                            ' If MoveFirst does not succeed, the loop is skipped and this level
                            ' still returns True.
                            Do Until ADODBR1_Recordsets(1).EOF = True

                                'マスタキ―保存
                                lngMF00 = CInt(ADODBR1_Recordsets(1).Fields("int000").Value)

                                'Tableの新規レコード追加
                                If ADODBR1_Recordset_0000.AddNew(ADODBR1_Recordsets(0)) = True Then

                                    'Recordsetの「Item」コレクション:データのコピー
                                    For Each ADODBR1_Field_0001 In ADODBR1_Recordsets(1).Fields
                                        ' Fields are matched by name, so each source column is
                                        ' looked up in the target table by that name. The key
                                        ' columns are overwritten afterwards.
                                        ADODBR1_Recordsets(0).Fields(ADODBR1_Field_0001.Name).Value = ADODBR1_Recordsets(1).Fields(ADODBR1_Field_0001.Name).Value
                                    Next

                                    'Recordsetの「Item」コレクション:各項目の値の設定
                                    'tin000
                                    ADODBR1_Recordsets(0).Fields("tin000").Value = intTTool
                                    'インデックスキー
                                    lngKT00 = lngKT00 + 1

                                    ' For example, entering with lngKT00 = 10, the first source
                                    ' row gets int000 11 and int001 10. If its subtree uses keys
                                    ' 12 and 13, the next source row gets 14.
                                    ADODBR1_Recordsets(0).Fields("int000").Value = lngKT00
                                    'int001 キー情報
                                    ADODBR1_Recordsets(0).Fields("int001").Value = lngKT01

                                    'Tableのレコード更新
                                    If ADODBR1_Recordset_0000.Update(ADODBR1_Recordsets(0)) = True Then
                                    Else
                                        Log(2, ADODBR1_Recordset_0000.Exception, EventLogEntryType.Warning)
                                        'Tableの更新キャンセル
                                        ADODBR1_Recordset_0000.CancelUpdate(ADODBR1_Recordsets(0))
                                        Return False
                                    End If

                                    ' T200SetKaiMei receives both the new target key lngKT00 and
                                    ' this row's source key lngMF00.
                                    If T200SetKaiMei(frm, ADODBF_ConnectionClass, ADODBT_ConnectionClass, intFTool, intTTool, intData, intMode, lngMT00, lngKT00, lngMF00) = True Then
                                    Else
                                        Return False
                                    End If

                                    ' Descends one level: the source row's key becomes the source
                                    ' parent and its new key becomes the target parent. Because
                                    ' lngKT00 is ByRef, it comes back advanced past every key the
                                    ' subtree used, so the next sibling continues after them.
                                    ' Recursion depth follows the depth of the source tree.
                                    If T200SetKaiSub(frm, ADODBF_ConnectionClass, ADODBT_ConnectionClass, intFTool, intTTool, intData, intMode, lngMT00, lngMF00, lngKT00) = True Then
                                    Else
                                        Return False

                                    End If

                                Else
                                    Log(3, ADODBR1_Recordset_0000.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If

                                'Tableの次に移動
                                ADODBR1_Recordsets(1).MoveNext()

                            Loop

                        End If

                    Catch ex As Exception
                        ' Exceptions in the copy loop, including those thrown from nested calls,
                        ' are logged here, and the Finally still closes the source recordset.
                        Log(4, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        'Tableのクローズ
                        ADODBR1_Recordset_0000.Close(ADODBR1_Recordsets(1))

                    End Try

                Else
                    Log(5, ADODBR1_Recordset_0000.Exception, EventLogEntryType.Warning)
                    Return False

                End If

            Catch ex As Exception
                Log(6, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                'Tableのクローズ
                ADODBR1_Recordset_0000.Close(ADODBR1_Recordsets(0))
            End Try

        Else
            Log(7, ADODBR1_Recordset_0000.Exception, EventLogEntryType.Warning)
            Return False
        End If

        ' Reached only when both tables opened and every source row was copied together with its
        ' subtree.
        Return True

    End Function

End Module 'T200B
