Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module ModuB
    ''' <summary>
    ''' Saves or removes the default values for what frm shows, for tool frm.intTool. Default rows
    ''' are keyed tin000 = tool and int000 = 0. The working rows they are copied from are keyed
    ''' tin000 = tool + 20 and int000 = frm.lngUID. frm is late-bound, so every member used on it is
    ''' resolved at run time. Returns False on Cancel, on a refused control and on a failed database
    ''' step, True otherwise.
    ''' </summary>
    Public Function Syoki(ByRef frm As Object) As Boolean
        ' One command object serves every DELETE; CommandType and CommandText are set again each
        ' time.
        Dim objCommand As New ADODB_Processing.Command
        ' Every open, update, cancel and close goes through this one wrapper. The ADODB.Recordset
        ' it opens is placed in the rdoTable slot passed to Open and is then used directly. Its
        ' Exception member is what gets logged after any call that returns False. The same wrapper
        ' serves the destination and the source at once, so the slot argument is what tells each
        ' call which recordset to act on.
        Dim objRecordset As New ADODB_Processing.Recordset
        ' Index 0 is always the destination opened for writing and index 1 the read-only source.
        ' The same two slots are reused for every table.
        Dim rdoTable(1) As ADODB.Recordset
        ' Loop variable for the column copies. Only its Name is used, so each value is looked up
        ' by name on both recordsets, not by position, and column order does not matter.
        Dim rdoField As ADODB.Field
        ' Holds the tin001 key of the rows being handled. It comes from bytKub of whichever
        ' parameter structure the branch filled and is concatenated straight into every WHERE
        ' clause of that branch.
        Dim bytKbn As Byte
        ' Table number turned into a table name by VB6.Format with "0000", so 40 becomes t_0040
        ' and 105 becomes t_0105. The grid table, (lngTable \ 10) * 10 + 5, and the additional
        ' table, lngTable + 1, are both derived from it.
        Dim lngTable As Integer
        ' Holds the int001 key. The group branch rounds it down to a thousand before use. The
        ' single-field branch and the grid branches use it exactly as their parameter structure
        ' gave it.
        Dim lngRec As Integer
        Dim lngMID As Integer
        ' Encoded column number. The part above 1000 selects the column-name prefix and the
        ' remainder gives the three digits, as worked out where strFIE is built.
        Dim lngFIE As Integer
        ' Counter for the F100F loop over tables 100 to 105. That branch uses it in place of
        ' lngTable.
        Dim lngTbl As Integer
        ' Column name built from lngFIE. The same name is read from the working row and written to
        ' the default row, so it must exist as a column in the table both recordsets are opened
        ' on.
        Dim strFIE As String
        ' Reused for every SELECT and DELETE. Each Open or Execute takes the text it holds at that
        ' moment, so the destination SELECT is opened before the string is rebuilt for the source.
        Dim strSQL As String
        ' Short whose meaning changes by branch. It is first the control index from
        ' TabControl2.Tag, then the selected tab index, then a Panel1.Tag value passed to
        ' GridArray_Get and OLE_Set.
        Dim intCou As Short
        ' Caption used in every prompt, progress text and closing message. On tab 0 it comes from
        ' the control's parameters, and on other tabs from the tab page's Text.
        Dim strTxt As String
        ' Keeps the first Yes/No answer of the group case while the warning prompt reuses
        ' Q000F_Action.
        Dim shtAct As Short
        ' Parameters of one control on the specification tab. Table, record, tin001 key, field
        ' code, control kind and caption are read from it.
        Dim udtCPar As Control_Parameter
        ' Parameters of one grid on an E-form page. Table, record and tin001 key are read from it
        ' after GridArray_Get.
        Dim udtGPar As GridColumn_Parameter
        ' Tab 0 holds the specification fields, and the current control decides the target. Every
        ' other tab is handled as a whole page in the Else branch.
        If frm.TabControl1.SelectedIndex = 0 Then                                         '機器仕様
            ' TabControl2.Tag carries the index of the current control. ControlArray_Get fills
            ' udtCPar for it, and udtCPar is reset first so no earlier values remain.
            intCou = frm.TabControl2.Tag
            udtCPar = Nothing
            ' The index was converted from TabControl2.Tag to Short just above. A tag that is not
            ' a number in Short range throws during that conversion, outside any Try in this
            ' function. ControlArray_Get itself is resolved on frm at run time.
            frm.ControlArray_Get(intCou, udtCPar)
            ' strTxt names the field in every message below.
            strTxt = udtCPar.strTxt
            ' A "command" control is a button, not a value, so it is refused here. As the message
            ' says, the user has to move to the target tab with the button and set defaults there.
            If udtCPar.strCon = "command" Then
                ' The refusal happens before any prompt. No row is touched, no progress call is
                ' made and no closing message follows.
                Beep()
                MessageBox.Show(strTxt & " はボタンを押して対象のタグに移動してから初期値を設定してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The caller gets the same False here as for Cancel or a failed database step, so
                ' a refused control cannot be told apart from those cases by the return value
                ' alone.
                Syoki = False
                Exit Function
            End If
            ' lngTbl and lngRec locate the stored row; the group case later cuts lngRec to its
            ' thousand.
            lngTable = udtCPar.lngTbl
            ' The single-field branch keeps this exact record number as its int001 key. Only the
            ' group branch cuts it to a thousand.
            lngRec = udtCPar.lngRec
            ' lngTbl picks the handling: table 10 is refused before any prompt, 40 and 50 are
            ' saved or removed as a whole group, and any other table is handled one column at a
            ' time.
            Select Case lngTable                                                          '対象テーブル
                ' Table 10 is checked by value before the prompt, so its fields never reach a
                ' Yes/No question and nothing is deleted for them.
                Case 10
                    '変更不可
                    Beep()
                    ' Information box with OK only. Whatever the user does with it, the function
                    ' then returns False.
                    MessageBox.Show(strTxt & " は初期値に設定できません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Syoki = False
                    Exit Function
                ' Fields in tables 40 and 50 are part of a group, so after a second warning one
                ' field's answer applies to the whole group.
                Case 40, 50                                                               'その他
                    ' Each dialog in this function is preceded by its own Beep, so the user hears
                    ' one beep per box.
                    Beep()                                                                'ビープ音
                    ' Button3 (Cancel) is the default, so pressing Enter changes nothing.
                    ' DialogResult values equal the VB constants compared below: Yes 6, No 7,
                    ' Cancel 2.
                    My.Settings.Q000F_Action = MessageBox.Show(strTxt & "を初期値として登録しますか。" & vbCr & vbCr & "いいえの場合、初期値から削除されます。", "確認", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)
                    ' Cancel leaves before shtAct, the warning or any delete runs. The database is
                    ' unchanged and no closing message is shown.
                    If My.Settings.Q000F_Action = vbCancel Then                           '取り消し
                        Syoki = False
                        Exit Function
                    ElseIf My.Settings.Q000F_Action = vbYes Or My.Settings.Q000F_Action = vbNo Then
                    Else
                        ' Any result other than Yes, No or Cancel also ends with False and nothing
                        ' written.
                        Syoki = False
                        Exit Function
                    End If
                    ' The second prompt below overwrites Q000F_Action. The first Yes/No answer is
                    ' kept here and put back once the warning is accepted.
                    shtAct = My.Settings.Q000F_Action
                    ' Second beep, for the warning that follows the first answer.
                    Beep()                                                                'ビープ音
                    ' The wording follows the first answer, which the setting still holds: Yes (6)
                    ' - 5 = 1 picks 設定 and No (7) - 5 = 2 picks 削除. The setting is read here,
                    ' before this second prompt's result overwrites it.
                    My.Settings.Q000F_Action = MessageBox.Show("注意 " & strTxt & " は、表データの一部です。　初期値を一括で" & Choose(My.Settings.Q000F_Action - 5, "設定", "削除") & "します。よろしいですか", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    ' The warning defaults to No (Button2); only an explicit Yes goes on to the
                    ' deletes.
                    If My.Settings.Q000F_Action = vbYes Then
                        ' Restores the first answer so the check further down decides between
                        ' copying and only deleting. Past this point Q000F_Action is Yes or No,
                        ' never the warning's own result.
                        My.Settings.Q000F_Action = shtAct
                        ' The control's bytKub becomes the tin001 key shared by every statement of
                        ' this group, both deletes and both copies.
                        bytKbn = udtCPar.bytKub
                        ' The group is addressed by its base record: the record number is cut down
                        ' to a whole thousand, e.g. 12345 → 12000, so every entry in the same
                        ' thousand shares one key.
                        lngRec = (lngRec \ 1000) * 1000
                        '束データ消去　（インデックス行）
                        strSQL = "DELETE FROM t_" & VB6.Format(lngTable, "0000") & _
                                " WHERE tin000 = " & CStr(frm.intTool) & _
                                " AND int000 = 0" & _
                                " AND tin001 = " & bytKbn & _
                                " AND int001 = " & lngRec
                        ' Clears the group's existing defaults from the index table here and from
                        ' the grid table next. The grid table is the same tens block with 5 in the
                        ' units place: (lngTable \ 10) * 10 + 5 turns 40 into 45 and 50 into 55.
                        ' Both deletes run before any copy, so a Yes replaces the defaults instead
                        ' of adding to them, and a No ends with the deletes alone.
                        objCommand.CommandType = ADODB.CommandTypeEnum.adCmdText
                        ' CommandType is adCmdText, so CommandText is sent as a plain SQL
                        ' statement and is not looked up as a table or stored procedure name.
                        objCommand.CommandText = strSQL
                        ' Each delete takes effect on its own. If a later step fails, the function
                        ' returns False with the defaults already removed.
                        If objCommand.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing) = True Then
                        Else
                            ' Each Log number is used once in this function, so a logged entry
                            ' points to a single step. Failures reported by the wrappers are
                            ' logged from their Exception member as warnings. Thrown exceptions
                            ' are logged from ex.Message as errors.
                            Log(1, objCommand.Exception, EventLogEntryType.Warning)
                            ' The index-table delete failed. The grid delete and both copies are
                            ' skipped, and the grid defaults of this group stay as they were.
                            Syoki = False
                            Exit Function
                        End If
                        '束データ消去　（グリッド行）
                        strSQL = "DELETE FROM t_" & VB6.Format((lngTable \ 10) * 10 + 5, "0000") & _
                                " WHERE tin000 = " & CStr(frm.intTool) & _
                                " AND int000 = 0" & _
                                " AND tin001 = " & bytKbn & _
                                " AND int001 = " & lngRec
                        objCommand.CommandType = ADODB.CommandTypeEnum.adCmdText
                        objCommand.CommandText = strSQL
                        If objCommand.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing) = True Then
                        Else
                            ' The index defaults of the group are already gone when this delete
                            ' fails. The grid rows stay and nothing is copied.
                            Log(2, objCommand.Exception, EventLogEntryType.Warning)
                            Syoki = False
                            Exit Function
                        End If

                        ' Only a Yes copies the working rows; a No stops after the two deletes
                        ' above.
                        If My.Settings.Q000F_Action = vbYes Then                       '初期値設定

                            'インデックス行
                            '対象テーブルロック
                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTable, "0000"))
                            ' The destination is opened over the whole table with an updatable
                            ' cursor only so new rows can be appended. No row is read from it.
                            If objRecordset.Open(My.Settings.ADODB_ConnectionClass, rdoTable(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                ' The outer Try covers everything from the opened destination to
                                ' its close, including building the source query and opening the
                                ' source.
                                Try
                                    '書込テーブル
                                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTable, "0000")) & _
                                            " WHERE tin000 = " & CStr(frm.intTool + 20) & _
                                            " AND int000 = " & CStr(frm.lngUID) & _
                                            " AND tin001 = " & bytKbn & _
                                            " AND int001 = " & lngRec
                                    ' The source rows are the on-screen working copy, keyed by
                                    ' tool number plus 20 and the user's id instead of tool number
                                    ' and 0. For tool 3 and lngUID 15 they are read from tin000 =
                                    ' 23 and int000 = 15, with the same tin001 and int001 as the
                                    ' defaults.
                                    If objRecordset.Open(My.Settings.ADODB_ConnectionClass, rdoTable(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) = True Then
                                        ' Exceptions thrown while copying go to this Try's Catch.
                                        ' Its Finally closes only the source, so the outer Finally
                                        ' still has the destination to close.
                                        Try
                                            ' Rows are copied only when MoveFirst reports True.
                                            ' The loop then walks the forward-only source to its
                                            ' end, adding one destination row per source row.
                                            If objRecordset.MoveFirst(rdoTable(1)) = True Then
                                                ' The test runs before each pass. EOF turns True
                                                ' once MoveNext steps past the last source row,
                                                ' which ends the loop with one new row per source
                                                ' row.
                                                Do Until rdoTable(1).EOF = True
                                                    ' AddNew starts a blank row on the destination. Its
                                                    ' columns are filled from the current source row
                                                    ' before Update writes it.
                                                    If objRecordset.AddNew(rdoTable(0)) = True Then
                                                        '現在の画面入力値
                                                        For Each rdoField In rdoTable(1).Fields
                                                            ' Every column is copied by name, so the destination
                                                            ' must carry each source column; here both sides are
                                                            ' the same table.
                                                            rdoTable(0).Fields(rdoField.Name).Value = rdoTable(1).Fields(rdoField.Name).Value
                                                        Next rdoField
                                                        ' The two key columns are overwritten after the
                                                        ' copy, turning a working row into a default row:
                                                        ' tin000 goes back to the bare tool number and
                                                        ' int000 to 0. Doing this before the copy would let
                                                        ' the copy put the working keys back.
                                                        rdoTable(0).Fields("tin000").Value = frm.intTool
                                                        ' int000 = 0 marks the row as a default; working
                                                        ' rows carry the user id in this column instead.
                                                        rdoTable(0).Fields("int000").Value = 0                    '初期値ﾃｰﾌﾞﾙ
                                                        ' No transaction is opened in this function. Rows
                                                        ' written by earlier passes stay in the table even
                                                        ' if a later pass fails.
                                                        If objRecordset.Update(rdoTable(0)) = True Then
                                                        Else
                                                            ' Rows written by earlier passes remain in the index
                                                            ' table. The grid table keeps no defaults for this
                                                            ' group, because its delete has run and its copy
                                                            ' comes later.
                                                            Log(3, objRecordset.Exception, EventLogEntryType.Warning)
                                                            ' A failed Update leaves the new row pending. It is
                                                            ' cancelled before the Finally blocks close both
                                                            ' recordsets.
                                                            Call objRecordset.CancelUpdate(rdoTable(0))
                                                            ' False is returned with the group's defaults partly
                                                            ' replaced. The caller gets no message from this
                                                            ' function on this path.
                                                            Syoki = False
                                                            Exit Function
                                                        End If
                                                    Else
                                                        ' AddNew was refused. Unlike the Update failure
                                                        ' path, no CancelUpdate is called here before the
                                                        ' Finally blocks close both recordsets.
                                                        Log(4, objRecordset.Exception, EventLogEntryType.Warning)
                                                        Syoki = False
                                                        Exit Function
                                                    End If
                                                    ' Without this step EOF would never become True, and
                                                    ' the loop would add the same source row again and
                                                    ' again.
                                                    rdoTable(1).MoveNext()
                                                Loop
                                            End If
                                        Catch ex As Exception
                                            ' A thrown exception lands here, for example one from
                                            ' the late-bound read of frm.intTool inside the loop.
                                            ' The inner Finally then closes the source and the
                                            ' outer Finally the destination.
                                            Log(5, ex.Message, EventLogEntryType.Error)
                                            Syoki = False
                                            Exit Function
                                        Finally
                                            ' Exit Function inside Try still runs Finally, so this
                                            ' source recordset is closed on every path, including
                                            ' the early returns above.
                                            Call objRecordset.Close(rdoTable(1))
                                        End Try
                                    Else
                                        ' The source could not be opened. The deletes have already
                                        ' run, so the group ends with no index or grid defaults,
                                        ' and the destination is still closed by the outer
                                        ' Finally.
                                        Log(6, objRecordset.Exception, EventLogEntryType.Warning)
                                        Syoki = False
                                        Exit Function
                                    End If
                                Catch ex As Exception
                                    ' Catches what is thrown while building the source query,
                                    ' where frm.intTool and frm.lngUID are read late-bound, or by
                                    ' the calls inside this block that throw rather than return
                                    ' False.
                                    Log(7, ex.Message, EventLogEntryType.Error)
                                    Syoki = False
                                    Exit Function
                                Finally
                                    ' Closes the destination on every path; the inner Finally has
                                    ' already closed the source.
                                    Call objRecordset.Close(rdoTable(0))
                                End Try
                            Else
                                ' The destination could not be opened. No index row is copied, and
                                ' the grid copy below is never reached.
                                Log(8, objRecordset.Exception, EventLogEntryType.Warning)
                                Syoki = False
                                Exit Function
                            End If

                            'グリッド行
                            '対象テーブルロック
                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format((lngTable \ 10) * 10 + 5, "0000"))
                            ' The grid rows repeat the same steps against the grid table (e.g. 40
                            ' → 45), read with the same source keys.
                            If objRecordset.Open(My.Settings.ADODB_ConnectionClass, rdoTable(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                ' Same nesting as for the index rows: the outer Try owns the
                                ' destination and the inner Try owns the source.
                                Try
                                    '書込テーブル
                                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format((lngTable \ 10) * 10 + 5, "0000")) & _
                                            " WHERE tin000 = " & CStr(frm.intTool + 20) & _
                                            " AND int000 = " & CStr(frm.lngUID) & _
                                            " AND tin001 = " & bytKbn & _
                                            " AND int001 = " & lngRec
                                    ' Source rows for the grid table use the same tool + 20 and
                                    ' user keys and the same base record as the index rows.
                                    If objRecordset.Open(My.Settings.ADODB_ConnectionClass, rdoTable(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) = True Then
                                        Try
                                            ' With no working grid rows nothing is added and no
                                            ' failure is logged. The group then ends with its
                                            ' index rows only.
                                            If objRecordset.MoveFirst(rdoTable(1)) = True Then
                                                Do Until rdoTable(1).EOF = True
                                                    If objRecordset.AddNew(rdoTable(0)) = True Then
                                                        '現在の画面入力値
                                                        For Each rdoField In rdoTable(1).Fields
                                                            ' Both recordsets are opened on the same grid table,
                                                            ' so every source column name also exists on the
                                                            ' destination.
                                                            rdoTable(0).Fields(rdoField.Name).Value = rdoTable(1).Fields(rdoField.Name).Value
                                                        Next rdoField
                                                        rdoTable(0).Fields("tin000").Value = frm.intTool
                                                        rdoTable(0).Fields("int000").Value = 0                    '初期値ﾃｰﾌﾞﾙ
                                                        If objRecordset.Update(rdoTable(0)) = True Then
                                                        Else
                                                            ' The index rows of the group are already copied by
                                                            ' now. A failure here leaves them in place with a
                                                            ' partial or empty grid set.
                                                            Log(9, objRecordset.Exception, EventLogEntryType.Warning)
                                                            Call objRecordset.CancelUpdate(rdoTable(0))
                                                            Syoki = False
                                                            Exit Function
                                                        End If
                                                    Else
                                                        ' AddNew on the grid table was refused. Index rows
                                                        ' written earlier stay in place.
                                                        Log(10, objRecordset.Exception, EventLogEntryType.Warning)
                                                        Syoki = False
                                                        Exit Function
                                                    End If
                                                    ' Advances the forward-only grid source. It cannot
                                                    ' go back, so every row is handled in this single
                                                    ' pass.
                                                    rdoTable(1).MoveNext()
                                                Loop
                                            End If
                                        Catch ex As Exception
                                            ' A thrown exception during the grid copy ends here.
                                            ' Both Finally blocks still close their recordsets.
                                            Log(11, ex.Message, EventLogEntryType.Error)
                                            Syoki = False
                                            Exit Function
                                        Finally
                                            ' Closes the grid source on every path out of the
                                            ' inner Try.
                                            Call objRecordset.Close(rdoTable(1))
                                        End Try
                                    Else
                                        ' The grid source could not be opened. The group keeps its
                                        ' newly copied index rows and has no grid defaults.
                                        Log(12, objRecordset.Exception, EventLogEntryType.Warning)
                                        Syoki = False
                                        Exit Function
                                    End If
                                Catch ex As Exception
                                    ' Catches exceptions from building the grid source query or
                                    ' from the grid source Open.
                                    Log(13, ex.Message, EventLogEntryType.Error)
                                    Syoki = False
                                    Exit Function
                                Finally
                                    ' Closes the grid destination on every path out of the outer
                                    ' Try.
                                    Call objRecordset.Close(rdoTable(0))
                                End Try
                            Else
                                ' The grid destination could not be opened. The index rows are
                                ' already copied, and the grid table has no defaults for this
                                ' group.
                                Log(14, objRecordset.Exception, EventLogEntryType.Warning)
                                Syoki = False
                                Exit Function
                            End If
                        End If
                    Else
                        ' Declining the warning sets -1. That matches neither Yes nor No in the
                        ' closing message, so nothing is written, no message is shown, and the
                        ' function still returns True.
                        My.Settings.Q000F_Action = -1 'NG
                    End If
                ' Any table number other than 10, 40 and 50 lands here, and only the one chosen
                ' field is considered.
                Case Else                                                                 '単一項目
                    ' One beep for the three-way prompt of a single field.
                    Beep()                                                                'ビープ音
                    ' Same three-way prompt; for a single field, No removes the stored default
                    ' instead of saving it.
                    My.Settings.Q000F_Action = MessageBox.Show(strTxt & "を初期値として登録しますか。" & vbCr & vbCr & "いいえの場合、初期値から削除されます。", "確認", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)
                    ' Cancel returns False before any database call.
                    If My.Settings.Q000F_Action = vbCancel Then                           '取り消し
                        Syoki = False
                        Exit Function
                    ElseIf My.Settings.Q000F_Action = vbYes Or My.Settings.Q000F_Action = vbNo Then
                    Else
                        ' Any result other than Yes, No or Cancel also returns False with nothing
                        ' written.
                        Syoki = False
                        Exit Function
                    End If
                    lngMID = udtCPar.lngMID
                    ' The control's bytKub is taken unchanged as the tin001 key of the default
                    ' row.
                    bytKbn = udtCPar.bytKub
                    ' The field code from the control is turned into strFIE just below.
                    lngFIE = udtCPar.lngFie
                    ' Builds the column name from lngFie. The thousands part picks a three-letter
                    ' prefix out of the string, and the remainder becomes three digits. For lngFie
                    ' = 4012, 4 * 3 + 1 = 13 takes the prefix starting at position 13, and 12
                    ' gives "012", so the column is "int012". A thousands part above 8 starts past
                    ' the end of the string, which leaves only the digits.
                    strFIE = Mid("tinmondatsinintimavchtexrea", (lngFIE \ 1000) * 3 + 1, 3) & VB6.Format(lngFIE Mod 1000, "000")
                    ' Only Yes (6) or No (7) can reach this Select, because every other answer has
                    ' already returned.
                    Select Case My.Settings.Q000F_Action
                        Case vbYes                                                        '初期値設定
                            '初期値行
                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTable, "0000")) & _
                                    " WHERE tin000 = " & CStr(frm.intTool) & _
                                    " AND int000 = 0" & _
                                    " AND tin001 = " & bytKbn & _
                                    " AND int001 = " & lngRec
                            ' This recordset is filtered to the one default row so it can be
                            ' updated in place; unlike the group case, nothing is deleted first.
                            If objRecordset.Open(My.Settings.ADODB_ConnectionClass, rdoTable(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                ' The outer Try owns the filtered default-row recordset; the inner
                                ' Try owns the working row.
                                Try
                                    '書込テーブル
                                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTable, "0000")) & _
                                            " WHERE tin000 = " & CStr(frm.intTool + 20) & _
                                            " AND int000 = " & CStr(frm.lngUID) & _
                                            " AND tin001 = " & bytKbn & _
                                            " AND int001 = " & lngRec
                                    ' The working row is read with the same tin001 and int001 as
                                    ' the default row opened above.
                                    If objRecordset.Open(My.Settings.ADODB_ConnectionClass, rdoTable(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) = True Then
                                        ' The inner Try covers both the in-place update and the
                                        ' new-row path, so either failure closes the source in its
                                        ' Finally.
                                        Try
                                            ' BOF and EOF are both False only when a current row
                                            ' exists. When the working row is missing nothing is
                                            ' written, and the closing message still reports
                                            ' success.
                                            If Not rdoTable(1).BOF And Not rdoTable(1).EOF Then
                                                ' When a default row already exists, only the chosen
                                                ' column is overwritten and its other columns keep
                                                ' their defaults. Otherwise the whole working row is
                                                ' copied in as a new default row.
                                                If Not rdoTable(0).BOF And Not rdoTable(0).EOF Then
                                                    '既存の初期値行を更新
                                                    rdoTable(0).Fields(strFIE).Value = rdoTable(1).Fields(strFIE).Value
                                                    ' Update writes the row already in place. Its keys
                                                    ' and other columns keep the values they had.
                                                    If objRecordset.Update(rdoTable(0)) = True Then
                                                    Else
                                                        ' The chosen column could not be written.
                                                        ' CancelUpdate drops the pending change before both
                                                        ' Finally blocks run.
                                                        Log(15, objRecordset.Exception, EventLogEntryType.Warning)
                                                        Call objRecordset.CancelUpdate(rdoTable(0))
                                                        Syoki = False
                                                        Exit Function
                                                    End If
                                                ElseIf objRecordset.AddNew(rdoTable(0)) = True Then
                                                    '現在の画面入力値
                                                    For Each rdoField In rdoTable(1).Fields
                                                        ' Every column is copied here, so this new default
                                                        ' row starts as a full copy of the working row.
                                                        rdoTable(0).Fields(rdoField.Name).Value = rdoTable(1).Fields(rdoField.Name).Value
                                                    Next rdoField
                                                    ' A new default row takes every column of the
                                                    ' working row, not only the chosen field.
                                                    rdoTable(0).Fields("tin000").Value = frm.intTool
                                                    ' Only the two key columns change, so the new
                                                    ' default row keeps the working row's tin001 and
                                                    ' int001, which equal bytKbn and lngRec.
                                                    rdoTable(0).Fields("int000").Value = 0                    '初期値ﾃｰﾌﾞﾙ
                                                    ' Writes the new default row in a single Update.
                                                    If objRecordset.Update(rdoTable(0)) = True Then
                                                    Else
                                                        ' The new default row was refused. CancelUpdate
                                                        ' drops the pending row, and no default exists for
                                                        ' this record.
                                                        Log(16, objRecordset.Exception, EventLogEntryType.Warning)
                                                        Call objRecordset.CancelUpdate(rdoTable(0))
                                                        Syoki = False
                                                        Exit Function
                                                    End If
                                                Else
                                                    ' AddNew was refused, so no row was started. The
                                                    ' existing defaults are unchanged because this
                                                    ' branch deletes nothing first.
                                                    Log(17, objRecordset.Exception, EventLogEntryType.Warning)
                                                    Syoki = False
                                                    Exit Function
                                                End If
                                            End If
                                        Catch ex As Exception
                                            ' Thrown exceptions from either the update or the
                                            ' new-row path end here.
                                            Log(18, ex.Message, EventLogEntryType.Error)
                                            Syoki = False
                                            Exit Function
                                        Finally
                                            ' Closes the working-row recordset on every path.
                                            Call objRecordset.Close(rdoTable(1))
                                        End Try
                                    Else
                                        ' The working row could not be opened. The default row is
                                        ' unchanged.
                                        Log(19, objRecordset.Exception, EventLogEntryType.Warning)
                                        Syoki = False
                                        Exit Function
                                    End If
                                Catch ex As Exception
                                    ' Catches exceptions from building or opening the working-row
                                    ' query.
                                    Log(20, ex.Message, EventLogEntryType.Error)
                                    Syoki = False
                                    Exit Function
                                Finally
                                    ' Closes the default-row recordset on every path.
                                    Call objRecordset.Close(rdoTable(0))
                                End Try
                            Else
                                ' The default-row recordset could not be opened. Nothing was read
                                ' or written.
                                Log(21, objRecordset.Exception, EventLogEntryType.Warning)
                                Syoki = False
                                Exit Function
                            End If
                        ' For No the field code is not used; the row is chosen by its tin001 and
                        ' int001 keys only.
                        Case vbNo                                                         '削除
                            ' No deletes the whole default row for this record, not only the
                            ' chosen column, so other fields stored on that row lose their
                            ' defaults too.
                            strSQL = "DELETE FROM t_" & VB6.Format(lngTable, "0000") & _
                                    " WHERE tin000 = " & CStr(frm.intTool) & _
                                    " AND int000 = 0" & _
                                    " AND tin001 = " & bytKbn & _
                                    " AND int001 = " & lngRec
                            ' Plain SQL text, run through the shared command object.
                            objCommand.CommandType = ADODB.CommandTypeEnum.adCmdText
                            ' The statement removes the whole default row, not only strFIE.
                            objCommand.CommandText = strSQL
                            ' Only rows of this tin001 and int001 go; other records of the same
                            ' tool keep their defaults.
                            If objCommand.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing) = True Then
                            Else
                                ' The delete failed. The default row stays as it was.
                                Log(22, objCommand.Exception, EventLogEntryType.Warning)
                                Syoki = False
                                Exit Function
                            End If
                    End Select
            End Select
        Else                                                                              '機器・機器仕様以外
            ' For these tabs the tab index is the key. It names the page in the messages and is
            ' matched against intTab of the open forms below.
            intCou = frm.TabControl1.SelectedIndex
            ' The selected page's caption becomes strTxt for the prompt, the progress text and the
            ' closing message.
            strTxt = frm.TabControl1.TabPages(intCou).Text
            ' udtGPar is reset here and filled by GridArray_Get once a matching form is found.
            udtGPar = Nothing
            ' One beep for the page-level prompt.
            Beep()                                                                        'ビープ音
            ' Same Yes/No/Cancel prompt, with the tab's caption as the subject.
            My.Settings.Q000F_Action = MessageBox.Show(strTxt & "を初期値として登録しますか。" & vbCr & vbCr & "いいえの場合、初期値から削除されます。", "確認", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)
            ' Cancel returns before any PBar call. The progress display is touched only once the
            ' answer is Yes or No.
            If My.Settings.Q000F_Action = vbCancel Then                                   '取り消し
                ' False here means nothing was written and no progress call was made.
                Syoki = False
                Exit Function
            ElseIf My.Settings.Q000F_Action = vbYes Or My.Settings.Q000F_Action = vbNo Then
            Else
                ' Any other result also returns False before any progress call.
                Syoki = False
                Exit Function
            End If
            ' The progress text follows the answer: (6 - 6) * 3 + 1 = 1 picks 登録中 for Yes, and (7
            ' - 6) * 3 + 1 = 4 picks 削除中 for No. Only Yes or No reach this line.
            PBar(-1, 3, strTxt & "初期値 " & Mid("登録中削除中", (My.Settings.Q000F_Action - 6) * 3 + 1, 3))
            ' PBar(4, 0, "") calls follow at fixed points in each form branch, and PBar(1, 0, "")
            ' runs once the Select ends.
            PBar(4, 0, "")
            ' Which tables are written depends on the form's Name. E500F and F200F write nothing,
            ' and any other name passes through with only the progress calls.
            Select Case frm.Name
                ' These three names take the same path. Whether E310F or E410F is used depends
                ' only on which form in OpenForms matches first, not on which of the three frm is.
                Case "E100F", "E300F", "E400F"
                    ' The page's data sits on a separate open form. The first E310F or E410F in
                    ' OpenForms whose intTab equals this tab index is used. With no match nothing
                    ' is written, and the closing message still reports the answer.
                    For Each frmW As Object In My.Application.OpenForms
                        ' frmW is late-bound. Its Name decides whether intTab, Panel1.Tag and the
                        ' t_00xx members are read, so forms with other names are never asked for
                        ' those members.
                        If frmW.Name = "E310F" Then
                            ' The match uses intCou while it still holds the tab index. Once a
                            ' match is handled intCou is overwritten, so the loop has to end right
                            ' after.
                            If intCou = frmW.intTab Then
                                ' Panel1.Tag parity picks the case. An even tag is handled below;
                                ' an odd tag on E310F writes nothing.
                                Select Case CShort(frmW.Panel1.Tag) Mod 2
                                    ' CShort(Panel1.Tag) Mod 2 gives 0 for tag 4 and 1 for tag 5.
                                    ' A negative odd tag gives -1 and matches neither Case.
                                    Case 0
                                        ' From here intCou holds the panel's tag, not the tab
                                        ' index, and GridArray_Get turns it into the table and
                                        ' keys.
                                        intCou = frmW.Panel1.Tag
                                        ' GridArray_Get is resolved on frm, not on frmW, with the
                                        ' panel tag as index and 0 as second argument. udtGPar is
                                        ' read right after, so it must come back filled.
                                        frm.GridArray_Get(intCou, 0, udtGPar)
                                        ' These three values key every DELETE and SELECT of this
                                        ' page until the loop ends.
                                        bytKbn = udtGPar.bytKub
                                        lngTable = udtGPar.lngTbl
                                        lngRec = udtGPar.lngRec
                                        '＊既に初期値は設定することは出来な事となっているので　INSERTではなくデリート
                                        '束データ消去　（インデックス行）
                                        strSQL = "DELETE FROM t_" & VB6.Format(lngTable, "0000") & _
                                                " WHERE tin000 = " & CStr(frm.intTool) & _
                                                " AND int000 = 0" & _
                                                " AND tin001 = " & bytKbn & _
                                                " AND int001 = " & lngRec
                                        ' The shared command object is pointed at the index-table
                                        ' delete for this grid.
                                        objCommand.CommandType = ADODB.CommandTypeEnum.adCmdText
                                        ' The statement removes the page's index defaults for this
                                        ' tool, tin001 and int001.
                                        objCommand.CommandText = strSQL
                                        ' Defaults for this page are always deleted first, then
                                        ' copied again on Yes, as the comment above states.
                                        If objCommand.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing) = True Then
                                        Else
                                            ' The index delete failed. Nothing for this page has
                                            ' changed, and the grid delete and copies are skipped.
                                            Log(23, objCommand.Exception, EventLogEntryType.Warning)
                                            Syoki = False
                                            Exit Function
                                        End If
                                        '束データ消去　（グリッド行）
                                        If OLE_Set(frm, intCou, frmW) Then
                                            ' The grid table is cleared only when OLE_Set returns
                                            ' True for this grid. Otherwise only the index rows
                                            ' are replaced.
                                            strSQL = "DELETE FROM t_" & VB6.Format((lngTable \ 10) * 10 + 5, "0000") & _
                                                    " WHERE tin000 = " & CStr(frm.intTool) & _
                                                    " AND int000 = 0" & _
                                                    " AND tin001 = " & bytKbn & _
                                                    " AND int001 = " & lngRec
                                            ' OLE_Set has returned True, so the grid delete is
                                            ' issued as plain SQL text.
                                            objCommand.CommandType = ADODB.CommandTypeEnum.adCmdText
                                            objCommand.CommandText = strSQL
                                            ' Same tool, tin001 and int001 keys as the index
                                            ' delete, applied to the grid table.
                                            If objCommand.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing) = True Then
                                            Else
                                                ' The index defaults are already gone. The grid rows
                                                ' stay, and nothing is copied.
                                                Log(24, objCommand.Exception, EventLogEntryType.Warning)
                                                Syoki = False
                                                Exit Function
                                            End If
                                        End If
                                        ' Runs after the deletes and before any copy, for Yes and
                                        ' No alike.
                                        PBar(4, 0, "")
                                        ' For No the page ends here with only the deletes, and the
                                        ' loop then exits.
                                        If My.Settings.Q000F_Action = vbYes Then                       '初期値設定
                                            ' And evaluates both sides. When the grid adds unbound
                                            ' rows and t_0040_int002_Count is 0, there is nothing
                                            ' to copy. The deletes above have already run, so the
                                            ' page ends with no defaults and no closing message.
                                            If frmW.t_0040_AddUnboundRows = True And frmW.t_0040_int002_Count = 0 Then
                                                ' Beep for the empty-page notice that follows.
                                                Beep()
                                                ' Information box saying the page has no data to set
                                                ' as defaults. The deletes above are not undone.
                                                MessageBox.Show(strTxt & " は初期値に設定するデータがありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                                ' -1 suppresses the closing message while the
                                                ' function still returns True.
                                                My.Settings.Q000F_Action = -1 'NG
                                            Else
                                                'インデックス行
                                                '対象テーブルロック
                                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTable, "0000"))
                                                ' Opens the page's index table whole, only as a
                                                ' target for new rows.
                                                If objRecordset.Open(My.Settings.ADODB_ConnectionClass, rdoTable(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                                    ' The outer Try owns the index destination for this
                                                    ' page.
                                                    Try
                                                        '書込テーブル
                                                        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTable, "0000")) & _
                                                                " WHERE tin000 = " & CStr(frm.intTool + 20) & _
                                                                " AND int000 = " & CStr(frm.lngUID) & _
                                                                " AND tin001 = " & bytKbn & _
                                                                " AND int001 = " & lngRec
                                                        ' As in the group case, the working rows of this
                                                        ' grid's index table are read, keyed by tool + 20
                                                        ' and the user id.
                                                        If objRecordset.Open(My.Settings.ADODB_ConnectionClass, rdoTable(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) = True Then
                                                            Try
                                                                ' With no working rows nothing is added and no
                                                                ' failure is logged. The page then has no index
                                                                ' defaults.
                                                                If objRecordset.MoveFirst(rdoTable(1)) = True Then
                                                                    Do Until rdoTable(1).EOF = True
                                                                        ' Each working row produces one new default row in
                                                                        ' the same index table.
                                                                        If objRecordset.AddNew(rdoTable(0)) = True Then
                                                                            '現在の画面入力値
                                                                            For Each rdoField In rdoTable(1).Fields
                                                                                ' Both sides are the same table, so every source
                                                                                ' column name also exists on the destination.
                                                                                rdoTable(0).Fields(rdoField.Name).Value = rdoTable(1).Fields(rdoField.Name).Value
                                                                            Next rdoField
                                                                            ' The row is re-keyed to the bare tool number after
                                                                            ' the copy; int000 follows next.
                                                                            rdoTable(0).Fields("tin000").Value = frm.intTool
                                                                            rdoTable(0).Fields("int000").Value = 0                    '初期値ﾃｰﾌﾞﾙ
                                                                            ' Writes the re-keyed row at once. Rows written
                                                                            ' before it stay if a later one fails.
                                                                            If objRecordset.Update(rdoTable(0)) = True Then
                                                                            Else
                                                                                ' Index copy failed partway. The page's grid rows,
                                                                                ' if deleted, stay empty.
                                                                                Log(25, objRecordset.Exception, EventLogEntryType.Warning)
                                                                                Call objRecordset.CancelUpdate(rdoTable(0))
                                                                                Syoki = False
                                                                                Exit Function
                                                                            End If
                                                                        Else
                                                                            ' AddNew was refused during the index copy. No
                                                                            ' CancelUpdate is called on this path.
                                                                            Log(26, objRecordset.Exception, EventLogEntryType.Warning)
                                                                            Syoki = False
                                                                            Exit Function
                                                                        End If
                                                                        ' Advances the forward-only source; the loop ends
                                                                        ' when it passes the last row.
                                                                        rdoTable(1).MoveNext()
                                                                    Loop
                                                                End If
                                                            Catch ex As Exception
                                                                ' A thrown exception during the index copy ends
                                                                ' here. Both recordsets are still closed.
                                                                Log(27, ex.Message, EventLogEntryType.Error)
                                                                Syoki = False
                                                                Exit Function
                                                            Finally
                                                                ' Closes the index source on every path.
                                                                Call objRecordset.Close(rdoTable(1))
                                                            End Try
                                                        Else
                                                            ' The index source could not be opened. The page has
                                                            ' no index defaults, and its grid copy is skipped.
                                                            Log(28, objRecordset.Exception, EventLogEntryType.Warning)
                                                            Syoki = False
                                                            Exit Function
                                                        End If
                                                    Catch ex As Exception
                                                        ' Catches exceptions from building the source query,
                                                        ' which reads frm.intTool and frm.lngUID late-bound,
                                                        ' or from opening it.
                                                        Log(29, ex.Message, EventLogEntryType.Error)
                                                        Syoki = False
                                                        Exit Function
                                                    Finally
                                                        ' Closes the index destination on every path.
                                                        Call objRecordset.Close(rdoTable(0))
                                                    End Try
                                                Else
                                                    ' The index destination could not be opened. Neither
                                                    ' copy runs.
                                                    Log(30, objRecordset.Exception, EventLogEntryType.Warning)
                                                    Syoki = False
                                                    Exit Function
                                                End If
                                                'グリッド行
                                                If OLE_Set(frm, intCou, frmW) Then
                                                    '対象テーブルロック
                                                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format((lngTable \ 10) * 10 + 5, "0000"))
                                                    ' Same gate as for the delete: grid rows are copied
                                                    ' only when OLE_Set returns True.
                                                    If objRecordset.Open(My.Settings.ADODB_ConnectionClass, rdoTable(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                                        ' The outer Try owns the grid destination.
                                                        Try
                                                            '書込テーブル
                                                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format((lngTable \ 10) * 10 + 5, "0000")) & _
                                                                    " WHERE tin000 = " & CStr(frm.intTool + 20) & _
                                                                    " AND int000 = " & CStr(frm.lngUID) & _
                                                                    " AND tin001 = " & bytKbn & _
                                                                    " AND int001 = " & lngRec
                                                            ' Opens the working grid rows with the same tool +
                                                            ' 20, user, tin001 and int001 keys.
                                                            If objRecordset.Open(My.Settings.ADODB_ConnectionClass, rdoTable(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) = True Then
                                                                Try
                                                                    ' An empty grid source leaves the grid with no
                                                                    ' defaults, and True is still returned.
                                                                    If objRecordset.MoveFirst(rdoTable(1)) = True Then
                                                                        Do Until rdoTable(1).EOF = True
                                                                            ' One new grid default row per working grid row.
                                                                            If objRecordset.AddNew(rdoTable(0)) = True Then
                                                                                '現在の画面入力値
                                                                                For Each rdoField In rdoTable(1).Fields
                                                                                    ' Column-by-name copy within the grid table.
                                                                                    rdoTable(0).Fields(rdoField.Name).Value = rdoTable(1).Fields(rdoField.Name).Value
                                                                                Next rdoField
                                                                                ' Re-keys to the bare tool number; the working key
                                                                                ' is tool + 20.
                                                                                rdoTable(0).Fields("tin000").Value = frm.intTool
                                                                                rdoTable(0).Fields("int000").Value = 0                    '初期値ﾃｰﾌﾞﾙ
                                                                                ' Writes the grid row immediately.
                                                                                If objRecordset.Update(rdoTable(0)) = True Then
                                                                                Else
                                                                                    ' Grid copy failed partway. The index rows copied
                                                                                    ' above stay.
                                                                                    Log(31, objRecordset.Exception, EventLogEntryType.Warning)
                                                                                    Call objRecordset.CancelUpdate(rdoTable(0))
                                                                                    Syoki = False
                                                                                    Exit Function
                                                                                End If
                                                                            Else
                                                                                ' AddNew was refused on the grid table. The index
                                                                                ' rows stay.
                                                                                Log(32, objRecordset.Exception, EventLogEntryType.Warning)
                                                                                Syoki = False
                                                                                Exit Function
                                                                            End If
                                                                            ' Advances the grid source.
                                                                            rdoTable(1).MoveNext()
                                                                        Loop
                                                                    End If
                                                                Catch ex As Exception
                                                                    ' A thrown exception during the grid copy ends here.
                                                                    Log(33, ex.Message, EventLogEntryType.Error)
                                                                    Syoki = False
                                                                    Exit Function
                                                                Finally
                                                                    ' Closes the grid source on every path.
                                                                    Call objRecordset.Close(rdoTable(1))
                                                                End Try
                                                            Else
                                                                ' The grid source could not be opened. The index
                                                                ' defaults stay and the grid has none.
                                                                Log(34, objRecordset.Exception, EventLogEntryType.Warning)
                                                                Syoki = False
                                                                Exit Function
                                                            End If
                                                        Catch ex As Exception
                                                            ' Catches exceptions from building or opening the
                                                            ' grid source.
                                                            Log(35, ex.Message, EventLogEntryType.Error)
                                                            Syoki = False
                                                            Exit Function
                                                        Finally
                                                            ' Closes the grid destination on every path.
                                                            Call objRecordset.Close(rdoTable(0))
                                                        End Try
                                                    Else
                                                        ' The grid destination could not be opened. The
                                                        ' index defaults are already copied.
                                                        Log(36, objRecordset.Exception, EventLogEntryType.Warning)
                                                        Syoki = False
                                                        Exit Function
                                                    End If
                                                End If
                                            End If
                                        End If
                                    ' An odd tag on E310F writes nothing and leaves the existing
                                    ' defaults as they are.
                                    Case 1
                                End Select
                                ' Only the first matching form is used; later open forms are not
                                ' examined.
                                Exit For
                            End If
                        ElseIf frmW.Name = "E410F" Then
                            ' E410F follows the E310F steps and adds a second set, addressed by
                            ' intCou + 1 and table lngTable + 1.
                            If intCou = frmW.intTab Then
                                ' Same parity rule as for E310F. Here both Case 0 and Case 1 write
                                ' to the database.
                                Select Case CShort(frmW.Panel1.Tag) Mod 2
                                    Case 0
                                        ' From here intCou is the panel tag. OLE_Set is called
                                        ' with it and with intCou + 1.
                                        intCou = frmW.Panel1.Tag
                                        ' Fills udtGPar for the even tag. Its three values key all
                                        ' four tables handled below.
                                        frm.GridArray_Get(intCou, 0, udtGPar)
                                        bytKbn = udtGPar.bytKub
                                        lngTable = udtGPar.lngTbl
                                        lngRec = udtGPar.lngRec
                                        '＊既に初期値は設定することは出来な事となっているので　INSERTではなくデリート
                                        '束データ消去　（インデックス行）
                                        strSQL = "DELETE FROM t_" & VB6.Format(lngTable, "0000") & _
                                                " WHERE tin000 = " & CStr(frm.intTool) & _
                                                " AND int000 = 0" & _
                                                " AND tin001 = " & bytKbn & _
                                                " AND int001 = " & lngRec
                                        objCommand.CommandType = ADODB.CommandTypeEnum.adCmdText
                                        objCommand.CommandText = strSQL
                                        ' Index delete for the even tag.
                                        If objCommand.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing) = True Then
                                        Else
                                            ' The index delete failed. No table of this page has
                                            ' changed.
                                            Log(37, objCommand.Exception, EventLogEntryType.Warning)
                                            Syoki = False
                                            Exit Function
                                        End If
                                        '束データ消去　（グリッド行）
                                        If OLE_Set(frm, intCou, frmW) Then
                                            strSQL = "DELETE FROM t_" & VB6.Format((lngTable \ 10) * 10 + 5, "0000") & _
                                                    " WHERE tin000 = " & CStr(frm.intTool) & _
                                                    " AND int000 = 0" & _
                                                    " AND tin001 = " & bytKbn & _
                                                    " AND int001 = " & lngRec
                                            objCommand.CommandType = ADODB.CommandTypeEnum.adCmdText
                                            objCommand.CommandText = strSQL
                                            ' The first grid delete runs only when OLE_Set accepts
                                            ' intCou.
                                            If objCommand.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing) = True Then
                                            Else
                                                ' The index defaults are gone. The grid, additional
                                                ' and copy steps are skipped.
                                                Log(38, objCommand.Exception, EventLogEntryType.Warning)
                                                Syoki = False
                                                Exit Function
                                            End If
                                        End If
                                        '束データ消去　（追加グリッド行）
                                        strSQL = "DELETE FROM t_" & VB6.Format(lngTable + 1, "0000") & _
                                                " WHERE tin000 = " & CStr(frm.intTool) & _
                                                " AND int000 = 0" & _
                                                " AND tin001 = " & bytKbn & _
                                                " AND int001 = " & lngRec
                                        ' The additional index rows are in table lngTable + 1
                                        ' (e.g. 50 → 51). This delete runs whether or not OLE_Set
                                        ' accepts either grid.
                                        objCommand.CommandType = ADODB.CommandTypeEnum.adCmdText
                                        ' For lngTable = 50 this statement clears t_0051.
                                        objCommand.CommandText = strSQL
                                        If objCommand.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing) = True Then
                                        Else
                                            ' The index rows, and the grid rows if OLE_Set
                                            ' allowed, are already deleted. Nothing is copied.
                                            Log(39, objCommand.Exception, EventLogEntryType.Warning)
                                            Syoki = False
                                            Exit Function
                                        End If
                                        '追加グリッド
                                        If OLE_Set(frm, intCou + 1, frmW) Then
                                            '束データ消去　（グリッド行）
                                            strSQL = "DELETE FROM t_" & VB6.Format((lngTable \ 10) * 10 + 5, "0000") & _
                                                    " WHERE tin000 = " & CStr(frm.intTool) & _
                                                    " AND int000 = 0" & _
                                                    " AND tin001 = " & bytKbn & _
                                                    " AND int001 = " & lngRec
                                            ' For the additional grid, the grid-table delete runs
                                            ' with the same keys, and only when OLE_Set accepts
                                            ' intCou + 1.
                                            objCommand.CommandType = ADODB.CommandTypeEnum.adCmdText
                                            ' The statement text matches the first grid delete
                                            ' exactly; only the OLE_Set gate differs.
                                            objCommand.CommandText = strSQL
                                            ' Runs through the same command object.
                                            If objCommand.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing) = True Then
                                            Else
                                                ' All earlier deletes of this page have run. Nothing
                                                ' is copied.
                                                Log(40, objCommand.Exception, EventLogEntryType.Warning)
                                                Syoki = False
                                                Exit Function
                                            End If
                                        End If
                                        ' Runs after all deletes of the even tag, for Yes and No
                                        ' alike.
                                        PBar(4, 0, "")
                                        ' For No the page ends with its deletes only.
                                        If My.Settings.Q000F_Action = vbYes Then                       '初期値設定
                                            ' The empty check uses the t_0050 members of E410F.
                                            ' When it fires, all the deletes above, including
                                            ' lngTable + 1, have already run.
                                            If frmW.t_0050_AddUnboundRows = True And frmW.t_0050_int002_Count = 0 Then
                                                ' Beep for the empty-page notice.
                                                Beep()
                                                ' Same empty-page notice as for E310F. The deletes,
                                                ' including lngTable + 1, remain.
                                                MessageBox.Show(strTxt & " は初期値に設定するデータがありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                                ' -1 skips the closing message.
                                                My.Settings.Q000F_Action = -1 'NG
                                            Else
                                                'インデックス行
                                                '対象テーブルロック
                                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTable, "0000"))
                                                ' First of the four copies: the index table.
                                                If objRecordset.Open(My.Settings.ADODB_ConnectionClass, rdoTable(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                                    Try
                                                        '書込テーブル
                                                        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTable, "0000")) & _
                                                                " WHERE tin000 = " & CStr(frm.intTool + 20) & _
                                                                " AND int000 = " & CStr(frm.lngUID) & _
                                                                " AND tin001 = " & bytKbn & _
                                                                " AND int001 = " & lngRec
                                                        ' Working index rows for this user and tool + 20.
                                                        If objRecordset.Open(My.Settings.ADODB_ConnectionClass, rdoTable(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) = True Then
                                                            Try
                                                                ' An empty source adds nothing and still lets the
                                                                ' later copies run.
                                                                If objRecordset.MoveFirst(rdoTable(1)) = True Then
                                                                    Do Until rdoTable(1).EOF = True
                                                                        ' One default row per working row.
                                                                        If objRecordset.AddNew(rdoTable(0)) = True Then
                                                                            '現在の画面入力値
                                                                            For Each rdoField In rdoTable(1).Fields
                                                                                ' Same-table copy by column name.
                                                                                rdoTable(0).Fields(rdoField.Name).Value = rdoTable(1).Fields(rdoField.Name).Value
                                                                            Next rdoField
                                                                            rdoTable(0).Fields("tin000").Value = frm.intTool
                                                                            rdoTable(0).Fields("int000").Value = 0                    '初期値ﾃｰﾌﾞﾙ
                                                                            ' Writes each row at once.
                                                                            If objRecordset.Update(rdoTable(0)) = True Then
                                                                            Else
                                                                                ' Index copy failed partway. The grid, additional
                                                                                ' and second grid copies do not run.
                                                                                Log(41, objRecordset.Exception, EventLogEntryType.Warning)
                                                                                Call objRecordset.CancelUpdate(rdoTable(0))
                                                                                Syoki = False
                                                                                Exit Function
                                                                            End If
                                                                        Else
                                                                            ' AddNew was refused on the index table. The later
                                                                            ' copies do not run.
                                                                            Log(42, objRecordset.Exception, EventLogEntryType.Warning)
                                                                            Syoki = False
                                                                            Exit Function
                                                                        End If
                                                                        ' Advances the source.
                                                                        rdoTable(1).MoveNext()
                                                                    Loop
                                                                End If
                                                            Catch ex As Exception
                                                                ' A thrown exception during the index copy ends
                                                                ' here.
                                                                Log(43, ex.Message, EventLogEntryType.Error)
                                                                Syoki = False
                                                                Exit Function
                                                            Finally
                                                                ' Closes the index source.
                                                                Call objRecordset.Close(rdoTable(1))
                                                            End Try
                                                        Else
                                                            ' The index source could not be opened. All four
                                                            ' tables are left with no defaults for this page.
                                                            Log(44, objRecordset.Exception, EventLogEntryType.Warning)
                                                            Syoki = False
                                                            Exit Function
                                                        End If
                                                    Catch ex As Exception
                                                        ' Catches exceptions from building or opening the
                                                        ' index source.
                                                        Log(45, ex.Message, EventLogEntryType.Error)
                                                        Syoki = False
                                                        Exit Function
                                                    Finally
                                                        ' Closes the index destination.
                                                        Call objRecordset.Close(rdoTable(0))
                                                    End Try
                                                Else
                                                    ' The index destination could not be opened. No copy
                                                    ' runs.
                                                    Log(46, objRecordset.Exception, EventLogEntryType.Warning)
                                                    Syoki = False
                                                    Exit Function
                                                End If
                                                'グリッド行
                                                If OLE_Set(frm, intCou, frmW) Then
                                                    '対象テーブルロック
                                                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format((lngTable \ 10) * 10 + 5, "0000"))
                                                    ' Second copy: the grid table, gated by OLE_Set for
                                                    ' intCou.
                                                    If objRecordset.Open(My.Settings.ADODB_ConnectionClass, rdoTable(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                                        Try
                                                            '書込テーブル
                                                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format((lngTable \ 10) * 10 + 5, "0000")) & _
                                                                    " WHERE tin000 = " & CStr(frm.intTool + 20) & _
                                                                    " AND int000 = " & CStr(frm.lngUID) & _
                                                                    " AND tin001 = " & bytKbn & _
                                                                    " AND int001 = " & lngRec
                                                            ' Working grid rows, same keys as the index rows.
                                                            If objRecordset.Open(My.Settings.ADODB_ConnectionClass, rdoTable(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) = True Then
                                                                Try
                                                                    ' An empty grid source adds nothing.
                                                                    If objRecordset.MoveFirst(rdoTable(1)) = True Then
                                                                        Do Until rdoTable(1).EOF = True
                                                                            ' One grid default row per working grid row.
                                                                            If objRecordset.AddNew(rdoTable(0)) = True Then
                                                                                '現在の画面入力値
                                                                                For Each rdoField In rdoTable(1).Fields
                                                                                    ' Same-table copy by column name.
                                                                                    rdoTable(0).Fields(rdoField.Name).Value = rdoTable(1).Fields(rdoField.Name).Value
                                                                                Next rdoField
                                                                                rdoTable(0).Fields("tin000").Value = frm.intTool
                                                                                rdoTable(0).Fields("int000").Value = 0                    '初期値ﾃｰﾌﾞﾙ
                                                                                ' Writes each grid row at once.
                                                                                If objRecordset.Update(rdoTable(0)) = True Then
                                                                                Else
                                                                                    ' Grid copy failed partway. The index rows are
                                                                                    ' already copied. The additional and second grid
                                                                                    ' copies do not run.
                                                                                    Log(47, objRecordset.Exception, EventLogEntryType.Warning)
                                                                                    Call objRecordset.CancelUpdate(rdoTable(0))
                                                                                    Syoki = False
                                                                                    Exit Function
                                                                                End If
                                                                            Else
                                                                                ' AddNew was refused on the grid table. The index
                                                                                ' rows stay.
                                                                                Log(48, objRecordset.Exception, EventLogEntryType.Warning)
                                                                                Syoki = False
                                                                                Exit Function
                                                                            End If
                                                                            ' Advances the grid source.
                                                                            rdoTable(1).MoveNext()
                                                                        Loop
                                                                    End If
                                                                Catch ex As Exception
                                                                    ' A thrown exception during the grid copy ends here.
                                                                    Log(49, ex.Message, EventLogEntryType.Error)
                                                                    Syoki = False
                                                                    Exit Function
                                                                Finally
                                                                    ' Closes the grid source.
                                                                    Call objRecordset.Close(rdoTable(1))
                                                                End Try
                                                            Else
                                                                ' The grid source could not be opened. The index
                                                                ' defaults stay.
                                                                Log(50, objRecordset.Exception, EventLogEntryType.Warning)
                                                                Syoki = False
                                                                Exit Function
                                                            End If
                                                        Catch ex As Exception
                                                            ' Catches exceptions from building or opening the
                                                            ' grid source.
                                                            Log(51, ex.Message, EventLogEntryType.Error)
                                                            Syoki = False
                                                            Exit Function
                                                        Finally
                                                            ' Closes the grid destination.
                                                            Call objRecordset.Close(rdoTable(0))
                                                        End Try
                                                    Else
                                                        ' The grid destination could not be opened. The
                                                        ' index defaults stay.
                                                        Log(52, objRecordset.Exception, EventLogEntryType.Warning)
                                                        Syoki = False
                                                        Exit Function
                                                    End If
                                                End If
                                                '追加グリッド行
                                                'インデックス行
                                                '対象テーブルロック
                                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTable + 1, "0000"))
                                                ' The additional index rows are copied from the
                                                ' working rows of lngTable + 1 under the same keys,
                                                ' without an OLE_Set check, like the delete above.
                                                If objRecordset.Open(My.Settings.ADODB_ConnectionClass, rdoTable(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                                    Try
                                                        '書込テーブル
                                                        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTable + 1, "0000")) & _
                                                                " WHERE tin000 = " & CStr(frm.intTool + 20) & _
                                                                " AND int000 = " & CStr(frm.lngUID) & _
                                                                " AND tin001 = " & bytKbn & _
                                                                " AND int001 = " & lngRec
                                                        ' Working rows of lngTable + 1 under the page's
                                                        ' keys.
                                                        If objRecordset.Open(My.Settings.ADODB_ConnectionClass, rdoTable(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) = True Then
                                                            Try
                                                                ' An empty additional source adds nothing.
                                                                If objRecordset.MoveFirst(rdoTable(1)) = True Then
                                                                    Do Until rdoTable(1).EOF = True
                                                                        ' One new row in lngTable + 1 per working row.
                                                                        If objRecordset.AddNew(rdoTable(0)) = True Then
                                                                            '現在の画面入力値
                                                                            For Each rdoField In rdoTable(1).Fields
                                                                                ' Same-table copy by column name.
                                                                                rdoTable(0).Fields(rdoField.Name).Value = rdoTable(1).Fields(rdoField.Name).Value
                                                                            Next rdoField
                                                                            rdoTable(0).Fields("tin000").Value = frm.intTool
                                                                            rdoTable(0).Fields("int000").Value = 0                    '初期値ﾃｰﾌﾞﾙ
                                                                            ' Writes each additional row at once.
                                                                            If objRecordset.Update(rdoTable(0)) = True Then
                                                                            Else
                                                                                ' Additional copy failed partway. The index and grid
                                                                                ' copies are done, and the second grid copy does not
                                                                                ' run.
                                                                                Log(53, objRecordset.Exception, EventLogEntryType.Warning)
                                                                                Call objRecordset.CancelUpdate(rdoTable(0))
                                                                                Syoki = False
                                                                                Exit Function
                                                                            End If
                                                                        Else
                                                                            ' AddNew was refused on lngTable + 1. The earlier
                                                                            ' copies stay.
                                                                            Log(54, objRecordset.Exception, EventLogEntryType.Warning)
                                                                            Syoki = False
                                                                            Exit Function
                                                                        End If
                                                                        rdoTable(1).MoveNext()
                                                                    Loop
                                                                End If
                                                            Catch ex As Exception
                                                                ' A thrown exception during the additional copy ends
                                                                ' here.
                                                                Log(55, ex.Message, EventLogEntryType.Error)
                                                                Syoki = False
                                                                Exit Function
                                                            Finally
                                                                ' Closes the additional source.
                                                                Call objRecordset.Close(rdoTable(1))
                                                            End Try
                                                        Else
                                                            ' The additional source could not be opened. The
                                                            ' index and grid defaults stay.
                                                            Log(56, objRecordset.Exception, EventLogEntryType.Warning)
                                                            Syoki = False
                                                            Exit Function
                                                        End If
                                                    Catch ex As Exception
                                                        ' Catches exceptions from building or opening the
                                                        ' additional source.
                                                        Log(57, ex.Message, EventLogEntryType.Error)
                                                        Syoki = False
                                                        Exit Function
                                                    Finally
                                                        ' Closes the additional destination.
                                                        Call objRecordset.Close(rdoTable(0))
                                                    End Try
                                                Else
                                                    ' The additional destination could not be opened.
                                                    ' The index and grid defaults stay.
                                                    Log(58, objRecordset.Exception, EventLogEntryType.Warning)
                                                    Syoki = False
                                                    Exit Function
                                                End If
                                                '追加グリッド
                                                If OLE_Set(frm, intCou + 1, frmW) Then
                                                    '対象テーブルロック
                                                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format((lngTable \ 10) * 10 + 5, "0000"))
                                                    ' These rows go into the grid table (lngTable \ 10) *
                                                    ' 10 + 5, read with the same keys as for the first
                                                    ' grid, and only when OLE_Set accepts intCou + 1.
                                                    If objRecordset.Open(My.Settings.ADODB_ConnectionClass, rdoTable(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                                        Try
                                                            '書込テーブル
                                                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format((lngTable \ 10) * 10 + 5, "0000")) & _
                                                                    " WHERE tin000 = " & CStr(frm.intTool + 20) & _
                                                                    " AND int000 = " & CStr(frm.lngUID) & _
                                                                    " AND tin001 = " & bytKbn & _
                                                                    " AND int001 = " & lngRec
                                                            ' Same source filter as the first grid copy.
                                                            If objRecordset.Open(My.Settings.ADODB_ConnectionClass, rdoTable(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) = True Then
                                                                Try
                                                                    ' An empty source adds nothing.
                                                                    If objRecordset.MoveFirst(rdoTable(1)) = True Then
                                                                        Do Until rdoTable(1).EOF = True
                                                                            ' One grid default row per working row.
                                                                            If objRecordset.AddNew(rdoTable(0)) = True Then
                                                                                '現在の画面入力値
                                                                                For Each rdoField In rdoTable(1).Fields
                                                                                    ' Same-table copy by column name.
                                                                                    rdoTable(0).Fields(rdoField.Name).Value = rdoTable(1).Fields(rdoField.Name).Value
                                                                                Next rdoField
                                                                                rdoTable(0).Fields("tin000").Value = frm.intTool
                                                                                rdoTable(0).Fields("int000").Value = 0                    '初期値ﾃｰﾌﾞﾙ
                                                                                ' Writes each row at once.
                                                                                If objRecordset.Update(rdoTable(0)) = True Then
                                                                                Else
                                                                                    ' The second grid copy failed partway. All earlier
                                                                                    ' copies stay.
                                                                                    Log(59, objRecordset.Exception, EventLogEntryType.Warning)
                                                                                    Call objRecordset.CancelUpdate(rdoTable(0))
                                                                                    Syoki = False
                                                                                    Exit Function
                                                                                End If
                                                                            Else
                                                                                ' AddNew was refused. The earlier copies stay.
                                                                                Log(60, objRecordset.Exception, EventLogEntryType.Warning)
                                                                                Syoki = False
                                                                                Exit Function
                                                                            End If
                                                                            ' Advances the source.
                                                                            rdoTable(1).MoveNext()
                                                                        Loop
                                                                    End If
                                                                Catch ex As Exception
                                                                    ' A thrown exception during the second grid copy
                                                                    ' ends here.
                                                                    Log(61, ex.Message, EventLogEntryType.Error)
                                                                    Syoki = False
                                                                    Exit Function
                                                                Finally
                                                                    ' Closes the second grid source.
                                                                    Call objRecordset.Close(rdoTable(1))
                                                                End Try
                                                            Else
                                                                ' The second grid source could not be opened. The
                                                                ' earlier copies stay.
                                                                Log(62, objRecordset.Exception, EventLogEntryType.Warning)
                                                                Syoki = False
                                                                Exit Function
                                                            End If
                                                        Catch ex As Exception
                                                            ' Catches exceptions from building or opening this
                                                            ' source.
                                                            Log(63, ex.Message, EventLogEntryType.Error)
                                                            Syoki = False
                                                            Exit Function
                                                        Finally
                                                            ' Closes the second grid destination.
                                                            Call objRecordset.Close(rdoTable(0))
                                                        End Try
                                                    Else
                                                        ' The second grid destination could not be opened.
                                                        ' The earlier copies stay.
                                                        Log(64, objRecordset.Exception, EventLogEntryType.Warning)
                                                        Syoki = False
                                                        Exit Function
                                                    End If
                                                End If
                                            End If
                                        End If
                                    ' On E410F an odd tag is handled too, but only the index and
                                    ' grid tables are written; lngTable + 1 is not touched.
                                    Case 1
                                        ' For an odd tag intCou takes that tag. With an example
                                        ' lngTable of 51 from GridArray_Get, the grid table is (51
                                        ' \ 10) * 10 + 5 = 55.
                                        intCou = frmW.Panel1.Tag
                                        ' The odd tag gets its own table and keys through
                                        ' GridArray_Get.
                                        frm.GridArray_Get(intCou, 0, udtGPar)
                                        ' These keys drive the index and grid statements below. No
                                        ' additional table is involved for an odd tag.
                                        bytKbn = udtGPar.bytKub
                                        lngTable = udtGPar.lngTbl
                                        lngRec = udtGPar.lngRec
                                        '＊既に初期値は設定することは出来な事となっているので　INSERTではなくデリート
                                        '束データ消去　（インデックス行）
                                        strSQL = "DELETE FROM t_" & VB6.Format(lngTable, "0000") & _
                                                " WHERE tin000 = " & CStr(frm.intTool) & _
                                                " AND int000 = 0" & _
                                                " AND tin001 = " & bytKbn & _
                                                " AND int001 = " & lngRec
                                        ' Index delete for the odd tag.
                                        objCommand.CommandType = ADODB.CommandTypeEnum.adCmdText
                                        objCommand.CommandText = strSQL
                                        ' Runs through the shared command object.
                                        If objCommand.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing) = True Then
                                        Else
                                            ' The index delete failed. Nothing for this tag has
                                            ' changed.
                                            Log(65, objCommand.Exception, EventLogEntryType.Warning)
                                            Syoki = False
                                            Exit Function
                                        End If
                                        '束データ消去　（グリッド行）
                                        If OLE_Set(frm, intCou, frmW) Then
                                            ' The grid delete runs only when OLE_Set accepts the
                                            ' odd tag.
                                            strSQL = "DELETE FROM t_" & VB6.Format((lngTable \ 10) * 10 + 5, "0000") & _
                                                    " WHERE tin000 = " & CStr(frm.intTool) & _
                                                    " AND int000 = 0" & _
                                                    " AND tin001 = " & bytKbn & _
                                                    " AND int001 = " & lngRec
                                            ' Plain SQL text.
                                            objCommand.CommandType = ADODB.CommandTypeEnum.adCmdText
                                            objCommand.CommandText = strSQL
                                            ' Same keys as the index delete.
                                            If objCommand.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing) = True Then
                                            Else
                                                ' The index defaults are gone. No copy runs.
                                                Log(66, objCommand.Exception, EventLogEntryType.Warning)
                                                Syoki = False
                                                Exit Function
                                            End If
                                        End If
                                        ' Runs after the deletes, for Yes and No alike.
                                        PBar(4, 0, "")
                                        ' For No the odd tag ends with its deletes.
                                        If My.Settings.Q000F_Action = vbYes Then                       '初期値設定
                                            ' The odd case checks the t_0051 members instead of
                                            ' t_0050.
                                            If frmW.t_0051_AddUnboundRows = True And frmW.t_0051_int002_Count = 0 Then
                                                ' Beep for the empty-page notice.
                                                Beep()
                                                ' Same notice as in the even case. The deletes
                                                ' remain.
                                                MessageBox.Show(strTxt & " は初期値に設定するデータがありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                                ' -1 skips the closing message.
                                                My.Settings.Q000F_Action = -1 'NG
                                            Else
                                                'インデックス行
                                                '対象テーブルロック
                                                strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTable, "0000"))
                                                ' Index destination for the odd tag.
                                                If objRecordset.Open(My.Settings.ADODB_ConnectionClass, rdoTable(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                                    ' The outer Try owns the index destination.
                                                    Try
                                                        '書込テーブル
                                                        strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTable, "0000")) & _
                                                                " WHERE tin000 = " & CStr(frm.intTool + 20) & _
                                                                " AND int000 = " & CStr(frm.lngUID) & _
                                                                " AND tin001 = " & bytKbn & _
                                                                " AND int001 = " & lngRec
                                                        ' Working index rows for the odd tag.
                                                        If objRecordset.Open(My.Settings.ADODB_ConnectionClass, rdoTable(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) = True Then
                                                            Try
                                                                ' An empty source adds nothing.
                                                                If objRecordset.MoveFirst(rdoTable(1)) = True Then
                                                                    Do Until rdoTable(1).EOF = True
                                                                        ' One default row per working row.
                                                                        If objRecordset.AddNew(rdoTable(0)) = True Then
                                                                            '現在の画面入力値
                                                                            For Each rdoField In rdoTable(1).Fields
                                                                                ' Same-table copy by column name.
                                                                                rdoTable(0).Fields(rdoField.Name).Value = rdoTable(1).Fields(rdoField.Name).Value
                                                                            Next rdoField
                                                                            ' Re-keys the row to the bare tool number.
                                                                            rdoTable(0).Fields("tin000").Value = frm.intTool
                                                                            rdoTable(0).Fields("int000").Value = 0                    '初期値ﾃｰﾌﾞﾙ
                                                                            ' Writes each row at once.
                                                                            If objRecordset.Update(rdoTable(0)) = True Then
                                                                            Else
                                                                                ' Index copy failed partway. The grid copy does not
                                                                                ' run.
                                                                                Log(67, objRecordset.Exception, EventLogEntryType.Warning)
                                                                                Call objRecordset.CancelUpdate(rdoTable(0))
                                                                                Syoki = False
                                                                                Exit Function
                                                                            End If
                                                                        Else
                                                                            ' AddNew was refused. The grid copy does not run.
                                                                            Log(68, objRecordset.Exception, EventLogEntryType.Warning)
                                                                            Syoki = False
                                                                            Exit Function
                                                                        End If
                                                                        ' Advances the source.
                                                                        rdoTable(1).MoveNext()
                                                                    Loop
                                                                End If
                                                            Catch ex As Exception
                                                                ' A thrown exception during the index copy ends
                                                                ' here.
                                                                Log(69, ex.Message, EventLogEntryType.Error)
                                                                Syoki = False
                                                                Exit Function
                                                            Finally
                                                                ' Closes the index source.
                                                                Call objRecordset.Close(rdoTable(1))
                                                            End Try
                                                        Else
                                                            ' The index source could not be opened. The odd tag
                                                            ' has no defaults left.
                                                            Log(70, objRecordset.Exception, EventLogEntryType.Warning)
                                                            Syoki = False
                                                            Exit Function
                                                        End If
                                                    Catch ex As Exception
                                                        ' Catches exceptions from building or opening the
                                                        ' index source.
                                                        Log(71, ex.Message, EventLogEntryType.Error)
                                                        Syoki = False
                                                        Exit Function
                                                    Finally
                                                        ' Closes the index destination.
                                                        Call objRecordset.Close(rdoTable(0))
                                                    End Try
                                                Else
                                                    ' The index destination could not be opened. No copy
                                                    ' runs.
                                                    Log(72, objRecordset.Exception, EventLogEntryType.Warning)
                                                    Syoki = False
                                                    Exit Function
                                                End If
                                                'グリッド行
                                                If OLE_Set(frm, intCou, frmW) Then
                                                    '対象テーブルロック
                                                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format((lngTable \ 10) * 10 + 5, "0000"))
                                                    ' Grid destination for the odd tag.
                                                    If objRecordset.Open(My.Settings.ADODB_ConnectionClass, rdoTable(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                                        Try
                                                            '書込テーブル
                                                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format((lngTable \ 10) * 10 + 5, "0000")) & _
                                                                    " WHERE tin000 = " & CStr(frm.intTool + 20) & _
                                                                    " AND int000 = " & CStr(frm.lngUID) & _
                                                                    " AND tin001 = " & bytKbn & _
                                                                    " AND int001 = " & lngRec
                                                            ' Working grid rows for the odd tag.
                                                            If objRecordset.Open(My.Settings.ADODB_ConnectionClass, rdoTable(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) = True Then
                                                                Try
                                                                    ' An empty source adds nothing.
                                                                    If objRecordset.MoveFirst(rdoTable(1)) = True Then
                                                                        Do Until rdoTable(1).EOF = True
                                                                            ' One grid default row per working row.
                                                                            If objRecordset.AddNew(rdoTable(0)) = True Then
                                                                                '現在の画面入力値
                                                                                For Each rdoField In rdoTable(1).Fields
                                                                                    ' Same-table copy by column name.
                                                                                    rdoTable(0).Fields(rdoField.Name).Value = rdoTable(1).Fields(rdoField.Name).Value
                                                                                Next rdoField
                                                                                rdoTable(0).Fields("tin000").Value = frm.intTool
                                                                                rdoTable(0).Fields("int000").Value = 0                    '初期値ﾃｰﾌﾞﾙ
                                                                                ' Writes each grid row at once.
                                                                                If objRecordset.Update(rdoTable(0)) = True Then
                                                                                Else
                                                                                    ' Grid copy failed partway. The index rows stay.
                                                                                    Log(73, objRecordset.Exception, EventLogEntryType.Warning)
                                                                                    Call objRecordset.CancelUpdate(rdoTable(0))
                                                                                    Syoki = False
                                                                                    Exit Function
                                                                                End If
                                                                            Else
                                                                                ' AddNew was refused. The index rows stay.
                                                                                Log(74, objRecordset.Exception, EventLogEntryType.Warning)
                                                                                Syoki = False
                                                                                Exit Function
                                                                            End If
                                                                            ' Advances the source.
                                                                            rdoTable(1).MoveNext()
                                                                        Loop
                                                                    End If
                                                                Catch ex As Exception
                                                                    ' A thrown exception during the grid copy ends here.
                                                                    Log(75, ex.Message, EventLogEntryType.Error)
                                                                    Syoki = False
                                                                    Exit Function
                                                                Finally
                                                                    ' Closes the grid source.
                                                                    Call objRecordset.Close(rdoTable(1))
                                                                End Try
                                                            Else
                                                                ' The grid source could not be opened. The index
                                                                ' rows stay.
                                                                Log(76, objRecordset.Exception, EventLogEntryType.Warning)
                                                                Syoki = False
                                                                Exit Function
                                                            End If
                                                        Catch ex As Exception
                                                            ' Catches exceptions from building or opening the
                                                            ' grid source.
                                                            Log(77, ex.Message, EventLogEntryType.Error)
                                                            Syoki = False
                                                            Exit Function
                                                        Finally
                                                            ' Closes the grid destination.
                                                            Call objRecordset.Close(rdoTable(0))
                                                        End Try
                                                    Else
                                                        ' The grid destination could not be opened. The
                                                        ' index rows stay.
                                                        Log(78, objRecordset.Exception, EventLogEntryType.Warning)
                                                        Syoki = False
                                                        Exit Function
                                                    End If
                                                End If
                                            End If
                                        End If
                                End Select
                                ' The first matching form ends the search.
                                Exit For
                            End If
                        End If
                    Next frmW
                    ' Runs once after the search, whether or not a form matched, and before
                    ' PBar(1, 0, "") below.
                    PBar(4, 0, "")
                ' E500F reaches the closing message with its Yes or No answer although nothing was
                ' written.
                Case "E500F"
                    ' E500F only advances the progress display; no table is written.
                    PBar(4, 0, "")
                    ' Second progress call for E500F, with no work in between.
                    PBar(4, 0, "")
                ' F100F works on whole tables, not one record or group.
                Case "F100F"
                    ' F100F handles tables 100 to 105 in turn. Each table is cleared and, on Yes,
                    ' refilled before the next one starts. A failure stops the loop with the
                    ' earlier tables done and the later ones unchanged.
                    For lngTbl = 100 To 105
                        lngRec = 0
                        '＊既に初期値は設定することは出来な事となっているので　INSERTではなくデリート
                        '束データ消去　（インデックス行）
                        strSQL = "DELETE FROM t_" & VB6.Format(lngTbl, "0000") & _
                                " WHERE tin000 = " & CStr(frm.intTool) & _
                                " AND int000 = 0"
                        ' This delete has no tin001 or int001 filter, so every default row of the
                        ' tool in this table is removed.
                        objCommand.CommandType = ADODB.CommandTypeEnum.adCmdText
                        ' The unfiltered delete is set as plain SQL text.
                        objCommand.CommandText = strSQL
                        ' Removes every default row of this tool in the current table.
                        If objCommand.Execute(My.Settings.ADODB_ConnectionClass, Nothing, 0, Nothing) = True Then
                        Else
                            ' Tables before this one are already done. This table and the later
                            ' ones are unchanged.
                            Log(79, objCommand.Exception, EventLogEntryType.Warning)
                            Syoki = False
                            Exit Function
                        End If
                        ' Per table, a No stops after the delete.
                        If My.Settings.Q000F_Action = vbYes Then                       '初期値設定
                            'インデックス行
                            '対象テーブルロック
                            strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000"))
                            ' The destination for the current table in the loop, e.g. t_0100 on
                            ' the first pass.
                            If objRecordset.Open(My.Settings.ADODB_ConnectionClass, rdoTable(0), strSQL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) = True Then
                                ' The outer Try owns the destination for this table.
                                Try
                                    '書込テーブル
                                    strSQL = SQL_SELECT_FROM("t_" & VB6.Format(lngTbl, "0000")) & _
                                            " WHERE tin000 = " & CStr(frm.intTool + 20) & _
                                            " AND int000 = " & CStr(frm.lngUID)
                                    ' Every working row of this user for the tool is copied,
                                    ' whatever its tin001 and int001.
                                    If objRecordset.Open(My.Settings.ADODB_ConnectionClass, rdoTable(1), strSQL, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly) = True Then
                                        ' The inner Try owns this user's working rows for the
                                        ' table.
                                        Try
                                            ' An empty table adds nothing, and the loop goes on to
                                            ' the next table.
                                            If objRecordset.MoveFirst(rdoTable(1)) = True Then
                                                Do Until rdoTable(1).EOF = True
                                                    ' One default row per working row.
                                                    If objRecordset.AddNew(rdoTable(0)) = True Then
                                                        '現在の画面入力値
                                                        For Each rdoField In rdoTable(1).Fields
                                                            ' Same-table copy by column name.
                                                            rdoTable(0).Fields(rdoField.Name).Value = rdoTable(1).Fields(rdoField.Name).Value
                                                        Next rdoField
                                                        ' Rows keep the tin001 and int001 they had as
                                                        ' working rows; only the two key columns change.
                                                        rdoTable(0).Fields("tin000").Value = frm.intTool
                                                        rdoTable(0).Fields("int000").Value = 0                    '初期値ﾃｰﾌﾞﾙ
                                                        ' Writes each row at once.
                                                        If objRecordset.Update(rdoTable(0)) = True Then
                                                        Else
                                                            ' Copy failed partway in this table. Earlier tables
                                                            ' are complete and later ones untouched.
                                                            Log(80, objRecordset.Exception, EventLogEntryType.Warning)
                                                            Call objRecordset.CancelUpdate(rdoTable(0))
                                                            Syoki = False
                                                            Exit Function
                                                        End If
                                                    Else
                                                        ' AddNew was refused. Earlier tables stay complete.
                                                        Log(81, objRecordset.Exception, EventLogEntryType.Warning)
                                                        Syoki = False
                                                        Exit Function
                                                    End If
                                                    ' Advances the source.
                                                    rdoTable(1).MoveNext()
                                                Loop
                                            End If
                                        Catch ex As Exception
                                            ' A thrown exception during this table's copy ends the
                                            ' loop here.
                                            Log(82, ex.Message, EventLogEntryType.Error)
                                            Syoki = False
                                            Exit Function
                                        Finally
                                            ' Closes the source for this table.
                                            Call objRecordset.Close(rdoTable(1))
                                        End Try
                                    Else
                                        ' The source could not be opened. This table now has no
                                        ' defaults for the tool.
                                        Log(83, objRecordset.Exception, EventLogEntryType.Warning)
                                        Syoki = False
                                        Exit Function
                                    End If
                                Catch ex As Exception
                                    ' Catches exceptions from building or opening the source.
                                    Log(84, ex.Message, EventLogEntryType.Error)
                                    Syoki = False
                                    Exit Function
                                Finally
                                    ' Closes the destination for this table.
                                    Call objRecordset.Close(rdoTable(0))
                                End Try
                            Else
                                ' The destination could not be opened. This table's defaults are
                                ' already deleted.
                                Log(85, objRecordset.Exception, EventLogEntryType.Warning)
                                Syoki = False
                                Exit Function
                            End If
                        End If
                    Next lngTbl
                ' F200F writes nothing; the closing message still reports the answer.
                Case "F200F"
            End Select
            ' Every path that returns False skips this call, leaving the progress display at its
            ' last step.
            PBar(1, 0, "")
        End If
        ' The Beep is unconditional, so a -1 path beeps with no message after it.
        Beep()
        ' Only Yes or No shows a message. A -1 from a declined warning or an empty page shows
        ' none.
        Select Case My.Settings.Q000F_Action
            ' Yes: reports that the defaults were saved.
            Case vbYes
                ' This message is shown even when no row was copied, for example when no form
                ' matched.
                MessageBox.Show(strTxt & "を初期値として登録しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' No: reports that the defaults were removed.
            Case vbNo
                ' This message is shown even when nothing matched the delete.
                MessageBox.Show(strTxt & "を初期値から削除しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Select
        ' Every path that reaches here returns True. That includes -1, a missing working row and
        ' no matching form. False comes only from Cancel, a refused control or a failed database
        ' step.
        Syoki = True
    End Function

End Module
