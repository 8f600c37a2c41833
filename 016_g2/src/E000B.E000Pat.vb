Partial Module E000B

    ''' <summary>
    ''' パターン読込
    ''' </summary>
    Public Function E000Pat(ByRef frm As E000F, ByRef intMode As Short, _
                            ByRef bytToID As Byte, ByRef lng000 As Integer) As Boolean
        ' Opening, adding, updating, MoveFirst and MoveLast all go through this helper, and each
        ' returns a Boolean instead of throwing. On False the code logs cnn.Exception under a step
        ' number, cancels any pending row and jumps to Cancel_Renamed. The seven recordsets in rs
        ' are all opened and closed through it. Only MoveNext in the pattern loop is called on a
        ' recordset directly.
        Dim cnn As New ADODB_Processing.Recordset
        'レコード
        Dim rs(6) As ADODB.Recordset
        ' Flag used only in the no-match branch of update mode. It holds -1 when t_0011 already
        ' has a row for the line just added, and 0 otherwise. It is compared only with -1, so any
        ' other value means E000PatSub is not called.
        Dim intExist As Short
        ' Suffix tried while looking for a free name in the numbered-copy branch. It also records
        ' how the search ended: -1 means a free name was found, and a positive value means the
        ' search stopped without one. Nothing else reads it.
        Dim intCount As Integer
        Dim intRecordNumber As Integer

        ' tin010 of the pattern row, converted with CByte, so a null or a value outside 0 to 255
        ' throws and ends the load with False. The same value is the tin000 key into t_1010 and
        ' the tin010 stored on the new detail line.
        Dim bytTabType As Byte
        ' int010 of the pattern row. It is the int000 key into t_1010, it is stored as int010 on
        ' the detail line, and in update mode it is compared again when the new line is read back.
        Dim intLineCount As Integer

        '一時保管
        Dim intTemp As Integer
        ' Holds the pattern row's sin002. It decides whether the row becomes a tab, a border line
        ' or an item, and it is written to sin002 of every detail line created from that row. In
        ' update mode it also forms part of the key used to find an existing line.
        Dim lngTemp As Short

        ' Holds each SQL statement built in this method in turn. Each statement is complete before
        ' it is passed to cnn.Open, so reusing the variable for the next query does not change a
        ' recordset that is already open.
        Dim strTmp As String
        ' Name of the current item's template (vch010). Update mode matches existing lines on this
        ' name. In the numbered-copy branch the free suffix is appended to it, and the result
        ' becomes the new line's vch010.
        Dim strTmp2 As String

        ' Identifier of the form. Together with the tin000 value it is part of the key of every
        ' row this method reads or writes for the form in t_0010, t_0011, t_0012 and t_0020.
        Dim int000 As Integer
        ' Tool number taken from the form. The pattern tables t_1020 and t_1021, and the t_0011
        ' existence check, use this value alone as tin000. The form's own rows in t_0010, t_0012
        ' and t_0020 use intTool + bytToID.
        Dim intTool As Short

        ' Every detail, tab and border row written here is keyed by this value in int000 and by
        ' intTool + bytToID in tin000.
        int000 = frm.lngUID

        ' Holds only the in-memory tab table below. Nothing is written back from it to the
        ' database, and it is not kept after the method returns.
        Dim ds As New DataSet
        ' Result of the tab lookup for a border line. It is Nothing when that tab No. was not
        ' recorded earlier in this run.
        Dim dr As DataRow
        ' Row for the tab table, filled in for each tab line just written.
        Dim drNew As DataRow
        Dim tblTab As DataTable = ds.Tables.Add("TabTable")
        ' A one-element array, because PrimaryKey takes an array of columns.
        Dim colTab(0) As DataColumn
        ' Tab No. column. It is the first column, so it is the one chosen as the key.
        tblTab.Columns.Add("No", Type.GetType("System.Int32"))
        ' Detail line number given to the tab. A border line copies this value into its int001.
        tblTab.Columns.Add("ID", Type.GetType("System.Int32"))
        colTab(0) = tblTab.Columns(0)
        ' A single-column primary key lets Rows.Find take one key and rejects duplicate tab
        ' numbers.
        tblTab.PrimaryKey = colTab
        ' Single-slot key array for Rows.Find. The slot is overwritten for each border line.
        Dim keys(0) As Object

        ' Read once at the start, so a change to frm.intTool while the load runs has no effect
        ' here.
        intTool = frm.intTool

        ' Called before the outer Try, so the progress display is set up even when the first query
        ' fails to open.
        PBar(-1, 2, "パターン 読込中")
        PBar(4, 0, "")

        ' Outer guard. An exception that no inner Try catches, such as an overflow while the first
        ' query is built, is logged as 29 and the method returns False.
        Try
            ' ReDim without Preserve discards LoadArray's contents, leaving a single element,
            ' before anything is loaded.
            ReDim LoadArray(0)

            ' Cleared so no earlier answer is left in the setting if this run fails before the
            ' prompt.
            My.Settings.Q000F_Action = 0

            '帳票明細追加
            strTmp = "" _
            & SQL_SELECT_FROM("t_0010") _
            & " WHERE tin000 = " & CStr(CShort(intTool + bytToID)) _
            & " AND int000 = " & CStr(int000) _
            & " ORDER BY int001"
            ' rs(0) stays open with an updatable dynamic cursor for the whole load. New detail
            ' lines are added through it, and MoveLast below reads its last int001, which relies
            ' on the ORDER BY here.
            If cnn.Open(My.Settings.ADODB_ConnectionClass, rs(0), strTmp _
            , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1 _
            ) Then
                ' Covers the prompt, the mode 0 definition copy and the whole pattern loop. Its
                ' Finally runs after all the nested Finally blocks, so rs(0) is the last recordset
                ' closed.
                Try
                    ' Both BOF and EOF are clear only when the query returned at least one row,
                    ' meaning the form already has detail lines.
                    If Not rs(0).BOF And Not rs(0).EOF Then
                        ' MessageBox.Show returns a DialogResult, stored here as its number. Yes
                        ' is 6, No is 7 and Cancel is 2. Later branches test these numbers, so the
                        ' buttons must stay YesNoCancel. Button2 (No) is the default, so Enter in
                        ' update mode adds numbered copies instead of overwriting.
                        My.Settings.Q000F_Action = CShort(MessageBox.Show("既に明細が存在します、パターン明細を上書きしますか。" _
                            , "確認" _
                            , MessageBoxButtons.YesNoCancel _
                            , MessageBoxIcon.Question _
                            , MessageBoxDefaultButton.Button2 _
                            ))
                    Else
                        ' With no existing detail lines the prompt is skipped and the run acts as
                        ' if Yes (6) was chosen. In update mode every item then takes the no-match
                        ' branch, since nothing exists to match.
                        My.Settings.Q000F_Action = 6
                    End If

                    ' Only Cancel (2) skips the load, and the method still returns True because
                    ' nothing failed.
                    If My.Settings.Q000F_Action <> 2 Then

                        'パターン定義追加
                        Select Case intMode
                            ' Mode 0 first copies sin002 from the pattern definition (t_1020) onto
                            ' the form's own definition row in t_0020. A missing t_0020 row
                            ' cancels the load. A missing t_1020 row just skips the copy.
                            Case 0
                                ' The form's own definition row. Like the detail lines, it is
                                ' keyed by intTool + bytToID and the form's identifier.
                                strTmp = "" _
                                    & SQL_SELECT_FROM("t_0020") _
                                    & " WHERE tin000 = " & CStr(CShort(intTool + bytToID)) _
                                    & " AND int000 = " & CStr(int000)

                                ' Opened dynamic and optimistic because sin002 of this row is
                                ' written back.
                                If cnn.Open(My.Settings.ADODB_ConnectionClass, rs(1), strTmp _
                                , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1 _
                                ) Then
                                    ' Any exception while reading or writing t_0020, including one
                                    ' from the nested pattern copy that escapes its own Try, ends
                                    ' here as log 5 or 2.
                                    Try
                                        ' If several rows match, only the first one is updated.
                                        If Not rs(1).BOF And Not rs(1).EOF Then
                                            ' Pattern definition, looked up by the tool number
                                            ' alone and by lng000 as passed in. This is the same
                                            ' pair of values that selects the pattern items in
                                            ' t_1021 below.
                                            strTmp = "" _
                                                & SQL_SELECT_FROM("t_1020") _
                                                & " WHERE tin000 = " & CStr(intTool) _
                                                & " AND int000 = " & CStr(lng000)

                                            ' Forward-only and read-only, because only sin002 is
                                            ' read from it.
                                            If cnn.Open(My.Settings.ADODB_ConnectionClass, rs(2), strTmp _
                                            , ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1 _
                                            ) Then
                                                ' Covers the copy and the update. An exception here
                                                ' is logged as 2, and rs(2) is closed before the
                                                ' jump.
                                                Try
                                                    ' An empty t_1020 result leaves t_0020 unchanged and
                                                    ' the load continues to the pattern items.
                                                    If Not rs(2).BOF And Not rs(2).EOF Then
                                                        'コピー
                                                        rs(1)("sin002").Value = rs(2)("sin002").Value

                                                        'パターン定義マスター書込
                                                        If cnn.Update(rs(1)) Then
                                                            'NOP
                                                        Else
                                                            ' The pending edit is cancelled so it is not left
                                                            ' open when the recordset is closed on the way out.
                                                            Log(1, cnn.Exception, EventLogEntryType.Warning)
                                                            'キャンセル
                                                            cnn.CancelUpdate(rs(1))
                                                            ' No detail line has been added at this point, so a
                                                            ' failed copy leaves t_0010 and t_0012 as they were.
                                                            GoTo Cancel_Renamed
                                                        End If
                                                    End If
                                                Catch ex As Exception
                                                    ' Each log call in this method uses its own number,
                                                    ' from 1 to 33. The number alone tells which step
                                                    ' failed.
                                                    Log(2, ex.Message, EventLogEntryType.Error)
                                                    GoTo ErrExit
                                                Finally
                                                    ' A GoTo out of these Try blocks still runs the
                                                    ' Finally. Each recordset is therefore closed on
                                                    ' every path, innermost first.
                                                    cnn.Close(rs(2))
                                                End Try
                                            Else
                                                ' The pattern definition query failed to open, and
                                                ' the load is cancelled before any detail line is
                                                ' written.
                                                Log(3, cnn.Exception, EventLogEntryType.Warning)
                                                GoTo Cancel_Renamed
                                            End If
                                        Else
                                            ' No t_0020 row exists for this form. There is no
                                            ' exception text in this case, so only the step number
                                            ' identifies the cause.
                                            Log(4, "", EventLogEntryType.Warning)
                                            GoTo Cancel_Renamed
                                        End If
                                    Catch ex As Exception
                                        ' Errors while the form's definition row is open,
                                        ' including any that escape the copy block, are logged
                                        ' here.
                                        Log(5, ex.Message, EventLogEntryType.Error)
                                        GoTo ErrExit
                                    Finally
                                        ' rs(1) is reused for the t_1021 query below, and this
                                        ' close comes before that reopen.
                                        cnn.Close(rs(1))
                                    End Try
                                Else
                                    ' The t_0020 query failed to open. In mode 0 this stops the
                                    ' load before the pattern items are read.
                                    Log(6, cnn.Exception, EventLogEntryType.Warning)
                                    GoTo Cancel_Renamed
                                End If
                            ' Mode 1 leaves the form's definition row as it is.
                            Case 1
                        End Select

                        '帳票明細末尾の行番号取得
                        If cnn.MoveLast(rs(0)) Then
                            ' Reached only when MoveLast succeeds. Otherwise intRecordNumber stays
                            ' 0 and the first added line is numbered 1. Each addition increments
                            ' it first, so new lines continue after the last existing int001.
                            intRecordNumber = CInt(rs(0)("int001").Value)
                        End If

                        ' t_0012 is opened without a filter only to add border rows through it.
                        ' Nothing is read from it here.
                        strTmp = SQL_SELECT_FROM("t_0012")
                        ' Opened before the pattern query and kept open through the whole loop.
                        ' Every border row is added through this same recordset, one after
                        ' another, and it is closed only after the loop's own recordset.
                        If cnn.Open(My.Settings.ADODB_ConnectionClass, rs(6), strTmp _
                        , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1 _
                        ) Then
                            ' Covers everything that runs while t_0012 is open. Exceptions that no
                            ' deeper Try catches are logged as 32.
                            Try

                                ' Rows with tin001 = 2 are left out. The Is Null test is needed
                                ' because "tin001 <> 2" is not true for a null in SQL, and those
                                ' rows must still load. ORDER BY int001 fixes the order of the new
                                ' detail lines and lets tabs come before their border lines.
                                strTmp = "" _
                                    & SQL_SELECT_FROM("t_1021") _
                                    & " WHERE tin000 = " & CStr(intTool) _
                                    & " AND int000 = " & CStr(lng000) _
                                    & " AND (tin001 Is Null OR tin001 <> 2)" _
                                    & " ORDER BY int001"

                                ' Forward-only and read-only, which suits the single forward pass
                                ' below. The loop only reads this recordset and calls MoveNext.
                                If cnn.Open(My.Settings.ADODB_ConnectionClass, rs(1), strTmp _
                                , ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1 _
                                ) Then
                                    ' Wraps the whole item loop. Conversion failures of sin002,
                                    ' tin010 or int010 happen outside the deeper Try blocks, so
                                    ' they are logged here as 25.
                                    Try

                                        ' lng000 is ByRef and is overwritten from each row, but
                                        ' the query filters on that same value, so the caller sees
                                        ' it unchanged.
                                        If cnn.MoveFirst(rs(1)) Then
                                            ' Each pass either reaches MoveNext at the bottom or
                                            ' leaves through a GoTo. Rows that write nothing, such
                                            ' as a border line with no recorded tab or an item
                                            ' with no template, still move the loop forward.
                                            Do While Not rs(1).EOF
                                                'パターン定義項目読込
                                                lng000 = CInt(rs(1).Fields("int000").Value)

                                                intTemp = CInt(rs(1).Fields("int001").Value)

                                                ' Converted to Short, so a value outside -32768 to
                                                ' 32767 also throws and is caught as log 25.
                                                lngTemp = CShort(rs(1)("sin002").Value)

                                                ' sin002 picks the row kind: -1 is a tab, -2 is a
                                                ' border line, and anything else is an item whose
                                                ' value is copied to the detail line. A null sin002
                                                ' makes CShort throw, which ends the load with
                                                ' False.
                                                If lngTemp = -1 Then
                                                    'タブ

                                                    Select Case intMode
                                                        ' Tab rows produce a detail line only in mode 0.
                                                        Case 0
                                                            'レコード追加
                                                            If cnn.AddNew(rs(0)) Then
                                                                ' intTool + bytToID is Short arithmetic and throws
                                                                ' OverflowException above 32767. That is caught and
                                                                ' ends the load with False.
                                                                rs(0)("tin000").Value = CShort(intTool + bytToID)
                                                                rs(0)("int000").Value = int000
                                                                intRecordNumber = intRecordNumber + 1
                                                                rs(0)("int001").Value = intRecordNumber
                                                                ' A tab line carries no item data. sin000, vch000
                                                                ' and sin001 are zero or empty, and the template
                                                                ' keys tin010 and int010 are 0, because a tab has no
                                                                ' t_1010 template.
                                                                rs(0)("sin000").Value = 0
                                                                rs(0)("vch000").Value = ""
                                                                rs(0)("sin001").Value = 0
                                                                rs(0)("sin002").Value = lngTemp
                                                                ' sin003, sin004, sin010 and sin011 get the same
                                                                ' fixed values that item lines get: False, True,
                                                                ' False and 0.
                                                                rs(0)("sin003").Value = False
                                                                rs(0)("sin004").Value = True
                                                                '非表示
                                                                rs(0)("sin010").Value = False
                                                                rs(0)("sin011").Value = 0

                                                                rs(0)("tin010").Value = 0
                                                                rs(0)("int010").Value = 0
                                                                rs(0)("int011").Value = 0
                                                                rs(0)("int012").Value = 0
                                                                ' Tab lines get the fixed label タブ and today's date
                                                                ' in dat010, while item lines copy both from their
                                                                ' template.
                                                                rs(0)("vch010").Value = "タブ"

                                                                rs(0)("vch011").Value = ""
                                                                rs(0)("vch012").Value = ""
                                                                rs(0)("tex010").Value = ""
                                                                rs(0)("tex011").Value = ""
                                                                rs(0)("dat010").Value = Today
                                                                ' dat020 starts as null, as it does on every new
                                                                ' detail line this method writes.
                                                                rs(0)("dat020").Value = DBNull.Value
                                                                ' The tab No. (sin020) is stored on the line, and
                                                                ' the same value becomes the key in the tab table
                                                                ' below. The two therefore always agree for tabs
                                                                ' written in this run.
                                                                rs(0)("sin020").Value = rs(1)("sin020").Value
                                                                rs(0)("sin021").Value = rs(1)("sin021").Value
                                                                ' sin022 is 0 on every new line written here.
                                                                rs(0)("sin022").Value = 0

                                                                ' vch021 is copied from the pattern row, as it is
                                                                ' for item lines.
                                                                rs(0)("vch021").Value = rs(1)("vch021").Value

                                                                'タブ No.と行番号を保管
                                                                drNew = tblTab.NewRow
                                                                ' Maps the tab No. (sin020) to the detail line
                                                                ' number just given to this tab, so border lines
                                                                ' written later can point at that line.
                                                                drNew("No") = rs(1)("sin020").Value
                                                                ' intRecordNumber was just incremented for this tab,
                                                                ' so it holds the tab's own int001.
                                                                drNew("ID") = intRecordNumber
                                                                ' No is the table's primary key, so a second tab row
                                                                ' with the same sin020 throws a ConstraintException.
                                                                ' It is caught below and ends the load with False.
                                                                tblTab.Rows.Add(drNew)

                                                                ' The tab table row is added before this Update. If
                                                                ' the Update fails, the load is cancelled anyway, so
                                                                ' that entry is never looked up.
                                                                If cnn.Update(rs(0)) Then
                                                                    'NOP
                                                                Else
                                                                    ' The save failed, and the pending new tab line is
                                                                    ' cancelled before the jump so it is not left
                                                                    ' half-built.
                                                                    Log(7, cnn.Exception, EventLogEntryType.Warning)
                                                                    'キャンセル
                                                                    cnn.CancelUpdate(rs(0))
                                                                    GoTo Cancel_Renamed
                                                                End If
                                                            Else
                                                                ' AddNew itself failed, so there is no pending row
                                                                ' to cancel.
                                                                Log(8, cnn.Exception, EventLogEntryType.Warning)
                                                                GoTo Cancel_Renamed
                                                            End If
                                                        ' In mode 1 tab rows write nothing and record no tab
                                                        ' No., so the tab table stays empty for the whole
                                                        ' run.
                                                        Case 1
                                                            'NOP
                                                    End Select

                                                ElseIf lngTemp = -2 Then
                                                    '境界線

                                                    Select Case intMode
                                                        ' Border rows are written only in mode 0, which is
                                                        ' also the only mode in which the tab table can hold
                                                        ' entries.
                                                        Case 0
                                                            '境界線のタブ No.===パターン定義の境界線定義タブ No
                                                            keys(0) = rs(1)("sin020").Value
                                                            ' Tab numbers are recorded only when a tab row is
                                                            ' added earlier in this same loop, which runs in
                                                            ' int001 order. A border line whose tab comes later
                                                            ' in the pattern, or whose tab number has no tab
                                                            ' row, finds nothing here. It is then skipped
                                                            ' without a log entry.
                                                            dr = tblTab.Rows.Find(keys)
                                                            ' Rows.Find returns Nothing when the key is absent,
                                                            ' so a missing tab does not throw.
                                                            If dr IsNot Nothing Then
                                                                '境界線行を作成する
                                                                'レコード追加
                                                                If cnn.AddNew(rs(6)) Then
                                                                    ' Uses the same form key as the detail lines. A
                                                                    ' border row therefore belongs to the same form as
                                                                    ' the tab line it points at.
                                                                    rs(6)("tin000").Value = CShort(intTool + bytToID)
                                                                    rs(6)("int000").Value = int000
                                                                    ' The border line refers to its tab by the tab's
                                                                    ' detail line number, not by the tab No.
                                                                    rs(6)("int001").Value = dr("ID")
                                                                    '読込データから
                                                                    rs(6)("int002").Value = rs(1)("sin021").Value
                                                                    ' int005 starts as null, which is the only null set
                                                                    ' on a new border row.
                                                                    rs(6)("int005").Value = DBNull.Value

                                                                    ' The remaining fields start at zero or empty,
                                                                    ' except sin020, sin021, int002 and int001, which
                                                                    ' come from the pattern row and the tab table.
                                                                    rs(6)("sin000").Value = 0
                                                                    rs(6)("tin010").Value = 0
                                                                    rs(6)("int010").Value = 0
                                                                    rs(6)("int011").Value = 0
                                                                    rs(6)("int012").Value = 0
                                                                    rs(6)("int013").Value = 0
                                                                    rs(6)("vch010").Value = ""
                                                                    rs(6)("sin010").Value = 0
                                                                    rs(6)("sin011").Value = 0

                                                                    rs(6)("tin020").Value = 0
                                                                    ' The pattern's int010 and tin010 are stored as
                                                                    ' sin020 and sin021 here, and its sin021 went to
                                                                    ' int002 above. The names cross between the tables,
                                                                    ' so keep this mapping when editing either side.
                                                                    rs(6)("sin020").Value = rs(1)("int010").Value
                                                                    rs(6)("sin021").Value = rs(1)("tin010").Value
                                                                    rs(6)("vch022").Value = ""
                                                                    rs(6)("sin023").Value = 0

                                                                    rs(6)("int020").Value = 0
                                                                    rs(6)("int021").Value = 0
                                                                    rs(6)("int022").Value = 0
                                                                    rs(6)("int023").Value = 0

                                                                    ' Saved at once, before the next pattern row is
                                                                    ' read.
                                                                    If cnn.Update(rs(6)) Then
                                                                        'NOP
                                                                    Else
                                                                        ' The border row could not be saved. The pending row
                                                                        ' is cancelled before the jump.
                                                                        Log(30, cnn.Exception, EventLogEntryType.Warning)
                                                                        'キャンセル
                                                                        cnn.CancelUpdate(rs(6))
                                                                        GoTo Cancel_Renamed
                                                                    End If
                                                                Else
                                                                    ' AddNew on t_0012 failed, and the load is cancelled
                                                                    ' with nothing pending.
                                                                    Log(31, cnn.Exception, EventLogEntryType.Warning)
                                                                    GoTo Cancel_Renamed
                                                                End If

                                                            End If

                                                        ' Mode 1 ignores border rows entirely.
                                                        Case 1
                                                            'NOP

                                                    End Select

                                                Else
                                                    '明細項目
                                                    bytTabType = CByte(rs(1)("tin010").Value)
                                                    ' The pattern row's tin010 and int010 are the key of
                                                    ' the item template in t_1010. If no template
                                                    ' matches, the item is skipped without a log entry
                                                    ' and the loop moves on.
                                                    intLineCount = CInt(rs(1)("int010").Value)
                                                    ' Item template lookup. Unlike the form's tables,
                                                    ' t_1010 is keyed only by the pattern row's tin010
                                                    ' and int010, with no tool number. For example, a
                                                    ' pattern row with tin010 = 2 and int010 = 15 reads
                                                    ' the template whose tin000 is 2 and int000 is 15.
                                                    strTmp = "" _
                                                        & SQL_SELECT_FROM("t_1010") _
                                                        & " WHERE tin000 = " & CStr(bytTabType) _
                                                        & " AND int000 = " & CStr(intLineCount)


                                                    ' Read-only, because the template's fields are only
                                                    ' copied, never changed.
                                                    If cnn.Open(My.Settings.ADODB_ConnectionClass, rs(2), strTmp _
                                                    , ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1 _
                                                    ) Then
                                                        ' Covers everything done with this template,
                                                        ' including the update-mode branches. Exceptions
                                                        ' that escape them are logged as 23.
                                                        Try
                                                            ' If several templates match, only the first one is
                                                            ' used.
                                                            If Not rs(2).BOF And Not rs(2).EOF Then
                                                                ' Mode 0 always appends, whatever the answer to the
                                                                ' prompt. Only mode 1 compares with existing lines.
                                                                Select Case intMode
                                                                    ' Plain append. There is no check against existing
                                                                    ' lines and no E000PatSub or E000GetDat call.
                                                                    Case 0
                                                                        'レコード追加
                                                                        If cnn.AddNew(rs(0)) Then
                                                                            ' Same form key as tab lines, so items and tabs
                                                                            ' share one numbering sequence in int001.
                                                                            rs(0)("tin000").Value = CShort(intTool + bytToID)
                                                                            rs(0)("int000").Value = int000

                                                                            ' Next free number, taken from the same counter as
                                                                            ' tabs.
                                                                            intRecordNumber = intRecordNumber + 1
                                                                            rs(0)("int001").Value = intRecordNumber
                                                                            '明細項目から
                                                                            rs(0)("sin000").Value = rs(2)("sin000").Value
                                                                            rs(0)("vch000").Value = rs(2)("vch000").Value
                                                                            rs(0)("sin001").Value = rs(2)("sin001").Value
                                                                            ' sin002 comes from the pattern row, not from the
                                                                            ' template, so the line keeps the pattern's kind
                                                                            ' value.
                                                                            rs(0)("sin002").Value = lngTemp
                                                                            rs(0)("sin003").Value = False

                                                                            rs(0)("sin004").Value = True

                                                                            rs(0)("sin010").Value = False

                                                                            rs(0)("sin011").Value = 0

                                                                            ' The template key is stored on the line. The
                                                                            ' update-mode read-back compares these two fields
                                                                            ' with the values just written.
                                                                            rs(0)("tin010").Value = bytTabType
                                                                            rs(0)("int010").Value = intLineCount

                                                                            ' The template's int010 goes to int011 here, because
                                                                            ' int010 on the detail line holds the template key.
                                                                            ' Keep this offset when adding or moving fields.
                                                                            rs(0)("int011").Value = rs(2)("int010").Value

                                                                            ' int012 is always 0 on new item lines.
                                                                            rs(0)("int012").Value = 0

                                                                            ' Name and texts come from the template. In mode 1,
                                                                            ' vch010 is also the field used to find an existing
                                                                            ' line for the same item.
                                                                            rs(0)("vch010").Value = rs(2)("vch010").Value
                                                                            rs(0)("vch011").Value = rs(2)("vch011").Value
                                                                            rs(0)("vch012").Value = rs(2)("vch012").Value
                                                                            rs(0)("tex010").Value = rs(2)("tex010").Value
                                                                            rs(0)("tex011").Value = rs(2)("tex011").Value
                                                                            rs(0)("dat010").Value = rs(2)("dat010").Value
                                                                            ' dat020 always starts as null on a new line.
                                                                            rs(0)("dat020").Value = DBNull.Value
                                                                            '項目パターン
                                                                            rs(0)("sin020").Value = rs(1)("sin020").Value
                                                                            ' The pattern placement fields sin020 and sin021
                                                                            ' come from the pattern row, not the template.
                                                                            rs(0)("sin021").Value = rs(1)("sin021").Value
                                                                            rs(0)("sin022").Value = 0
                                                                            '文字列型パターン
                                                                            rs(0)("vch021").Value = rs(1)("vch021").Value

                                                                            ' Saved before the next pattern row is read, so
                                                                            ' later rows see this line already in t_0010.
                                                                            If cnn.Update(rs(0)) Then
                                                                                'NOP
                                                                            Else
                                                                                ' The item line could not be saved. The pending row
                                                                                ' is cancelled before the jump.
                                                                                Log(9, cnn.Exception, EventLogEntryType.Warning)
                                                                                'キャンセル
                                                                                cnn.CancelUpdate(rs(0))
                                                                                GoTo Cancel_Renamed
                                                                            End If
                                                                        Else
                                                                            ' AddNew for the item failed, so there is nothing to
                                                                            ' cancel.
                                                                            Log(10, cnn.Exception, EventLogEntryType.Warning)
                                                                            GoTo Cancel_Renamed
                                                                        End If
                                                                    ' Update mode. Whether an existing line has the same
                                                                    ' kind and name decides between rewriting it, adding
                                                                    ' a numbered copy, or a plain add with the
                                                                    ' template's name.
                                                                    Case 1
                                                                        ' The template's name. In the numbered-copy case it
                                                                        ' is extended into the new name.
                                                                        strTmp2 = CStr(rs(2)("vch010").Value)
                                                                        ' Quotes in the name are doubled so it stays one SQL
                                                                        ' literal, e.g. A'B is sent as 'A''B'. The match
                                                                        ' uses the same tin000 (intTool + bytToID) that
                                                                        ' detail lines are written with.
                                                                        strTmp = "" _
                                                                            & SQL_SELECT_FROM("t_0010") _
                                                                            & " WHERE tin000 = " & CStr(CShort(intTool + bytToID)) _
                                                                            & " AND int000 = " & CStr(int000) _
                                                                            & " AND sin002 = " & CStr(lngTemp) _
                                                                            & " AND vch010 = '" & Replace(strTmp2, "'", "''") & "'"

                                                                        ' Opened dynamic and optimistic because the matching
                                                                        ' line may be rewritten in place.
                                                                        If cnn.Open(My.Settings.ADODB_ConnectionClass, rs(3), strTmp _
                                                                        , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1 _
                                                                        ) Then
                                                                            ' Covers the match and every branch that follows
                                                                            ' from it. Exceptions that escape them are logged as
                                                                            ' 21.
                                                                            Try
                                                                                ' Only the first matching line is handled, even if
                                                                                ' several share the kind and name.
                                                                                If Not rs(3).BOF And Not rs(3).EOF Then
                                                                                    ' Reached only when a line with the same kind
                                                                                    ' (sin002) and name (vch010) already exists. 6
                                                                                    ' rewrites that line in place. 7 keeps it and adds a
                                                                                    ' copy under a numbered name. Any other value writes
                                                                                    ' nothing for this item.
                                                                                    Select Case My.Settings.Q000F_Action
                                                                                        ' Rewrites the template-derived fields and the
                                                                                        ' flags. int001, the form key, sin020, sin021,
                                                                                        ' sin022, vch021 and dat020 keep their earlier
                                                                                        ' values, unlike on a newly added line.
                                                                                        Case 6
                                                                                            '上書き
                                                                                            rs(3)("sin000").Value = rs(2)("sin000").Value
                                                                                            rs(3)("vch000").Value = rs(2)("vch000").Value
                                                                                            rs(3)("sin001").Value = rs(2)("sin001").Value
                                                                                            rs(3)("sin002").Value = lngTemp
                                                                                            rs(3)("sin003").Value = False
                                                                                            rs(3)("sin004").Value = True
                                                                                            rs(3)("sin010").Value = False
                                                                                            rs(3)("sin011").Value = 0
                                                                                            ' The template key is refreshed, so the line points
                                                                                            ' at the template just read.
                                                                                            rs(3)("tin010").Value = bytTabType
                                                                                            rs(3)("int010").Value = intLineCount
                                                                                            rs(3)("int011").Value = rs(2)("int010").Value
                                                                                            rs(3)("int012").Value = 0
                                                                                            rs(3)("vch010").Value = rs(2)("vch010").Value
                                                                                            rs(3)("vch011").Value = rs(2)("vch011").Value
                                                                                            rs(3)("vch012").Value = rs(2)("vch012").Value
                                                                                            rs(3)("tex010").Value = rs(2)("tex010").Value
                                                                                            rs(3)("tex011").Value = rs(2)("tex011").Value
                                                                                            rs(3)("dat010").Value = rs(2)("dat010").Value

                                                                                            ' Saved before E000PatSub is called, so that call
                                                                                            ' sees the rewritten line.
                                                                                            If cnn.Update(rs(3)) Then
                                                                                                'NOP
                                                                                            Else
                                                                                                ' The rewrite could not be saved. The pending edit
                                                                                                ' is cancelled before the jump.
                                                                                                Log(11, cnn.Exception, EventLogEntryType.Warning)
                                                                                                'キャンセル
                                                                                                cnn.CancelUpdate(rs(3))
                                                                                                GoTo Cancel_Renamed
                                                                                            End If

                                                                                            ' After an in-place rewrite, E000PatSub gets the
                                                                                            ' existing line number and E000GetDat then runs for
                                                                                            ' the form. Either returning False cancels the rest
                                                                                            ' of the load.
                                                                                            If E000PatSub(intTool, bytToID, int000, rs(3)("int001").Value, bytTabType, intLineCount) Then
                                                                                                ' Runs once for each item rewritten in place, with
                                                                                                ' the same form and the same arguments each time.
                                                                                                If E000GetDat(frm, 0, 10) Then
                                                                                                    'NOP
                                                                                                Else
                                                                                                    ' E000GetDat reported failure. Lines already written
                                                                                                    ' in this run stay written.
                                                                                                    GoTo Cancel_Renamed
                                                                                                End If
                                                                                            Else
                                                                                                ' E000PatSub reported failure, and E000GetDat is not
                                                                                                ' called.
                                                                                                GoTo Cancel_Renamed
                                                                                            End If
                                                                                        ' Keeps the existing line and appends a copy under a
                                                                                        ' new name.
                                                                                        Case 7
                                                                                            '連番を付けて追加
                                                                                            intCount = 1
                                                                                            ' Looks for the first free name by appending 1, 2, 3
                                                                                            ' and so on. For example, if "Total" and "Total1"
                                                                                            ' exist but "Total2" does not, strTmp2 becomes
                                                                                            ' "Total2". Setting intCount to -1 marks success and
                                                                                            ' also ends the loop, since the loop needs a
                                                                                            ' positive count.
                                                                                            Do While intCount > 0
                                                                                                ' The counter is appended after escaping. Digits
                                                                                                ' need no escaping.
                                                                                                strTmp = "" _
                                                                                                    & SQL_SELECT_FROM("t_0010") _
                                                                                                    & " WHERE tin000 = " & CStr(CShort(intTool + bytToID)) _
                                                                                                    & " AND int000 = " & CStr(int000) _
                                                                                                    & " AND vch010 = '" & Replace(strTmp2, "'", "''") & CStr(intCount) & "'"

                                                                                                ' Read-only existence test, opened and closed once
                                                                                                ' for each candidate suffix. The candidate query has
                                                                                                ' no sin002 filter, so the chosen name is free among
                                                                                                ' all of the form's lines, not only those of the
                                                                                                ' same kind.
                                                                                                If cnn.Open(My.Settings.ADODB_ConnectionClass, rs(4), strTmp _
                                                                                                , ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1 _
                                                                                                ) Then
                                                                                                    ' Errors during the name search are logged as 12,
                                                                                                    ' and rs(4) is closed before the jump.
                                                                                                    Try
                                                                                                        ' A row came back, so that name is taken and the
                                                                                                        ' next suffix is tried.
                                                                                                        If Not rs(4).BOF And Not rs(4).EOF Then
                                                                                                            intCount = intCount + 1
                                                                                                        Else
                                                                                                            ' The name is free, and the suffix is fixed onto the
                                                                                                            ' name used for the copy.
                                                                                                            strTmp2 = strTmp2 & CStr(intCount)
                                                                                                            intCount = -1
                                                                                                        End If
                                                                                                    Catch ex As Exception
                                                                                                        Log(12, ex.Message, EventLogEntryType.Error)
                                                                                                        GoTo ErrExit
                                                                                                    Finally
                                                                                                        ' Closed after each attempt, so the next pass can
                                                                                                        ' reopen rs(4).
                                                                                                        cnn.Close(rs(4))
                                                                                                    End Try
                                                                                                Else
                                                                                                    ' A candidate query failed to open, and the search
                                                                                                    ' stops.
                                                                                                    Log(13, cnn.Exception, EventLogEntryType.Warning)
                                                                                                    ' Leaving here keeps intCount positive, so the check
                                                                                                    ' below cancels the whole load.
                                                                                                    Exit Do
                                                                                                End If
                                                                                            Loop

                                                                                            ' Only a found free name (-1) leads to an insert. A
                                                                                            ' failed name search returns False.
                                                                                            If intCount = -1 Then
                                                                                                ' The copy takes the next line number. Apart from
                                                                                                ' the name in vch010, its fields are set exactly as
                                                                                                ' for a plain append.
                                                                                                If cnn.AddNew(rs(0)) Then
                                                                                                    rs(0)("tin000").Value = CShort(intTool + bytToID)
                                                                                                    rs(0)("int000").Value = int000
                                                                                                    intRecordNumber = intRecordNumber + 1
                                                                                                    rs(0)("int001").Value = intRecordNumber
                                                                                                    rs(0)("sin000").Value = rs(2)("sin000").Value
                                                                                                    rs(0)("vch000").Value = rs(2)("vch000").Value
                                                                                                    rs(0)("sin001").Value = rs(2)("sin001").Value
                                                                                                    rs(0)("sin002").Value = lngTemp
                                                                                                    rs(0)("sin003").Value = False
                                                                                                    rs(0)("sin004").Value = True
                                                                                                    rs(0)("sin010").Value = False
                                                                                                    rs(0)("sin011").Value = 0
                                                                                                    rs(0)("tin010").Value = bytTabType
                                                                                                    rs(0)("int010").Value = intLineCount
                                                                                                    rs(0)("int011").Value = rs(2)("int010").Value
                                                                                                    rs(0)("int012").Value = 0
                                                                                                    ' The numbered name found by the search above.
                                                                                                    rs(0)("vch010").Value = strTmp2
                                                                                                    rs(0)("vch011").Value = rs(2)("vch011").Value
                                                                                                    rs(0)("vch012").Value = rs(2)("vch012").Value
                                                                                                    rs(0)("tex010").Value = rs(2)("tex010").Value
                                                                                                    rs(0)("tex011").Value = rs(2)("tex011").Value
                                                                                                    rs(0)("dat010").Value = rs(2)("dat010").Value
                                                                                                    rs(0)("dat020").Value = DBNull.Value
                                                                                                    rs(0)("sin020").Value = rs(1)("sin020").Value
                                                                                                    rs(0)("sin021").Value = rs(1)("sin021").Value
                                                                                                    rs(0)("sin022").Value = 0
                                                                                                    rs(0)("vch021").Value = rs(1)("vch021").Value

                                                                                                    ' No E000PatSub or E000GetDat call follows a
                                                                                                    ' numbered copy, unlike the rewrite and no-match
                                                                                                    ' branches.
                                                                                                    If cnn.Update(rs(0)) Then
                                                                                                        'NOP
                                                                                                    Else
                                                                                                        ' The copy could not be saved. The pending row is
                                                                                                        ' cancelled before the jump.
                                                                                                        Log(14, cnn.Exception, EventLogEntryType.Warning)
                                                                                                        'キャンセル
                                                                                                        cnn.CancelUpdate(rs(0))
                                                                                                        GoTo Cancel_Renamed
                                                                                                    End If
                                                                                                Else
                                                                                                    ' AddNew for the copy failed, so there is nothing to
                                                                                                    ' cancel.
                                                                                                    Log(15, cnn.Exception, EventLogEntryType.Warning)
                                                                                                    GoTo Cancel_Renamed
                                                                                                End If
                                                                                            Else
                                                                                                GoTo Cancel_Renamed
                                                                                            End If
                                                                                    End Select
                                                                                ElseIf cnn.AddNew(rs(0)) Then
                                                                                    'レコード追加
                                                                                    rs(0)("tin000").Value = CShort(intTool + bytToID)
                                                                                    ' No matching line exists, so the item is added as
                                                                                    ' in mode 0 and keeps the template's own name. When
                                                                                    ' there were no detail lines at the start, every
                                                                                    ' item takes this branch.
                                                                                    rs(0)("int000").Value = int000
                                                                                    ' Same counter as every other insert in this run.
                                                                                    intRecordNumber = intRecordNumber + 1
                                                                                    rs(0)("int001").Value = intRecordNumber
                                                                                    rs(0)("sin000").Value = rs(2)("sin000").Value
                                                                                    rs(0)("vch000").Value = rs(2)("vch000").Value
                                                                                    rs(0)("sin001").Value = rs(2)("sin001").Value
                                                                                    rs(0)("sin002").Value = lngTemp
                                                                                    rs(0)("sin003").Value = False
                                                                                    rs(0)("sin004").Value = True
                                                                                    rs(0)("sin010").Value = False
                                                                                    rs(0)("sin011").Value = 0
                                                                                    rs(0)("tin010").Value = bytTabType
                                                                                    rs(0)("int010").Value = intLineCount
                                                                                    rs(0)("int011").Value = rs(2)("int010").Value
                                                                                    rs(0)("int012").Value = 0
                                                                                    rs(0)("vch010").Value = rs(2)("vch010").Value
                                                                                    rs(0)("vch011").Value = rs(2)("vch011").Value
                                                                                    rs(0)("vch012").Value = rs(2)("vch012").Value
                                                                                    rs(0)("tex010").Value = rs(2)("tex010").Value
                                                                                    rs(0)("tex011").Value = rs(2)("tex011").Value
                                                                                    rs(0)("dat010").Value = rs(2)("dat010").Value
                                                                                    ' dat020 starts as null, as on every new line.
                                                                                    rs(0)("dat020").Value = DBNull.Value
                                                                                    rs(0)("sin020").Value = rs(1)("sin020").Value
                                                                                    rs(0)("sin021").Value = rs(1)("sin021").Value
                                                                                    rs(0)("sin022").Value = 0
                                                                                    rs(0)("vch021").Value = rs(1)("vch021").Value

                                                                                    ' Saved before the read-back below, which finds the
                                                                                    ' line by the number just given to it.
                                                                                    If cnn.Update(rs(0)) Then
                                                                                        'NOP
                                                                                    Else
                                                                                        ' The save failed. The pending row is cancelled
                                                                                        ' before the jump.
                                                                                        Log(16, cnn.Exception, EventLogEntryType.Warning)
                                                                                        'キャンセル
                                                                                        cnn.CancelUpdate(rs(0))
                                                                                        ' Skips the read-back and the t_0011 check for this
                                                                                        ' item.
                                                                                        GoTo Cancel_Renamed
                                                                                    End If

                                                                                    ' Reset for each item, so an earlier item's result
                                                                                    ' never triggers E000PatSub for this one.
                                                                                    intExist = 0
                                                                                    ' Reads the new line back by its number. It must
                                                                                    ' carry the same tin010 and int010 before t_0011 is
                                                                                    ' checked.
                                                                                    strTmp = "" _
                                                                                        & SQL_SELECT_FROM("t_0010") _
                                                                                        & " WHERE tin000 = " & CStr(CShort(intTool + bytToID)) _
                                                                                        & " AND int000 = " & CStr(int000) _
                                                                                        & " AND int001 = " & CStr(intRecordNumber)

                                                                                    ' rs(4) is free here. The name search that also uses
                                                                                    ' it runs only in the matched branch, never in the
                                                                                    ' same pass as this one.
                                                                                    If cnn.Open(My.Settings.ADODB_ConnectionClass, rs(4), strTmp _
                                                                                    , ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1 _
                                                                                    ) Then
                                                                                        ' Errors in the read-back or the t_0011 check that
                                                                                        ' escape the inner Try are logged as 19.
                                                                                        Try
                                                                                            ' AndAlso skips the field comparison when the
                                                                                            ' read-back is empty. If no row comes back, or its
                                                                                            ' template key differs, intExist stays 0 and this
                                                                                            ' item ends without E000PatSub.
                                                                                            If Not rs(4).BOF And Not rs(4).EOF AndAlso (rs(4)("tin010").Value = bytTabType And rs(4)("int010").Value = intLineCount) Then
                                                                                                ' Keyed by intTool alone, not intTool + bytToID as
                                                                                                ' the t_0010 queries are, plus the form's identifier
                                                                                                ' and the new line number. Keep this difference in
                                                                                                ' mind when changing either key.
                                                                                                strTmp = "SELECT int000 FROM t_0011 WHERE tin000 = " & CStr(intTool) _
                                                                                                    & " AND int000 = " & CStr(int000) _
                                                                                                    & " AND int001 = " & CStr(intRecordNumber)

                                                                                                ' Forward-only and read-only, because only existence
                                                                                                ' matters.
                                                                                                If cnn.Open(My.Settings.ADODB_ConnectionClass, rs(5), strTmp _
                                                                                                , ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1 _
                                                                                                ) Then
                                                                                                    Try
                                                                                                        ' Any row counts. Only existence is tested, which is
                                                                                                        ' why just int000 is selected.
                                                                                                        If Not rs(5).BOF And Not rs(5).EOF Then
                                                                                                            ' -1 is the only value the check below acts on.
                                                                                                            intExist = -1
                                                                                                        End If
                                                                                                    Catch ex As Exception
                                                                                                        ' Errors while testing t_0011 are logged as 17, and
                                                                                                        ' rs(5) is closed before the jump.
                                                                                                        Log(17, ex.Message, EventLogEntryType.Error)
                                                                                                        GoTo ErrExit
                                                                                                    Finally
                                                                                                        cnn.Close(rs(5))
                                                                                                    End Try
                                                                                                Else
                                                                                                    ' The t_0011 query failed to open. The item line is
                                                                                                    ' already saved, but the load is cancelled.
                                                                                                    Log(18, cnn.Exception, EventLogEntryType.Warning)
                                                                                                    GoTo Cancel_Renamed
                                                                                                End If
                                                                                            End If
                                                                                        Catch ex As Exception
                                                                                            ' Covers the read-back and everything nested in it.
                                                                                            Log(19, ex.Message, EventLogEntryType.Error)
                                                                                            GoTo ErrExit
                                                                                        Finally
                                                                                            ' rs(4) is closed after rs(5), whatever the outcome.
                                                                                            cnn.Close(rs(4))
                                                                                        End Try
                                                                                    Else
                                                                                        ' The read-back query failed to open. The new line
                                                                                        ' stays saved, and the load is cancelled.
                                                                                        Log(20, cnn.Exception, EventLogEntryType.Warning)
                                                                                        GoTo Cancel_Renamed
                                                                                    End If

                                                                                    ' Still 0 when t_0011 has no rows for this line, or
                                                                                    ' when the read-back did not match.
                                                                                    If intExist = -1 Then
                                                                                        ' Called with the new line number, and only when
                                                                                        ' t_0011 already holds rows for it.
                                                                                        If E000PatSub(intTool, bytToID, int000, intRecordNumber, bytTabType, intLineCount) Then
                                                                                            ' As in the rewrite branch, E000GetDat runs only
                                                                                            ' after E000PatSub succeeds.
                                                                                            If E000GetDat(frm, 0, 10) Then
                                                                                                'NOP
                                                                                            Else
                                                                                                ' E000GetDat reported failure for this item.
                                                                                                GoTo Cancel_Renamed
                                                                                            End If
                                                                                        Else
                                                                                            ' E000PatSub reported failure for this item.
                                                                                            GoTo Cancel_Renamed
                                                                                        End If
                                                                                    End If
                                                                                Else
                                                                                    ' No matching line and AddNew failed.
                                                                                    GoTo Cancel_Renamed
                                                                                End If
                                                                            Catch ex As Exception
                                                                                ' Errors with rs(3) in update mode.
                                                                                Log(21, ex.Message, EventLogEntryType.Error)
                                                                                GoTo ErrExit
                                                                            Finally
                                                                                ' rs(3) is closed for each item, so the next item's
                                                                                ' match query can reopen it.
                                                                                cnn.Close(rs(3))
                                                                            End Try
                                                                        Else
                                                                            ' The match query failed to open, and the load is
                                                                            ' cancelled before anything is written for this
                                                                            ' item.
                                                                            Log(22, cnn.Exception, EventLogEntryType.Warning)
                                                                            GoTo Cancel_Renamed
                                                                        End If
                                                                End Select
                                                            End If
                                                        Catch ex As Exception
                                                            ' Errors for this item's template, or anything
                                                            ' nested in it, that no deeper Try caught.
                                                            Log(23, ex.Message, EventLogEntryType.Error)
                                                            GoTo ErrExit
                                                        Finally
                                                            ' rs(2) is closed for each item and reopened for the
                                                            ' next template.
                                                            cnn.Close(rs(2))
                                                        End Try
                                                    Else
                                                        ' The template query failed to open, which cancels
                                                        ' the rest of the load.
                                                        Log(24, cnn.Exception, EventLogEntryType.Warning)
                                                        GoTo Cancel_Renamed
                                                    End If

                                                End If


                                                ' Called on the recordset directly, not through cnn,
                                                ' so a failure here throws and is logged as 25.
                                                rs(1).MoveNext()
                                            Loop

                                        End If
                                    Catch ex As Exception
                                        ' Loop-level errors end up here, including failed
                                        ' conversions of a pattern row's fields.
                                        Log(25, ex.Message, EventLogEntryType.Error)
                                        GoTo ErrExit
                                    Finally
                                        ' Closed before rs(6) and rs(0), which belong to the
                                        ' enclosing blocks.
                                        cnn.Close(rs(1))
                                    End Try
                                Else
                                    ' The pattern item query failed to open. In mode 0, the t_0020
                                    ' copy has already been saved by this point.
                                    Log(26, cnn.Exception, EventLogEntryType.Warning)
                                    GoTo Cancel_Renamed
                                End If
                            Catch ex As Exception
                                ' Errors while t_0012 is open that no deeper Try caught.
                                Log(32, ex.Message, EventLogEntryType.Error)
                                GoTo ErrExit
                            Finally
                                ' rs(6) is closed only after the pattern loop has finished or been
                                ' left.
                                cnn.Close(rs(6))
                            End Try
                        Else
                            ' t_0012 failed to open. Apart from the mode 0 t_0020 copy, nothing
                            ' from the pattern has been written yet.
                            Log(33, cnn.Exception, EventLogEntryType.Warning)
                            GoTo Cancel_Renamed
                        End If
                    End If

                Catch ex As Exception
                    ' Errors around the prompt and the mode 0 copy that no deeper Try caught.
                    Log(27, ex.Message, EventLogEntryType.Error)
                    GoTo ErrExit
                Finally
                    ' Every other recordset has already been closed by the nested Finally blocks
                    ' when this runs.
                    cnn.Close(rs(0))
                End Try
            Else
                ' The detail-line query failed to open. The prompt was not shown and nothing was
                ' written.
                Log(28, cnn.Exception, EventLogEntryType.Warning)
                GoTo Cancel_Renamed
            End If

        Catch ex As Exception
            ' Errors outside every inner Try, such as building the first query, are logged as 29.
            Log(29, ex.Message, EventLogEntryType.Error)
            GoTo ErrExit
        Finally
            ' Runs on every exit, including the GoTo jumps, so the progress display is always
            ' reset.
            PBar(4, 0, "")
            PBar(1, 0, "")
        End Try


        ' True also covers Cancel at the prompt and an intMode other than 0 or 1, both of which
        ' write nothing.
        Return True

' Both labels return False. The log entry written before the jump is the only way to tell a
' cancelled step from an exception. This method removes no rows already written before the jump.
Cancel_Renamed:
        ' A step did not complete, such as a failed Open, AddNew or Update, or a helper that
        ' reported failure.
        Return False
ErrExit:
        ' An exception was caught and logged as an error entry before the jump.
        Return False

    End Function

End Module
