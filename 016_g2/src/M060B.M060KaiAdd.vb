' Inserts a new folder row into table t_2060 for the hierarchy the form shows, either as the last
' child of the selected node (M060KaiAdd) or in the selected node's place among its siblings
' (M060KaiAddBefore). Both take the next int001 after the current maximum, pick a default folder
' name not yet used among the siblings, append the row through the ADODB_Processing wrapper, and
' then call M060Tre to refresh the tree. After the insert, each walks the int002 parent chain
' toward 0, setting tin001 to 3 on ancestors numbered below frm.lngUser whose tin001 is null or 0.
' Most failures are logged with their own code and return False; a failed open during the parent
' walk only ends the walk.
Option Strict Off
Option Explicit On

Imports ADODB

Partial Module M060B
    ''' <summary>
    ''' 工程階層[表示IDﾂﾘｰ]追加
    ''' </summary>
    ''' <param name="frm">画面ﾌｫｰﾑｸﾗｽ</param>
    ''' <returns>True:正常,False:異常</returns>
    Public Function M060KaiAdd(ByRef frm As M060F) As Boolean

        ＇階層ｸﾗｽ
        ' Wrapper whose Open, MoveLast, MoveFirst, AddNew and Update are tested as success flags;
        ' when one fails, its Exception text is what gets logged. One instance serves all the
        ' recordsets below.
        Dim rs As New ADODB_Processing.Recordset

        ＇ADO
        ' Three slots: 0 for the number lookup and later the parent walk, 1 for the selected
        ' node's children, 2 for the insert; each is closed in its own Finally.
        Dim RecordSets(2) As ADODB.Recordset
        Dim strSQL As String        'SQL ｽﾄﾘﾝｸﾞ

        Dim strTable As String
        Dim bytKub As Byte
        Dim lngER As Integer
        Dim sngBunNo As Single
        Dim shtI As Short
        Dim lngBunNo As Integer
        Dim lngNoMax As Integer
        Dim lngFol As Integer
        Dim lngParNo As Integer
        Dim strName As String       '工程名

        ' Each filtered query below selects this hierarchy's rows by tin000 = bytKub + 20 and
        ' int000 = frm.lngRec; the sum is computed as Integer, so it cannot overflow the Byte.
        strTable = "t_2060"
        bytKub = frm.bytKub
        lngER = frm.lngRec

        ＇選択ﾃﾞｰﾀ
        ' The node name's first character is dropped and the rest is taken as the parent's int001,
        ' e.g. "T12" gives 12. CInt throws if the rest is not numeric, and a missing selection
        ' raises NullReferenceException; both happen before any Try.
        lngFol = CInt(Mid(frm.TreeView(0).SelectedNode.Name, 2))

        '追加する階層番号を取得
        strSQL = "SELECT int001 FROM " & strTable &
        " WHERE tin000 = " & (bytKub + 20) &
        " AND int000 = " & lngER &
        " ORDER BY int001"

        ' All rows of the hierarchy sorted by int001, so the last one holds the highest number in
        ' use; with no rows, lngNoMax stays 0 and the new row gets 1.
        If rs.Open(My.Settings.ADODB_ConnectionClass, RecordSets(0), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockReadOnly, -1) Then
            Try
                If rs.MoveLast(RecordSets(0)) Then
                    lngNoMax = RecordSets(0).Fields("int001").Value
                End If
                If N100F.intMode = 2 Then
                    ＇編集ﾓｰﾄﾞの場合
                    ＇自ｸﾞﾙｰﾌﾟの最大番号と比較
                    ' In edit mode the new number never falls at or below the group value: with a
                    ' table maximum of 15 and frm.lngUser of 20, the new row gets 21 rather than
                    ' 16.
                    If lngNoMax < frm.lngUser Then lngNoMax = frm.lngUser
                End If
                '選択した工程の子を取得
                strSQL = "SELECT int003,vch010 FROM " & strTable &
                " WHERE tin000 = " & (bytKub + 20) &
                " AND int000 = " & lngER &
                " AND int002 = " & lngFol &
                " ORDER BY int003"

                ' Only the parent's direct children, ordered by display order int003, so the last
                ' row holds the highest order; the same set is checked for name clashes.
                If rs.Open(My.Settings.ADODB_ConnectionClass, RecordSets(1), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockReadOnly, -1) Then
                    Try
                        If rs.MoveLast(RecordSets(1)) Then
                            ' With no children lngParNo stays 0, so the new folder gets order 1;
                            ' with orders 1, 2 and 3 it gets 4.
                            lngParNo = RecordSets(1).Fields("int003").Value
                        End If
                        lngBunNo = 1
                        strName = "新しいﾌｫﾙﾀﾞ"
                        ' Each match bumps the suffix and rescans from the first child, so the
                        ' order of names does not matter: with "新しいﾌｫﾙﾀﾞ" and "新しいﾌｫﾙﾀﾞ(2)"
                        ' present, the result is "新しいﾌｫﾙﾀﾞ(3)". The loop ends after a full pass
                        ' with no match, when shtI stays 0.
                        Do
                            shtI = 0
                            If rs.MoveFirst(RecordSets(1)) Then
                                Do Until RecordSets(1).EOF
                                    If RecordSets(1).Fields("vch010").Value = strName Then
                                        lngBunNo = lngBunNo + 1
                                        strName = "新しいﾌｫﾙﾀﾞ(" & lngBunNo & ")"
                                        shtI = -1
                                        Exit Do
                                    End If
                                    RecordSets(1).MoveNext()
                                Loop
                            End If
                        Loop While shtI <> 0

                        ' The whole table is opened only to append. A failed Update on it is
                        ' reported to the user as the data being in use elsewhere.
                        strSQL = SQL_SELECT_FROM(strTable)
                        If rs.Open(My.Settings.ADODB_ConnectionClass, RecordSets(2), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
                            Try
                                If rs.AddNew(RecordSets(2)) Then
                                    RecordSets(2).Fields("tin000").Value = bytKub + 20
                                    RecordSets(2).Fields("int000").Value = lngER
                                    ' int001 becomes the next number after lngNoMax, int002 links
                                    ' the row to the selected parent, and int003 places the folder
                                    ' after the last child.
                                    lngNoMax = lngNoMax + 1
                                    RecordSets(2).Fields("int001").Value = lngNoMax
                                    RecordSets(2).Fields("int002").Value = lngFol
                                    lngParNo = lngParNo + 1
                                    RecordSets(2).Fields("int003").Value = lngParNo
                                    RecordSets(2).Fields("int004").Value = 0
                                    RecordSets(2).Fields("vch010").Value = strName

                                    If rs.Update(RecordSets(2)) Then
                                        ' Marks the form as changed, then refreshes the tree from
                                        ' the selected node's name.
                                        frm.intChange = True
                                        ＇工程ﾂﾘｰの編集(削除→再設定)
                                        M060Tre(frm, 0, 20, frm.TreeView(0).SelectedNode.Name)

                                    Else
                                        Log(1, rs.Exception, EventLogEntryType.Warning)
                                        Beep()
                                        MessageBox.Show("他で使用中です。再度実行してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        ' The pending AddNew is cancelled before the recordset is
                                        ' closed in Finally; a Return inside Try still runs that
                                        ' Finally.
                                        rs.CancelUpdate(RecordSets(2))
                                        Return False
                                    End If
                                Else
                                    Log(2, rs.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If

                            Catch ex As Exception
                                Log(3, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                rs.Close(RecordSets(2))
                            End Try
                        Else
                            Log(4, rs.Exception, EventLogEntryType.Warning)
                            Return False
                        End If

                    Catch ex As Exception
                        Log(5, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        rs.Close(RecordSets(1))
                    End Try
                Else
                    Log(6, rs.Exception, EventLogEntryType.Warning)
                    Return False
                End If

            Catch ex As Exception
                Log(7, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                rs.Close(RecordSets(0))
            End Try

            ＇ｺｰﾄﾞからNoを取得する
            ' Walks up from the selected parent through int002 links until 0 is reached or a row
            ' is missing. Each ancestor numbered below frm.lngUser whose tin001 is null or 0 gets
            ' 3. Ancestors already set are left unchanged, and the walk continues past them. The
            ' walk only runs after the insert succeeded, because every failure above returns
            ' first.
            Do While lngFol <> 0

                strSQL = "SELECT int002, tin001 FROM " & strTable &
                " WHERE tin000 = " & (bytKub + 20) &
                " AND int000 = " & lngER &
                " AND int001 = " & lngFol

                If rs.Open(My.Settings.ADODB_ConnectionClass, RecordSets(0), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
                    Try
                        ' No row for this number ends the walk by setting lngFol to 0.
                        If Not RecordSets(0).BOF And Not RecordSets(0).EOF Then
                            If lngFol < frm.lngUser Then    ＇グループユーザー自ノード以外
                                If IsDBNull(RecordSets(0).Fields("tin001").Value) = True OrElse RecordSets(0).Fields("tin001").Value = 0 Then   ＇表示ＩＤがすでに設定されている場合は終了とする
                                    RecordSets(0).Fields("tin001").Value = 3
                                    If rs.Update(RecordSets(0)) Then
                                    Else
                                        Log(8, rs.Exception, EventLogEntryType.Warning)
                                        rs.CancelUpdate(RecordSets(0))
                                        Return False
                                    End If
                                End If
                            End If
                            ' Moves on to this row's parent; a row whose int002 is 0 ends the
                            ' loop.
                            lngFol = RecordSets(0).Fields("int002").Value
                        Else
                            lngFol = 0
                        End If

                    Catch ex As Exception
                        Log(9, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        rs.Close(RecordSets(0))
                    End Try
                Else
                    ' A failed open here is logged and ends the walk, but the function still
                    ' returns True because the folder was already added.
                    Log(10, rs.Exception, EventLogEntryType.Warning)
                    lngFol = 0
                End If

            Loop
        Else
            Log(11, rs.Exception, EventLogEntryType.Warning)
            Return False
        End If
        ' Within the parent walk, only a failed tin001 update or an exception turns the result
        ' into False.
        Return True
    End Function
    ''' <summary>
    ''' 階層の前に追加
    ''' </summary>
    ''' <param name="frm">画面ﾌｫｰﾑｸﾗｽ</param>
    ''' <returns>True:正常,False:異常</returns>
    Public Function M060KaiAddBefore(ByRef frm As M060F) As Boolean
        ' Adds a folder in the selected node's place. It reads the selected row's parent and
        ' display order, shifts that sibling and every later one down by one, and inserts the new
        ' row at the freed order.
        Dim strTable As String
        Dim bytKub As Byte
        Dim lngER As Integer        'ﾚｺｰﾄﾞNｏ
        Dim lngNew As Integer
        Dim rs As New ADODB_Processing.Recordset 'ADODB接続
        Dim RecordSets(2) As ADODB.Recordset
        Dim strSQL As String
        Dim sngBunNo As Single      '文書No
        Dim sngOyaNo As Single      '親文書No
        Dim sngNo As Single         '新文書No
        Dim shtI As Short
        Dim lngBunNo As Integer
        Dim lngNoMax As Integer
        Dim lngFol As Integer
        Dim lngParNo As Integer
        Dim strWk As String         '工程名
        Dim NodeX As System.Windows.Forms.TreeNode

        strTable = "t_2060"
        bytKub = frm.bytKub
        lngER = frm.lngRec

        '選択ﾃﾞｰﾀ
        lngNoMax = CInt(Mid(frm.TreeView(0).SelectedNode.Name, 2))

        ＇追加する階層番号を取得
        Dim strKey As String
        ' lngNoMax briefly holds the selected node's int001, taken from its name as in M060KaiAdd;
        ' it is overwritten by the table maximum further down.
        strSQL = SQL_SELECT_FROM(strTable) &
            " WHERE tin000 = " & (bytKub + 20) &
            " AND int000 = " & lngER &
            " AND int001 = " & lngNoMax.ToString

        If rs.Open(My.Settings.ADODB_ConnectionClass, RecordSets(0), strSQL, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly, -1) Then
            Try
                ' If the selected row is missing, lngFol and lngParNo stay 0. The new folder then
                ' goes among rows whose int002 is 0, at order 0, with all of those rows shifted.
                If Not RecordSets(0).BOF And Not RecordSets(0).EOF Then
                    lngFol = RecordSets(0).Fields("int002").Value   ＇現在の階層数取得
                    lngParNo = RecordSets(0).Fields("int003").Value
                End If

            Catch ex As Exception
                Log(1, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                rs.Close(RecordSets(0))
            End Try
        Else
            Log(2, rs.Exception, EventLogEntryType.Warning)
            Return False
        End If

        '前に追加する場合のﾉｰﾄﾞｷｰの作成
        strKey = frm.TreeView(0).SelectedNode.Name.Substring(0, 1) & lngFol.ToString

        '前と後に追加する場合の追加後選択場所用ﾉｰﾄﾞ
        NodeX = Nothing

        ＇階層ｷｰを渡して存在チェック(TRUE:存在,FALSE:ない)
        '存在しない場合はNODEは返されない
        If M060TreSub(strKey, strKey, frm.TreeView(0).Nodes, NodeX) = False Then

        Else
            ' The parent's key is the selected name's first letter plus the parent number, e.g.
            ' "T12" under parent 5 gives "T5". When M060TreSub finds that node, it becomes the
            ' selection, so the M060Tre call after the insert starts from the parent rather than
            ' from the selected child.
            If Not IsNothing(NodeX) Then
                frm.TreeView(0).SelectedNode = NodeX
            End If
        End If

        '追加する階層番号を取得
        strSQL = "SELECT int001 FROM " & strTable &
        " WHERE tin000 = " & (bytKub + 20) &
        " AND int000 = " & lngER &
        " ORDER BY int001"

        ' Same maximum lookup as in M060KaiAdd, raised to frm.lngUser in edit mode, giving the new
        ' row's int001.
        If rs.Open(My.Settings.ADODB_ConnectionClass, RecordSets(0), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockReadOnly, -1) Then
            Try
                If rs.MoveLast(RecordSets(0)) Then
                    lngNoMax = RecordSets(0).Fields("int001").Value
                End If
                If N100F.intMode = 2 Then
                    ＇編集ﾓｰﾄﾞの場合
                    ＇自ｸﾞﾙｰﾌﾟの最大番号と比較
                    If lngNoMax < frm.lngUser Then lngNoMax = frm.lngUser
                End If
                '選択した工程の子を取得
                strSQL = "SELECT int001,int003,vch010 FROM " & strTable &
                " WHERE tin000 = " & (bytKub + 20) &
                " AND int000 = " & lngER &
                " AND int002 = " & lngFol &
                " ORDER BY int003"

                ' Siblings are opened updatable here, and int001 is fetched so each sibling's tree
                ' node can be found by key.
                If rs.Open(My.Settings.ADODB_ConnectionClass, RecordSets(1), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
                    Try
                        ' Same unique-name search as in M060KaiAdd, run before any order is
                        ' shifted.
                        lngBunNo = 1
                        strWk = "新しいﾌｫﾙﾀﾞ"
                        Do
                            shtI = 0
                            If rs.MoveFirst(RecordSets(1)) Then
                                Do Until RecordSets(1).EOF
                                    If RecordSets(1).Fields("vch010").Value = strWk Then
                                        lngBunNo = lngBunNo + 1
                                        strWk = "新しいﾌｫﾙﾀﾞ(" & lngBunNo & ")"
                                        shtI = -1
                                        Exit Do
                                    End If
                                    RecordSets(1).MoveNext()
                                Loop
                            End If
                        Loop While shtI <> 0

                        ＇下のノードの表示順を上げる
                        ' Siblings at or after the selected order move down one: with orders 1, 2
                        ' and 3 and the selected node at 2, they become 1, 3 and 4, and the new
                        ' folder takes 2. Each change is saved at once, so if the insert below
                        ' fails, the shifted orders stay saved.
                        If rs.MoveFirst(RecordSets(1)) Then
                            Do Until RecordSets(1).EOF
                                If RecordSets(1).Fields("int003").Value >= lngParNo Then
                                    ＇追加するフォルダーより表示順が大きいフォルダー
                                    RecordSets(1).Fields("int003").Value = RecordSets(1).Fields("int003").Value + 1
                                    If rs.Update(RecordSets(1)) Then
                                        frm.intChange = True
                                    Else
                                        Log(3, rs.Exception, EventLogEntryType.Warning)
                                        rs.CancelUpdate(RecordSets(1))
                                        Return False
                                    End If
                                End If
                                ' Every sibling's node, keyed "T" plus its int001, is removed from
                                ' the TreeView whether or not its order changed. This happens
                                ' ahead of the M060Tre call that follows the insert.
                                strKey = "T" & RecordSets(1).Fields("int001").Value.ToString
                                NodeX = Nothing
                                If M060TreSub(strKey, strKey, frm.TreeView(0).Nodes, NodeX) = False Then

                                Else
                                    If Not IsNothing(NodeX) Then
                                        frm.TreeView(0).Nodes.Remove(NodeX)
                                    End If
                                End If

                                RecordSets(1).MoveNext()
                            Loop
                        End If

                        strSQL = SQL_SELECT_FROM(strTable)
                        If rs.Open(My.Settings.ADODB_ConnectionClass, RecordSets(2), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
                            Try
                                If rs.AddNew(RecordSets(2)) Then
                                    RecordSets(2).Fields("tin000").Value = bytKub + 20
                                    RecordSets(2).Fields("int000").Value = lngER
                                    lngNoMax = lngNoMax + 1
                                    ' int003 reuses the selected row's original order, which the
                                    ' shift above has freed.
                                    RecordSets(2).Fields("int001").Value = lngNoMax
                                    RecordSets(2).Fields("int002").Value = lngFol
                                    RecordSets(2).Fields("int003").Value = lngParNo
                                    RecordSets(2).Fields("int004").Value = 0
                                    RecordSets(2).Fields("vch010").Value = strWk

                                    If rs.Update(RecordSets(2)) Then
                                        frm.intChange = True
                                        ＇工程ﾂﾘｰの編集(削除→再設定)
                                        ' The name passed is the parent node's when M060TreSub
                                        ' found it above.
                                        M060Tre(frm, 0, 20, frm.TreeView(0).SelectedNode.Name)
                                    Else
                                        Log(4, rs.Exception, EventLogEntryType.Warning)
                                        Beep()
                                        MessageBox.Show("他で使用中です。再度実行してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                        rs.CancelUpdate(RecordSets(2))
                                        Return False
                                    End If
                                Else
                                    Log(5, rs.Exception, EventLogEntryType.Warning)
                                    Return False
                                End If

                            Catch ex As Exception
                                Log(6, ex.Message, EventLogEntryType.Error)
                                Return False
                            Finally
                                rs.Close(RecordSets(2))
                            End Try
                        Else
                            Log(7, rs.Exception, EventLogEntryType.Warning)
                            Return False
                        End If

                    Catch ex As Exception
                        Log(8, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        rs.Close(RecordSets(1))
                    End Try
                Else
                    Log(9, rs.Exception, EventLogEntryType.Warning)
                    Return False
                End If

            Catch ex As Exception
                Log(10, ex.Message, EventLogEntryType.Error)
                Return False
            Finally
                rs.Close(RecordSets(0))
            End Try

            ＇ｺｰﾄﾞからNoを取得する
            ' Same parent-chain walk as in M060KaiAdd: from the new folder's parent upward, tin001
            ' is set to 3 where it is null or 0 on rows numbered below frm.lngUser.
            Do While lngFol <> 0

                strSQL = "SELECT int002, tin001 FROM " & strTable &
                " WHERE tin000 = " & (bytKub + 20) &
                " AND int000 = " & lngER &
                " AND int001 = " & lngFol

                If rs.Open(My.Settings.ADODB_ConnectionClass, RecordSets(0), strSQL, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, -1) Then
                    Try
                        If Not RecordSets(0).BOF And Not RecordSets(0).EOF Then
                            If lngFol < frm.lngUser Then    ＇グループユーザー自ノード以外
                                If IsDBNull(RecordSets(0).Fields("tin001").Value) = True OrElse RecordSets(0).Fields("tin001").Value = 0 Then   ＇表示ＩＤがすでに設定されている場合は終了とする
                                    RecordSets(0).Fields("tin001").Value = 3
                                    If rs.Update(RecordSets(0)) Then
                                    Else
                                        Log(11, rs.Exception, EventLogEntryType.Warning)
                                        rs.CancelUpdate(RecordSets(0))
                                        Return False
                                    End If
                                End If
                            End If
                            lngFol = RecordSets(0).Fields("int002").Value
                        Else
                            lngFol = 0
                        End If

                    Catch ex As Exception
                        Log(12, ex.Message, EventLogEntryType.Error)
                        Return False
                    Finally
                        rs.Close(RecordSets(0))
                    End Try
                Else
                    Log(13, rs.Exception, EventLogEntryType.Warning)
                    ' As in M060KaiAdd, a failed open stops the walk without changing the True
                    ' result.
                    lngFol = 0
                End If

            Loop
        Else
            Log(14, rs.Exception, EventLogEntryType.Warning)
            Return False
        End If
        Return True
    End Function
End Module
